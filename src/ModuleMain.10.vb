' Draws a relative-humidity chart for the first ALT entry into an off-screen bitmap and shows it
' in the given picture box. Drawing runs in layers: background bands split at the critical level,
' one coloured bar per month from FuktTillskott for the month's phase, the month and percent grid,
' the humidity curves, and a legend. Month indexes run as A = month + (year - 1) * 12, and month A
' sits in a column starting at (A - startInt) * Xpos graph units. The curves come from a table of
' per-month RH values that is filled first and then handed to DrawSegment one month at a time, in
' order.
Partial Module ModuleMain



  ''' <summary>
  ''' MLabel may be Nothing, in which case only the picture is updated. Everything is drawn into
  ''' HumBitmap, which is sized to the picture box and only replaces the box's image on the last
  ''' line.
  ''' </summary>
  Public Sub DrawHumOOLLDD(RF_PictureBox As PictureBox, MLabel As Label)
    Dim FuktTillskott_Test As Double = ALT(1).FUKT.FuktTillskott(3, 7)
    ' The caption is built by concatenating the year count, e.g. 2 years gives "Fukt under 2 År".
    If MLabel IsNot Nothing Then MLabel.Text = "Fukt under " & ALT(1).SCHEDULE.NrOfYear & " År"
    Dim noColor As Boolean
    Dim A As Integer
    Dim LPos As Integer
    Dim LStartPos As Integer
    Dim YStart As Integer
    Dim yTemp As Integer
    Dim xStart As Integer
    Dim ColorHeight As Integer
    Dim ColorUpperRect As Rectangle 'Değişkenlerin tanımlandığı kısım.
    '========================================================================================================================================================
    Dim startInt, endInt As Integer
    ' startInt is one below the diagram's first month, so (A - startInt) numbers the shown months
    ' from 1; endInt is the last month index that gets a bar.
    startInt = ALT(1).SCHEDULE.Diagram.Start - 1
    YStart = ALT(1).SCHEDULE.Diagram.Start
    endInt = ALT(1).SCHEDULE.Diagram.Stopp
    LStartPos = ALT(1).SCHEDULE.Diagram.Start 'grafto neresinden başlanıcağı için API gninde tanımlanan yıl başlangıcı yazılıyor.


    Dim HumBitmap As Bitmap
    HumBitmap = New Bitmap(RF_PictureBox.Width, RF_PictureBox.Height)
    ' Every later coordinate passes through graph: SetPoint, Xvalue, Yvalue and the default member
    ' map chart units to bitmap positions, with x running 0 to 1200 and y 0 to 1000.
    Dim graph As New Graph_Option_Class(HumBitmap, 1280, 1080, 40, 40)
    Dim myFont As New Font("Microsoft Sans Serif", 12, FontStyle.Regular, GraphicsUnit.Point, 0)

    Dim R_Humans As New Rectangle 'Kullanılan veri yapısı tanımlanıyor
    Dim RColor As Rectangle
    Dim LineFirstValue As New Pen(Brushes.BlanchedAlmond) 'pen tipinde nesne oluşturuluyor.
    Dim str_BC As String = ""
    Dim FasIndex As Integer = 0
    Dim str_Rum As String
    Dim str_Humans As String = ""
    Dim str_Led As String = ""
    Dim str_Humans_latent As String = ""
    Dim Points(5) As Point
    Dim PointCount As Integer = 7
    Dim miliseconds As Integer = 1000
    Dim FontSize As Integer = 11
    Dim FontTyp As String = "Arial"
    Dim bolFontBold As Boolean = False
    Dim bolFontItalic As Boolean = False
    Dim bolFontUnderline As Boolean = False
    Dim strFont As FontStyle = FontStyle.Regular
    ' All three style flags are fixed at False, so strFont stays Regular and each font below is
    ' plain Arial.
    If bolFontBold Then
      strFont = strFont Or FontStyle.Bold
    End If
    If bolFontItalic Then
      strFont = strFont Or FontStyle.Italic
    End If
    If bolFontUnderline Then
      strFont = strFont Or FontStyle.Strikeout
    End If
    '=================================================
    Dim SysFont As New Font(FontTyp, FontSize, strFont)
    Dim sysFontHeader As New Font(FontTyp, CInt(FontSize * 1.5), strFont)
    Dim myFontSub As New Font(FontTyp, CInt(FontSize * 1.2), strFont)
    Dim sysFont_Button As New Font(FontTyp, CInt(FontSize * 1.2), strFont)
    '====================MyBrushes==================

    Dim myBrush_Black As Brush = Brushes.Black

    '-------------Pens--------------
    Dim Pen_MoistureCap_Solid_Red As Pen = New Pen(Brushes.Red, 4)
    Dim Pen_MoistureCap_RoomAir_BLUE As Pen = New Pen(Brushes.Green, 1)
    Dim Pen_Moisturecap_Outside_BLUE As Pen = New Pen(Brushes.Blue, 4)
    Dim Pen_NoMoisture__Grey_1 As Pen = New Pen(Brushes.Black, 2)
    Dim Pen_NoMoisturecap_Outside_2 As Pen = New Pen(Brushes.Gray, 4)
    Dim Pen_MoistureCap_Outside_Grey As Pen = New Pen(Brushes.LightGray, 4)
    Dim Month As Integer
    Dim RC As Integer = ALT(1).SCHEDULE.NrOfYear * 1200
    Dim UtanFukttillskott_Temp(3) As Integer
    Dim UtanFukttillskott_Temp2(3) As Integer
    Dim MedFukt_2_Temp(3) As Integer
    Dim MedFukt_2_Temp2(3) As Integer
    Dim MedFukt_1_Temp(3) As Integer
    Dim MedFukt_1_Temp2(3) As Integer
    Dim MedFukt_Start_Temp(3) As Integer
    Dim MedFukt_Start_Temp2(3) As Integer
    Dim MedFukt_Year_Temp(3) As Integer
    Dim MedFukt_Year_Temp2(3) As Integer
    Dim Climat_Temp(3) As Integer
    Dim Climat_Temp2(3) As Integer
    Dim G As Graphics
    ' Drawing on G writes straight into HumBitmap; G must be disposed before the bitmap is shown.
    G = Graphics.FromImage(HumBitmap)
    Dim mySolidBrush1 As Brush = New SolidBrush(Color.FromArgb(240, 240, 255))
    Dim mySolidBrush2 As Brush = New SolidBrush(Color.FromArgb(240, 255, 240))
    Dim mySolidBrush3 As Brush = New SolidBrush(Color.FromArgb(255, 240, 240))
    ' The whole 1200 by 1000 plot area is filled first, then a band whose height equals the
    ' critical level is painted over it in the green-tinted brush, so the two tints meet at the
    ' critical line.
    ColorUpperRect.X = graph.Xvalue(0)
    ColorUpperRect.Y = graph.Yvalue_Upper(0)
    ColorUpperRect.Height = graph.YHeight(1000)
    ColorUpperRect.Width = graph(1200)
    Dim Xpos As Integer
    ' Column width per month in chart units, rounded by CInt; e.g. 24 months give 50 and 7 months
    ' give 171. NrOfMonth must not be 0, because CInt of the infinite quotient throws an
    ' OverflowException.
    Xpos = CInt(1200 / ALT(1).SCHEDULE.Diagram.NrOfMonth)
    G.FillRectangle(Brushes.White, ColorUpperRect)
    ' KritiskRH is scaled by 10 to the 0 to 1000 axis; e.g. 75 becomes 750, drawn at the axis
    ' label 75.
    Dim CriticalMoistureLimit As Single = ALT(1).FUKT.KritiskRH * 10
    G.FillRectangle(mySolidBrush3, ColorUpperRect)
    ColorUpperRect.Y = graph.Yvalue_Upper(1000 - CriticalMoistureLimit)
    ColorUpperRect.Height = graph.YHeight(CriticalMoistureLimit)
    G.FillRectangle(mySolidBrush2, ColorUpperRect)
    Dim FirstValue As Single
    Dim FuktValue As Double
    Dim Fas As Integer = 1
    For x1 As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
      For Month = 1 To 12
        A = (Month + (x1 - 1) * 12)
        ' Because startInt is Start - 1, month Start - 1 also passes this test. It gets LPos 0 and
        ' only a 2-unit sliver at x 0, and month Start then fills the first full column from 0 to
        ' Xpos.
        If A >= startInt And A <= endInt Then
          LPos = A - startInt
          ' Each bar runs from the previous month's right edge (xStart) to this month's (yTemp),
          ' so bars line up edge to edge in month order.
          xStart = yTemp
          yTemp = LPos * Xpos
          Fas = ALT(1).SCHEDULE.MV(A).FasIndex
          ' The phase picks which FuktTillskott row is read and the bar colour; phases 0 and 4
          ' draw no bar.
          Select Case Fas
            Case 0
            Case 1
              FuktValue = ALT(1).FUKT.FuktTillskott(1, A)
              ' Bar height is the supplement times 50; e.g. 2.0 gives 200 units, which is 20 on
              ' the percent axis.
              FirstValue = FuktValue * 50 'dizinin A sütunundaki değer 50 ile çarpılıyor
              RColor.Y = graph.Yvalue(0) - graph.YHeight(FirstValue)
              RColor.Height = graph.YHeight(FirstValue)
              RColor.X = graph.Xvalue(xStart)
              ' The extra 2 units overlap the next bar, so no background shows through gaps left
              ' by integer rounding.
              RColor.Width = graph(yTemp - xStart) + 2
              G.FillRectangle(Brushes.LightPink, RColor)
            Case 2
              FuktValue = ALT(1).FUKT.FuktTillskott(2, A)
              FirstValue = FuktValue * 50
              RColor.Y = graph.Yvalue(0) - graph.YHeight(FirstValue)
              RColor.Height = graph.YHeight(FirstValue)
              RColor.X = graph.Xvalue(xStart)
              RColor.Width = graph(yTemp - xStart) + 2
              G.FillRectangle(Brushes.LightGreen, RColor)

            Case 3
              FuktValue = ALT(1).FUKT.FuktTillskott(3, A)
              FirstValue = FuktValue * 50
              RColor.Y = graph.Yvalue(0) - graph.YHeight(FirstValue)
              RColor.Height = graph.YHeight(FirstValue)
              RColor.X = graph.Xvalue(xStart)
              RColor.Width = graph(yTemp - xStart) + 2
              G.FillRectangle(Brushes.LightBlue, RColor)
            Case 4

          End Select
        End If

      Next
    Next

    Dim myPos1 As Point
    Dim myPos4 As Point

    ' The critical line crosses the full 1200-unit width at the scaled level, over the bars.
    myPos1 = graph.SetPoint(0, CriticalMoistureLimit)
    myPos4 = graph.SetPoint(1200, CriticalMoistureLimit)
    G.DrawLine(Pen_NoMoisturecap_Outside_2, myPos1, myPos4)


    ' The pen was created BlanchedAlmond but is recoloured before first use, so every gridline and
    ' the base line are dark gray.
    LineFirstValue.Color = Color.DarkGray

    myPos1 = graph.SetPoint(0, 0)
    myPos4 = graph.SetPoint(RC, 0)
    G.DrawLine(LineFirstValue, myPos1, myPos4)
    Dim test As Integer = 0
    For yr As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
      ' Starting at mon 0 also draws the boundary line before each year's first month. For year 1
      ' this reads MV(0), so MV must have an element at index 0.
      For mon As Integer = 0 To 12
        A = mon + (yr - 1) * 12
        Fas = ALT(1).SCHEDULE.MV(A).FasIndex
        ' No range check here: months before startInt get a negative LPos and are drawn left of
        ' the plot origin.
        LPos = A - startInt
        myPos1 = graph.SetPoint(LPos * Xpos, 0)
        myPos4 = graph.SetPoint(LPos * Xpos, 1000)
        G.DrawLine(LineFirstValue, myPos1, myPos4)

        ' Labels are anchored 70 units left of the month's right boundary, so they fall inside
        ' that month's column.
        myPos1 = graph.SetPoint(LPos * Xpos - 70, 0)
        If mon > 0 Then

          ' With one year every month is labelled, using Display_Name_Short, which overwrites the
          ' MonthNameShort value just assigned.
          If ALT(1).SCHEDULE.NrOfYear = 1 Then
            str_Rum = MonthNameShort(mon)

            str_Rum = ALT(1).SCHEDULE.MV(A).Display_Name_Short
            G.DrawString(str_Rum, SysFont, Brushes.Black, myPos1)
          Else
            ' With several years the counter runs across year boundaries and labels every
            ' NrOfYear-th month; e.g. with 3 years months 3, 6, 9 and so on are labelled.
            test = test + 1
            If test = ALT(1).SCHEDULE.NrOfYear Then

              str_Rum = ALT(1).SCHEDULE.MV(A).Display_Name_Short

              G.DrawString(str_Rum, SysFont, Brushes.Black, myPos1)
              test = 0
            End If
          End If
        End If
      Next
    Next

    ' Horizontal gridlines every 100 units, labelled j / 10 at x -35, so the axis reads 0 to 100;
    ' e.g. j 700 is labelled 70.
    For j As Integer = 0 To 1000 Step 100 'yalnızca y sütunundaki rakamların yazımı M_total için
      myPos1 = graph.SetPoint(0, j)
      myPos4 = graph.SetPoint(1200, j)
      G.DrawLine(LineFirstValue, myPos1, myPos4)
      myPos1 = graph.SetPoint(-35, j + 20)

      G.DrawString(CDbl(j / 10), SysFont, Brushes.Black, myPos1)

    Next

    ' Called before any RH_ array is read in this method.
    ALT(1).FUKT.CalcRelHum()

    ' The start values for the three rows k depend on the phase of month 1. Phase 0 or 4 copies
    ' the climate RH unscaled; other phases read the computed arrays scaled by 10.
    For k = 1 To 3
      ' The two branches differ only in MedFukt_1_Temp, which reads month 12 when the window
      ' starts at month 1, and month startInt otherwise.
      If startInt = 0 Then
        Fas = ALT(1).SCHEDULE.MV(1).FasIndex
        If Fas = 0 Or Fas = 4 Then
          UtanFukttillskott_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          Climat_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_2_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_1_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_Start_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_Year_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
        Else
          UtanFukttillskott_Temp(k) = ALT(1).FUKT.RH_UtanFukttillskott(k, startInt + 1) * 10
          Climat_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(2) * 10
          MedFukt_2_Temp(k) = ALT(1).FUKT.RelativFukt_2(k, startInt + 1) * 10 'RH-values space 2
          MedFukt_1_Temp(k) = ALT(1).FUKT.RH_medfukt_2(k, 12) * 10
          MedFukt_Start_Temp(k) = ALT(1).FUKT.RH_medfukt_2(k, YStart) * 10
          MedFukt_Year_Temp(k) = ALT(1).FUKT.RH_medfukt_2(k, YStart) * 10
        End If
      Else
        Fas = ALT(1).SCHEDULE.MV(1).FasIndex
        If Fas = 0 Or Fas = 4 Then
          UtanFukttillskott_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          Climat_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_2_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_1_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_Start_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)
          MedFukt_Year_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(k)

        Else
          UtanFukttillskott_Temp(k) = ALT(1).FUKT.RH_UtanFukttillskott(k, startInt + 1) * 10
          Climat_Temp(k) = CLIMATE.MonthData(1).RelativeHumidity(2) * 10
          MedFukt_2_Temp(k) = ALT(1).FUKT.RelativFukt_2(k, startInt + 1) * 10
          MedFukt_1_Temp(k) = ALT(1).FUKT.RH_medfukt_2(k, startInt) * 10
          MedFukt_Start_Temp(k) = ALT(1).FUKT.RH_medfukt_2(k, YStart) * 10
          MedFukt_Year_Temp(k) = ALT(1).FUKT.RH_medfukt_2(k, YStart) * 10
        End If

      End If
    Next
    ' The *_Temp2 arrays start as copies of the start values for all three rows.
    For w As Integer = 1 To 3
      Climat_Temp2(w) = Climat_Temp(w)
      UtanFukttillskott_Temp2(w) = UtanFukttillskott_Temp(w)
      MedFukt_2_Temp2(w) = MedFukt_2_Temp(w)
      MedFukt_1_Temp2(w) = MedFukt_1_Temp(w)
      MedFukt_Start_Temp2(w) = MedFukt_Start_Temp(w)
      MedFukt_Year_Temp2(w) = MedFukt_Year_Temp(w)
    Next
    '============================================================================================================================================
    Dim SegEnd As Point
    Dim PrevSegStart As Point
    Dim PrevSegEnd As Point
    Dim Utanfukt_TempPos_2 As Point
    Dim Climat_TempPos_2 As Point
    Dim Res_MedFukt2 As Double = 0
    Dim Res_MedFukt1 As Double = 0
    Dim Res_Utan As Double = 0
    Dim Res_Climate As Double = 0
    Dim Res_Climate_Value As Double = 0
    Dim FirstSegment As Boolean = True
    Dim Res_Utan_End As Double = 0
    Dim Res_Utan_Start As Double = 0
    noColor = False
    xStart = CInt(0.5 * Xpos)
    yTemp = CInt(0.5 * Xpos)
    Dim B As Integer = ALT(1).SCHEDULE.MV.Length
    Dim Sista_Index As Boolean = False
    ' Row 2 of each series at month 1, scaled by 10, seeds the running start and end values.
    MedFukt_2_Temp(2) = ALT(1).FUKT.RH_medfukt_2(2, 1) * 10
    Dim Started As Integer = 0
    PrevSegStart.Y = -999
    PrevSegEnd.Y = -999
    Res_Climate = CLIMATE.MonthData(1).RelativeHumidity(2) * 10
    Res_MedFukt1 = ALT(1).FUKT.RH_medfukt_1(2, 1) * 10
    Res_MedFukt2 = ALT(1).FUKT.RH_medfukt_2(2, 1) * 10
    Res_Utan = ALT(1).FUKT.RH_UtanFukttillskott(2, 1) * 10
    Dim Res_MedFukt2_End As Double = Res_MedFukt2
    Dim Res_MedFukt1_End As Double = Res_MedFukt1
    Dim Res_Climate_End As Double = Res_Climate
    Res_Utan_Start = Res_Utan_End
    Dim Res_MedFukt2_Start As Double = Res_MedFukt2_End
    Dim Res_MedFukt1_Start As Double = Res_MedFukt1_End
    Dim Res_Climate_Start As Double = Res_Climate_End
    '========================================================================================================================================================
    Dim RH_Data(5, 600) As Single
    For yr As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
      For mon As Integer = 1 To 12
        A = mon + (yr - 1) * 12
        Fas = ALT(1).SCHEDULE.MV(A).FasIndex
        RH_Data(0, 0) = A
        RH_Data(0, A) = Fas
        RH_Data(1, A) = ALT(1).FUKT.RH_medfukt_1(2, A)
        RH_Data(2, A) = ALT(1).FUKT.RH_medfukt_2(2, A)
        RH_Data(3, A) = ALT(1).FUKT.RH_UtanFukttillskott(2, A)
        ' Climate RH is taken by calendar month, so the same 12 values repeat every year.
        RH_Data(4, A) = CLIMATE.MonthData(mon).RelativeHumidity(2)
      Next
    Next

    ' Each month is drawn in order, and DrawSegment receives the whole table, not just one column.
    For yr As Integer = 1 To ALT(1).SCHEDULE.NrOfYear
      For mon As Integer = 1 To 12
        A = mon + (yr - 1) * 12
        DrawSegment(G, graph, A, RH_Data)
      Next
    Next

    Res_Utan_Start = Res_Utan_End
    Res_MedFukt2_Start = Res_MedFukt2_End
    Res_MedFukt1_Start = Res_MedFukt1_End
    Res_Climate_Start = Res_Climate_End
    MedFukt_2_Temp2(2) = MedFukt_2_Temp(2)
    Climat_Temp2(2) = Climat_Temp(2)
    Select Case FasIndex
      Case 1
        G.DrawString(str_BC, SysFont, Brushes.Red, SegEnd)
      Case 2
        G.DrawString(str_BC, SysFont, Brushes.Green, SegEnd)
      Case 3
        G.DrawString(str_BC, SysFont, Brushes.Blue, SegEnd)
    End Select
    G.DrawString(str_Humans, SysFont, Brushes.Black, Utanfukt_TempPos_2)
    G.DrawString(str_Led, SysFont, Brushes.Gray, Climat_TempPos_2)

    RColor.Y = graph.Yvalue(850) - graph.YHeight(0)
    RColor.Height = graph.YHeight(120)
    RColor.X = graph.Xvalue(40)
    RColor.Width = graph(250)
    ' In the full legend, three colour boxes for phases 1 to 3 are stacked at 800, 750 and 700,
    ' and the line entries then start at 670.
    If EKUB_Start_Form.ShowAll Then

      RColor.Y = graph.Yvalue(800) - graph.YHeight(40)
      RColor.Height = graph.YHeight(40)
      RColor.X = graph.Xvalue(50)
      RColor.Width = graph(30)
      G.FillRectangle(Brushes.LightPink, RColor)
      myPos1 = graph.SetPoint(100, 830)
      G.DrawString("Fukt generering fas 1", SysFont, Brushes.Black, myPos1)
      RColor.Y = graph.Yvalue(750) - graph.YHeight(40)
      RColor.Height = graph.YHeight(40)
      RColor.X = graph.Xvalue(50)
      RColor.Width = graph(30)
      G.FillRectangle(Brushes.LightGreen, RColor)
      myPos1 = graph.SetPoint(100, 780)
      G.DrawString("Fukt generering fas 2", SysFont, Brushes.Black, myPos1)
      RColor.Y = graph.Yvalue(700) - graph.YHeight(40)
      RColor.Height = graph.YHeight(40)
      RColor.X = graph.Xvalue(50)
      RColor.Width = graph(30)
      G.FillRectangle(Brushes.LightBlue, RColor)
      myPos1 = graph.SetPoint(100, 730)
      G.DrawString("Fukt generering fas 3", SysFont, Brushes.Black, myPos1)

      ColorHeight = 670
    Else
      ' Without the full legend no phase boxes are drawn, so the line entries start higher, at
      ' 830.
      ColorHeight = 830
    End If

    ' Three separate line samples at ColorHeight, -50 and -100, then ColorHeight drops by 150;
    ' e.g. 670 becomes 520.
    If EKUB_Start_Form.ShowAll Then
      myPos1 = graph.SetPoint(50, ColorHeight)
      myPos4 = graph.SetPoint(75, ColorHeight)
      G.DrawLine(Pen_MoistureCap_Solid_Red, myPos1, myPos4)

      myPos4 = graph.SetPoint(100, ColorHeight + 10)
      G.DrawString("Fukt inomhus under fas 1", SysFont, Brushes.Black, myPos4)

      myPos1 = graph.SetPoint(50, ColorHeight - 50)
      myPos4 = graph.SetPoint(75, ColorHeight - 50)
      G.DrawLine(Pen_MoistureCap_RoomAir_BLUE, myPos1, myPos4)
      myPos4 = graph.SetPoint(100, ColorHeight - 40)


      G.DrawString("Fukt inomhus under fas 2", SysFont, Brushes.Black, myPos4)

      myPos1 = graph.SetPoint(50, ColorHeight - 100)
      myPos4 = graph.SetPoint(75, ColorHeight - 100)
      G.DrawLine(Pen_Moisturecap_Outside_BLUE, myPos1, myPos4)
      myPos4 = graph.SetPoint(100, ColorHeight - 90)
      G.DrawString("Fukt inomhus under fas 3", SysFont, Brushes.Black, myPos4)
      ColorHeight = ColorHeight - 150
    Else
      ' The compact legend joins the three phase pens, set to width 3, into one 30-unit sample
      ' under a single "Fukt inomhus" caption, then moves down 50; e.g. 830 becomes 780.
      Pen_MoistureCap_Solid_Red.Width = 3
      Pen_MoistureCap_RoomAir_BLUE.Width = 3
      Pen_Moisturecap_Outside_BLUE.Width = 3
      myPos1 = graph.SetPoint(50, ColorHeight)
      myPos4 = graph.SetPoint(60, ColorHeight)
      G.DrawLine(Pen_MoistureCap_Solid_Red, myPos1, myPos4)
      myPos1 = graph.SetPoint(60, ColorHeight)
      myPos4 = graph.SetPoint(70, ColorHeight)
      G.DrawLine(Pen_MoistureCap_RoomAir_BLUE, myPos1, myPos4)
      myPos1 = graph.SetPoint(70, ColorHeight)
      myPos4 = graph.SetPoint(80, ColorHeight)
      G.DrawLine(Pen_Moisturecap_Outside_BLUE, myPos1, myPos4)
      myPos4 = graph.SetPoint(100, ColorHeight + 10)
      G.DrawString("Fukt inomhus", SysFont, Brushes.Black, myPos4)
      ColorHeight = ColorHeight - 50
    End If

    ' These two entries follow at the running ColorHeight and then 50 lower; text is placed 10
    ' units above each line so it sits level with its sample.
    myPos1 = graph.SetPoint(50, ColorHeight)
    myPos4 = graph.SetPoint(75, ColorHeight)
    G.DrawLine(Pen_NoMoisture__Grey_1, myPos1, myPos4)
    myPos4 = graph.SetPoint(100, ColorHeight + 10)
    G.DrawString("Fukt utan fuktgenerering", SysFont, Brushes.Black, myPos4)
    ColorHeight = ColorHeight - 50
    myPos1 = graph.SetPoint(50, ColorHeight)
    myPos4 = graph.SetPoint(75, ColorHeight)
    G.DrawLine(Pen_MoistureCap_Outside_Grey, myPos1, myPos4)
    myPos4 = graph.SetPoint(100, ColorHeight + 10)
    G.DrawString("Fukt utomhus", SysFont, Brushes.Black, myPos4)
    ' noColor is set False earlier and not changed in this method, so this entry is skipped.
    If noColor Then
      ColorHeight = ColorHeight - 50
      myPos1 = graph.SetPoint(50, ColorHeight)
      myPos4 = graph.SetPoint(75, ColorHeight)
      G.DrawLine(Pen_MoistureCap_RoomAir_BLUE, myPos1, myPos4)
      myPos4 = graph.SetPoint(100, ColorHeight + 10)
      G.DrawString("Fukt inne utan avfuktare", SysFont, Brushes.Black, myPos4)
    End If
    '' CRITICAL MOISTURE LIMIT DRAWING
    myPos4 = graph.SetPoint(350, CriticalMoistureLimit)
    G.DrawString("Kritisk Fuktnivå", SysFont, Brushes.Black, myPos4)

    '' Tailing circle to the string
    Dim myColor As Color = Color.FromArgb(96, 255, 0, 0)

    Dim myBrush As Brush = New SolidBrush(myColor)

    G.FillEllipse(myBrush, 10, 10, 10, 10)
    ' Only objects created with New are disposed; the stock Brushes.* objects are shared and are
    ' left alone.
    myFont.Dispose()
    SysFont.Dispose()
    sysFontHeader.Dispose()
    myFontSub.Dispose()
    sysFont_Button.Dispose()
    Pen_MoistureCap_Solid_Red.Dispose()
    Pen_MoistureCap_RoomAir_BLUE.Dispose()
    Pen_Moisturecap_Outside_BLUE.Dispose()
    Pen_NoMoisture__Grey_1.Dispose()
    Pen_NoMoisturecap_Outside_2.Dispose()
    Pen_MoistureCap_Outside_Grey.Dispose()
    mySolidBrush1.Dispose()
    mySolidBrush2.Dispose()
    mySolidBrush3.Dispose()
    myBrush.Dispose()
    LineFirstValue.Dispose()
    G.Dispose()
    ' The bitmap is not disposed because the picture box keeps displaying it.
    RF_PictureBox.Image = HumBitmap


  End Sub

End Module
