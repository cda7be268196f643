''' <summary>
''' Models one building envelope part (a wall, window, floor or roof) with its box dimensions,
''' U-value, derived areas and UA products, and a 1-based array of LayerClass layers. The
''' constructor stores the shared Geometri_Class and the type string and runs Calc at once, so the
''' default dimensions yield areas immediately. Calc reads the sibling Window_ or Wall parts on
''' Building, so a wall's or window's net area depends on the order in which the parts are
''' recalculated. GetSavestring writes tagged lines that SetData parses back one entry at a time,
''' with layers nested under the prefix "Rad(n)". A second format, held in GS blocks, covers only
''' StartDate, StopDate, Area and LuftLed.
''' </summary>
Public Class ShellClass
    ''' <summary>
    ''' GetSavestring and Savedata2 write this value, but SetData stores an incoming Version in
    ''' LoadVersion, so loading through SetData leaves this field unchanged.
    ''' </summary>
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    'Orginal data
    Public Building As Geometri_Class
    Public MyName As String  'Mera specifikation med namn
    Public MyIndex As Integer
    Public Type As String     'Ditt specifikation, wall, window....
    ' Uval Variabler
    Public Uval As Single
    Public UA_Net As Single
    Public UA_Gross As Single

    ''' <summary>
    ''' AreaNetX assigns this same value when its percentage is outside 0 to 100, and Calc leaves it
    ''' in place when Building is Nothing or Type matches no case.
    ''' </summary>
    Public Area_Net As Single = -99999
    Public Area_Gross As Single
    Public Area_Proc As Single
    Public Area_Other_Proc As Single
    Public Area_Other_Net As Single


    Public Circumferenc As Single

    Public Gable As Single

    ''' <summary>
    ''' These defaults feed the Calc run in the constructor: Circumferenc = 2 × (25 + 21) = 92, and
    ''' with RoofPitch 0 the result is Area_Gross = 92 × 11.2 = 1030.4.
    ''' </summary>
    Public Width As Single = 25
    Public Length As Single = 21
    Public TotalHeight As Single = 11.2
    Public TotalHeight_ByFloors As Single = 11.2
    Public RoofPitch As Single = 0

    Public AntalRader As Integer
    ''' <summary>
    ''' The array is used from index 1 to AntalRader; both ReDim calls size it to AntalRader + 1, so
    ''' index 0 stays Nothing.
    ''' </summary>
    Public Rad() As LayerClass

    ' krav
    ' Datum FOM
    ' Datum TOM
    ' Area
    ' Luftläckning
    Public StartDate As Date
    Public StopDate As Date
    Public Area As Single
    Public LuftLed As Single


    'Global område för att lagra alternativa UVal värden och UValMedel
    Public UValFas(3) As UValFasClass


    ''' <summary>
    ''' Uval is still 0 at this point, so UA_Gross and UA_Net stay 0 until Uval is set and Calc runs
    ''' again.
    ''' </summary>
    Public Sub New(ByVal M As Geometri_Class, ByVal T As String)
        Building = M
        Type = T
        Calc()
    End Sub
    ''' <summary>
    ''' No return type is declared, so the function returns Object. Each field becomes
    ''' "&lt;MotherName..Field&gt;value&lt;/&gt;" plus EndOfLineSign, and numbers and dates are
    ''' turned into text with the current culture, which CSng and CDate in SetData also use.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)
        GetSavestring = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..MyName>" & Me.MyName & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..MyIndex>" & Me.MyIndex & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Type>" & Type & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Uval>" & Uval & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..UA_Net>" & UA_Net & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..UA_Gross>" & UA_Gross & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Area_Net>" & Area_Net & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Area_Gross>" & Area_Gross & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Area_Proc>" & Area_Proc & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Area_Other_Proc>" & Area_Other_Proc & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Area_Other_Net>" & Area_Other_Net & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Circumferenc>" & Circumferenc & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Gable>" & Gable & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Width>" & Width & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Length>" & Length & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..TotalHeight>" & TotalHeight & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..TotalHeight_ByFloors>" & TotalHeight_ByFloors & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..RoofPitch>" & RoofPitch & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..AntalRader>" & AntalRader & "</>" & EndOfLineSign

        GetSavestring &= "<" & MotherName & "..StartDate>" & StartDate & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..StopDate>" & StopDate & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..Area>" & Area & "</>" & EndOfLineSign
        GetSavestring &= "<" & MotherName & "..LuftLed>" & LuftLed & "</>" & EndOfLineSign

        ' The layer lines come after AntalRader, so a loader that reads in order creates the
        ' layers before filling them. With zero layers nothing is added.
        For X = 1 To AntalRader
            GetSavestring &= Rad(X).GetSavestring(MotherName & "..Rad(" & X & ")")
        Next
    End Function
    ''' <summary>
    ''' Expects "name|...", then Chr(164), then the value. An unknown name shows a message and is
    ''' skipped; any conversion error shows a message and ends the whole application.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Try


            ' A text without Chr(164) yields one element, so Rows(1) throws and the Catch ends the
            ' application.
            Dim Rows() As String = Text.Split(Chr(164))  'Paragraf
            Dim RowName As String = Rows(0)
            Dim RowData As String = Rows(1)

            Dim LineArr() As String = RowName.Split("|")
            Dim NewData_Class As String = LineArr(0)
            ' A name containing "(" is cut at that character, so for example "Rad(2)" reaches the
            ' Select as "Rad".
            If InStr(NewData_Class, "(") Then
                LineArr = NewData_Class.Split("(")
                NewData_Class = LineArr(0)
            End If

            Select Case NewData_Class
                Case "Version"

                    LoadVersion = RowData
                Case "MyName"

                    MyName = RowData
                Case "MyIndex"

                    MyIndex = CInt(RowData)
                Case "Type"

                    Type = RowData
                Case "Uval"

                    Uval = CSng(RowData)
                Case "UA_Net"

                    UA_Net = CSng(RowData)
                Case "UA_Gross"

                    UA_Gross = CSng(RowData)
                Case "Area_Net"

                    Area_Net = CSng(RowData)
                Case "Area_Gross"

                    Area_Gross = CSng(RowData)
                Case "Area_Proc"

                    Area_Proc = CSng(RowData)
                Case "Area_Other_Proc"

                    Area_Other_Proc = CSng(RowData)
                Case "Area_Other_Net"

                    Area_Other_Net = CSng(RowData)
                Case "Circumferenc"

                    Circumferenc = CSng(RowData)
                Case "Gable"

                    Gable = CSng(RowData)
                Case "Width"

                    Width = CSng(RowData)
                Case "Length"

                    Length = CSng(RowData)
                Case "TotalHeight"

                    TotalHeight = CSng(RowData)
                Case "TotalHeight_ByFloors"

                    TotalHeight_ByFloors = CSng(RowData)
                Case "RoofPitch"

                    RoofPitch = CSng(RowData)
                ' Reading AntalRader discards any existing layers and creates empty ones, so this
                ' entry must come before the layer data it sizes.
                Case "AntalRader"

                    AntalRader = CInt(RowData)
                    ReDim Rad(AntalRader)
                    For X = 1 To AntalRader
                        Rad(X) = New LayerClass
                    Next
                Case "StartDate"

                    StartDate = CDate(RowData)
                Case "StopDate"

                    StopDate = CDate(RowData)
                Case "Area"

                    Area = CSng(RowData)
                Case "LuftLed"

                    LuftLed = CSng(RowData)
                Case Else
                    Dim LineArr2() As String = NewData_Class.Split("(")
                    If LineArr2(0) = "Rad" Then
                        LineArr2(1) = Replace(LineArr2(1), ")", "")
                        ' Val reads only the leading digits, so "2" gives index 2 and text with no
                        ' digits gives 0.
                        Dim Radindex As Integer = CInt(Val(LineArr2(1)))

                        ' Removing the name and its "|" from the whole text passes the rest, value
                        ' included, to the layer's own SetData.
                        Dim SubText As String = Replace(Text, NewData_Class & "|", "")
                        Rad(Radindex).SetData(SubText)
                    Else
                        MsgBox("Hittar inte " & vbNewLine & NewData_Class & vbNewLine & Text & vbNewLine & " i class ShellClass!")

                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            MsgBox("Error i class ShellClass!" & vbNewLine & Text & vbNewLine & ex.ToString)

            End
        End Try
    End Sub

    ''' <summary>
    ''' MyName, MyIndex, StartDate, StopDate, Area and LuftLed are not copied and keep their current
    ''' values. Building is assigned, not rebuilt.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As ShellClass)
        Building = Source.Building
        Type = Source.Type

        Uval = Source.Uval
        UA_Net = Source.UA_Net
        UA_Gross = Source.UA_Gross

        Area_Net = Source.Area_Net
        Area_Gross = Source.Area_Gross
        Area_Proc = Source.Area_Proc
        Area_Other_Proc = Source.Area_Other_Proc
        Area_Other_Net = Source.Area_Other_Net

        Circumferenc = Source.Circumferenc
        Gable = Source.Gable
        Width = Source.Width
        Length = Source.Length
        TotalHeight = Source.TotalHeight
        TotalHeight_ByFloors = Source.TotalHeight_ByFloors
        RoofPitch = Source.RoofPitch
        AntalRader = Source.AntalRader
        ' New layers are created before copying into them, so Source.Rad must hold entries 1 to
        ' AntalRader.
        ReDim Rad(AntalRader)
        For X = 1 To AntalRader
            Rad(X) = New LayerClass
            Rad(X).CopyOf(Source.Rad(X))
        Next

    End Sub
    ''' <summary>
    ''' Uses the stored Uval and Area_Net without recalculating, so the result matches UA_Net only
    ''' after Calc has run.
    ''' </summary>
    Public Function UA() As Single
        UA = Uval * Area_Net
    End Function
    ''' <summary>
    ''' Walls and windows read each other: a wall subtracts the window's Area_Proc, and a window
    ''' takes a share of the wall's Area_Gross. Each one therefore uses whatever values the other
    ''' part last computed.
    ''' </summary>
    Public Sub Calc()

        ' Beräknar omkrets
        Circumferenc = 2 * (Width + Length)

        ' Beräknar gavel arean
        Gable = System.Math.Tan(RoofPitch * Math.PI / 180) * Width / 2 * Width


        ' Beräknar klinkytans area i kvadratmeter

        Area_Gross = (Circumferenc * TotalHeight) + Gable

        ' If Building is Nothing or Type is not one of the four exact, case-sensitive strings,
        ' Area_Net keeps its previous value.
        If Building IsNot Nothing Then
            Select Case Type
                Case "Wall"

                    If Building.Window_ IsNot Nothing Then
                        ' With a window Area_Proc of 15 and Area_Gross 1030.4: 1030.4 × 0.85 =
                        ' 875.84.
                        Area_Net = Area_Gross * (1 - Building.Window_.Area_Proc / 100)
                    Else

                        Area_Net = Area_Gross

                    End If

                Case "Window"

                    If Building.Wall IsNot Nothing Then
                        ' A window's own Area_Gross is ignored here. With wall Area_Gross 1030.4
                        ' and Area_Proc 15, Area_Net = 154.56.
                        Area_Net = Building.Wall.Area_Gross * Area_Proc / 100
                    Else

                        Area_Net = Area_Gross

                    End If

                Case "Floor"
                    Area_Net = Area_Gross

                Case "Roof"
                    Area_Net = Area_Gross

            End Select

        End If

        ' Uval must be set before Calc runs. These products use the Area_Net chosen above.
        UA_Gross = Area_Gross * Uval
        UA_Net = Area_Net * Uval

    End Sub

    ''' <summary>
    ''' With XAreaProc 20 and Area_Gross 1030.4: Area_Other_Net = 206.08 and Area_Net = 824.32.
    ''' UA_Net is not updated. Out of range, only Area_Net changes.
    ''' </summary>
    Public Function AreaNetX(ByVal XAreaProc As Single) As Single
        If XAreaProc >= 0 And XAreaProc <= 100 Then
            Area_Other_Proc = XAreaProc
            Area_Other_Net = Area_Gross * XAreaProc / 100
            Area_Net = Area_Gross - Area_Other_Net
        Else
            Area_Net = -99999
        End If
        Return Area_Net
    End Function

    ''' <summary>
    ''' Resets only the four fields of the GS block format, so values from an earlier load do not
    ''' survive into a block that lacks them.
    ''' </summary>
    Sub Zero()

        StartDate = #12:00:00 AM#  '0:00
        StopDate = #12:00:00 AM#
        Area = 0
        LuftLed = 0
    End Sub

    ''' <summary>
    ''' Skips forward from StartIndex to the entry named Block, then reads entries and fills the
    ''' four fields by name. The Load_Var helpers return the index to continue from. The function
    ''' returns the index just past the END marker of Block.
    ''' </summary>
    Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer

        If GS.Part IsNot Nothing Then
            Zero()

            Dim Index As Integer = StartIndex

            While GS.Part(Index).Name <> Block
                Index += 1
            End While

            Dim Name As String
            Dim Data As String
            Dim ArrayName As String
            Dim ArrayNumber As Integer
            Dim NumberOfParts As Integer = GS.Part.Count
            Dim Row As Integer = 0
            ' The walk is bounded by both GS.Nr and the count of GS.Part.
            While Index <= GS.Nr And Index <= NumberOfParts

                Name = GS.Part(Index).Name
                If Name = "Version" Then Index = Load_Var_S(Index, Version)
                If Name = "StartDate" Then Index = Load_Var_T(Index, StartDate)
                If Name = "StopDate" Then Index = Load_Var_T(Index, StopDate)
                If Name = "Area" Then Index = Load_Var_D(Index, Area)
                If Name = "LuftLed" Then Index = Load_Var_D(Index, LuftLed)

                ' Only an entry whose name contains ":" and equals Block is checked for its START
                ' or END marker.
                If InStr(Name, ":") > 0 Then
                    Dim NameArr() As String = GS.Part(Index).Name.Split(":")
                    ArrayName = NameArr(0)
                    ArrayNumber = CInt(Val(NameArr(1)))

                    If Name = Block Then
                        Data = GS.Part(Index).Data

                        If Data = "START" Then
                            Index += 1
                            Continue While
                        End If
                        If Data = "END" Then
                            Index += 1
                            Return Index

                        End If


                    End If

                End If

                Index += 1
            End While
        End If

    End Function
    ''' <summary>
    ''' Each call raises GS.BlockId, so every saved block gets a distinct "FuktProduktion:N" name
    ''' framed by START and END lines. After an exception, GS.All may hold a block without its END
    ''' line.
    ''' </summary>
    Sub Savedata2(ByVal Name As String)

        Try
            GS.BlockId += 1
            Dim BlockName As String = "FuktProduktion:" & GS.BlockId

            GS.All &= "<Block:" & BlockName & ">START</>" & vbNewLine

            GS.All &= Save_Var_S("Version", Version)

            GS.All &= Save_Var_T("StartDate", StartDate)
            GS.All &= Save_Var_T("StopDate", StopDate)
            GS.All &= Save_Var_D("Area", Area)
            GS.All &= Save_Var_D("LuftLed", LuftLed)

            GS.All &= "<Block:" & BlockName & ">END</>" & vbNewLine


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns 0 regardless of the part's state.
    ''' </summary>
    Function UA_Luft() As Single
        UA_Luft = 0

    End Function
    ''' <summary>
    ''' Returns 0 regardless of the part's state.
    ''' </summary>
    Function UA_Mark() As Single
        UA_Mark = 0
    End Function

    ''' <summary>
    ''' Returns 0 whatever temperature differences are passed.
    ''' </summary>
    Public Function DeltaSum(ByVal Delta_T_Luft As Single, ByVal Delta_T_Mark As Single) As Single

        DeltaSum = 0

    End Function
    Sub PreCalc(ByVal LuftDiv As Single, ByVal MarkDiv As Single)


    End Sub

    Sub GetValWindows()

    End Sub

End Class
