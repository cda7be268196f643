''' <summary>
''' BränsleClass holds one machine's energy use per carrier (electric drive power and heating power
''' by electricity, district heat, oil, gas and other) together with service and rental cost, and
''' Mashine_Def_Class describes one machine that owns one BränsleClass and one
''' MashineAnvändande_Class. Saving goes through GetSavestring, which writes each field as
''' "&lt;Prefix..Field&gt;value&lt;/&gt;" and passes a longer prefix down to the owned objects.
''' Loading goes through SetData(Text), which takes one "Field|…¤value" line at a time and passes
''' lines starting with "Bränsle|" or "Användande|" on to the owned object, with that first segment
''' removed. Add builds totals by adding another object's values scaled by days times machine count.
''' </summary>
Public Class BränsleClass
    Public Mother
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public My_Face As Integer
    Public DriftPower_eletric As Single = 0
    Public VärmePower_eletric As Single = 0
    Public VärmePower_districtheat As Single = 0
    Public VärmePower_oil As Single = 0
    Public VärmePower_gas As Single = 0
    Public VärmePower_other As Single = 0


    ''' <summary>
    ''' Of these five totals, only VärmePower and VärmePower_specific are written by GetSavestring
    ''' and read back by SetData; this class never reads or writes the three thermostat-related
    ''' values.
    ''' </summary>
    Public VärmePower As Single = 0
    Public VärmePower_Termostat As Single = 0
    Public VärmePower_NonTermostat As Single = 0
    Public VärmePower_Controlled As Single = 0
    Public VärmePower_specific As Single

    Public Servicecost As Single
    Public Rentalcost As Single
    ''' <summary>
    ''' Resets only the six power values; costs, VärmePower totals and version fields keep their
    ''' values.
    ''' </summary>
    Sub Zero()
        DriftPower_eletric = 0
        VärmePower_eletric = 0
        VärmePower_districtheat = 0
        VärmePower_oil = 0
        VärmePower_gas = 0
        VärmePower_other = 0
    End Sub
    Sub ClearData()
        Zero()
    End Sub
    ''' <summary>
    ''' Copies the six power values and the two costs; VärmePower, VärmePower_specific, My_Face and
    ''' the version strings are left as they are.
    ''' </summary>
    Sub CopyOf(ByVal Source As BränsleClass)
        DriftPower_eletric = Source.DriftPower_eletric
        VärmePower_eletric = Source.VärmePower_eletric
        VärmePower_districtheat = Source.VärmePower_districtheat
        VärmePower_oil = Source.VärmePower_oil
        VärmePower_gas = Source.VärmePower_gas
        VärmePower_other = Source.VärmePower_other
        Servicecost = Source.Servicecost
        Rentalcost = Source.Rentalcost
    End Sub
    ''' <summary>
    ''' No return type is declared, so the String comes back typed as Object. For example,
    ''' MotherName "X..Bränsle" gives "&lt;X..Bränsle..Version&gt;1.1&lt;/&gt;" followed by
    ''' EndOfLineSign; all later fields follow on one line with no separator between tags.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String)
        Dim Res As String

        Res = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..DriftPower_eletric>" & DriftPower_eletric & "</>"
        Res &= "<" & MotherName & "..VärmePower_eletric>" & VärmePower_eletric & "</>"
        Res &= "<" & MotherName & "..VärmePower_districtheat>" & VärmePower_districtheat & "</>"
        Res &= "<" & MotherName & "..VärmePower_oil>" & VärmePower_oil & "</>"
        Res &= "<" & MotherName & "..VärmePower_gas>" & VärmePower_gas & "</>"
        Res &= "<" & MotherName & "..VärmePower_other>" & VärmePower_other & "</>"
        Res &= "<" & MotherName & "..VärmePower>" & VärmePower & "</>"
        Res &= "<" & MotherName & "..VärmePower_specific>" & VärmePower_specific & "</>"
        Res &= "<" & MotherName & "..Servicecost>" & Servicecost & "</>"
        Res &= "<" & MotherName & "..Rentalcost>" & Rentalcost & "</>"
        Return Res

    End Function
    ''' <summary>
    ''' Expects text shaped like "Field|…¤value", for example "Servicecost¤12,5", which sets
    ''' Servicecost from "12,5" by implicit conversion under the current culture. If the text has no
    ''' ¤, or the value does not convert, an exception is raised and caught, and a message box shows
    ''' it; the field keeps its old value.
    ''' </summary>
    Sub SetData(ByVal Text As String)
        Dim Data As String
        Dim DataLines() As String
        Dim PreData As String
        Dim PreDataLines() As String
        Dim LineVariable As String

        Try
            ' Only the text between the first and second ¤ is used as the value; anything after a
            ' second ¤ is dropped.
            PreDataLines = Text.Split("¤")
            PreData = PreDataLines(0)
            Data = PreDataLines(1)

            ' Only the segment before the first | selects the field.
            DataLines = PreData.Split("|")
            LineVariable = DataLines(0)

            Select Case LineVariable
                Case "Version"
                    LoadVersion = Data
                Case "My_Face"
                    My_Face = Data
                Case "DriftPower_eletric"
                    DriftPower_eletric = Data
                Case "VärmePower_eletric"
                    VärmePower_eletric = Data
                Case "VärmePower_districtheat"
                    VärmePower_districtheat = Data
                Case "VärmePower_oil"
                    VärmePower_oil = Data
                Case "VärmePower_gas"
                    VärmePower_gas = Data
                Case "VärmePower_other"
                    VärmePower_other = Data
                Case "VärmePower"
                    VärmePower = Data
                Case "VärmePower_specific"
                    VärmePower_specific = Data
                Case "Servicecost"
                    Servicecost = Data
                Case "Rentalcost"
                    Rentalcost = Data
                Case Else
                    ' An unknown field name shows this message and is then skipped.
                    MsgBox("Hittar inte " & LineVariable & " i class HVAC_Class!")
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Error in loading data in BränsleClass !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Parameters are untyped, so source is late-bound, and any object with these members works.
    ''' For example, NrOfDays 30, NrOfMaschines 2 and source.DriftPower_eletric 1.5 add 90 to
    ''' DriftPower_eletric. The VärmePower totals are not accumulated.
    ''' </summary>
    Public Sub Add(ByVal NrOfDays, ByVal NrOfMaschines, ByVal source)

        Dim Värde As Double = NrOfDays * NrOfMaschines
        DriftPower_eletric += source.DriftPower_eletric * Värde
        VärmePower_eletric += source.VärmePower_eletric * Värde
        VärmePower_districtheat += source.VärmePower_districtheat * Värde
        VärmePower_oil += source.VärmePower_oil * Värde
        VärmePower_gas += source.VärmePower_gas * Värde
        VärmePower_other += source.VärmePower_other * Värde

        Servicecost += source.Servicecost * Värde
        Rentalcost += source.Rentalcost * Värde

    End Sub
End Class

Public Class Mashine_Def_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public Mother As Mashine_Park_Class

    Public Name As String = "NyMaskin"
    ''' <summary>
    ''' The string literal is converted to a Date when the object is created.
    ''' </summary>
    Public OkDate As Date = "2000-01-01 12:00:00"
    Public Maskiner As String
    Public Maskin As String
    Public Id As String
    Public Servicecost As Single = 0
    Public Rentalcost As Single = 0
    Public Avfuktmängd As Single = 0
    Public Bränsle As BränsleClass
    Public Användande As MashineAnvändande_Class

    ''' <summary>
    ''' Fills a machine from explicit values: Dat1 to Dat6 go, in order, to drive power and to
    ''' heating by electricity, district heat, oil, gas and other. Monthly values are switched off,
    ''' and Face(1) to Face(3) each get their own count. Avfuktmängd is always reset to 0.
    ''' </summary>
    Sub SetData(ByVal Idin As String, ByVal NameIn As String, ByVal NrFace_1 As Integer, ByVal NrFace_2 As Integer, ByVal NrFace_3 As Integer, ByVal TempControl As Boolean, ByVal Dat1 As Single, ByVal Dat2 As Single, ByVal Dat3 As Single, ByVal Dat4 As Single, ByVal Dat5 As Single, ByVal Dat6 As Single, ByVal SCost As Single, ByVal Rent As Single)

        Name = NameIn
        Id = Idin

        Användande.AnvändMånadsvärden = False
        Användande.Face(1).AntalPerFas = NrFace_1
        Användande.Face(2).AntalPerFas = NrFace_2
        Användande.Face(3).AntalPerFas = NrFace_3
        Användande.TermostaticControl = TempControl
        Bränsle.DriftPower_eletric = Dat1
        Bränsle.VärmePower_eletric = Dat2
        Bränsle.VärmePower_districtheat = Dat3
        Bränsle.VärmePower_oil = Dat4
        Bränsle.VärmePower_gas = Dat5
        Bränsle.VärmePower_other = Dat6

        Servicecost = SCost
        Rentalcost = Rent
        Avfuktmängd = 0
    End Sub

    ''' <summary>
    ''' Both owned objects are created here, before anything else can use them. SetData, CopyOf and
    ''' GetSavestring all dereference them, and Användande receives this machine as its owner.
    ''' </summary>
    Sub New(Mother_in As Mashine_Park_Class)

        Bränsle = New BränsleClass
        Användande = New MashineAnvändande_Class(Me)
        Mother = Mother_in
    End Sub
    ''' <summary>
    ''' Clears identity and cost fields only; OkDate, Bränsle and Användande keep their contents.
    ''' </summary>
    Sub Zero()
        Name = ""
        Maskiner = ""
        Maskin = ""
        Id = ""
        Servicecost = 0
        Rentalcost = 0
        Avfuktmängd = 0
    End Sub
    ''' <summary>
    ''' Copies into the existing owned objects through their own CopyOf instead of taking Source's
    ''' references, so the two machines do not end up sharing a BränsleClass or usage object. Mother
    ''' is not copied.
    ''' </summary>
    Sub CopyOf(ByVal Source As Mashine_Def_Class)
        Version = Source.Version
        LoadVersion = Source.LoadVersion
        OkDate = Source.OkDate
        Name = Source.Name
        Maskiner = Source.Maskiner
        Maskin = Source.Maskin
        Id = Source.Id
        Servicecost = Source.Servicecost
        Rentalcost = Source.Rentalcost
        Avfuktmängd = Source.Avfuktmängd
        Bränsle.CopyOf(Source.Bränsle)
        Användande.CopyOf(Source.Användande)
    End Sub
    Function GetSavestring(ByVal MotherName As String)
        Dim Res As String

        ' No EndOfLineSign after the version tag, so it shares a line with the Name tag.
        Res = "<" & MotherName & "..Version>" & Version & "</>"

        Res &= "<" & MotherName & "..Name>" & Name & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..OkDate>" & OkDate & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..Id>" & Id & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..Maskiner>" & Maskiner & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..Maskin>" & Maskin & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..Servicecost>" & Servicecost & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..Rentalcost>" & Rentalcost & "</>" & EndOfLineSign
        Res &= "<" & MotherName & "..Avfuktmängd>" & Avfuktmängd & "</>" & EndOfLineSign
        ' The extra "..Bränsle" and "..Användande" prefixes become the segment that SetData later
        ' uses to pass a line on to the matching owned object.
        Res &= Bränsle.GetSavestring(MotherName & "..Bränsle")
        Res &= Användande.GetSavestring(MotherName & "..Användande")

        Return Res

    End Function
    ''' <summary>
    ''' Reads one "Field|…¤value" line in the same way as BränsleClass.SetData; a conversion or
    ''' index failure is caught and shown in a message box.
    ''' </summary>
    Sub SetData(ByVal Text As String)
        Dim Data As String
        Dim DataLines() As String
        Dim PreData As String
        Dim PreDataLines() As String
        Dim LineVariable As String

        Dim DatUT As String

        Try
            PreDataLines = Text.Split("¤")
            PreData = PreDataLines(0)
            Data = PreDataLines(1)

            DataLines = PreData.Split("|")
            LineVariable = DataLines(0)

            Select Case LineVariable
                Case "Version"
                    LoadVersion = Data
                Case "Name"
                    Name = Data
                Case "Maskiner"
                    Maskiner = Data
                Case "OkDate"
                    OkDate = Data
                Case "Id"
                    Id = Data
                Case "Maskiner"
                    Maskiner = Data
                Case "Maskin"
                    Maskin = Data
                Case "Servicecost"
                    Servicecost = Data
                Case "Rentalcost"
                    Rentalcost = Data
                Case "Avfuktmängd"
                    Avfuktmängd = Data

                Case "Bränsle"
                    ' Replace removes every "Bränsle|" in the line, including any inside the
                    ' value. "Bränsle|Servicecost¤5" becomes "Servicecost¤5" before it is passed
                    ' on.
                    DatUT = Replace(Text, "Bränsle|", "")
                    Bränsle.SetData(DatUT)
                Case "Användande"
                    DatUT = Replace(Text, "Användande|", "")
                    Användande.SetData(DatUT)
                Case Else
                    ' The message appears only while NyttFeliIndata is True; clearing the flag
                    ' stops further unknown-field messages until something sets it True again.
                    If NyttFeliIndata Then
                        MsgBox("Hittar inte " & LineVariable & " i class HVAC_Class!")
                        NyttFeliIndata = False
                    End If
            End Select

        Catch ex As Exception
            MsgBox("Error in loading data in Mashine_Def_Class !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try


    End Sub

End Class
