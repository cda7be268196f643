' Draws a relative-humidity chart for the first entry of ALT onto a new bitmap sized to the given
' picture box, then shows that bitmap in the box. Humidity is plotted in tenths of a percent on a
' 0 to 1000 vertical range, against a 1200-unit horizontal span shared evenly among the diagram's
' months. Drawing runs in order: background bands and per-phase moisture bars, grid and labels,
' then CalcRelHum before any humidity series is read, monthly series gathered into data1 for
' DrawSegment, and finally the legend. The phase of each month comes from the schedule's FasIndex,
' and EKUB_Start_Form.ShowAll selects the detailed or the compact legend.
Option Strict Off
Option Explicit On
Partial Module ModuleMain

#Region "DrawRH"
    ''' <summary>
    ''' Draws Relative Humidity graph
    ''' </summary>
    ''' <param name="RF_PictureBox"></param>
    Public Sub DrawHum(ByVal RF_PictureBox As PictureBox, ByVal MLabel As System.Windows.Forms.Label)
        Dim Y As Integer
        Dim Bitmap As Bitmap
        Dim P As System.Drawing.Rectangle
        Dim BackRect As System.Drawing.Rectangle


        Dim MyPen As System.Drawing.Pen
        Dim MyPen2 As System.Drawing.Pen
        Dim MyPen3 As System.Drawing.Pen
        Dim c1 As Integer
        Dim data1(,) As Single
        Dim c3 As Boolean
        Dim maxum As Integer
        Dim c5(), c6(), c51() As Integer
        Dim v1 As Integer
        Dim FontI As Integer
        Dim FontF As Font
        Dim FontF15 As Font
        Dim FontFS As String
        Dim FontSize As Integer
        Dim v2 As Integer
        Dim gr As Graphics
        Dim ff As Font
        Dim ff2 As Font
        Dim ff3 As Font
        Dim GO As Graph_Option_Class
        Dim MyPen4 As System.Drawing.Pen
        Dim MyPen5 As System.Drawing.Pen
        Dim GridPen As System.Drawing.Pen
        Dim c52 As Boolean
        Dim c53 As Boolean
        Dim Fetstil As Boolean
        Dim Kursiv As Boolean
        Dim Genomstruken As Boolean
        Dim c55() As Integer
        Dim c57() As Integer
        Dim c21 As Boolean
        Dim c12(), c14(), c15(), c17(), c61(), c63(), c65() As Integer
        Dim Brus As Brush
        Dim Brus1 As Brush
        Dim Brus2 As Brush
        Dim d1 As Integer
        Dim d3 As Integer
        Dim d4 As Integer
        Dim d5 As Integer
        Dim Brus3 As Brush
        Dim p5() As Point
        Dim p44, p45, p46, p47, p48, p49, p50, p51, p52, p53 As Point
        Dim p9 As System.Drawing.Rectangle
        Dim X4c As System.Drawing.Color
        Dim myBrush3 As Brush
        Dim MyPen94 As Pen
        Dim v9 As Double
        Dim rh1, rh2, rh3, rh4, rh5, rh6, rh7, rh8, rh9, rh10, rh11, rh12, rh13 As Double
        Dim v18 As Integer
        Dim rh0 As Double = ALT(1).FUKT.FuktTillskott(3, 7)
        Dim s1 As String
        Dim v22 As Single
        Dim represMonth As String
        Dim text6 As String
        Dim v7 As String
        Dim v8 As String
        Dim v12, nr_y_1, nr_y_2, kr1, diagNrOfYears As Integer
        Dim v36_p_1 As Single
        Dim W6, V50 As Integer
        Dim Temp As Integer
        Dim mvCount As Integer
        Dim year1, month1, year2, month2, year3, month3, year4, month4, year5, month5 As Integer
        Dim i, i2 As Integer

        ' The label is optional; passing Nothing skips only this caption.
        If (Not (MLabel Is Nothing)) Then
            MLabel.Text = "Fukt under " & ALT(1).SCHEDULE.NrOfYear & " År"
        End If

        ' Diagram.Start is one-based, so diagNrOfYears is the offset subtracted from a month
        ' number to get its position on the diagram; with Start = 1 the offset is 0 and month 1
        ' lands at position 1.
        diagNrOfYears = ALT(1).SCHEDULE.Diagram.Start - 1
        Y = ALT(1).SCHEDULE.Diagram.Start
        V50 = ALT(1).SCHEDULE.Diagram.Stopp

        W6 = ALT(1).SCHEDULE.Diagram.Start
        ' The bitmap is exactly the picture box's pixel size; every chart coordinate below is
        ' passed through GO together with this bitmap.
        Bitmap = New Bitmap(RF_PictureBox.Width, RF_PictureBox.Height)
        GO = New Graph_Option_Class(Bitmap, 1280, 1080, 40, 40)


        ff = New Font("Microsoft Sans Serif", 12, FontStyle.Regular, GraphicsUnit.Point, 0)

        p9 = New System.Drawing.Rectangle
        GridPen = New Pen(Brushes.BlanchedAlmond)

        represMonth = ""
        c1 = 0
        v7 = ""
        v8 = ""
        text6 = ""
        ReDim p5(5)
        FontI = 1000
        FontSize = 11
        FontFS = "Arial"
        Fetstil = False
        Kursiv = False
        Genomstruken = False
        ' The three style flags are fixed at False, so the style stays Regular and every font
        ' built from it is upright and plain.
        Dim style As System.Drawing.FontStyle = System.Drawing.FontStyle.Regular
        If Fetstil = True Then
            style = style Or System.Drawing.FontStyle.Bold
        End If
        If Kursiv = True Then
            style = style Or System.Drawing.FontStyle.Italic
        End If
        If Genomstruken = True Then
            style = style Or System.Drawing.FontStyle.Strikeout
        End If

        FontF = New Font(FontFS, FontSize, style)
        FontF15 = New Font(FontFS, CInt(FontSize * 1.5), style)
        ff3 = New Font(FontFS, CInt(FontSize * 1.2), style)
        ff2 = New Font(FontFS, CInt(FontSize * 1.2), style)
        Brus1 = System.Drawing.Brushes.Black
        MyPen = New System.Drawing.Pen(Brushes.Red, 4)
        MyPen3 = New System.Drawing.Pen(Brushes.Green, 1)
        MyPen2 = New System.Drawing.Pen(Brushes.Blue, 4)
        MyPen5 = New System.Drawing.Pen(Brushes.Black, 2)
        MyPen4 = New System.Drawing.Pen(Brushes.Gray, 4)
        MyPen94 = New System.Drawing.Pen(Brushes.LightGray, 4)
        ' The zero line drawn further down runs to maxum, which grows by 1200 units per scheduled
        ' year; for example, 2 years gives 2400.
        maxum = ALT(1).SCHEDULE.NrOfYear * 1200

        ReDim c12(3)
        ReDim c15(3)
        ReDim c5(3)
        ReDim c6(3)
        ReDim c51(3)
        ReDim c61(3)
        ReDim c55(3)
        ReDim c63(3)
        ReDim c57(3)
        ReDim c65(3)
        ReDim c14(3)
        ReDim c17(3)
        ' Each drawing call below goes through this Graphics object until it is disposed at the
        ' end.
        gr = Graphics.FromImage(Bitmap)
        Brus = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(240, 240, 255)) 'ljuslila
        Brus2 = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(240, 255, 240)) 'ljusgrön
        Brus3 = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(255, 240, 240)) 'ljusröd

        ' The first rectangle covers the full 0..1200 by 0..1000 plot range and is filled white
        ' before the coloured bands go on top.
        P.X = CInt(GO.Xvalue(0))
        P.Y = CInt(GO.Yvalue_Upper(0))
        P.Height = CInt(GO.YHeight(1000))
        P.Width = CInt(GO(1200))

        ' This is the width of one month. For example, 24 months gives 50 units, and 36 months
        ' gives 33 after rounding, so those months span only 1188 units. A NrOfMonth of zero gives
        ' an infinite quotient, and CInt then throws an overflow.
        kr1 = CInt(1200 / ALT(1).SCHEDULE.Diagram.NrOfMonth)
        gr.FillRectangle(Brushes.White, P)

        ' The critical RH is scaled by 10 to match the vertical range; for example, 75 % becomes
        ' 750. The whole area is painted light red, then a band as high as that level is painted
        ' light green over it.
        v36_p_1 = CSng(ALT(1).FUKT.KritiskRH * 10)
        gr.FillRectangle(Brus3, P)
        P.Y = CInt(GO.Yvalue_Upper(1000 - v36_p_1))
        P.Height = CInt(GO.YHeight(v36_p_1))
        gr.FillRectangle(Brus2, P)


        d1 = 1

        ' Only months from diagNrOfYears up to Diagram.Stopp get a bar. d3 takes the previous d4,
        ' so each bar runs from the end of the last drawn month to the end of this one; for the
        ' first bar d3 is still 0.
        For year1 = 1 To ALT(1).SCHEDULE.NrOfYear
            For month1 = 1 To 12
                nr_y_1 = month1 + ((year1 - 1) * 12)
                If ((nr_y_1 >= diagNrOfYears) And (nr_y_1 <= V50)) Then
                    nr_y_2 = nr_y_1 - diagNrOfYears
                    d3 = d4
                    d4 = nr_y_2 * kr1

                    d1 = ALT(1).SCHEDULE.MV(nr_y_1).FasIndex


                    ' FasIndex 0 and 4 draw nothing; phases 1, 2 and 3 draw a bar in pink, green
                    ' or blue whose height is that phase's FuktTillskott for the month.
                    Select Case d1
                        Case 0


                        Case 1
                            v9 = ALT(1).FUKT.FuktTillskott(1, nr_y_1)
                            ' The supplement is scaled by 50; for example, 4 becomes 200 units, a
                            ' fifth of the 0..1000 range.
                            v22 = v9 * 50

                            BackRect.Y = CInt(GO.Yvalue(0) - GO.YHeight(v22))
                            BackRect.Height = CInt(GO.YHeight(v22))
                            BackRect.X = CInt(GO.Xvalue(d3))
                            ' The extra 2 units make neighbouring bars overlap, so rounding leaves
                            ' no gap between them.
                            BackRect.Width = CInt(GO(d4 - d3) + 2)
                            gr.FillRectangle(Brushes.LightPink, BackRect)


                        Case 2
                            v9 = ALT(1).FUKT.FuktTillskott(2, nr_y_1)
                            v22 = v9 * 50
                            BackRect.Y = CInt(GO.Yvalue(0) - GO.YHeight(v22))
                            BackRect.Height = CInt(GO.YHeight(v22))
                            BackRect.X = CInt(GO.Xvalue(d3))
                            BackRect.Width = CInt(GO(d4 - d3) + 2)
                            gr.FillRectangle(Brushes.LightGreen, BackRect)

                        Case 3

                            v9 = ALT(1).FUKT.FuktTillskott(3, nr_y_1)
                            v22 = v9 * 50
                            BackRect.Y = CInt(GO.Yvalue(0) - GO.YHeight(v22))
                            BackRect.Height = CInt(GO.YHeight(v22))
                            BackRect.X = CInt(GO.Xvalue(d3))
                            BackRect.Width = CInt(GO(d4 - d3) + 2)
                            gr.FillRectangle(Brushes.LightBlue, BackRect)

                        Case 4

                    End Select
                End If
            Next
        Next


        ' The grey line marks the critical level across the 1200-unit width; its caption is drawn
        ' later at x = 350.
        p44 = GO.SetPoint(0, v36_p_1)
        p47 = GO.SetPoint(1200, v36_p_1)
        gr.DrawLine(MyPen4, p44, p47)

        GridPen.Color = System.Drawing.Color.DarkGray

        p44 = GO.SetPoint(0, 0)
        p47 = GO.SetPoint(maxum, 0)
        gr.DrawLine(GridPen, p44, p47)


        v1 = 0

        ' month2 starts at 0 so that each year also draws its left boundary line. Month 0 of one
        ' year gives the same nr_y_1 as month 12 of the year before, so that line is drawn twice.
        For year2 = 1 To ALT(1).SCHEDULE.NrOfYear
            For month2 = 0 To 12

                nr_y_1 = month2 + ((year2 - 1) * 12)
                d1 = ALT(1).SCHEDULE.MV(nr_y_1).FasIndex

                nr_y_2 = nr_y_1 - diagNrOfYears
                p44 = GO.SetPoint(nr_y_2 * kr1, 0)
                p47 = GO.SetPoint(nr_y_2 * kr1, 1000)
                gr.DrawLine(GridPen, p44, p47)
                ' Labels are placed 70 units left of the month's boundary line, which puts them
                ' roughly over the month just ended.
                p44 = GO.SetPoint((nr_y_2 * kr1) - 70, 0)

                If (month2 > 0) Then
                    ' With one year, every month is labelled. Otherwise v1 counts months and only
                    ' every NrOfYear-th month gets a label; for example, 3 years labels months 3,
                    ' 6, 9 and so on.
                    If ALT(1).SCHEDULE.NrOfYear = 1 Then
                        s1 = MonthNameShort(month2)
                        s1 = ALT(1).SCHEDULE.MV(nr_y_1).Display_Name_Short
                        gr.DrawString(s1, FontF, Brushes.Black, CType(p44, PointF))
                    Else
                        v1 = v1 + 1
                        If (v1 = ALT(1).SCHEDULE.NrOfYear) Then
                            s1 = ALT(1).SCHEDULE.MV(nr_y_1).Display_Name_Short
                            gr.DrawString(s1, FontF, Brushes.Black, CType(p44, PointF))
                            v1 = 0
                        End If
                    End If
                End If
            Next

        Next

        ' Eleven horizontal grid lines are drawn at 0, 100 … 1000, each labelled by dividing by 10
        ' (0, 10 … 100), with the text at x = -35.
        For v2 = 0 To 1000 Step 100
            p44 = GO.SetPoint(0, v2)
            p47 = GO.SetPoint(1200, v2)
            gr.DrawLine(GridPen, p44, p47)
            p44 = GO.SetPoint(-35, v2 + 20)
            gr.DrawString(CStr(v2 / 10), FontF, Brushes.Black, CType(p44, PointF))

        Next

        ' CalcRelHum must run first, because every RH_ and RelativFukt_ value read below comes
        ' from the same FUKT object.
        ALT(1).FUKT.CalcRelHum()
        For i = 1 To 3
            ' Both branches choose only by the first month's FasIndex. They differ solely in c51,
            ' which reads month 12 when the diagram starts at month 1 and month diagNrOfYears
            ' otherwise.
            If ((diagNrOfYears = 0)) Then
                d1 = ALT(1).SCHEDULE.MV(1).FasIndex

                ' For phase 0 or 4, the climate RH of January is stored as read. The other branch
                ' multiplies its values by 10.
                If (d1 = 0) Or (d1 = 4) Then
                    c12(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c14(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c5(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c51(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c55(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c57(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                Else
                    c12(i) = CInt(ALT(1).FUKT.RH_UtanFukttillskott(i, diagNrOfYears + 1) * 10)
                    c14(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(2) * 10)
                    c5(i) = CInt(ALT(1).FUKT.RelativFukt_2(i, diagNrOfYears + 1) * 10)
                    c51(i) = CInt(ALT(1).FUKT.RH_medfukt_2(i, 12) * 10)
                    c55(i) = CInt(ALT(1).FUKT.RH_medfukt_2(i, Y) * 10)
                    c57(i) = CInt(ALT(1).FUKT.RH_medfukt_2(i, Y) * 10)

                End If

            Else
                d1 = ALT(1).SCHEDULE.MV(1).FasIndex
                If (d1 = 0) Or (d1 = 4) Then
                    c12(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c14(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c5(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c51(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c55(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                    c57(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(i))
                Else
                    c12(i) = CInt(ALT(1).FUKT.RH_UtanFukttillskott(i, diagNrOfYears + 1) * 10)
                    c14(i) = CInt(CLIMATE.MonthData(1).RelativeHumidity(2) * 10)
                    c5(i) = CInt(ALT(1).FUKT.RelativFukt_2(i, diagNrOfYears + 1) * 10)
                    c51(i) = CInt(ALT(1).FUKT.RH_medfukt_2(i, diagNrOfYears) * 10)
                    c55(i) = CInt(ALT(1).FUKT.RH_medfukt_2(i, Y) * 10)
                    c57(i) = CInt(ALT(1).FUKT.RH_medfukt_2(i, Y) * 10)
                End If


            End If
        Next

        ' The second set of arrays starts as copies of the first, so that each pair begins with
        ' equal "previous" and "current" values.
        For i2 = 1 To 3
            c17(i2) = c14(i2)
            c15(i2) = c12(i2)
            c6(i2) = c5(i2)
            c61(i2) = c51(i2)
            c63(i2) = c55(i2)
            c65(i2) = c57(i2)
        Next

        rh2 = 0
        rh1 = 0
        rh5 = 0
        rh7 = 0
        rh4 = 0
        ' c3 stays True only until the first month with phase 1–3 has been processed. It makes
        ' that month's start point equal its end point.
        c3 = True
        rh3 = 0
        rh9 = 0
        c52 = False
        d3 = CInt(0.5 * kr1)
        d4 = CInt(0.5 * kr1)
        ' mvCount is the length of the schedule array; the month whose number is mvCount - 1 is
        ' treated as the last one.
        mvCount = ALT(1).SCHEDULE.MV.Length
        c21 = False
        ' c5(2) is seeded with the month-1 value of RH_medfukt_2 in tenths, which the first
        ' processed month uses as its previous value.
        c5(2) = CInt(ALT(1).FUKT.RH_medfukt_2(2, 1) * 10)
        ' data1 has rows 0..5 and month columns 0..600, so at most 50 years fit; a later month
        ' number would raise an index error.
        ReDim data1(5, 600)

        For year3 = 1 To ALT(1).SCHEDULE.NrOfYear
            For month3 = 1 To 12
                nr_y_1 = month3 + ((year3 - 1) * 12)
                ' Here the extra -1 places d4 at the centre of month slot nr_y_2. For example, kr1
                ' = 50, diagNrOfYears = 0 and month 3 give d4 = 2*50 + 25 = 125.
                nr_y_2 = nr_y_1 - diagNrOfYears - 1

                d4 = CInt((nr_y_2 * kr1) + (0.5 * kr1))
                d1 = ALT(1).SCHEDULE.MV(nr_y_1).FasIndex
                'fyller ut data1(0-5,x)
                If (d1 = 1) Or (d1 = 2) Or (d1 = 3) Then
                    ' Column 0 of row 0 ends up holding the highest month number whose phase is 1,
                    ' 2 or 3, because each such month overwrites it.
                    data1(0, 0) = nr_y_1
                End If
                ' Row 0 holds the phase, rows 1–3 hold the two "with moisture" RH series and the
                ' series without supplement, and row 5 holds the x centre. All of these are
                ' unscaled except the x value.
                data1(0, nr_y_1) = d1
                data1(1, nr_y_1) = ALT(1).FUKT.RH_medfukt_1(2, nr_y_1)
                data1(2, nr_y_1) = ALT(1).FUKT.RH_medfukt_2(2, nr_y_1)
                data1(3, nr_y_1) = ALT(1).FUKT.RH_UtanFukttillskott(2, nr_y_1)
                ' The outdoor value is indexed by the month within the year (1–12), so every year
                ' repeats the same climate month.
                data1(4, nr_y_1) = CLIMATE.MonthData(month3).RelativeHumidity(2)
                data1(5, nr_y_1) = d4

            Next

        Next
        For year4 = 1 To ALT(1).SCHEDULE.NrOfYear

            For month4 = 1 To 12
                nr_y_1 = month4 + ((year4 - 1) * 12)

                ' The segments are drawn month by month in order, with each call receiving the
                ' whole data1 table.
                DrawSegment(gr, GO, nr_y_1, data1)

            Next

        Next
        For year5 = 1 To ALT(1).SCHEDULE.NrOfYear
            For month5 = 1 To 12


                nr_y_1 = month5 + ((year5 - 1) * 12)
                d1 = ALT(1).SCHEDULE.MV(nr_y_1).FasIndex

                ' c21 becomes True at the last schedule entry or when the next month has phase 4,
                ' and it is never reset. From that month on, every remaining month is skipped.
                If (nr_y_1 = (mvCount - 1)) Then
                    c21 = True
                Else
                    d5 = ALT(1).SCHEDULE.MV(nr_y_1 + 1).FasIndex
                    If d5 = 4 Then
                        c21 = True
                    End If
                End If
                rh2 = 0
                rh1 = 0
                rh5 = 0
                rh7 = 0
                rh4 = 0
                nr_y_2 = nr_y_1 - diagNrOfYears
                d3 = d4
                ' Unlike the data1 loop, there is no -1 here, so d4 lies one month width further
                ' right. For example, kr1 = 50 and month 3 give 175.
                d4 = CInt((nr_y_2 * kr1) + (0.5 * kr1))
                rh7 = CLIMATE.MonthData(month5).RelativeHumidity(2) * 10 'rel  RH värde
                ' Only months in phases 1–3 are processed. Each humidity series keeps a
                ' previous/current pair (rh10/rh6, rh11/rh8, rh13/rh12, rh9/rh3), so a step can be
                ' drawn from last month's level to this month's.
                If (d1 > 0) And (d1 < 4) And (c21 = False) Then


                    rh1 = ALT(1).FUKT.RH_medfukt_1(2, nr_y_1) * 10 'rh med fukt 1
                    rh2 = ALT(1).FUKT.RH_medfukt_2(2, nr_y_1) * 10 'rh med fukt 2
                    rh5 = ALT(1).FUKT.RH_UtanFukttillskott(2, nr_y_1) * 10 'rh utan fukt

                    ' Temp is never assigned in this method, so c53 is True only if Temp still
                    ' holds 4, which it does not.
                    c53 = ((d1 = 3) And (Temp = 4))

                    rh10 = rh6
                    rh6 = rh2

                    rh11 = rh8
                    rh8 = rh1

                    rh13 = rh12
                    rh12 = rh7

                    rh9 = rh3
                    rh3 = rh5


                    c17(2) = c14(2)
                    c14(2) = CInt(rh4)
                    c6(2) = c5(2)
                    c5(2) = CInt(rh2)
                    ' On the first processed month, both ends use the current value; after that,
                    ' the start uses the previous month's value.
                    If c3 = True Then
                        c6(2) = CInt(rh2)
                        p45 = GO.SetPoint(d3, c5(2))
                        p48 = GO.SetPoint(d4, c5(2))
                    Else
                        p45 = GO.SetPoint(d3, c6(2))
                        p48 = GO.SetPoint(d4, c5(2))

                    End If

                    ' The phase sets the pen width to 2 for its colour, and it records the current
                    ' RH text and the phase number in c1.
                    Select Case d1

                        Case 1
                            MyPen.Width = 2
                            represMonth = CStr(c5(2) / 10)
                            c1 = 1


                        Case 2
                            MyPen3.Width = 2
                            represMonth = CStr(c5(2) / 10)
                            c1 = 2
                        Case 3
                            MyPen2.Width = 2
                            represMonth = CStr(c5(2) / 10)
                            c1 = 3
                    End Select

                    If c3 = True Then
                        rh9 = rh5
                        p46 = GO.SetPoint(d3, rh8)
                        p49 = GO.SetPoint(d4, rh8)
                    Else
                        p46 = GO.SetPoint(d3, rh11)
                        p49 = GO.SetPoint(d4, rh8)
                    End If

                    ' A dehumidifier value above zero for the phase sets c52, which adds the "Fukt
                    ' inne utan avfuktare" legend line at the end.
                    If ALT(1).FUKT.Avfuktare(d1) > 0 Then
                        c52 = True
                        text6 = CStr(CInt(rh3 / 10))
                    End If

                    If c3 = True Then
                        rh9 = rh5
                        p50 = GO.SetPoint(d3, rh3)
                        p51 = GO.SetPoint(d4, rh3)
                    Else
                        p50 = GO.SetPoint(d3, rh9)
                        p51 = GO.SetPoint(d4, rh3)
                    End If


                    v7 = CStr(CInt(rh3 / 10))
                    If c3 = True Then
                        rh13 = rh7
                        p52 = GO.SetPoint(d3, rh12)
                        p53 = GO.SetPoint(d4, rh12)
                    Else
                        p52 = GO.SetPoint(d3, rh13)
                        p53 = GO.SetPoint(d4, rh12)
                    End If


                    v8 = CStr(CInt(rh12 / 10))
                    ' Clearing c3 here, after every series has used it, makes each later month
                    ' take its previous-value branch.
                    c3 = False


                End If


            Next

        Next
        v12 = c1

        BackRect.Y = CInt(GO.Yvalue(850) - GO.YHeight(0))
        BackRect.Height = CInt((GO.YHeight(120)))
        BackRect.X = CInt(GO.Xvalue(40))
        BackRect.Width = CInt((GO(250)))

        ' The detailed legend first shows the three phase colour swatches at heights 800, 750 and
        ' 700. The line entries then start at 670 instead of 830.
        If EKUB_Start_Form.ShowAll = True Then
            BackRect.Y = CInt(GO.Yvalue(800) - GO.YHeight(40))
            BackRect.Height = CInt((GO.YHeight(40)))
            BackRect.X = CInt(GO.Xvalue(50))
            BackRect.Width = CInt((GO(30)))
            gr.FillRectangle(Brushes.LightPink, BackRect)
            p44 = GO.SetPoint(100, 830)
            gr.DrawString("Fukt generering fas 1", FontF, Brushes.Black, CType(p44, PointF))

            BackRect.Y = CInt(GO.Yvalue(750) - GO.YHeight(40))
            BackRect.Height = CInt((GO.YHeight(40)))
            BackRect.X = CInt(GO.Xvalue(50))
            BackRect.Width = CInt((GO(30)))
            gr.FillRectangle(Brushes.LightGreen, BackRect)

            p44 = GO.SetPoint(100, 780)
            gr.DrawString("Fukt generering fas 2", FontF, Brushes.Black, CType(p44, PointF))
            BackRect.Y = CInt(GO.Yvalue(700) - GO.YHeight(40))
            BackRect.Height = CInt((GO.YHeight(40)))
            BackRect.X = CInt(GO.Xvalue(50))
            BackRect.Width = CInt((GO(30)))
            gr.FillRectangle(Brushes.LightBlue, BackRect)
            p44 = GO.SetPoint(100, 730)
            gr.DrawString("Fukt generering fas 3", FontF, Brushes.Black, CType(p44, PointF))

            v18 = 670
        Else
            v18 = 830
        End If

        ' The detailed legend gives each phase's indoor line its own entry, 50 units apart. The
        ' compact legend draws one 30-unit line split into red, green and blue thirds under a
        ' single caption.
        If EKUB_Start_Form.ShowAll = True Then
            p44 = GO.SetPoint(50, v18)
            p47 = GO.SetPoint(75, v18)

            gr.DrawLine(MyPen, p44, p47)
            p47 = GO.SetPoint(100, v18 + 10)
            gr.DrawString("Fukt inomhus under fas 1", FontF, Brushes.Black, CType(p47, PointF))

            p44 = GO.SetPoint(50, v18 - 50)
            p47 = GO.SetPoint(75, v18 - 50)

            gr.DrawLine(MyPen3, p44, p47)
            p47 = GO.SetPoint(100, v18 - 40)
            gr.DrawString("Fukt inomhus under fas 2", FontF, Brushes.Black, CType(p47, PointF))

            p44 = GO.SetPoint(50, v18 - 100)
            p47 = GO.SetPoint(75, v18 - 100)

            gr.DrawLine(MyPen2, p44, p47)
            p47 = GO.SetPoint(100, v18 - 90)
            gr.DrawString("Fukt inomhus under fas 3", FontF, Brushes.Black, CType(p47, PointF))

            v18 = v18 - 150

        Else


            MyPen.Width = 3
            MyPen3.Width = 3
            MyPen2.Width = 3
            p44 = GO.SetPoint(50, v18)
            p47 = GO.SetPoint(60, v18)

            gr.DrawLine(MyPen, p44, p47)

            p44 = GO.SetPoint(60, v18)
            p47 = GO.SetPoint(70, v18)

            gr.DrawLine(MyPen3, p44, p47)
            p44 = GO.SetPoint(70, v18)
            p47 = GO.SetPoint(80, v18)

            gr.DrawLine(MyPen2, p44, p47)
            p47 = GO.SetPoint(100, v18 + 10)
            gr.DrawString("Fukt inomhus", FontF, Brushes.Black, CType(p47, PointF))

            v18 = v18 - 50

        End If


        ' Each further entry moves down 50 units. For example, in the compact legend: indoor at
        ' 830, "utan fuktgenerering" at 780, outdoor at 730, and the dehumidifier line at 680 when
        ' c52 is set.
        p44 = GO.SetPoint(50, v18)
        p47 = GO.SetPoint(75, v18)

        gr.DrawLine(MyPen5, p44, p47)
        p47 = GO.SetPoint(100, v18 + 10)
        gr.DrawString("Fukt utan fuktgenerering", FontF, Brushes.Black, CType(p47, PointF))

        v18 = v18 - 50

        p44 = GO.SetPoint(50, v18)
        p47 = GO.SetPoint(75, v18)

        gr.DrawLine(MyPen94, p44, p47)
        p47 = GO.SetPoint(100, v18 + 10)
        gr.DrawString("Fukt utomhus", FontF, Brushes.Black, CType(p47, PointF))

        If c52 = True Then
            v18 = v18 - 50
            p44 = GO.SetPoint(50, v18)
            p47 = GO.SetPoint(75, v18)
            gr.DrawLine(MyPen3, p44, p47)
            p47 = GO.SetPoint(100, v18 + 10)
            gr.DrawString("Fukt inne utan avfuktare", FontF, Brushes.Black, CType(p47, PointF))
        End If

        ' The caption sits at the critical level itself, 350 units along the x range.
        p47 = GO.SetPoint(350, v36_p_1)
        gr.DrawString("Kritisk Fuktnivå", FontF, Brushes.Black, CType(p47, PointF))

        ' The colour has alpha 96, so this small red circle is semi-transparent. Its position is
        ' given directly in bitmap pixels, not through GO.
        X4c = System.Drawing.Color.FromArgb(96, 255, 0, 0)
        myBrush3 = New SolidBrush(X4c)


        gr.FillEllipse(myBrush3, 10, 10, 10, 10)

        ' The bitmap now belongs to the picture box and is left undisposed. The Graphics object,
        ' fonts, pens and brushes created in this method are released below; the system brushes it
        ' uses are not.
        RF_PictureBox.Image = Bitmap

        gr.Dispose()
        ff.Dispose()
        ff2.Dispose()
        ff3.Dispose()
        FontF.Dispose()
        FontF15.Dispose()
        MyPen.Dispose()
        MyPen2.Dispose()
        MyPen3.Dispose()
        MyPen4.Dispose()
        MyPen5.Dispose()
        MyPen94.Dispose()
        GridPen.Dispose()
        Brus.Dispose()
        Brus2.Dispose()
        Brus3.Dispose()
        myBrush3.Dispose()

    End Sub
#End Region

End Module
