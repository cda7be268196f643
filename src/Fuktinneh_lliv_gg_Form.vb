''' <summary>
''' Simulates moisture moving through a wall one explicit time step at a time and plots the result;
''' it also draws a log-scale chart of up to nine breakpoint pairs held in the shared X object. On
''' load, WriteData copies the breakpoints from X into text boxes, the Courant label is refreshed,
''' and DrawDiffHastGraf reads those same boxes back, so WriteData has to run first. Start_Button
''' runs Draw, which updates every node, repaints one color band per node and extends three curves
''' on each step. DoEvents inside that loop lets Stop_Button set StopSignal, which Draw checks after
''' every step. ReadData sends edited box values back into X.
''' </summary>
Public Class Fuktinnehållivägg_Form
    ''' <summary>
    ''' Set to 1 by Stop_Button and checked once per time step by Draw and Drawx; Draw resets it to
    ''' 0 on entry, so an earlier stop does not cancel a new run.
    ''' </summary>
    Public StopSignal As Integer = 0

    ''' <summary>
    ''' Single instance shared by the breakpoint text boxes, the chart and both simulations; every
    ''' GetDiffHastighet call in this form goes through it.
    ''' </summary>
    Public X As New X_Class

    ''' <summary>
    ''' Order matters: the boxes are filled from X before the chart reads them, and the Courant
    ''' label is computed once even though no text has changed yet.
    ''' </summary>
    Private Sub Fuktinnehållivägg_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WriteData()
        AntalSkikt_TextBox_TextChanged(sender, e)
        DrawDiffHastGraf()

    End Sub
    ''' <summary>
    ''' Draws breakpoint moisture (0 to 100, linear x axis) against the matching rate (log10, y
    ''' axis) into DH_PictureBox, with a gray grid behind the points.
    ''' </summary>
    Sub DrawDiffHastGraf()
        Dim diffhastighet As Double = 0
        Dim pen As Pen
        Dim penGreen As Pen
        Dim penRed As Pen
        Dim penGray As Pen
        Dim penGrayLine As Pen

        pen = New Pen(Brushes.Black)
        penGreen = New Pen(Brushes.Green)
        penRed = New Pen(Brushes.Red)
        penGrayLine = New Pen(Brushes.LightGray)
        penGray = New Pen(Brushes.Gray)

        Dim bmp As Bitmap
        bmp = New Bitmap(DH_PictureBox.Width, DH_PictureBox.Height)
        Dim G As Graphics = Graphics.FromImage(bmp)
        G.Clear(Color.White)
        Dim myBrushRed As New SolidBrush(Color.Red)
        Dim point1 As New Point
        Dim point2 As New Point
        point2.X = 10
        point2.Y = 10
        Dim size As New Size(point2)

        Dim Fuktnivåer(99) As Double
        Dim Fukthalt_Max As Double = 0
        Dim Fukthalt_Min As Double = 100
        Dim Diffhast(99) As Double
        Dim Diffhast_Max As Double = 0
        Dim DiffHast_Min As Double = 1.0E+25
        Dim Diffhast_Log(99) As Double
        Dim X_Min As Double = 0
        Dim Y_Min As Double = 0
        Dim X_Diff As Double
        Dim Y_Diff As Double

        ' Reads only the first AntalX box pairs; Fukthalt_TextBox and DiffHast_TextBox return
        ' Nothing outside 1 to 9, so the count must stay within that range.
        Dim AntalX As Integer = NumVal(Antalbrytpunkter_TextBox.Text)

        For i = 1 To AntalX
            Fuktnivåer(i) = NumVal(Fukthalt_TextBox(i).Text)
            If Fuktnivåer(i) < 0 Then Fuktnivåer(i) = 0
            If Fuktnivåer(i) > 100 Then Fuktnivåer(i) = 100
            If Fukthalt_Max < Fuktnivåer(i) Then Fukthalt_Max = Fuktnivåer(i)
            If Fukthalt_Min > Fuktnivåer(i) Then Fukthalt_Min = Fuktnivåer(i)


            ' Rates are clamped to 0..1000 before the log is taken, so the largest possible log
            ' value is 3.
            Diffhast(i) = NumVal(DiffHast_TextBox(i).Text)
            If Diffhast(i) < 0 Then Diffhast(i) = 0
            If Diffhast(i) > 1000 Then Diffhast(i) = 1000
            ' Math.Log10 of a value clamped to 0 gives negative infinity. Such a value is kept out of
            ' the axis scaling and drawn at the bottom of the axis below.
            Diffhast_Log(i) = Math.Log10(Diffhast(i))
            ' Despite its name, X_Min ends up as the log of the largest rate, which is the top of
            ' the y axis and the stop value for the grid loop.
            If Diffhast_Max < Diffhast(i) Then
                Diffhast_Max = Diffhast(i)
                X_Min = Diffhast_Log(i)
            End If
            ' Only positive rates can set the lower end of the axis; a clamped zero is skipped
            ' here. If every rate is zero, Y_Min stays 0.
            If DiffHast_Min > Diffhast(i) And Diffhast(i) > 0 Then
                DiffHast_Min = Diffhast(i)
                Y_Min = Diffhast_Log(i)
            End If
        Next i
        ' Puts each zero-rate point at the bottom of the axis instead of at negative infinity.
        For i = 1 To AntalX
            If Diffhast(i) = 0 Then Diffhast_Log(i) = Y_Min
        Next i

        Dim DiffHast_Scale As Double
        Dim FukThalt_Scale As Double
        Dim DH As Double
        Dim FT As Double
        Dim DH_Log As Double
        Dim DHY As Double
        ' Picks a grid start one decade below the smallest rate, on a 1e-6 unit scale. Example:
        ' smallest rate 0.5 gives DH 5e-7, so FukThalt_Scale is 1e-7 and the first grid log is
        ' log10(1e-7/1e-6) = -1, below Y_Min = log10(0.5), about -0.30.
        DiffHast_Scale = DiffHast_Min * 0.000001
        DH = DiffHast_Scale
        If DH < 1.0E-12 Then
            FukThalt_Scale = 1.0E-13
        ElseIf DH < 1.0E-11 Then
            FukThalt_Scale = 1.0E-12
        ElseIf DH < 1.0E-10 Then
            FukThalt_Scale = 1.0E-11
        ElseIf DH < 1.0E-09 Then
            FukThalt_Scale = 1.0E-10
        ElseIf DH < 1.0E-08 Then
            FukThalt_Scale = 1.0E-09
        ElseIf DH < 1.0E-07 Then
            FukThalt_Scale = 1.0E-08
        ElseIf DH < 1.0E-06 Then
            FukThalt_Scale = 1.0E-07
        ElseIf DH < 1.0E-05 Then
            FukThalt_Scale = 1.0E-06
        ElseIf DH < 0.0001 Then
            FukThalt_Scale = 1.0E-05
        ElseIf DH < 0.001 Then
            FukThalt_Scale = 0.0001
        ElseIf DH < 0.01 Then
            FukThalt_Scale = 0.001
        ElseIf DH < 0.1 Then
            FukThalt_Scale = 0.01
        ElseIf DH < 1 Then
            FukThalt_Scale = 0.1
        ElseIf DH < 10 Then
            FukThalt_Scale = 1
        Else
            FukThalt_Scale = 10
        End If
        X_Diff = Fukthalt_Max - Fukthalt_Min
        ' If all breakpoints share one value, Y_Diff would be 0, so a span of one decade is used.
        Y_Diff = X_Min - Y_Min
        If Y_Diff = 0 Then Y_Diff = 1

        ' 1-2-5 steps; each pass of the grid loop below uses one entry as the base and the next
        ' entry as the upper limit of its Steg sweep.
        Dim Scale(14) As Double
        Scale(0) = 1
        Scale(1) = 2
        Scale(2) = 5
        Scale(3) = 10
        Scale(4) = 20
        Scale(5) = 50
        Scale(6) = 100
        Scale(7) = 200
        Scale(8) = 500
        Scale(9) = 1000
        Scale(10) = 2000
        Scale(11) = 5000
        Scale(12) = 10000
        Scale(13) = 20000
        Scale(14) = 50000

        Dim Scala() As Double = Scale

        Dim i2 As Integer = 0
        Dim q As Integer = 0
        FT = FukThalt_Scale
        ' The first horizontal line is drawn at this log value. Later lines lag one step behind,
        ' because FT is changed after each line is drawn.
        DH_Log = Math.Log10(FT / 0.000001)

        ' Each pass draws lines for FT from FukThalt_Scale*Scala(i2) upward in steps of
        ' 0.1*Scala(i2). For i2 = 0 that is 1.0, 1.1, ... 2.0 times the scale. The loop stops once
        ' the next pass's base lies above the largest rate's log.
        Do
            ' Steg takes the Double type of its bounds, so it can step by 0.1. The right end at
            ' 1.1 times the width lies past the bitmap and is clipped.
            For Steg = 1 To Scala(i2 + 1) Step 0.1
                DHY = Get_DHY(bmp, DH_Log, Y_Min, Y_Diff)
                point1.X = bmp.Width * 0.1
                point1.Y = DHY
                point2.X = bmp.Width * 1.1
                point2.Y = DHY
                G.DrawLine(penGrayLine, point1, point2)
                FT = FukThalt_Scale * Scala(i2) * Steg
                DH_Log = Math.Log10(FT / 0.000001)
            Next Steg

            FT = FukThalt_Scale * Scala(i2)
            i2 = i2 + 1
            DH_Log = Math.Log10(FT / 0.000001)
        Loop Until DH_Log > X_Min

        ' Vertical lines use the same mapping as Get_DHX with a 0..100 span, one per percent. They
        ' start at the first percent whose next value exceeds the lowest moisture, so the grid
        ' begins just left of the leftmost point.
        For Procent = 0 To 100
            If (Procent + 1) > Fukthalt_Min Then
                point1.X = bmp.Width / 1.2 * (Procent / 100 + 0.1)
                point1.Y = bmp.Height * 0.1
                point2.X = point1.X
                point2.Y = bmp.Height * 1.1
                G.DrawLine(penGrayLine, point1, point2)
            End If
        Next Procent

        ' point2 keeps the previous point's center, so from the second point on, a red segment
        ' joins each point to the one before it.
        For i = 1 To AntalX
            point2.X = point1.X
            point2.Y = point1.Y
            ' Moves back by 5 to get the top-left corner of the 10x10 circle; the +5 below returns
            ' to the center for the connecting line.
            point1.X = Get_DHX(bmp, Fuktnivåer(i), 0, 100) - 5
            point1.Y = Get_DHY(bmp, Diffhast_Log(i), Y_Min, Y_Diff) - 5

            Dim rec As New Rectangle(point1, size)
            G.FillEllipse(myBrushRed, rec)
            point1.X = point1.X + 5
            point1.Y = point1.Y + 5
            If i > 1 Then G.DrawLine(penRed, point1, point2)

        Next i

        DH_PictureBox.Image = bmp

        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Maps X linearly with a 10% margin on each side of a 1.2-wide frame. Example: XMin 0, XDiff
    ''' 100: X = 0 gives 0.083 of the width, X = 100 gives 0.917.
    ''' </summary>
    Function Get_DHX(BMP As Bitmap, X As Double, XMin As Double, XDiff As Double) As Double
        Dim Xrel As Double
        Dim Xpos As Double
        Xrel = (X - XMin) / XDiff
        Xpos = Xrel + 0.1
        Xpos = Xpos / 1.2
        Get_DHX = Xpos * BMP.Width
    End Function
    ''' <summary>
    ''' Inverted, so larger values sit higher, with an extra bottom margin. Yrel 0 lands at 1.1/1.3,
    ''' about 0.846 of the height, and Yrel 1 at 0.1/1.3, about 0.077.
    ''' </summary>
    Function Get_DHY(BMP As Bitmap, Y As Double, YMin As Double, YDiff As Double) As Double
        Dim Yrel As Double
        Dim Ypos As Double

        Yrel = (Y - YMin) / YDiff
        Ypos = 1 - Yrel + 0.1
        Ypos = Ypos / 1.3
        Get_DHY = Ypos * BMP.Height
    End Function
    ''' <summary>
    ''' Explicit simulation over 2*AntalX+1 nodes spaced Xs apart. Each side's outer node exchanges
    ''' moisture with its surface's air value, and each step changes a node by the rate at its own
    ''' moisture times its differences to both neighbours.
    ''' </summary>
    Sub Draw()
        StopSignal = 0

        Dim Tk As Long
        Dim T_dygn As Double 'Tid i dygn
        Dim Tid_Sek As Double 'Tid i sekunder
        Dim A As Integer
        Dim Tidsteg As Long
        Dim Tid As Double
        Dim Ts As Double
        Dim Ds As Double
        Dim Ps As Double
        Dim Tslutmitt As Double
        Dim Xs As Double
        Dim AntalX As Integer
        Dim Startfukt As Double
        Dim Fuktighet_Yta1 As Double
        Dim Fuktighet_Yta2 As Double

        Dim penL As Pen
        Dim penB As Pen
        Dim penR As Pen
        Dim penGrayLine As Pen
        Dim penLightGrayLine As Pen

        penL = New Pen(Brushes.Black)
        penB = New Pen(Brushes.Green)
        penR = New Pen(Brushes.Red)
        penGrayLine = New Pen(Brushes.LightGray)
        penLightGrayLine = New Pen(Brushes.Gray)

        Dim bmp As Bitmap
        Dim BMP2 As Bitmap

        ' These defaults are overwritten from the text boxes further down before they are used.
        Ts = 1 'Startvärde Fuktighet Betong
        Ds = 1.0E-10 'Startdiffusionshastighet (Sida 87 i rapporten), Ds beror på startfuktigheten
        Ps = 0.1 'Skikt tjocklek P= 0.1 Meter
        Tslutmitt = 3600 ' Varje Tk cykel motsvarar denna tid, 1 tim = 3600 S
        A = 1825 'Antal tidsinkrementer
        AntalX = 10
        Fuktighet_Yta1 = 0.2
        Fuktighet_Yta2 = 0.2
        Startfukt = 0.9
        Tid = A * 24 * 60 * 60

        Xs = Ps / AntalX / 2 'Tjocklek mellan bryt punkter Halv skikt

        bmp = New Bitmap(Base_PictureBox.Width, Base_PictureBox.Height)
        Dim G1 As Graphics = Graphics.FromImage(bmp)
        G1.Clear(Color.White)
        BMP2 = New Bitmap(Surface_PictureBox.Width, Surface_PictureBox.Height)
        Dim G2 As Graphics = Graphics.FromImage(BMP2)
        G2.Clear(Color.White)

        ' The curves are drawn as pairs: xnydum/xnydum2, xnydum3/xnydum4 and xnydum5/xnydum6 each
        ' hold the current and previous point of one curve.
        Dim xnydum, xnydum2, xnydum3, xnydum4, xnydum5, xnydum6 As Point

        ' Gridlines on the curve chart: lighter ones every 5 percent, darker ones every 10
        ' percent, in both directions.
        For Procent = 0 To 100 Step 5
            xnydum.X = Surface_PictureBox.Width
            xnydum.Y = (1 - (Procent / 100)) * Surface_PictureBox.Height
            xnydum2.X = 0
            xnydum2.Y = xnydum.Y
            G2.DrawLine(penGrayLine, xnydum2, xnydum)
        Next Procent

        For Procent = 0 To 100 Step 10
            xnydum.X = Surface_PictureBox.Width
            xnydum.Y = (1 - (Procent / 100)) * Surface_PictureBox.Height
            xnydum2.X = 0
            xnydum2.Y = xnydum.Y
            G2.DrawLine(penLightGrayLine, xnydum2, xnydum)

        Next Procent
        For Procent = 0 To 100 Step 5
            xnydum.X = Procent / 100 * Surface_PictureBox.Width
            xnydum.Y = Surface_PictureBox.Height
            xnydum2.X = xnydum.X
            xnydum2.Y = 0
            G2.DrawLine(penGrayLine, xnydum2, xnydum)
        Next Procent
        For Procent = 0 To 100 Step 10
            xnydum.X = Procent / 100 * Surface_PictureBox.Width
            xnydum.Y = Surface_PictureBox.Height
            xnydum2.X = xnydum.X
            xnydum2.Y = 0
            G2.DrawLine(penLightGrayLine, xnydum2, xnydum)
        Next Procent

        ' The first segment of the green curve starts from the top-left corner; the red and black
        ' curves also start from (0,0), their default.
        xnydum2.X = 0
        xnydum.X = 0
        xnydum2.Y = 0
        xnydum.Y = 0
        '_________________________
        'Kod för färgerna i X-Y Diagrammmet
        Dim myBrush(256) As Brush
        ' Index 0 is fully green and index 255 is red, at alpha 120; callers use index Färg-1 with
        ' Färg clamped to 1..255, so only indices 0 to 254 are used.
        For i = 255 To 0 Step -1
            myBrush(i) = New SolidBrush(Color.FromArgb(120, i, 255 - i, 0))
        Next i
        Dim myRec As Rectangle

        myRec.X = 0
        myRec.Y = 0
        myRec.Height = Base_PictureBox.Height
        myRec.Width = Base_PictureBox.Width
        Startfukt = (NumVal(TextBox2.Text) / 100)

        Dim DH0 As Double
        Dim K As Double
        Dim Courant As Double

        Fuktighet_Yta1 = NumVal(FuktILuft_Sida_1_TextBox.Text) / 100
        Fuktighet_Yta2 = NumVal(FuktILuft_Sida_2_TextBox.Text) / 100
        ' Thickness is entered in millimetres and stored in metres; the moisture inputs are
        ' percentages turned into fractions.
        Ps = NumVal(Tjocklek_TextBox.Text) / 1000
        AntalX = NumVal(AntalSkikt_TextBox.Text)

        ' Half the layer thickness, used as the spacing between nodes. Example: 100 mm and 10
        ' layers give 0.1/10/2 = 0.005 m across 21 nodes.
        Xs = Ps / AntalX / 2

        Dim Tid_Steg As Long
        Dim Spann_Vägg As Double

        ' 96 periods of 30 days, which is 248,832,000 seconds of simulated time.
        Tid_Steg = 96
        Tidsteg = Tid_Steg * 30 * 24 * 60 * 60

        ' The step length comes from the rate at the starting moisture, so the factor
        ' rate*Tslutmitt/Xs is exactly 0.1 for nodes still at the start value.
        Tslutmitt = Xs / X.GetDiffHastighet(Startfukt) / 10
        K = Tslutmitt / Xs
        ' Step count: the total time divided by the step length. The For loop below converts it to
        ' a Long.
        DH0 = Tidsteg / Tslutmitt

        ' Each node gets a horizontal band of this height; 2*AntalX+1 bands are painted, so the
        ' last one starts at the bottom edge.
        Spann_Vägg = Base_PictureBox.Height / AntalX / 2

        Dim Fukt(AntalX * 2) As Double
        Dim Diffgrad(AntalX * 2) As Double
        Dim Fuktighet_Sida_2(AntalX * 2) As Double
        Dim Fuktigheter(AntalX * 2) As Double
        Dim Diffhast(AntalX * 2) As Double
        Dim Fuktighet_Sida_1(AntalX * 2) As Double
        Dim Fuktighet_Mitt(AntalX * 2) As Double


        For i = 0 To AntalX * 2
            Fukt(i) = Startfukt
            Diffgrad(i) = 0
            Fuktighet_Sida_2(i) = 0
            Fuktigheter(i) = 0

            Diffhast(i) = 0
            Fuktighet_Sida_1(i) = 0
            Fuktighet_Mitt(i) = 0
        Next i

        Dim Färg As Integer

        myRec.X = 0
        myRec.Y = 0
        myRec.Height = Base_PictureBox.Height
        myRec.Width = Base_PictureBox.Width
        ' Example: starting moisture 0.4 gives 102, so brush 101 is used, which has color (120,
        ' 101, 154, 0).
        Färg = Startfukt * 255
        If Färg < 1 Then Färg = 1
        If Färg > 255 Then Färg = 255
        G1.FillRectangle(myBrush(Färg - 1), myRec)

        Fukt_Luft_1_Label.Text = (Fuktighet_Yta1 * 100)
        Fukt_M0_Label.Text = (Startfukt * 100)
        Fukt_M10_Label.Text = (Startfukt * 100)
        Fukt_M20_Label.Text = (Startfukt * 100)
        Fukt_Luft_2_Label.Text = (Fuktighet_Yta2 * 100)

        Base_PictureBox.Image = bmp
        Application.DoEvents()

        ' Named node indices: v0 and v20 are the outer nodes, v10 the middle, and v9 and v11 its
        ' neighbours. The names match 10 layers, but the values follow AntalX.
        Dim v0 As Integer = 0
        Dim v1 As Integer = 1
        Dim v9 As Integer = AntalX - 1
        Dim v10 As Integer = AntalX
        Dim v11 As Integer = AntalX + 1
        Dim v19 As Integer = AntalX * 2 - 1
        Dim v20 As Integer = AntalX * 2
        Dim v21 As Integer = AntalX * 2 + 1

        myRec.X = 0
        myRec.Y = (Spann_Vägg)
        myRec.Height = (Spann_Vägg)
        myRec.Width = Base_PictureBox.Width

        Dim Tc_1 As Double
        Dim DS1 As Double

        ' This reduces to 0.1 whenever the rate is nonzero and finite, so the label shows 0.100.
        Courant = Tslutmitt * X.GetDiffHastighet(Startfukt) / Xs

        Courant_Label.Text = "Courant talet ska vara mindre än 1, i detta fallet är det " & Format(Courant, "0.000")


        ' Rates are taken for every node from the old moistures, then all changes are computed,
        ' and only then is Fukt updated. Updating in place would mix old and new values within one
        ' step.
        For Tk = 0 To DH0
            Tid_Sek = Tk * Tslutmitt
            T_dygn = Tid_Sek / 86400

            For i = v0 To v20
                Diffhast(i) = X.GetDiffHastighet(Fukt(i))
            Next i

            ' The outer node uses the surface's air moisture as its outer neighbour. Example with
            ' start 0.9 and air 0.2: the change is 0.1*0.7 = 0.07 plus 0 on the inner side, so
            ' Fukt(0) becomes 0.83 after the first step.
            Fuktighet_Sida_1(v0) = Fukt(v0) - Fuktighet_Yta1                                                    'Fuktskillnad mellan Fukt(Vänster)
            Fuktighet_Mitt(v0) = Fukt(v0) - Fukt(v1)
            Diffgrad(v0) = Diffhast(v0) * (Fuktighet_Sida_1(v0) / Xs) * Tslutmitt                               'Diffkoeficient(Vänster)
            Fuktighet_Sida_2(v0) = Diffhast(v0) * (Fuktighet_Mitt(v0) / Xs) * Tslutmitt

            Fuktighet_Sida_1(v20) = Fukt(v20) - Fuktighet_Yta2
            Fuktighet_Mitt(v20) = Fukt(v20) - Fukt(v19)
            Diffgrad(v20) = Diffhast(v20) * (Fuktighet_Sida_1(v20) / Xs) * Tslutmitt
            Fuktighet_Sida_2(v20) = Diffhast(v20) * (Fuktighet_Mitt(v20) / Xs) * Tslutmitt

            DS1 = (Diffgrad(v0) + Diffgrad(v20))

            ' Interior nodes: both terms are positive when the node is wetter than a neighbour, so
            ' moisture always moves from the wetter to the drier node.
            For i = v1 To v19
                Fuktighet_Sida_1(i) = Fukt(i) - Fukt(i - 1)
                Fuktighet_Mitt(i) = Fukt(i) - Fukt(i + 1)
                Diffgrad(i) = Diffhast(i) * (Fuktighet_Sida_1(i) / Xs) * Tslutmitt
                Fuktighet_Sida_2(i) = Diffhast(i) * (Fuktighet_Mitt(i) / Xs) * Tslutmitt

            Next i

            For i = v0 To v20
                Fuktigheter(i) = Diffgrad(i) + Fuktighet_Sida_2(i)
                Fukt(i) = Fukt(i) - Fuktigheter(i)
            Next i

            If Tk = 600 Then Tk = Tk

            ' Repaints every node's band in its current color, on the same scale as the initial
            ' fill.
            For i = 0 To AntalX * 2
                myRec.Y = Spann_Vägg * i
                Färg = Fukt(i) * 255

                If Färg < 1 Then Färg = 1
                If Färg > 255 Then Färg = 255
                G1.FillRectangle(myBrush(Färg - 1), myRec)
            Next i

            Base_PictureBox.Image = bmp

            ' The labels show the two air values and the moisture in percent at the outer, middle
            ' and near-middle nodes.
            Fukt_Luft_1_Label.Text = Format(Fuktighet_Yta1 * 100, "0.0")
            Fukt_M0_Label.Text = Format(Fukt(v0) * 100, "0.0")
            Fukt_M9_Label.Text = Format(Fukt(v9) * 100, "0.0")
            Fukt_M10_Label.Text = Format(Fukt(v10) * 100, "0.0")
            Fukt_M11_Label.Text = Format(Fukt(v11) * 100, "0.0")
            Fukt_M20_Label.Text = Format(Fukt(v20) * 100, "0.0")
            Fukt_Luft_2_Label.Text = Format(Fuktighet_Yta2 * 100, "0.0")
            TimeDescr_Label.Text = ("Antal dagar : " & Format(T_dygn, "0"))

            'Draw Graph
            Tc_1 = Tk / DH0 * Surface_PictureBox.Height

            ' Shifts the current point into the previous one before drawing. Green tracks node v0,
            ' red node v20 and black the middle node v10, each with y = (1 - moisture) times the
            ' height.
            xnydum2.X = xnydum.X
            xnydum2.Y = xnydum.Y
            xnydum.X = Tc_1
            xnydum.Y = (1 - Fukt(v0)) * Surface_PictureBox.Height
            G2.DrawLine(penB, xnydum2, xnydum)

            xnydum4.X = xnydum3.X
            xnydum4.Y = xnydum3.Y
            xnydum3.X = Tc_1
            xnydum3.Y = (1 - Fukt(v20)) * Surface_PictureBox.Height
            G2.DrawLine(penR, xnydum4, xnydum3)

            xnydum6.X = xnydum5.X
            xnydum6.Y = xnydum5.Y
            xnydum5.X = Tc_1
            xnydum5.Y = (1 - Fukt(v10)) * Surface_PictureBox.Height
            G2.DrawLine(penL, xnydum6, xnydum5)
            Surface_PictureBox.Image = BMP2

            Application.DoEvents()
            ' DoEvents above lets the Stop button run between steps; the image keeps whatever was
            ' drawn up to that point.
            If StopSignal = 1 Then Exit Sub

        Next Tk
        Base_PictureBox.Image = bmp
        Base_PictureBox.Invalidate()
    End Sub
    ''' <summary>
    ''' Alternative fixed-size scheme: 10000 steps spread over five years. Outer nodes use the air
    ''' values directly; they are not divided by 100 here, unlike in Draw.
    ''' </summary>
    Sub Drawx()

        Dim Tk As Long
        Dim Tid_Sek As Double
        Dim T_dygn As Double
        Dim Ts As Double
        Dim Ds As Double
        Dim TH As Double
        Dim D As Integer
        Dim Fukt_Yta_1 As Double
        Dim Fukt_Yta_2 As Double
        Dim Tslutmitt As Double
        Dim Xs As Double
        Dim Spann As Double
        Dim Färg As Integer

        Dim pen As Pen

        pen = New Pen(Brushes.Black)

        Dim bmp As Bitmap

        Ts = 1 'Startvärde Fuktighet Betong
        Ds = 1.0E-10 'Startdiffusionshastighet
        TH = 3600 ' Varje Tk cykel motsvarar denna tid, 1 tim = 3600 S
        D = 10
        Fukt_Yta_1 = 0.2
        Fukt_Yta_2 = 0.2
        ' 157,680,000 seconds; divided by 10000 loops, this gives a step length TH of 15,768
        ' seconds.
        Tslutmitt = 5 * 365 * 24 * 60 * 60

        Xs = 0.1 / D / 2 'Tjocklek mellan bryt punkter Halv skikt

        bmp = New Bitmap(Base_PictureBox.Width, Base_PictureBox.Height)
        Dim Graphic As Graphics = Graphics.FromImage(bmp)
        Graphic.Clear(Color.White)

        Dim myBrush(256) As Brush
        For i = 255 To 0 Step -1
            myBrush(i) = New SolidBrush(Color.FromArgb(120, i, 255 - i, 0))
        Next i
        Dim myRec As Rectangle


        myRec.X = 0
        myRec.Y = 0
        myRec.Height = Base_PictureBox.Height
        myRec.Width = Base_PictureBox.Width

        ' D is read with Val, while every other input uses NumVal.
        D = Val(AntalSkikt_TextBox.Text)

        Dim Fukt() As Double
        Dim Skik_spann_V_ytan() As Double
        Dim Skik_H_ytan() As Double
        Dim Tn() As Double

        Spann = Base_PictureBox.Height / D / 2
        Fukt_Yta_1 = NumVal(FuktILuft_Sida_1_TextBox.Text)
        Fukt_Yta_2 = NumVal(FuktILuft_Sida_2_TextBox.Text)

        ReDim Fukt(D * 2)
        ReDim Skik_spann_V_ytan(D * 2)
        ReDim Skik_H_ytan(D * 2)
        ReDim Tn(D * 2)
        Dim Fuktighetsskillnad_V_Sida(D * 2) As Double

        For i = 0 To D * 2
            Fukt(i) = 0.9
        Next i

        myRec.X = 0
        myRec.Y = 0
        myRec.Height = Base_PictureBox.Height
        myRec.Width = Base_PictureBox.Width

        Färg = 230

        Graphic.FillRectangle(myBrush(Färg - 1), myRec)

        Fukt_Luft_1_Label.Text = Fukt_Yta_1 * 100
        Fukt_M0_Label.Text = 90
        Fukt_M10_Label.Text = 90
        Fukt_M20_Label.Text = 90
        Fukt_Luft_2_Label.Text = Fukt_Yta_2 * 100

        Base_PictureBox.Image = bmp
        Application.DoEvents()

        Dim V0 As Integer = 0
        Dim V1 As Integer = 1
        Dim V9 As Integer = D - 1
        Dim V10 As Integer = D
        Dim V11 As Integer = D + 1
        Dim V19 As Integer = D * 2 - 1
        Dim V20 As Integer = D * 2

        Dim Loops As Long = 10000

        TH = Tslutmitt / Loops

        For Tk = 0 To Loops

            Tid_Sek = Tk * TH
            T_dygn = Tid_Sek / 86400

            For i = V0 To V20
                Tn(i) = X.GetDiffHastighet(Fukt(i))
            Next i
            ' Each node in the left half gets a flux toward its left neighbour, and each node in
            ' the right half a flux toward its right neighbour; the outer nodes use the air
            ' values.
            Fuktighetsskillnad_V_Sida(0) = Fukt(0) - Fukt_Yta_1
            Skik_spann_V_ytan(0) = Tn(0) * (Fuktighetsskillnad_V_Sida(0) / Xs) * TH

            For i = V1 To V9
                Fuktighetsskillnad_V_Sida(i) = Fukt(i) - Fukt(i - 1)
                Skik_spann_V_ytan(i) = Tn(i) * (Fuktighetsskillnad_V_Sida(i) / Xs) * TH
            Next i


            Fuktighetsskillnad_V_Sida(V20) = Fukt(V20) - Fukt_Yta_2
            Skik_spann_V_ytan(V20) = Tn(V20) * (Fuktighetsskillnad_V_Sida(V20) / Xs) * TH


            For i = V19 To V11 Step -1
                Fuktighetsskillnad_V_Sida(i) = Fukt(i) - Fukt(i + 1)
                Skik_spann_V_ytan(i) = Tn(i) * (Fuktighetsskillnad_V_Sida(i) / Xs) * TH
            Next i

            ' A left-half node loses its own flux minus the flux of the next node inward; the
            ' right half is mirrored. All fluxes are computed before any Fukt changes.
            For i = V0 To V9
                Skik_H_ytan(i) = Skik_spann_V_ytan(i) - Skik_spann_V_ytan(i + 1)
                Fukt(i) = Fukt(i) - Skik_H_ytan(i)
            Next i

            For i = V20 To V11 Step -1
                Skik_H_ytan(i) = Skik_spann_V_ytan(i) - Skik_spann_V_ytan(i - 1)
                Fukt(i) = Fukt(i) - Skik_H_ytan(i)
            Next i

            ' The middle node has no flux of its own and absorbs the fluxes of both its
            ' neighbours.
            Skik_H_ytan(V10) = Skik_spann_V_ytan(V9) + Skik_spann_V_ytan(V11)
            Fukt(V10) = Fukt(V10) - Skik_H_ytan(V10)

            If Tk = 600 Then Tk = Tk
            For i = 0 To D * 2

                myRec.X = 0
                myRec.Y = Spann * i
                myRec.Height = Spann
                myRec.Width = Base_PictureBox.Width

                Färg = Fukt(i) * 255

                If Färg < 1 Then Färg = 1
                If Färg > 255 Then Färg = 255
                Graphic.FillRectangle(myBrush(Färg - 1), myRec)

            Next i

            Fukt_Luft_1_Label.Text = Format(Fukt_Yta_1 * 100, "0.0")
            Fukt_M0_Label.Text = Format(Fukt(V0) * 100, "0.0")
            Fukt_M9_Label.Text = Format(Fukt(V9) * 100, "0.0")

            Fukt_M10_Label.Text = Format(Fukt(V10) * 100, "0.0")
            Fukt_M11_Label.Text = Format(Fukt(V11) * 100, "0.0")

            Fukt_M20_Label.Text = Format(Fukt(V20) * 100, "0.0")
            Fukt_Luft_2_Label.Text = Format(Fukt_Yta_2 * 100, "0.0")
            TimeDescr_Label.Text = Format(T_dygn, "0")


            Base_PictureBox.Image = bmp
            Application.DoEvents()


            ' End terminates the whole application, not only this loop; StopSignal is not reset on
            ' entry here.
            If StopSignal = 1 Then End

        Next Tk
        Base_PictureBox.Image = bmp
        Base_PictureBox.Invalidate()
    End Sub
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Fukt_M20_Label.Click

    End Sub

    ''' <summary>
    ''' Draw runs on the UI thread and returns only when it finishes or sees StopSignal.
    ''' </summary>
    Private Sub Start_Button_Click(sender As Object, e As EventArgs) Handles Start_Button.Click
        Draw()
    End Sub

    ''' <summary>
    ''' Takes effect only when Draw reaches its next DoEvents and check.
    ''' </summary>
    Private Sub Stop_Button_Click(sender As Object, e As EventArgs) Handles Stop_Button.Click
        StopSignal = 1
    End Sub
    ''' <summary>
    ''' Maps a 1-based index to the matching designer text box; any index outside 1 to 9 returns
    ''' Nothing.
    ''' </summary>
    Public Function Fukthalt_TextBox(Index As Integer) As TextBox
        Select Case Index
            Case Is = 1
                Fukthalt_TextBox = Fukthalt_TextBox_1
            Case Is = 2
                Fukthalt_TextBox = Fukthalt_TextBox_2
            Case Is = 3
                Fukthalt_TextBox = Fukthalt_TextBox_3
            Case Is = 4
                Fukthalt_TextBox = Fukthalt_TextBox_4
            Case Is = 5
                Fukthalt_TextBox = Fukthalt_TextBox_5
            Case Is = 6
                Fukthalt_TextBox = Fukthalt_TextBox_6
            Case Is = 7
                Fukthalt_TextBox = Fukthalt_TextBox_7
            Case Is = 8
                Fukthalt_TextBox = Fukthalt_TextBox_8
            Case Is = 9
                Fukthalt_TextBox = Fukthalt_TextBox_9
            Case Else
                Fukthalt_TextBox = Nothing
        End Select
    End Function
    Public Function DiffHast_TextBox(Index As Integer) As TextBox
        Select Case Index
            Case Is = 1
                DiffHast_TextBox = DiffHast_TextBox_1
            Case Is = 2
                DiffHast_TextBox = DiffHast_TextBox_2
            Case Is = 3
                DiffHast_TextBox = DiffHast_TextBox_3
            Case Is = 4
                DiffHast_TextBox = DiffHast_TextBox_4
            Case Is = 5
                DiffHast_TextBox = DiffHast_TextBox_5
            Case Is = 6
                DiffHast_TextBox = DiffHast_TextBox_6
            Case Is = 7
                DiffHast_TextBox = DiffHast_TextBox_7
            Case Is = 8
                DiffHast_TextBox = DiffHast_TextBox_8
            Case Is = 9
                DiffHast_TextBox = DiffHast_TextBox_9
            Case Else
                DiffHast_TextBox = Nothing
        End Select
    End Function
    ''' <summary>
    ''' Same as above for the test boxes, but 0-based, covering 0 to 11.
    ''' </summary>
    Public Function Test_Textbox(Index As Integer) As TextBox
        Select Case Index
            Case Is = 0
                Test_Textbox = Test_Textbox_0
            Case Is = 1
                Test_Textbox = Test_Textbox_1
            Case Is = 2
                Test_Textbox = Test_Textbox_2
            Case Is = 3
                Test_Textbox = Test_Textbox_3
            Case Is = 4
                Test_Textbox = Test_Textbox_4
            Case Is = 5
                Test_Textbox = Test_Textbox_5
            Case Is = 6
                Test_Textbox = Test_Textbox_6
            Case Is = 7
                Test_Textbox = Test_Textbox_7
            Case Is = 8
                Test_Textbox = Test_Textbox_8
            Case Is = 9
                Test_Textbox = Test_Textbox_9
            Case Is = 10
                Test_Textbox = Test_Textbox_10
            Case Is = 11
                Test_Textbox = Test_Textbox_11
            Case Else
                Test_Textbox = Nothing
        End Select
    End Function
    ''' <summary>
    ''' Copies the visible box values into X's interface arrays, then calls GetFrom_Inteface and
    ''' Setskillnad in that order; the count must be 9 or less.
    ''' </summary>
    Sub ReadData()
        Antalbrytpunkter_TextBox.Text = X.Antalbrytpunkter

        For i = 1 To X.Antalbrytpunkter
            X.Fuktnivåer_Inteface(i) = NumVal(Fukthalt_TextBox(i).Text)
            X.DiffHast_Inteface(i) = NumVal(DiffHast_TextBox(i).Text)
        Next i
        X.GetFrom_Inteface()
        X.Setskillnad()
    End Sub
    ''' <summary>
    ''' The reverse of ReadData: SetTo_Inteface runs first, then the interface arrays fill the
    ''' boxes. Boxes after the count are hidden, up to 9.
    ''' </summary>
    Sub WriteData()
        Antalbrytpunkter_TextBox.Text = X.Antalbrytpunkter
        X.SetTo_Inteface()

        For i = 1 To X.Antalbrytpunkter
            Fukthalt_TextBox(i).Text = X.Fuktnivåer_Inteface(i)
            DiffHast_TextBox(i).Text = X.DiffHast_Inteface(i)
        Next i
        For i = 1 To X.Antalbrytpunkter
            Fukthalt_TextBox(i).Visible = True
            DiffHast_TextBox(i).Visible = True
        Next i

        ' With 9 breakpoints this loop is empty; with more than 9, Fukthalt_TextBox returns
        ' Nothing.
        For i = X.Antalbrytpunkter + 1 To 9
            Fukthalt_TextBox(i).Visible = False
            DiffHast_TextBox(i).Visible = False
        Next i
    End Sub

    Private Sub Fukthalt_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Fukthalt_TextBox_1.TextChanged

    End Sub

    ''' <summary>
    ''' Despite the bitmap setup, nothing is drawn or shown; the method writes sample values into
    ''' the test boxes.
    ''' </summary>
    Sub DrawDiffhast()

        Dim Diffhastighet As Double = 0


        Dim Fuktnivåer(99) As Double
        Dim Diffhast(99) As Double
        Dim point1 As New Point
        Dim point2 As New Point
        Dim pen As Pen
        Dim bmp As Bitmap
        pen = New Pen(Brushes.Black)
        bmp = New Bitmap(DiffHast_PictureBox.Width, DiffHast_PictureBox.Height)
        Dim G As Graphics = Graphics.FromImage(bmp)
        G.Clear(Color.White)

        Dim Min As Double = 1.0E+20
        Dim Max As Double = -1.0E+20

        Dim Max_Log As Double = -1.0E+20

        ' Each line shows a sample moisture, GetDiffHastighet at that moisture, and
        ' X.Skillnad_Hast and X.DiffHast at a fixed index, all multiplied by 1e9.
        Test_Textbox(0).Text = ("0.00 " & (X.GetDiffHastighet(0) * 1000000000) & " D0 " & (X.Skillnad_Hast(0) * 1000000000) & " D0 " & (X.DiffHast(0) * 1000000000))

        Test_Textbox(1).Text = ("0.30 " & (X.GetDiffHastighet(0.3) * 1000000000) & " D0 " & (X.Skillnad_Hast(0) * 1000000000) & " D0 " & (X.DiffHast(0) * 1000000000))
        Test_Textbox(2).Text = ("0.60 " & (X.GetDiffHastighet(0.6) * 1000000000) & " D1 " & (X.Skillnad_Hast(1) * 1000000000) & " D1 " & (X.DiffHast(1) * 1000000000))
        Test_Textbox(3).Text = ("0.70 " & (X.GetDiffHastighet(0.7) * 1000000000) & " D1 " & (X.Skillnad_Hast(1) * 1000000000) & " D1 " & (X.DiffHast(1) * 1000000000))
        Test_Textbox(4).Text = ("0.75 " & (X.GetDiffHastighet(0.75) * 1000000000) & " D2 " & (X.Skillnad_Hast(2) * 1000000000) & " D2 " & (X.DiffHast(2) * 1000000000))
        Test_Textbox(5).Text = ("0.80 " & (X.GetDiffHastighet(0.8) * 1000000000) & " D2 " & (X.Skillnad_Hast(2) * 1000000000) & " D2 " & (X.DiffHast(2) * 1000000000))
        Test_Textbox(6).Text = ("0.85 " & (X.GetDiffHastighet(0.85) * 1000000000) & " D3 " & (X.Skillnad_Hast(3) * 1000000000) & " D3 " & (X.DiffHast(3) * 1000000000))
        Test_Textbox(7).Text = ("0.90 " & (X.GetDiffHastighet(0.9) * 1000000000) & " D3 " & (X.Skillnad_Hast(3) * 1000000000) & " D3 " & (X.DiffHast(3) * 1000000000))
        Test_Textbox(8).Text = ("0.95 " & (X.GetDiffHastighet(0.95) * 1000000000) & " D4 " & (X.Skillnad_Hast(4) * 1000000000) & " D4 " & (X.DiffHast(4) * 1000000000))
        Test_Textbox(9).Text = ("1.00 " & (X.GetDiffHastighet(1) * 1000000000) & " D4 " & (X.Skillnad_Hast(4) * 1000000000) & " D4 " & (X.DiffHast(4) * 1000000000))

        Test_Textbox(10).Text = ("0.00 " & (X.GetDiffHastighet(0) * 1000000000) & " D5 " & (X.Skillnad_Hast(5) * 1000000000) & " D5 " & (X.DiffHast(5) * 1000000000))
    End Sub

    Private Sub DiffHast_PictureBox_Click(sender As Object, e As EventArgs) Handles DiffHast_PictureBox.Click

    End Sub

    ''' <summary>
    ''' WriteData sets this box's text, which can raise this handler during load.
    ''' </summary>
    Private Sub Antalbrytpunkter_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Antalbrytpunkter_TextBox.TextChanged
        DrawDiffhast()
    End Sub

    Private Sub Test_Textbox_9_TextChanged(sender As Object, e As EventArgs) Handles Test_Textbox_9.TextChanged

    End Sub

    ''' <summary>
    ''' Repeats Draw's step-length and Courant calculation from the current inputs, so the label
    ''' updates before a run starts.
    ''' </summary>
    Private Sub AntalSkikt_TextBox_TextChanged(sender As Object, e As EventArgs) Handles AntalSkikt_TextBox.TextChanged
        Dim Startfukt As Double = (NumVal(TextBox2.Text) / 100)
        Dim Tjockleik As Double = (NumVal(Tjocklek_TextBox.Text) / 1000)
        Dim a As Double = (NumVal(AntalSkikt_TextBox.Text))
        Dim Xs As Double = Tjockleik / a / 2
        ' Same formula as Tslutmitt in Draw; c below therefore reduces to 0.1 for any nonzero
        ' finite rate.
        Dim DT As Double = Xs / (X.GetDiffHastighet(Startfukt)) / 10

        Dim c As Double  'Courant_talet

        c = DT * X.GetDiffHastighet(Startfukt) / Xs
        Courant_Label.Text = "Courant talet ska vara mindre än 1, i detta fallet är det " & Format(c, "0.000")
    End Sub

    ''' <summary>
    ''' Thickness and starting moisture both affect the step length, so their changes reuse the same
    ''' label update.
    ''' </summary>
    Private Sub Tjocklek_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Tjocklek_TextBox.TextChanged
        AntalSkikt_TextBox_TextChanged(sender, e)

    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        AntalSkikt_TextBox_TextChanged(sender, e)
    End Sub

    Private Sub DH_PictureBox_Click(sender As Object, e As EventArgs) Handles DH_PictureBox.Click

    End Sub

    ''' <summary>
    ''' Closes the form; a running Draw loop is not stopped through StopSignal here.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
