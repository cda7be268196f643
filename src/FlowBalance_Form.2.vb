' Shows a building's monthly pressure and air-flow balance per floor in a grid of designer
' controls addressed by row and column, with the top floor in row 1 and row 11 used for totals.
' Load fills the four selector lists, sets Ready and then draws once. Every selection handler
' calls Draw only when Ready is set, so the SelectedIndex assignments made during setup never
' draw. Draw reads the schedule month in MonthToView, the climate year type and the view mode from
' the lists, and takes its values from ALT(1).GEOMETRI, ALT(1).SCHEDULE and CLIMATE.
' ShowAndHideRow, SetLocationOfRow and the GetLabel functions let Draw work on whole rows by
' number.
Partial Public Class FlowBalance_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The selectors are filled before Ready is set, so their SelectedIndex assignments fire
    ''' handlers that do nothing. The explicit call to the month handler at the end does the first
    ''' draw once everything is in place.
    ''' </summary>
    Private Sub FlowBalance_Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Draw uses the position in this list as a facade number. Entry 0 names no facade, and
        ' entries 1 to 5 map to Fasade(1) to Fasade(5), where Fasade(1) is the roof.
        Select_fasad.Items.Clear()
        Select_fasad.Items.Add("Tryck i planet")
        Select_fasad.Items.Add("Tryck över tak konstruktion")
        Select_fasad.Items.Add("Tryck över lovart fasad")
        Select_fasad.Items.Add("Tryck över lä fasad")
        Select_fasad.Items.Add("Tryck över fasad 1 mellan lä och lovart")
        Select_fasad.Items.Add("Tryck över fasad 2 mellan lä och lovart")
        Select_fasad.SelectedIndex = 0

        Detaljsiffror_ComboBox.Items.Clear()
        Detaljsiffror_ComboBox.Items.Add("Tryck över fasad")
        Detaljsiffror_ComboBox.Items.Add("Flöde över fasaddelar")
        Detaljsiffror_ComboBox.SelectedIndex = 0

        Dim Index As Integer
        Månad_ComboBox.Items.Clear()
        ' Schedule months are numbered across years as (Year - 1) × 12 + Month, so month 3 of year
        ' 2 is index 15. Only months whose FasIndex is 1, 2 or 3 are listed, and MonthToView takes
        ' the first of them only while it is still -1.
        For Year As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
            For Month As Integer = 1 To 12
                Index = (Year - 1) * 12 + Month
                If ALT(1).SCHEDULE.MV(Index).FasIndex = 1 Or ALT(1).SCHEDULE.MV(Index).FasIndex = 2 Or ALT(1).SCHEDULE.MV(Index).FasIndex = 3 Then
                    If MonthToView = -1 Then MonthToView = Index
                    Månad_ComboBox.Items.Add(ALT(1).SCHEDULE.MV(Index).Display_Name_Short)
                End If
            Next
        Next

        Månad_ComboBox.SelectedIndex = 0

        Pres_ComboBox.Items.Clear()
        ' Draw uses SelectedIndex + 1 as the year type, so these entries become 1, 2 and 3, and
        ' the default "Normalt år" gives 2.
        Pres_ComboBox.Items.Add("Kallt år")
        Pres_ComboBox.Items.Add("Normalt år")
        Pres_ComboBox.Items.Add("Varmt år")
        Pres_ComboBox.SelectedIndex = 1

        Ready = True
        Månad_ComboBox_SelectedIndexChanged(sender, e)
    End Sub


    ''' <summary>
    ''' Maps the chosen short name back to a schedule index by scanning every month. If two months
    ''' share a name the later one wins, because the loop does not stop at a match.
    ''' </summary>
    Private Sub Månad_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Månad_ComboBox.SelectedIndexChanged
        If Ready Then
            Dim Index As Integer
            For Year As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
                For Month As Integer = 1 To 12
                    Index = (Year - 1) * 12 + Month
                    If Månad_ComboBox.SelectedItem = ALT(1).SCHEDULE.MV(Index).Display_Name_Short Then MonthToView = Index
                Next
            Next
            Draw()
        End If
    End Sub


    Private Sub Detaljsiffror_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detaljsiffror_ComboBox.SelectedIndexChanged
        If Ready Then Draw()
    End Sub


    Private Sub Pres_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pres_ComboBox.SelectedIndexChanged
        If Ready Then Draw()
    End Sub

    Private Sub Select_fasad_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select_fasad.SelectedIndexChanged
        If Ready Then Draw()
    End Sub

    ''' <summary>
    ''' Fills the table in one of two modes chosen by Detaljsiffror_ComboBox: wind and chimney
    ''' pressure per facade and floor, or flow through the parts of the facade picked in
    ''' Select_fasad. The flow mode exits early, so only the pressure mode reaches the shared part
    ''' after the If. That part writes the base pressure, the per-floor leak and fan flows, the
    ''' totals, the form factors and the energy row.
    ''' </summary>
    Sub Draw()
        Dim PressFas, Pressure, PW, PN, CalenderYear, WindSpeed, TempPress As Double
        Dim Flow, TotalFlow, TotalFlowVåning, PressTotal(500), PressBottom(8), PressColOneRow(8) As Double
        Dim ColMax, k, e, m, n, RowMax As Integer


        Dim PresType As Integer
        PresType = Pres_ComboBox.SelectedIndex + 1
        k = 1
        ' PressFas starts as the base pressure for the year type and month, and the flow mode
        ' later overwrites it with a facade number.
        PressFas = ALT(1).GEOMETRI.Bastryck(PresType, MonthToView)
        TotalFlow = 0.0
        ' RowMax first holds the month's FasIndex, which picks each floor's fan flow below. After
        ' the floor loop it is reused as a pixel position for the total row.
        RowMax = ALT(1).SCHEDULE.MV(MonthToView).FasIndex

        If Detaljsiffror_ComboBox.SelectedIndex = 0 Then 'Tryck på olika delar av fasaden
            Label_Head_2_1.Text = "Tryck på lovart fasad"
            Label_Head_2_2.Text = "Tryck på lä fasad"
            Label_Head_2_3.Text = "Tryck på fasad 1 mellan lä och lovart"
            Label_Head_2_4.Text = "Tryck på fasad 2 mellan lä och lovart"
            Label_Head_2_5.Text = "Tryck tak"
            Label_Head_2_6.Text = "Skorstens -tryck"
            ' Columns 12 to 14 are used only by the pressure view, and the flow view hides them
            ' again.
            For n = 1 To 11
                GetTextBox(n, 12).Visible = True
                GetTextBox(n, 13).Visible = True
                GetTextBox(n, 14).Visible = True
            Next
            ' Floors run from the top down so that m counts rows from 1. For example, with 4
            ' floors, floor 4 goes to row 1 and floor 1 to row 4.
            For e = ALT(1).GEOMETRI.AntalVåningar To 1 Step -1
                m = ALT(1).GEOMETRI.AntalVåningar - e + 1
                Pressure = ALT(1).GEOMETRI.Våning(e).IndoorPressure(PresType, MonthToView)
                PressColOneRow(8) += Pressure
                PN = ALT(1).GEOMETRI.Våning(e).ChimneyPressure(PresType, MonthToView)
                GetTextBox(m, 13).Text = Format(PN, "0.00")
                ' Column 14 adds the month's base pressure to the floor's chimney pressure.
                GetTextBox(m, 14).Text = Format(PN + PressFas, "0.00")
                ' Only the top floor carries the roof (Fasade(1)), so the roof wind pressure
                ' enters its total once.
                If e = ALT(1).GEOMETRI.AntalVåningar Then PressBottom(1) += ALT(1).GEOMETRI.Våning(e).Fasade(1).WindPressure(PresType, MonthToView)
                GetSortLabel(e).Text = "l/s"
                ' Columns 8 to 11 show the wind pressure on Fasade(2) to Fasade(5), and
                ' PressBottom(2) to PressBottom(5) sum them over the floors.
                For n = 8 To 11
                    PW = ALT(1).GEOMETRI.Våning(e).Fasade(n - 6).WindPressure(PresType, MonthToView)
                    PressBottom(n - 6) += PW
                    GetTextBox(m, n).Text = Format(PW, "0.00")
                Next
                ' The total row is rewritten for every floor, so only the values from the last
                ' pass remain.
                GetTextBox(11, 8).Text = Format(PressBottom(2), "0.00")
                GetTextBox(11, 9).Text = Format(PressBottom(3), "0.00")
                GetTextBox(11, 10).Text = Format(PressBottom(4), "0.00")
                GetTextBox(11, 11).Text = Format(PressBottom(5), "0.00")
                GetTextBox(11, 12).Text = Format(PressBottom(1), "0.00")
            Next
            ' These cells show PressColOneRow(1) to PressColOneRow(7) as they stand here. When
            ' there are at most 10 floors, the flow totals further down overwrite row 11, columns
            ' 1 to 7.
            For n = 1 To 7
                GetTextBox(11, n).Text = Format(PressColOneRow(n), "0.00")
            Next
            GetSortLabel(11).Text = "l/s"
            ColMax = 15
        Else 'Flöde över fasadarea och fönster
            Label_Head_2_1.Text = "Flöde över fasadarea"
            Label_Head_2_2.Text = "Flöde över fönsterarea"
            Label_Head_2_3.Text = "Flöde över extra läckage area"
            Label_Head_2_4.Text = "Flöde över fasad "
            Label_Head_2_5.Text = " "
            Label_Head_2_6.Text = " "
            For n = 1 To 11
                GetTextBox(n, 12).Visible = False
                GetTextBox(n, 13).Visible = False
                GetTextBox(n, 14).Visible = False
            Next

            ' PressFas is reused here as a facade number from 0 to 5, taken from the position in
            ' Select_fasad, not as a pressure.
            PressFas = Select_fasad.SelectedIndex
            ' Each of the four columns reads one part of the chosen facade: facade area, window,
            ' extra leakage and their total. The airflow is divided by 1.0E6 before SigFormat
            ' formats it.
            If PressFas < 6 And PressFas > 0 Then
                For e = ALT(1).GEOMETRI.AntalVåningar To 1 Step -1
                    m = ALT(1).GEOMETRI.AntalVåningar - e + 1
                    ' These rows are indexed by m, so the top floor is in row 1, as in the
                    ' pressure view.
                    GetTextBox(m, 8).Text = SigFormat(ALT(1).GEOMETRI.Våning(e).Fasade(PressFas).Parts.Facade.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
                    GetTextBox(m, 9).Text = SigFormat(ALT(1).GEOMETRI.Våning(e).Fasade(PressFas).Parts.Fönster.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
                    GetTextBox(m, 10).Text = SigFormat(ALT(1).GEOMETRI.Våning(e).Fasade(PressFas).Parts.Aux.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
                    GetTextBox(m, 11).Text = SigFormat(ALT(1).GEOMETRI.Våning(e).Fasade(PressFas).Parts.Total.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
                Next
            Else
                ' With no facade chosen, the rows of all floors are cleared. e and m cover the
                ' same rows, 1 to AntalVåningar, in a different order.
                For e = ALT(1).GEOMETRI.AntalVåningar To 1 Step -1
                    m = ALT(1).GEOMETRI.AntalVåningar - e + 1
                    GetTextBox(e, 8).Text = ""
                    GetTextBox(e, 9).Text = ""
                    GetTextBox(e, 10).Text = ""
                    GetTextBox(e, 11).Text = ""
                Next
                ' "Tryck i planet" names no facade and Fasade(0) is never created, so the cells
                ' stay empty.
                For n = 8 To 11
                    GetTextBox(11, n).Text = ""
                Next
                Exit Sub
            End If
            ColMax = 11
            ' The total row reads the same four parts from Våning(0) rather than adding up the
            ' floor rows.
            GetTextBox(11, 8).Text = SigFormat(ALT(1).GEOMETRI.Våning(0).Fasade(PressFas).Parts.Facade.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
            GetTextBox(11, 9).Text = SigFormat(ALT(1).GEOMETRI.Våning(0).Fasade(PressFas).Parts.Fönster.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
            GetTextBox(11, 10).Text = SigFormat(ALT(1).GEOMETRI.Våning(0).Fasade(PressFas).Parts.Aux.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
            GetTextBox(11, 11).Text = SigFormat(ALT(1).GEOMETRI.Våning(0).Fasade(PressFas).Parts.Total.Airflow_m3ph(PresType, MonthToView) / 1.0E6)
            ' Leaving here skips everything below, so the base pressure, flow table, form factors
            ' and energy row keep the values the last pressure view wrote.
            Exit Sub
        End If
        Bastryck_Text.Text = Format(PressFas, "0.00")

        ' The pressure sums are already written to text boxes, so the arrays can be cleared and
        ' reused for the flow sums.
        For e = 1 To ALT(1).GEOMETRI.AntalVåningar
            PressTotal(e) = 0.0
        Next
        For n = 1 To 8
            PressColOneRow(n) = 0.0
            PressBottom(n) = 0.0
        Next

        ' The flow table is drawn only for buildings of at most 10 floors, since rows 1 to 10 hold
        ' floors and row 11 holds the totals.
        If ALT(1).GEOMETRI.AntalVåningar <= 10 Then
            For e = ALT(1).GEOMETRI.AntalVåningar To 1 Step -1
                TotalFlowVåning = 0.0
                m = ALT(1).GEOMETRI.AntalVåningar - e + 1
                ' With a single floor, Case 1 matches first, so that floor is labelled as the
                ' bottom floor.
                Select Case e
                    Case 1
                        GetLabel(m).Text = "Vån. " & e & " Bottenvåning"
                    Case ALT(1).GEOMETRI.AntalVåningar
                        GetLabel(m).Text = "Vån. " & e & " Toppenvåning"
                    Case Else
                        GetLabel(m).Text = "Våning " & e
                End Select
                ShowAndHideRow(m, True, ColMax)
                For n = 1 To 4
                    ' Each facade reports an in-flow and an out-flow. When the in-flow is zero,
                    ' the out-flow is used negated, so air entering counts as positive and air
                    ' leaving as negative. For example, in-flow 0 and out-flow 2500 give -2.5
                    ' after dividing by 1000.
                    Flow = ALT(1).GEOMETRI.Våning(e).Fasade(n + 1).LeakFlow_In_m3ph(PresType, MonthToView) / 1000.0
                    PN = ALT(1).GEOMETRI.Våning(e).Fasade(n + 1).LeakFlow_Out_m3ph(PresType, MonthToView) / 1000.0
                    If Flow = 0 Then Flow = -PN
                    PressTotal(e) += Flow
                    PressColOneRow(n) += Flow
                    ' Values below 0.1 in magnitude get five decimals, so small flows don't show
                    ' as 0.00.
                    If Math.Abs(Flow) < 0.1 Then
                        GetTextBox(m, n).Text = Format(Flow, "0.00000")
                    Else
                        GetTextBox(m, n).Text = Format(Flow, "0.00")
                    End If
                    PressBottom(n + 1) += ALT(1).GEOMETRI.Våning(e).Fasade(n + 1).WindPressure(PresType, MonthToView)
                Next
                ' This cell gets the running fan total on every floor, and it is written again
                ' with the final sum after the loop.
                GetTextBox(11, 6).Text = Format(TotalFlow, "0.00")
                ' The roof leak flow and roof wind pressure belong only to the top floor, and
                ' lower floors show 0 in those columns.
                If e = ALT(1).GEOMETRI.AntalVåningar Then
                    Flow = ALT(1).GEOMETRI.Våning(e).Fasade(1).LeakFlow_In_m3ph(PresType, MonthToView) / 1000.0
                    PN = ALT(1).GEOMETRI.Våning(e).Fasade(1).LeakFlow_Out_m3ph(PresType, MonthToView) / 1000.0
                    If Flow = 0 Then Flow = -PN
                    PressTotal(e) += Flow
                    PressColOneRow(5) += Flow
                    If Math.Abs(Flow) < 0.1 Then
                        GetTextBox(m, 5).Text = Format(Flow, "0.00000")
                    Else
                        GetTextBox(m, 5).Text = Format(Flow, "0.00")
                    End If
                    PW = ALT(1).GEOMETRI.Våning(e).Fasade(1).WindPressure(PresType, MonthToView)
                    PressBottom(1) += PW
                    GetTextBox(m, 12).Text = Format(PW, "0.00")
                Else
                    GetTextBox(m, 5).Text = "0"
                    GetTextBox(m, 12).Text = "0"
                End If
                GetTextBox(m, 15).Text = ALT(1).GEOMETRI.ItterationString(PresType, MonthToView)
                ' The fan flow is picked by the month's FasIndex, held in RowMax. It is added both
                ' to the building total and to the floor's net flow shown in column 7.
                Flow = ALT(1).GEOMETRI.Våning(e).Fan_Flow_Data(RowMax)
                TotalFlow += Flow
                PressTotal(e) += Flow
                PressColOneRow(7) += PressTotal(e)
                GetTextBox(m, 6).Text = Format(Flow, "0.00")
                GetTextBox(m, 7).Text = Format(PressTotal(e), "0.00")
            Next

            ' Rows for existing floors are shown, and rows from AntalVåningar + 1 up to 10 are
            ' hidden, so only real floors appear.
            For n = 1 To ALT(1).GEOMETRI.AntalVåningar
                ShowAndHideRow(n, True, ColMax)
            Next
            For n = ALT(1).GEOMETRI.AntalVåningar + 1 To 10
                ShowAndHideRow(n, False, ColMax)
            Next
            ' The total row is placed 30 pixels below the row of the last floor.
            RowMax = GetTextBox(ALT(1).GEOMETRI.AntalVåningar, 1).Top + 30
            GetLabel(11).Text = "Alla våningar"

            Dim Tot(2) As Double
            Tot(1) = 0.0
            Tot(2) = 0.0

            ' Column sums are split by sign. Positive sums plus the fan total give the value in
            ' row 11, column 7, while zero and negative sums go to Tot(2). For example, sums 3,
            ' -2, 1.5, -2.5 and 0 with fans 2 give 6.5.
            For n = 1 To 5
                If PressColOneRow(n) > 0.0 Then
                    Tot(1) += PressColOneRow(n)
                Else
                    Tot(2) += PressColOneRow(n)
                End If
                ' Column sums use a smaller threshold than floor cells, 0.001, before switching to
                ' five decimals.
                If Math.Abs(PressColOneRow(n)) < 0.001 Then
                    GetTextBox(11, n).Text = Format(PressColOneRow(n), "0.00000")
                Else
                    GetTextBox(11, n).Text = Format(PressColOneRow(n), "0.000")
                End If
            Next
            Tot(1) += TotalFlow
            GetTextBox(11, 6).Text = Format(TotalFlow, "0.00")
            GetTextBox(11, 7).Text = Format(Tot(1), "0.00")
            SetLocationOfRow(11, RowMax)

            ' These are the form factors of the bottom floor's facades. TextBox1 holds the roof
            ' (Fasade(1)), and TextBox5 down to TextBox2 hold Fasade(2) to Fasade(5).
            TextBox5.Text = Format(ALT(1).GEOMETRI.Våning(1).Fasade(2).Formfactor, "0.00")
            TextBox4.Text = Format(ALT(1).GEOMETRI.Våning(1).Fasade(3).Formfactor, "0.00")
            TextBox3.Text = Format(ALT(1).GEOMETRI.Våning(1).Fasade(4).Formfactor, "0.00")
            TextBox2.Text = Format(ALT(1).GEOMETRI.Våning(1).Fasade(5).Formfactor, "0.00")
            TextBox1.Text = Format(ALT(1).GEOMETRI.Våning(1).Fasade(1).Formfactor, "0.00")

            Dim CalMnt As Integer
            ' Climate data is indexed by the value from GetCalenderMonth, not by the schedule
            ' index in MonthToView.
            CalMnt = GetCalenderMonth(MonthToView)
            TextBox6.Text = Format(CLIMATE.MonthData(CalMnt).Windspeed, "0.00")
            Dim RowOffset As Integer
            ' Row 12 is placed 26 pixels below TextBox7_11 and is used for the energy value.
            RowOffset = TextBox7_11.Top + 26
            TextBox7_12.Top = RowOffset
            Month_Label_12.Top = RowOffset
            SortLabel_12.Top = RowOffset

            Dim PressIndex, CalMonth As Integer
            PressIndex = Pres_ComboBox.SelectedIndex + 1
            CalMonth = GetCalenderMonth(MonthToView)
            ' This uses the viewed schedule month and the chosen climate year. With 20 indoor, -5
            ' outdoor, density 1.3 and 4 read from TextBox7_11, the result is 25 × 1.3 × 4 = 130.
            TempPress = (ALT(1).SCHEDULE.MV(MonthToView).IndoorTemp - CLIMATE.MonthData(CalMonth).DrybulbTemp(PressIndex))
            ' The factor is whatever TextBox7_11 holds, parsed by DVal, and not the wind speed
            ' shown in TextBox6.
            WindSpeed = DVal(TextBox7_11.Text)
            CalenderYear = ((TempPress * CLIMATE.OutdoorAirDensity(PressIndex, CalMonth)) * WindSpeed)

            TextBox7_12.Text = Format(CalenderYear, "0.00")
            Month_Label_12.Text = "Energi"
            SortLabel_12.Text = "kW"

        End If

    End Sub


    ''' <summary>
    ''' Shows or hides one row. The label, text boxes 1 to colmax and both sort labels follow Show,
    ''' while columns above colmax up to 15 are hidden in either case.
    ''' </summary>
    Sub ShowAndHideRow(ByVal Row As Integer, ByVal Show As Boolean, ByVal colmax As Integer)
        Dim n As Integer

        GetLabel(Row).Visible = Show
        For n = 1 To colmax
            GetTextBox(Row, n).Visible = Show
        Next

        For n = colmax + 1 To 15
            GetTextBox(Row, n).Visible = False
        Next

        GetSortLabel(Row).Visible = Show
        GetSortLabel_2(Row).Visible = Show
    End Sub

    ''' <summary>
    ''' Moves a row vertically by giving the label, all 15 text boxes and the first sort label the
    ''' same Top. The second sort label is not moved.
    ''' </summary>
    Sub SetLocationOfRow(ByVal Row As Integer, ByVal Location As Integer)
        Dim n As Integer

        GetLabel(Row).Top = Location
        For n = 1 To 15
            GetTextBox(Row, n).Top = Location
        Next

        GetSortLabel(Row).Top = Location
    End Sub

    ''' <summary>
    ''' Maps a row number from 1 to 11 to its designer label. Any other value shows a message box
    ''' and returns Nothing, so the caller's next property access on the result throws a
    ''' NullReferenceException.
    ''' </summary>
    Function GetLabel(ByVal Months As Integer) As Label
        Select Case Months
            Case 1
                Return Month_Label_01
            Case 2
                Return Month_Label_02
            Case 3
                Return Month_Label_03
            Case 4
                Return Month_Label_04
            Case 5
                Return Month_Label_05
            Case 6
                Return Month_Label_06
            Case 7
                Return Month_Label_07
            Case 8
                Return Month_Label_08
            Case 9
                Return Month_Label_09
            Case 10
                Return Month_Label_10
            Case 11
                Return Month_Label_11
            Case Else
                MsgBox("Error in geting label! Mån=" & Months)
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Uses the same row mapping and the same error path for the unit labels at the end of each
    ''' row.
    ''' </summary>
    Function GetSortLabel(ByVal Months As Integer) As Label
        Select Case Months
            Case 1
                Return SortLabel_1
            Case 2
                Return SortLabel_2
            Case 3
                Return SortLabel_3
            Case 4
                Return SortLabel_4
            Case 5
                Return SortLabel_5
            Case 6
                Return SortLabel_6
            Case 7
                Return SortLabel_7
            Case 8
                Return SortLabel_8
            Case 9
                Return SortLabel_9
            Case 10
                Return SortLabel_10
            Case 11
                Return SortLabel_11
            Case Else
                MsgBox("Error in geting label! Mån=" & Months)
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Uses the same mapping for the second set of sort labels, which ShowAndHideRow toggles but
    ''' SetLocationOfRow leaves in place.
    ''' </summary>
    Function GetSortLabel_2(ByVal Months As Integer) As Label
        Select Case Months
            Case 1
                Return SortLabel_2_1
            Case 2
                Return SortLabel_2_2
            Case 3
                Return SortLabel_2_3
            Case 4
                Return SortLabel_2_4
            Case 5
                Return SortLabel_2_5
            Case 6
                Return SortLabel_2_6
            Case 7
                Return SortLabel_2_7
            Case 8
                Return SortLabel_2_8
            Case 9
                Return SortLabel_2_9
            Case 10
                Return SortLabel_2_10
            Case 11
                Return SortLabel_2_11
            Case Else
                MsgBox("Error in geting label! Mån=" & Months)
                Return Nothing
        End Select
    End Function


End Class
