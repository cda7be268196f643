''' <summary>
''' Holds a month-by-month schedule: the array MV of month records, indexed by a running month
''' number, plus a Diagram range and three phase ranges Face(1..3). The constructor builds a default
''' one-year layout. ChangeYear, SetDatex, SetSpecYear and CopyOf resize MV while keeping the
''' entries that survive. SetNames and ChangeYear fill in month names through the year-naming
''' functions. GetSavestring writes every setting as "&lt;Mother..Field&gt;value&lt;/&gt;" tokens
''' and hands nested paths to the children, while SetData reads one "Path¤Value" item at a time and
''' routes "Diagram|", "Face(n)|" and "MV(n)|" items to the matching child.
''' </summary>
Public Class Schedule_Class
    ''' <summary>
    ''' GetSavestring writes this value, but SetData stores a loaded version in LoadVersion, so
    ''' Version keeps this code's own value.
    ''' </summary>
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public NrOfYear As Integer = 1
    ''' <summary>
    ''' ChangeYear treats this as the index of the current last month and sets it to years times 12.
    ''' </summary>
    Public NrOfMonthTotal As Integer = 600
    Public OkDate As Date = CDate("2000-01-01 12:00:00")
    Public Face(3) As Schedule_Face_Class
    Public Diagram As Schedule_Face_Class
    Public Diagram_Auto As Boolean = True   'The Diagram range will follow the shortest of all the Fases.First and last month of the diagram is automaticaly adjusted to the total length of the Face(1..3)
    Public Diagram_From_Month As Integer
    Public Diagram_From_Year As Integer
    Public Diagram_To_Month As Integer
    Public Diagram_To_Year As Integer
    Public Fas3_ToTheEnd As Boolean = True
    Public StartÅrNamn As String = "2024"
    Public Use_StartÅrNamn As Boolean = False
    Public SpecificYearFirst As Long = 2024
    Public UseSpecificYear As Boolean = False
    Public CompleteName As New Complete(Me)
    Public MV_NrOf As Integer               'Total numbers of months
    ''' <summary>
    ''' Month m of year y sits at index (y-1)*12+m, so March of year 2 is MV(15). Slot 0 is
    ''' allocated, but the naming and listing loops start at 1.
    ''' </summary>
    Public MV() As MonthValueClass
    ''' <summary>
    ''' SetDatex sets FirstMonth to the smallest Start and LastMonth to the largest Stopp over
    ''' Diagram and the three faces.
    ''' </summary>
    Public FirstMonth As Integer
    Public LastMonth As Integer

    ''' <summary>
    ''' Builds one year, MV(0..12), and marks month 1 as phase 0 and months 10-12 as phase 4.
    ''' ListFaces shows these as before phase 1 and after phase 3.
    ''' </summary>
    Public Sub New()
        Dim I As Integer
        NrOfYear = 1
        NrOfMonthTotal = 12
        MV_NrOf = NrOfMonthTotal
        ReDim MV(12)

        For I = 0 To 12
            MV(I) = New MonthValueClass(Me, 0, "Name_" & I)
        Next

        ' SetSpecYear reads MV(MV_NrOf), so MV must be filled before this call. Because 12 equals
        ' MV_NrOf here, it adds no months and only runs SetNames.
        SetSpecYear(12)

        Diagram = New Schedule_Face_Class(Me, 0)
        Diagram.SetDate(1, 12, 22)
        Face(1) = New Schedule_Face_Class(Me, 1)
        Face(1).SetDate(2, 3, 15)
        Face(2) = New Schedule_Face_Class(Me, 2)
        Face(2).SetDate(4, 6, 18)
        Face(3) = New Schedule_Face_Class(Me, 3)
        Face(3).SetDate(7, 9, 22)

        MV(1).FasIndex = 0
        For I = 10 To 12
            MV(I).FasIndex = 4
        Next
        Diagram_Auto = True
        Diagram_From_Month = 1
        Diagram_From_Year = 1
        Diagram_To_Month = 1
        Diagram_To_Year = 1
        ' These direct assignments run after SetDate, so Diagram ends as 1 to 12 with 12 months
        ' whatever SetDate set.
        Diagram.Start = 1
        Diagram.Stopp = 12
        Diagram.NrOfMonth = 12
    End Sub

    ''' <summary>
    ''' Widens the month span to cover Diagram and every face, then grows MV to match.
    ''' </summary>
    Public Sub SetDatex()
        Dim I As Integer
        '===========================

        'Detect the first and the last month
        FirstMonth = Diagram.Start
        LastMonth = Diagram.Stopp
        For I = 1 To 3
            If FirstMonth > Face(I).Start Then FirstMonth = Face(I).Start
            If LastMonth < Face(I).Stopp Then LastMonth = Face(I).Stopp
        Next I
        ' MV_NrOf is rounded up to whole years, so LastMonth 25 gives 36, and MV itself is sized
        ' to MV_NrOf.
        MV_NrOf = 12
        Do While LastMonth > MV_NrOf
            MV_NrOf += 12
        Loop

        ' ReDim Preserve keeps the existing records up to the new bound and drops any above it.
        ReDim Preserve MV(MV_NrOf)
        For I = 0 To MV_NrOf
            ' Only empty slots get fresh records, so month data that already exists survives the
            ' resize.
            If MV(I) Is Nothing Then
                MV(I) = New MonthValueClass(Me, 0, "MV(" & I & ")")
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Each token has the form "&lt;MotherName..Field&gt;value&lt;/&gt;". Booleans and dates are
    ''' turned to text by VB's default string conversion.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)
        Dim I As Integer
        Dim SaveString As String = "Schedule_Class"
        Try


            ' Plain assignment replaces the initial "Schedule_Class" text, so the result starts
            ' with the first token.
            SaveString = "<" & MotherName & "..Version>" & Version & "</>"
            SaveString &= "<" & MotherName & "..OkDate>" & OkDate & "</>"
            SaveString &= "<" & MotherName & "..Use_StartÅrNamn>" & Use_StartÅrNamn & "</>"
            SaveString &= "<" & MotherName & "..StartÅrNamn>" & StartÅrNamn & "</>"
            SaveString &= "<" & MotherName & "..UseSpecificYear>" & UseSpecificYear & "</>"
            SaveString &= "<" & MotherName & "..SpecificYearFirst>" & SpecificYearFirst & "</>"
            SaveString &= "<" & MotherName & "..NrOfYear>" & NrOfYear & "</>"
            SaveString &= "<" & MotherName & "..Fas3_ToTheEnd>" & Fas3_ToTheEnd & "</>"
            SaveString &= "<" & MotherName & "..NrOfMonthTotal>" & NrOfMonthTotal & "</>"
            SaveString &= "<" & MotherName & "..Diagram_Auto>" & Diagram_Auto & "</>"
            SaveString &= "<" & MotherName & "..Diagram_From_Month>" & Diagram_From_Month & "</>"
            SaveString &= "<" & MotherName & "..Diagram_From_Year>" & Diagram_From_Year & "</>"
            SaveString &= "<" & MotherName & "..Diagram_To_Month>" & Diagram_To_Month & "</>"
            SaveString &= "<" & MotherName & "..Diagram_To_Year>" & Diagram_To_Year & "</>"
            SaveString &= "<" & MotherName & "..MV_NrOf>" & MV_NrOf & "</>"
            ' Children get the prefix "MotherName..Diagram" and so on, which nests their tokens
            ' under this object's path.
            SaveString &= Diagram.GetSavestring(MotherName & "..Diagram")
            SaveString &= Face(1).GetSavestring(MotherName & "..Face(1)")
            SaveString &= Face(2).GetSavestring(MotherName & "..Face(2)")
            SaveString &= Face(3).GetSavestring(MotherName & "..Face(3)")
            ' Writes MV(0) through MV(MV_NrOf), so every one of those slots must hold a record.
            For I = 0 To MV_NrOf
                SaveString &= MV(I).GetSavestring(MotherName & "..MV(" & I & ")")
            Next
        Catch ex As Exception
            ' On error, shows a message and appends the error text to the part built so far, which
            ' is still returned.
            MsgBox("Error in GetSavestring in Schedule_Class!" & vbCrLf & ex.ToString)
            SaveString &= vbCrLf & "Error in GetSavestring in Schedule_Class!" & vbCrLf & ex.ToString
        End Try
        Return SaveString
    End Function

    'Only GetName and  GetYear should be used (Not YearName..)
    Public Function GetName(ByVal Year_ As Integer, ByVal Month_ As Integer) As String
        If Use_StartÅrNamn Then
            ' Val returns 0 for text that does not start with a number, so the year then becomes
            ' Year_-1.
            Dim Year__ As Integer = Val(StartÅrNamn) + Year_ - 1
            GetName = MonthNameShort(Month_) & " " & Year__
        ElseIf NrOfYear > 1 Then
            GetName = MonthNameShort(Month_) & " år " & Year_
        Else
            GetName = MonthNameShort(Month_)
        End If
    End Function

    ''' <summary>
    ''' With UseSpecificYear set and SpecificYearFirst 2024, index 3 gives "2026". Otherwise the
    ''' index itself is returned as text.
    ''' </summary>
    Public Function GetYearName(ByVal index As Integer) As String
        If UseSpecificYear Then
            GetYearName = SpecificYearFirst + index - 1
        Else
            GetYearName = index
        End If
    End Function

    'Only GetName and  GetYear should be used (Not YearName..)
    Public Function GetYear(Year_ As Integer) As String
        If Use_StartÅrNamn Then
            Dim Year__ As Integer = Val(StartÅrNamn) + Year_ - 1
            GetYear = Year__
        Else
            GetYear = Year_
        End If
    End Function

    ''' <summary>
    ''' Makes two passes over months 1 to NrOfYear*12. The first pass measures the widest text in
    ''' three columns: name, phase and temperature. The second pass pads each column and outputs one
    ''' row per month. Objekt is late-bound: a String receives tab-separated rows ending in
    ''' vbVerticalTab, while any other object must expose Items.Add. The parameter is ByRef so
    ''' string appends reach the caller.
    ''' </summary>
    Public Sub ListFaces(ByRef Objekt As Object)
        '=============================================
        Dim I As Integer
        Dim J As Integer
        Dim M As Integer
        Dim Fas As Integer
        Dim TypString As String
        Dim PrintString(600) As String
        Dim Length(600) As Integer
        Dim MonthTotal As Integer
        '================================================

        'Get length of Columns
        For I = 1 To NrOfYear
            For J = 1 To 12
                MonthTotal = (I - 1) * 12 + J
                ' MV must hold at least NrOfYear*12 records, or this index fails.
                Fas = MV(MonthTotal).FasIndex
                PrintString(1) = MonthNameLong(J) & " år " & YearName(I)
                If Length(1) < PrintString(1).Length Then
                    Length(1) = PrintString(1).Length
                End If
                ' Phase 0 is shown as before phase 1, phase 4 as after phase 3, and any other
                ' value as its number.
                If Fas = 0 Then
                    PrintString(2) = "Före fas 1"
                ElseIf Fas = 4 Then
                    PrintString(2) = "Efter fas 3"
                Else
                    PrintString(2) = "Fas = " & Fas
                End If
                If Length(2) < PrintString(2).Length Then
                    Length(2) = PrintString(2).Length
                End If
                PrintString(3) = "  Temp = " & MV(MonthTotal).IndoorTemp & " °C"
                If Length(3) < PrintString(3).Length Then
                    Length(3) = PrintString(3).Length
                End If
            Next
        Next

        M = 0
        TypString = Objekt.GetType.ToString

        'Write the strings
        For I = 1 To NrOfYear
            For J = 1 To 12
                MonthTotal = (I - 1) * 12 + J
                Fas = MV(MonthTotal).FasIndex

                '----------------------------
                MV(MonthTotal).Display_Name = MonthNameLong(J) & " år " & YearName(I)

                ' The name column is padded to the widest name plus 3 spaces, and the other
                ' columns to their widest plus 2.
                PrintString(1) = FixLength(MV(MonthTotal).Display_Name, Length(1) + 3)
                If Fas = 0 Then
                    PrintString(2) = FixLength("Före fas 1", Length(2) + 2)
                ElseIf Fas = 4 Then
                    PrintString(2) = FixLength("Efter fas 3", Length(2) + 2)
                Else
                    PrintString(2) = FixLength("Fas = " & Fas, Length(2) + 2)
                End If
                PrintString(3) = FixLength("  Temp = " & MV(MonthTotal).IndoorTemp & " °C", Length(3) + 2)

                If Objekt.GetType.ToString <> "System.String" Then
                    ' Rows for list-type targets have no tabs, so the padding alone aligns the
                    ' columns.
                    Objekt.Items.Add(PrintString(1) + PrintString(2) + PrintString(3))
                End If
                If Objekt.GetType.ToString = "System.String" Then
                    Objekt &= PrintString(1) & vbTab & PrintString(2) & vbTab & PrintString(3) & vbVerticalTab
                End If
                M += 1
            Next
        Next

    End Sub

    ''' <summary>
    ''' Pads on the right with spaces and never truncates. For example, "Maj" with length 6 becomes
    ''' "Maj   ", and longer text is returned unchanged.
    ''' </summary>
    Public Function FixLength(ByVal Text As String, ByVal Length As Integer) As String
        '==========================================================
        FixLength = Text
        Do While FixLength.Length < Length
            FixLength &= " "
        Loop
    End Function

    ''' <summary>
    ''' Takes one item "Path¤Value", where the path segments are separated by "|". The first segment
    ''' picks the field, or the second if the path starts with "|". The variable a records the
    ''' current stage for the error message.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        '=====================================
        Dim I, MM As Integer
        Dim a As String = "Start up"
        Dim Name As String = "StartUp"
        Dim Looking As String
        Dim S(), S_(), Value_ As String
        Dim n As Integer

        Try
            S_ = Text.Split("¤")
            Name = S_(0)
            ' Text without "¤" makes this index throw, and the Catch below handles it.
            Value_ = S_(1)
            S = Name.Split("|")
            Name = S(0)
            If Name = "" Then Name = S(1)

            a = "Ordernary data"
            Select Case Name
                Case "Version"
                    LoadVersion = Value_
                Case "OkDate"
                    OkDate = CDate(Value_)
                Case "Use_StartÅrNamn"
                    Use_StartÅrNamn = CBool(Value_)
                Case "StartÅrNamn"
                    StartÅrNamn = Value_
                Case "UseSpecificYear"
                    UseSpecificYear = CBool(Value_)
                Case "SpecificYearFirst"
                    ' Val reads the leading number of the text and yields 0 for non-numeric text.
                    SpecificYearFirst = Val(Value_)
                Case "NrOfYear"
                    NrOfYear = Val(Value_)
                Case "Fas3_ToTheEnd"
                    Fas3_ToTheEnd = CBool(Value_)
                Case "NrOfMonthTotal"
                    NrOfMonthTotal = Val(Value_)
                Case "Diagram_Auto"
                    Diagram_Auto = CBool(Value_)
                Case "Diagram_From_Month"
                    Diagram_From_Month = Val(Value_)
                Case "Diagram_From_Year"
                    Diagram_From_Year = Val(Value_)
                Case "Diagram_To_Month"
                    Diagram_To_Month = Val(Value_)
                Case "Diagram_To_Year"
                    Diagram_To_Year = Val(Value_)
                ' Besides setting MV_NrOf, this resets Diagram to months 1 to n and resizes MV.
                ' For example, going from 12 to 24 creates MV(13..24) as fresh records, while a
                ' smaller n drops the months above n.
                Case "MV_NrOf"
                    n = Val(Value_)
                    Diagram.Start = 1
                    Diagram.Stopp = n
                    Diagram.NrOfMonth = n
                    If n > MV_NrOf Then
                        ReDim Preserve MV(n)
                        For I = MV_NrOf + 1 To n
                            MV(I) = New MonthValueClass(Me, 0, "ReadFile_0_" & I)
                        Next
                    End If
                    If n < MV_NrOf Then
                        For I = n + 1 To MV_NrOf
                            ' The first pass already shrinks MV to n, so the length check stops
                            ' later passes from indexing past the new end.
                            If MV.Length > I Then MV(I) = Nothing
                            ReDim Preserve MV(n)
                        Next
                    End If
                    MV_NrOf = n
                Case "Diagram"
                    a = "hämta Diagram"
                    ' Removes the "Diagram|" prefix, so "Diagram|Start¤1" reaches the child as
                    ' "Start¤1". Replace removes every occurrence of the prefix, not only the
                    ' first.
                    Text = Replace(Text, "Diagram|", "")
                    Diagram.SetData(Text)
                Case "Face(1)"
                    a = "hämta Face(1)"
                    Text = Replace(Text, "Face(1)|", "")
                    Face(1).SetData(Text)
                Case "Face(2)"
                    a = "hämta Face(2)"
                    Text = Replace(Text, "Face(2)|", "")
                    Face(2).SetData(Text)
                Case "Face(3)"
                    a = "hämta Face(3)"
                    Text = Replace(Text, "Face(3)|", "")
                    Face(3).SetData(Text)
                Case Else
                    ' Matches names "MV(0)" to "MV(MV_NrOf)". On a match, it strips that prefix,
                    ' passes the rest to that month and returns.
                    For MM = 0 To MV_NrOf
                        a = "hämta MV(" & MM & ") max:" & MV.Count
                        Looking = "MV(" & MM & ")"
                        If Name = Looking Then
                            Text = Replace(Text, Looking & "|", "")
                            MV(MM).SetData(Text)
                            Exit Sub
                        End If
                    Next
                    ' An unknown name is reported only while NyttFeliIndata is True. The flag is
                    ' then cleared, so later unknown names stay silent.
                    If NyttFeliIndata Then
                        MsgBox("Hittar inte " & Name & " i class Schedule_Point_Class!")
                        NyttFeliIndata = False
                    End If
            End Select
        Catch ex As Exception
            ' Errors on text that contains the "EOF -- " marker are ignored without a message.
            If InStr(Text, "EOF -- ") > 0 Then
            Else
                MsgBox("Error in loading data in Information_Class !(" & a & " - " & Name & ") " & vbCrLf & Text & vbCrLf & ex.ToString)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets dates, phases and year naming, but leaves MV and MV_NrOf untouched. Face(1) starts at
    ''' month 1 here, not at 2 as in the constructor.
    ''' </summary>
    Public Sub ClearData()
        '==================
        OkDate = CDate("2000-01-01 12:00:00")

        Diagram.Start = 1
        Diagram.Stopp = 12

        Face(1).SetDate(1, 3, 15)
        Face(2).SetDate(4, 6, 18)
        Face(3).SetDate(7, 9, 22)
        NrOfYear = 1
        Fas3_ToTheEnd = True
        StartÅrNamn = "2024"
        Use_StartÅrNamn = False
        'Values are set in SetData
    End Sub

    ''' <summary>
    ''' Copies the settings and the Diagram and Face ranges from Source, resizes MV to
    ''' 12*Source.NrOfYear, then copies each month.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As Schedule_Class)
        '============================================
        Dim NrofOldMonthValue As Integer = NrOfYear * 12
        Dim Fas As Integer
        Dim Name As String
        Dim I As Integer

        OkDate = Source.OkDate
        NrOfYear = Source.NrOfYear
        MV_NrOf = 12 * NrOfYear
        SpecificYearFirst = Source.SpecificYearFirst
        UseSpecificYear = Source.UseSpecificYear
        Fas3_ToTheEnd = Source.Fas3_ToTheEnd
        NrOfMonthTotal = NrOfYear * 12
        Diagram.CopyOf(Source.Diagram)
        Face(1).CopyOf(Source.Face(1))
        Face(2).CopyOf(Source.Face(2))
        Face(3).CopyOf(Source.Face(3))
        Diagram_Auto = Source.Diagram_Auto
        Diagram_From_Month = Source.Diagram_From_Month
        Diagram_From_Year = Source.Diagram_From_Year
        Diagram_To_Month = Source.Diagram_To_Month
        Diagram_To_Year = Source.Diagram_To_Year

        'Copy historia
        If MV_NrOf < NrofOldMonthValue Then
            For I = NrofOldMonthValue + 1 To MV_NrOf
                MV(I) = Nothing
            Next I
            ReDim Preserve MV(MV_NrOf)
        Else
            ReDim Preserve MV(MV_NrOf)
            ' A missing slot is created with Source's face and name if Source has that month, and
            ' with phase 0 and "Name_I" otherwise.
            For I = 0 To MV_NrOf
                If Not Source.MV(I) Is Nothing Then
                    Fas = Source.MV(I).My_Face
                    Name = Source.MV(I).My_Name
                Else
                    Fas = 0
                    Name = "Name_" & I
                End If
                If MV(I) Is Nothing Then
                    MV(I) = New MonthValueClass(Me, Fas, Name)
                End If
            Next
        End If

        ' Source.MV is indexed up to MV_NrOf, so Source must have at least that many slots.
        For I = 0 To MV_NrOf
            If Not Source.MV(I) Is Nothing Then MV(I).CopyOf(Source.MV(I))
        Next I
    End Sub

    ''' <summary>
    ''' Sets MV's upper bound to MonthTotal. New months copy the temperature and phase of the entry
    ''' at the old MV_NrOf and take their year and month from the running index. SetNames then
    ''' renames the months.
    ''' </summary>
    Private Sub SetSpecYear(ByVal MonthTotal As Integer)
        '===============================================
        Dim I As Integer
        Dim l As Integer
        Dim Fas As Double
        Dim Temp As Double

        ' The last record's values are read before the ReDim, which could drop that record when
        ' shrinking.
        l = MV_NrOf
        Temp = MV(l).IndoorTemp
        Fas = MV(l).FasIndex

        For I = MonthTotal + 1 To MV_NrOf
            MV(I) = Nothing
        Next I
        ReDim Preserve MV(MonthTotal)

        For I = l + 1 To MonthTotal
            MV(I) = New MonthValueClass(Me, Fas, "")
            MV(I).IndoorTemp = Temp
            MV(I).FasIndex = Fas
            ' For example, I=14 gives year 2, and the next line gives month 2.
            MV(I).Year = GetYearOfMonthTotal(I)
            MV(I).Month = GetMonthOfMonthTotal(I)
        Next I
        SetNames(MonthTotal)
    End Sub

    ''' <summary>
    ''' With one year, this names months 1-12 and leaves MV_NrOf alone. Otherwise, it sets MV_NrOf
    ''' to MonthTotal and names all NrOfYear*12 months. Without UseSpecificYear, March of year 1
    ''' gets the consistent name "2000-3".
    ''' </summary>
    Public Sub SetNames(ByVal MonthTotal As Integer)
        '===========================================
        Dim Year_, Month_ As Integer

        If NrOfYear = 1 Then       ' för säkerhet, då detta kan vara ktreerat endast om det finns en enda
            For Month_ = 1 To 12
                MV(Month_).Consistent_Name = YearName_Resistance(1) & "-" & Month_
                MV(Month_).Display_Name = MonthNameLong(Month_)
                MV(Month_).Display_Name_Short = MonthNameShort(Month_)
            Next
        Else
            MV_NrOf = MonthTotal
            For Year_ = 1 To NrOfYear
                For Month_ = 1 To 12
                    ' The parameter is reused as the loop index only after its value has been
                    ' saved into MV_NrOf.
                    MonthTotal = (Year_ - 1) * 12 + Month_
                    MV(MonthTotal).Consistent_Name = YearName_Resistance(Year_) & "-" & Month_
                    MV(MonthTotal).Display_Name = MonthNameLong(Month_) & " år " & YearName(Year_)
                    MV(MonthTotal).Display_Name_Short = MonthNameShort(Month_) & " år " & YearName(Year_)
                Next Month_
            Next Year_
        End If
    End Sub

    Public Function YearName(ByVal Index As Integer) As String
        If UseSpecificYear Then
            YearName = SpecificYearFirst + Index - 1
        Else
            YearName = Index
        End If
    End Function

    ''' <summary>
    ''' Without a specific year, index 1 gives "2000", so consistent names read like calendar years
    ''' starting at 2000.
    ''' </summary>
    Public Function YearName_Resistance(ByVal Index As Integer) As String
        If UseSpecificYear Then
            YearName_Resistance = SpecificYearFirst + Index - 1
        Else
            YearName_Resistance = 1999 + Index
        End If
    End Function

    ''' <summary>
    ''' Counts by repeated subtraction: 25 gives year 3, and any value up to 12, including 0 or a
    ''' negative number, gives 1.
    ''' </summary>
    Public Function GetYearOfMonthTotal(ByVal MonthTotalIn As Integer) As Integer
        '===========================================
        Dim MonthTotal As Integer
        GetYearOfMonthTotal = 1
        MonthTotal = MonthTotalIn
        Do While MonthTotal > 12
            GetYearOfMonthTotal += 1
            MonthTotal -= 12
        Loop
    End Function

    ''' <summary>
    ''' 25 gives 1, and 24 gives 12, not 0. Values up to 12 are returned unchanged.
    ''' </summary>
    Public Function GetMonthOfMonthTotal(ByVal MonthTotalIn As Integer) As Integer
        '=======================================
        Dim MonthTotal As Integer = MonthTotalIn
        Do While MonthTotal > 12
            MonthTotal -= 12
        Loop
        GetMonthOfMonthTotal = MonthTotal
    End Function


    ''' <summary>
    ''' Resizes MV to NrOfYear_In*12 months and updates NrOfMonthTotal. NrOfYear must still hold the
    ''' old year count when this runs, because the naming loop starts after it.
    ''' </summary>
    Public Sub ChangeYear(ByVal NrOfYear_In As Integer)
        '===============================================
        Dim I As Integer
        Dim Year_, Month_ As Integer
        Dim MonthTotal As Integer = NrOfYear_In * 12
        Dim Fas As Integer
        Dim Temp As Double

        ' When growing, the new months copy the phase and temperature of the
        ' current last month.
        If MonthTotal > NrOfMonthTotal Then
            Fas = MV(NrOfMonthTotal).FasIndex
            Temp = MV(NrOfMonthTotal).IndoorTemp
            ReDim Preserve MV(MonthTotal)
            For I = NrOfMonthTotal + 1 To MonthTotal
                MV(I) = New MonthValueClass(Me, Fas, "Name_" & I)
                MV(I).FasIndex = Fas
                MV(I).IndoorTemp = Temp

            Next I

            ' Only the newly added years are named. For example, going from 1 to 3 years names
            ' months 13 to 36.
            For Year_ = NrOfYear + 1 To NrOfYear_In
                For Month_ = 1 To 12
                    I = (Year_ - 1) * 12 + Month_
                    MV(I).Display_Name = MonthNameLong(Month_) & " år " & YearName(Year_)
                    MV(I).Display_Name_Short = MonthNameShort(Month_) & " år " & YearName(Year_)
                    MV(I).Consistent_Name = YearName_Resistance(Year_) & "-" & Month_
                Next Month_
            Next Year_
        End If

        ' When shrinking, months above the new total are released and the array is cut to that
        ' size.
        If MonthTotal < NrOfMonthTotal Then
                For I = MonthTotal + 1 To NrOfMonthTotal
                    MV(I) = Nothing
                Next I
                ReDim Preserve MV(MonthTotal)
            Else
        End If
        NrOfMonthTotal = MonthTotal

    End Sub

End Class
