' Handles the machine-park form's grid, commit and month-editor logic, with MyMPA as the working
' copy of the park being edited. GetTextBox and GetFasTextBox turn numeric positions into the
' designer's text boxes, so loops can read and write the grid and the three phase rows. A
' Data_Button opens the month panel through RespondOnMonthButton, which sets Maskin and fills the
' EditData buffer. The year combo then pages that buffer twelve months at a time through the phase
' boxes, and the panel's OK writes the buffer back into MyMPA. The form's OK copies MyMPA into
' ALT(1) and recalculates; Save and Load move a park block built from or drawn onto the grid.
Partial Public Class MashinePark_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row is the phase (1–3) and Col is the month slot (1–12), combined as Col*10+Row; for example
    ''' Row 2, Col 5 gives 52 and returns Fas2_TextBox_5. Row 0 and any key not in the table return
    ''' Nothing, and callers read .Text directly, so they must stay inside those ranges.
    ''' </summary>
    Private Function GetFasTextBox(Row As Integer, Col As Integer) As TextBox
        If Row = 0 Then
            Return Nothing
        Else
            Select Case Col * 10 + Row
                Case 11 : Return Fas1_TextBox_1
                Case 21 : Return Fas1_TextBox_2
                Case 31 : Return Fas1_TextBox_3
                Case 41 : Return Fas1_TextBox_4
                Case 51 : Return Fas1_TextBox_5
                Case 61 : Return Fas1_TextBox_6
                Case 71 : Return Fas1_TextBox_7
                Case 81 : Return Fas1_TextBox_8
                Case 91 : Return Fas1_TextBox_9
                Case 101 : Return Fas1_TextBox_10
                Case 111 : Return Fas1_TextBox_11
                Case 121 : Return Fas1_TextBox_12

                Case 12 : Return Fas2_TextBox_1
                Case 22 : Return Fas2_TextBox_2
                Case 32 : Return Fas2_TextBox_3
                Case 42 : Return Fas2_TextBox_4
                Case 52 : Return Fas2_TextBox_5
                Case 62 : Return Fas2_TextBox_6
                Case 72 : Return Fas2_TextBox_7
                Case 82 : Return Fas2_TextBox_8
                Case 92 : Return Fas2_TextBox_9
                Case 102 : Return Fas2_TextBox_10
                Case 112 : Return Fas2_TextBox_11
                Case 122 : Return Fas2_TextBox_12

                Case 13 : Return Fas3_TextBox_1
                Case 23 : Return Fas3_TextBox_2
                Case 33 : Return Fas3_TextBox_3
                Case 43 : Return Fas3_TextBox_4
                Case 53 : Return Fas3_TextBox_5
                Case 63 : Return Fas3_TextBox_6
                Case 73 : Return Fas3_TextBox_7
                Case 83 : Return Fas3_TextBox_8
                Case 93 : Return Fas3_TextBox_9
                Case 103 : Return Fas3_TextBox_10
                Case 113 : Return Fas3_TextBox_11
                Case 123 : Return Fas3_TextBox_12
                Case Else : Return Nothing
            End Select
        End If
    End Function
    ''' <summary>
    ''' Row is the data field and Col the machine column (1–8), keyed as Row*10+Col; for example
    ''' GetTextBox(12, 3) gives 123 and returns Data_3_TextBox_12. The table has no row 5, so keys
    ''' 51–58 return Nothing; Button_Save_Click reads that row's value from GetCB instead. Row 0 and
    ''' unlisted keys also return Nothing.
    ''' </summary>
    Private Function GetTextBox(Row As Integer, Col As Integer) As TextBox
        If Row = 0 Then
            Return Nothing
        Else
            Select Case Row * 10 + Col
                Case 11 : Return Data_1_TextBox_1
                Case 12 : Return Data_2_TextBox_1
                Case 13 : Return Data_3_TextBox_1
                Case 14 : Return Data_4_TextBox_1
                Case 15 : Return Data_5_TextBox_1
                Case 16 : Return Data_6_TextBox_1
                Case 17 : Return Data_7_TextBox_1
                Case 18 : Return Data_8_TextBox_1


                Case 21 : Return Data_1_TextBox_2
                Case 22 : Return Data_2_TextBox_2
                Case 23 : Return Data_3_TextBox_2
                Case 24 : Return Data_4_TextBox_2
                Case 25 : Return Data_5_TextBox_2
                Case 26 : Return Data_6_TextBox_2
                Case 27 : Return Data_7_TextBox_2
                Case 28 : Return Data_8_TextBox_2

                Case 31 : Return Data_1_TextBox_3
                Case 32 : Return Data_2_TextBox_3
                Case 33 : Return Data_3_TextBox_3
                Case 34 : Return Data_4_TextBox_3
                Case 35 : Return Data_5_TextBox_3
                Case 36 : Return Data_6_TextBox_3
                Case 37 : Return Data_7_TextBox_3
                Case 38 : Return Data_8_TextBox_3

                Case 41 : Return Data_1_TextBox_4
                Case 42 : Return Data_2_TextBox_4
                Case 43 : Return Data_3_TextBox_4
                Case 44 : Return Data_4_TextBox_4
                Case 45 : Return Data_5_TextBox_4
                Case 46 : Return Data_6_TextBox_4
                Case 47 : Return Data_7_TextBox_4
                Case 48 : Return Data_8_TextBox_4

                Case 61 : Return Data_1_TextBox_6
                Case 62 : Return Data_2_TextBox_6
                Case 63 : Return Data_3_TextBox_6
                Case 64 : Return Data_4_TextBox_6
                Case 65 : Return Data_5_TextBox_6
                Case 66 : Return Data_6_TextBox_6
                Case 67 : Return Data_7_TextBox_6
                Case 68 : Return Data_8_TextBox_6

                Case 71 : Return Data_1_TextBox_7
                Case 72 : Return Data_2_TextBox_7
                Case 73 : Return Data_3_TextBox_7
                Case 74 : Return Data_4_TextBox_7
                Case 75 : Return Data_5_TextBox_7
                Case 76 : Return Data_6_TextBox_7
                Case 77 : Return Data_7_TextBox_7
                Case 78 : Return Data_8_TextBox_7

                Case 81 : Return Data_1_TextBox_8
                Case 82 : Return Data_2_TextBox_8
                Case 83 : Return Data_3_TextBox_8
                Case 84 : Return Data_4_TextBox_8
                Case 85 : Return Data_5_TextBox_8
                Case 86 : Return Data_6_TextBox_8
                Case 87 : Return Data_7_TextBox_8
                Case 88 : Return Data_8_TextBox_8

                Case 91 : Return Data_1_TextBox_9
                Case 92 : Return Data_2_TextBox_9
                Case 93 : Return Data_3_TextBox_9
                Case 94 : Return Data_4_TextBox_9
                Case 95 : Return Data_5_TextBox_9
                Case 96 : Return Data_6_TextBox_9
                Case 97 : Return Data_7_TextBox_9
                Case 98 : Return Data_8_TextBox_9

                Case 101 : Return Data_1_TextBox_10
                Case 102 : Return Data_2_TextBox_10
                Case 103 : Return Data_3_TextBox_10
                Case 104 : Return Data_4_TextBox_10
                Case 105 : Return Data_5_TextBox_10
                Case 106 : Return Data_6_TextBox_10
                Case 107 : Return Data_7_TextBox_10
                Case 108 : Return Data_8_TextBox_10

                Case 111 : Return Data_1_TextBox_11
                Case 112 : Return Data_2_TextBox_11
                Case 113 : Return Data_3_TextBox_11
                Case 114 : Return Data_4_TextBox_11
                Case 115 : Return Data_5_TextBox_11
                Case 116 : Return Data_6_TextBox_11
                Case 117 : Return Data_7_TextBox_11
                Case 118 : Return Data_8_TextBox_11

                Case 121 : Return Data_1_TextBox_12
                Case 122 : Return Data_2_TextBox_12
                Case 123 : Return Data_3_TextBox_12
                Case 124 : Return Data_4_TextBox_12
                Case 125 : Return Data_5_TextBox_12
                Case 126 : Return Data_6_TextBox_12
                Case 127 : Return Data_7_TextBox_12
                Case 128 : Return Data_8_TextBox_12

                Case 131 : Return Data_1_TextBox_13
                Case 132 : Return Data_2_TextBox_13
                Case 133 : Return Data_3_TextBox_13
                Case 134 : Return Data_4_TextBox_13
                Case 135 : Return Data_5_TextBox_13
                Case 136 : Return Data_6_TextBox_13
                Case 137 : Return Data_7_TextBox_13
                Case 138 : Return Data_8_TextBox_13

                Case 141 : Return Data_1_TextBox_14
                Case 142 : Return Data_2_TextBox_14
                Case 143 : Return Data_3_TextBox_14
                Case 144 : Return Data_4_TextBox_14
                Case 145 : Return Data_5_TextBox_14
                Case 146 : Return Data_6_TextBox_14
                Case 147 : Return Data_7_TextBox_14
                Case 148 : Return Data_8_TextBox_14
                Case Else : Return Nothing
            End Select
        End If
    End Function

    Private Sub TextBox47_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The backup is taken before MyMPA is copied into ALT(1).
        If MultiBackup Then BackUpThis("Maskinpark")
        MyMPA.OkDate = Now()
        ' CopyOf runs before CalcAll, so the recalculation on ALT(1) works on the edited park.
        ALT(1).MASHINEPARK.CopyOf(MyMPA)
        ALT(1).CalcAll()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without copying MyMPA into ALT(1), so edits made on this form do not reach it by this
    ''' path.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ' Z is filled only from the grid controls and not from MyMPA, so the per-month values in
        ' MyMPA are not copied into it here.
        Dim Z As New Mashine_Park_Class(Nothing)
        ' The combo is zero-based, so index 0 means one machine and index 7 means eight; only
        ' those columns are read.
        Z.NrofMashines = NrOf_Mashine_ComboBox.SelectedIndex + 1

        For ix = 1 To Z.NrofMashines
            Z.Mashines(ix).Name = GetHeader(ix).Text
            Z.Mashines(ix).Id = GetTextBox(1, ix).Text
            ' Grid rows 2–4 hold the count per phase, which maps to Face(1) to Face(3).
            Z.Mashines(ix).Användande.Face(1).AntalPerFas = DVal(GetTextBox(2, ix).Text)
            Z.Mashines(ix).Användande.Face(2).AntalPerFas = DVal(GetTextBox(3, ix).Text)
            Z.Mashines(ix).Användande.Face(3).AntalPerFas = DVal(GetTextBox(4, ix).Text)

            ' Row 5 has no text box in GetTextBox, so the check box for that column supplies the
            ' value, passed through DVal.
            Z.Mashines(ix).Användande.TermostaticControl = DVal(GetCB(ix).Checked)
            Z.Mashines(ix).Bränsle.DriftPower_eletric = DVal(GetTextBox(6, ix).Text)
            Z.Mashines(ix).Bränsle.VärmePower_eletric = DVal(GetTextBox(7, ix).Text)
            Z.Mashines(ix).Bränsle.VärmePower_districtheat = DVal(GetTextBox(8, ix).Text)
            Z.Mashines(ix).Bränsle.VärmePower_oil = DVal(GetTextBox(9, ix).Text)
            Z.Mashines(ix).Bränsle.VärmePower_gas = DVal(GetTextBox(10, ix).Text)
            Z.Mashines(ix).Bränsle.VärmePower_other = DVal(GetTextBox(11, ix).Text)
            Z.Mashines(ix).Servicecost = DVal(GetTextBox(12, ix).Text)
            Z.Mashines(ix).Rentalcost = DVal(GetTextBox(13, ix).Text)

        Next
        SaveMyBlock(Z)

    End Sub


    Private Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click
        Dim Z As New Mashine_Park_Class(Nothing)
        ' Z is loaded and drawn but not assigned to MyMPA in this handler.
        LoadMyBlock(Z)
        DrawAll(Z)
        ' DoEvents lets pending paint and input messages run, so the redrawn controls appear
        ' before the handler returns.
        My.Application.DoEvents()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the month editor for machine column col. It stores col in Maskin, which the year
    ''' handler and MonthPanelOK_Button_Click use afterwards. It also copies every month of the
    ''' three phases from MyMPA into EditData, which is then edited in place until OK or Cancel.
    ''' </summary>
    Sub RespondOnMonthButton(col As Integer)
        ' LastEdit gives, per phase, the month that MonthPanelOK_Button_Click copies when the
        ' same-value flag is set; it starts at month 1.
        LastEdit(1) = 1
        LastEdit(2) = 1
        LastEdit(3) = 1
        Maskin = col
        Dim MashineName As String = GetHeader(col).Text
        MonthInputHeader_Label.Text = "Antal av " + MashineName + " som är igång under resp månad"
        Me.Width = 850
        ' Disabling Base_Panel keeps the grid from being edited while the month panel is open.
        Base_Panel.Enabled = False
        Sammatemp_CheckBox_1.Checked = MyMPA.Mashines(Maskin).Användande.Face(1).LikaVärdenAllaMånader
        Sammatemp_CheckBox_2.Checked = MyMPA.Mashines(Maskin).Användande.Face(2).LikaVärdenAllaMånader
        Sammatemp_CheckBox_3.Checked = MyMPA.Mashines(Maskin).Användande.Face(3).LikaVärdenAllaMånader

        For Manad = 1 To Max_Månad
            EditData(1, Manad) = MyMPA.Mashines(Maskin).Användande.Face(1).AntalPerMånadsvärden(Manad)
            EditData(2, Manad) = MyMPA.Mashines(Maskin).Användande.Face(2).AntalPerMånadsvärden(Manad)
            EditData(3, Manad) = MyMPA.Mashines(Maskin).Användande.Face(3).AntalPerMånadsvärden(Manad)
        Next
        ' Items.Clear resets SelectedIndex to -1, so setting it to 0 below always raises
        ' SelectedIndexChanged.
        ViaÅr_ComboBox.Items.Clear()
        For ix = 1 To Max_År
            ViaÅr_ComboBox.Items.Add("År " & ix)
        Next
        ' LastEditData is set to 0 before SelectedIndex becomes 0. The handler then sees no change
        ' of year and does not copy the boxes, which still show the previous machine, into
        ' EditData. Instead it fills them with year 1 of this machine.
        LastEditData = 0
        ViaÅr_ComboBox.SelectedIndex = 0
        MontInput_Panel.BringToFront()
        MontInput_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Pages EditData through the twelve month boxes of each phase. It first saves the boxes into
    ''' the old year's slice, because Start_Månad still points there, and then loads the newly
    ''' selected year.
    ''' </summary>
    Private Sub ViaÅr_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ViaÅr_ComboBox.SelectedIndexChanged

        ' Same index as the last page means the boxes were just loaded for this year and are not
        ' copied back.
        If ViaÅr_ComboBox.SelectedIndex = LastEditData Then

        Else
            For Månad = 1 To 12
                EditData(1, Start_Månad + Månad) = GetFasTextBox(1, Månad).Text
                EditData(2, Start_Månad + Månad) = GetFasTextBox(2, Månad).Text
                EditData(3, Start_Månad + Månad) = GetFasTextBox(3, Månad).Text
            Next
        End If
        ' Year index i covers months i*12+1 to i*12+12; for example index 2 (År 3) gives
        ' Start_Månad 24, so months 25–36 are shown, and Stop_Månad is 36.
        Start_Månad = ViaÅr_ComboBox.SelectedIndex * 12
        Stop_Månad = (ViaÅr_ComboBox.SelectedIndex + 1) * 12
        For Månad = 1 To 12
            GetFasTextBox(1, Månad).Text = EditData(1, Start_Månad + Månad)
            GetFasTextBox(2, Månad).Text = EditData(2, Start_Månad + Månad)
            GetFasTextBox(3, Månad).Text = EditData(3, Start_Månad + Månad)
        Next
        ' Recorded so the next change knows which year slice the boxes belong to.
        LastEditData = ViaÅr_ComboBox.SelectedIndex
        ' Redraws the preview from the unsaved EditData buffer for the selected year, counted from
        ' 1.
        DrawAParkYear(Set_PictureBox, Maskin, EditData, True, ViaÅr_ComboBox.SelectedIndex + 1)

    End Sub

    ''' <summary>
    ''' Closes the month panel without writing EditData into MyMPA and re-enables the grid;
    ''' MonthPanelOK_Button_Click also ends by calling this.
    ''' </summary>
    Private Sub MonthPanelCancel_Button_Click(sender As Object, e As EventArgs) Handles MonthPanelCancel_Button.Click
        dreft()
        Base_Panel.Enabled = True
        MontInput_Panel.Visible = False
    End Sub

    Private Sub MonthPanelOK_Button_Click(sender As Object, e As EventArgs) Handles MonthPanelOK_Button.Click
        MyMPA.Mashines(Maskin).Användande.Face(1).LikaVärdenAllaMånader = Sammatemp_CheckBox_1.Checked
        MyMPA.Mashines(Maskin).Användande.Face(2).LikaVärdenAllaMånader = Sammatemp_CheckBox_2.Checked
        MyMPA.Mashines(Maskin).Användande.Face(3).LikaVärdenAllaMånader = Sammatemp_CheckBox_3.Checked
        ' For each phase marked as having the same value in all months, the months are checked
        ' against month 1. If any differs, the value at month LastEdit(phase) is written into
        ' months 2 to Max_Månad. For example, with LastEdit still 1 as set on opening, month 1's
        ' value is copied to every later month.
        For temp_Iy = 1 To 3
            If MyMPA.Mashines(Maskin).Användande.Face(temp_Iy).LikaVärdenAllaMånader Then
                Dim RetVal As String = EditData(temp_Iy, 1)
                Dim LikaDeltaVärden As Boolean = False
                For Iy = 2 To Max_Månad
                    If RetVal <> EditData(temp_Iy, Iy) Then
                        LikaDeltaVärden = True
                        Exit For
                    End If
                Next
                If LikaDeltaVärden Then
                    RetVal = EditData(temp_Iy, LastEdit(temp_Iy))
                    For Iy = 2 To Max_Månad
                        EditData(temp_Iy, Iy) = RetVal
                    Next
                End If
            End If
        Next

        ' The whole buffer is converted with NumVal and written into MyMPA for this machine only,
        ' across all Max_Månad months and all three phases.
        For Iy = 1 To 3
            For Manad = 1 To Max_Månad
                MyMPA.Mashines(Maskin).Användande.Face(Iy).AntalPerMånadsvärden(Manad) = NumVal(EditData(Iy, Manad))
            Next
        Next

        ' Every machine's picture is redrawn from MyMPA data, passing Nothing as the buffer and 0
        ' as the year.
        For MaskinNr = 1 To NrOfMashine
            DrawAParkYear(GetDataPicture(MaskinNr), MaskinNr, Nothing, True, 0)
        Next
        ' Reuses the cancel handler to run dreft, re-enable the grid and hide the panel after the
        ' values are stored.
        MonthPanelCancel_Button_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each Data_Button_N opens the month editor for machine column N, from 1 to 8.
    ''' </summary>
    Private Sub Data_Button_1_Click_1(sender As Object, e As EventArgs) Handles Data_Button_1.Click
        RespondOnMonthButton(1)
    End Sub
    Private Sub Data_Button_2_Click_1(sender As Object, e As EventArgs) Handles Data_Button_2.Click
        RespondOnMonthButton(2)
    End Sub
    Private Sub Data_Button_3_Click_1(sender As Object, e As EventArgs) Handles Data_Button_3.Click
        RespondOnMonthButton(3)

    End Sub
    Private Sub Data_Button_4_Click_1(sender As Object, e As EventArgs) Handles Data_Button_4.Click
        RespondOnMonthButton(4)
    End Sub
    Private Sub Data_Button_5_Click_1(sender As Object, e As EventArgs) Handles Data_Button_5.Click
        RespondOnMonthButton(5)
    End Sub

    Private Sub Data_Button_6_Click_1(sender As Object, e As EventArgs) Handles Data_Button_6.Click
        RespondOnMonthButton(6)
    End Sub

    Private Sub Data_Button_7_Click_1(sender As Object, e As EventArgs) Handles Data_Button_7.Click
        RespondOnMonthButton(7)
    End Sub

    Private Sub Data_Button_8_Click_1(sender As Object, e As EventArgs) Handles Data_Button_8.Click
        RespondOnMonthButton(8)
    End Sub

End Class
