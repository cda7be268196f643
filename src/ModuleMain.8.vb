' Holds shared helpers for the main module: a parser for names in the "StringArray_1_" form, a
' logger that shows a message box and then stops the program, a monthly per-phase chart of losses,
' and two grid drawings of a building section. The drawing routines each render onto a new bitmap
' sized to the PictureBox, using a Graph_Option_Class built on a 1000 by 1000 unit scale to turn
' positions into pixels. They then hand the bitmap to the PictureBox and pass the old image and
' their own pens and fonts to DisposeAll. DrawFörluster reads monthly values from ALT(1) and needs
' at least nine series already on the chart.
Partial Module ModuleMain

    ''' <summary>
    ''' Strips the prefix and splits the rest on underscores, so "StringArray_1_Foo_3" becomes
    ''' "Foo_3", then the parts "Foo" and "3". The function returns "Foo" and sets ID to 3. The rest
    ''' must hold at least one underscore, or Name(1) is out of range. Input without the prefix
    ''' never assigns the result, so Nothing is returned.
    ''' </summary>
    Public Function TolkaRad(ByVal Rad As String) As String
        Dim ID As Integer

        If InStr(Rad, "StringArray_1_") > 0 Then
            Dim Temp = Rad.Replace("StringArray_1_", "")
            Dim Name$() = Temp.Split("_")
            ' Val reads digits from the start and stops at the first non-numeric character, so
            ' "3x" gives 3 and "x3" gives 0.
            ID = Val(Name(1))
            TolkaRad = Name(0)
            Do While Not InStr("SelSiteHeaderParts", Rad) = 0
            Loop
        End If

        Return TolkaRad
    End Function
    ''' <summary>
    ''' Never returns to the caller: after the message box is closed, the End statement terminates
    ''' the whole application at once.
    ''' </summary>
    Public Sub Logg(ByVal LoggType As String, ByVal Time As Date, ByVal E_Class As String, ByVal E_Error As String)

        ' Shows four lines: the type, the time in general date format, the class and the error
        ' text.
        MsgBox(LoggType & vbNewLine & Format(Time) & vbNewLine & E_Class & vbNewLine & E_Error)
        End
    End Sub

    ''' <summary>
    ''' Builds a twelve-row table, one row per month, and binds the chart to it. Each series is then
    ''' mapped, by column name, to one phase of line, ventilation or total values.
    ''' </summary>
    Public Sub DrawFörluster(ByVal Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart)

        Dim T_Ledning1, T_Ledning2, T_Ledning3, T_Vent1, T_Vent2, T_Vent3, T_Effekt1, T_Effekt2, T_Effekt3 As Double


        ' Get or Calculate the Power tranfer data
        Dim tempDatatable As System.Data.DataTable
        tempDatatable = New System.Data.DataTable()
        tempDatatable.Columns.Add("Name", GetType(String))
        tempDatatable.Columns.Add("Fas 1 Ledning", GetType(String))
        tempDatatable.Columns.Add("Fas 2 Ledning", GetType(String))
        tempDatatable.Columns.Add("Fas 3 Ledning", GetType(String))
        tempDatatable.Columns.Add("Fas 1 Ventilation", GetType(String))
        tempDatatable.Columns.Add("Fas 2 Ventilation", GetType(String))
        tempDatatable.Columns.Add("Fas 3 Ventilation", GetType(String))
        tempDatatable.Columns.Add("Fas 1 Totalt", GetType(String))
        tempDatatable.Columns.Add("Fas 2 Totalt", GetType(String))
        tempDatatable.Columns.Add("Fas 3 Totalt", GetType(String))

        ' Months are 1 to 12, so the month index of the ALT(1) arrays and of MonthNameShort starts
        ' at 1. The phase index runs from 1 to 3.
        For i = 1 To 12

            ' Int rounds down, not toward zero: 1999.9 becomes 1, and -500 becomes -1.
            T_Ledning1 = Int(ALT(1).Power_Transmission(1, i) / 1000)
            T_Ledning2 = Int(ALT(1).Power_Transmission(2, i) / 1000)
            T_Ledning3 = Int(ALT(1).Power_Transmission(3, i) / 1000)

            T_Vent1 = Int(ALT(1).Power_Vent_Total(1, i) / 1000)
            T_Vent2 = Int(ALT(1).Power_Vent_Total(2, i) / 1000)
            T_Vent3 = Int(ALT(1).Power_Vent_Total(3, i) / 1000)

            T_Effekt1 = Int(ALT(1).Effekt(1, i) / 1000)
            T_Effekt2 = Int(ALT(1).Effekt(2, i) / 1000)
            T_Effekt3 = Int(ALT(1).Effekt(3, i) / 1000)

            ' The Double values go into columns typed as String, so the DataTable stores them as
            ' text. The chart then reads them back through YValueMembers.
            tempDatatable.Rows.Add(MonthNameShort(i), T_Ledning1, T_Ledning2, T_Ledning3, T_Vent1, T_Vent2, T_Vent3, T_Effekt1, T_Effekt2, T_Effekt3)
        Next

        ' The series are configured after DataSource is set. Series(0) to Series(8) must already
        ' exist on the chart, or the indexing below throws.
        Chart1.DataSource = tempDatatable


        ' Only the phase 1 series of each group show value labels, which keeps three overlapping
        ' sets of numbers off the columns.
        Chart1.Series(0).XValueMember = "Name"
        Chart1.Series(0).YValueMembers = "Fas 1 Ledning"
        Chart1.Series(0).Name = "Fas 1 Ledning"
        Chart1.Series(0).IsValueShownAsLabel = True

        Chart1.Series(1).XValueMember = "Name"
        Chart1.Series(1).YValueMembers = "Fas 2 Ledning"
        Chart1.Series(1).Name = "Fas 2 Ledning"
        Chart1.Series(1).IsValueShownAsLabel = False

        Chart1.Series(2).XValueMember = "Name"
        Chart1.Series(2).YValueMembers = "Fas 3 Ledning"
        Chart1.Series(2).Name = "Fas 3 Ledning"
        Chart1.Series(2).IsValueShownAsLabel = False

        Chart1.Series(3).XValueMember = "Name"
        Chart1.Series(3).YValueMembers = "Fas 1 Ventilation"
        Chart1.Series(3).Name = "Fas 1 Ventilation"
        Chart1.Series(3).IsValueShownAsLabel = True

        Chart1.Series(4).XValueMember = "Name"
        Chart1.Series(4).YValueMembers = "Fas 2 Ventilation"
        Chart1.Series(4).Name = "Fas 2 Ventilation"
        Chart1.Series(4).IsValueShownAsLabel = False

        Chart1.Series(5).XValueMember = "Name"
        Chart1.Series(5).YValueMembers = "Fas 3 Ventilation"
        Chart1.Series(5).Name = "Fas 3 Ventilation"
        Chart1.Series(5).IsValueShownAsLabel = False

        Chart1.Series(6).XValueMember = "Name"
        Chart1.Series(6).YValueMembers = "Fas 1 Totalt"
        Chart1.Series(6).Name = "Fas 1 Totalt"
        Chart1.Series(6).IsValueShownAsLabel = True

        Chart1.Series(7).XValueMember = "Name"
        Chart1.Series(7).YValueMembers = "Fas 2 Totalt"
        Chart1.Series(7).Name = "Fas 2 Totalt"
        Chart1.Series(7).IsValueShownAsLabel = False

        Chart1.Series(8).XValueMember = "Name"
        Chart1.Series(8).YValueMembers = "Fas 3 Totalt"
        Chart1.Series(8).Name = "Fas 3 Totalt"
        Chart1.Series(8).IsValueShownAsLabel = False

    End Sub
    ''' <summary>
    ''' Draws the roof outline scaled to its aspect ratio, with green grid lines spaced by the slot
    ''' width across and by the slot length down.
    ''' </summary>
    Public Sub DrawSpaltRoof(RF_PictureBox As PictureBox, B_Bredd As Double, B_Längd As Double, SPALT_Bredd As Double, SPALT_Längd As Double)

        ' Each size is clamped to at least 0.001. A zero would give a division by zero in the
        ' factors, or a step of zero in the loops below.
        If B_Bredd < 0.001 Then
            B_Bredd = 0.001
        End If

        If B_Längd < 0.001 Then
            B_Längd = 0.001
        End If

        If SPALT_Bredd < 0.001 Then
            SPALT_Bredd = 0.001
        End If


        If SPALT_Längd < 0.001 Then
            SPALT_Längd = 0.001
        End If

        Dim drawFont As New Font("Microsoft Sans Serif", 12, FontStyle.Regular, GraphicsUnit.Point, (CType(0, Byte)))
        Dim ClearRect As New Rectangle
        Dim ClearPoint As New Point
        Dim BlanchedAlmondPen As New Pen(Brushes.BlanchedAlmond)
        Dim Points(5) As Point
        Dim PointsL As Integer = Points.Length - 1
        Dim myScale As Integer = 1000
        Dim CT1Y As Integer = 11 ' sätter default teckenstorleken till 11
        Dim CT1style$ = "Arial" ' sätter default teckenstilen

        ' sätter default Fonten och alla dess attributer
        Dim CT1Bold As Boolean = False
        Dim CT1Italic As Boolean = False
        Dim CT1Strikeout As Boolean = False

        Dim FontStyles As FontStyle = FontStyle.Regular ' skapar en ny font style
        If CT1Bold Then FontStyles = FontStyles Or FontStyle.Bold ' lägger till bold om nödvändigt
        If CT1Italic Then FontStyles = FontStyles Or FontStyle.Italic ' lägger till kursivitet om nödvändigt
        If CT1Strikeout Then FontStyles = FontStyles Or FontStyle.Strikeout ' lägger till strikeout om nödvändigt

        Dim Font10 As New Font(CT1style, CT1Y, FontStyles)
        Dim Font15 As New Font(CT1style, CSng(CT1Y * 1.5), FontStyles)
        Dim Font12 As New Font(CT1style, CSng(CT1Y * 1.2), FontStyles)
        Dim Font_Footer As New Font(CT1style, CSng(CT1Y * 1.2), FontStyles)


        Dim BlackBrush As Brush = Brushes.Black
        Dim BIGRedPen As New Pen(Brushes.Red, 4)
        Dim SmallGreenPen As New Pen(Brushes.Green, 1)
        Dim BIGBluePen As New Pen(Brushes.Blue, 4)
        Dim BlackPen As New Pen(Brushes.Black, 1)
        Dim GridPen As New Pen(Brushes.LightGray, 3)
        Dim BigGreyPen As New Pen(Brushes.Gray, 4)

        ' --------------------- ritar våning-------------------------
        Dim yFactor As Double
        Dim xFactor As Double
        Dim bitmap As Drawing.Bitmap
        Dim G As Graphics

        ' The longer side gets factor 1 and the shorter one shrinks in proportion. For example,
        ' width 20 and length 10 give xFactor 1 and yFactor 0.5, so the frame is 1000 by 500
        ' units.
        If B_Bredd > B_Längd Then
            xFactor = 1
            yFactor = B_Längd / (B_Bredd)
        Else
            xFactor = B_Bredd / B_Längd
            yFactor = 1
        End If

        ' Create the bitmap and graphics object.
        bitmap = New Bitmap(RF_PictureBox.Width, RF_PictureBox.Height)
        G = Graphics.FromImage(bitmap)
        ' Maps the 0 to 1000 unit space onto the bitmap; every coordinate below passes through it.
        Dim Drawing_Options As New Graph_Option_Class(bitmap, myScale, myScale, 0, 0)
        Dim Rect As New Rectangle


        Dim StegBredd As Double
        Dim StegHöjd As Double
        Dim positionBredd As Double
        Dim positionHöjd As Double


        ' Draws a rectangle around the outside area of the graph
        Rect.X = Drawing_Options.Xvalue(0)
        Rect.Y = Drawing_Options.Yvalue_Upper(0)
        Rect.Height = Drawing_Options.YHeight(myScale * yFactor)
        Rect.Width = Drawing_Options(myScale * xFactor)

        G.FillRectangle(Brushes.White, Rect)
        G.DrawRectangle(BlackPen, Rect)

        ' The slot width as a share of the roof width, in drawing units. With a width of 20 and a
        ' slot of 2, the step is 2/20*1000*1 = 100, which gives lines at 0, 100 and so on up to
        ' about 1000.
        StegBredd = SPALT_Bredd / B_Bredd * myScale * xFactor
        positionBredd = 0
        Dim a As Integer
        a = 0
        ' The counter a limits each pass to 101 lines, even when the step is tiny.
        Do Until positionBredd > myScale * xFactor Or a > 100
            ClearPoint.X = Drawing_Options(positionBredd)
            ClearPoint.Y = Drawing_Options.YHeight(0)
            Dim ClearRect2 As New Point
            ClearRect2.X = Drawing_Options(positionBredd)
            ClearRect2.Y = Drawing_Options.YHeight(myScale * yFactor)
            G.DrawLine(SmallGreenPen, ClearPoint, ClearRect2)
            positionBredd = positionBredd + StegBredd
            a = a + 1
        Loop


        ' The same step rule applies vertically, with the slot length over the roof length, scaled
        ' by yFactor.
        StegHöjd = SPALT_Längd / B_Längd * myScale * yFactor
        positionHöjd = 0
        a = 0
        Do Until positionHöjd > myScale * yFactor Or a > 100
            ClearPoint.Y = Drawing_Options.YHeight(positionHöjd)
            ClearPoint.X = Drawing_Options(0)
            Dim ClearRect2 As New Point
            ClearRect2.Y = Drawing_Options.YHeight(positionHöjd)
            ClearRect2.X = Drawing_Options(myScale * xFactor)

            G.DrawLine(SmallGreenPen, ClearPoint, ClearRect2)

            positionHöjd = positionHöjd + StegHöjd
            a = a + 1
        Loop

        ' The previous image is taken before replacement, so it can be disposed once the
        ' PictureBox no longer shows it. The new bitmap is not disposed because the PictureBox now
        ' displays it.
        Dim oldImage As Image = RF_PictureBox.Image
        RF_PictureBox.Image = bitmap
        DisposeAll(G, oldImage, drawFont, Font10, Font15, Font12, Font_Footer, BlanchedAlmondPen, BIGRedPen, SmallGreenPen, BIGBluePen, BlackPen, GridPen, BigGreyPen)
    End Sub
    ''' <summary>
    ''' Draws a wall or section whose frame size comes straight from the two caller-given factors.
    ''' It adds gray floor lines from våningshöjd, then green slot grid lines, as in DrawSpaltRoof.
    ''' Unlike DrawSpaltRoof, it does not clamp its sizes.
    ''' </summary>
    Public Sub DrawSpalt(RF_PictureBox As PictureBox, B_Bredd As Double, B_Höjd As Double, SPALT_Bredd As Double, SPALT_Höjd As Double, xfactor_höjd As Double, xfactor_bredd As Double, våningshöjd() As Double)

        Dim drawFont As New Font("Microsoft Sans Serif", 12, FontStyle.Regular, GraphicsUnit.Point, (CType(0, Byte)))
        Dim ClearRect As New Rectangle
        Dim ClearPoint As New Point
        Dim BlanchedAlmondPen As New Pen(Brushes.BlanchedAlmond)
        Dim Points(5) As Point
        Dim PointsL As Integer = Points.Length - 1
        Dim myScale As Integer = 1000
        Dim CT1Y As Integer = 11 ' sätter default teckenstorleken till 11
        Dim CT1style$ = "Arial" ' sätter default teckenstilen

        ' sätter default Fonten och alla dess attributer
        Dim CT1Bold As Boolean = False
        Dim CT1Italic As Boolean = False
        Dim CT1Strikeout As Boolean = False

        Dim FontStyles As FontStyle = FontStyle.Regular ' skapar en ny font style
        If CT1Bold Then FontStyles = FontStyles Or FontStyle.Bold ' lägger till bold om nödvändigt
        If CT1Italic Then FontStyles = FontStyles Or FontStyle.Italic ' lägger till kursivitet om nödvändigt
        If CT1Strikeout Then FontStyles = FontStyles Or FontStyle.Strikeout ' lägger till strikeout om nödvändigt

        Dim Font10 As New Font(CT1style, CT1Y, FontStyles)
        Dim Font15 As New Font(CT1style, CSng(CT1Y * 1.5), FontStyles)
        Dim Font12 As New Font(CT1style, CSng(CT1Y * 1.2), FontStyles)
        Dim Font_Footer As New Font(CT1style, CSng(CT1Y * 1.2), FontStyles)


        Dim BlackBrush As Brush = Brushes.Black
        Dim BIGRedPen As New Pen(Brushes.Red, 4)
        Dim SmallGreenPen As New Pen(Brushes.Green, 1)
        Dim BIGBluePen As New Pen(Brushes.Blue, 4)
        Dim BlackPen As New Pen(Brushes.Black, 1)
        Dim GridPen As New Pen(Brushes.LightGray, 3)
        Dim BigGreyPen As New Pen(Brushes.Gray, 4)

        ' --------------------- ritar våning-------------------------

        Dim bitmap As New Drawing.Bitmap(RF_PictureBox.Width, RF_PictureBox.Height)
        Dim G As Graphics = Graphics.FromImage(bitmap)
        Dim Drawing_Options As New Graph_Option_Class(bitmap, myScale, myScale, 0, 0)

        ' Draws a rectangle around the outside area of the graph
        Dim Rect As New Rectangle
        Rect.X = Drawing_Options.Xvalue(0)
        Rect.Y = Drawing_Options.Yvalue_Upper(0)
        Rect.Height = Drawing_Options.YHeight(myScale * xfactor_höjd)
        Rect.Width = Drawing_Options(myScale * xfactor_bredd)

        G.FillRectangle(Brushes.White, Rect)
        G.DrawRectangle(BlackPen, Rect)

        Dim StegHöjd As Double
        Dim StegBredd As Double
        Dim positionBredd As Double
        Dim positionHöjd As Double

        ' Floor lines start at the top edge and move down one floor at a time. Each floor height
        ' is taken as a share of B_Höjd and scaled like the frame height.
        positionHöjd = myScale * xfactor_höjd
        Dim a As Integer
        ' Floors are read from våningshöjd(1) upward, so the array must reach every index used
        ' before the counter passes 100.
        a = 1
        Do Until positionHöjd > myScale * xfactor_höjd Or a > 100
            ClearPoint.Y = Drawing_Options.YHeight(positionHöjd)
            ClearPoint.X = Drawing_Options(0)
            Dim ClearRect2 As New Point
            ClearRect2.Y = Drawing_Options.YHeight(positionHöjd)
            ClearRect2.X = Drawing_Options(myScale * xfactor_bredd)

            G.DrawLine(GridPen, ClearPoint, ClearRect2)
            positionHöjd = positionHöjd - (våningshöjd(a) / B_Höjd * myScale * xfactor_höjd)

            a = a + 1
        Loop


        ' Vertical slot lines use the same spacing rule as in DrawSpaltRoof, scaled by
        ' xfactor_bredd.
        StegBredd = SPALT_Bredd / B_Bredd * myScale * xfactor_bredd
        positionBredd = 0
        a = 0
        Do Until positionBredd > myScale * xfactor_bredd Or a > 100
            ClearPoint.X = Drawing_Options(positionBredd)
            ClearPoint.Y = Drawing_Options.YHeight(0)
            Dim ClearRect2 As New Point
            ClearRect2.X = Drawing_Options(positionBredd)
            ClearRect2.Y = Drawing_Options.YHeight(myScale * xfactor_höjd)

            G.DrawLine(SmallGreenPen, ClearPoint, ClearRect2)
            positionBredd = positionBredd + StegBredd
            a = a + 1
        Loop


        ' Horizontal slot lines step up from the bottom by SPALT_Höjd over B_Höjd, scaled by
        ' xfactor_höjd.
        StegHöjd = SPALT_Höjd / B_Höjd * myScale * xfactor_höjd
        positionHöjd = 0
        a = 0
        Do Until positionHöjd > myScale * xfactor_höjd Or a > 100
            ClearPoint.Y = Drawing_Options.YHeight(positionHöjd)
            ClearPoint.X = Drawing_Options(0)
            Dim ClearRect2 As New Point
            ClearRect2.Y = Drawing_Options.YHeight(positionHöjd)
            ClearRect2.X = Drawing_Options(myScale * xfactor_bredd)

            G.DrawLine(SmallGreenPen, ClearPoint, ClearRect2)
            positionHöjd = positionHöjd + StegHöjd
            a = a + 1
        Loop

        Dim oldImage As Image = RF_PictureBox.Image
        RF_PictureBox.Image = bitmap
        DisposeAll(G, oldImage, drawFont, Font10, Font15, Font12, Font_Footer, BlanchedAlmondPen, BIGRedPen, SmallGreenPen, BIGBluePen, BlackPen, GridPen, BigGreyPen)
    End Sub

    ''' <summary>
    ''' Disposes each argument in turn and skips Nothing entries. This lets callers pass
    ''' PictureBox.Image even when no image was set before.
    ''' </summary>
    Private Sub DisposeAll(ByVal ParamArray items() As IDisposable)
        For Each item As IDisposable In items
            If item IsNot Nothing Then item.Dispose()
        Next
    End Sub

End Module
