''' <summary>
''' Holds an indoor and an outdoor temperature and derives from them a temperature difference and,
''' for each of indoor, outdoor and difference, an air density and a dynamic viscosity. Update
''' recomputes all derived values from the two temperatures, Zero clears all nine values and CopyOf
''' takes them from another instance. Two save formats exist: GetSavestring and SetData use one
''' tagged entry per field, while Savedata and LoadFormFileString use the shared ModuleMain.GS
''' buffer between Block START and END markers. Savedata writes only the version, the three
''' temperatures, the outdoor density and the outdoor viscosity, so after LoadFormFileString every
''' other value stays zero until Update runs.
''' </summary>
Public Class HVAC_T_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public IndoorTemp As Double
    Public OutdoorTemp As Double
    Public DeltaTemp As Double
    Public IndoorAirDensity As Double
    Public OutdoorAirDensity As Double
    Public DeltaAirDensity As Double
    Public IndoorDynamicViscosity As Double
    Public OutdoorDynamicViscosity As Double
    Public DeltaDynamicViscosity As Double


    ''' <summary>
    ''' Resets every stored value but leaves Version and LoadVersion unchanged; LoadFormFileString
    ''' calls it first so that fields absent from a block end up as zero.
    ''' </summary>
    Sub Zero()

        IndoorTemp = 0
        OutdoorTemp = 0
        DeltaTemp = 0
        IndoorAirDensity = 0
        OutdoorAirDensity = 0
        DeltaAirDensity = 0
        IndoorDynamicViscosity = 0
        OutdoorDynamicViscosity = 0
        DeltaDynamicViscosity = 0

    End Sub

    ''' <summary>
    ''' Builds one string of entries shaped "&lt;MotherName..Field&gt;value&lt;/&gt;", for example
    ''' "&lt;Room..IndoorTemp&gt;20&lt;/&gt;", with Version first; each Double is turned into text
    ''' by VB string concatenation.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String)

        Dim T As String
        Dim T1, T2 As String

        T = "<" & MotherName & "..Version" & ">" & Version & "</>"
        T1 = "<" & MotherName & "..IndoorTemp" & ">" & IndoorTemp & "</>"
        T2 = "<" & MotherName & "..OutdoorTemp" & ">" & OutdoorTemp & "</>"
        T = T & T1 & T2
        T1 = "<" & MotherName & "..DeltaTemp" & ">" & DeltaTemp & "</>"
        T = T & T1
        T1 = "<" & MotherName & "..IndoorAirDensity" & ">" & IndoorAirDensity & "</>"
        T = T & T1
        T1 = "<" & MotherName & "..OutdoorAirDensity" & ">" & OutdoorAirDensity & "</>"
        T = T & T1
        T1 = "<" & MotherName & "..DeltaAirDensity" & ">" & DeltaAirDensity & "</>"
        T = T & T1
        T1 = "<" & MotherName & "..IndoorDynamicViscosity" & ">" & IndoorDynamicViscosity & "</>"
        T = T & T1
        T1 = "<" & MotherName & "..OutdoorDynamicViscosity" & ">" & OutdoorDynamicViscosity & "</>"
        T = T & T1
        T1 = "<" & MotherName & "..DeltaDynamicViscosity" & ">" & DeltaDynamicViscosity & "</>"
        T = T & T1

        Return T

    End Function
    ''' <summary>
    ''' Expects one entry as "path¤value", where the text before "¤" is split on "|" and its first
    ''' piece selects the field. Text with no "¤" fails at TextData_pre2(1), and a value that cannot
    ''' convert to Double fails at the assignment; both reach the Catch block, which shows the
    ''' message and leaves earlier fields as they were.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        'Loading from SaveString
        Dim TextData_pre() As String
        Dim TextData_pre2() As String
        Dim Text_data As String
        Dim Name As String
        Dim Text1 As String
        Dim T() As String
        Dim T2() As String
        Dim Za2 As Integer
        Dim Text_var As String
        Try
            TextData_pre2 = Text.Split("¤"c)
            Text_data = TextData_pre2(0)
            Text_var = TextData_pre2(1)


            TextData_pre = Text_data.Split("|"c)

            Name = TextData_pre(0)
            Text1 = ""
            T = Nothing
            T2 = Nothing
            Za2 = 0

            Select Case Name
                Case "Version"
                    ' The loaded version goes to LoadVersion so that Version keeps the version of
                    ' the running code.
                    LoadVersion = Text_var
                Case "IndoorTemp"
                    IndoorTemp = Text_var
                Case "OutdoorTemp"
                    OutdoorTemp = Text_var
                Case "DeltaTemp"
                    DeltaTemp = Text_var
                Case "IndoorAirDensity"
                    IndoorAirDensity = Text_var
                Case "OutdoorAirDensity"
                    OutdoorAirDensity = Text_var
                Case "DeltaAirDensity"
                    DeltaAirDensity = Text_var
                Case "IndoorDynamicViscosity"
                    IndoorDynamicViscosity = Text_var
                Case "OutdoorDynamicViscosity"
                    OutdoorDynamicViscosity = Text_var
                Case "DeltaDynamicViscosity"
                    DeltaDynamicViscosity = Text_var
                Case Else
                    ' An unknown name shows a message and the entry is skipped, so every tag
                    ' written by GetSavestring needs a Case here.
                    MsgBox("Hittar inte " & Name & " i class HVAC_T_Class!")
                    Exit Sub
            End Select


        Catch ex As Exception
            MsgBox("Error in loading data in HVAC_T_Class !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the nine measured and derived values only; Version and LoadVersion are not copied.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As HVAC_T_Class)
        Me.IndoorTemp = Source.IndoorTemp
        Me.OutdoorTemp = Source.OutdoorTemp
        Me.DeltaTemp = Source.DeltaTemp
        Me.IndoorAirDensity = Source.IndoorAirDensity
        Me.OutdoorAirDensity = Source.OutdoorAirDensity
        Me.DeltaAirDensity = Source.DeltaAirDensity
        Me.IndoorDynamicViscosity = Source.IndoorDynamicViscosity
        Me.OutdoorDynamicViscosity = Source.OutdoorDynamicViscosity
        Me.DeltaDynamicViscosity = Source.DeltaDynamicViscosity
    End Sub

    Public Sub Update()

        ' Indoor 20 and outdoor -10 give DeltaTemp = 30; the delta density and viscosity below are
        ' then computed as if 30 were an actual temperature.
        DeltaTemp = IndoorTemp - OutdoorTemp
        ' For 20 degrees: 273.15 * 1.25 / 293.15 gives about 1.165.
        IndoorAirDensity = (273.15 * 1.25 / (273.15 + IndoorTemp))
        OutdoorAirDensity = (273.15 * 1.25 / (273.15 + OutdoorTemp))
        DeltaAirDensity = (273.15 * 1.25 / (273.15 + DeltaTemp))
        ' Linear in temperature: at 20 degrees, (17.1 + 0.049 * 20) / 10^6 = 18.08 / 10^6, about
        ' 1.808e-5.
        IndoorDynamicViscosity = (17.1 + 0.049 * IndoorTemp) / (10 ^ 6)
        OutdoorDynamicViscosity = (17.1 + 0.049 * OutdoorTemp) / (10 ^ 6)
        DeltaDynamicViscosity = (17.1 + 0.049 * DeltaTemp) / (10 ^ 6)

    End Sub
    Public Sub Savedata(ByVal Name As String)
        Dim Id As String

        ' The shared counter goes up before the Id is built, so each saved block gets a new
        ' number, such as "Name:5" when the counter was 4.
        ModuleMain.GS.BlockId = ModuleMain.GS.BlockId + 1
        Id = Name & ":" & ModuleMain.GS.BlockId

        ModuleMain.GS.All += "<Block:" & Id & ">START</>" & vbCrLf
        ModuleMain.GS.All += Save_Var_S("Version", Version, -1, -1)
        ModuleMain.GS.All += Save_Var_D("IndoorTemp", IndoorTemp, -1, -1)
        ModuleMain.GS.All += Save_Var_D("OutdoorTemp", OutdoorTemp, -1, -1)
        ModuleMain.GS.All += Save_Var_D("DeltaTemp", DeltaTemp, -1, -1)
        ModuleMain.GS.All += Save_Var_D("OutdoorAirDensity", OutdoorAirDensity, -1, -1)
        ' The outdoor viscosity is written under the tag "DynamicViscosity", and
        ' LoadFormFileString reads that tag back into OutdoorDynamicViscosity.
        ModuleMain.GS.All += Save_Var_D("DynamicViscosity", OutdoorDynamicViscosity, -1, -1)
        ModuleMain.GS.All += "<Block:" & Id & ">END</>" & vbCrLf

    End Sub
    ''' <summary>
    ''' Reads ModuleMain.GS.Part entries from StartIndex onward, with the index returned by each
    ''' Load_Var_S call becoming i1. It returns the index just past the matching END marker, or 0 if
    ''' Part is Nothing or the loop ends first.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer

        Dim Data, Name As String
        Dim i1 As Integer
        Dim BlockId As String
        Dim BlockId_Nr As Integer
        Dim T() As String
        Dim i2, L2 As Integer

        If ModuleMain.GS.Part Is Nothing = False Then

            'loading data
            Zero()
            i1 = StartIndex
            i2 = 0
            L2 = ModuleMain.GS.Part.Count

            Do While i1 < ModuleMain.GS.Nr And i1 <= L2


                'Must have a name
                Name = ModuleMain.GS.Part(i1).Name

                Select Case Name

                    Case "Version"

                        i1 = ModuleMain.Load_Var_S(i1, Version)

                    Case "IndoorTemp"
                        i1 = ModuleMain.Load_Var_S(i1, IndoorTemp)

                    Case "OutdoorTemp"
                        i1 = ModuleMain.Load_Var_S(i1, OutdoorTemp)

                    Case "DeltaTemp"
                        i1 = ModuleMain.Load_Var_S(i1, DeltaTemp)

                    Case "OutdoorAirDensity"
                        i1 = ModuleMain.Load_Var_S(i1, OutdoorAirDensity)

                    Case "DynamicViscosity"
                        i1 = ModuleMain.Load_Var_S(i1, OutdoorDynamicViscosity)

                    Case Else

                        ' A part name without ":" makes T(1) out of range and raises an exception,
                        ' which this function does not catch.
                        T = ModuleMain.GS.Part(i1).Name.Split(":"c) : BlockId = T(0) : BlockId_Nr = Val(T(1))

                        ' Only parts whose name equals Block are treated as markers: START is
                        ' stepped over, and END ends the load.
                        If Name = Block Then
                            Data = ModuleMain.GS.Part(i1).Data
                            If Data = "START" Then
                                i1 += 1 '(går vidare)
                                Continue Do
                            End If
                            If Data = "END" Then
                                i1 += 1
                                Return i1
                            End If
                        End If
                        ' Any other unknown part shows a message and is skipped, so loading goes
                        ' on with the next part.
                        MsgBox("Cant find Name = " & ModuleMain.GS.Part(i1).Name)
                        i1 += 1 '(går vidare)


                End Select


            Loop

        End If

        Return Nothing

    End Function
End Class
