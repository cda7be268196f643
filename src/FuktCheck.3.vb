' Builds a read-only table on the form from ALT(1) and CLIMATE, with three value cells per column,
' and picks the values by the text of Parameter_ComboBox. DrawOld first scans ALT(1).SCHEDULE for
' the run of months whose FasIndex is 1 to 3. It then walks every month of every year and fills
' one column per month in that range, so the column count follows the schedule even when the
' columns stand for building parts or floors. For each column it marks row 0 with the month's
' phase, reads three values in a large Select Case, scales them by a power of thousand that
' GetSortUpp allows, formats them and writes the scale text from GetSort. Local state carries
' across columns: showMonthTable lets ViewNrMonth run once, _Vån counts floors, St3 accumulates
' building totals and DOT decides whether row 0 is hidden at the end, while the combo boxes must
' already hold their selections because the cases read SelectedItem and SelectedIndex directly.
Partial Public Class FuktCheck
    Inherits System.Windows.Forms.Form

#Region "      Visa table      "

    ''' <summary>
    ''' Sublist only gates the show_ calls in the Delflöden fasad and Totaltryck cases. When it is
    ''' True those calls are skipped, and the values still come from whatever the combo boxes
    ''' currently select. Nothing is returned: all output goes into the controls reached through
    ''' GetTextBox, GetLabel and GetSortLabel, and into Label1 to Label3 and Parameter_Label.
    ''' </summary>
    Sub DrawOld(ByVal Sublist As Boolean)

        Dim i, j, m, n, q, u, w, y As Integer
        Dim Signal, min, max, st As Double
        Dim _M, V, NN, X As Integer
        ' Stays True until the first case that lays out the table has called ViewNrMonth. Each
        ' case then clears it, so the layout is done once per call. The A-temp, Fasadareor and
        ' Volymer cases also use it to reset their St3 totals only once.
        Dim showMonthTable As Boolean = True
        ' Floor counter for the floor-based tables. It is raised once per column, at i = 1, so
        ' column k shows floor k.
        Dim _Vån As Integer = 0
        Dim month_i As Integer = 1
        Dim State As Integer
        ' DOT starts at -1 and is set to 0 only by the building-part and floor cases. The check on
        ' it after the loops hides row 0 for those tables.
        Dim DOT, StartMonth, Monthi, EndMonth, Middle As Integer
        Dim StartNr, Sortnr, SortUpp As Integer
        Dim exist As Boolean

        ' Finds the first month with a nonzero FasIndex. MV(1) is read before any bound check, so
        ' the schedule must hold at least one month. If every month is zero, the loop ends with
        ' month_i one past the last month; the check below then leaves EndMonth equal to
        ' StartMonth and Middle at 0.
        exist = ALT(1).SCHEDULE.MV(month_i).FasIndex = 0
        While exist
            month_i += 1
            If month_i <= ALT(1).SCHEDULE.NrOfYear * 12 Then
                exist = ALT(1).SCHEDULE.MV(month_i).FasIndex = 0
            Else
                exist = False
            End If
        End While

        StartMonth = month_i
        ' The run of phase months is searched from the month after StartMonth, because StartMonth
        ' itself only had to be nonzero.
        month_i += 1

        If month_i <= ALT(1).SCHEDULE.NrOfYear * 12 Then
            State = ALT(1).SCHEDULE.MV(month_i).FasIndex
            exist = State = 1 Or State = 2 Or State = 3
            ' Stops at the first month whose FasIndex is not 1, 2 or 3 and keeps that month as
            ' EndMonth, so the table shows one column past the run. Only when the run reaches the
            ' end of the schedule is month_i stepped back, which makes EndMonth the last month.
            ' Example: FasIndex 0,0,1,2,3,4 for months 1 to 6 gives StartMonth 3, EndMonth 6 and
            ' Middle 3, so columns 1 to 4 are filled.
            While exist
                month_i += 1
                If month_i <= ALT(1).SCHEDULE.NrOfYear * 12 Then
                    State = ALT(1).SCHEDULE.MV(month_i).FasIndex
                    exist = State = 1 Or State = 2 Or State = 3
                Else
                    month_i -= 1
                    exist = False
                End If
            End While

            EndMonth = month_i
            Middle = EndMonth - StartMonth   'Antal kolumer.
        Else
            EndMonth = StartMonth
            Middle = 0
        End If

        ' Default headers for the three value rows. Many cases below overwrite them, and cases
        ' that don't keep these.
        Label1.Text = "Fas 1"
        Label2.Text = "Fas 2"
        Label3.Text = "Fas 3"

        ' St3 holds running building totals for the summary column of the A-temp, Fasadareor and
        ' Volymer tables. Index 0 is not used.
        Dim St3(3) As Double
        Dim sum(3, 12) As Double
        Dim label(12) As Integer

        X = 0
        _Vån = 0
        For n = 1 To 12
            sum(1, n) = 0
            sum(2, n) = 0
            sum(3, n) = 0
            label(n) = 0
        Next


        Dim Sum3M(3) As Double
        ' preSt holds the three values of the current column. They are scaled down below before
        ' they are formatted.
        Dim preSt(3) As Double

        DOT = -1

        ' Every month of every year is visited, but only months from StartMonth to EndMonth
        ' produce a column. Monthi counts months from the start of the schedule, and month_i is
        ' the month within the year. Example: Y = 2 and month_i = 3 give Monthi 15.
        For Y = 1 To ALT(1).SCHEDULE.NrOfYear

            month_i = 1
            While month_i <= 12
                Monthi = (Y - 1) * 12 + month_i

                NN = ModuleMain.NrOFDayPerMonth(month_i)

                If Monthi >= StartMonth And Monthi <= EndMonth Then
                    ' _M is the 1-based column, and StartMonth maps to column 1. With StartMonth
                    ' 3, Monthi 5 fills column 3.
                    _M = Monthi - StartMonth + 1
                    State = ALT(1).SCHEDULE.MV(Monthi).FasIndex

                    ' For these four selections the columns stand for building parts rather than
                    ' months, so row 0 with the phase text is hidden instead of colored. Column 1
                    ' is hidden along with the current column.
                    Dim isoutdoor As Boolean = Parameter_ComboBox.SelectedItem = "Areor" Or
                                                Parameter_ComboBox.SelectedItem = "FuktGenerering per kvadratmeter" Or
                                                Parameter_ComboBox.SelectedItem = "FuktGenerering tot i gram per timma" Or
                                                Parameter_ComboBox.SelectedItem = "FuktGenerering tot i gram per sek"

                    If isoutdoor Then
                        GetTextBox(1, 0).Visible = False
                        GetTextBox(_M, 0).Visible = False
                    Else
                        ' Phases 1 to 3 get a colored cell with the digit and width 16, and states
                        ' 0 and 4 get a white cell with wide text. Any other FasIndex leaves the
                        ' cell as it was.
                        Select Case State
                            Case 0
                                GetTextBox(_M, 0).Visible = True
                                GetTextBox(_M, 0).BackColor = Color.White
                                GetTextBox(_M, 0).ForeColor = Color.DarkRed
                            Case 1
                                GetTextBox(_M, 0).Visible = True
                                GetTextBox(_M, 0).BackColor = Color.Red
                                GetTextBox(_M, 0).ForeColor = Color.White

                            Case 2
                                GetTextBox(_M, 0).Visible = True
                                GetTextBox(_M, 0).BackColor = Color.Green
                                GetTextBox(_M, 0).ForeColor = Color.White
                            Case 3
                                GetTextBox(_M, 0).Visible = True
                                GetTextBox(_M, 0).BackColor = Color.Blue
                                GetTextBox(_M, 0).ForeColor = Color.White
                            Case 4
                                GetTextBox(_M, 0).Visible = True
                                GetTextBox(_M, 0).BackColor = Color.White
                                GetTextBox(_M, 0).ForeColor = Color.DarkRed
                        End Select
                        ' The month name goes into the column label first. The building-part and
                        ' floor cases replace it with their own text.
                        GetLabel(_M).Text = ALT(1).SCHEDULE.MV(Monthi).Display_Name_Short
                        Select Case State
                            Case 0
                                GetTextBox(_M, 0).Text = "Före fas 1"
                                GetTextBox(_M, 0).Width = 60
                            Case 1
                                GetTextBox(_M, 0).Text = "1"
                                GetTextBox(_M, 0).Width = 16
                            Case 2
                                GetTextBox(_M, 0).Text = "2"
                                GetTextBox(_M, 0).Width = 16
                            Case 3
                                GetTextBox(_M, 0).Text = "3"
                                GetTextBox(_M, 0).Width = 16
                            Case 4
                                GetTextBox(_M, 0).Text = "Efter fas 3"
                                GetTextBox(_M, 0).Width = 60
                        End Select
                    End If

                    label(month_i) += 1

                    ' Three values per column. Depending on the case, i is the phase, the climate
                    ' variant, the facade or the flow part named by Label1 to Label3.
                    ' Reset per column, so the scale step below is chosen column by column.
                    max = -9999999999999
                    ' i is the value row, 1 to 3. Each case either reads Signal by i or, for the
                    ' Areor table, puts the same value in all three rows.
                    For i = 1 To 3
                        Select Case Parameter_ComboBox.SelectedItem
                            ' Areas don't depend on i, so all three rows of a column show the same
                            ' figure.
                            Case "Areor"
                                Parameter_Label.Text = "Areor"
                                ' The building part is chosen by the column number: _M
                                ' 1 gives Tak, _M 2 gives Yttervägg, and so on.
                                Select Case _M - 1
                                    Case 0
                                        GetLabel(_M).Text = "Tak"
                                        Signal = ALT(1).GEOMETRI.Yta_Tak
                                    Case 1
                                        GetLabel(_M).Text = "Yttervägg"
                                        Signal = ALT(1).GEOMETRI.Yta_Yttervägg
                                    Case 2
                                        GetLabel(_M).Text = "Innervägg"
                                        Signal = ALT(1).GEOMETRI.Yta_Innervägg
                                    Case 3
                                        GetLabel(_M).Text = "Bjkl ovansida"
                                        Signal = ALT(1).GEOMETRI.Yta_Bjkl_ovansida
                                    Case 4
                                        GetLabel(_M).Text = "Bjkl undersida"
                                        Signal = ALT(1).GEOMETRI.Yta_Bjkl_undersida
                                    Case 5
                                        GetLabel(_M).Text = "Grund"
                                        Signal = ALT(1).GEOMETRI.Yta_Grund
                                End Select
                                ' StartNr is the key this table passes to GetSortUpp and GetSort
                                ' below. Sortnr starts at 0, meaning no scaling, and is raised
                                ' only by the scaling step.
                                StartNr = 14
                                Sortnr = 0
                                If showMonthTable Then
                                    ' ViewNrMonth gets a fixed count of 6 for the six building
                                    ' parts rather than Middle. The per-hour and per-second total
                                    ' tables pass 7 and 8 for their extra Summa and Uträknat
                                    ' tillskott columns.
                                    ViewNrMonth(6, 510)
                                    showMonthTable = False
                                End If
                                DOT = 0
                            Case "FuktGenerering per kvadratmeter"
                                Parameter_Label.Text = "FuktGenerering per kvadratmeter gram/timma.m²"
                                Select Case _M - 1
                                    Case 0
                                        GetLabel(_M).Text = "Tak"
                                        Signal = ALT(1).FUKT.FuktGenerering_Tak(i)
                                    Case 1
                                        GetLabel(_M).Text = "Yttervägg"
                                        Signal = ALT(1).FUKT.FuktGenerering_Yttervägg(i)
                                    Case 2
                                        GetLabel(_M).Text = "Innervägg"
                                        Signal = ALT(1).FUKT.FuktGenerering_Innervägg(i)
                                    Case 3
                                        GetLabel(_M).Text = "Bjkl ovansida"
                                        Signal = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(i)
                                    Case 4
                                        GetLabel(_M).Text = "Bjkl undersida"
                                        Signal = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(i)
                                    Case 5
                                        GetLabel(_M).Text = "Grund"
                                        Signal = ALT(1).FUKT.FuktGenerering_Grund(i)
                                End Select
                                StartNr = 15
                                Sortnr = 0
                                If showMonthTable Then
                                    ViewNrMonth(6, 510)
                                    showMonthTable = False
                                End If
                                DOT = 0
                            Case "FuktGenerering tot i gram per timma"
                                Parameter_Label.Text = "FuktGenerering tot gram/timma"
                                Select Case _M - 1
                                    Case 0
                                        GetLabel(_M).Text = "Tak"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Tak_gph(i)
                                    Case 1
                                        GetLabel(_M).Text = "Yttervägg"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Yttervägg_gph(i)
                                    Case 2
                                        GetLabel(_M).Text = "Innervägg"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Innervägg_gph(i)
                                    Case 3
                                        GetLabel(_M).Text = "Bjkl ovansida"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_ovansida_gph(i)
                                    Case 4
                                        GetLabel(_M).Text = "Bjkl undersida"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_undersida_gph(i)
                                    Case 5
                                        GetLabel(_M).Text = "Grund"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Grund_gph(i)
                                    Case 6
                                        GetLabel(_M).Text = "Summa"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_gph(i)
                                End Select
                                StartNr = 16
                                Sortnr = 0
                                If showMonthTable Then
                                    ViewNrMonth(7, 510)
                                    showMonthTable = False
                                End If
                                DOT = 0
                            Case "FuktGenerering tot i gram per sek"
                                Parameter_Label.Text = "FuktGenerering tot gram/sek"
                                Select Case _M - 1
                                    Case 0
                                        GetLabel(_M).Text = "Tak"
                                        ' Converts grams per hour to grams per second, so 7200 g/h
                                        ' shows as 2 g/s.
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Tak_gph(i) / 3600
                                    Case 1
                                        GetLabel(_M).Text = "Yttervägg"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Yttervägg_gph(i) / 3600
                                    Case 2
                                        GetLabel(_M).Text = "Innervägg"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Innervägg_gph(i) / 3600
                                    Case 3
                                        GetLabel(_M).Text = "Bjkl ovansida"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_ovansida_gph(i) / 3600
                                    Case 4
                                        GetLabel(_M).Text = "Bjkl undersida"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_undersida_gph(i) / 3600
                                    Case 5
                                        GetLabel(_M).Text = "Grund"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_Grund_gph(i) / 3600
                                    Case 6
                                        GetLabel(_M).Text = "Summa"
                                        Signal = ALT(1).FUKT.Tot_FuktGenerering_gph(i) / 3600
                                    Case 7
                                        GetLabel(_M).Text = "Uträknat tillskott"
                                        ' The eighth column reads FuktTillskott for the current
                                        ' absolute month, also divided by 3600.
                                        Signal = ALT(1).FUKT.FuktTillskott(i, Monthi) / 3600
                                End Select
                                StartNr = 17
                                Sortnr = 0
                                If showMonthTable Then
                                    ViewNrMonth(8, 510)
                                    showMonthTable = False
                                End If
                                DOT = 0
                            Case "Fukthöjning vid aktuellt luftflöde"
                                Parameter_Label.Text = "Fukthöjning vid aktuellt luftflöde"
                                ' This case lays out the table through Monthi = StartMonth and i = 1
                                ' instead of through showMonthTable.
                                If Monthi = StartMonth And i = 1 Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Fukt i uteluft"
                                Label2.Text = "Fukt från material"
                                Label3.Text = "totalt fukttillskott"
                                ' The first index is fixed at 2 in these month-based cases, and
                                ' Monthi selects the month within the schedule.
                                If i = 1 Then Signal = ALT(1).FUKT.FuktTillskott_FrånUteluft(2, Monthi)
                                If i = 2 Then Signal = ALT(1).FUKT.FuktTillskott_FrånMaterial_och_Avfukt(2, Monthi)
                                If i = 3 Then Signal = ALT(1).FUKT.FuktTillskott_FrånMaterialOchUte(2, Monthi)
                                StartNr = 17
                                Sortnr = 0

                            Case "Luftlöde i liter per sekund"
                                Parameter_Label.Text = "Luftlöde i liter per sekund"
                                If showMonthTable Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Luftlöde otätheter"
                                Label2.Text = "Luftlöde fläkt"
                                Label3.Text = "Luftlöde summa"
                                ' Leak, fan and summed flows for the current month. The m³ per
                                ' hour table reads the matching _m3ph arrays with the same
                                ' indexes.
                                If i = 1 Then Signal = ALT(1).GEOMETRI.LeakFlow_lps(2, Monthi)
                                If i = 2 Then Signal = ALT(1).GEOMETRI.Fan_Flow_lps(2, Monthi)
                                If i = 3 Then Signal = ALT(1).GEOMETRI.Sum_Flow_lps(2, Monthi)
                                StartNr = 12
                                Sortnr = 0
                            Case "Luftlöde i m³ per timma"
                                Parameter_Label.Text = "Luftlöde i m³ per timma"
                                If showMonthTable Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Luftlöde otätheter"
                                Label2.Text = "Luftlöde fläkt"
                                Label3.Text = "Luftlöde summa"

                                If i = 1 Then Signal = ALT(1).GEOMETRI.LeakFlow_m3ph(2, Monthi)
                                If i = 2 Then Signal = ALT(1).GEOMETRI.Fan_Flow_m3ph(2, Monthi)
                                If i = 3 Then Signal = ALT(1).GEOMETRI.Sum_Flow_m3ph(2, Monthi)
                                StartNr = 4
                                Sortnr = 0
                            Case "Relativ fuktighet inne och ute"
                                Parameter_Label.Text = "Relativ fuktighet inne och utet"
                                If showMonthTable Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Ute"
                                Label2.Text = "Inne"
                                Label3.Text = "Inne utan fukt"
                                ' The outdoor row reads CLIMATE by month_i, the calendar month 1
                                ' to 12, so the same month of every year shows the same outdoor
                                ' figure. The two indoor rows use Monthi instead.
                                If i = 1 Then Signal = CLIMATE.MonthData(month_i).RelativeHumidity(2)
                                If i = 2 Then Signal = ALT(1).FUKT.RH_medfukt_2(2, Monthi)
                                If i = 3 Then Signal = ALT(1).FUKT.RH_UtanFukttillskott(2, Monthi)
                                StartNr = 9
                                Sortnr = 0
                            Case "Uteklimat"
                                Parameter_Label.Text = "Uteklimat"
                                If showMonthTable Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Torr temperatur[°C]"
                                Label2.Text = "Ånghalt[g/m³]"
                                Label3.Text = "Relativfuktighet[%]"
                                ' All three rows read CLIMATE by calendar month, so none of them
                                ' depends on the schedule year.
                                If i = 1 Then Signal = CLIMATE.MonthData(month_i).DrybulbTemp(2)

                                If i = 2 Then Signal = CLIMATE.MonthData(month_i).Ånghalt(2)
                                If i = 3 Then Signal = CLIMATE.MonthData(month_i).RelativeHumidity(2)
                                StartNr = -1
                                Sortnr = 0
                            Case "Bastryck"
                                Parameter_Label.Text = "Bastryck"
                                If showMonthTable Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Fas 1"
                                Label2.Text = "Fas 2"
                                Label3.Text = "Fas 3"
                                ' Here i is passed straight as the phase index, matching the Fas
                                ' headers above.
                                If i = 1 Then Signal = ALT(1).GEOMETRI.Bastryck(1, Monthi)
                                If i = 2 Then Signal = ALT(1).GEOMETRI.Bastryck(2, Monthi)
                                If i = 3 Then Signal = ALT(1).GEOMETRI.Bastryck(3, Monthi)
                                StartNr = 7
                                Sortnr = 0
                            Case "Vindtryck"
                                'Väg-tabell
                                Parameter_Label.Text = "Vindtryck normalklimat februari"
                                If showMonthTable Then
                                    ' Floor tables lay out one column per floor, taken from
                                    ' AntalVåningar.
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 510)
                                    showMonthTable = False
                                End If

                                ' _Vån rises only at i = 1, so rows 2 and 3 of a column see the
                                ' same floor. Columns past AntalVåningar skip both the label and
                                ' the Signal assignment.
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    Label1.Text = "Lovartfasad"
                                    Label2.Text = "Läfasad"
                                    Label3.Text = "Sidofasad"
                                    ' The third index, 2, 3 or 4, gives the three facade rows
                                    ' named in Label1 to Label3.
                                    If i = 1 Then Signal = ALT(1).GEOMETRI.Glob_WindPressure(2, 2, 2, _Vån)
                                    If i = 2 Then Signal = ALT(1).GEOMETRI.Glob_WindPressure(2, 2, 3, _Vån)
                                    If i = 3 Then Signal = ALT(1).GEOMETRI.Glob_WindPressure(2, 2, 4, _Vån)
                                    StartNr = 7
                                    Sortnr = 0
                                End If
                                DOT = 0

                            Case "Areor (A-temp)"
                                Parameter_Label.Text = "Areor (A-temp)"
                                If showMonthTable Then
                                    ' One column more than the floor count holds the building
                                    ' total. St3(1) is zeroed here once, on the first column.
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar + 1, 510)
                                    showMonthTable = False
                                    Label1.Text = "Fas 1"
                                    Label2.Text = "Fas 2"
                                    Label3.Text = "Fas 3"
                                    St3(1) = 0
                                End If

                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    ' Floor area is length times width. It is added to St3(1) only
                                    ' at i = 1, so each floor counts once. Example: floors of 10
                                    ' by 8 and 10 by 6 show 80 and 60, and the summary column
                                    ' shows 140 in all three rows.
                                    Signal = (ALT(1).GEOMETRI.Våning(_Vån).Building_Length * ALT(1).GEOMETRI.Våning(_Vån).Building_Width)
                                    If i = 1 Then St3(1) += Signal
                                ElseIf _Vån = ALT(1).GEOMETRI.AntalVåningar + 1 Then
                                    GetLabel(_M).Text = "Summa byggnad"
                                    Signal = St3(1)
                                End If

                                StartNr = 14
                                Sortnr = 0
                                DOT = 0
                            Case "Fasadareor"
                                Parameter_Label.Text = "Fasadareor"
                                If showMonthTable Then
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar + 1, 510)
                                    showMonthTable = False
                                    Label1.Text = "netto exkl fönster"
                                    Label2.Text = "fönster"
                                    Label3.Text = "brutto inkl fönster"
                                    St3(1) = 0
                                    St3(2) = 0
                                    St3(3) = 0
                                End If
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    If i = 1 Then
                                        ' Facade area is the perimeter 2(L + W) times floor
                                        ' height, split by FönsterArea taken as a percentage.
                                        ' Example: L 10, W 8, height 3 and FönsterArea 20 give
                                        ' gross 108, windows 21.6 and net 86.4.
                                        Signal = 2 * (ALT(1).GEOMETRI.Våning(_Vån).Building_Length + ALT(1).GEOMETRI.Våning(_Vån).Building_Width) * ALT(1).GEOMETRI.Våning(_Vån).Höjd * (100 - ALT(1).GEOMETRI.FönsterArea) / 100
                                        St3(1) += Signal
                                    End If
                                    If i = 2 Then
                                        Signal = 2 * (ALT(1).GEOMETRI.Våning(_Vån).Building_Length + ALT(1).GEOMETRI.Våning(_Vån).Building_Width) * ALT(1).GEOMETRI.Våning(_Vån).Höjd * (ALT(1).GEOMETRI.FönsterArea) / 100
                                        St3(2) += Signal
                                    End If
                                    If i = 3 Then
                                        Signal = 2 * (ALT(1).GEOMETRI.Våning(_Vån).Building_Length + ALT(1).GEOMETRI.Våning(_Vån).Building_Width) * ALT(1).GEOMETRI.Våning(_Vån).Höjd
                                        St3(3) += Signal
                                    End If
                                ElseIf _Vån = ALT(1).GEOMETRI.AntalVåningar + 1 Then
                                    GetLabel(_M).Text = "Summa byggnad"
                                    ' The summary column shows each row's own total, St3(i),
                                    ' unlike the A-temp and Volymer tables, which repeat one
                                    ' total.
                                    Signal = St3(i)
                                End If
                                StartNr = 14
                                Sortnr = 0
                                DOT = 0
                            Case "Formfaktor"
                                'Väg-tabell
                                Parameter_Label.Text = "Formfaktor normalklimat februari"
                                If showMonthTable Then
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 510)
                                    showMonthTable = False
                                End If
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    Label1.Text = "Lovartfasad"
                                    Label2.Text = "Läfasad"
                                    Label3.Text = "Sidofasad"
                                    If i = 1 Then Signal = ALT(1).GEOMETRI.Glob_Formfactor(2, 2, 2, _Vån)
                                    If i = 2 Then Signal = ALT(1).GEOMETRI.Glob_Formfactor(2, 2, 3, _Vån)
                                    If i = 3 Then Signal = ALT(1).GEOMETRI.Glob_Formfactor(2, 2, 4, _Vån)
                                    StartNr = -1
                                    Sortnr = 0
                                End If
                                DOT = 0
                            Case "Skorstentryck"
                                'Väg-tabell
                                Parameter_Label.Text = "Skorstentryck normalklimat februari"
                                If showMonthTable Then
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 510)
                                    showMonthTable = False
                                End If
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    Label1.Text = "Lovartfasad"
                                    Label2.Text = "Läfasad"
                                    Label3.Text = "Sidofasad"

                                    If i = 1 Then Signal = ALT(1).GEOMETRI.Glob_ChimneyPressure(2, 2, 2, _Vån)
                                    If i = 2 Then Signal = ALT(1).GEOMETRI.Glob_ChimneyPressure(2, 2, 3, _Vån)
                                    If i = 3 Then Signal = ALT(1).GEOMETRI.Glob_ChimneyPressure(2, 2, 4, _Vån)
                                    show_climate_sensitivity(2)
                                    StartNr = 7
                                    Sortnr = 0
                                End If
                                DOT = 0
                            Case "Extra hål storlek"
                                Parameter_Label.Text = "Extra hål storlek"
                                If showMonthTable Then
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 510)
                                    showMonthTable = False
                                End If
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    Label1.Text = "Lovartfasad"
                                    Label2.Text = "Läfasad"
                                    Label3.Text = "Sidofasad"

                                    If i = 1 Then Signal = ALT(1).GEOMETRI.Glob_AuxArea(2, 2, 2, _Vån)
                                    If i = 2 Then Signal = ALT(1).GEOMETRI.Glob_AuxArea(2, 2, 3, _Vån)
                                    If i = 3 Then Signal = ALT(1).GEOMETRI.Glob_AuxArea(2, 2, 4, _Vån)
                                    StartNr = 14
                                    Sortnr = 0
                                End If
                                DOT = 0
                            Case "LuftTemperatur"

                                Parameter_Label.Text = "LuftTemperatur"
                                If showMonthTable Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Kallt klimat"
                                Label2.Text = "Normalt klimat"
                                Label3.Text = "Varmt klimat"

                                ' i picks the first index, one per climate variant named in Label1
                                ' to Label3. The last two indexes are fixed.
                                Signal = ALT(1).GEOMETRI.Glob_OutdoorTemperature(i, Monthi, 2, 1)

                                StartNr = 5
                                Sortnr = 0

                            Case "Luftdensitet"
                                Parameter_Label.Text = "Luftdensitet"
                                If showMonthTable Then
                                    ViewNrMonth(Middle, 510)
                                    showMonthTable = False
                                End If
                                Label1.Text = "Kallt klimat"
                                Label2.Text = "Normalt klimat"
                                Label3.Text = "Varmt klimat"

                                Signal = ALT(1).GEOMETRI.Glob_OutdoorDensity(i, Monthi, 2, 1)

                                StartNr = 18
                                Sortnr = 0


                            Case "Delflöden fasad"

                                If showMonthTable Then
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 510)
                                    showMonthTable = False
                                    ' The show_ calls run on the first column only, and only when
                                    ' Sublist is False. In either case the three indexes are read
                                    ' afresh from the combo boxes on every row.
                                    If Sublist = False Then show_climate_sensitivity(2)
                                    If Sublist = False Then show_climate_totalmonth(1)
                                    If Sublist = False Then show_Fasade(2)
                                End If

                                Dim _CLIMATE_SENSITIVITY As Integer
                                Dim _TOTAL_MONTH As Integer
                                Dim _FACADE As Integer

                                ' SelectedIndex + 1 turns the first list item into index 1. With
                                ' no item selected, SelectedIndex is -1 and the index becomes 0.
                                _CLIMATE_SENSITIVITY = ComboBox_climate_sensitivity.SelectedIndex + 1
                                _TOTAL_MONTH = ComboBox_climate_totalmonth.SelectedIndex + 1
                                _FACADE = ComboBox_Fasade.SelectedIndex + 1

                                Parameter_Label.Text = "Delflöden fasad " & ComboBox_climate_sensitivity.SelectedItem & " " & ComboBox_climate_totalmonth.SelectedItem & " " & ComboBox_Fasade.SelectedItem
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    Label1.Text = "Spalt fasad "
                                    Label2.Text = "Spalt fönster"
                                    Label3.Text = "Spalt extra"

                                    ' The last argument is the row, giving the three gap flows
                                    ' named in Label1 to Label3 for the selected climate, month
                                    ' and facade.
                                    If i = 1 Then Signal = ALT(1).GEOMETRI.Glob_PartFlow(_CLIMATE_SENSITIVITY, _TOTAL_MONTH, _FACADE, _Vån, 1)
                                    If i = 2 Then Signal = ALT(1).GEOMETRI.Glob_PartFlow(_CLIMATE_SENSITIVITY, _TOTAL_MONTH, _FACADE, _Vån, 2)
                                    If i = 3 Then Signal = ALT(1).GEOMETRI.Glob_PartFlow(_CLIMATE_SENSITIVITY, _TOTAL_MONTH, _FACADE, _Vån, 3)
                                    StartNr = 4
                                    Sortnr = 0
                                End If
                                DOT = 0

                            Case "Totaltryck"
                                If showMonthTable Then
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 510)
                                    If Sublist = False Then show_climate_sensitivity(2)
                                    If Sublist = False Then show_climate_totalmonth(1)

                                    showMonthTable = False
                                End If

                                Dim _CLIMATE_SENSITIVITY As Integer
                                Dim _TOTAL_MONTH As Integer

                                _CLIMATE_SENSITIVITY = ComboBox_climate_sensitivity.SelectedIndex + 1
                                _TOTAL_MONTH = ComboBox_climate_totalmonth.SelectedIndex + 1
                                ' The title is built from the selected climate and month texts, so
                                ' it follows the combo boxes rather than fixed text.
                                Parameter_Label.Text = "Totaltryck " & ComboBox_climate_sensitivity.SelectedItem & " " & ComboBox_climate_totalmonth.SelectedItem
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån
                                    Label1.Text = "Lovartfasad"
                                    Label2.Text = "Läfasad"
                                    Label3.Text = "Sidofasad"
                                    ' The facade index 2 to 4 follows i, as in the wind and
                                    ' chimney tables, while climate and month come from the combo
                                    ' boxes.
                                    If i = 1 Then Signal = ALT(1).GEOMETRI.Glob_TotalPressure(_CLIMATE_SENSITIVITY, _TOTAL_MONTH, 2, _Vån)
                                    If i = 2 Then Signal = ALT(1).GEOMETRI.Glob_TotalPressure(_CLIMATE_SENSITIVITY, _TOTAL_MONTH, 3, _Vån)
                                    If i = 3 Then Signal = ALT(1).GEOMETRI.Glob_TotalPressure(_CLIMATE_SENSITIVITY, _TOTAL_MONTH, 4, _Vån)
                                    StartNr = 7
                                    Sortnr = 0
                                End If
                                DOT = 0
                            Case "Volymer"
                                'Väg-tabell
                                Parameter_Label.Text = "Volymer"
                                If showMonthTable Then
                                    ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar + 1, 510)
                                    showMonthTable = False
                                    Label1.Text = "Fas 1"
                                    Label2.Text = "Fas 2"
                                    Label3.Text = "Fas 3"
                                    St3(1) = 0
                                End If
                                If i = 1 Then _Vån += 1
                                If _Vån <= ALT(1).GEOMETRI.AntalVåningar Then
                                    GetLabel(_M).Text = "Våning " & _Vån

                                    ' Floor volume is length times width times height. It is
                                    ' summed once per floor into St3(1), as in the A-temp table.
                                    ' Example: 10 by 8 by 3 gives 240.
                                    Signal = (ALT(1).GEOMETRI.Våning(_Vån).Building_Length * ALT(1).GEOMETRI.Våning(_Vån).Building_Width * ALT(1).GEOMETRI.Våning(_Vån).Höjd)
                                    If i = 1 Then St3(1) += Signal
                                ElseIf _Vån = ALT(1).GEOMETRI.AntalVåningar + 1 Then
                                    GetLabel(_M).Text = "Summa byggnad"
                                    Signal = St3(1)
                                End If
                                StartNr = 19
                                Sortnr = 0
                                DOT = 0
                            ' An unmatched selection sets nothing, so Signal and StartNr keep
                            ' their earlier values.
                            Case Else

                        End Select
                        ' sum(i, 0) accumulates every raw value of row i over all columns, and
                        ' preSt keeps the unscaled value for this column.
                        sum(i, 0) += Signal
                        preSt(i) = Signal

                        ' max tracks the largest magnitude of the three raw values, so one large
                        ' row sets the scale for all three.
                        If max < Math.Abs(Signal) Then max = Math.Abs(Signal)
                    Next
                    ' GetSortUpp gives the highest scaling step this table may use. A result of 0
                    ' or less leaves the values unscaled.
                    SortUpp = GetSortUpp(StartNr)

                    ' Tries the largest step first and divides all three values by the same power
                    ' of thousand, storing the step in Sortnr. Example: max 2.5E7 with SortUpp 3
                    ' fails the 1E9 test and takes the 1E6 step, so 25000000 shows as 25 with
                    ' Sortnr 2. With SortUpp 1 it would show as 25000 with Sortnr 1.
                    If SortUpp > 0 Then
                        If SortUpp >= 5 And max > 1000000000000000.0 Then
                            preSt(1) /= 1000000000000000.0
                            preSt(2) /= 1000000000000000.0
                            preSt(3) /= 1000000000000000.0
                            Sortnr = 5
                        ElseIf SortUpp >= 4 And max > 1000000000000.0 Then
                            preSt(1) /= 1000000000000.0
                            preSt(2) /= 1000000000000.0
                            preSt(3) /= 1000000000000.0
                            Sortnr = 4
                        ElseIf SortUpp >= 3 And max > 1000000000 Then
                            preSt(1) /= 1000000000
                            preSt(2) /= 1000000000
                            preSt(3) /= 1000000000
                            Sortnr = 3
                        ElseIf SortUpp >= 2 And max > 1000000.0 Then
                            preSt(1) /= 1000000.0
                            preSt(2) /= 1000000.0
                            preSt(3) /= 1000000.0
                            Sortnr = 2
                        ElseIf SortUpp >= 1 And max > 1000.0 Then
                            preSt(1) /= 1000.0
                            preSt(2) /= 1000.0
                            preSt(3) /= 1000.0
                            Sortnr = 1
                        Else
                        End If
                    End If

                    For q = 1 To 3
                        ' Decimals shrink as the magnitude grows: none above 1000, one above 100,
                        ' two above 10, otherwise three. Example: 25 shows as 25.00 and 0.0421 as
                        ' 0.042.
                        min = Math.Abs(preSt(q))
                        If min > 1000 Then
                            GetTextBox(_M, q).Text = Format(preSt(q), "0")
                        ElseIf min > 100 Then
                            GetTextBox(_M, q).Text = Format(preSt(q), "0.0")
                        ElseIf min > 10 Then
                            GetTextBox(_M, q).Text = Format(preSt(q), "0.00")
                        Else
                            GetTextBox(_M, q).Text = Format(preSt(q), "0.000")
                        End If
                        ' Value cells take ColorOfText, while row 0 keeps the phase colors set
                        ' above.
                        GetTextBox(_M, q).ForeColor = ColorOfText
                    Next


                    ' The scale label pairs the table's StartNr with the step chosen above, so it
                    ' matches the divided values in the cells.
                    GetSortLabel(_M).Text = GetSort(StartNr, Sortnr)



                End If
                ' Advances the calendar month. Months outside the phase range are skipped without
                ' touching any control.
                month_i += 1
            End While


        Next

        ' Only the building-part and floor cases set DOT to 0. For them, row 0 of columns 1 to 24
        ' is hidden, while the month-based tables keep their phase cells.
        If DOT = 0 Then
            For i = 1 To 24
                GetTextBox(i, 0).Visible = False
            Next
        Else

        End If
        ' Column Middle + 1 is the one filled from EndMonth, so its row 0 cell is hidden in every
        ' table. In the earlier example, Middle 3 hides the cell of column 4, which is month 6.
        GetTextBox(Middle + 1, 0).Visible = False
    End Sub

#End Region

End Class
