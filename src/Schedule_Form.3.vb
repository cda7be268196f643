' Keeps the schedule form's phase and diagram period pickers, and their bar graphics, in step with
' the schedule's year count. When the year count changes, the start and stop year and month combo
' boxes of phases 1–3 and the diagram (index 4) are found through the two lookup functions. They
' are then rebuilt or hidden and repositioned, the phase order is checked, and the graphics are
' redrawn. Month-based routines turn MySchedule's Start/Stopp month numbers into fixed-width cells
' on picture boxes and a tick ruler on Head_PictureBox. The date-based variants instead derive
' pixels per day from a graph start and stop date, and each routine that draws renders into a new
' bitmap before swapping it into its picture box.
Partial Public Class Schedule_Form
    Inherits System.Windows.Forms.Form

#Region "Global Constants and Variables, and startup and common routines"
    '===============================================================
    '============  Diverse Global variabler

#End Region

#Region "Draw Routines and NrOfYear Routines , and Diagramlabelroutine"
    '============  Draw old style    ==========


    Private Sub NrOfYearChangedold()
        ' Rebuilds the period pickers after NrOfYear_ComboBox changes; the selected index is
        ' zero-based, so index 0 means one year and index 2 means three.
        Dim myCombobox As ComboBox
        Dim ix As Integer
        Dim iY As Integer
        Dim mYear As String
        Dim Start_i As Integer
        Dim Come_i As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim ss As String
        Dim newNrOfYear As Integer
        newNrOfYear = NrOfYear_ComboBox.SelectedIndex + 1
        ss = ""
        ' Ready stays False while the combo boxes are rebuilt and is set back to True only at the
        ' very end of the routine.
        Me.Ready = False
        ' When phase 3 runs to the end, its stop is pinned to the last month (index 11) of the
        ' last year. With three years the stop year index becomes 2. The count checks avoid
        ' setting an index the list does not yet hold.
        If My_Fas3_ToTheEnd = True Then
            If Fas_3_Stop_Month_ComboBox.Items.Count > 11 Then Fas_3_Stop_Month_ComboBox.SelectedIndex = 11
            If Fas_3_Stop_Year_ComboBox.Items.Count > newNrOfYear - 1 Then Fas_3_Stop_Year_ComboBox.SelectedIndex = newNrOfYear - 1
        End If
        mYear = "Unset"
        ' The new year count is stored before any picker is rebuilt.
        MySchedule.NrOfYear = newNrOfYear
        If newNrOfYear > 1 Then ' New for 2 years or more ==================

            ' i runs over phases 1–3 plus 4 for the diagram, and k picks the start (1) or stop (2)
            ' picker.
            For i = 1 To 4  ' Fas
                For k = 1 To 2  ' Start Check
                    myCombobox = Get_ComboBox_Year(k, i)
                    myCombobox.Left = RLeft(k)
                    myCombobox.Width = MY_YearWidth
                    myCombobox.Visible = True
                    ' The old index is remembered because Items.Clear resets the selection. It is
                    ' restored only if the shorter list still holds it: going from 4 years to 2
                    ' with "År:4" selected (index 3) leaves no selection.
                    Start_i = myCombobox.SelectedIndex
                    myCombobox.Items.Clear()
                    For j = 1 To newNrOfYear
                        mYear = "År:" & j
                        myCombobox.Items.Add(mYear)
                    Next j
                    If myCombobox.Items.Count > Start_i Then myCombobox.SelectedIndex = Start_i
                    ' In multi-year mode each month box moves to its own column NLeft(k) beside
                    ' the visible year box.
                    myCombobox = Get_ComboBox_Month(k, i)
                    myCombobox.Left = NLeft(k)
                    myCombobox.Width = MY_MonthWidth
                Next k
            Next i

        Else  ' One Year only
            For i = 1 To 4
                For k = 1 To 2  ' Start Check
                    myCombobox = Get_ComboBox_Year(k, i)
                    myCombobox.Visible = False
                    myCombobox = Get_ComboBox_Month(k, i)
                    myCombobox.Left = RLeft(k)
                    myCombobox.Width = SY_MonthWidth
                Next k
            Next i
            ' Restores the selections from the stored month values of phases 1–3 and then the
            ' diagram; the year boxes get the same value as the month boxes.
            For i = 1 To 3
                'Ingen Årvärden (dvs 1,2,3,4) för gamla styles + gränsvärden för år 4
                Get_ComboBox_Year(1, i).SelectedItem = MySchedule.Face(i).Start
                Get_ComboBox_Month(1, i).SelectedItem = MySchedule.Face(i).Start
                Get_ComboBox_Year(2, i).SelectedItem = MySchedule.Face(i).Stopp
                Get_ComboBox_Month(2, i).SelectedItem = MySchedule.Face(i).Stopp
            Next i
            Get_ComboBox_Year(1, 4).SelectedItem = MySchedule.Diagram.Start
            Get_ComboBox_Month(1, 4).SelectedItem = MySchedule.Diagram.Start
            Get_ComboBox_Year(2, 4).SelectedItem = MySchedule.Diagram.Stopp

            Get_ComboBox_Month(2, 4).SelectedItem = MySchedule.Diagram.Stopp
        End If
        '=========================

        If (newNrOfYear > 1 AndAlso CBool(GetDiff_YM(Me.Fas_3_Start_Year_ComboBox, Me.Fas_3_Start_Month_ComboBox, Me.Fas_3_Stop_Year_ComboBox, Me.Fas_3_Stop_Month_ComboBox))) OrElse (newNrOfYear <= 1 AndAlso Me.Fas_3_Start_Month_ComboBox.SelectedIndex > Me.Fas_3_Stop_Month_ComboBox.SelectedIndex) Then
            FelOrdning_3_Label.Visible = True
            PictureBox3.Visible = False
        Else
            FelOrdning_3_Label.Visible = False
            PictureBox3.Visible = True
        End If
        '=========================== Draw Schedule  Nytt
        DrawPhase("X1", "X")
        ' The phase-3 checkbox handler is called directly so its to-the-end logic is reapplied to
        ' the rebuilt pickers.
        Fas3_totheend_CheckBox_CheckedChanged(Nothing, Nothing)
        Me.Ready = True
    End Sub


    ''' <summary>
    ''' Turns each year/month pair into a linear month count, year index × 12 + month index. It
    ''' returns True only when the start lies strictly after the stop. For example, start (year 1,
    ''' month 2) gives 14 and stop (year 0, month 11) gives 11, so the result is True. Equal
    ''' positions give False. With no return type declared, the Boolean comes back as Object, which
    ''' is why the caller wraps it in CBool.
    ''' </summary>
    Public Function GetDiff_YM(ByVal Year1 As ComboBox, ByVal Month1 As ComboBox, ByVal Year2 As ComboBox, ByVal Month2 As ComboBox)
        Dim Start As Integer
        Start = Year1.SelectedIndex * 12 + Month1.SelectedIndex
        Dim Stopp As Integer
        Stopp = Year2.SelectedIndex * 12 + Month2.SelectedIndex
        GetDiff_YM = Start > Stopp
    End Function
    ''' <summary>
    ''' Maps (1 = start, 2 = stop) and phase 1–4 to the matching year combo box, where 4 is the
    ''' diagram. Any other value shows a message box and returns Nothing.
    ''' </summary>
    Private Function Get_ComboBox_Year(ByVal Start_Stop As Integer, ByVal Fas As Integer) As ComboBox
        Select Case Start_Stop
            Case 1 ' Start
                Select Case Fas
                    Case = 1
                        Return Fas_1_Start_Year_ComboBox
                    Case = 2
                        Return Fas_2_Start_Year_ComboBox
                    Case = 3
                        Return Fas_3_Start_Year_ComboBox
                    Case = 4
                        Return Diagram_Start_Year_ComboBox
                    Case Else
                        MsgBox("Error i 'Start' Get_ComboBox_Year Fas = (" & Fas & ")")
                        Return Nothing
                End Select

            Case 2 ' Stop
                Select Case Fas
                    Case = 1
                        Return Fas_1_Stop_Year_ComboBox
                    Case = 2
                        Return Fas_2_Stop_Year_ComboBox
                    Case = 3
                        Return Fas_3_Stop_Year_ComboBox
                    Case = 4
                        Return Diagram_Stop_Year_ComboBox
                    Case Else
                        MsgBox("Error i 'Stop' Get_ComboBox_Year Fas = (" & Fas & ")")
                        Return Nothing
                End Select
            Case Else
                MsgBox("Error i 'Start and Stop' Get_ComboBox_Year value = (" & Start_Stop & ")")
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Same mapping as Get_ComboBox_Year but for the month combo boxes, with the same message box
    ''' and Nothing for values outside 1–2 and 1–4.
    ''' </summary>
    Private Function Get_ComboBox_Month(ByVal Start_Stop As Integer, ByVal Fas As Integer) As ComboBox
        Select Case Start_Stop
            Case 1 ' Start
                Select Case Fas
                    Case = 1
                        Return Fas_1_Start_Month_ComboBox
                    Case = 2
                        Return Fas_2_Start_Month_ComboBox
                    Case = 3
                        Return Fas_3_Start_Month_ComboBox
                    Case = 4
                        Return Diagram_Start_Month_ComboBox
                    Case Else
                        MsgBox("Error i 'Start' Get_ComboBox_Month Fas = (" & Fas & ")")
                        Return Nothing
                End Select

            Case 2 ' Stop
                Select Case Fas
                    Case = 1
                        Return Fas_1_Stop_Month_ComboBox
                    Case = 2
                        Return Fas_2_Stop_Month_ComboBox
                    Case = 3
                        Return Fas_3_Stop_Month_ComboBox
                    Case = 4
                        Return Diagram_Stop_Month_ComboBox
                    Case Else
                        MsgBox("Error i 'Stop' Get_ComboBox_Month Fas = (" & Fas & ")")
                        Return Nothing
                End Select
            Case Else
                MsgBox("Error i 'Start and Stop' Get_ComboBox_Month value = (" & Start_Stop & ")")
                Return Nothing
        End Select
    End Function
    '=============== New Generic Draw for up to 5 years    ===========
    Public Sub DrawOne(ByVal Fas As Integer)
        ' Draws one phase (1–3) or, for any other value, the diagram as month cells on its picture
        ' box. The positions are month numbers taken from MySchedule.
        Dim Base As System.Windows.Forms.PictureBox
        Dim X0 As Integer
        Dim X1 As Integer
        Dim TextX0 As Integer
        Dim TextX1 As Integer
        Dim str As String
        Dim bm As System.Drawing.Bitmap
        Dim gr As System.Drawing.Graphics
        Dim i As Integer
        Dim j As Integer
        Dim Start As Integer
        Dim Stopp As Integer
        Dim Year_Nr_Of_Months As Integer

        Start = MySchedule.Diagram.Start   'Graf start
        Stopp = MySchedule.Diagram.Stopp  'Graf stop
        Year_Nr_Of_Months = MySchedule.NrOfYear * 12

        Select Case Fas
            Case 1
                TextX0 = MySchedule.Face(1).Start
                TextX1 = MySchedule.Face(1).Stopp
                ' Writes the diagram range and the phase range into the phase's text box as a
                ' readout.
                Fas_1_TextBox.Text = "1>> " & Start & " >> " & Stopp & " > " & TextX0 & " > " & TextX1
                Base = PictureBox1
                ' A phase whose start month is after its stop month gets its error label shown and
                ' picture hidden, and the routine returns without drawing.
                If TextX0 > TextX1 Then
                    FelOrdning_1_Label.Visible = True
                    PictureBox1.Visible = False
                    Exit Sub
                Else
                    FelOrdning_1_Label.Visible = False
                    PictureBox1.Visible = True
                End If
            Case 2
                TextX0 = MySchedule.Face(2).Start
                TextX1 = MySchedule.Face(2).Stopp
                Fas_2_TextBox.Text = "2>> " & Start & " >> " & Stopp & " > " & TextX0 & " > " & TextX1
                Base = PictureBox2
                If TextX0 > TextX1 Then
                    FelOrdning_2_Label.Visible = True
                    PictureBox2.Visible = False
                    Exit Sub
                Else
                    FelOrdning_2_Label.Visible = False
                    PictureBox2.Visible = True
                End If
            Case 3
                TextX0 = MySchedule.Face(3).Start
                TextX1 = MySchedule.Face(3).Stopp
                Fas_3_TextBox.Text = "3>> " & Start & " >> " & Stopp & " > " & TextX0 & " > " & TextX1
                Base = PictureBox3
                If TextX0 > TextX1 Then
                    FelOrdning_3_Label.Visible = True
                    PictureBox3.Visible = False
                    Exit Sub
                Else
                    FelOrdning_3_Label.Visible = False
                    PictureBox3.Visible = True
                End If

            Case Else
                TextX0 = MySchedule.Diagram.Start
                TextX1 = MySchedule.Diagram.Stopp
                Base = PictureBox4
                If TextX0 > TextX1 Then
                    FelOrdning_4_Label.Visible = True
                    PictureBox4.Visible = False
                    Exit Sub
                Else
                    FelOrdning_4_Label.Visible = False
                    PictureBox4.Visible = True
                End If
        End Select
        '===============   Old size text labels and marker Face
        Dim Brus1 As New Pen(Brushes.Black)
        ' The bitmap matches the picture box size and is filled with the phase's colour: dark red,
        ' green or blue for phases 1–3, and grey for the diagram.
        bm = New Bitmap(Base.Width, Base.Height)
        gr = Graphics.FromImage(bm)
        gr.Clear(Color.White)

        Dim r As Rectangle
        r = New Rectangle
        r.X = 0
        r.Y = 0
        r.Height = Base.Height
        r.Width = Base.Width
        Select Case Fas
            Case 1
                gr.FillRectangle(Brushes.DarkRed, r)
                i = MySchedule.Face(1).Start
                j = MySchedule.Face(1).Stopp
            Case 2
                gr.FillRectangle(Brushes.DarkGreen, r)
                i = MySchedule.Face(2).Start
                j = MySchedule.Face(2).Stopp
            Case 3
                gr.FillRectangle(Brushes.DarkBlue, r)
                i = MySchedule.Face(3).Start
                j = MySchedule.Face(3).Stopp
            Case Else
                gr.FillRectangle(Brushes.DimGray, r)
                i = MySchedule.Diagram.Start
                j = MySchedule.Diagram.Stopp
        End Select
        ' A negative start month falls back to phase 1's start.
        If i < 0 Then i = MySchedule.Face(1).Start
        Dim Size As Integer
        ' Cell width is the picture width split over all months of all years, rounded to Integer.
        ' A 600-pixel box with 2 years gives 600 / 2 / 12 = 25 pixels.
        Size = Base.Width / MySchedule.NrOfYear / 12
        X0 = (Start - TextX0) * 30
        X1 = (Start - TextX1) * 30

        r.X = 0
        r.Y = 0
        r.Height = Base.Height
        r.Width = Size

        str = ""
        ' The range is evaluated once from the old i, so the cells run from month Start − 1
        ' through Stopp at x = month × Size. Start 3, Stopp 5 and Size 25 give cells at x = 50,
        ' 75, 100 and 125.
        For i = i - 1 To j
            str = str & ":" & i
            r.X = i * Size
            gr.FillRectangle(Brushes.LightGreen, r)
            gr.DrawRectangle(Brus1, r)
        Next i
        gr.Dispose()
        Brus1.Dispose()
        ' The old image is disposed only after the new bitmap is assigned, so the picture box
        ' never points at a disposed image.
        Dim oldImage As Image = Base.Image
        Base.Image = bm
        If oldImage IsNot Nothing Then oldImage.Dispose()
        Base.Invalidate()
    End Sub
    ''' <summary>
    ''' Date-based bar drawing: lays out the graph span in days and draws the phase as a bar between
    ''' StartDate and StopDate, with a line at each month start.
    ''' </summary>
    Public Sub DrawOneo(ByVal Fas As Integer, ByVal Base As System.Windows.Forms.PictureBox, ByVal GraphStart As Date, ByVal GraphStop As Date, ByVal NrMonth As Integer, ByVal StartDate As Date, ByVal StopDate As Date)
        Dim bm As System.Drawing.Bitmap

        ' Only phases 1–3 get a readout in their text box; other values draw without one.
        Select Case Fas
            Case 1
                Fas_1_TextBox.Text = "1>> " & GraphStart & " >> " & GraphStop & " > " & StartDate & " > " & StopDate
            Case 2
                Fas_2_TextBox.Text = "2>> " & GraphStart & " >> " & GraphStop & " > " & StartDate & " > " & StopDate

            Case 3
                Fas_3_TextBox.Text = "3>> " & GraphStart & " >> " & GraphStop & " > " & StartDate & " > " & StopDate

        End Select

        Dim Brus1 As New Pen(Brushes.Black)
        bm = New Bitmap(Base.Width, Base.Height)
        Dim gr As System.Drawing.Graphics
        gr = Graphics.FromImage(bm)
        gr.Clear(Color.White)
        Dim I1 As Integer
        Dim NrOfMonth As Integer
        ' Day2px is pixels per day over the whole graph span. A 730-pixel box over a 365-day span
        ' gives 2.
        I1 = DateDiff(DateInterval.Day, GraphStart, GraphStop)
        NrOfMonth = DateDiff(DateInterval.Month, GraphStart, GraphStop) + 1
        Dim Day2px As Double
        Day2px = Base.Width / I1                            ' Units Per Pixel
        Dim TestDate As Date
        TestDate = GraphStart
        Dim Days As Integer
        Dim rect As Rectangle
        '=========================
        rect = New Rectangle
        rect.X = 0
        rect.Y = 0
        rect.Height = Base.Height
        rect.Width = Base.Width
        gr.FillRectangle(Brushes.DimGray, rect)
        '  Base Test
        Dim Start1 As Integer
        Dim Start2 As Integer
        Dim px0 As Integer
        Dim px1 As Integer
        ' The bar's left edge and width are day offsets from GraphStart scaled to pixels. A
        ' StartDate 31 days in lands at x = 62 in the 2-pixel-per-day example.
        Start1 = DateDiff(DateInterval.Day, GraphStart, StartDate)
        Start2 = DateDiff(DateInterval.Day, GraphStart, StopDate)
        rect.X = Start1 * Day2px
        rect.Y = 0
        rect.Height = Base.Height
        rect.Width = (Start2 - Start1) * Day2px
        gr.FillRectangle(Brushes.LightGreen, rect)
        gr.DrawRectangle(Brus1, rect)

        ' Steps through every day of the span, inclusive, and draws a full-height line wherever
        ' the day is the first of a month.
        For Days = 0 To I1
            TestDate = DateAdd(DateInterval.Day, Days, GraphStart)
            If TestDate.Day = 1 Then
                px0 = (Days * Day2px)
                gr.DrawLine(Brus1, px0, 0, px0, Base.Height)
            End If
        Next
        '=============================================================
        gr.Dispose()
        Brus1.Dispose()
        Dim oldImage As Image = Base.Image
        Base.Image = bm
        If oldImage IsNot Nothing Then oldImage.Dispose()
        Base.Invalidate()
    End Sub
    '============== Ny Draw Scale for 20 Years ==============
    Public Sub DrawScale()
        ' Draws the month-based ruler on Head_PictureBox, with nested tick marks plus month or
        ' year labels.
        Dim Point0 As Point
        Dim Point1 As Point
        Dim HH As Integer
        Dim WW As Integer
        Dim bm As System.Drawing.Bitmap
        Dim gr As System.Drawing.Graphics
        HH = Head_PictureBox.Height
        WW = Head_PictureBox.Width
        bm = New Bitmap(WW, HH)
        gr = Graphics.FromImage(bm)
        gr.Clear(BackColor)
        gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        Dim Brus1 As New Pen(Brushes.Black)
        '=========
        Dim Days As Integer
        Dim X As Single
        Dim new_nr_of_months As Integer
        Dim Qpx As Double
        Dim Rpx As Double
        Dim Tpx As Double
        Dim Wpx As Double
        Qpx = 0
        Rpx = 0
        Tpx = 50
        Wpx = 50
        Dim Rect As System.Drawing.Rectangle = New Rectangle(Qpx, Rpx, Tpx, Wpx)
        Dim i As Integer
        i = MySchedule.Diagram.Start
        Dim Start As Integer
        Start = MySchedule.Diagram.Start
        new_nr_of_months = MySchedule.NrOfYear * 12
        ' X is the pixel spacing per month, pulled in by 1%. At 600 pixels and 12 months, X = 49.5
        ' and the tick for month 12 falls at 594.
        X = WW / new_nr_of_months * 0.99 '(Old size)
        ' Four passes draw ticks from the bottom edge: every month to 85% of the height, every
        ' quarter to 80%, every half-year to 75% and every year to 70%. Longer marks are drawn
        ' over shorter ones at the same x, and each pass runs one month past the last.
        For i = 0 To new_nr_of_months + 1
            Point0.X = i * X
            Point1.X = Point0.X
            Point0.Y = HH * 0.85
            Point1.Y = HH
            gr.DrawLine(Brus1, Point0, Point1)
        Next i
        For i = 0 To new_nr_of_months + 1 Step 3 ' Kvartaler
            Point0.X = i * X
            Point1.X = Point0.X
            Point0.Y = HH * 0.8
            Point1.Y = HH
            gr.DrawLine(Brus1, Point0, Point1)
        Next i
        For i = 0 To new_nr_of_months + 1 Step 6 ' Halv år
            Point0.X = i * X
            Point1.X = Point0.X
            Point0.Y = HH * 0.75
            Point1.Y = HH
            gr.DrawLine(Brus1, Point0, Point1)
        Next i
        For i = 0 To new_nr_of_months + 1 Step 12 ' År
            Point0.X = i * X
            Point1.X = Point0.X
            Point0.Y = HH * 0.7
            Point1.Y = HH
            gr.DrawLine(Brus1, Point0, Point1)
        Next i
        Dim Mnd As String
        Dim Label As Integer
        ' A one-year schedule gets short month names, shifted 0.1 month right of each tick at 20%
        ' of the height.
        If MySchedule.NrOfYear = 1 Then
            For i = 0 To 11
                Point0.Y = HH * 0.2
                Point0.X = (i + 0.1) * X
                gr.DrawString(MonthNameShort(i + 1), Font, Brushes.DimGray, Point0)
            Next
        Else
            ' Each year's label sits 5 months into that year (Label × 12 − 7). Year 2 starts at 17
            ' × X. The name comes from GetYearName unless year 1's name is "1", in which case
            ' numbered "År n" labels are used.
            For Label = 1 To MySchedule.NrOfYear
                new_nr_of_months = Label * 12
                Point0.Y = HH * 0.2
                Point0.X = (Label * 12 - 7) * X
                Mnd = MySchedule.GetYearName(Label)
                If MySchedule.GetYearName(1) = "1" Then Mnd = "År " & Label
                gr.DrawString(Mnd, Font, Brushes.DimGray, Point0)
            Next
        End If
        '======================
        gr.Dispose()
        Brus1.Dispose()
        Dim oldImage As Image = Head_PictureBox.Image
        Head_PictureBox.Image = bm
        If oldImage IsNot Nothing Then oldImage.Dispose()
        Head_PictureBox.Invalidate()
    End Sub
    ''' <summary>
    ''' Date-based ruler: month-start ticks across the span, month names for short spans, and
    ''' year-end lines with year labels for longer ones.
    ''' </summary>
    Public Sub DrawScaleo(ByVal GraphStart As Date, ByVal GraphStop As Date, ByVal NrMonth As Integer)
        Dim Point0 As Point
        Dim Point1 As Point
        Dim HH As Integer
        Dim WW As Integer
        Dim bm As System.Drawing.Bitmap
        Dim gr As System.Drawing.Graphics
        HH = Head_PictureBox.Height
        WW = Head_PictureBox.Width
        Dim Brus1 As New Pen(Brushes.Black)
        Dim Brus2 As New Pen(Brushes.Red)
        Dim Brus3 As New Pen(Brushes.Green)
        bm = New Bitmap(WW, HH)
        gr = Graphics.FromImage(bm)
        gr.Clear(BackColor)
        gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        '=========
        Dim Days As Integer
        Dim X As Single
        Dim new_nr_of_months As Integer
        Dim Qpx As Double
        Dim Rpx As Double
        Dim Tpx As Double
        Dim Wpx As Double
        Dim NrOfDays As Integer
        Dim Rect As System.Drawing.Rectangle
        Qpx = 0
        Rpx = 0
        Tpx = 50
        Wpx = 50
        Rect = New Rectangle(Qpx, Rpx, Tpx, Wpx)
        NrOfDays = DateDiff(DateInterval.Day, GraphStart, GraphStop)
        WW = Head_PictureBox.Width
        ' Qpx is reused here as pixels per day across the span; the graph's day count comes from
        ' DateDiff just above.
        Qpx = Head_PictureBox.Width / NrOfDays
        new_nr_of_months = DateDiff(DateInterval.Month, GraphStart, GraphStop) + 1

        Dim sb As SolidBrush
        sb = New SolidBrush(Color.Black)
        Dim stringFormat As StringFormat
        stringFormat = New StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        Dim arialFont As Font
        arialFont = New Font("Arial", 6)
        '=========
        Dim Txt As String
        Dim DD1 As Integer
        Dim mD As Date
        Dim dD As Date

        Dim Days_i As Integer
        Dim HH1 As Integer
        Dim Mpx As Integer
        Dim Spx As Integer
        Dim mpx1 As Integer
        Dim Dummy As Integer
        Dim Days_Start_i As Integer

        Days_Start_i = 0
        DD1 = GraphStart.Month
        Days_i = GraphStart.Day
        mD = GraphStart
        dD = GraphStart
        ' For each day of the span, a month start gets a tick from the bottom up to 3/5 of the
        ' height, found by integer division, so 50 pixels reach y = 30. Month names are added only
        ' when the span covers fewer than 18 months.
        For Days_i = 0 To NrOfDays ' Upp till 2 år
            dD = DateAdd(DateInterval.Day, Days_i, GraphStart)
            Mpx = Days_i * Qpx
            If dD.Day = 1 Then

                gr.DrawLine(Brus1, Mpx, HH, Mpx, HH * 3 \ 5)
                If new_nr_of_months < 18 Then
                    gr.DrawString(MonthNameShort(dD.Month), Font, Brushes.Black, Mpx, 20)
                End If
            End If
        Next
        '==========  Print year labels ===============
        mpx1 = NrOfDays * Qpx
        ' Mpx is reused as the month difference between start and stop. Spans of 12 months or
        ' fewer get no year labels.
        Mpx = DateDiff(DateInterval.Month, GraphStart, GraphStop)
        Txt = "NoText"
        If Mpx <= 12 Then
            If ALT(1).SCHEDULE.Use_StartÅrNamn Then
                If False Then
                    Txt = GraphStart.Year
                    gr.DrawString(Txt, Font, Brushes.Black, NrOfDays / 2 - 20, 0)
                End If
            End If
        Else
            Dim HMPX As Double
            Dim Hpx As Integer
            Dim cY As Integer
            Dim cYY As Integer
            Dim ix As Single
            Dim Vx As Single
            Dim i As Integer
            ' The year count is the month difference divided by 12 and rounded to Integer, so 30
            ' months gives 2 passes.
            Hpx = DateDiff(DateInterval.Month, GraphStart, GraphStop) / 12
            cY = GraphStart.Year
            cYY = GraphStart.Year
            For i = 0 To Hpx - 1
                Txt = "År " & cYY
                ' Each pass finds 31 December of its year by parsing an ISO-style text date,
                ' converts its day offset to pixels, and draws a red full-height line there.
                dD = cYY & "-12-31"
                HMPX = DateDiff(DateInterval.Day, GraphStart, dD)
                Spx = HMPX * Qpx
                ' The label factor is 1/2 for the first year and (2i+1)/(2i+2) after that. When
                ' the graph starts on a year start, this puts year i's label at its midpoint. For
                ' example, with year ends at 365 and 730 pixels, i = 1 gives 730 × 3/4 = 547.5,
                ' and the 15 pixels subtracted below shift the text left.
                If i > 0 Then
                    ix = i * 2 + 1
                    Vx = ix / (ix + 1)
                Else
                    Vx = 1 / 2
                End If
                Dummy = Spx * Vx - 15
                gr.DrawString(Txt, Font, Brushes.Blue, Dummy, 0)
                gr.DrawLine(Brus2, Spx, HH, Spx, 0)
                cYY = cYY + 1
            Next
        End If
        '=========================  Next drawing =======================
        gr.Dispose()
        Brus1.Dispose()
        Brus2.Dispose()
        Brus3.Dispose()
        sb.Dispose()
        stringFormat.Dispose()
        arialFont.Dispose()
        Head_PictureBox.Image = bm
        Head_PictureBox.Invalidate()
    End Sub
#End Region


End Class
