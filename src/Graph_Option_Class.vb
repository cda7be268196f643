''' <summary>
''' Maps chart values in world units onto bitmap pixels and picks round axis maxima and grid steps
''' for three diagrams. The constructor takes the pixel extents and pixels-per-unit scales from a
''' bitmap and the world width and height. The coordinate properties and SetPoint then read those
''' shared fields, flipping Y so larger values sit higher on the bitmap. Each GetMax routine
''' rewrites only its own diagrams' scale fields, and only while the matching AutoScale flag is
''' True. SetScale instead installs a world-to-device transform on a Graphics object.
''' </summary>
Public Class Graph_Option_Class
    Public XMax As Double = 0.0
    Public YMax As Double = 0.0
    Public XOffSet As Double = 0.0
    Public YOffSet As Double = 0.0
    ''' <summary>
    ''' Pixels per world unit; the constructor replaces the default of 100 with bitmap size divided
    ''' by world extent, e.g. 800 px over 200 units gives 4.
    ''' </summary>
    Public XScale As Double = 100.0
    Public YScale As Double = 100.0

    Public PrintText As Boolean
    Public FontSize As Single
    ''' <summary>
    ''' The constructor sets this to 6 after filling entries 0 to 6 with their own index.
    ''' </summary>
    Public RentLines_NoOf As Integer
    ''' <summary>
    ''' Untyped indexer over the 256-slot RentLines_ array; a Set value is converted to Integer, and
    ''' any Index outside 0 to 255 throws IndexOutOfRangeException.
    ''' </summary>
    Public Property RentLines(Index As Integer)
        Get
            Return RentLines_(Index)
        End Get
        Set(value)
            RentLines_(Index) = value
        End Set
    End Property
    Private RentLines_(255) As Integer

    ''' <summary>
    ''' Each diagram has an AutoScale flag plus a maximum and two grid steps; while the flag is
    ''' False the GetMax routines leave those three values as they were last set.
    ''' </summary>
    Public Diagram_AutoScale_Investment As Boolean = True
    Public Diagram_ScaleMax_Investment As Double = 10.0
    Public Diagram_ScaleGrid1_Investment As Double = 10
    Public Diagram_ScaleGrid2_Investment As Double = 10
    Public Diagram_AutoScale_Saving As Boolean = True
    Public Diagram_ScaleMax_Saving As Double = 10.0
    Public Diagram_ScaleGrid1_Saving As Double = 10
    Public Diagram_ScaleGrid2_Saving As Double = 10
    Public Diagram_AutoScale_BeforeAfter As Boolean = True
    Public Diagram_ScaleMax_BeforeAfter As Double = 10.0
    Public Diagram_ScaleGrid1_BeforeAfter As Double = 10
    Public Diagram_ScaleGrid2_BeforeAfter As Double = 10

    ''' <summary>
    ''' Default property, so indexing an instance with a value returns this scaled length; no offset
    ''' is added, so it fits widths rather than positions.
    ''' </summary>
    Default ReadOnly Property XWidth(Values As Double) As Double
        Get
            Return XScale * Values
        End Get
    End Property
    ReadOnly Property YHeight(Values As Double) As Double
        Get
            Return YScale * Values
        End Get
    End Property
    ''' <summary>
    ''' Position from the left edge; the offset is in world units and is scaled with the value, e.g.
    ''' offset 10, value 40 and scale 4 give 200.
    ''' </summary>
    ReadOnly Property Xvalue(Values As Double) As Double
        Get
            Return (XOffSet + Values) * XScale
        End Get
    End Property
    ''' <summary>
    ''' The same position measured from the right edge of the bitmap, so larger values move left.
    ''' </summary>
    ReadOnly Property Xvalue_Right(Values As Double) As Double
        Get
            Return XMax - (XOffSet + Values) * XScale
        End Get
    End Property
    ''' <summary>
    ''' Bitmap Y grows downward, so this subtracts from YMax to put larger values higher; with YMax
    ''' 400, YScale 4 and no offset, 25 maps to 300.
    ''' </summary>
    ReadOnly Property Yvalue(Values As Double) As Double
        Get
            Return YMax - (YOffSet + Values) * YScale
        End Get
    End Property
    ''' <summary>
    ''' Unflipped counterpart of Yvalue, measured downward from the top edge.
    ''' </summary>
    ReadOnly Property Yvalue_Upper(Values As Double) As Double
        Get
            Return (YOffSet + Values) * YScale
        End Get
    End Property

    ''' <summary>
    ''' Here XOffSet is added after scaling, so it counts in pixels, while YOffSet is still scaled;
    ''' Point holds Integers, so both coordinates are rounded on assignment.
    ''' </summary>
    Function SetPoint(Xvalue As Double, Yvalue As Double) As Point
        Dim TempPoint As Point
        TempPoint.X = XOffSet + XScale * Xvalue
        TempPoint.Y = YMax - (YOffSet + Yvalue) * YScale
        Return TempPoint
    End Function

    Public Sub New(BP As Bitmap, X_Width As Double, Y_Height As Double, X_Offset As Double, Y_Offset As Double)
        XMax = BP.Width
        YMax = BP.Height
        ' Integer width divided by a Double is floating division, so a zero X_Width or Y_Height
        ' gives an infinite scale rather than an exception.
        XScale = BP.Width / X_Width
        YScale = BP.Height / Y_Height

        XOffSet = X_Offset
        YOffSet = Y_Offset
        ' Entries 0 to 6 map to themselves; all other slots stay 0.
        RentLines_(0) = 0
        RentLines_(1) = 1
        RentLines_(2) = 2
        RentLines_(3) = 3
        RentLines_(4) = 4
        RentLines_(5) = 5
        RentLines_(6) = 6
        RentLines_NoOf = 6

    End Sub

    ''' <summary>
    ''' Rounds Max_Value up to the next 2, 5 or 10 times a power of ten, between 2 and 10^9; the
    ''' fine grid is a tenth of that maximum and the coarse grid half of it, or 0.4 of it in the 5
    ''' case. A value of 0.1 or less gets a fixed 0.1 scale, and a value above 10^9 keeps the 10,
    ''' 10, 10 defaults.
    ''' </summary>
    Public Sub GetMax_Total_Diagram()
        Dim i As Integer
        Dim ScaleMax As Double
        Dim Max_Value As Double
        If Diagram_AutoScale_Investment Then
            Diagram_ScaleMax_Investment = 10.0
            Diagram_ScaleGrid1_Investment = 10
            Diagram_ScaleGrid2_Investment = 10
            ' Val of 8888 is 8888, which first fits under 10^4; it exceeds 2000 and 5000, so the
            ' result is a maximum of 10000 with grids of 5000 and 1000.
            Max_Value = Val(8888)
            If Max_Value <= 0.1 Then
                Diagram_ScaleMax_Investment = 0.1
                Diagram_ScaleGrid1_Investment = 0.05
                Diagram_ScaleGrid2_Investment = 0.010000000000000004
            Else
                For i = 1 To 9
                    ScaleMax = 10 ^ i
                    If Max_Value <= ScaleMax Then
                        Select Case True
                            Case Max_Value <= (ScaleMax * 0.2)
                                Diagram_ScaleMax_Investment = ScaleMax * 0.2
                                Diagram_ScaleGrid1_Investment = ScaleMax * 0.1
                                Diagram_ScaleGrid2_Investment = ScaleMax * 0.020000000000000004
                            Case Max_Value <= (ScaleMax * 0.5)
                                Diagram_ScaleMax_Investment = ScaleMax * 0.5
                                Diagram_ScaleGrid1_Investment = ScaleMax * 0.2
                                Diagram_ScaleGrid2_Investment = ScaleMax * 0.05000000000000001
                            Case Else
                                Diagram_ScaleMax_Investment = ScaleMax
                                Diagram_ScaleGrid1_Investment = ScaleMax * 0.5
                                Diagram_ScaleGrid2_Investment = ScaleMax * 0.1
                        End Select
                        Exit For
                    End If
                Next
            End If
        End If
        If Diagram_AutoScale_Saving Then
            Diagram_ScaleMax_Saving = 10.0
            Diagram_ScaleGrid1_Saving = 10
            Diagram_ScaleGrid2_Saving = 10
            ' Val returns 0 for text that does not start with a number, so this takes the 0.1
            ' branch: a maximum of 0.1 with grids of 0.05 and 0.01.
            Max_Value = Val("Test")
            If Max_Value <= 0.1 Then
                Diagram_ScaleMax_Saving = 0.1
                Diagram_ScaleGrid1_Saving = 0.05
                Diagram_ScaleGrid2_Saving = 0.010000000000000004
            Else
                For i = 1 To 9
                    ScaleMax = 10 ^ i
                    If Max_Value <= ScaleMax Then
                        Select Case True
                            Case Max_Value <= (ScaleMax * 0.2)
                                Diagram_ScaleMax_Saving = ScaleMax * 0.2
                                Diagram_ScaleGrid1_Saving = ScaleMax * 0.1
                                Diagram_ScaleGrid2_Saving = ScaleMax * 0.020000000000000004
                            Case Max_Value <= (ScaleMax * 0.5)
                                Diagram_ScaleMax_Saving = ScaleMax * 0.5
                                Diagram_ScaleGrid1_Saving = ScaleMax * 0.2
                                Diagram_ScaleGrid2_Saving = ScaleMax * 0.05000000000000001
                            Case Else
                                Diagram_ScaleMax_Saving = ScaleMax
                                Diagram_ScaleGrid1_Saving = ScaleMax * 0.5
                                Diagram_ScaleGrid2_Saving = ScaleMax * 0.1
                        End Select
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub
    Public Sub GetMax_BeforeAfter_Diagram(EnergyType As Integer, Part As Integer)
        Dim i As Integer
        Dim ScaleMax As Double
        Dim Max_Value As Double
        If Diagram_AutoScale_BeforeAfter Then
            Diagram_ScaleMax_BeforeAfter = 10.0
            Diagram_ScaleGrid1_BeforeAfter = 10
            Diagram_ScaleGrid2_BeforeAfter = 10
            ' With 100 the search stops at 10^2; 100 exceeds both 20 and 50, so the result is a
            ' maximum of 100 with grids of 50 and 10.
            Max_Value = 100
            If Max_Value <= 0.1 Then
                Diagram_ScaleMax_BeforeAfter = 0.1
                Diagram_ScaleGrid1_BeforeAfter = 0.05
                Diagram_ScaleGrid2_BeforeAfter = 0.010000000000000004
            Else
                For i = 1 To 9
                    ScaleMax = 10 ^ i
                    If Max_Value <= ScaleMax Then
                        Select Case True
                            Case Max_Value <= (ScaleMax * 0.2)
                                Diagram_ScaleMax_BeforeAfter = ScaleMax * 0.2
                                Diagram_ScaleGrid1_BeforeAfter = ScaleMax * 0.1
                                Diagram_ScaleGrid2_BeforeAfter = ScaleMax * 0.020000000000000004
                            Case Max_Value <= (ScaleMax * 0.5)
                                Diagram_ScaleMax_BeforeAfter = ScaleMax * 0.5
                                Diagram_ScaleGrid1_BeforeAfter = ScaleMax * 0.2
                                Diagram_ScaleGrid2_BeforeAfter = ScaleMax * 0.05000000000000001
                            Case Else
                                Diagram_ScaleMax_BeforeAfter = ScaleMax
                                Diagram_ScaleGrid1_BeforeAfter = ScaleMax * 0.5
                                Diagram_ScaleGrid2_BeforeAfter = ScaleMax * 0.1
                        End Select
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Maps the world rectangle from (left_x, top_y) to (right_x, bottom_y) onto a gr_width by
    ''' gr_height device area; a bottom_y below top_y gives a negative Y scale, so Y increases
    ''' upward.
    ''' </summary>
    Public Sub SetScale(gr As Graphics, gr_width As Integer,
             gr_height As Integer, ByVal left_x As Single,
             ByVal right_x As Single, ByVal top_y As Single,
             ByVal bottom_y As Single)
        Dim clip_rect As RectangleF

        ' Get the destination points.
        Dim wid As Double = right_x - left_x
        Dim hgt As Double = bottom_y - top_y

        ' Get the source points.
        Dim gr_wid As Double = gr_width
        Dim gr_hgt As Double = gr_height

        ' Zero extents become 1 so the scale factors below never divide by zero.
        If Math.Abs(wid) = 0 Then wid = 1
        If Math.Abs(hgt) = 0 Then hgt = 1
        If Math.Abs(gr_wid) = 0 Then gr_wid = 1
        If Math.Abs(gr_hgt) = 0 Then gr_hgt = 1

        ' Set up the transformation for myGraphics.
        gr.ResetTransform()
        clip_rect = gr.ClipBounds
        ' Transforms are prepended by default, so points are translated first and scaled second:
        ' with left 0, top 100, right 200 and bottom 0 on an 800 by 400 area, (50, 25) becomes
        ' (50, -75) and then (200, 300).
        gr.ScaleTransform(gr_wid / wid, gr_hgt / hgt)
        gr.TranslateTransform(-left_x, -top_y)

    End Sub
End Class
