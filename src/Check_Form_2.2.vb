' Fills a grid of month rows with values for the parameter chosen in Parameter_ComboBox, with
' three value columns, a phase box and a unit label per row. On load it counts months in phases 1
' to 3 and, when there are more than 24, offers a year selector, since ViewNrMonth shows at most
' 24 rows. Draw hands off to DrawX, which copies rows that Rapport has already prepared, or to
' DrawOld, which works out each value from ALT(1) and CLIMATE for a cold, a normal and a warm
' year. Both call ViewNrMonth first to choose the visible rows and size the form. YearToShow and
' the two combo boxes are the shared state: -1 shows the whole run and a positive value shows one
' year.
Imports EKUB.ModuleMain
Partial Public Class Check_Form_2
    Inherits System.Windows.Forms.Form

    Private Sub Check_Form_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim AntalMånaderAktiv As Integer = 0
        ' Counts months whose phase index is 1, 2 or 3 over all NrOfYear*12 schedule months; year
        ' i, month m maps to (i-1)*12+m, so month 3 of year 2 is index 15.
        For i = 1 To ALT(1).SCHEDULE.NrOfYear
            For m = 1 To 12
                Dim index As Integer = (i - 1) * 12 + m
                Dim FasIndex As Integer = ALT(1).SCHEDULE.MV(index).FasIndex
                If FasIndex > 0 And FasIndex < 4 Then
                    AntalMånaderAktiv = AntalMånaderAktiv + 1
                End If
            Next
        Next

        ' More active months than the 24 visible rows means showing one year at a time, with the
        ' first year preselected; with 24 or fewer, YearToShow keeps whatever value it already
        ' has.
        If AntalMånaderAktiv > 24 Then
            Dim AddhText As String
            SelectYear_ComboBox.Items.Clear()
            For i = 1 To ALT(1).SCHEDULE.NrOfYear
                ' With UseSpecificYear, entry i is numbered SpecificYearFirst + i - 1; otherwise
                ' entries count 1, 2, 3 and so on.
                If ALT(1).SCHEDULE.UseSpecificYear Then
                    AddhText = "År " & ALT(1).SCHEDULE.SpecificYearFirst + i - 1
                Else
                    AddhText = "År " & i
                End If
                SelectYear_ComboBox.Items.Add(AddhText)
            Next
            SelectYear_ComboBox.Visible = True
            SelectYear_Label.Visible = True
            YearToShow = 1
            SelectYear_ComboBox.SelectedIndex = 0
        End If

        ' The list is filled by Rapport, not by ListaParameter in this class; Ready is raised
        ' before the first item is selected below.
        Rapport.ListaParameter(Parameter_ComboBox)
        Ready = True

        'årsvärden fyres bara ut -1 = helårsvärden/ 1-= första året osv
        Parameter_ComboBox.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Adds Parameteritems(0..Antal) to Parameter_ComboBox one item per pass, each time taking the
    ''' still unplaced item that TextCompair settles on, so the list order follows TextCompair and
    ''' not array order. NotUsed is the caller's array and is overwritten; each index is cleared as
    ''' its item is placed.
    ''' </summary>
    Public Sub ListaParameter(ByVal Antal As Integer, ByVal NotUsed() As Boolean, ByVal Parameteritems As String())
        Dim OldText = "öööö"
        Dim newItem As Integer = -1
        Dim NrOfSome As Integer = 28
        ' Marks every candidate as still to be placed.
        For i = 0 To Antal
            NotUsed(i) = True
        Next

        ' When Avfuktare(1), (2) and (3) are all zero, item 19 is never offered.
        If ALT(1).FUKT.Avfuktare(1) = 0 And ALT(1).FUKT.Avfuktare(2) = 0 And ALT(1).FUKT.Avfuktare(3) = 0 Then
            NotUsed(19) = False
        End If

        ' NrOfSome counts the unplaced items; its starting value of 28 only gets the loop going.
        Do Until NrOfSome <= 0
            ' The starting candidate is the highest-numbered unplaced item.
            For i = 0 To Antal
                If NotUsed(i) Then
                    OldText = Parameteritems(i)
                    newItem = i
                End If
            Next

            ' Scans for any unplaced item that TextCompair ranks over the running candidate, then
            ' recounts unplaced entries among indices 0 to 28 whatever Antal is; the recount runs
            ' before the chosen item is marked, so it still includes that item.
            If NrOfSome > 1 Then
                For i = 0 To Antal
                    If TextCompair(OldText, Parameteritems(i)) And NotUsed(i) Then
                        OldText = Parameteritems(i)
                        newItem = i
                    End If
                Next
                NrOfSome = 0
                For i = 0 To 28
                    If NotUsed(i) Then
                        NrOfSome = NrOfSome + 1
                    End If
                Next
            Else
                ' Reached after the last item is placed: no index is unplaced, newItem still names
                ' the item from the previous pass, and the NotUsed check stops a second add. With
                ' two items left, pass one adds one and counts 2, pass two adds the other and
                ' counts 1, and pass three ends here.
                NrOfSome = 0
            End If

            If NotUsed(newItem) Then
                Parameter_ComboBox.Items.Add(Parameteritems(newItem))
            End If

            ' Clearing the flag keeps the item out of every later scan.
            NotUsed(newItem) = False
        Loop
    End Sub

    Public Sub Draw()
        ' CheckBox_Rapport picks the Rapport-driven layout over the directly computed one.
        If CheckBox_Rapport.Checked = True Then
            DrawX()
        Else
            DrawOld()
        End If

    End Sub
    ''' <summary>
    ''' Copies the rows that Rapport.Draw prepares for the selected parameter into the grid, either
    ''' all month rows plus a summary row or the 12 months of one year plus a year total and a
    ''' summary row.
    ''' </summary>
    Public Sub DrawX()
        Dim Antalrader As Integer

        ' The second argument is True both for -1 and for any selected year.
        Antalrader = Rapport.Draw(Parameter_ComboBox.SelectedItem, (YearToShow <> 0))
        Parameter_Label.Text = Rapport.HeadName

        Label1.Text = Rapport.ColHead(1)
        Label2.Text = Rapport.ColHead(2)
        Label3.Text = Rapport.ColHead(3)

        Dim IndexText As String
        Dim RowNrStart As Integer
        Dim RowNrStop As Integer
        Dim RezNr As Integer

        ' -1 shows every month row from Rapport with the summary directly after it; ViewNrMonth
        ' cuts the visible count at 24.
        If YearToShow = -1 Then
            RowNrStart = 1
            RowNrStop = Rapport.Monthrow_NrOf
            RezNr = Rapport.Monthrow_NrOf + 1
            Call ViewNrMonth(Rapport.Monthrow_NrOf + 1, 408)
        Else
            ' YearToShow is re-read from the selector. Report rows (YearToShow-1)*12+1 to
            ' YearToShow*12 go to grid rows 1 to 12, so year 2 uses report rows 13 to 24; grid row
            ' 13 holds the year total and row 14 the summary.
            YearToShow = SelectYear_ComboBox.SelectedIndex + 1
            RowNrStart = (YearToShow - 1) * 12 + 1
            RowNrStop = YearToShow * 12
            RezNr = 14
            Call ViewNrMonth(14, 408)
        End If

        '---rad 
        For i = RowNrStart To RowNrStop
            Dim M As Integer

            ' The grid row is the offset from RowNrStart plus one.
            M = i - RowNrStart + 1
            GetTextBox(M, 0).Visible = True
            IndexText = Rapport.FaseIndex_V(i)
            GetTextBox(M, 0).Text = Rapport.FaseIndex_V(i)
            GetTextBox(M, 0).Width = Rapport.FaseIndex_W(i)

            GetTextBox(M, 0).BackColor = Rapport.FasIndexColor(i, 0)
            GetTextBox(M, 0).ForeColor = Rapport.FasIndexColor(i, 1)

            IndexText = Rapport.RowName(i)
            GetLabel(M).Text = Rapport.RowName(i)
            GetLabel(M).Height = 13
            GetTextBox(M, 1).Text = Rapport.ValueName(i, 1)
            GetTextBox(M, 2).Text = Rapport.ValueName(i, 2)
            GetTextBox(M, 3).Text = Rapport.ValueName(i, 3)
            GetTextBox(M, 1).ForeColor = Rapport.ValueColor(i, 1)
            GetTextBox(M, 2).ForeColor = Rapport.ValueColor(i, 2)
            GetTextBox(M, 3).ForeColor = Rapport.ValueColor(i, 3)
            GetSortLabel(M).Text = Rapport.RowSort(i)
        Next

        ' Report row 0 holds the summary; its grid row hides the phase box and doubles the label
        ' height.
        GetTextBox(RezNr, 0).Visible = False
        GetLabel(RezNr).Height = 26
        GetLabel(RezNr).Text = Rapport.RowName(0)
        GetTextBox(RezNr, 1).Text = Rapport.ValueName(0, 1)
        GetTextBox(RezNr, 2).Text = Rapport.ValueName(0, 2)
        GetTextBox(RezNr, 3).Text = Rapport.ValueName(0, 3)
        GetTextBox(RezNr, 1).ForeColor = Rapport.ValueColor(0, 1)
        GetTextBox(RezNr, 2).ForeColor = Rapport.ValueColor(0, 2)
        GetTextBox(RezNr, 3).ForeColor = Rapport.ValueColor(0, 3)
        GetSortLabel(RezNr).Text = Rapport.RowSort(0)

        '---rad 13
        If YearToShow > 0 Then
            GetTextBox(13, 0).Visible = False
            GetLabel(13).Height = 13
            GetLabel(13).Text = Rapport.RowName_Year(YearToShow)
            GetTextBox(13, 1).Text = Rapport.ValueName_Year(YearToShow, 1)
            GetTextBox(13, 2).Text = Rapport.ValueName_Year(YearToShow, 2)
            GetTextBox(13, 3).Text = Rapport.ValueName_Year(YearToShow, 3)
            GetTextBox(13, 1).ForeColor = Rapport.ValueColor(0, 1)
            GetTextBox(13, 2).ForeColor = Rapport.ValueColor(0, 2)
            GetTextBox(13, 3).ForeColor = Rapport.ValueColor(0, 3)
            GetSortLabel(13).Text = Rapport.RowSort_Year(YearToShow)
        End If
    End Sub
    ''' <summary>
    ''' Works out values from ALT(1) and CLIMATE for the months from the first nonzero phase through
    ''' the end of the run of phases 1 to 3. For each month it fills one column for each Typ 1 to 3,
    ''' labelled cold, normal and warm year, then scales and formats the three values together.
    ''' </summary>
    Public Sub DrawOld()
        Dim StartR, StopR, RowNR As Integer
        Dim NrOfDay As Integer
        Dim MonthX As Integer
        Dim A As Integer

        Dim Maxvärde As Double

        Dim M, CMonth As Integer

        Dim FasIndexY As Integer
        Dim SortU As Integer

        Dim Value_b As Double
        Dim SortU_b As Integer
        Dim FasIndexY_b As Integer

        Dim FasBegin, FasAll As Integer

        Dim NrOfMonthIter As Integer
        Dim Searching As Boolean

        CMonth = 1

        ' Finds FasBegin, the first month with a nonzero phase index; if there is none, CMonth
        ' ends one past the last schedule month.
        Searching = ALT(1).SCHEDULE.MV(CMonth).FasIndex = 0
        Do While Searching
            CMonth = CMonth + 1
            If CMonth <= ALT(1).SCHEDULE.NrOfYear * 12 Then
                Searching = ALT(1).SCHEDULE.MV(CMonth).FasIndex = 0
            Else
                Searching = False
            End If
        Loop

        FasBegin = CMonth

        CMonth = CMonth + 1
        ' Walks on from the month after FasBegin while the phase is 1 to 3. At the schedule end,
        ' CMonth steps back to the last month and the walk stops, so FasAll is the first month
        ' after the run or the final month.
        If FasBegin < ALT(1).SCHEDULE.NrOfYear * 12 Then

            FasIndexY = ALT(1).SCHEDULE.MV(CMonth).FasIndex
            Do While FasIndexY > 0 And FasIndexY < 4
                CMonth = CMonth + 1
                If CMonth <= ALT(1).SCHEDULE.NrOfYear * 12 Then
                    FasIndexY = ALT(1).SCHEDULE.MV(CMonth).FasIndex
                Else
                    CMonth = CMonth - 1
                    FasIndexY = 0
                End If
            Loop

            FasAll = CMonth
            NrOfMonthIter = FasAll - FasBegin
            ' Example: a run in months 3 to 10 with month 11 in phase 4 gives FasBegin 3, FasAll
            ' 11 and 8 rows; a run from month 20 to the end of a 24-month schedule gives FasAll 24
            ' and 4+1 = 5 rows, because month 24 is itself active.
            If ALT(1).SCHEDULE.MV(FasAll).FasIndex > 0 And ALT(1).SCHEDULE.MV(FasAll).FasIndex < 4 Then
                NrOfMonthIter = NrOfMonthIter + 1
            End If

        Else
            ' When FasBegin is the last month or beyond it, no rows are shown.
            FasAll = FasBegin
            NrOfMonthIter = 0
        End If

        Call ViewNrMonth(NrOfMonthIter, 408)

        Label1.Text = "Kallt år"
        Label2.Text = "Normalt år"
        Label3.Text = "Varmt år"

        ' Value_A sums each Typ per calendar month across years and SortU_A counts how often each
        ' calendar month is visited; Value_P holds the current month's three values for scaling
        ' and display.
        Dim Sort_A(3) As Double
        Dim Value_A(3, 12) As Double
        Dim SortU_A(12) As Integer

        RowNR = 0
        StopR = 0

        For A = 1 To 12
            Value_A(1, A) = 0
            Value_A(2, A) = 0
            Value_A(3, A) = 0
            SortU_A(A) = 0
        Next

        Dim Value_P(3) As Double
        For YearI As Integer = 1 To ALT(1).SCHEDULE.NrOfYear

            For M = 1 To 12
                MonthX = (YearI - 1) * 12 + M

                ' Days in the calendar month, used to turn mean power into monthly energy.
                NrOfDay = NrOFDayPerMonth(M)

                ' Only months from FasBegin to FasAll are written; StartR is their offset, so
                ' FasBegin lands in grid row 1.
                If MonthX >= FasBegin And MonthX <= FasAll Then

                    StartR = MonthX - FasBegin + 1
                    FasIndexY = ALT(1).SCHEDULE.MV(MonthX).FasIndex

                    ' Phases 1, 2 and 3 are red, green and blue with white text, while 0 and 4 are
                    ' white with dark red text. Making the box visible here also shows it for
                    ' FasAll when that month lies past the run, which the method's last statement
                    ' hides again.
                    Select Case FasIndexY
                        Case 0
                            GetTextBox(StartR, 0).Visible = True
                            GetTextBox(StartR, 0).BackColor = System.Drawing.Color.White
                            GetTextBox(StartR, 0).ForeColor = System.Drawing.Color.DarkRed
                        Case 1
                            GetTextBox(StartR, 0).Visible = True
                            GetTextBox(StartR, 0).BackColor = System.Drawing.Color.Red
                            GetTextBox(StartR, 0).ForeColor = System.Drawing.Color.White
                        Case 2
                            GetTextBox(StartR, 0).Visible = True
                            GetTextBox(StartR, 0).BackColor = System.Drawing.Color.Green
                            GetTextBox(StartR, 0).ForeColor = System.Drawing.Color.White
                        Case 3
                            GetTextBox(StartR, 0).Visible = True
                            GetTextBox(StartR, 0).BackColor = System.Drawing.Color.Blue
                            GetTextBox(StartR, 0).ForeColor = System.Drawing.Color.White
                        Case 4
                            GetTextBox(StartR, 0).Visible = True
                            GetTextBox(StartR, 0).BackColor = System.Drawing.Color.White
                            GetTextBox(StartR, 0).ForeColor = System.Drawing.Color.DarkRed
                    End Select

                    GetLabel(StartR).Text = ALT(1).SCHEDULE.MV(MonthX).Display_Name_Short

                    ' Phase numbers fit a 16-wide box; the before and after texts need 60.
                    Select Case FasIndexY
                        Case 0
                            GetTextBox(StartR, 0).Text = "Före fas 1"
                            GetTextBox(StartR, 0).Width = 60
                        Case 1
                            GetTextBox(StartR, 0).Text = "1"
                            GetTextBox(StartR, 0).Width = 16
                        Case 2
                            GetTextBox(StartR, 0).Text = "2"
                            GetTextBox(StartR, 0).Width = 16
                        Case 3
                            GetTextBox(StartR, 0).Text = "3"
                            GetTextBox(StartR, 0).Width = 16
                        Case 4
                            GetTextBox(StartR, 0).Text = "Efter fas 3"
                            GetTextBox(StartR, 0).Width = 60
                    End Select

                    SortU_A(M) = SortU_A(M) + 1
                    ' Starting far below zero lets the first absolute value become the maximum.
                    Maxvärde = -9999999999999.0
                    For Typ = 1 To 3

                        ' The selected text is matched against Parameteritems entries, so the item
                        ' text decides the branch, not its position. SortU picks the unit family
                        ' for GetSortUpp and GetSort. If nothing matches, Value_b and SortU keep
                        ' the previous pass's values, because they are declared for the whole
                        ' method.
                        Select Case Parameter_ComboBox.SelectedItem
                            Case Parameteritems(0)
                                Parameter_Label.Text = "Luftflöde in i byggnad på grund av otätheter [l/s]"
                                Value_b = ALT(1).GEOMETRI.Sum_Flow_lps(Typ, MonthX)
                                SortU = 12
                                SortU_b = 0

                            Case Parameteritems(18)
                                Parameter_Label.Text = "Luftflöde in i byggnad på grund av otätheter [m³/h]"
                                Value_b = ALT(1).GEOMETRI.Sum_Flow_m3ph(Typ, MonthX)
                                SortU = 12
                                SortU_b = 0

                            Case Parameteritems(1)
                                Parameter_Label.Text = "Luftflöde in i byggnad totalt"
                                Dim FläktData As Double = 0
                                ' Total inflow adds every floor's fan flow for the current phase
                                ' to the leakage flow; outside phases 1 to 3 only leakage counts.
                                For V = 1 To ALT(1).GEOMETRI.AntalVåningar
                                    If FasIndexY > 0 And FasIndexY < 4 Then
                                        FläktData = FläktData + ALT(1).GEOMETRI.Våning(V).Fan_Flow_Data(FasIndexY)
                                    End If
                                Next
                                Value_b = ALT(1).GEOMETRI.Sum_Flow_lps(Typ, MonthX) + FläktData
                                SortU = 12
                                SortU_b = 0

                            Case Parameteritems(2)
                                Parameter_Label.Text = "Luftflöde av fläkt"
                                Dim Flow_fan_lps As Double = 0
                                ' Fan flow stays 0 outside phases 1 to 3.
                                If FasIndexY > 0 And FasIndexY < 4 Then
                                    For FloorI As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                                        If FasIndexY > 0 And FasIndexY < 4 Then
                                            Flow_fan_lps = Flow_fan_lps + ALT(1).GEOMETRI.Våning(FloorI).Fan_Flow_Data(FasIndexY)
                                        End If
                                    Next
                                End If
                                Value_b = Flow_fan_lps
                                SortU = 12
                                SortU_b = 0
                                FasIndexY_b = 2


                            Case Parameteritems(3)
                                Parameter_Label.Text = "Värmeenergi Transmission (månadsenergi)"
                                ' Monthly energy is mean power times the hours in the month, 24 ×
                                ' NrOfDay, so a mean of 500 over a 31-day month gives 372000.
                                Value_b = ALT(1).Power_Transmission(Typ, MonthX) * 24 * NrOfDay
                                SortU = 3
                                SortU_b = 0

                            Case Parameteritems(4)
                                Parameter_Label.Text = "Värmeenergi Ventilation Fläkt (månadsenergi)"
                                Value_b = ALT(1).Power_Vent_Fan(Typ, MonthX) * 24 * NrOfDay
                                SortU = 3
                                SortU_b = 0

                            Case Parameteritems(5)
                                Parameter_Label.Text = "Värmeenergi Ventilation Otätheter (månadsenergi)"
                                Value_b = ALT(1).Power_Vent_Hole(Typ, MonthX) * 24 * NrOfDay
                                SortU = 3
                                SortU_b = 0

                            Case Parameteritems(6)
                                Parameter_Label.Text = "Elenergi Fläkt (månadsenergi)"
                                Value_b = ALT(1).RunningPower_Fan(Typ, MonthX) * 24 * NrOfDay
                                SortU = 3
                                SortU_b = 0

                            Case Parameteritems(7)
                                Parameter_Label.Text = "Värmeenergi Totalt (månadsenergi)"
                                ' Ventilation and transmission power are added before converting
                                ' to energy.
                                Value_b = ALT(1).Power_Vent_Total(Typ, MonthX) + ALT(1).Power_Transmission(Typ, MonthX)
                                Value_b = Value_b * (24 * NrOfDay)
                                SortU = 3
                                SortU_b = 0

                            Case Parameteritems(8)
                                Parameter_Label.Text = "Värmeeffekt Transmission (månadsmedel)"
                                Value_b = ALT(1).Power_Transmission(Typ, MonthX)
                                SortU = 0
                                SortU_b = 0

                            Case Parameteritems(9)
                                Parameter_Label.Text = "Värmeeffekt Ventilation Fläkt (månadsmedel)"
                                Value_b = ALT(1).Power_Vent_Fan(Typ, MonthX)
                                SortU = 0
                                SortU_b = 0

                            Case Parameteritems(10)
                                Parameter_Label.Text = "Värmeeffekt Ventilation Otätheter (månadsmedel)"
                                Value_b = ALT(1).Power_Vent_Hole(Typ, MonthX)
                                SortU = 0
                                SortU_b = 0

                            Case Parameteritems(11)
                                Parameter_Label.Text = "Eleffekt Fläkt (månadsmedel)"
                                Value_b = ALT(1).RunningPower_Fan(Typ, MonthX)
                                SortU = 0
                                SortU_b = 0

                            Case Parameteritems(12)
                                Parameter_Label.Text = "Värmeeffekt Totalt (månadsmedel)"
                                Value_b = ALT(1).Power_Vent_Total(Typ, MonthX) + ALT(1).Power_Transmission(Typ, MonthX)
                                SortU = 0
                                SortU_b = 0

                            Case Parameteritems(13)
                                Parameter_Label.Text = "Utomhustemperatur (månadsmedel)"
                                ' Climate data is indexed by calendar month M, so every year
                                ' repeats the same outdoor figures, while indoor temperature
                                ' follows the schedule month MonthX.
                                Value_b = CLIMATE.MonthData(M).DrybulbTemp(Typ)
                                SortU = 5
                                SortU_b = 0

                            Case Parameteritems(14)
                                Parameter_Label.Text = "Inomhustemperatur"
                                Value_b = ALT(1).SCHEDULE.MV(MonthX).IndoorTemp
                                SortU = 5
                                SortU_b = 0

                            Case Parameteritems(15)
                                Parameter_Label.Text = "Relativ fuktighet utomhus (månadsmedel)"
                                Value_b = CLIMATE.MonthData(M).RelativeHumidity(Typ)
                                SortU = 9
                                SortU_b = 0

                            Case Parameteritems(16)
                                Parameter_Label.Text = "Relativ fuktighet inomhus utan fuktbelastning (månadsmedel)"
                                Value_b = ALT(1).FUKT.RH_UtanFukttillskott(Typ, MonthX)
                                SortU = 9
                                SortU_b = 0

                            Case Parameteritems(17)
                                Parameter_Label.Text = "Relativ fuktighet inomhus (månadsmedel)"
                                Value_b = ALT(1).FUKT.RH_medfukt_2(Typ, MonthX)
                                SortU = 9
                                SortU_b = 0
                        End Select

                        Value_A(Typ, M) = Value_A(Typ, M) + Value_b
                        Value_P(Typ) = Value_b
                        ' The maximum is taken over all three types so that all columns share one
                        ' divisor.
                        If Maxvärde < Math.Abs(Value_b) Then
                            Maxvärde = Math.Abs(Value_b)
                        End If
                    Next

                    ' GetSortUpp(SortU) caps how many thousand-steps the unit may rise, and the
                    ' largest permitted step whose threshold Maxvärde passes divides all three
                    ' values. Example: Maxvärde 2.5e7 with RowNR 3 fails the 1e9 test and passes
                    ' the 1e6 test, so the values are divided by 1e6 and SortU_b becomes 2.
                    RowNR = GetSortUpp(SortU)
                    If RowNR > 0 Then
                        If RowNR >= 5 And Maxvärde > 1000000000000000.0 Then
                            Value_P(1) = Value_P(1) / 1000000000000000.0
                            Value_P(2) = Value_P(2) / 1000000000000000.0
                            Value_P(3) = Value_P(3) / 1000000000000000.0
                            SortU_b = 5
                        Else
                            If RowNR >= 4 And Maxvärde > 1000000000000.0 Then
                                Value_P(1) = Value_P(1) / 1000000000000.0
                                Value_P(2) = Value_P(2) / 1000000000000.0
                                Value_P(3) = Value_P(3) / 1000000000000.0
                                SortU_b = 4
                            Else
                                If RowNR >= 3 And Maxvärde > 1000000000.0 Then
                                    Value_P(1) = Value_P(1) / 1000000000.0
                                    Value_P(2) = Value_P(2) / 1000000000.0
                                    Value_P(3) = Value_P(3) / 1000000000.0
                                    SortU_b = 3
                                Else
                                    If RowNR >= 2 And Maxvärde > 1000000.0 Then
                                        Value_P(1) = Value_P(1) / 1000000.0
                                        Value_P(2) = Value_P(2) / 1000000.0
                                        Value_P(3) = Value_P(3) / 1000000.0
                                        SortU_b = 2
                                    Else
                                        If RowNR >= 1 And Maxvärde > 1000.0 Then
                                            Value_P(1) = Value_P(1) / 1000.0
                                            Value_P(2) = Value_P(2) / 1000.0
                                            Value_P(3) = Value_P(3) / 1000.0
                                            SortU_b = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Decimals shrink as magnitude grows: above 1000 none, above 100 one, above 10
                    ' two, otherwise three; 12.3456 shows as 12.35.
                    For Typ = 1 To 3
                        Dim y As Double
                        y = Math.Abs(Value_P(Typ))
                        If y > 1000 Then
                            GetTextBox(StartR, Typ).Text = Format(Value_P(Typ), "0")
                        Else
                            If y > 100 Then
                                GetTextBox(StartR, Typ).Text = Format(Value_P(Typ), "0.0")
                            Else
                                If y > 10 Then
                                    GetTextBox(StartR, Typ).Text = Format(Value_P(Typ), "0.00")
                                Else
                                    GetTextBox(StartR, Typ).Text = Format(Value_P(Typ), "0.000")
                                End If
                            End If
                        End If
                        GetTextBox(StartR, Typ).ForeColor = ColorOfText
                    Next
                    ' GetSort combines the unit family and the scaling step into the row's unit
                    ' text.
                    GetSortLabel(StartR).Text = GetSort(SortU, SortU_b)
                End If

            Next
        Next

        ' Hides the phase box of the row after the last counted month, which the phase Select Case
        ' made visible.
        GetTextBox(NrOfMonthIter + 1, 0).Visible = False
    End Sub

    ''' <summary>
    ''' Shows grid rows 1 to Antal and hides the rest up to 24, cutting Antal to 24 when it is
    ''' larger. The form height is the last shown label's Top plus 100, never below MinValue, which
    ''' both callers pass as 408.
    ''' </summary>
    Public Sub ViewNrMonth(ByVal Antal As Integer, ByVal MinValue As Long)
        Dim A, R As Integer

        If Antal > 24 Then
            Antal = 24
        End If

        For A = 1 To Antal
            GetLabel(A).Visible = True
            GetTextBox(A, 0).Visible = True
            GetTextBox(A, 1).Visible = True
            GetTextBox(A, 2).Visible = True
            GetTextBox(A, 3).Visible = True
            GetSortLabel(A).Visible = True
        Next

        For R = Antal + 1 To 24
            GetLabel(R).Visible = False
            GetTextBox(R, 0).Visible = False
            GetTextBox(R, 1).Visible = False
            GetTextBox(R, 2).Visible = False
            GetTextBox(R, 3).Visible = False
            GetSortLabel(R).Visible = False
        Next

        Me.Height = GetLabel(Antal).Top + 100
        If Me.Height < MinValue Then
            Me.Height = MinValue
        End If
    End Sub

End Class
