' Draws one machine's monthly per-phase values as a bar chart into a PictureBox, and pushes edits
' from the form's controls into the shared model MyMPA. Each of the 36 phase/month text boxes
' calls SetMonthValue. SetMonthValue stores the text in EditData at the month offset by
' Start_Månad, may copy it to every month of that row, and then redraws the chart from EditData
' through DrawAParkYear. The three "same value" check boxes fill and hide the month boxes of their
' row, and read LastEdit, which SetMonthValue keeps up to date. Machine check boxes and data text
' boxes write straight into MyMPA.Mashines, some only once Ready is True.
Partial Public Class MashinePark_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders into a fresh bitmap the size of PB and swaps it in as PB.Image, but only when the
    ''' machine's AnvändMånadsvärden is set. A non-Nothing DataArr replaces the model's stored
    ''' values with parsed strings. SyncData = False fills every bar. ShowOneYear &gt; 0 grays out
    ''' every year but that one.
    ''' </summary>
    Sub DrawAParkYear(PB As PictureBox, Maskin As Integer, Optional DataArr(,) As String = Nothing, Optional SyncData As Boolean = True, Optional ShowOneYear As Integer = 0)
        ' When the machine does not use monthly values, PB keeps its current image and only the
        ' DoEvents call at the end runs.
        If MyMPA.Mashines(Maskin).Användande.AnvändMånadsvärden Then

            Dim aDbl As Double
            Dim Index As Integer

            ' Columns use Index = m + (a - 1) * 12, a 1-based running month, so year 2 month 3 is
            ' column 15. Row 0 and column 0 stay unused. With 500 columns, Max_År can be at most
            ' 41 (41 * 12 = 492; 42 * 12 = 504).
            Dim DblData(3, 500) As Double
            ' Without DataArr the bars show the values stored on the machine's three Face entries.
            If DataArr Is Nothing Then
                For f As Integer = 1 To 3
                    For a As Integer = 1 To Max_År
                        For m As Integer = 1 To 12
                            Index = m + (a - 1) * 12
                            aDbl = MyMPA.Mashines(Maskin).Användande.Face(f).AntalPerMånadsvärden(Index)
                            DblData(f, Index) = aDbl
                        Next
                    Next
                Next
            Else
                ' DataArr must hold rows 1 to 3 and columns up to Max_År * 12. Each cell goes
                ' through NumVal, so SetMonthValue can chart the text just typed before it is
                ' saved to the model.
                For f As Integer = 1 To 3
                    For a As Integer = 1 To Max_År
                        For m As Integer = 1 To 12
                            Index = m + (a - 1) * 12
                            DblData(f, Index) = NumVal(DataArr(f, Index))
                        Next
                    Next
                Next

            End If

            ' ActiveFase(f, Index) is True only where Faser(Index) equals f, so at most one phase
            ' is active in any month. It later decides between a filled and an outlined bar.
            Dim ActiveFase(3, 500) As Boolean
            For f As Integer = 1 To 3
                For a As Integer = 1 To Max_År
                    For m As Integer = 1 To 12
                        Index = m + (a - 1) * 12
                        ActiveFase(f, Index) = (Faser(Index) = f)
                    Next
                Next
            Next

            ' All drawing happens off-screen on bmp, and PB only receives the finished image at
            ' the end.
            Dim bmp As New Bitmap(PB.Width, PB.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            Dim r As Rectangle
            r.X = 0
            r.Y = 0
            r.Height = PB.Height
            r.Width = PB.Width
            g.FillRectangle(Brushes.White, r)


            ' Splits the width into Max_År equal year bands. For example, with a width of 600,
            ' Max_År = 2 and ShowOneYear = 2, the band from x = 0 to 300 turns gray and the band
            ' from 300 to 600 stays white. A single-year chart is never shaded.
            If ShowOneYear > 0 And Max_År > 1 Then
                For å As Integer = 1 To Max_År
                    If å = ShowOneYear Then
                        r.X = CInt((å - 1) * PB.Width / Max_År)
                        r.Y = 0
                        r.Height = PB.Height
                        r.Width = CInt(PB.Width / Max_År)

                        g.FillRectangle(Brushes.White, r)
                    Else
                        r.X = CInt((å - 1) * PB.Width / Max_År)
                        r.Y = 0
                        r.Height = PB.Height
                        r.Width = CInt(PB.Width / Max_År)

                        g.FillRectangle(Brushes.Gray, r)
                    End If
                Next
            End If

            ' Each month slot is split into 300 units, and each phase bar takes 100 of them. With
            ' a width of 600 and Max_Månad = 24, a month is 25 px and one unit is about 0.083 px.
            Dim Per_Månad As Double = PB.Width / 300 / Max_Månad

            Dim p0 As Point
            p0.Y = 0
            Dim p1 As Point
            p1.Y = PB.Height

            ' Max starts at -99, so any value above that replaces it. This one pass both finds the
            ' largest of the three rows and draws the grid, which keeps the grid lines beneath the
            ' bars drawn afterwards.
            Dim Max As Single = -99
            For å As Integer = 1 To Max_År
                For m As Integer = 1 To 12
                    Index = m + (å - 1) * 12
                    If DblData(1, Index) > Max Then Max = DblData(1, Index)
                    If DblData(2, Index) > Max Then Max = DblData(2, Index)
                    If DblData(3, Index) > Max Then Max = DblData(3, Index)

                    ' The line sits on the right edge of month Index: Index * Width / Max_Månad.
                    ' With a width of 600 and Max_Månad = 24, month 3 gets its line at x = 75.
                    p0.X = CInt(Index * PB.Width / Max_Månad)
                    p1.X = p0.X
                    ' Only the first five year boundaries (months 12 to 60) get the darker gray.
                    ' Later year ends are drawn light gray like ordinary months.
                    If Index = 12 Or Index = 12 * 2 Or Index = 12 * 3 Or Index = 12 * 4 Or Index = 12 * 5 Then
                        g.DrawLine(Pens.Gray, p0, p1)
                    Else
                        g.DrawLine(Pens.LightGray, p0, p1)
                    End If
                Next
            Next

            ' Scaling up by 1.2 leaves headroom, so the tallest bar reaches about 83% of the
            ' height. When every value is 0 or negative, Max stays at or below 0 and no bars are
            ' drawn, which also keeps the division in Per_Max away from zero.
            Max *= 1.2 : If Max > 0 Then


                ' Pixels per value unit. With a height of 120 and a data maximum of 10, Max
                ' becomes 12 and Per_Max becomes 10, so a value of 10 gives a bar 100 px tall that
                ' starts at Y = 20.
                Dim Per_Max As Single = PB.Height / Max

                For å As Integer = 1 To Max_År
                    For m As Integer = 1 To 12
                        Index = m + (å - 1) * 12


                        ' The phase 1 (red) bar takes the left third of the month slot. For month
                        ' 3 at a width of 600 and Max_Månad = 24, X = 0.083 * 600 = 50 and the
                        ' width is 8.
                        r.X = CInt(Per_Månad * ((Index - 1) * 300))
                        r.Y = CInt(PB.Height - Per_Max * DblData(1, Index))
                        r.Height = CInt(Per_Max * DblData(1, Index))
                        r.Width = CInt(Per_Månad * 100)

                        ' Bars are filled when syncing is off or this phase is the active one that
                        ' month. Inactive phases are drawn only as outlines, so the schedule can
                        ' be read from the chart.
                        If SyncData = False Or ActiveFase(1, Index) Then g.FillRectangle(Brushes.Red, r) Else g.DrawRectangle(Pens.Red, r)

                        ' The phase 2 (green) bar takes the middle third of the slot, 100 units
                        ' in. For month 3 in the example, X rounds to 58.
                        r.X = CInt(Per_Månad * ((Index - 1) * 300 + 100))
                        r.Y = CInt(PB.Height - Per_Max * DblData(2, Index))
                        r.Height = CInt(Per_Max * DblData(2, Index))
                        r.Width = CInt(Per_Månad * 100)
                        If SyncData = False Or ActiveFase(2, Index) Then g.FillRectangle(Brushes.Green, r) Else g.DrawRectangle(Pens.Green, r)

                        ' The phase 3 (blue) bar takes the right third, 200 units in. For month 3
                        ' in the example, X rounds to 67, which ends at the grid line at 75.
                        r.X = CInt(Per_Månad * ((Index - 1) * 300 + 200))
                        r.Y = CInt(PB.Height - Per_Max * DblData(3, Index))
                        r.Height = CInt(Per_Max * DblData(3, Index))
                        r.Width = CInt(Per_Månad * 100)
                        If SyncData = False Or ActiveFase(3, Index) Then g.FillRectangle(Brushes.Blue, r) Else g.DrawRectangle(Pens.Blue, r)


                    Next
                Next

            End If

            ' Schedule bars along the top edge (y = 2, 4 px thick) run from the left edge of month
            ' Start to the right edge of month Stopp. With Start = 3, Stopp = 5, a width of 600
            ' and Max_Månad = 24, the bar runs from x = 50 to 125. They always come from ALT(1),
            ' whatever Maskin is passed.
            Dim RPen As New Pen(Brushes.Red, 4)

            p0.X = CInt((ALT(1).SCHEDULE.Face(1).Start - 1) * PB.Width / Max_Månad)
            p0.Y = 2

            p1.X = CInt(ALT(1).SCHEDULE.Face(1).Stopp * PB.Width / Max_Månad)
            p1.Y = 2

            g.DrawLine(RPen, p0, p1)



            ' Green schedule bar for phase 2, matching the colour of the phase 2 bars.
            Dim GPen As New Pen(Brushes.Green, 4)

            p0.X = CInt((ALT(1).SCHEDULE.Face(2).Start - 1) * PB.Width / Max_Månad)
            p0.Y = 2

            p1.X = CInt(ALT(1).SCHEDULE.Face(2).Stopp * PB.Width / Max_Månad)
            p1.Y = 2

            g.DrawLine(GPen, p0, p1)

            ' Blue schedule bar for phase 3, matching the colour of the phase 3 bars.
            Dim BPen As New Pen(Brushes.Blue, 4)

            p0.X = CInt((ALT(1).SCHEDULE.Face(3).Start - 1) * PB.Width / Max_Månad)
            p0.Y = 2

            p1.X = CInt(ALT(1).SCHEDULE.Face(3).Stopp * PB.Width / Max_Månad)
            p1.Y = 2

            g.DrawLine(BPen, p0, p1)
            ' The pens and the Graphics are released before the bitmap is handed over. bmp itself
            ' is not disposed because PB now displays it.
            RPen.Dispose() : GPen.Dispose() : BPen.Dispose()
            g.Dispose()

            ' The old image is disposed only after PB has switched to bmp, so PB never points at a
            ' disposed image.
            Dim OldImage As Image = PB.Image
            PB.Image = bmp
            If OldImage IsNot Nothing Then OldImage.Dispose()

        End If
        ' Runs whether or not a chart was drawn. It lets pending window messages, including PB's
        ' repaint, run before the caller continues, and any event handler can be re-entered during
        ' it.
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Row is the phase (1 to 3). Col is the text box column (1 to 12), relative to the window that
    ''' starts after Start_Månad.
    ''' </summary>
    Public Sub SetMonthValue(Row As Integer, Col As Integer, Text As String)
        ' LastEdit keeps, per row, the absolute month last typed into, and the Sammatemp handlers
        ' read it back. With Start_Månad = 12 and Col = 3, both LastEdit(Row) and the EditData
        ' column are 15.
        LastEdit(Row) = Col + Start_Månad
        EditData(Row, Col + Start_Månad) = Text

        ' While a row's same-value box is checked, the typed text overwrites every month 1 to
        ' Max_Månad of that row, including months outside the visible window.
        Select Case Row
            Case 1
                If Sammatemp_CheckBox_1.Checked Then
                    For Manad As Integer = 1 To Max_Månad
                        EditData(1, Manad) = Text
                    Next
                End If
            Case 2
                If Sammatemp_CheckBox_2.Checked Then
                    For Manad As Integer = 1 To Max_Månad
                        EditData(2, Manad) = Text
                    Next
                End If
            Case 3
                If Sammatemp_CheckBox_3.Checked Then
                    For Manad As Integer = 1 To Max_Månad
                        EditData(3, Manad) = Text
                    Next
                End If
        End Select
        ' Redraws from EditData, so unsaved edits show up at once. SyncData is omitted and stays
        ' True. ShowOneYear is SelectedIndex + 1, so with no year selected (-1) it is 0 and no
        ' year is grayed. The form's own Maskin picks the machine.
        DrawAParkYear(Set_PictureBox, Maskin, EditData,, ViaÅr_ComboBox.SelectedIndex + 1)
    End Sub
    ''' <summary>
    ''' Each Fas{phase}_TextBox_{column} handler passes its phase row and its column 1 to 12 to
    ''' SetMonthValue. This runs on every keystroke and on every programmatic Text change, and each
    ''' run redraws the chart.
    ''' </summary>
    Private Sub Fas1_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_1.TextChanged
        SetMonthValue(1, 1, Fas1_TextBox_1.Text)
    End Sub
    Private Sub Fas2_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_1.TextChanged
        SetMonthValue(2, 1, Fas2_TextBox_1.Text)
    End Sub
    Private Sub Fas3_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_1.TextChanged
        SetMonthValue(3, 1, Fas3_TextBox_1.Text)
    End Sub
    ''' <summary>
    ''' Column 2 handlers follow the same pattern. The column number is the only thing that changes
    ''' from box to box.
    ''' </summary>
    Private Sub Fas1_TextBox_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_2.TextChanged
        SetMonthValue(1, 2, Fas1_TextBox_2.Text)
    End Sub
    Private Sub Fas2_TextBox_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_2.TextChanged
        SetMonthValue(2, 2, Fas2_TextBox_2.Text)
    End Sub
    Private Sub Fas3_TextBox_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_2.TextChanged
        SetMonthValue(3, 2, Fas3_TextBox_2.Text)
    End Sub
    Private Sub Fas1_TextBox_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_3.TextChanged
        SetMonthValue(1, 3, Fas1_TextBox_3.Text)
    End Sub
    Private Sub Fas2_TextBox_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_3.TextChanged
        SetMonthValue(2, 3, Fas2_TextBox_3.Text)
    End Sub
    Private Sub Fas3_TextBox_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_3.TextChanged
        SetMonthValue(3, 3, Fas3_TextBox_3.Text)
    End Sub
    Private Sub Fas1_TextBox_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_4.TextChanged
        SetMonthValue(1, 4, Fas1_TextBox_4.Text)
    End Sub
    Private Sub Fas2_TextBox_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_4.TextChanged
        SetMonthValue(2, 4, Fas2_TextBox_4.Text)
    End Sub
    Private Sub Fas3_TextBox_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_4.TextChanged
        SetMonthValue(3, 4, Fas3_TextBox_4.Text)
    End Sub
    Private Sub Fas1_TextBox_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_5.TextChanged
        SetMonthValue(1, 5, Fas1_TextBox_5.Text)
    End Sub
    Private Sub Fas2_TextBox_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_5.TextChanged
        SetMonthValue(2, 5, Fas2_TextBox_5.Text)
    End Sub
    Private Sub Fas3_TextBox_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_5.TextChanged
        SetMonthValue(3, 5, Fas3_TextBox_5.Text)
    End Sub
    Private Sub Fas1_TextBox_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_6.TextChanged
        SetMonthValue(1, 6, Fas1_TextBox_6.Text)
    End Sub
    Private Sub Fas2_TextBox_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_6.TextChanged
        SetMonthValue(2, 6, Fas2_TextBox_6.Text)
    End Sub
    Private Sub Fas3_TextBox_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_6.TextChanged
        SetMonthValue(3, 6, Fas3_TextBox_6.Text)
    End Sub
    Private Sub Fas1_TextBox_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_7.TextChanged
        SetMonthValue(1, 7, Fas1_TextBox_7.Text)
    End Sub
    Private Sub Fas2_TextBox_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_7.TextChanged
        SetMonthValue(2, 7, Fas2_TextBox_7.Text)
    End Sub
    Private Sub Fas3_TextBox_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_7.TextChanged
        SetMonthValue(3, 7, Fas3_TextBox_7.Text)
    End Sub
    Private Sub Fas1_TextBox_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_8.TextChanged
        SetMonthValue(1, 8, Fas1_TextBox_8.Text)
    End Sub
    Private Sub Fas2_TextBox_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_8.TextChanged
        SetMonthValue(2, 8, Fas2_TextBox_8.Text)
    End Sub
    Private Sub Fas3_TextBox_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_8.TextChanged
        SetMonthValue(3, 8, Fas3_TextBox_8.Text)
    End Sub
    Private Sub Fas1_TextBox_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_9.TextChanged
        SetMonthValue(1, 9, Fas1_TextBox_9.Text)
    End Sub
    Private Sub Fas2_TextBox_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_9.TextChanged
        SetMonthValue(2, 9, Fas2_TextBox_9.Text)
    End Sub
    Private Sub Fas3_TextBox_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_9.TextChanged
        SetMonthValue(3, 9, Fas3_TextBox_9.Text)
    End Sub
    Private Sub Fas1_TextBox_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_10.TextChanged
        SetMonthValue(1, 10, Fas1_TextBox_10.Text)
    End Sub
    Private Sub Fas2_TextBox_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_10.TextChanged
        SetMonthValue(2, 10, Fas2_TextBox_10.Text)
    End Sub
    Private Sub Fas3_TextBox_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_10.TextChanged
        SetMonthValue(3, 10, Fas3_TextBox_10.Text)
    End Sub
    Private Sub Fas1_TextBox_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_11.TextChanged
        SetMonthValue(1, 11, Fas1_TextBox_11.Text)
    End Sub
    Private Sub Fas2_TextBox_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_11.TextChanged
        SetMonthValue(2, 11, Fas2_TextBox_11.Text)
    End Sub
    Private Sub Fas3_TextBox_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_11.TextChanged
        SetMonthValue(3, 11, Fas3_TextBox_11.Text)
    End Sub
    ''' <summary>
    ''' The last column (12) of each phase ends the set of 36 month boxes.
    ''' </summary>
    Private Sub Fas1_TextBox_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas1_TextBox_12.TextChanged
        SetMonthValue(1, 12, Fas1_TextBox_12.Text)
    End Sub
    Private Sub Fas2_TextBox_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas2_TextBox_12.TextChanged
        SetMonthValue(2, 12, Fas2_TextBox_12.Text)
    End Sub
    Private Sub Fas3_TextBox_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fas3_TextBox_12.TextChanged
        SetMonthValue(3, 12, Fas3_TextBox_12.Text)
    End Sub
    ''' <summary>
    ''' Shows the same hint on all three same-value boxes: checking one makes every month value of
    ''' that row equal whenever any box is typed in.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sammatemp_CheckBox_1.MouseHover
        ToolTip1.Show("Om denna är ikryssad blir alla månadsvärde samma när du skriver in ett värde i någon textbox", Sammatemp_CheckBox_1)
    End Sub
    Private Sub Sammatemp_CheckBox_2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sammatemp_CheckBox_2.MouseHover
        ToolTip1.Show("Om denna är ikryssad blir alla månadsvärde samma när du skriver in ett värde i någon textbox", Sammatemp_CheckBox_2)
    End Sub
    Private Sub Sammatemp_CheckBox_3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sammatemp_CheckBox_3.MouseHover
        ToolTip1.Show("Om denna är ikryssad blir alla månadsvärde samma när du skriver in ett värde i någon textbox", Sammatemp_CheckBox_3)
    End Sub
    ''' <summary>
    ''' The model is updated only when Ready is True, but dreft is called on every change, including
    ''' while Ready is False.
    ''' </summary>
    Private Sub CheckBox_M1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M1.CheckedChanged
        If Ready Then
            MyMPA.Mashines(1).Användande.explorevalue(CheckBox_M1.Checked)
        End If
        dreft()
    End Sub
    ''' <summary>
    ''' Machines 2 to 8 repeat the same pattern, each checkbox bound to its own Mashines index.
    ''' </summary>
    Private Sub CheckBox_M2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M2.CheckedChanged
        If Ready Then MyMPA.Mashines(2).Användande.explorevalue(CheckBox_M2.Checked)
        dreft()
    End Sub
    Private Sub CheckBox_M3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M3.CheckedChanged
        If Ready Then MyMPA.Mashines(3).Användande.explorevalue(CheckBox_M3.Checked)
        dreft()
    End Sub
    Private Sub CheckBox_M4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M4.CheckedChanged
        If Ready Then MyMPA.Mashines(4).Användande.explorevalue(CheckBox_M4.Checked)
        dreft()
    End Sub
    Private Sub CheckBox_M5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M5.CheckedChanged
        If Ready Then MyMPA.Mashines(5).Användande.explorevalue(CheckBox_M5.Checked)
        dreft()
    End Sub
    Private Sub CheckBox_M6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M6.CheckedChanged
        If Ready Then MyMPA.Mashines(6).Användande.explorevalue(CheckBox_M6.Checked)
        dreft()
    End Sub
    Private Sub CheckBox_M7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M7.CheckedChanged
        If Ready Then MyMPA.Mashines(7).Användande.explorevalue(CheckBox_M7.Checked)
        dreft()
    End Sub
    Private Sub CheckBox_M8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_M8.CheckedChanged
        If Ready Then MyMPA.Mashines(8).Användande.explorevalue(CheckBox_M8.Checked)
        dreft()
    End Sub
    ''' <summary>
    ''' On checking, column 1 gets back the row's last edited value, and columns 2 to 12 receive the
    ''' same text and are hidden. Setting a TextBox's Text raises TextChanged when the text changes.
    ''' For the Fas boxes, that runs SetMonthValue with the checkbox already checked, so the value
    ''' spreads over all months.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sammatemp_CheckBox_1.CheckedChanged
        If Sammatemp_CheckBox_1.Checked Then
            GetFasTextBox(1, 1).Text = EditData(1, LastEdit(1))
            For å As Integer = 2 To 12
                GetFasTextBox(1, å).Text = GetFasTextBox(1, 1).Text
                GetFasTextBox(1, å).Visible = False
            Next
        Else
            ' Unchecking only shows columns 2 to 12 again. EditData keeps the uniform values until
            ' they are edited.
            For å As Integer = 2 To 12
                GetFasTextBox(1, å).Visible = True
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as the phase 1 box, using row 2 of EditData and LastEdit.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sammatemp_CheckBox_2.CheckedChanged
        If Sammatemp_CheckBox_2.Checked Then
            GetFasTextBox(2, 1).Text = EditData(2, LastEdit(2))
            For å As Integer = 2 To 12
                GetFasTextBox(2, å).Text = GetFasTextBox(2, 1).Text
                GetFasTextBox(2, å).Visible = False
            Next
        Else
            For å As Integer = 2 To 12
                GetFasTextBox(2, å).Visible = True
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as the phase 1 box, using row 3 of EditData and LastEdit.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sammatemp_CheckBox_3.CheckedChanged
        If Sammatemp_CheckBox_3.Checked Then
            GetFasTextBox(3, 1).Text = EditData(3, LastEdit(3))
            For å As Integer = 2 To 12
                GetFasTextBox(3, å).Text = GetFasTextBox(3, 1).Text
                GetFasTextBox(3, å).Visible = False
            Next
        Else
            For å As Integer = 2 To 12
                GetFasTextBox(3, å).Visible = True
            Next
        End If
    End Sub
    ''' <summary>
    ''' The Id is stored as typed, and only once Ready is True, so filling the boxes before then
    ''' does not write back to the model.
    ''' </summary>
    Private Sub Data_1_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Ready Then MyMPA.Mashines(1).Id = Data_1_TextBox_1.Text
    End Sub
    Private Sub Data_1_TextBox_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Boxes 2, 3 and 4 map to phases 1, 2 and 3. Each stores the DVal result as that phase's
        ' AntalPerFas, guarded by Ready.
        If Ready Then MyMPA.Mashines(1).Användande.Face(1).AntalPerFas = DVal(Data_1_TextBox_2.Text)
    End Sub
    Private Sub Data_1_TextBox_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Ready Then MyMPA.Mashines(1).Användande.Face(2).AntalPerFas = DVal(Data_1_TextBox_3.Text)
    End Sub
    Private Sub Data_1_TextBox_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Ready Then MyMPA.Mashines(1).Användande.Face(3).AntalPerFas = DVal(Data_1_TextBox_4.Text)
    End Sub
    ''' <summary>
    ''' No Ready check here, so the flag is written even while Ready is False.
    ''' </summary>
    Private Sub CheckBox_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_1.CheckedChanged
        MyMPA.Mashines(1).Användande.TermostaticControl = CheckBox_1.Checked
    End Sub
    ''' <summary>
    ''' From box 6 onwards each value goes through DVal and is narrowed to Single with CSng, with no
    ''' Ready guard. Boxes 6 to 11 fill the Bränsle power fields.
    ''' </summary>
    Private Sub Data_1_TextBox_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Bränsle.DriftPower_eletric = CSng(DVal(Data_1_TextBox_6.Text))
    End Sub
    Private Sub Data_1_TextBox_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Bränsle.VärmePower_eletric = CSng(DVal(Data_1_TextBox_7.Text))
    End Sub
    Private Sub Data_1_TextBox_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Bränsle.VärmePower_districtheat = CSng(DVal(Data_1_TextBox_8.Text))
    End Sub
    Private Sub Data_1_TextBox_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Bränsle.VärmePower_oil = CSng(DVal(Data_1_TextBox_9.Text))
    End Sub
    Private Sub Data_1_TextBox_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Bränsle.VärmePower_gas = CSng(DVal(Data_1_TextBox_10.Text))
    End Sub
    Private Sub Data_1_TextBox_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Bränsle.VärmePower_other = CSng(DVal(Data_1_TextBox_11.Text))
    End Sub
    ''' <summary>
    ''' Boxes 12 and 13 hold the service and rental costs, stored on the machine itself rather than
    ''' on Bränsle.
    ''' </summary>
    Private Sub Data_1_TextBox_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Servicecost = CSng(DVal(Data_1_TextBox_12.Text))
    End Sub
    Private Sub Data_1_TextBox_13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(1).Rentalcost = CSng(DVal(Data_1_TextBox_13.Text))
    End Sub
    ''' <summary>
    ''' Box 14 stores Avfuktmängd the same way, without a Ready guard.
    ''' </summary>
    Private Sub Data_1_TextBox_14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_1_TextBox_14.TextChanged
        MyMPA.Mashines(1).Avfuktmängd = CSng(DVal(Data_1_TextBox_14.Text))
    End Sub
    ''' <summary>
    ''' Machine 2's handlers mirror machine 1's box for box, with index 2 in MyMPA.Mashines.
    ''' </summary>
    Private Sub Data_2_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Ready Then MyMPA.Mashines(2).Id = Data_2_TextBox_1.Text
    End Sub
    Private Sub Data_2_TextBox_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_2_TextBox_2.TextChanged
        If Ready Then MyMPA.Mashines(2).Användande.Face(1).AntalPerFas = DVal(Data_2_TextBox_2.Text)
    End Sub
    Private Sub Data_2_TextBox_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_2_TextBox_3.TextChanged
        If Ready Then MyMPA.Mashines(2).Användande.Face(2).AntalPerFas = DVal(Data_2_TextBox_3.Text)
    End Sub
    Private Sub Data_2_TextBox_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_2_TextBox_4.TextChanged
        If Ready Then MyMPA.Mashines(2).Användande.Face(3).AntalPerFas = DVal(Data_2_TextBox_4.Text)
    End Sub
    ''' <summary>
    ''' As with machine 1, TermostaticControl is written without checking Ready.
    ''' </summary>
    Private Sub CheckBox_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_2.CheckedChanged
        MyMPA.Mashines(2).Användande.TermostaticControl = CheckBox_2.Checked
    End Sub
    Private Sub Data_2_TextBox_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Bränsle.DriftPower_eletric = CSng(DVal(Data_2_TextBox_6.Text))
    End Sub
    Private Sub Data_2_TextBox_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Bränsle.VärmePower_eletric = CSng(DVal(Data_2_TextBox_7.Text))
    End Sub
    Private Sub Data_2_TextBox_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Bränsle.VärmePower_districtheat = CSng(DVal(Data_2_TextBox_8.Text))
    End Sub
    Private Sub Data_2_TextBox_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Bränsle.VärmePower_oil = CSng(DVal(Data_2_TextBox_9.Text))
    End Sub
    Private Sub Data_2_TextBox_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Bränsle.VärmePower_gas = CSng(DVal(Data_2_TextBox_10.Text))
    End Sub
    Private Sub Data_2_TextBox_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Bränsle.VärmePower_other = CSng(DVal(Data_2_TextBox_11.Text))
    End Sub
    Private Sub Data_2_TextBox_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Servicecost = CSng(DVal(Data_2_TextBox_12.Text))
    End Sub
    Private Sub Data_2_TextBox_13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(2).Rentalcost = CSng(DVal(Data_2_TextBox_13.Text))
    End Sub
    Private Sub Data_2_TextBox_14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_2_TextBox_14.TextChanged
        MyMPA.Mashines(2).Avfuktmängd = CSng(DVal(Data_2_TextBox_14.Text))
    End Sub
    ''' <summary>
    ''' Machine 3 repeats the same layout with index 3: Id and phase counts are Ready-guarded, and
    ''' the rest is written unconditionally.
    ''' </summary>
    Private Sub Data_3_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Ready Then MyMPA.Mashines(3).Id = Data_3_TextBox_1.Text
    End Sub
    Private Sub Data_3_TextBox_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_3_TextBox_2.TextChanged
        If Ready Then MyMPA.Mashines(3).Användande.Face(1).AntalPerFas = DVal(Data_3_TextBox_2.Text)
    End Sub
    Private Sub Data_3_TextBox_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_3_TextBox_3.TextChanged
        If Ready Then MyMPA.Mashines(3).Användande.Face(2).AntalPerFas = DVal(Data_3_TextBox_3.Text)
    End Sub
    Private Sub Data_3_TextBox_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_3_TextBox_4.TextChanged
        If Ready Then MyMPA.Mashines(3).Användande.Face(3).AntalPerFas = DVal(Data_3_TextBox_4.Text)
    End Sub
    ''' <summary>
    ''' Unguarded, like the other TermostaticControl handlers.
    ''' </summary>
    Private Sub CheckBox_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_3.CheckedChanged
        MyMPA.Mashines(3).Användande.TermostaticControl = CheckBox_3.Checked
    End Sub
    Private Sub Data_3_TextBox_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Bränsle.DriftPower_eletric = CSng(DVal(Data_3_TextBox_6.Text))
    End Sub
    Private Sub Data_3_TextBox_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Bränsle.VärmePower_eletric = CSng(DVal(Data_3_TextBox_7.Text))
    End Sub
    Private Sub Data_3_TextBox_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Bränsle.VärmePower_districtheat = CSng(DVal(Data_3_TextBox_8.Text))
    End Sub
    Private Sub Data_3_TextBox_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Bränsle.VärmePower_oil = CSng(DVal(Data_3_TextBox_9.Text))
    End Sub
    Private Sub Data_3_TextBox_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Bränsle.VärmePower_gas = CSng(DVal(Data_3_TextBox_10.Text))
    End Sub
    Private Sub Data_3_TextBox_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Bränsle.VärmePower_other = CSng(DVal(Data_3_TextBox_11.Text))
    End Sub
    Private Sub Data_3_TextBox_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Servicecost = CSng(DVal(Data_3_TextBox_12.Text))
    End Sub
    Private Sub Data_3_TextBox_13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyMPA.Mashines(3).Rentalcost = CSng(DVal(Data_3_TextBox_13.Text))
    End Sub
    Private Sub Data_3_TextBox_14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_3_TextBox_14.TextChanged
        MyMPA.Mashines(3).Avfuktmängd = CSng(DVal(Data_3_TextBox_14.Text))
    End Sub
    ''' <summary>
    ''' Machine 4's Id, guarded by Ready like the other Id boxes.
    ''' </summary>
    Private Sub Data_4_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_4_TextBox_1.TextChanged
        If Ready Then MyMPA.Mashines(4).Id = Data_4_TextBox_1.Text
    End Sub

End Class
