' Draws a monthly result chart into a new bitmap and assigns it to a PictureBox, reading every
' series from ALT(1) and its schedule. The steps run in a fixed order: white plot area, vertical
' month grid with labels, horizontal 0–100 grid, then the series. Outdoor relative humidity and
' outdoor temperature are lines through month midpoints; indoor humidity without and with added
' moisture, indoor temperature and normalised flow are step curves. DrawFase then adds a bar for
' each phase, and Tydligt formats the flow scale text. One pen, GraphPen, is re-coloured and
' re-sized by each section and by DrawFase, and each series resets the Valid flag before its loop.
Partial Module ModuleMain

#Region "DeclarationAlt"
#End Region

#Region "Draw_CalcVentilation"
    ''' <summary>
    ''' Ata = True labels values with one decimal instead of whole numbers. Label_Res_Flow, if
    ''' given, receives the text telling what 100 % flow means. SCHEDULE.Diagram.NrOfMonth must be
    ''' non-zero, because 1200 is divided by it and CInt would overflow on the infinite result.
    ''' </summary>
    Public Sub Draw_CalcVentilation(PB As PictureBox, Optional ByVal Ata As Boolean = False, Optional Label_Res_Flow As Label = Nothing)

        Dim GraphRectangle As Rectangle

        Dim NrOfMonth As Integer
        Dim YMD As Integer
        ' One month before the diagram start. Subtracting it from a month index gives the grid
        ' column number, e.g. Start = 13 makes month 13 column 1.
        Dim Start_Res_Offset_Start As Integer = ALT(1).SCHEDULE.Diagram.Start - 1
        Dim Start_Res_Offset_Start_M1 As Integer = ALT(1).SCHEDULE.Diagram.Start + 1
        Dim Start_Res_Offset_Stopp As Integer = ALT(1).SCHEDULE.Diagram.Stopp
        Dim Fas As Integer
        Dim VindexOffset As Integer
        Dim Stringen As String

        '##################################################################################################################################################
        Dim StartPos As Integer = ALT(1).SCHEDULE.Diagram.Start
        Dim TotalTime_Month As Integer = ALT(1).SCHEDULE.Diagram.NrOfMonth
        Dim NewLinePos_x As Integer
        Dim NewLinePos As Integer
        Dim Fas_PosO As Integer
        Dim Fas_PosN As Integer

        Dim BM As Bitmap
        Dim GO As Graph_Option_Class

        NewLinePos_x = 0
        NewLinePos = TotalTime_Month * 100
        ' Width in graph units of one month column, e.g. 24 months gives CInt(1200 / 24) = 50.
        Fas_PosO = CInt(1200 / TotalTime_Month)

        BM = New Bitmap(PB.Width, PB.Height)
        GO = New Graph_Option_Class(BM, 1280, 1080, 40, 40)

        Dim DefaultFont As New Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Dim FrameRectangle As New Rectangle
        Dim GraphPen As New Pen(Brushes.BlanchedAlmond)
        Dim YPos As Single
        Dim XPos As Single

        Dim AX(5) As Point

        Dim AP_Pos_Start As Integer = 7
        Dim YScale As Integer = 1000
        Dim AutoFontSize As Integer = 11
        Dim AutoFont As String = "Arial"

        Dim FontBold As Boolean = False
        Dim FontItalic As Boolean = False
        Dim FontStrikeout As Boolean = False

        Dim FontStyle As System.Drawing.FontStyle = System.Drawing.FontStyle.Regular
        Dim aFont, bFont, cFont, FontMid As Font
        Dim drawBrush, drawBrushHeadFoot As Brush
        Dim G As Graphics
        Dim TransparentColor As Color
        Dim TransparentBrush As Brush
        Dim Valid As Boolean  'Behöver diagarm skrivas ut?

        If FontBold Then FontStyle = FontStyle Or FontStyle.Bold
        If FontItalic Then FontStyle = FontStyle Or FontStyle.Italic
        If FontStrikeout Then FontStyle = FontStyle Or FontStyle.Strikeout
        aFont = New Font(AutoFont, AutoFontSize, FontStyle) 'Graf
        bFont = New Font(AutoFont, CInt(AutoFontSize * 1.5), FontStyle) 'Rubrik
        cFont = New Font(AutoFont, CInt(AutoFontSize * 1.2), FontStyle) 'Celler vänster
        FontMid = New Font(AutoFont, CInt(AutoFontSize * 1.2), FontStyle) 'Celler mitten

        drawBrush = Brushes.Black
        TransparentColor = Color.FromArgb(96, 255, 0, 0)
        TransparentBrush = New SolidBrush(TransparentColor)

        Dim FasNr As Integer
        Dim StartNrOffset As Integer
        Dim StartNr As Integer
        Dim XAxeLeft As Integer
        Dim XAxeLeft_Pwr As Integer
        Dim XAxeLeft2_Temp As Integer
        Dim XAxeLeft3_RelHum As Integer

        Dim FasVindex As Integer

        Dim YAxeBoven_Relhum As Integer, YAxeBoven_Temp As Integer, YAxeBoven_Pwr As Integer
        Dim YAxe_Relhum As Integer, YAxe_Temp As Integer, YAxe_Pwr As Integer
        Dim YAxeBlane_Relhum_R3() As Double, YAxeBlane_Relhum() As Double, YYAxeBoven_Relhum As Integer, JJ As Integer
        Dim YAxeBoven() As Integer
        Dim FI As Integer
        Dim SkrivUt As Boolean
        Dim aRH, bRH, cRH As Integer
        Dim aTemp, bTemp, cTemp As Integer
        Dim aFlow, bFlow, cFlow As Integer
        Dim aTemp_Ute, bTemp_Ute, cTemp_Ute As Integer
        Dim aRH_Ute, bRH_Ute, cRH_Ute As Integer
        Dim aRH_Ute_Plus, bRH_Ute_Plus, cRH_Ute_Plus As Integer
        Dim aENTH_Ute_Plus, bENTH_Ute_Plus, cENTH_Ute_Plus As Integer
        Dim aPWR, bPWR, cPWR As Integer
        Dim aPWR_cOP, bPWR_cOP, cPWR_cOP As Integer
        Dim aCOP, bCOP, cCOP As Integer
        Dim aX_NettoFriskvattenMedAtervinning, bX_NettoFriskvattenMedAtervinning, cX_NettoFriskvattenMedAtervinning As Integer
        Dim aX_NettoFriskvattenMedAtervinning_Varde, bX_NettoFriskvattenMedAtervinning_Varde, cX_NettoFriskvattenMedAtervinning_Varde As Integer
        Dim aEnthalpy, bEnthalpy, cEnthalpy As Integer
        Dim aX_Netto_FriskVatten, bX_Netto_FriskVatten, cX_Netto_FriskVatten As Integer
        Dim aX_Netto_FriskVatten_Varde, bX_Netto_FriskVatten_Varde, cX_Netto_FriskVatten_Varde As Integer
        Dim aX_Netto_Fukt_Behov, bX_Netto_Fukt_Behov, cX_Netto_Fukt_Behov As Integer
        Dim aX_Netto_Fukt_Behov_Varde, bX_Netto_Fukt_Behov_Varde, cX_Netto_Fukt_Behov_Varde As Integer
        Dim aX_Netto_Fukt_Behov_SE_DV, bX_Netto_Fukt_Behov_SE_DV, cX_Netto_Fukt_Behov_SE_DV As Integer
        Dim aX_Netto_Fukt_Behov_SE_DV_Varde, bX_Netto_Fukt_Behov_SE_DV_Varde, cX_Netto_Fukt_Behov_SE_DV_Varde As Integer
        Dim aX_Netto_Fukt_Behov_SE_DV_Fel, bX_Netto_Fukt_Behov_SE_DV_Fel, cX_Netto_Fukt_Behov_SE_DV_Fel As Integer
        Dim YaxeSkala, aYAxeSkala, bXaxeSkala As Integer

        Dim MaxFlow, AllTimeMaxFlow, FM_Flow As Double, MinFlow As Double
        Dim AllTimeMinFlow As Double

        Dim LaBel_Start, LaBel_Stopp As Integer
        Dim AntalBetalStopp As Integer
        Dim Vind_Flow As Double

        Dim Vindex, VWith As Double

        Dim RelHumOffset As Integer

        LaBel_Start = 0
        LaBel_Stopp = TotalTime_Month * 100

        Valid = False

        'Rita graven
        G = Graphics.FromImage(BM)
        '  'Graf' Rectangle
        GraphRectangle.X = GO.Xvalue(0)
        GraphRectangle.Y = GO.Yvalue_Upper(0)
        GraphRectangle.Height = GO.YHeight(1000)
        GraphRectangle.Width = GO.XWidth(1200)
        ' The plot area is 1200 by 1000 graph units from the origin. Every value below is scaled
        ' so that 1000 in Y shows as 100 on the axis labels.
        G.FillRectangle(Brushes.White, GraphRectangle)

        GraphPen.Color = Color.DarkGray
        Dim A As Point = GO.SetPoint(LaBel_Start, 0)
        ' The baseline spans TotalTime_Month * 100 units, which equals the 1200-unit width only
        ' when the diagram covers 12 months.
        Dim B As Point = GO.SetPoint(LaBel_Stopp, 0)
        G.DrawLine(GraphPen, A, B)

        'Rita Axlarna Väggrid lodräta linjer i graf höger till vänster()
        Dim WriteMonthCounter As Integer = 0
        ' Walks every month of every schedule year but draws only months inside the diagram range.
        ' Month index v = (year − 1) * 12 + month.
        For dk = 1 To ALT(1).SCHEDULE.NrOfYear
            For i = 1 To 12
                VindexOffset = (dk - 1) * 12 + i
                ' Including Start − 1 puts a line at x = 0, so month Diagram.Start occupies the
                ' first column, from 0 to Fas_PosO.
                If VindexOffset >= Start_Res_Offset_Start And VindexOffset <= Start_Res_Offset_Stopp Then

                    NewLinePos_x = VindexOffset - Start_Res_Offset_Start
                    A = GO.SetPoint(NewLinePos_x * (Fas_PosO), 0)
                    B = GO.SetPoint(NewLinePos_x * (Fas_PosO), 1000)
                    G.DrawLine(GraphPen, A, B)
                    ' The label starts 0.7 column left of the line, so it sits inside the column
                    ' of that month.
                    XPos = (NewLinePos_x - 0.7) * Fas_PosO
                    A = GO.SetPoint(XPos, 0)
                    ' With several years only every fourth visible month is named. The counter
                    ' goes 0 → 1 → 2 → 3, and at 3 it exceeds 2, so a label is drawn and the
                    ' counter resets.
                    If ALT(1).SCHEDULE.NrOfYear = 1 Or WriteMonthCounter > 2 Then
                        Stringen = ALT(1).SCHEDULE.MV(VindexOffset).Display_Name_Short
                        G.DrawString(Stringen, aFont, Brushes.Black, A)
                        WriteMonthCounter = 0
                    End If
                    WriteMonthCounter += 1
                End If
            Next i
        Next dk

        'Rita Axlarna (Grid vågräta linjer i graf uppifrån och ned)
        For Cnt = 0 To 1000 Step 100
            ' Eleven horizontal lines at 0, 100 … 1000 units, labelled 0 … 100 just left of the
            ' plot area.
            A = GO.SetPoint(LaBel_Start, Cnt)
            B = GO.SetPoint(LaBel_Stopp, Cnt)
            G.DrawLine(GraphPen, A, B)

            'get value
            A = GO.SetPoint(-35, Cnt + 20)
            G.DrawString(CStr(Cnt / 10), aFont, Brushes.Black, A)
        Next Cnt

        '#Region "RH_Ut"
        Dim XL, XLAtata, XLAtata1 As Integer
        ' Only phase index 2 is plotted, so the width branch always picks 3.
        For FasNr = 2 To 2
            YAxeBlane_Relhum_R3 = ALT(1).CalcHumAllYear(FasNr)
            YAxeBlane_Relhum = ALT(1).CalcHumAllYear(FasNr)
            'OutDoor
            aRH_Ute = CInt(ALT(1).Res_RelhumOutDoor(FasNr, 1) * 10)
            bRH_Ute = aRH_Ute
            XLAtata = 0
            XL = 0
            XLAtata1 = 0
            GraphPen.Color = Color.Blue
            If FasNr = 2 Then
                GraphPen.Width = 3
            Else
                GraphPen.Width = 1
            End If

            bRH_Ute = CInt(ALT(1).Res_RelhumOutDoor(FasNr, 1) * 10)
            XL = 0
            ' Iterates all months without the diagram-range filter, so months before Diagram.Start
            ' get columns to the left of x = 0.
            For dk = 0 To ALT(1).SCHEDULE.NrOfYear - 1
                For i = 1 To 12
                    VindexOffset = dk * 12 + i
                    NewLinePos_x = VindexOffset - Start_Res_Offset_Start
                    aRH_Ute = bRH_Ute
                    bRH_Ute = CInt(ALT(1).Res_RelhumOutDoor(FasNr, VindexOffset) * 10)
                    XLAtata = XL
                    ' Point at the middle of the month's column, 2 units left. With Fas_PosO = 50,
                    ' month Start (column 1) is at 50 − 2 − 25 = 23. The line runs from the
                    ' previous point, and the first one starts at x = 0.
                    XL = CInt(NewLinePos_x * (Fas_PosO) - 2 - (Fas_PosO / 2))
                    XLAtata1 = (NewLinePos_x) * (Fas_PosO)

                    A = GO.SetPoint(XLAtata, aRH_Ute)
                    B = GO.SetPoint(XL, bRH_Ute)
                    G.DrawLine(GraphPen, A, B)
                    ' Values are stored times 10, so /10 restores them. CInt gives whole-number
                    ' text, the plain division gives one decimal. Labels are drawn only below 95
                    ' on the axis.
                    If Ata = False Then
                        Stringen = CStr(CInt(bRH_Ute / 10))
                    Else
                        Stringen = CStr(bRH_Ute / 10)
                    End If
                    'Draw Value
                    If FasNr = 2 And bRH_Ute < 95 * 10 Then G.DrawString(Stringen, aFont, Brushes.Blue, B)
                Next i
            Next dk
            ' Extends the last value flat from its midpoint to the right edge of its column.
            A = GO.SetPoint(XL, bRH_Ute)
            B = GO.SetPoint(XLAtata1, bRH_Ute)
            G.DrawLine(GraphPen, A, B)
        Next FasNr
        '#End Region
        '#Region "RH_Rum"
#Region "RH_Rum1"
        Dim XLR As Integer, XLRA As Integer, XLRA1 As Integer
        For FasNr = 2 To 2

            'Room
            'diffplus
            aRH = CInt(ALT(1).Res_RelhumIndoor(FasNr, 1) * 10)
            bRH = aRH
            XLRA = 0
            XLR = 0
            XLRA1 = 0
            GraphPen.Color = Color.Red
            If FasNr = 2 Then
                GraphPen.Width = 3
            Else
                GraphPen.Width = 1
            End If
            XLR = 0
            ' The plotted indoor humidity comes from FUKT.RH_UtanFukttillskott. The seed value
            ' only feeds the first step's left-hand value.
            bRH = CInt(ALT(1).FUKT.RH_UtanFukttillskott(FasNr, 1) * 10)
            Valid = False
            For dk = 0 To ALT(1).SCHEDULE.NrOfYear - 1
                For i = 1 To 12
                    VindexOffset = dk * 12 + i
                    ' The extra −1 makes month Diagram.Start column 0, spanning x = 0 to Fas_PosO,
                    ' which matches the grid and the midpoint series. The −1 pixel shift keeps
                    ' this red line off the green one drawn later.
                    NewLinePos_x = VindexOffset - Start_Res_Offset_Start - 1
                    aRH = bRH
                    bRH = CInt(ALT(1).FUKT.RH_UtanFukttillskott(FasNr, VindexOffset) * 10)

                    XLRA = XLR
                    XLR = NewLinePos_x * (Fas_PosO) - 1
                    XLRA1 = (NewLinePos_x + 1) * (Fas_PosO) - 1

                    ' Only months whose FasIndex is 1, 2 or 3 are stepped. Each step is three
                    ' segments: flat at the old value up to the column's left edge, a riser to the
                    ' new value, then flat across the column.
                    If ALT(1).SCHEDULE.MV(VindexOffset).FasIndex > 0 And ALT(1).SCHEDULE.MV(VindexOffset).FasIndex < 4 Then
                        A = GO.SetPoint(XLRA, aRH)
                        B = GO.SetPoint(XLR, aRH)
                        ' Valid stays False until the first phase month is drawn. This stops
                        ' connector segments coming in from x = 0 or across skipped months at the
                        ' start.
                        If Valid = True Then G.DrawLine(GraphPen, A, B)
                        A = GO.SetPoint(XLR, aRH)
                        B = GO.SetPoint(XLR, bRH)
                        If Valid = True Then G.DrawLine(GraphPen, A, B)

                        A = GO.SetPoint(XLR, bRH)
                        B = GO.SetPoint(XLRA1, bRH)
                        G.DrawLine(GraphPen, A, B)
                        If Ata = False Then
                            Stringen = CStr(CInt(bRH / 10))
                        Else
                            Stringen = CStr(bRH / 10)
                        End If
                        ' The label sits at the right end of the month's step.
                        If FasNr = 2 And bRH < 95 * 10 Then G.DrawString(Stringen, aFont, Brushes.Red, B)
                        Valid = True
                    End If
                Next i
            Next dk
        Next FasNr
#End Region
#Region "RH_med_latent_fukt_InRoom"
        FasNr = 2

        'Room
        'diffplus
        aRH_Ute_Plus = CInt(ALT(1).Res_RelhumIndoorPlusFukt(FasNr, 1) * 10)
        bRH_Ute_Plus = aRH_Ute_Plus
        XLRA = 0
        XLR = 0
        XLRA1 = 0
        GraphPen.Color = Color.Green
        GraphPen.Width = 3
        bRH_Ute_Plus = CInt(ALT(1).FUKT.RH_medfukt_2(FasNr, 1) * 10)
        Valid = False
        For dk = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For i = 1 To 12
                VindexOffset = dk * 12 + i
                NewLinePos_x = VindexOffset - Start_Res_Offset_Start - 1
                aRH_Ute_Plus = bRH_Ute_Plus
                ' Reads phase column 2 directly. That equals FasNr here, which was set to 2 above.
                bRH_Ute_Plus = CInt(ALT(1).FUKT.RH_medfukt_2(2, VindexOffset) * 10) 'Fukt=+ Ei Ofset

                XLRA = XLR
                XLR = NewLinePos_x * (Fas_PosO)
                XLRA1 = (NewLinePos_x + 1) * (Fas_PosO)

                If ALT(1).SCHEDULE.MV(VindexOffset).FasIndex > 0 And ALT(1).SCHEDULE.MV(VindexOffset).FasIndex < 4 Then
                    A = GO.SetPoint(XLRA, aRH_Ute_Plus)
                    B = GO.SetPoint(XLR, aRH_Ute_Plus)
                    If Valid = True Then G.DrawLine(GraphPen, A, B)
                    A = GO.SetPoint(XLR, aRH_Ute_Plus)
                    B = GO.SetPoint(XLR, bRH_Ute_Plus)
                    If Valid = True Then G.DrawLine(GraphPen, A, B)

                    A = GO.SetPoint(XLR, bRH_Ute_Plus)
                    B = GO.SetPoint(XLRA1, bRH_Ute_Plus)
                    G.DrawLine(GraphPen, A, B)
                    If Ata = False Then
                        Stringen = CStr(CInt(bRH_Ute_Plus / 10))
                    Else
                        Stringen = CStr(bRH_Ute_Plus / 10)
                    End If
                    ' The label cut-off is 955, slightly higher than the 950 used by the other
                    ' series.
                    If bRH_Ute_Plus < 95.5 * 10 Then G.DrawString(Stringen, aFont, Brushes.Green, B)
                    Valid = True
                End If
            Next i
        Next dk
#End Region
        '#Region "TempUte"
        Dim XLT As Integer, XLTA_Ute As Integer, XLTA_Ute1 As Integer
        'Temp_Ute
        aTemp_Ute = CInt(ALT(1).Res_TempOutside(FasNr, 1) * 10)
        bTemp_Ute = aTemp_Ute
        XLTA_Ute = 0
        XLT = 0
        XLTA_Ute1 = 0
        FasNr = 2

        GraphPen.Color = Color.Black
        GraphPen.Width = 3
        ' FasNr is 2 from the previous section, so the seed and the loop both read phase 2 outdoor
        ' temperature.
        bTemp_Ute = CInt(ALT(1).Res_TempOutside(FasNr, 1) * 10) '- kyla_i_bortluft
        For dk = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For i = 1 To 12
                VindexOffset = dk * 12 + i
                ' Unlike the humidity line, this series is limited to the diagram range. Its first
                ' segment still starts at x = 0 with the month-1 value.
                If VindexOffset >= Start_Res_Offset_Start And VindexOffset <= Start_Res_Offset_Stopp Then
                    NewLinePos_x = VindexOffset - Start_Res_Offset_Start
                    aTemp_Ute = bTemp_Ute
                    bTemp_Ute = CInt(ALT(1).Res_TempOutside(FasNr, VindexOffset) * 10) '- kyla_i_bortluft
                    XLTA_Ute = XLT
                    ' Midpoint shifted 1 unit right, e.g. column 1 with Fas_PosO = 50 gives 50 + 1
                    ' − 25 = 26. This keeps it 3 units apart from the blue humidity line.
                    XLT = CInt(NewLinePos_x * (Fas_PosO) + 1 - (Fas_PosO / 2))

                    A = GO.SetPoint(XLTA_Ute, aTemp_Ute)
                    B = GO.SetPoint(XLT, bTemp_Ute)
                    G.DrawLine(GraphPen, A, B)
                    If Ata = False Then
                        Stringen = CStr(CInt(bTemp_Ute / 10))
                    Else
                        Stringen = CStr(bTemp_Ute / 10)
                    End If
                    If bTemp_Ute < 95 * 10 Then G.DrawString(Stringen, aFont, Brushes.Black, B)

                End If
            Next i
        Next dk

        '#End Region
        '#Region "TempRum"
        Dim XLTR As Integer, XLTRA As Integer, XLTRA1 As Integer
        'Temp_Rum
        aTemp = CInt(ALT(1).Res_TempInside(1) * 10)
        bTemp = aTemp
        XLTRA = 0
        XLTR = 0
        XLTRA1 = 0
        GraphPen.Color = Color.Gray
        GraphPen.Width = 3
        bTemp = CInt(ALT(1).Res_TempInside(1) * 10) '- kyla_i_bortluft

        ' Indoor temperature is a step curve with no phase filter and no Valid guard, so every
        ' month is drawn. The first step connects from x = 0.
        For dk = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For i = 1 To 12
                VindexOffset = dk * 12 + i
                NewLinePos_x = VindexOffset - Start_Res_Offset_Start - 1
                aTemp = bTemp
                ' Indoor temperature is indexed by month only, with no phase dimension.
                bTemp = CInt(ALT(1).Res_TempInside(VindexOffset) * 10)
                XLTRA = XLTR
                XLTR = CInt(NewLinePos_x * (Fas_PosO) + 2)
                XLTRA1 = CInt((NewLinePos_x + 1) * (Fas_PosO) + 2)

                A = GO.SetPoint(XLTRA, aTemp)
                B = GO.SetPoint(XLTR, aTemp)
                G.DrawLine(GraphPen, A, B)

                A = GO.SetPoint(XLTR, aTemp)
                B = GO.SetPoint(XLTR, bTemp)
                G.DrawLine(GraphPen, A, B)

                A = GO.SetPoint(XLTR, bTemp)
                B = GO.SetPoint(XLTRA1, bTemp)
                G.DrawLine(GraphPen, A, B)

                If Ata = False Then
                    Stringen = CStr(CInt(bTemp / 10))
                Else
                    Stringen = CStr(bTemp / 10)
                End If
                If bTemp < 95 * 10 Then G.DrawString(Stringen, aFont, Brushes.Gray, B)

            Next i
        Next dk
        '#End Region
        '#Region "Flow"
        Dim LastPos_x, LastPos_A1 As Integer, LastPos_A2 As Integer
        Dim LastPos_B As Integer
        'flow
        aFlow = CInt(ALT(1).Res_Flow(FasNr, 1) * 100)
        bFlow = aFlow
        LastPos_A2 = 0
        LastPos_A1 = 0
        LastPos_B = 0
        GraphPen.Color = Color.Orange
        GraphPen.Width = 3
        LastPos_A1 = 0
        bFlow = CInt(ALT(1).Res_Flow(FasNr, 1) * 100)
        Valid = False

        ' The first pass finds the largest and smallest monthly total flow, which sets the 100 %
        ' reference before anything is drawn.
        AllTimeMaxFlow = 0
        ' Seeded high so the first month always replaces it. Any month outside phases 1–3 counts
        ' as 0 and pulls the minimum to 0.
        AllTimeMinFlow = 1.0E+25
        For Fas = 1 To ALT(1).SCHEDULE.NrOfYear
            For i = 1 To 12
                VindexOffset = (Fas - 1) * 12 + i

                FasVindex = ALT(1).SCHEDULE.MV(VindexOffset).FasIndex
                If FasVindex > 0 And FasVindex < 4 Then
                    ' Total flow is LeakFlow_lps for phase 2 plus the Fan_Flow_Data of every floor
                    ' for that month's FasIndex.
                    MaxFlow = ALT(1).GEOMETRI.LeakFlow_lps(2, VindexOffset)
                    Vind_Flow = 0
                    For VånNr = 1 To ALT(1).GEOMETRI.AntalVåningar
                        Vind_Flow += ALT(1).GEOMETRI.Våning(VånNr).Fan_Flow_Data(FasVindex)
                    Next VånNr
                    FM_Flow = Vind_Flow

                Else
                    MaxFlow = 0
                    FM_Flow = 0

                End If

                If AllTimeMaxFlow < (MaxFlow + FM_Flow) Then
                    AllTimeMaxFlow = (MaxFlow + FM_Flow)
                End If

                If AllTimeMinFlow > (MaxFlow + FM_Flow) Then
                    AllTimeMinFlow = (MaxFlow + FM_Flow)
                End If
            Next i
        Next Fas

        ' When every month totals 0, nothing is plotted and only the zero-flow text is set.
        If AllTimeMaxFlow > 0 Then
            For Fas = 1 To ALT(1).SCHEDULE.NrOfYear
                For i = 1 To 12
                    VindexOffset = (Fas - 1) * 12 + i
                    NewLinePos_x = VindexOffset - Start_Res_Offset_Start - 1 '(trots -1 Stämmer))
                    aFlow = bFlow

                    FasVindex = ALT(1).SCHEDULE.MV(VindexOffset).FasIndex
                    If FasVindex > 0 And FasVindex < 4 Then
                        MaxFlow = ALT(1).GEOMETRI.LeakFlow_lps(2, VindexOffset)
                        Vind_Flow = 0
                        For VånNr = 1 To ALT(1).GEOMETRI.AntalVåningar
                            Vind_Flow += ALT(1).GEOMETRI.Våning(VånNr).Fan_Flow_Data(FasVindex)
                        Next VånNr
                        FM_Flow = Vind_Flow
                    Else
                        MaxFlow = 0
                        FM_Flow = 0
                    End If

                    ' Scales to the 1000-unit height plus 5. For example, a maximum of 200 and a
                    ' month of 150 gives 150 / 200 * 1000 + 5 = 755, labelled "76" (CInt rounds
                    ' 75.5 to even) or "75.5". Months outside the phases get 5, which becomes the
                    ' riser's starting value for the next phase month.
                    bFlow = CInt((MaxFlow + FM_Flow) / AllTimeMaxFlow * 1000 + 5)
                    LastPos_A2 = LastPos_A1
                    ' Same column layout as the other step curves, 3 units to the right.
                    LastPos_A1 = NewLinePos_x * (Fas_PosO) + 3
                    LastPos_B = (NewLinePos_x + 1) * (Fas_PosO) + 3

                    ' Only the riser and the flat top are drawn. The riser waits for Valid, so the
                    ' first phase month draws only its top.
                    If ALT(1).SCHEDULE.MV(VindexOffset).FasIndex > 0 And ALT(1).SCHEDULE.MV(VindexOffset).FasIndex < 4 Then

                        A = GO.SetPoint(LastPos_A2, aFlow)
                        B = GO.SetPoint(LastPos_A1, aFlow)

                        A = GO.SetPoint(LastPos_A1, aFlow)
                        B = GO.SetPoint(LastPos_A1, bFlow)
                        If Valid = True Then G.DrawLine(GraphPen, A, B)
                        Valid = True

                        A = GO.SetPoint(LastPos_A1, bFlow)
                        B = GO.SetPoint(LastPos_B, bFlow)
                        G.DrawLine(GraphPen, A, B)
                        If Ata = False Then
                            Stringen = CStr(CInt(bFlow / 10))
                        Else
                            Stringen = CStr(bFlow / 10)
                        End If

                        ' The flow label sits at the left end of the step, unlike the humidity
                        ' labels.
                        If bFlow < 95 * 10 Then G.DrawString(Stringen, aFont, Brushes.Black, A)

                    End If
                Next i
            Next Fas
            ' Above 10000, the maximum is divided by 1000 and shown as m³/s, e.g. 25000 becomes
            ' "25.0 m³/s". Otherwise it is shown in l/s.
            If AllTimeMaxFlow > 10000 Then 'Meter/s
                ' "konstant" appears only when every month, including those outside the phases,
                ' has the same total.
                If AllTimeMaxFlow = AllTimeMinFlow Then
                    If Not Label_Res_Flow Is Nothing Then Label_Res_Flow.Text = "Flöde 100% är " & Tydligt(AllTimeMaxFlow / 1000) & " m³/s konstant"

                Else
                    If Not Label_Res_Flow Is Nothing Then Label_Res_Flow.Text = "Flöde 100% är " & Tydligt(AllTimeMaxFlow / 1000) & " m³/s"
                End If

            Else
                If AllTimeMaxFlow = AllTimeMinFlow Then
                    If Not Label_Res_Flow Is Nothing Then Label_Res_Flow.Text = "Flöde 100% är " & Tydligt(AllTimeMaxFlow) & " l/s konstant"
                Else
                    If Not Label_Res_Flow Is Nothing Then Label_Res_Flow.Text = "Flöde 100% är " & Tydligt(AllTimeMaxFlow) & " l/s"
                End If

            End If


        Else

            If Not Label_Res_Flow Is Nothing Then Label_Res_Flow.Text = "Flödet är noll"
        End If


        '#End Region

        DrawFase(1, Color.Red, GO, GraphPen, G, bFont)
        ' DrawFase receives the same Pen object as GraphPen, so each call changes its colour and
        ' width for the caller too.
        DrawFase(2, Color.Green, GO, GraphPen, G, bFont)
        DrawFase(3, Color.Blue, GO, GraphPen, G, bFont)

        ' The Graphics is released before the bitmap is handed over. The bitmap itself stays alive
        ' as the PictureBox image.
        G.Dispose()
        PB.Image = BM
        aFont.Dispose()
        bFont.Dispose()
        cFont.Dispose()
        FontMid.Dispose()
        DefaultFont.Dispose()

    End Sub
#End Region
#Region "Tydligt"
    ''' <summary>
    ''' Picks the number of decimals from the magnitude. For example, 0.0004 gives "0.000400", 0.25
    ''' gives "0.250", 3.14159 gives "3.14", 42.37 gives "42.4" and 1234.4 gives "1234". Format uses
    ''' the current culture's decimal separator.
    ''' </summary>
    Public Function Tydligt(Value As Double) As String
        Dim abs_x As Double = Math.Abs(Value)
        If abs_x < 0.001 Then
            Return Format(Value, "0.000000")
        ElseIf abs_x < 1 Then
            Return Format(Value, "0.000")
        ElseIf abs_x < 10 Then
            Return Format(Value, "0.00")
        ElseIf abs_x < 100 Then
            Return Format(Value, "0.0")
        ElseIf abs_x < 1000 Then
            Return Format(Value, "0")
        Else
            Return Format(Value, "0")
        End If

    End Function
#End Region
#Region "DrawFase"
    ''' <summary>
    ''' Draws the bar for phase Fas at Y = 1025, above the top grid line. The bar is clipped to
    ''' where the phase's months overlap the diagram's months, and is drawn only when the overlap is
    ''' at least one month. Fas 1–3 get fixed label colours; any other number is labelled in gray.
    ''' </summary>
    Public Sub DrawFase(Fas As Integer, C As Color, GO As TELRONIA.Graph_Option_Class, Pen As Pen, G As Graphics, G_Font As Font)
        Dim YValue As Integer = 1025
        Dim _GrafPengar_Start, _GrafPengar_Stopp As Long
        Dim B, B2 As Point
        Dim DrawStart, DrawSlut, DrawStartA, DrawStartA2 As Long
        Dim DrawSlutA, DrawSlutA2, DrawSlutB As Long
        Dim Start_Res_Diagram_Start As Long
        Dim Start_Res_Diagram_Stopp As Long
        Dim Start_Res_Diagram_Start_OFFSET As Long
        Dim Start_Res_Diagram_Start_m1 As Long
        Pen.Width = 3
        Pen.Color = C

        ' Both ranges use the "start − 1" form, so a start and stop pair covers months start
        ' through stop. Column positions are counted from the diagram's start − 1.
        Start_Res_Diagram_Start = ALT(1).SCHEDULE.Diagram.Start - 1
        _GrafPengar_Start = ALT(1).SCHEDULE.Face(Fas).Start - 1
        Start_Res_Diagram_Stopp = ALT(1).SCHEDULE.Diagram.Stopp
        _GrafPengar_Stopp = ALT(1).SCHEDULE.Face(Fas).Stopp

        ' With Fas3_ToTheEnd, phase 3 runs to the last month of the schedule.
        If Fas = 3 And ALT(1).SCHEDULE.Fas3_ToTheEnd Then _GrafPengar_Stopp = ALT(1).SCHEDULE.NrOfYear * 12
        DrawStart = 0
        DrawSlut = 0
        DrawStartA = 0
        DrawSlutA = 0
        ' The ranges overlap when the diagram starts no later than the phase ends and ends no
        ' earlier than the phase starts.
        If Start_Res_Diagram_Start <= _GrafPengar_Stopp And Start_Res_Diagram_Stopp >= _GrafPengar_Start Then
            ' The bar starts at the later of the two starts and ends at the earlier of the two
            ' stops. For example, diagram 1–24 and phase 7–18 give DrawStartA = 6 and DrawSlutA =
            ' 18, so with 50 units per month the bar spans x = 300 to 900.
            If Start_Res_Diagram_Start >= _GrafPengar_Start Then
                DrawStart = Start_Res_Diagram_Start
                DrawStartA = 0 'Start graf
            Else 'Egen start
                DrawStart = _GrafPengar_Start
                DrawStartA = _GrafPengar_Start - Start_Res_Diagram_Start
            End If

            If Start_Res_Diagram_Stopp <= _GrafPengar_Stopp Then
                DrawSlut = Start_Res_Diagram_Stopp
                DrawSlutA = DrawSlut - Start_Res_Diagram_Start
            Else
                DrawSlut = _GrafPengar_Stopp
                DrawSlutA = DrawSlut - Start_Res_Diagram_Start
            End If


            Dim TotalTime_Month As Integer = ALT(1).SCHEDULE.Diagram.NrOfMonth
            Dim NewLinePos_x As Integer = 0
            Dim NewLinePos As Integer = TotalTime_Month * 100
            Dim NewLinePos_Fas As Integer = CInt(1200 / TotalTime_Month)
            If DrawSlutA - DrawStartA >= 1 Then
                ' End ticks run 5 units above and below the bar, drawn 1 unit inside each end.
                B = GO.SetPoint(DrawStartA * NewLinePos_Fas + 1, YValue + 5)
                B2 = GO.SetPoint(DrawStartA * NewLinePos_Fas + 1, YValue - 5)
                G.DrawLine(Pen, B, B2)
                B = GO.SetPoint(DrawSlutA * NewLinePos_Fas - 1, YValue + 5)
                B2 = GO.SetPoint(DrawSlutA * NewLinePos_Fas - 1, YValue - 5)
                G.DrawLine(Pen, B, B2)

                B = GO.SetPoint(DrawStartA * NewLinePos_Fas, YValue)
                B2 = GO.SetPoint(DrawSlutA * NewLinePos_Fas, YValue)
                G.DrawLine(Pen, B, B2)

                ' Centre of the bar in months, moved 20 units left, e.g. (6 + 18) / 2 * 50 − 20 =
                ' 580.
                Dim XPos As Single = CDbl(DrawSlutA + DrawStartA) / 2
                XPos = XPos * NewLinePos_Fas - 20
                ' A 5-wide BlanchedAlmond stroke from XPos − 5 to XPos + 75 overdraws that stretch
                ' of the bar where the label sits.
                Dim Pen2 As New Pen(Brushes.BlanchedAlmond, 5)
                B = GO.SetPoint(XPos - 5, YValue)
                B2 = GO.SetPoint(XPos + 75, YValue)
                G.DrawLine(Pen2, B, B2)
                Pen2.Dispose()
                ' The label is placed 25 units off the bar in Y, at the same X as the gap.
                B = GO.SetPoint(XPos, YValue + 25)
                Select Case Fas
                    Case Is = 1 : G.DrawString("Fas 1", G_Font, Brushes.Red, B)
                    Case Is = 2 : G.DrawString("Fas 2", G_Font, Brushes.Green, B)
                    Case Is = 3 : G.DrawString("Fas 3", G_Font, Brushes.Blue, B)
                    Case Else : G.DrawString("Fas " & Fas, G_Font, Brushes.Gray, B)
                End Select
            End If

        End If

    End Sub
#End Region

End Module
