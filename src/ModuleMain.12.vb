' Draws a chart of indoor relative humidity over the scheduled period into a new bitmap and
' assigns that bitmap to the given PictureBox. Every coordinate goes through a Graph_Option_Class
' instance: logical x 0 to 1200 spans the diagram's months, and logical y 0 to 1000 is labelled 0
' to 100 percent. The routine reads the schedule and humidity data in ALT(1) and the climate data
' in CLIMATE. It calls CalcRelHum before reading any relative-humidity values. It then paints in
' layers: background bands, moisture-supplement bars, grid and month labels, humidity curves, and
' finally a legend, so later layers cover earlier ones.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing

Partial Module ModuleMain

    ''' <summary>
    ''' FasToDraw picks the curves. 0 draws the phase-coloured humidity curve plus the purple curve
    ''' without moisture supplement. 1, 2 and 3 draw a red, green or blue curve. 4 draws all three
    ''' of those. Any other value draws only the background, bars, grid and legend.
    ''' </summary>
    Public Sub DrawHumOld(ByVal RF_PictureBox As PictureBox, ByVal MLabel As Label, ByVal FasToDraw As Integer)
        MLabel.Text = "Fukt under " & ALT(1).SCHEDULE.NrOfYear & " År"

        ' Startmanad is one month before the diagram start, so X = Years - Startmanad is 0 for
        ' that month and 1 for the first diagram month. For example, Start = 3 gives Startmanad =
        ' 2, so month 3 maps to X = 1.
        Dim Mnd As Integer = ALT(1).SCHEDULE.Diagram.Start
        Dim Sluttmanad As Integer = ALT(1).SCHEDULE.Diagram.Stopp
        Dim Startmanad As Integer = ALT(1).SCHEDULE.Diagram.Start - 1
        Dim EndMonth As Integer

        Dim NumberOfMonth As Integer = ALT(1).SCHEDULE.Diagram.Start

        Dim g2 As Graph_Option_Class
        Dim MRect, OtherRect, NewRect As Rectangle
        ' The bitmap is sized to the PictureBox, so the chart is redrawn at whatever size the
        ' control has when this is called.
        Dim Bild As New Bitmap(RF_PictureBox.Width, RF_PictureBox.Height)
        Dim BildGraph As Graphics = Graphics.FromImage(Bild)

        g2 = New Graph_Option_Class(Bild, 1280, 1080, 40, 40)
        Dim RelFuktFont As New Font("Microsoft Sans Serif", 12, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Dim TestRect As Rectangle
        Dim TestPen As New Pen(Brushes.BlanchedAlmond)

        MRect = New Rectangle()
        Dim MonthInterval(5) As Point
        Dim Startmonth As Integer = 7
        Dim XValue As Integer
        XValue = 1000 '' värdet för 100%
        Dim SizeValue As Integer = 11
        Dim fontName As String = "Arial"

        Dim isBold As Boolean = False
        Dim isItalic As Boolean = False
        Dim isStrikeout As Boolean = False
        Dim textStyle As FontStyle = FontStyle.Regular

        If isBold Then textStyle = textStyle Or FontStyle.Bold
        If isItalic Then textStyle = textStyle Or FontStyle.Italic
        If isStrikeout Then textStyle = textStyle Or FontStyle.Strikeout

        Dim FS As New Font(fontName, SizeValue, textStyle)
        Dim FasFont As New Font(fontName, CInt(SizeValue * 1.5), textStyle)
        Dim MonthFont As New Font(fontName, CInt(SizeValue * 1.2), textStyle)
        Dim ValueFont As New Font(fontName, CInt(SizeValue * 1.2), textStyle)
        Dim Pointx As Point()
        Dim SPoint As Point
        Dim EPoint As Point
        Dim fontBrush As Brush
        fontBrush = Brushes.Black

        Dim TPen As New Pen(Brushes.Red, 4)
        Dim BPen As New Pen(Brushes.Green, 4)
        Dim YPen As New Pen(Brushes.Blue, 4)
        Dim PPen As New Pen(Brushes.Black, 4)
        Dim GPen As New Pen(Brushes.Gray, 4)
        Dim SummaZ1 As Integer(), SummaZ2 As Integer(), SummaS1 As Integer(), SummaS2 As Integer(), SummaQ1 As Integer(), SummaQ2 As Integer()
        Dim SummaH1 As Integer(), SummaH2 As Integer(), SummaF1 As Integer(), SummaF2 As Integer()

        Dim EndMaxValue As Integer

        ' Scales with the year count, for example 2 years gives 2400. It is used only as the right
        ' end of the zero baseline.
        EndMaxValue = ALT(1).SCHEDULE.NrOfYear * 1200

        Dim prizmBrush1 As SolidBrush
        prizmBrush1 = New SolidBrush(Color.FromArgb(240, 240, 255)) 'Kristallblå
        Dim prizmBrush2 As SolidBrush
        prizmBrush2 = New SolidBrush(Color.FromArgb(240, 255, 240))
        Dim prizmBrush3 As SolidBrush
        prizmBrush3 = New SolidBrush(Color.FromArgb(255, 240, 240))

        ReDim SummaZ1(3), SummaZ2(3), SummaS1(3), SummaS2(3), SummaQ1(3), SummaQ2(3), SummaH1(3), SummaH2(3), SummaF1(3), SummaF2(3)

        NewRect.X = g2.Xvalue(0)
        NewRect.Y = g2.Yvalue_Upper(0)
        NewRect.Height = g2.YHeight(1000)
        ' g2(...) is used for every width in this routine, while Xvalue, Yvalue and YHeight handle
        ' positions and heights.
        NewRect.Width = g2(1200)

        ' The division is done in floating point and then rounded to Integer. For example,
        ' NrOfMonth = 7 gives 171.43, which becomes 171. The last column therefore need not end
        ' exactly at 1200.
        Dim Interval As Integer = 1200 / ALT(1).SCHEDULE.Diagram.NrOfMonth

        BildGraph.FillRectangle(Brushes.White, NewRect)

        Dim Temp_Value As Single
        Dim Temp_Value2 As Single
        ' Critical RH is scaled by 10 onto the 0 to 1000 axis, for example 75 becomes 750. The
        ' same value is reused for the gray line and its label.
        Temp_Value = ALT(1).FUKT.KritiskRH * 10

        ' The whole plot is first painted pale red. A pale green band of height Temp_Value is then
        ' placed over it starting at Yvalue_Upper(1000 - Temp_Value), so only the part outside
        ' that band stays red.
        BildGraph.FillRectangle(prizmBrush3, NewRect)

        NewRect.Y = g2.Yvalue_Upper(1000 - Temp_Value)
        NewRect.Height = g2.YHeight(Temp_Value)

        BildGraph.FillRectangle(prizmBrush2, NewRect)

        Dim Fas As Integer

        Fas = 1

        ' Walks every month of every scheduled year as a running month index and draws a
        ' supplement bar for each month inside the diagram range.
        For i2 = 1 To ALT(1).SCHEDULE.NrOfYear

            For i = 1 To 12
                Dim Years As Integer = i + (i2 - 1) * 12
                If Years >= Startmanad And Years <= Sluttmanad Then
                    Dim X As Integer = Years - Startmanad
                    Dim Start As Integer

                    ' Each bar starts where the previous one ended, with EndMonth starting at 0.
                    ' With Interval 171, X = 1 spans 0 to 171 and X = 2 spans 171 to 342. The
                    ' extra 2 in the width makes neighbouring bars overlap slightly.
                    Start = EndMonth
                    EndMonth = X * Interval

                    Fas = ALT(1).SCHEDULE.MV(Years).FasIndex

                    ' Only phases 1, 2 and 3 are filled (pink, green, blue). Phases 0 and 4 and
                    ' any other value compute a rectangle but paint nothing.
                    Select Case Fas
                        Case 0
                            Temp_Value2 = 0
                            NewRect.Y = g2.Yvalue(0) - g2.YHeight(Temp_Value2)
                            NewRect.Height = g2.YHeight(Temp_Value2)
                            NewRect.X = g2.Xvalue(Start)
                            NewRect.Width = g2(EndMonth - Start) + 2

                        Case 1
                            ' The bar height is the month's moisture supplement at index 2,
                            ' multiplied by 50 into logical y units.
                            Temp_Value2 = ALT(1).FUKT.FuktTillskott(2, Years) * 50
                            NewRect.Y = g2.Yvalue(0) - g2.YHeight(Temp_Value2)
                            NewRect.Height = g2.YHeight(Temp_Value2)
                            NewRect.X = g2.Xvalue(Start)
                            NewRect.Width = g2(EndMonth - Start) + 2
                            BildGraph.FillRectangle(Brushes.LightPink, NewRect)

                        Case 2
                            Temp_Value2 = ALT(1).FUKT.FuktTillskott(2, Years) * 50
                            NewRect.Y = g2.Yvalue(0) - g2.YHeight(Temp_Value2)
                            NewRect.Height = g2.YHeight(Temp_Value2)
                            NewRect.X = g2.Xvalue(Start)
                            NewRect.Width = g2(EndMonth - Start) + 2
                            BildGraph.FillRectangle(Brushes.LightGreen, NewRect)

                        Case 3
                            Temp_Value2 = ALT(1).FUKT.FuktTillskott(2, Years) * 50
                            NewRect.Y = g2.Yvalue(0) - g2.YHeight(Temp_Value2)
                            NewRect.Height = g2.YHeight(Temp_Value2)
                            NewRect.X = g2.Xvalue(Start)
                            NewRect.Width = g2(EndMonth - Start) + 2
                            BildGraph.FillRectangle(Brushes.LightBlue, NewRect)

                        Case 4
                            Temp_Value2 = 0

                            NewRect.Y = g2.Yvalue(0) - g2.YHeight(Temp_Value2)
                            NewRect.Height = g2.YHeight(Temp_Value2)
                            NewRect.X = g2.Xvalue(Start)
                            NewRect.Width = g2(EndMonth - Start) + 2

                        Case Else

                            Temp_Value2 = 0
                            NewRect.Y = g2.Yvalue(0) - g2.YHeight(Temp_Value2)
                            NewRect.Height = g2.YHeight(Temp_Value2)

                            NewRect.X = g2.Xvalue(Start)
                            NewRect.Width = g2(EndMonth - Start) + 2

                    End Select

                End If
            Next

        Next

        ' Gray line at the critical humidity level across the full diagram width.
        SPoint = g2.SetPoint(0, Temp_Value)
        EPoint = g2.SetPoint(1200, Temp_Value)

        BildGraph.DrawLine(GPen, SPoint, EPoint)

        TestPen.Color = Color.DarkGray

        SPoint = g2.SetPoint(0, 0)
        ' The baseline runs to EndMaxValue rather than 1200, so with more than one year it
        ' continues past the last column.
        EPoint = g2.SetPoint(EndMaxValue, 0)

        BildGraph.DrawLine(TestPen, SPoint, EPoint)

        Dim Counter1 As Integer = 0

        For k = 1 To ALT(1).SCHEDULE.NrOfYear
            ' i starts at 0 so that each year boundary gets a gridline. Year k with i = 0 gives
            ' the same Years as year k-1 with i = 12, so that line is drawn twice at the same
            ' place.
            For i = 0 To 12
                Dim Years As Integer = i + (k - 1) * 12
                If Years >= Startmanad And Years <= Sluttmanad Then
                    Dim X As Integer = Years - Startmanad
                    SPoint = g2.SetPoint(X * Interval, 0)

                    EPoint = g2.SetPoint(X * Interval, 1000)
                    BildGraph.DrawLine(TestPen, SPoint, EPoint)

                    ' The month label is placed 70 units left of its gridline, inside the column
                    ' that ends at that line, on the zero baseline.
                    SPoint = g2.SetPoint(X * Interval - 70, 0)
                    If i > 0 Then
                        Dim DrawMonth As String
                        If ALT(1).SCHEDULE.NrOfYear = 1 Then
                            ' The MonthNameShort value is immediately replaced by the schedule's
                            ' own short display name.
                            DrawMonth = MonthNameShort(i)
                            DrawMonth = ALT(1).SCHEDULE.MV(Years).Display_Name_Short

                            BildGraph.DrawString(DrawMonth, FS, Brushes.Black, SPoint)
                        Else
                            ' With several years the labels are thinned to every NrOfYear-th
                            ' month. For example, with NrOfYear = 2, every second month in range
                            ' gets a label.
                            Counter1 = Counter1 + 1
                            If Counter1 = ALT(1).SCHEDULE.NrOfYear Then
                                DrawMonth = ALT(1).SCHEDULE.MV(Years).Display_Name_Short
                                BildGraph.DrawString(DrawMonth, FS, Brushes.Black, SPoint)
                                Counter1 = 0
                            End If

                        End If

                    End If
                End If

            Next
        Next

        ' Eleven horizontal gridlines at 0, 100, and so on up to 1000. Each is labelled 0 to 100
        ' at x = -35, left of the plot, and 20 units above the line.
        For j = 0 To 1000 Step 100
            SPoint = g2.SetPoint(0, j)
            EPoint = g2.SetPoint(1200, j)

            BildGraph.DrawLine(TestPen, SPoint, EPoint)
            SPoint = g2.SetPoint(-35, j + 20)

            BildGraph.DrawString(CStr(j / 10), FS, Brushes.Black, SPoint)
        Next

        Dim point_number As Integer
        Dim DrawLineColor As Color

        ' Must run before the RH_UtanFukttillskott, RelativFukt_2 and RH_medfukt_2 values below
        ' are read.
        ALT(1).FUKT.CalcRelHum()

        ' Seeds the starting point of every curve for positions 1 to 3. The phase checked is that
        ' of month 1 when Startmanad is 0, otherwise that of the start month. For phases 0 and 4,
        ' the seed is month 1's climate humidity taken as is, without the factor 10. Otherwise the
        ' humidity model's values are scaled by 10.
        For pos = 1 To 3
            If Startmanad = 0 Then
                Fas = ALT(1).SCHEDULE.MV(1).FasIndex
                If Fas = 0 Or Fas = 4 Then
                    SummaZ1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaS1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaQ1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaH1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaF1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                Else
                    SummaZ1(pos) = ALT(1).FUKT.RH_UtanFukttillskott(pos, Startmanad + 1) * 10
                    SummaS1(pos) = ALT(1).FUKT.RelativFukt_2(pos, Startmanad + 1) * 10
                    ' When the diagram starts at month 1, the Q seed comes from month 12, while
                    ' the H and F seeds come from the start month.
                    SummaQ1(pos) = ALT(1).FUKT.RH_medfukt_2(pos, 12) * 10
                    SummaH1(pos) = ALT(1).FUKT.RH_medfukt_2(pos, Mnd) * 10
                    SummaF1(pos) = ALT(1).FUKT.RH_medfukt_2(pos, Mnd) * 10
                End If
            Else
                Fas = ALT(1).SCHEDULE.MV(NumberOfMonth).FasIndex
                If Fas = 0 Or Fas = 4 Then
                    SummaZ1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaS1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaQ1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaH1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                    SummaF1(pos) = CLIMATE.MonthData(1).RelativeHumidity(pos)
                Else
                    SummaZ1(pos) = ALT(1).FUKT.RH_UtanFukttillskott(pos, Startmanad + 1) * 10
                    SummaS1(pos) = ALT(1).FUKT.RelativFukt_2(pos, Startmanad + 1) * 10
                    SummaQ1(pos) = ALT(1).FUKT.RH_medfukt_2(pos, Startmanad) * 10
                    SummaH1(pos) = ALT(1).FUKT.RH_medfukt_2(pos, NumberOfMonth) * 10
                    SummaF1(pos) = ALT(1).FUKT.RH_medfukt_2(pos, NumberOfMonth) * 10
                End If
            End If

        Next

        ' The previous-value arrays start equal to the seeds, so the first drawn segment begins at
        ' the seed value.
        For pos = 1 To 3

            SummaZ2(pos) = SummaZ1(pos)
            SummaS2(pos) = SummaS1(pos)
            SummaQ2(pos) = SummaQ1(pos)
            SummaH2(pos) = SummaH1(pos)
            SummaF2(pos) = SummaF1(pos)

        Next

        Dim Counter3 As Integer
        Dim Counter4 As Integer

        Counter3 = 0
        Counter4 = 0

        ' Only index 2 is processed. Every "fas1 = 2" test below is therefore true, which means
        ' pens get width 3 and value labels are always drawn.
        For fas1 = 2 To 2
            For k = 1 To ALT(1).SCHEDULE.NrOfYear
                For i = 0 To 12

                    Dim BlockMaxX As Integer
                    Dim BlockMinX As Integer
                    Dim Years As Integer = i + (k - 1) * 12

                    If Years >= Startmanad And Years <= Sluttmanad Then ''Värde mellan start och slutmånad

                        Dim X As Integer = Years - Startmanad
                        Fas = ALT(1).SCHEDULE.MV(Years).FasIndex

                        ' BlockMinX takes the previous segment end and Counter4 becomes the new
                        ' one. The Double result is rounded to Integer, for example Interval 171
                        ' and X = 2 give 342 + 85.5, which rounds to 428.
                        BlockMinX = Counter4
                        Counter4 = X * Interval + 0.5 * Interval

                        ' Counter4 has already moved before this skip. The next drawn segment
                        ' therefore starts at this skipped month's x, but from the value of the
                        ' last drawn month, so the line bridges phases 0 and 4.
                        If Fas = 0 Or Fas = 4 Then
                            Continue For
                        End If

                        ' This blocks the repeated year-boundary month, where i = 0 reproduces the
                        ' previous i = 12. In that case X, and so Counter4, equal BlockMinX, and
                        ' nothing is drawn or shifted.
                        If Counter4 > BlockMinX Then
                            If FasToDraw = 0 Then
                                ' Each series keeps its previous value in the "2" array and its
                                ' new value in the "1" array. Each segment runs from the old value
                                ' at BlockMinX to the new value at Counter4.
                                SummaZ2(fas1) = SummaZ1(fas1)
                                SummaZ1(fas1) = ALT(1).FUKT.RH_UtanFukttillskott(fas1, Years) * 10

                                SummaS2(fas1) = SummaS1(fas1)
                                SummaS1(fas1) = ALT(1).FUKT.RH_medfukt_2(fas1, Years) * 10

                                SPoint = g2.SetPoint(BlockMinX, SummaS2(fas1))
                                EPoint = g2.SetPoint(Counter4, SummaS1(fas1))

                                Select Case Fas
                                    Case 1
                                        If fas1 = 2 Then TPen.Width = 3 Else TPen.Width = 1
                                        BildGraph.DrawLine(TPen, SPoint, EPoint)

                                        ' The label shows the new value divided by 10 as a
                                        ' percentage, but it is written at the segment's start
                                        ' point.
                                        If fas1 = 2 Then BildGraph.DrawString(SummaS1(fas1) / 10, FS, Brushes.Red, SPoint)
                                    Case 2
                                        If fas1 = 2 Then BPen.Width = 3 Else BPen.Width = 1
                                        BildGraph.DrawLine(BPen, SPoint, EPoint)

                                        If fas1 = 2 Then BildGraph.DrawString(SummaS1(fas1) / 10, FS, Brushes.Green, SPoint)
                                    Case 3
                                        If fas1 = 2 Then YPen.Width = 3 Else YPen.Width = 1
                                        BildGraph.DrawLine(YPen, SPoint, EPoint)

                                        If fas1 = 2 Then BildGraph.DrawString(SummaS1(fas1) / 10, FS, Brushes.Blue, SPoint)
                                    Case Else
                                        If fas1 = 2 Then PPen.Width = 3 Else PPen.Width = 1
                                        BildGraph.DrawLine(PPen, SPoint, EPoint)

                                        If fas1 = 2 Then BildGraph.DrawString(SummaS1(fas1) / 10, FS, Brushes.Black, SPoint)
                                End Select

                                ' Purple segment for humidity without moisture supplement. Its
                                ' label shows the previous value, rounded to a whole percent.
                                SPoint = g2.SetPoint(BlockMinX, SummaZ2(fas1))
                                EPoint = g2.SetPoint(Counter4, SummaZ1(fas1))

                                If fas1 = 2 Then BildGraph.DrawLine(Pens.Purple, SPoint, EPoint)
                                If fas1 = 2 Then BildGraph.DrawString(CInt(SummaZ2(fas1) / 10), FS, Brushes.Purple, SPoint)


                            End If

                            ' The red, green and blue series all read RH_medfukt_2 with the same
                            ' arguments. With FasToDraw = 4 the three lines coincide, and blue,
                            ' drawn last, lies on top. TestPen is shared, so its colour and width
                            ' are reset before each use.
                            If FasToDraw = 1 Or FasToDraw = 4 Then
                                TestPen.Color = Color.Red
                                If fas1 = 2 Then TestPen.Width = 3 Else TestPen.Width = 1

                                SummaQ2(fas1) = SummaQ1(fas1)
                                SummaQ1(fas1) = ALT(1).FUKT.RH_medfukt_2(fas1, Years) * 10

                                SPoint = g2.SetPoint(BlockMinX, SummaQ2(fas1))
                                EPoint = g2.SetPoint(Counter4, SummaQ1(fas1))

                                BildGraph.DrawLine(TestPen, SPoint, EPoint)
                                If fas1 = 2 Then BildGraph.DrawString(SummaQ2(fas1) / 10, FS, Brushes.Red, SPoint)

                            End If

                            If FasToDraw = 2 Or FasToDraw = 4 Then
                                TestPen.Color = Color.Green
                                If fas1 = 2 Then TestPen.Width = 3 Else TestPen.Width = 1


                                SummaH2(fas1) = SummaH1(fas1)
                                SummaH1(fas1) = ALT(1).FUKT.RH_medfukt_2(fas1, Years) * 10

                                SPoint = g2.SetPoint(BlockMinX, SummaH2(fas1))
                                EPoint = g2.SetPoint(Counter4, SummaH1(fas1))

                                BildGraph.DrawLine(TestPen, SPoint, EPoint)
                                If fas1 = 2 Then BildGraph.DrawString(SummaH2(fas1) / 10, FS, Brushes.Green, SPoint)
                            End If

                            If FasToDraw = 3 Or FasToDraw = 4 Then
                                TestPen.Color = Color.Blue
                                If fas1 = 2 Then TestPen.Width = 3 Else TestPen.Width = 1

                                SummaF2(fas1) = SummaF1(fas1)
                                SummaF1(fas1) = ALT(1).FUKT.RH_medfukt_2(fas1, Years) * 10

                                SPoint = g2.SetPoint(BlockMinX, SummaF2(fas1))
                                EPoint = g2.SetPoint(Counter4, SummaF1(fas1))

                                BildGraph.DrawLine(TestPen, SPoint, EPoint)
                                If fas1 = 2 Then BildGraph.DrawString(SummaF2(fas1) / 10, FS, Brushes.Blue, SPoint)
                            End If
                        End If

                    End If

                Next

            Next

        Next

        ' White box behind the legend so the curves do not show through it.
        NewRect.Y = g2.Yvalue(850) - g2.YHeight(0)
        NewRect.Height = g2.YHeight(375)
        NewRect.X = g2.Xvalue(40)
        NewRect.Width = g2(250)
        BildGraph.FillRectangle(Brushes.White, NewRect)

        Dim YBETA As Integer
        ' With ShowAll set on the start form, a swatch for each supplement phase is added. YBETA
        ' then marks the y position of the next legend row: 670 after the swatches, 830 without
        ' them.
        If EKUB_Start_Form.ShowAll = True Then
            NewRect.Y = g2.Yvalue(800) - g2.YHeight(40)
            NewRect.Height = g2.YHeight(40)
            NewRect.X = g2.Xvalue(50)
            NewRect.Width = g2(30)
            BildGraph.FillRectangle(Brushes.LightPink, NewRect)

            SPoint = g2.SetPoint(100, 830)
            BildGraph.DrawString(("Fukt generering fas 1"), FS, Brushes.Black, SPoint)

            NewRect.Y = g2.Yvalue(750) - g2.YHeight(40)
            NewRect.Height = g2.YHeight(40)
            NewRect.X = g2.Xvalue(50)
            NewRect.Width = g2(30)
            BildGraph.FillRectangle(Brushes.LightGreen, NewRect)

            SPoint = g2.SetPoint(100, 780)
            BildGraph.DrawString(("Fukt generering fas 2"), FS, Brushes.Black, SPoint)

            NewRect.Y = g2.Yvalue(700) - g2.YHeight(40)
            NewRect.Height = g2.YHeight(40)
            NewRect.X = g2.Xvalue(50)
            NewRect.Width = g2(30)
            BildGraph.FillRectangle(Brushes.LightBlue, NewRect)

            SPoint = g2.SetPoint(100, 730)
            BildGraph.DrawString(("Fukt generering fas 3"), FS, Brushes.Black, SPoint)


            YBETA = 670
        Else
            YBETA = 830

        End If

        ' One line sample per phase, rows 50 apart. YBETA drops by 150 to the row below, for
        ' example 670 becomes 520.
        If EKUB_Start_Form.ShowAll = True Then
            SPoint = g2.SetPoint(50, YBETA)
            EPoint = g2.SetPoint(75, YBETA)

            BildGraph.DrawLine(TPen, SPoint, EPoint)
            EPoint = g2.SetPoint(100, YBETA + 10)
            BildGraph.DrawString(("Fukt inomhus under fas 1"), FS, Brushes.Black, EPoint)

            SPoint = g2.SetPoint(50, YBETA - 50)
            EPoint = g2.SetPoint(75, YBETA - 50)

            BildGraph.DrawLine(BPen, SPoint, EPoint)
            EPoint = g2.SetPoint(100, YBETA - 40)

            BildGraph.DrawString(("Fukt inomhus under fas 2"), FS, Brushes.Black, EPoint)

            SPoint = g2.SetPoint(50, YBETA - 100)
            EPoint = g2.SetPoint(75, YBETA - 100)
            BildGraph.DrawLine(YPen, SPoint, EPoint)
            EPoint = g2.SetPoint(100, YBETA - 90)

            BildGraph.DrawString(("Fukt inomhus under fas 3"), FS, Brushes.Black, EPoint)
            YBETA = YBETA - 150
        Else

            ' Pen widths are forced to 3 here because the curve loop may have left them at their
            ' initial 4. The three colours are drawn as a single 30-unit sample.
            TPen.Width = 3
            BPen.Width = 3
            YPen.Width = 3


            SPoint = g2.SetPoint(50, YBETA)
            EPoint = g2.SetPoint(60, YBETA)

            BildGraph.DrawLine(TPen, SPoint, EPoint)
            SPoint = g2.SetPoint(60, YBETA)
            EPoint = g2.SetPoint(70, YBETA)


            BildGraph.DrawLine(BPen, SPoint, EPoint)

            SPoint = g2.SetPoint(70, YBETA)
            EPoint = g2.SetPoint(80, YBETA)

            BildGraph.DrawLine(YPen, SPoint, EPoint)

            EPoint = g2.SetPoint(100, YBETA + 10)

            BildGraph.DrawString(("Fukt inomhus"), FS, Brushes.Black, EPoint)


            YBETA = YBETA - 50
        End If

        ' The purple legend row is drawn at whatever YBETA the previous branch left, either 520 or
        ' 780.
        SPoint = g2.SetPoint(50, YBETA)
        EPoint = g2.SetPoint(75, YBETA)

        BildGraph.DrawLine(System.Drawing.Pens.Purple, SPoint, EPoint)
        EPoint = g2.SetPoint(100, YBETA + 10)

        BildGraph.DrawString(("Fukt utan fuktgenerering"), FS, Brushes.Black, EPoint)

        ' The label sits at x 350 at the height of the critical line.
        EPoint = g2.SetPoint(350, Temp_Value)
        BildGraph.DrawString(("Kritisk Fuktnivå"), FS, Brushes.Black, EPoint)

        Dim ellipseBrush As Brush
        ' Alpha 96 makes the red semi-transparent. The ellipse is placed in bitmap pixels, not in
        ' logical chart units.
        Dim ellipseColor As Color = Color.FromArgb(96, 255, 0, 0)

        ellipseBrush = New System.Drawing.SolidBrush(ellipseColor)

        BildGraph.FillEllipse(ellipseBrush, 10, 10, 10, 10)
        ' The Graphics object is released before the bitmap is handed to the PictureBox, so all
        ' drawing must happen above this line.
        BildGraph.Dispose()
        RF_PictureBox.Image = Bild
    End Sub

End Module
