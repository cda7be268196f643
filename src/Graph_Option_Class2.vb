''' <summary>
''' Maps chart values onto pixel positions in a bitmap, with Y flipped so that larger values are
''' drawn higher. The constructor derives pixels-per-unit scales and offsets from the bitmap size.
''' SetPoint and the read-only properties then read those shared fields, so the constructor must run
''' before any conversion. The GetMax routines choose a rounded axis maximum and two grid spacings
''' in 1-2-5 steps for three diagrams, and they overwrite those values only when that diagram's
''' AutoScale flag is True. SetScale separately installs a Graphics transform so that a given world
''' rectangle fills the drawing area.
''' </summary>
Public Class Graph_Option_Class2
    Public YMax As Double = 0, YOffSet As Double = 0, YScale As Double = 100
    Public XMax As Double = 0, XOffSet As Double = 0, XScale As Double = 100

    Public PrintText As Boolean
    Public FontSize As Single

    Public Diagram_AutoScale_Investment As Boolean = True
    Public Diagram_ScaleMax_Investment As Double = 10
    Public Diagram_ScaleGrid1_Investment As Double = 10
    Public Diagram_ScaleGrid2_Investment As Double = 10

    Public Diagram_AutoScale_Saving As Boolean = True
    Public Diagram_ScaleMax_Saving As Double = 10
    Public Diagram_ScaleGrid1_Saving As Double = 10
    Public Diagram_ScaleGrid2_Saving As Double = 10

    Public Diagram_AutoScale_BeforeAfter As Boolean = True
    Public Diagram_ScaleMax_BeforeAfter As Double = 10
    Public Diagram_ScaleGrid1_BeforeAfter As Double = 10
    Public Diagram_ScaleGrid2_BeforeAfter As Double = 10

    '관련함수
    Public Function SetPoint(Xvalue As Double, Yvalue As Double) As Point
        ' The offset is added in pixels here, after scaling, while the Xvalue property adds it in
        ' data units before scaling. With XScale 2, XOffSet 10 and value 5, this gives 20 but
        ' Xvalue gives 30. The Double results are rounded to Integer when stored in the Point.
        Dim P As Point
        P.X = XOffSet + XScale * Xvalue
        ' The value is subtracted from the bitmap height so it grows upward. With YMax 400, YScale
        ' 4, YOffSet 0 and Yvalue 25, this gives 300.
        P.Y = YMax - (YOffSet + Yvalue) * YScale
        Return P
    End Function

    Public Sub New(BP As Bitmap, X_Width As Double, Y_Height As Double, X_Offset As Double, Y_Offset As Double)
        XMax = BP.Width
        YMax = BP.Height

        ' The scale is pixels per data unit: an 800-pixel bitmap with X_Width 200 gives XScale 4.
        ' A zero width makes the Double division yield Infinity rather than throw.
        XScale = BP.Width / X_Width
        YScale = BP.Height / Y_Height

        XOffSet = X_Offset
        YOffSet = Y_Offset

        ' Seeds the first seven slots with their own index. RentLines_NoOf is set to 6, which
        ' matches the highest index filled.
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
    ''' As the default property, instance(v) converts a length to pixels without any offset, which
    ''' suits widths rather than positions.
    ''' </summary>
    Default Public ReadOnly Property XWidth(Values As Double) As Double
        Get
            Return XScale * Values
        End Get
    End Property
    Public ReadOnly Property YHeight(Values As Double) As Double
        Get
            Return YScale * Values
        End Get
    End Property

    Public ReadOnly Property Xvalue(Values As Double) As Double
        Get
            Return (XOffSet + Values) * XScale
        End Get
    End Property

    ''' <summary>
    ''' Measures from the right edge, so larger values move left.
    ''' </summary>
    Public ReadOnly Property Xvalue_Right(Values As Double) As Double
        Get
            Return XMax - (XOffSet + Values) * XScale
        End Get
    End Property
    Public ReadOnly Property Yvalue(Values As Double) As Double
        Get
            Return YMax - (YOffSet + Values) * YScale
        End Get
    End Property

    ''' <summary>
    ''' Like Yvalue but measured from the top edge, without the flip.
    ''' </summary>
    Public ReadOnly Property Yvalue_Upper(Values As Double) As Double
        Get
            Return (YOffSet + Values) * YScale
        End Get
    End Property

    Dim RentLines_(0 To 255) As Integer
    ''' <summary>
    ''' Typed as Object, so the setter converts the value to Integer. A value that can't convert
    ''' throws, and an index outside 0 to 255 throws IndexOutOfRangeException.
    ''' </summary>
    Public Property RentLines(Index As Integer) As Object
        Get
            Return RentLines_(Index)
        End Get
        Set(ByVal value As Object)
            RentLines_(Index) = value
        End Set
    End Property

    Public RentLines_NoOf As Int32

    Public Sub GetMax_Total_Diagram()
        ' The scale fields are first reset to 10. A value of 0.1 or less gets a fixed scale.
        ' Otherwise the loop finds the first power of ten from 10 to 10^9 that is at least the
        ' value, and the maximum becomes 0.2, 0.5 or 1 times that power. For 300, it stops at 1000
        ' and gets max 500, grid1 200 and grid2 50. Values above 10^9 keep the reset value of 10.
        If Diagram_AutoScale_Investment = True Then
            Diagram_ScaleMax_Investment = 10 : Diagram_ScaleGrid1_Investment = 10 : Diagram_ScaleGrid2_Investment = 10
            Dim Temp1 As Double

            Temp1 = Val(8888)
            If Temp1 <= 0.1 Then
                Diagram_ScaleMax_Investment = 0.1 : Diagram_ScaleGrid1_Investment = 0.05 : Diagram_ScaleGrid2_Investment = 0.01
            Else
                For i = 1 To 9
                    Dim Div_Temp As Double
                    Div_Temp = 10 ^ i
                    If Temp1 <= Div_Temp Then
                        Dim Temp2 As Double
                        Temp2 = Temp1
                        ' For values between 0.1 and 10, the loop stops at 10, so for example 1.5
                        ' gives max 2, grid1 1 and grid2 0.2.
                        If Temp2 <= Div_Temp * 0.2 Then
                            Diagram_ScaleMax_Investment = Div_Temp * 0.2 : Diagram_ScaleGrid1_Investment = Div_Temp * 0.1 : Diagram_ScaleGrid2_Investment = Div_Temp * 0.02
                        ElseIf Temp2 <= Div_Temp * 0.5 Then
                            Diagram_ScaleMax_Investment = Div_Temp * 0.5 : Diagram_ScaleGrid1_Investment = Div_Temp * 0.2 : Diagram_ScaleGrid2_Investment = Div_Temp * 0.05
                        Else
                            Diagram_ScaleMax_Investment = Div_Temp : Diagram_ScaleGrid1_Investment = Div_Temp * 0.5 : Diagram_ScaleGrid2_Investment = Div_Temp * 0.1
                        End If
                        Exit For
                    End If
                Next
            End If

        End If

        '저축금액
        If Diagram_AutoScale_Saving = True Then
            Diagram_ScaleMax_Saving = 10 : Diagram_ScaleGrid1_Saving = 10 : Diagram_ScaleGrid2_Saving = 10
            Dim Temp1 As Double

            Temp1 = Val("Test")
            If Temp1 <= 0.1 Then
                Diagram_ScaleMax_Saving = 0.1 : Diagram_ScaleGrid1_Saving = 0.05 : Diagram_ScaleGrid2_Saving = 0.01
            Else
                For i = 1 To 9
                    Dim Div_Temp As Double
                    Div_Temp = 10 ^ i
                    If Temp1 <= Div_Temp Then
                        Dim Temp2 As Double
                        Temp2 = Temp1
                        If Temp2 <= Div_Temp * 0.2 Then
                            Diagram_ScaleMax_Saving = Div_Temp * 0.2 : Diagram_ScaleGrid1_Saving = Div_Temp * 0.1 : Diagram_ScaleGrid2_Saving = Div_Temp * 0.02
                        ElseIf Temp2 <= Div_Temp * 0.5 Then
                            Diagram_ScaleMax_Saving = Div_Temp * 0.5 : Diagram_ScaleGrid1_Saving = Div_Temp * 0.2 : Diagram_ScaleGrid2_Saving = Div_Temp * 0.05
                        Else
                            Diagram_ScaleMax_Saving = Div_Temp : Diagram_ScaleGrid1_Saving = Div_Temp * 0.5 : Diagram_ScaleGrid2_Saving = Div_Temp * 0.1

                        End If
                        Exit For
                    End If
                Next
            End If

        End If

    End Sub
    Public Sub GetMax_BeforeAfter_Diagram(EnergyType As Integer, Part As Integer)
        ' Applies the same 1-2-5 rounding to the BeforeAfter fields. With Temp1 at 100, the loop
        ' stops at 10^2 and takes the last branch, giving max 100, grid1 50 and grid2 10.
        If Diagram_AutoScale_BeforeAfter = True Then
            Diagram_ScaleMax_BeforeAfter = 10 : Diagram_ScaleGrid1_BeforeAfter = 10 : Diagram_ScaleGrid2_BeforeAfter = 10
            Dim Temp1 As Double

            Temp1 = 100
            If Temp1 <= 0.1 Then
                Diagram_ScaleMax_BeforeAfter = 0.1 : Diagram_ScaleGrid1_BeforeAfter = 0.05 : Diagram_ScaleGrid2_BeforeAfter = 0.01
            Else
                For i = 1 To 9
                    Dim Div_Temp As Double
                    Div_Temp = 10 ^ i
                    If Temp1 <= Div_Temp Then
                        Dim Temp2 As Double
                        Temp2 = Temp1
                        If Temp2 <= Div_Temp * 0.2 Then
                            Diagram_ScaleMax_BeforeAfter = Div_Temp * 0.2 : Diagram_ScaleGrid1_BeforeAfter = Div_Temp * 0.1 : Diagram_ScaleGrid2_BeforeAfter = Div_Temp * 0.02
                        ElseIf Temp2 <= Div_Temp * 0.5 Then
                            Diagram_ScaleMax_BeforeAfter = Div_Temp * 0.5 : Diagram_ScaleGrid1_BeforeAfter = Div_Temp * 0.2 : Diagram_ScaleGrid2_BeforeAfter = Div_Temp * 0.05
                        Else
                            Diagram_ScaleMax_BeforeAfter = Div_Temp : Diagram_ScaleGrid1_BeforeAfter = Div_Temp * 0.5 : Diagram_ScaleGrid2_BeforeAfter = Div_Temp * 0.1

                        End If
                        Exit For
                    End If
                Next
            End If

        End If
    End Sub

    Public Sub SetScale(ByVal gr As Graphics,
    ByVal gr_width As Integer, ByVal gr_height As Integer,
    ByVal left_x As Single, ByVal right_x As Single,
    ByVal top_y As Single, ByVal bottom_y As Single)
        Dim wid As Double = right_x - left_x
        Dim hgt As Double = bottom_y - top_y
        Dim shape_rect As RectangleF
        Dim scr_wid As Double = gr_width
        Dim scr_hgt As Double = gr_height

        ' Make sure we don't divide by 0.
        If Math.Abs(wid) = 0 Then wid = 1
        If Math.Abs(hgt) = 0 Then hgt = 1
        If Math.Abs(scr_wid) = 0 Then scr_wid = 1
        If Math.Abs(scr_hgt) = 0 Then scr_hgt = 1

        ' Reset the transformation.
        gr.ResetTransform()

        ' Save the object's rectangle with this transformation.
        shape_rect = gr.ClipBounds

        ' Transform to fit the object.
        gr.ScaleTransform(scr_wid / wid,
                      scr_hgt / hgt)

        ' Translate so X and Y are at the object's origin.
        gr.TranslateTransform(-left_x, -top_y)
    End Sub

End Class
