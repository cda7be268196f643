' Fills a three-column result table for one chosen parameter, adds a summary row, and can copy
' that table to a form or export it to Excel. ListaParameter must run first, because it fills the
' per-parameter tables (name, summary mode, unit family, row range, export order) that everything
' else indexes. Draw_ThisWork looks up a parameter by name, resets the shared Sum/Average/Max
' accumulators and picks the row range (months from the schedule, or fixed part or floor rows). It
' then calls SelectChoise once per cell, which reads values from ALT(1) and CLIMATE, and finally
' scales and formats each row into the Tabell_* arrays. ListaToForm and ExcelFeed only read what
' the last Draw_ThisWork left there, and CreateExcelAll runs ExcelFeed for every parameter in
' SEl_ordningstal order.
Option Explicit On
''' <summary>
''' Holds both the per-parameter tables and the grid of TextBoxes that Draw_ThisWork fills. This
''' class only sets the Text, Visible and colour of those TextBoxes, and callers read the values
''' back from them.
''' </summary>
Public Class Ropport_2_Class
    Public Rapport As Ropport_2_Class
    Public HeadName As String
    Public Rows_NrOf As Integer
    Public VisibleBox(500) As Boolean
    ''' <summary>
    ''' Summary mode per parameter index, one of "SUMMA", "MEDEL", "MAX" or "DISABLE". Draw_ThisWork
    ''' uses it to choose which accumulator feeds the last row.
    ''' </summary>
    Public SummaMode(30) As String
    Public SumName As String
    Public SumValueName(3) As String
    Public SumValueDBL(500, 3) As Double
    Public SumSort As String
    Public ComboBox_climate_sensitivity As New ComboBox
    Public ComboBox_climate_totalmonth As New ComboBox
    Public ComboBox_Fasade As New ComboBox
    Public ComboBox_BuildingPart As New ComboBox
    ''' <summary>
    ''' For month-based parameters these hold total month numbers (year-1)*12+month. For the other
    ''' parameters they come from SEl_StartIndex and SEl_StopIndex.
    ''' </summary>
    Public StartIndex As Integer = 0
    Public StopIndex As Integer = 0
    Public First_MonthTotal As Integer = 1
    Public Parameter_Label As New Label
    Public ColorOfText As Color
    ''' <summary>
    ''' Only indexes 1 to 3 get header text. Index 0 is created in New but not written here.
    ''' </summary>
    Public Header_OfCol(3) As TextBox
    ''' <summary>
    ''' Indexed (row, column): rows 1 to 255 and columns 1 to 3 carry values. Column 0 is only made
    ''' visible or hidden by ViewNrMonth.
    ''' </summary>
    Public Tabell_Values(255, 3) As TextBox
    ''' <summary>
    ''' Keeps the scaled but unformatted number behind each value TextBox, so ExcelFeed can write
    ''' real numbers instead of text.
    ''' </summary>
    Public Tabell_DBL_Values(255, 3) As Double
    Public Tabell_Rowname(255) As TextBox
    Public Tabell_Sort(255) As TextBox
    Public Tabell_FasIndex(255) As TextBox
    Public Buizy_Panel As Panel
    Public ProgressBar1 As ProgressBar
    Public BuildingParts_Parts() As String = {"Alla delar", "Fasadyta", "Fönster", "Extrahål"}
    Public BuildingParts_Parts_NrOf As Integer = 3
    ''' <summary>
    ''' Element 0 is empty, so index 1 is the first real entry. SelectChoise reads this by
    ''' Local_Fasad, and with the default of 2 it gets "Lovart fasad".
    ''' </summary>
    Public Fasader_Parts() As String = {"", "Tak", "Lovart fasad", "Lä fasad", "Fasad 1", "Fasad 2"}
    Public Fasader_Parts_NrOf As Integer = 4
    ''' <summary>
    ''' Read by Local_Prop in SelectChoise. With the default of 2 the label gets "Normalt klimat".
    ''' </summary>
    Public Climate_Sensitivity_Parts() As String = {"", "Kallt klimat", "Normalt klimat", "Varmt klimat"}
    Public Climate_Sensitivity_Parts_NrOf As Integer = 2
    Public AntalIndex As Integer 'räknar antalet resultatrader i totalt antal månader, kan vara färre än StopIndex - StartIndex+1 för att man har valt s me värden som vill summera
    Public MonthTotal As Integer 'används för att ta fram totalMånadsNummer som visas
    ''' <summary>
    ''' Parameteritems through TypeOfColumnheader, plus SummaMode, are parallel arrays filled by
    ''' ListaParameter. The same index (0 to 20) describes one parameter across all of them.
    ''' </summary>
    Public Parameteritems(25) As String
    Public UseMontRows(25) As Boolean
    Public NotUsed(25) As Boolean
    ''' <summary>
    ''' Unit family passed to GetSort and GetSortUpp. A value of -1 gives an empty unit text and no
    ''' scaling.
    ''' </summary>
    Public SEl_SortIndex(25) As Integer
    ''' <summary>
    ''' Starting magnitude step for the unit text, where 0 is the base unit. Draw_ThisWork may raise
    ''' it when it scales a row.
    ''' </summary>
    Public SEl_SortSize(25) As Integer
    ''' <summary>
    ''' A start of -1 tells Draw_ThisWork to build month rows from the schedule. Otherwise the rows
    ''' run from 1 to the stop index, and the last row is the summary.
    ''' </summary>
    Public SEl_StartIndex(25) As Integer
    Public SEl_StopIndex(25) As Integer
    Public SEl_Sort(25) As String
    ''' <summary>
    ''' Export position from 1 to 21, which CreateExcelAll uses to decide the order of blocks in the
    ''' sheet.
    ''' </summary>
    Public SEl_ordningstal(25) As Integer
    Public TypeOfColumnheader(25) As String
    ''' <summary>
    ''' Highest used parameter index. Loops run 0 To this value inclusive, which covers all 21
    ''' entries.
    ''' </summary>
    Public Parameteritems_NrOf As Integer = 20
    Private _getLabel As Object

    ''' <summary>
    ''' Creates every TextBox up front so that later code can set Text and Visible on any row from 1
    ''' to 255 without checking for Nothing.
    ''' </summary>
    Public Sub New()
        For HeaderIndex As Integer = 0 To 3
            Header_OfCol(HeaderIndex) = New TextBox
        Next
        For ColIndex As Integer = 0 To 3
            For RowIndex As Integer = 0 To 255
                Tabell_Values(RowIndex, ColIndex) = New TextBox
            Next
        Next
        For RowIndex As Integer = 0 To 255
            Tabell_FasIndex(RowIndex) = New TextBox
            Tabell_Rowname(RowIndex) = New TextBox
            Tabell_Sort(RowIndex) = New TextBox
        Next
    End Sub

    ''' <summary>
    ''' Fills the metadata for all 21 parameter indexes, then adds the names of the entries whose
    ''' NotUsed flag is True to the given ListBox, one per pass. The order is chosen by repeated
    ''' selection through TextCompair. Each added entry has its NotUsed flag cleared, so calling
    ''' this again re-arms the flags before listing.
    ''' </summary>
    Public Sub ListaParameter(ByVal AkualParameterBox As ListBox)
        Dim i, j As Integer
        ' Only a starting value. The first scan of every pass overwrites it with a still-unlisted
        ' entry.
        Dim Largest As String = "öööö"
        Dim Largest_Index As Integer = -1
        '===Lista ut vilken text som är längst===
        Parameteritems(0) = "Areor" : NotUsed(0) = True : UseMontRows(0) = False : TypeOfColumnheader(0) = "Faser" : SummaMode(0) = "SUMMA"  '---------------Summeras för att få metreal och värme förlust
        ' "delar" parameters use rows 1 to 7. Rows 1 to 6 map to the six building parts in
        ' SelectChoise, and row 7 is the summary row.
        SEl_SortIndex(0) = 14 : SEl_SortSize(0) = 0 : SEl_StartIndex(0) = 1 : SEl_StopIndex(0) = 7 : SEl_Sort(0) = "delar"
        SEl_ordningstal(0) = 1
        Parameteritems(18) = "Areor (A-temp)" : NotUsed(18) = True : UseMontRows(18) = False : TypeOfColumnheader(18) = "Faser" : SummaMode(18) = "SUMMA"  '---------------Summeras för att få metreal och värme förlust
        ' The stop index is the floor count plus one, so the last row holds the summary. For 3
        ' floors, rows 1 to 3 are floors and row 4 is the summary.
        SEl_SortIndex(18) = 14 : SEl_SortSize(18) = 0 : SEl_StartIndex(18) = 1 : SEl_StopIndex(18) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(18) = "våningar"
        SEl_ordningstal(18) = 2
        ' NotUsed(17) takes the value of Debug, so this entry reaches the ListBox only when Debug
        ' is True.
        Parameteritems(17) = "Extra hål storlek" : NotUsed(17) = Debug : UseMontRows(17) = True : TypeOfColumnheader(17) = "Faser" : SummaMode(17) = "MEDEL" '--------------------------------- Finns för beräkning av luftflöde
        SEl_SortIndex(17) = 14 : SEl_SortSize(17) = 0 : SEl_StartIndex(17) = 1 : SEl_StopIndex(17) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(17) = "våningar"
        SEl_ordningstal(17) = 3
        Parameteritems(19) = "Fasadareor" : NotUsed(19) = True : UseMontRows(19) = False : TypeOfColumnheader(19) = "Byggdelar" : SummaMode(19) = "SUMMA"  '----------------------- Finns för att spara fasadareorna i Arrayen för att kunna göra justeringar
        SEl_SortIndex(19) = 14 : SEl_SortSize(19) = 0 : SEl_StartIndex(19) = 1 : SEl_StopIndex(19) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(19) = "våningar"
        SEl_ordningstal(19) = 4


        Parameteritems(1) = "FuktGenerering per kvadratmeter" : NotUsed(1) = True : UseMontRows(1) = False : TypeOfColumnheader(1) = "Faser" : SummaMode(1) = "SUMMA"  '---------------Summeras för att få metreal och värme förlust
        ' Unit family 15 gives "g/h.m²" in GetSort.
        SEl_SortIndex(1) = 15 : SEl_SortSize(1) = 0 : SEl_StartIndex(1) = 1 : SEl_StopIndex(1) = 7 : SEl_Sort(1) = "delar"
        SEl_ordningstal(1) = 5
        Parameteritems(2) = "FuktGenerering tot i gram per timma" : NotUsed(2) = True : UseMontRows(2) = False : TypeOfColumnheader(2) = "Faser" : SummaMode(2) = "DISABLE"  '---------------Summeras för att få metreal och värme förlust
        ' The stop index is 8. Rows 1 to 7 cover the six parts plus SelectChoise's own "Summa"
        ' row, and row 8 is the summary slot, which DISABLE blanks.
        SEl_SortIndex(2) = 16 : SEl_SortSize(2) = 0 : SEl_StartIndex(2) = 1 : SEl_StopIndex(2) = 8 : SEl_Sort(2) = "delar"
        SEl_ordningstal(2) = 6
        Parameteritems(3) = "FuktGenerering tot i gram per sek" : NotUsed(3) = True : UseMontRows(3) = False : TypeOfColumnheader(3) = "Faser" : SummaMode(3) = "DISABLE"  '---------------Summeras för att få metreal och värme förlust
        SEl_SortIndex(3) = 17 : SEl_SortSize(3) = 0 : SEl_StartIndex(3) = 1 : SEl_StopIndex(3) = 8 : SEl_Sort(3) = "delar"
        SEl_ordningstal(3) = 7

        Parameteritems(4) = "Fukthöjning vid aktuellt luftflöde" : NotUsed(4) = True : UseMontRows(4) = True : TypeOfColumnheader(4) = "Fuktdelar" : SummaMode(4) = "MEDEL"
        ' A start and stop of -1 make Draw_ThisWork take the range from the months whose schedule
        ' FasIndex is 1 to 3.
        SEl_SortIndex(4) = 17 : SEl_SortSize(4) = 0 : SEl_StartIndex(4) = -1 : SEl_StopIndex(4) = -1 : SEl_Sort(4) = "månader"
        SEl_ordningstal(4) = 8
        Parameteritems(5) = "Luftlöde i liter per sekund" : NotUsed(5) = True : UseMontRows(5) = True : TypeOfColumnheader(5) = "Flödesdelar" : SummaMode(5) = "SUMMA"
        ' Unit family 12 gives "l/s" at step 0. GetSortUpp returns 0 for it, so these flows are
        ' never scaled.
        SEl_SortIndex(5) = 12 : SEl_SortSize(5) = 0 : SEl_StartIndex(5) = -1 : SEl_StopIndex(5) = -1 : SEl_Sort(5) = "månader"
        SEl_ordningstal(5) = 9
        Parameteritems(6) = "Luftlöde i m³ per timma" : NotUsed(6) = True : UseMontRows(6) = True : TypeOfColumnheader(6) = "Flödesdelar" : SummaMode(6) = "SUMMA"
        ' Unit family 4 is m³/h. GetSortUpp(4) is 0, so the unit stays "m³/h".
        SEl_SortIndex(6) = 4 : SEl_SortSize(6) = 0 : SEl_StartIndex(6) = -1 : SEl_StopIndex(6) = -1 : SEl_Sort(6) = "månader"
        SEl_ordningstal(6) = 10
        Parameteritems(13) = "Delflöden fasad" : NotUsed(13) = True : UseMontRows(13) = False : TypeOfColumnheader(13) = "Otätheter" : SummaMode(13) = "SUMMA"
        SEl_SortIndex(13) = 4 : SEl_SortSize(13) = 0 : SEl_StartIndex(13) = 1 : SEl_StopIndex(13) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(13) = "våningar"
        SEl_ordningstal(13) = 11

        Parameteritems(7) = "Relativ fuktighet inne och ute" : NotUsed(7) = True : UseMontRows(7) = True : TypeOfColumnheader(7) = "Fuktbalans" : SummaMode(7) = "MEDEL"
        SEl_SortIndex(7) = 9 : SEl_SortSize(7) = 0 : SEl_StartIndex(7) = -1 : SEl_StopIndex(7) = -1 : SEl_Sort(7) = "månader"
        SEl_ordningstal(7) = 12
        Parameteritems(8) = "Uteklimat" : NotUsed(8) = True : UseMontRows(8) = True : TypeOfColumnheader(8) = "Uteklimat" : SummaMode(8) = "MEDEL"
        ' A unit family of -1 gives an empty unit text and a scaling limit of 0, because the three
        ' columns here carry different units.
        SEl_SortIndex(8) = -1 : SEl_SortSize(8) = 0 : SEl_StartIndex(8) = -1 : SEl_StopIndex(8) = -1 : SEl_Sort(8) = "månader"
        SEl_ordningstal(8) = 13


        Parameteritems(15) = "LuftTemperatur" : NotUsed(15) = True : UseMontRows(15) = True : TypeOfColumnheader(15) = "Sannolikhet" : SummaMode(15) = "MEDEL"
        SEl_SortIndex(15) = 5 : SEl_SortSize(15) = 0 : SEl_StartIndex(15) = -1 : SEl_StopIndex(15) = -1 : SEl_Sort(15) = "månader"
        SEl_ordningstal(15) = 14
        Parameteritems(16) = "Luftdensitet" : NotUsed(16) = True : UseMontRows(16) = True : TypeOfColumnheader(16) = "Sannolikhet" : SummaMode(16) = "MEDEL"
        SEl_SortIndex(16) = 18 : SEl_SortSize(16) = 0 : SEl_StartIndex(16) = -1 : SEl_StopIndex(16) = -1 : SEl_Sort(16) = "månader"
        SEl_ordningstal(16) = 15

        Parameteritems(9) = "Bastryck" : NotUsed(9) = True : UseMontRows(9) = True : TypeOfColumnheader(9) = "Sannolikhet" : SummaMode(9) = "MEDEL"
        SEl_SortIndex(9) = 7 : SEl_SortSize(9) = 0 : SEl_StartIndex(9) = -1 : SEl_StopIndex(9) = -1 : SEl_Sort(9) = "månader"
        SEl_ordningstal(9) = 16

        Parameteritems(10) = "Vindtryck" : NotUsed(10) = True : UseMontRows(10) = False : TypeOfColumnheader(10) = "Fasader" : SummaMode(10) = "MEDEL"
        SEl_SortIndex(10) = 7 : SEl_SortSize(10) = 0 : SEl_StartIndex(10) = 1 : SEl_StopIndex(10) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(10) = "våningar"
        SEl_ordningstal(10) = 17
        Parameteritems(11) = "Formfaktor" : NotUsed(11) = True : UseMontRows(11) = False : TypeOfColumnheader(11) = "Fasader" : SummaMode(11) = "MEDEL"
        SEl_SortIndex(11) = -1 : SEl_SortSize(11) = 0 : SEl_StartIndex(11) = 1 : SEl_StopIndex(11) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(11) = "våningar"
        SEl_ordningstal(11) = 18
        Parameteritems(12) = "Skorstentryck" : NotUsed(12) = True : UseMontRows(12) = False : TypeOfColumnheader(12) = "Fasader" : SummaMode(12) = "MEDEL"
        SEl_SortIndex(12) = 7 : SEl_SortSize(12) = 0 : SEl_StartIndex(12) = 1 : SEl_StopIndex(12) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(12) = "våningar"
        SEl_ordningstal(12) = 19
        Parameteritems(14) = "Totaltryck" : NotUsed(14) = True : UseMontRows(14) = False : TypeOfColumnheader(14) = "Fasader" : SummaMode(14) = "MEDEL"
        SEl_SortIndex(14) = 7 : SEl_SortSize(14) = 0 : SEl_StartIndex(14) = 1 : SEl_StopIndex(14) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(14) = "våningar"
        SEl_ordningstal(14) = 20

        Parameteritems(20) = "Volymer" : NotUsed(20) = True : UseMontRows(20) = False : TypeOfColumnheader(20) = "Faser" : SummaMode(20) = "SUMMA"  '----------------------- Finns för att spara
        SEl_SortIndex(20) = 19 : SEl_SortSize(20) = 0 : SEl_StartIndex(20) = 1 : SEl_StopIndex(20) = ALT(1).GEOMETRI.AntalVåningar + 1 : SEl_Sort(20) = "våningar"
        SEl_ordningstal(20) = 21
        Parameteritems_NrOf = 20
        Parameteritems_NrOf = 20
        ' Akual counts entries still to be listed. It starts at the highest index and is recounted
        ' on every pass in which more than one entry remains.
        Dim Akual As Integer = Parameteritems_NrOf
        ' Each pass adds at most one name. When the recount finds one entry left, the next pass
        ' goes to the Else branch, adds that entry and stops the loop.
        Do Until (Akual < 1)
            Dim Pos As Integer = 0
            ' Sets Largest to the highest-index entry that is still unlisted, so the comparison
            ' below starts from a real candidate.
            For iii As Integer = 0 To Parameteritems_NrOf
                If NotUsed(iii) = True Then
                    Largest = Parameteritems(iii)
                    Largest_Index = iii
                End If
            Next
            If Akual > 1 Then
                For iii As Integer = 0 To Parameteritems_NrOf
                    ' Keeps replacing the candidate with any unlisted item for which
                    ' TextCompair(Largest, item) returns True. The survivor after the full scan is
                    ' the one added this pass.
                    If TextCompair(Largest, Parameteritems(iii)) And (NotUsed(iii) = True) Then
                        Largest = Parameteritems(iii)
                        Largest_Index = iii
                    End If
                Next
                '==== Undersök om listan bara är kvar ett värde just denna omgång=====
                Akual = 0
                ' This recount includes the entry about to be added, so two remaining entries give
                ' Akual = 2 and the loop runs once more for the last one.
                For iii As Integer = 0 To Parameteritems_NrOf
                    If NotUsed(iii) = True Then
                        Akual = Akual + 1
                    End If
                Next
            Else
                Akual = 0
            End If
            ' The guard stops a second Add in the final pass. When nothing is left flagged,
            ' Largest_Index still points at the entry just listed, whose flag is already False.
            If NotUsed(Largest_Index) Then AkualParameterBox.Items.Add(Parameteritems(Largest_Index))
            NotUsed(Largest_Index) = False
            '==============
        Loop
    End Sub

    ''' <summary>
    ''' Returns the first index whose name equals Item by VB string equality, or -1. Draw_ThisWork
    ''' indexes UseMontRows with the result straight away, so a name not in the table throws there.
    ''' </summary>
    Public Function GetIndexOfParameteritems(ByVal Item As String) As Integer
        For i As Integer = 0 To Parameteritems_NrOf
            If Item = Parameteritems(i) Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Per-column accumulators for the summary row, columns 1 to 3. Draw_ThisWork resets them
    ''' before each table, adds to them for each data row, and reads them back through
    ''' GetSummaRowName and GetSummaValue.
    ''' </summary>
    Dim Sum(3) As Double
    Dim SumSource(3) As Integer
    Dim Average(3) As Double
    Dim AverageCounter(3) As Integer
    Dim Max(3) As Double
    Dim MaxSource(3) As Integer
    ''' <summary>
    ''' Builds a two-line row label from the counter that matches the mode. For example, SUMMA over
    ''' 6 rows with Sort "delar" gives "Summa", a carriage return, then "för 6 delar".
    ''' </summary>
    Public Function GetSummaRowName(ByVal Mode As String, ByVal Column As Integer, ByVal Sort As String) As String
        Select Case Mode
            Case "SUMMA"
                Return "Summa" & vbCr & "för " & SumSource(Column) & " " & Sort
            Case "MEDEL"
                Return "Medelvärde" & vbCr & "för " & AverageCounter(Column) & " " & Sort
            Case "MAX"
                Return "Maxvärde" & vbCr & "för " & MaxSource(Column) & " " & Sort
            Case Else
                Return "Felaktig summamode (" & Mode & ")"
        End Select
    End Function

    ''' <summary>
    ''' MEDEL divides the running total by its count, so totals of 12 over 4 rows give 3. A count of
    ''' 0 returns 0 instead of the NaN that 0/0 would give. MAX returns the running maximum, which
    ''' starts at -1 after the reset.
    ''' </summary>
    Public Function GetSummaValue(ByVal Mode As String, ByVal Column As Integer) As Double
        Select Case Mode
            Case "SUMMA"
                Return Sum(Column)
            Case "MEDEL"
                If AverageCounter(Column) > 0 Then
                    Return Average(Column) / AverageCounter(Column)
                Else
                    Return 0
                End If
            Case "MAX"
                Return Max(Column)
            Case Else
                MsgBox("Felaktig summamode (" & Mode & ")")
                ' -88888 is a marker value shown in the cell after the message box has reported
                ' the bad mode.
                Return -88888
        End Select
    End Function


    '---------------------------------    Välja parameter ------------------------------

    Public Local_Prop As Integer = 2
    ''' <summary>
    ''' These selectors feed "Delflöden fasad" and "Totaltryck" in SelectChoise. Draw_ThisWork
    ''' resets them to climate index 2, the first phase month and facade index 2 before each table.
    ''' </summary>
    Public Local_MonthTotal As Integer = 2
    Public Local_Fasad As Integer = 2
    ''' <summary>
    ''' Calendar month of the current row, from GetCalenderMonth(MonthTotal). The climate cases read
    ''' CLIMATE.MonthData with it instead of the total month.
    ''' </summary>
    Public Kalendermånad As Integer = 0
    ''' <summary>
    ''' First total month whose schedule FasIndex is between 1 and 3. If no month qualifies, it
    ''' keeps its previous value.
    ''' </summary>
    Public Local_FirstMonth As Integer

    ''' <summary>
    ''' Writes the value of one cell into Result(Col) for the named parameter, row and column.
    ''' Depending on the case it also sets Parameter_Label and the row's label. Result is the
    ''' caller's AkualRow buffer, reused for all three columns of a row, and only columns 1 to 3 get
    ''' a value.
    ''' </summary>
    Public Sub SelectChoise(ByVal ParameterSelection As String, ByVal Row As Integer, ByVal Col As Integer, ByVal Result() As Double)
        Dim Local_klimat_känslighet, Local_TotalMånad, Local_Fas As String
        '=============Kolla kolonerna=============
        If Col > 0 And Col < 4 Then
            Select Case ParameterSelection
                '-----------------------------------Areor----------------------------------------
                Case "Areor" '================== Kvadratmeterareor ================
                    Parameter_Label.Text = "Areor"
                    ' Rows are 1-based, so Row - 1 maps row 1 to Case 0. A row outside the listed
                    ' cases leaves Result(Col) and the row label as they were.
                    Select Case (Row - 1)
                        Case 0
                            Tabell_Rowname(Row).Text = "Tak"
                            ' Area values ignore Col, so all three phase columns of a row show the
                            ' same number.
                            Result(Col) = ALT(1).GEOMETRI.TakArea
                        Case 1
                            Tabell_Rowname(Row).Text = "Yttervägg"
                            Result(Col) = ALT(1).GEOMETRI.Yta_Yttervägg
                        Case 2
                            Tabell_Rowname(Row).Text = "Innervägg"
                            Result(Col) = ALT(1).GEOMETRI.Yta_Innervägg
                        Case 3
                            Tabell_Rowname(Row).Text = "Bjkl ovansida"
                            Result(Col) = ALT(1).GEOMETRI.Yta_Bjkl_ovansida
                        Case 4
                            Tabell_Rowname(Row).Text = "Bjkl undersida"
                            Result(Col) = ALT(1).GEOMETRI.Yta_Bjkl_undersida
                        Case 5
                            Tabell_Rowname(Row).Text = "Grund"
                            Result(Col) = ALT(1).GEOMETRI.Yta_Grund
                    End Select
                Case "FuktGenerering per kvadratmeter"
                    Parameter_Label.Text = "FuktGenerering per kvadratmeter gram/timma.m²"
                    Select Case (Row - 1)
                        Case 0
                            Tabell_Rowname(Row).Text = "Tak"
                            ' These arrays are indexed by Col, so column n shows the value for
                            ' phase n.
                            Result(Col) = ALT(1).FUKT.FuktGenerering_Tak(Col)
                        Case 1
                            Tabell_Rowname(Row).Text = "Yttervägg"
                            Result(Col) = ALT(1).FUKT.FuktGenerering_Yttervägg(Col)
                        Case 2
                            Tabell_Rowname(Row).Text = "Innervägg"
                            Result(Col) = ALT(1).FUKT.FuktGenerering_Innervägg(Col)
                        Case 3
                            Tabell_Rowname(Row).Text = "Bjkl ovansida"
                            Result(Col) = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(Col)
                        Case 4
                            Tabell_Rowname(Row).Text = "Bjkl undersida"
                            Result(Col) = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(Col)
                        Case 5
                            Tabell_Rowname(Row).Text = "Grund"
                            Result(Col) = ALT(1).FUKT.FuktGenerering_Grund(Col)
                    End Select
                Case "FuktGenerering tot i gram per timma"
                    Parameter_Label.Text = "FuktGenerering tot gram/timma"
                    Select Case (Row - 1)
                        Case 0
                            Tabell_Rowname(Row).Text = "Tak"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Tak_gph(Col)
                        Case 1
                            Tabell_Rowname(Row).Text = "Yttervägg"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Yttervägg_gph(Col)
                        Case 2
                            Tabell_Rowname(Row).Text = "Innervägg"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Innervägg_gph(Col)
                        Case 3
                            Tabell_Rowname(Row).Text = "Bjkl ovansida"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_ovansida_gph(Col)
                        Case 4
                            Tabell_Rowname(Row).Text = "Bjkl undersida"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_undersida_gph(Col)
                        Case 5
                            Tabell_Rowname(Row).Text = "Grund"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Grund_gph(Col)
                        Case 6
                            Tabell_Rowname(Row).Text = "Summa"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_gph(Col)
                    End Select

                Case "FuktGenerering tot i gram per sek"
                    Parameter_Label.Text = "FuktGenerering tot gram/sek"
                    Select Case (Row - 1)
                        Case 0
                            Tabell_Rowname(Row).Text = "Tak"
                            ' Converts grams per hour to grams per second. For example, 7200 g/h
                            ' becomes 2 g/s.
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Tak_gph(Col) / 3600
                        Case 1
                            Tabell_Rowname(Row).Text = "Yttervägg"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Yttervägg_gph(Col) / 3600
                        Case 2
                            Tabell_Rowname(Row).Text = "Innervägg"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Innervägg_gph(Col) / 3600
                        Case 3
                            Tabell_Rowname(Row).Text = "Bjkl ovansida"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_ovansida_gph(Col) / 3600
                        Case 4
                            Tabell_Rowname(Row).Text = "Bjkl undersida"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_undersida_gph(Col) / 3600
                        Case 5
                            Tabell_Rowname(Row).Text = "Grund"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_Grund_gph(Col) / 3600
                        Case 6
                            Tabell_Rowname(Row).Text = "Summa"
                            Result(Col) = ALT(1).FUKT.Tot_FuktGenerering_gph(Col) / 3600
                        Case 7
                            Tabell_Rowname(Row).Text = "Uträknat tillskott"
                            Result(Col) = ALT(1).FUKT.FuktTillskott(Col, Row) / 3600
                    End Select

                Case "Fukthöjning vid aktuellt luftflöde"
                    Parameter_Label.Text = "Fukthöjning vid aktuellt luftflöde"
                    ' Month-based values use MonthTotal, which Draw_ThisWork sets for the row
                    ' before each call, together with a fixed first index of 2.
                    If Col = 1 Then Result(Col) = ALT(1).FUKT.FuktTillskott_FrånUteluft(2, MonthTotal)
                    If Col = 2 Then Result(Col) = ALT(1).FUKT.FuktTillskott_FrånMaterial_och_Avfukt(2, MonthTotal)
                    If Col = 3 Then Result(Col) = ALT(1).FUKT.FuktTillskott_FrånMaterialOchUte(2, MonthTotal)
                Case "Luftlöde i liter per sekund"
                    Parameter_Label.Text = "Luftlöde i liter per sekund"
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.LeakFlow_lps(2, MonthTotal)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Fan_Flow_lps(2, MonthTotal)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Sum_Flow_lps(2, MonthTotal)
                Case "Luftlöde i m³ per timma"
                    Parameter_Label.Text = "Luftlöde i m³ per timma"
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.LeakFlow_m3ph(2, MonthTotal)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Fan_Flow_m3ph(2, MonthTotal)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Sum_Flow_m3ph(2, MonthTotal)

                Case "Relativ fuktighet inne och ute"
                    Parameter_Label.Text = "Relativ fuktighet inne och utet"
                    ' Outdoor climate is read by calendar month, so the same month in different
                    ' years shows the same outdoor value.
                    If Col = 1 Then Result(Col) = CLIMATE.MonthData(Kalendermånad).RelativeHumidity(2)
                    If Col = 2 Then Result(Col) = ALT(1).FUKT.RH_medfukt_2(2, MonthTotal)
                    If Col = 3 Then Result(Col) = ALT(1).FUKT.RH_UtanFukttillskott(2, MonthTotal)
                Case "Uteklimat"
                    Parameter_Label.Text = "Uteklimat"
                    If Col = 1 Then Result(Col) = CLIMATE.MonthData(Kalendermånad).DrybulbTemp(2)
                    If Col = 2 Then Result(Col) = CLIMATE.MonthData(Kalendermånad).Ånghalt(2)
                    If Col = 3 Then Result(Col) = CLIMATE.MonthData(Kalendermånad).RelativeHumidity(2)
                Case "Bastryck"
                    Parameter_Label.Text = "Bastryck"
                    ' Here Col itself is the first index, so columns 1 to 3 show the three
                    ' variants labelled "Kallt år", "Normalt år" and "Varmt år" under the
                    ' "Sannolikhet" headers.
                    Result(Col) = ALT(1).GEOMETRI.Bastryck(Col, MonthTotal)
                Case "Vindtryck"
                    Parameter_Label.Text = "Vindtryck normalklimat februari"
                    ' Floor-based values use Row as the floor and fix the first two indexes at 2.
                    ' The column then picks the third index: 2, 3 or 4.
                    Tabell_Rowname(Row).Text = "Våning " & Row
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.Glob_WindPressure(2, 2, 2, Row)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Glob_WindPressure(2, 2, 3, Row)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Glob_WindPressure(2, 2, 4, Row)
                Case "Areor (A-temp)"
                    Parameter_Label.Text = "Areor (A-temp)"
                    Tabell_Rowname(Row).Text = "Våning " & Row
                    ' Floor area is length × width for the floor in Row, for example 12 × 10 = 120
                    ' in every column. Rows outside 1 to AntalVåningar, such as the summary slot,
                    ' get -5555.
                    If Row > 0 And Row <= ALT(1).GEOMETRI.AntalVåningar Then
                        Result(Col) = ALT(1).GEOMETRI.Våning(Row).Building_Length * ALT(1).GEOMETRI.Våning(Row).Building_Width
                    Else
                        Result(Col) = -5555
                    End If

                Case "Fasadareor"
                    Parameter_Label.Text = "Fasadareor"
                    Tabell_Rowname(Row).Text = "Våning " & Row
                    ' The gross facade area is perimeter × height, split by the FönsterArea
                    ' percentage. For 12 by 10 at height 3 the gross is 132, and with FönsterArea
                    ' 20 column 1 gets 105.6, column 2 gets 26.4 and column 3 gets 132.
                    If Col = 1 Then Result(Col) = 2 * (ALT(1).GEOMETRI.Våning(Row).Building_Length + ALT(1).GEOMETRI.Våning(Row).Building_Width) * ALT(1).GEOMETRI.Våning(Row).Höjd * (100 - ALT(1).GEOMETRI.FönsterArea) / 100
                    If Col = 2 Then Result(Col) = 2 * (ALT(1).GEOMETRI.Våning(Row).Building_Length + ALT(1).GEOMETRI.Våning(Row).Building_Width) * ALT(1).GEOMETRI.Våning(Row).Höjd * ALT(1).GEOMETRI.FönsterArea / 100
                    If Col = 3 Then Result(Col) = 2 * (ALT(1).GEOMETRI.Våning(Row).Building_Length + ALT(1).GEOMETRI.Våning(Row).Building_Width) * ALT(1).GEOMETRI.Våning(Row).Höjd

                Case "Formfaktor"
                    Parameter_Label.Text = "Formfaktor normalklimat februari"
                    ' This case sets no row label, so each row's label keeps whatever text it had
                    ' before.
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.Glob_Formfactor(2, 2, 2, Row)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Glob_Formfactor(2, 2, 3, Row)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Glob_Formfactor(2, 2, 4, Row)
                Case "Skorstentryck"
                    Parameter_Label.Text = "Skorstentryck normalklimat februari"
                    Tabell_Rowname(Row).Text = "Våning " & Row
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.Glob_ChimneyPressure(2, 2, 2, Row)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Glob_ChimneyPressure(2, 2, 3, Row)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Glob_ChimneyPressure(2, 2, 4, Row)

                Case "Extra hål storlek"
                    Parameter_Label.Text = "Extra hål storlek"
                    Tabell_Rowname(Row).Text = "Våning " & Row
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.Glob_AuxArea(2, 2, 2, Row)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Glob_AuxArea(2, 2, 3, Row)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Glob_AuxArea(2, 2, 4, Row)


                Case "LuftTemperatur"
                    Parameter_Label.Text = "LuftTemperatur"
                    ' The column gives the first index and the row's total month the second, so
                    ' each column is one variant over the same month.
                    Result(Col) = ALT(1).GEOMETRI.Glob_OutdoorTemperature(Col, MonthTotal, 2, 1)
                Case "Luftdensitet"
                    Parameter_Label.Text = "Luftdensitet"
                    Result(Col) = ALT(1).GEOMETRI.Glob_OutdoorDensity(Col, MonthTotal, 2, 1)
                Case "Delflöden fasad"
                    ' The label is built from the three selectors. With the defaults, it reads
                    ' "Normalt klimat", the display name of the first phase month, and "Lovart
                    ' fasad".
                    Local_klimat_känslighet = Climate_Sensitivity_Parts(Local_Prop)
                    Local_TotalMånad = ALT(1).SCHEDULE.MV(Local_MonthTotal).Display_Name
                    Local_Fas = Fasader_Parts(Local_Fasad)
                    Parameter_Label.Text = "Delflöden fasad " & Local_klimat_känslighet & " " & Local_TotalMånad & " " & Local_Fas
                    Tabell_Rowname(Row).Text = "Våning " & Row
                    ' The last index follows the column, matching the "Otätheter" headers: facade
                    ' gap, window gap and extra gap.
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.Glob_PartFlow(Local_Prop, Local_MonthTotal, Local_Fasad, Row, 1)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Glob_PartFlow(Local_Prop, Local_MonthTotal, Local_Fasad, Row, 2)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Glob_PartFlow(Local_Prop, Local_MonthTotal, Local_Fasad, Row, 3)
                Case "Totaltryck"
                    Parameter_Label.Text = "Totaltryck"
                    Tabell_Rowname(Row).Text = "Våning " & Row
                    ' Uses the climate and month selectors, while the third index follows the
                    ' column (2, 3 or 4) as in the other floor cases.
                    If Col = 1 Then Result(Col) = ALT(1).GEOMETRI.Glob_TotalPressure(Local_Prop, Local_MonthTotal, 2, Row)
                    If Col = 2 Then Result(Col) = ALT(1).GEOMETRI.Glob_TotalPressure(Local_Prop, Local_MonthTotal, 3, Row)
                    If Col = 3 Then Result(Col) = ALT(1).GEOMETRI.Glob_TotalPressure(Local_Prop, Local_MonthTotal, 4, Row)

                Case "Volymer"
                    Parameter_Label.Text = "Volymer"
                    If Row > 0 And Row <= ALT(1).GEOMETRI.AntalVåningar Then
                        ' Floor volume is length × width × height, with the same -5555 marker
                        ' outside the floor range.
                        Result(Col) = ALT(1).GEOMETRI.Våning(Row).Building_Length * ALT(1).GEOMETRI.Våning(Row).Building_Width * ALT(1).GEOMETRI.Våning(Row).Höjd
                    Else
                        Result(Col) = -5555
                    End If


                Case Else
                    ' -9999 marks a parameter name that has no case here.
                    Result(Col) = -9999
            End Select

        Else
            Result(0) = -6666
        End If
        Result(0) = -7777
    End Sub

    ''' <summary>
    ''' Draws the table for one parameter and returns its index. The steps are: set headers, reset
    ''' the accumulators, choose the row range, fill each data row through SelectChoise, then fill
    ''' the last row from the accumulators. Each row is then scaled and formatted into
    ''' Tabell_Values, with the raw number kept in Tabell_DBL_Values and the unit in Tabell_Sort.
    ''' </summary>
    Public Function Draw_ThisWork(ByVal ParameterSelection As String, Sublist As Boolean) As Integer
        ' Hides the selector combo boxes and zeroes their status flags, so the next show_* call
        ' applies its SelectedIndex again.
        ComboBox_climate_sensitivity.Visible = False : show_climate_sensitivity_status = 0
        ComboBox_climate_totalmonth.Visible = False : show_climate_totalmonth_status = 0
        ComboBox_Fasade.Visible = False : show_Fasade_status = 0
        ComboBox_BuildingPart.Visible = False : show_BuildingPart_status = 0
        First_MonthTotal = -1

        ' Index is -1 for an unknown name, and the array reads just below would then throw.
        Dim Index As Integer = GetIndexOfParameteritems(ParameterSelection)
        Dim TextLabel, Sortname As String
        Dim USEMONTHROW_TF As Boolean = UseMontRows(Index)
        Dim Rubrik As String = TypeOfColumnheader(Index)
        Dim Summelement_Mode As String = SummaMode(Index)
        Dim FasIndexDig(100) As Integer
        Dim FasIndexOfMonth(100) As Integer
        Dim Fasad_Mode, TotalResult, AkualResult, Fastext As String


        Dim BästaFas As String
        Dim Local_Dekimaler As Integer

        Dim SumCol, AvarageCol, CounterCol, MaxCol As String
        ' Provisional value. It is recomputed once the row range has been chosen below.
        AntalIndex = StopIndex - StartIndex + 1
        ' A header type not listed here leaves the header texts from the previous table unchanged.
        Select Case Rubrik
            Case "Faser"
                Header_OfCol(1).Text = "Fas 1"
                Header_OfCol(2).Text = "Fas 2"
                Header_OfCol(3).Text = "Fas 3"
            Case "Fuktdelar"
                Header_OfCol(1).Text = "Fukt i uteluft"
                Header_OfCol(2).Text = "Fukt från material"
                Header_OfCol(3).Text = "totalt fukttillskott"
            Case "Flödesdelar"
                Header_OfCol(1).Text = "Luftlöde otätheter"
                Header_OfCol(2).Text = "Luftlöde fläkt"
                Header_OfCol(3).Text = "Luftlöde summa"
            Case "Fuktbalans"
                Header_OfCol(1).Text = "Ute"
                Header_OfCol(2).Text = "Inne"
                Header_OfCol(3).Text = "Inne utan fukt"
            Case "Uteklimat"
                Header_OfCol(1).Text = "Torr temperatur[°C]"
                Header_OfCol(2).Text = "Ånghalt[g/m³]"
                Header_OfCol(3).Text = "Relativfuktighet[%]"
            Case "Fasader"
                Header_OfCol(1).Text = "Lovartfasad"
                Header_OfCol(2).Text = "Läfasad"
                Header_OfCol(3).Text = "Sidofasad"
            Case "Byggdelar"
                Header_OfCol(1).Text = "netto exkl fönster"
                Header_OfCol(2).Text = "fönster"
                Header_OfCol(3).Text = "brutto inkl fönster"
            Case "Sannolikhet"
                Header_OfCol(1).Text = "Kallt år"
                Header_OfCol(2).Text = "Normalt år"
                Header_OfCol(3).Text = "Varmt år"
            Case "Otätheter"      '===================
                Header_OfCol(1).Text = "Spalt fasad "
                Header_OfCol(2).Text = "Spalt fönster"
                Header_OfCol(3).Text = "Spalt extra"
        End Select
        Dim AkualRow(3) As Double
        Dim ResultArray(3, 12) As Double
        Dim DigitArray(12) As Integer

        Dim RowCounter As Integer = 0
        Dim ColCounter As Integer
        Dim SumResult(3) As Double
        Dim AverageResult(3) As Double
        Dim FirstElement As Integer = -1
        ' Max starts at -1, so a column whose values are all below -1 reports -1 as its maximum.
        For Col As Integer = 1 To 3
            Average(Col) = 0.0#
            AverageCounter(Col) = 0
            Sum(Col) = 0.0#
            SumSource(Col) = 0
            Max(Col) = -1.0#
            MaxSource(Col) = 0
        Next
        ' Hides the phase markers on rows 1 to 24. Month rows turn theirs back on through
        ' Create_FasIndex.
        For Row As Integer = 1 To 24
            Tabell_FasIndex(Row).Visible = False
        Next
        For ÅrMånad As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
            For Månedsnr As Integer = 1 To 12
                ' Total month number: year 2, month 3 gives (2 - 1) * 12 + 3 = 15.
                MonthTotal = (ÅrMånad - 1) * 12 + Månedsnr
                FasIndexOfMonth(MonthTotal) = ALT(1).SCHEDULE.MV(MonthTotal).FasIndex
                If FasIndexOfMonth(MonthTotal) > 0 And FasIndexOfMonth(MonthTotal) < 4 Then
                    Local_FirstMonth = MonthTotal
                    ' Leaves both loops at the first month whose phase is 1 to 3.
                    GoTo Fst_Month
                End If

            Next
        Next
Fst_Month:
        StartIndex = SEl_StartIndex(Index)
        StopIndex = SEl_StopIndex(Index)
        ' For fixed ranges starting at 1, the row count equals the stop index, and the last of
        ' those rows is the summary.
        AntalIndex = StopIndex
        If StartIndex = -1 Then
            For ÅrMånad As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
                For Månedsnr As Integer = 1 To 12
                    MonthTotal = (ÅrMånad - 1) * 12 + Månedsnr
                    FasIndexOfMonth(MonthTotal) = ALT(1).SCHEDULE.MV(MonthTotal).FasIndex
                    If FasIndexOfMonth(MonthTotal) > 0 And FasIndexOfMonth(MonthTotal) < 4 Then
                        ' Only the first qualifying month is kept as the start. Every later
                        ' qualifying month moves the stop forward, so the range runs from the
                        ' first to the last phase month and includes any gap months between them.
                        If StartIndex = -1 Then StartIndex = MonthTotal
                    End If
                    If FasIndexOfMonth(MonthTotal) > 0 And FasIndexOfMonth(MonthTotal) < 4 Then
                        ' Adds one row for the summary. Phase months 4 to 9 give 1 + 9 - 4 + 1 = 7
                        ' rows: six months and the summary.
                        If StartIndex > 0 Then StopIndex = MonthTotal : FasIndexDig(MonthTotal) = NrOFDayPerMonth(Månedsnr) : AntalIndex = 1 + StopIndex - StartIndex + 1
                    End If
                Next
            Next
        End If
        ' Resets the selectors so that "Delflöden fasad" and "Totaltryck" start from climate index
        ' 2, the first phase month and facade index 2.
        Local_Prop = 2 : Local_MonthTotal = Local_FirstMonth : Local_Fasad = 2
        Rows_NrOf = AntalIndex
        ' Shows the rows to be drawn and hides the rest. ViewNrMonth caps the count at 25.
        ViewNrMonth((AntalIndex), 510)
        Dim ActualSortSize As Integer
        Dim ActualSortUpp As Integer

        ActualSortSize = SEl_SortSize(Index)
        ActualSortUpp = SEl_SortIndex(Index)
        Dim M, MM, MaxVärde As Double
        Dim p, ad, Col_Index, Cut_Index As Integer
        MaxVärde = -9999999999999.0#
        For p = 1 To AntalIndex 'Beräka ett värde i en listposition

            ' Maps row p to its source index. Fixed ranges start at 1, so p is the part or floor
            ' number. For months, p = 1 is the first phase month.
            MonthTotal = p + StartIndex - 1
            Kalendermånad = GetCalenderMonth(MonthTotal)
            ' Only the data rows of month-based parameters get a phase marker and a short month
            ' name. The summary row does not.
            If ((USEMONTHROW_TF = True) And (p < AntalIndex)) Then
                FasIndexOfMonth(p) = ALT(1).SCHEDULE.MV(MonthTotal).FasIndex
                ' The marker takes the phase stored by total month during the scan above.
                Create_FasIndex(p, FasIndexOfMonth(MonthTotal))
                Tabell_Rowname(p).Text = ALT(1).SCHEDULE.MV(MonthTotal).Display_Name_Short
            Else

            End If
            ' Reset for each row, so scaling below depends only on the largest absolute value in
            ' this row.
            MaxVärde = (-99999999999999)
            For ad = 1 To 3 'createrow in 'p
                ' Rows before the last one are data rows and feed the accumulators. The last row,
                ' p = AntalIndex, is filled from them instead.
                If (p < AntalIndex) Then '---------------En liste av kompinationer------------------------
                    SelectChoise(ParameterSelection, p, ad, AkualRow)


                    Select Case Summelement_Mode
                        Case "DISABLE"
                            'Define where to put these.
                        Case "SUMMA"
                            Sum(ad) += AkualRow(ad)
                            SumSource(ad) += 1
                        Case "MEDEL"
                            Average(ad) += AkualRow(ad)
                            AverageCounter(ad) += 1
                        Case "MAX"
                            If Max(ad) < AkualRow(ad) Then Max(ad) = AkualRow(ad)
                            ' MaxSource counts every data row, not only the rows that raised the
                            ' maximum, so the label reports how many rows were compared.
                            MaxSource(ad) += 1
                        Case Else
                            MsgBox("Val " & ParameterSelection & " har ogiltig summadefinision! (=" & Summelement_Mode & ")")
                    End Select
                Else '======================== Slutsumma -----------
                    ' With DISABLE the summary row is blanked and zeroed. AntalIndex is lowered
                    ' after the loop so that ExcelFeed skips it.
                    If Summelement_Mode = "DISABLE" Then
                        Tabell_Rowname(p).Text = ""
                        AkualRow(ad) = 0.0#
                    Else
                        Tabell_Rowname(p).Text = GetSummaRowName(Summelement_Mode, ad, SEl_Sort(Index))
                        AkualRow(ad) = GetSummaValue(Summelement_Mode, ad)
                    End If
                End If
                If MaxVärde < Math.Abs(AkualRow(ad)) Then MaxVärde = Math.Abs(AkualRow(ad))

            Next
            ' GetSortUpp gives how many thousand-steps this unit family may be scaled. For
            ' example, family 3 allows up to 4.
            Local_Dekimaler = GetSortUpp(ActualSortUpp)
            If Local_Dekimaler > 0 Then
                ' Tries the largest allowed step first. With a limit of 3 and a row maximum of 2
                ' 500 000, only the 1 000 000 test passes, so the values are divided by 1 000 000
                ' and the size step becomes 2, which is "MWh" for family 3.
                If (Local_Dekimaler >= 5) And (MaxVärde > 1000000000000000.0#) Then
                    AkualRow(1) /= 1000000000000000.0#
                    AkualRow(2) /= 1000000000000000.0#
                    AkualRow(3) /= 1000000000000000.0#
                    ActualSortSize = 5
                ElseIf (Local_Dekimaler >= 4) And (MaxVärde > 1000000000000.0#) Then
                    AkualRow(1) /= 1000000000000.0#
                    AkualRow(2) /= 1000000000000.0#
                    AkualRow(3) /= 1000000000000.0#
                    ActualSortSize = 4
                ElseIf (Local_Dekimaler >= 3) And (MaxVärde > 1000000000.0#) Then
                    AkualRow(1) /= 1000000000.0#
                    AkualRow(2) /= 1000000000.0#
                    AkualRow(3) /= 1000000000.0#
                    ActualSortSize = 3
                ElseIf (Local_Dekimaler >= 2) And (MaxVärde > 1000000.0#) Then
                    AkualRow(1) /= 1000000.0#
                    AkualRow(2) /= 1000000.0#
                    AkualRow(3) /= 1000000.0#
                    ActualSortSize = 2
                ElseIf (Local_Dekimaler >= 1) And (MaxVärde > 1000) Then
                    AkualRow(1) /= 1000
                    AkualRow(2) /= 1000
                    AkualRow(3) /= 1000
                    ActualSortSize = 1
                Else
                End If
            End If
            ' Decimals shrink as the magnitude grows: above 1000 none, above 100 one, above 10
            ' two, otherwise three. For example, 12.3 becomes "12.30" and 1234.5 becomes "1235".
            For ad = 1 To 3
                M = Math.Abs(AkualRow(ad))
                If M > 1000 Then
                    Tabell_Values(p, ad).Text = Format(AkualRow(ad), "0")
                ElseIf M > 100 Then
                    Tabell_Values(p, ad).Text = Format(AkualRow(ad), "0.0")
                ElseIf M > 10 Then
                    Tabell_Values(p, ad).Text = Format(AkualRow(ad), "0.00")
                Else
                    Tabell_Values(p, ad).Text = Format(AkualRow(ad), "0.000")
                End If
                Tabell_Values(p, ad).ForeColor = ColorOfText
                ' Stores the scaled number without the display rounding, for the Excel export.
                Tabell_DBL_Values(p, ad) = AkualRow(ad)
            Next
            ' The unit text uses the size step reached by the scaling above, so it matches the
            ' divided values.
            Tabell_Sort(p).Text = GetSort(ActualSortUpp, ActualSortSize)
            Draw_ThisWork = p
        Next
        ' Removes the blank summary row from AntalIndex, so ExcelFeed writes only data rows.
        ' Rows_NrOf was set earlier and still includes it.
        If Summelement_Mode = "DISABLE" Then
            AntalIndex -= 1
            Tabell_FasIndex(AntalIndex).Visible = False
        End If
        ' The index lets ExcelFeed look up UseMontRows for the parameter just drawn.
        Return Index
    End Function

    ''' <summary>
    ''' Styles the phase marker on one row. Indexes 0 and 4 get wide white boxes with text, 1 to 3
    ''' get narrow boxes holding the digit in red, green or blue, and any other value hides the
    ''' marker.
    ''' </summary>
    Public Sub Create_FasIndex(ByVal Posion As Integer, ByVal Index As Integer)
        Select Case Index
            Case 0
                Tabell_FasIndex(Posion).Visible = True
                Tabell_FasIndex(Posion).BackColor = Color.White
                Tabell_FasIndex(Posion).ForeColor = Color.DarkRed
                Tabell_FasIndex(Posion).Text = "Före fas 1"
                Tabell_FasIndex(Posion).Width = 60
            Case 1
                Tabell_FasIndex(Posion).Visible = True
                Tabell_FasIndex(Posion).BackColor = Color.Red
                Tabell_FasIndex(Posion).ForeColor = Color.White
                Tabell_FasIndex(Posion).Text = "1"
                Tabell_FasIndex(Posion).Width = 16
            Case 2
                Tabell_FasIndex(Posion).Visible = True
                Tabell_FasIndex(Posion).BackColor = Color.Green
                Tabell_FasIndex(Posion).ForeColor = Color.White
                Tabell_FasIndex(Posion).Text = "2"
                Tabell_FasIndex(Posion).Width = 16
            Case 3
                Tabell_FasIndex(Posion).Visible = True
                Tabell_FasIndex(Posion).BackColor = Color.Blue
                Tabell_FasIndex(Posion).ForeColor = Color.White
                Tabell_FasIndex(Posion).Text = "3"
                Tabell_FasIndex(Posion).Width = 16
            Case 4
                Tabell_FasIndex(Posion).Visible = True
                Tabell_FasIndex(Posion).BackColor = Color.White
                Tabell_FasIndex(Posion).ForeColor = Color.DarkRed
                Tabell_FasIndex(Posion).Text = "Efter fas 3"
                Tabell_FasIndex(Posion).Width = 60
            Case Else
                Tabell_FasIndex(Posion).Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Text for a phase index, used in the month selector list. Values outside 0 to 4 get a "not
    ''' defined" text instead of an error.
    ''' </summary>
    Function FasIndexName(ByVal Index) As String
        Select Case Index
            Case 0
                Return "Före byggande (inga data)"
            Case 1
                Return "Fas 1"
            Case 2
                Return "Fas 2"
            Case 3
                Return "Fas 3"
            Case 4
                Return "Efter fas 3 (inga data)"
            Case Else
                Return "Fas nr " & Index & " ej definierad!"
        End Select
    End Function

    ''' <summary>
    ''' Each flag is 0 after Draw_ThisWork and 1 after its show_* call, so SelectedIndex is applied
    ''' only on the first call after a redraw.
    ''' </summary>
    Public show_climate_sensitivity_status, show_climate_totalmonth_status, show_Fasade_status, show_BuildingPart_status As Integer
    ''' <summary>
    ''' Rebuilds the three climate items and shows the box. SelectedParameter is 1-based, so 2
    ''' selects "Normalt klimat". A value past the item count makes setting SelectedIndex throw.
    ''' </summary>
    Public Sub show_climate_sensitivity(ByVal SelectedParameter As Integer)
        ComboBox_climate_sensitivity.Items.Clear()
        ComboBox_climate_sensitivity.Items.Add("Kallt klimat")
        ComboBox_climate_sensitivity.Items.Add("Normalt klimat")
        ComboBox_climate_sensitivity.Items.Add("Varmt klimat")
        ComboBox_climate_sensitivity.Visible = True
        If show_climate_sensitivity_status = 0 Then
            ComboBox_climate_sensitivity.SelectedIndex = (SelectedParameter - 1)
        End If
        show_climate_sensitivity_status = 1
    End Sub

    ''' <summary>
    ''' Adds one item per total month with its phase name, so item n - 1 is total month n and
    ''' SelectedParameter is a total month number.
    ''' </summary>
    Public Sub show_climate_totalmonth(ByVal SelectedParameter As Integer)
        ComboBox_climate_totalmonth.Items.Clear()
        Dim TotalMonth As Integer
        For ÅrMånad As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
            For Månedsnr As Integer = 1 To 12
                TotalMonth = (ÅrMånad - 1) * 12 + Månedsnr
                ComboBox_climate_totalmonth.Items.Add(ALT(1).SCHEDULE.MV(TotalMonth).Display_Name + " " + FasIndexName(ALT(1).SCHEDULE.MV(TotalMonth).FasIndex))
            Next
        Next
        ComboBox_climate_totalmonth.Visible = True
        If show_climate_totalmonth_status = 0 Then
            ComboBox_climate_totalmonth.SelectedIndex = (SelectedParameter - 1)
        End If
        show_climate_totalmonth_status = 1
    End Sub

    ''' <summary>
    ''' The item order matches Fasader_Parts from index 1, so SelectedParameter 2 selects "Lovart
    ''' fasad", just like Local_Fasad 2.
    ''' </summary>
    Public Sub show_Fasade(ByVal SelectedParameter As Integer)
        ComboBox_Fasade.Items.Clear()
        ComboBox_Fasade.Items.Add("Tak")
        ComboBox_Fasade.Items.Add("Lovart fasad")
        ComboBox_Fasade.Items.Add("Lä fasad")
        ComboBox_Fasade.Items.Add("Fasad 1")
        ComboBox_Fasade.Items.Add("Fasad 2")
        ComboBox_Fasade.Visible = True
        If show_Fasade_status = 0 Then
            ComboBox_Fasade.SelectedIndex = (SelectedParameter - 1)
        End If
        show_Fasade_status = 1
    End Sub

    ''' <summary>
    ''' Rebuilds the four building-part items. SelectedParameter 1 selects "Alla delar".
    ''' </summary>
    Public Sub show_BuildingPart(ByVal SelectedParameter As Integer)
        ComboBox_BuildingPart.Items.Clear()
        ComboBox_BuildingPart.Items.Add("Alla delar")
        ComboBox_BuildingPart.Items.Add("Fasadyta")
        ComboBox_BuildingPart.Items.Add("Fönster")
        ComboBox_BuildingPart.Items.Add("Extrahål")
        ComboBox_BuildingPart.Visible = True
        If show_BuildingPart_status = 0 Then
            ComboBox_BuildingPart.SelectedIndex = (SelectedParameter - 1)
        End If
        show_BuildingPart_status = 1
    End Sub

    ''' <summary>
    ''' Shows rows 1 to Antal, capped at 25, and hides rows Antal + 1 to 24. With 25 the hiding loop
    ''' does nothing, and with 0 every row from 1 to 24 is hidden.
    ''' </summary>
    Public Sub ViewNrMonth(ByVal Antal As Integer, ByVal MinValue As Long)
        If Antal > 25 Then Antal = 25

        For rr As Integer = 1 To (Antal)
            Tabell_Rowname(rr).Visible = True
            Tabell_Values(rr, 0).Visible = True
            Tabell_Values(rr, 1).Visible = True
            Tabell_Values(rr, 2).Visible = True
            Tabell_Values(rr, 3).Visible = True
            Tabell_Sort(rr).Visible = True
        Next
        For rr As Integer = (Antal + 1) To (24)
            Tabell_Rowname(rr).Visible = False
            Tabell_Values(rr, 0).Visible = False
            Tabell_Values(rr, 1).Visible = False
            Tabell_Values(rr, 2).Visible = False
            Tabell_Values(rr, 3).Visible = False
            Tabell_Sort(rr).Visible = False
        Next
    End Sub
    ''' <summary>
    ''' Upper limit of thousand-steps that Draw_ThisWork may apply for each unit family. A value of
    ''' 0, which includes -1 and any unlisted family, turns scaling off.
    ''' </summary>
    Function GetSortUpp(ByVal Index As Integer) As Integer
        Select Case Index
            Case -1
                Return 0
            Case 0
                Return 3
            Case 1
                Return 3
            Case 2
                Return 3
            Case 3
                Return 4
            Case 4
                Return 0
            Case 5
                Return 0
            Case 6
                Return 1
            Case 7
                Return 0
            Case 8
                Return 4
            Case 9
                Return 0
            Case 10
                Return 0
            Case 11
                Return 0
            Case 12
                Return 0
            Case 13
                Return 1
            Case 14
                Return 0
            Case 15
                Return 0
            Case 16
                Return 0
            Case 17
                Return 0
            Case 18
                Return 0
            Case 19
                Return 0
            Case 20
                Return 0
            Case 21
                Return 0
            Case 22
                Return 0
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Unit text for a unit family and size step. Each step is a factor of 1000, matching the
    ''' division in Draw_ThisWork. An unknown combination returns an error text that appears in the
    ''' unit column instead of throwing.
    ''' </summary>
    Public Function GetSort(ByVal Index As Integer, ByVal Size As Integer) As String
        Select Case Index
            Case -1
                Return ""
            Case 0
                Select Case Size
                    Case -2
                        Return "yW"
                    Case -1
                        Return "mW"
                    Case 0
                        Return "W"
                    Case 1
                        Return "kW"
                    Case 2
                        Return "MW"
                    Case 3
                        Return "GW"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=0 Size=" & Size
                End Select
            Case 1
                Select Case Size
                    Case -2
                        Return "yW/m²"
                    Case -1
                        Return "mW/m²"
                    Case 0
                        Return "W/m²"
                    Case 1
                        Return "kW/m²"
                    Case 2
                        Return "MW/m²"
                    Case 3
                        Return "GW/m²"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=1 Size=" & Size
                End Select
            Case 2
                Select Case Size
                    Case -2
                        Return "yW/m³"
                    Case -1
                        Return "mW/m³"
                    Case 0
                        Return "W/m³"
                    Case 1
                        Return "kW/m³"
                    Case 2
                        Return "MW/m³"
                    Case 3
                        Return "GW/m³"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=2 Size=" & Size
                End Select
            Case 3
                Select Case Size
                    Case -2
                        Return "yWh"
                    Case -1
                        Return "mWh"
                    Case 0
                        Return "Wh"
                    Case 1
                        Return "kWh"
                    Case 2
                        Return "MWh"
                    Case 3
                        Return "GWh"
                    Case 4
                        Return "TWh"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=3 Size=" & Size
                End Select
            Case 4 'm3/h
                Select Case Size
                    Case -2
                        Return "ml/h"
                    Case -1
                        Return "l/h"
                    Case 0
                        Return "m³/h"
                    Case 1
                        Return "*1000 m³/h"
                    Case 2
                        Return "*1 000 000 m³/h"
                    Case 3
                        Return "*1 000 000 000 m³/h"
                    Case 4
                        Return "*1 000 000 000 000 m³/h"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=4 Size=" & Size
                End Select
            Case 5
                If Size = 0 Then
                    Return "°C"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=5 Size=" & Size
                End If
            Case 6
                Select Case Size
                    Case -2
                        Return "ym"
                    Case -1
                        Return "mm"
                    Case 0
                        Return "m"
                    Case 1
                        Return "km"
                    Case 2
                        Return "*1000 km"
                    Case 3
                        Return "*1 000 000 km"
                    Case 4
                        Return "*1 000 000 000 km"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=6 Size=" & Size
                End Select
            Case 7
                If Size = 0 Then
                    Return "Pa"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=7 Size=" & Size
                End If
            Case 8
                Select Case Size
                    Case 0
                        Return "Wh/m²"
                    Case 1
                        Return "kWh/m²"
                    Case 2
                        Return "MWh/m²"
                    Case 3
                        Return "GWh/m²"
                    Case 4
                        Return "TWh/m²"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=8 Size=" & Size
                End Select
            Case 9
                If Size = 0 Then
                    Return "%"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=9 Size=" & Size
                End If
            Case 10
                If Size = 0 Then
                    Return "m/s"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=10 Size=" & Size
                End If
            Case 11
                Select Case Size
                    Case 0
                        Return "g/m³"
                    Case 1
                        Return "mg/m³"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=11 Size=" & Size
                End Select
            Case 12
                Select Case Size
                    Case 1
                        Return "m³/s"
                    Case 0
                        Return "l/s"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size
                End Select
            Case 13
                Select Case Size
                    Case 1
                        Return "m³/s.m²"
                    Case 0
                        Return "l/s.m²"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size
                End Select

            Case 14
                If Size = 0 Then
                    Return "m²"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size
                End If
            Case 15
                If Size = 0 Then
                    Return "g/h.m²"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size
                End If
            Case 16
                If Size = 0 Then
                    Return "g/h"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size
                End If
            Case 17
                If Size = 0 Then
                    Return "g/s"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size
                End If
            Case 18
                Select Case Size
                    Case 0 'kg/m³
                        Return "kg/m³"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size
                End Select

            Case 19
                If Size = 0 Then
                    Return "m³"
                Else
                    Return "Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size
                End If

            Case Else
                Return "Fel i anrop av GetSort in Check_Form Index=" & Index
        End Select
    End Function

    ''' <summary>
    ''' Starts Excel, adds a workbook, and saves its first sheet under the first free file name in
    ''' MyDocumentArea. The Finally block closes the workbook without saving and quits Excel even
    ''' when a step fails.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)

        Buizy_Panel.Visible = True
        ProgressBar1.Value = 0
        Application.DoEvents()
        Dim MyNewFileName, Bump As String
        Dim Teller As Integer

        ' Create the Excel Applicaiton object
        Dim objExcel As Microsoft.Office.Interop.Excel.Application
        ' Add a new workbook
        Dim ExcelWorkbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        objExcel = New Microsoft.Office.Interop.Excel.Application ' Create the Excel Application Interop.
        Try
        ExcelWorkbook = objExcel.Workbooks.Add
        ' Select the first worksheet in the workbook
        xlWorksheet = CType(ExcelWorkbook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)

        Dim Filnamn = MyDocumentArea & "\EKUB_Resultat_Tabell"
        MyNewFileName = Filnamn & ".xlsx"
        Teller = 0
        ' If EKUB_Resultat_Tabell.xlsx and _1 already exist, the file is saved as
        ' EKUB_Resultat_Tabell_2.xlsx.
        While System.IO.File.Exists(MyNewFileName) = True
            Teller += 1
            MyNewFileName = Filnamn & "_" & Teller & ".xlsx"
        End While
        xlWorksheet.SaveAs(MyNewFileName)
        Finally
            ' ---- QUIT EXCEL AND DETERMINE IF EXCEL.EXE iS DONE, ALSO WHEN THE EXPORT FAILS ----
            If ExcelWorkbook IsNot Nothing Then ExcelWorkbook.Close(False)
            objExcel.Quit()
        End Try
        ' release all object references.
        objExcel = Nothing
        ' Dropping the references lets the runtime release the COM objects once the garbage
        ' collector reaches them.
        ExcelWorkbook = Nothing
        xlWorksheet = Nothing
        '--------------------------------------------------

        Buizy_Panel.Visible = False
        ProgressBar1.Value = 0
        Application.DoEvents()
        ' Runs only when the Try block finished, since an exception skips past this point after
        ' Finally.
        MsgBox("Filen " & MyNewFileName & " är sparad!")

    End Sub
    ''' <summary>
    ''' Redraws the parameter, then writes a block at row startpos: a title row, a header row and
    ''' AntalIndex data rows. It returns the rows to advance. For example, with startpos 2 and 7
    ''' rows, data fills rows 4 to 10 and the return of 11 puts the next block at row 13.
    ''' </summary>
    Public Function ExcelFeed(ByVal ValText As String, ByVal startpos As Integer, ByVal xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet) As Integer
        Try
            Dim StartArrayIndex As Integer
            StartArrayIndex = Draw_ThisWork(ValText, False)

            xlWorksheet.Cells(startpos, 1) = Parameter_Label.Text
            ' The "Fas" and "Månad" column titles are written only for month-based parameters,
            ' whose rows carry phase markers and month names.
            If UseMontRows(StartArrayIndex) Then xlWorksheet.Cells(startpos + 1, 1) = "Fas" : xlWorksheet.Cells(startpos + 1, 2) = "Månad"
            xlWorksheet.Cells(startpos + 1, 3) = Header_OfCol(1).Text
            xlWorksheet.Cells(startpos + 1, 4) = Header_OfCol(2).Text
            xlWorksheet.Cells(startpos + 1, 5) = Header_OfCol(3).Text

            For gg As Integer = 1 To (AntalIndex)
                ' Writes "-" where a row has no visible phase marker, such as the floor or part
                ' rows.
                If Tabell_FasIndex(gg).Visible Then xlWorksheet.Cells(startpos + 1 + gg, 1) = Tabell_FasIndex(gg).Text Else xlWorksheet.Cells(startpos + 1 + gg, 1) = "-"
                xlWorksheet.Cells(startpos + 1 + gg, 2) = Tabell_Rowname(gg).Text
                ' Writes the stored doubles rather than the formatted text, so Excel receives
                ' numbers in the same scaled unit shown in column 6.
                xlWorksheet.Cells(startpos + 1 + gg, 3) = Tabell_DBL_Values(gg, 1)
                xlWorksheet.Cells(startpos + 1 + gg, 4) = Tabell_DBL_Values(gg, 2)
                xlWorksheet.Cells(startpos + 1 + gg, 5) = Tabell_DBL_Values(gg, 3)
                xlWorksheet.Cells(startpos + 1 + gg, 6) = Tabell_Sort(gg).Text
            Next
            Return AntalIndex + 4
        Catch ex As Exception
            ' On any error it returns 0, so CreateExcelAll starts the next block at the same row.
            MsgBox("Fel i function ExcelFeed" & vbCr & ex.ToString)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' CallingForm is late bound. It must expose Parameter_Label, Label1 to Label3, GetTextBox,
    ''' GetLabel and GetSortLabel, or the call fails at run time. Rows_NrOf comes from the last
    ''' Draw_ThisWork.
    ''' </summary>
    Public Function ListaToForm(ByVal ValText As String, ByVal startpos As Integer, ByVal CallingForm As Object) As Integer
        ' The form title takes HeadName, not the Parameter_Label text that ExcelFeed writes.
        CallingForm.Parameter_Label.Text = HeadName
        CallingForm.Label1.text = Header_OfCol(1).Text
        CallingForm.Label2.text = Header_OfCol(2).Text
        CallingForm.Label3.text = Header_OfCol(3).Text

        ' Copies the formatted texts for rows 1 to Rows_NrOf. That count includes the last row
        ' even when DISABLE blanked it.
        For gg As Integer = 1 To (Rows_NrOf)
            CallingForm.GetTextBox(gg, 0).text = Tabell_FasIndex(gg).Text
            CallingForm.GetLabel(gg).text = Tabell_Rowname(gg).Text
            CallingForm.GetTextBox(gg, 1).text = Tabell_Values(gg, 1).Text
            CallingForm.GetTextBox(gg, 2).text = Tabell_Values(gg, 2).Text
            CallingForm.GetTextBox(gg, 3).text = Tabell_Values(gg, 3).Text
            CallingForm.GetSortLabel(gg).text = Tabell_Sort(gg).Text
        Next

        ' Returns the same row spacing as ExcelFeed: the rows plus four.
        Return Rows_NrOf + 4
    End Function
    ''' <summary>
    ''' Exports all parameters except index 17 into one sheet, one block per parameter, and saves
    ''' the result under a free name. Iindex first holds negative step codes and, during the loop,
    ''' the current order number, so the error message shows where the export stopped.
    ''' </summary>
    Public Sub CreateExcelAll(ByVal MyForm As FuktCheck)
        Dim Iindex As Integer = -99
        Try
            MyForm.Buizy_Panel.Visible = True
            Iindex = -98

            MyForm.ProgressBar1.Value = 0
            Iindex = -97
            ' One progress step per order number, 1 to 21.
            MyForm.ProgressBar1.Maximum = Parameteritems_NrOf + 1
            Iindex = -96
            Application.DoEvents()

            Iindex = -95
            Dim objExcel As Microsoft.Office.Interop.Excel.Application
            ' Add a new workbook
            Dim ExcelWorkbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet
            objExcel = New Microsoft.Office.Interop.Excel.Application ' Create the Excel Application Interop.
            Dim MyNewFileName As String = ""
            Try
            Iindex = -94
            ExcelWorkbook = objExcel.Workbooks.Add
            Dim Antal As Integer
            Iindex = -93
            Dim Basenind As Boolean = False
            ' Select the first worksheet in the workbook
            xlWorksheet = CType(ExcelWorkbook.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            Iindex = -92
            ' Next free row in the sheet. Row 1 holds the title, so the first block starts at row
            ' 2.
            Antal = 2
            Dim ArrayIndex As Integer
            Iindex = -91
            xlWorksheet.Cells(1, 1) = "Utdata Fukt, Luftflöde och Tryck"

            ' For each order number, finds the entry whose SEl_ordningstal matches. If none
            ' matches, ArrayIndex keeps the previous entry's value.
            For Iindex = 1 To Parameteritems_NrOf + 1
                For SearchIndex As Integer = 0 To Parameteritems_NrOf
                    If SEl_ordningstal(SearchIndex) = Iindex Then
                        ArrayIndex = SearchIndex
                        GoTo Lyckad_Ordning_Hittad
                    End If
                Next
Lyckad_Ordning_Hittad:
                ' Index 17, "Extra hål storlek", is never exported.
                If (Not (ArrayIndex = 17)) Then
                    MyForm.ProgressBar1.Value = Iindex
                    Dim ParameterName As String = Parameteritems(ArrayIndex)
                    MyForm.ActivityLabel.Text = "Skapande av " & ParameterName
                    Application.DoEvents()
                    ' Each call redraws this class's table, so afterwards the grid holds the last
                    ' exported parameter.
                    Antal += ExcelFeed(ParameterName, Antal, xlWorksheet)
                End If

            Next
            Iindex = -88

            ' The file name starts with the project description. Existing names get _1, _2 and so
            ' on appended, as in Button1_Click.
            Dim Filnamn = MyDocumentArea & "\" & ALT(1).Projektbeskrivning & "_EKUB_AreaTabell"
            Dim Bump As String
            MyNewFileName = Filnamn & ".xlsx"
            Dim Teller As Integer = 0
            Iindex = -77

            While System.IO.File.Exists(MyNewFileName) = True
                Teller += 1
                MyNewFileName = Filnamn & "_" & Teller & ".xlsx"
            End While
            Iindex = -66

            xlWorksheet.SaveAs(MyNewFileName)
            Iindex = -55

            Finally
                ' ---- QUIT EXCEL AND DETERMINE IF EXCEL.EXE iS DONE, ALSO WHEN THE EXPORT FAILS ----
                ' Iindex is not set here, so the error message still shows the step that failed.
                If ExcelWorkbook IsNot Nothing Then ExcelWorkbook.Close(False)
                objExcel.Quit()
            End Try
            Iindex = -33

            ' release all object references.
            objExcel = Nothing
            ExcelWorkbook = Nothing
            xlWorksheet = Nothing
            Iindex = -22

            MyForm.Buizy_Panel.Visible = False
            MyForm.ProgressBar1.Value = 0
            Application.DoEvents()
            MsgBox("Filen " & MyNewFileName & " är sparad!")
        Catch ex As Exception
            ' Iindex tells which step failed: negative codes before and after the loop, or the
            ' order number inside it.
            MsgBox("Fel i sub CreateExcelAll VarIndex = " & Iindex & vbCr & "Parameteritems_NrOf = " & Parameteritems_NrOf & vbCr & ex.ToString)
        End Try
        ' Runs after both success and failure, so the busy panel is hidden either way.
        MyForm.Buizy_Panel.Visible = False

    End Sub
End Class
