' Draws chart pieces for one data column. DrawSegment reads column M of a Single matrix: row 0
' holds a code, rows 2 to 4 hold three values and row 5 holds the x position. It draws three short
' lines around that x, each labelled with its value. Each line's ends meet the neighbouring
' columns at the midpoint of the two values, so calls for consecutive columns join into continuous
' polylines, while a neighbour with code 0 or the matrix edge leaves that end flat.
' DrawSegmentPiece draws one coloured piece between points chosen from three given coordinates,
' and both methods create and dispose their own fonts and pens on each call.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports Microsoft

Partial Module ModuleMain

    ''' <summary>
    ''' Nothing is drawn unless DataMat(0, M) is 1, 2 or 3. DataMat(0, 0) gives the last column
    ''' index j. The code reads columns M-1 and M+1, and for M = 1 it reads column 2, so at least
    ''' two columns are expected.
    ''' </summary>
    Public Sub DrawSegment(ByRef G As Graphics, ByRef GO As Graph_Option_Class, ByVal M As Integer, ByVal DataMat As Single(,))
        Dim DeltaL, DeltaR As Single
        Dim TextSize As Integer = 11
        Dim TextFont As String = "Arial"

        Dim GraphFont As Font
        Dim Bold As Boolean = False
        Dim Italic As Boolean = False
        Dim Underline As Boolean = False
        Dim j As Integer
        Dim XF1, XV1, p1 As Point
        Dim XLeft, AHdeltaX As Single
        Dim XF, XV, pM As Point
        Dim XFC As Single
        Dim XF2, XV2, p2 As Point
        Dim XRight As Single
        Dim FStyle As FontStyle = FontStyle.Regular
        Dim First, Last As Boolean
        Dim Faskod As Single

        ' All three flags are False here, so the font is regular 11-point Arial.
        If Bold Then FStyle = FStyle Or FontStyle.Bold
        If Italic Then FStyle = FStyle Or FontStyle.Italic
        If Underline Then FStyle = FStyle Or FontStyle.Strikeout
        GraphFont = New Font(TextFont, TextSize, FStyle)

        XLeft = 0
        AHdeltaX = 0

        XFC = DataMat(5, M)
        j = CInt(DataMat(0, 0))    'number of rows

        If (DataMat(0, M) = 1 Or DataMat(0, M) = 2 Or DataMat(0, M) = 3) Then
            ' A column is first in its run when M is 1 or the previous column's code is 0. It is
            ' last when M equals j or the next column's code is 0.
            First = M = 1
            If M > 1 Then
                ' Half the gap to the previous column is used on both sides. Example: x positions
                ' 20 and 30 give AHdeltaX 5, so the column spans 25 to 35.
                AHdeltaX = (DataMat(5, M) - DataMat(5, M - 1)) / 2
                XLeft = DataMat(5, M) - AHdeltaX
                First = DataMat(0, M - 1) = 0
            Else
                ' For column 1 the gap to column 2 sets the half width.
                AHdeltaX = (DataMat(5, 2) - DataMat(5, 1)) / 2
            End If
            XLeft = DataMat(5, M) - AHdeltaX
            XRight = DataMat(5, M) + AHdeltaX

            Last = M = j
            If M < j Then Last = DataMat(0, M + 1) = 0

            ' Each value is multiplied by 10 before GO.SetPoint, at the column's centre x.
            XF = GO.SetPoint(XFC, DataMat(2, M) * 10)
            XV = GO.SetPoint(XFC, DataMat(3, M) * 10)
            pM = GO.SetPoint(XFC, DataMat(4, M) * 10)

            ' A first column starts flat at its own value; otherwise the left end sits halfway
            ' toward the previous column's value.
            If First Then
                DeltaL = 0
                XF1 = GO.SetPoint(XLeft, DataMat(2, M) * 10)
                XV1 = GO.SetPoint(XLeft, DataMat(3, M) * 10)
                p1 = GO.SetPoint(XLeft, DataMat(4, M) * 10)
            Else
                ' Example: a previous row 2 value of 4.0 and a current value of 6.0 give DeltaL
                ' -2, so XF1 is placed at (6.0 - 1.0) * 10 = 50, the midpoint 5.0 scaled. The
                ' previous column's right end uses the same midpoint, so the two lines meet.
                DeltaL = DataMat(2, M - 1) - DataMat(2, M)
                XF1 = GO.SetPoint(XLeft, (DataMat(2, M) + DeltaL / 2) * 10)
                DeltaL = DataMat(3, M - 1) - DataMat(3, M)
                XV1 = GO.SetPoint(XLeft, (DataMat(3, M) + DeltaL / 2) * 10)
                DeltaL = DataMat(4, M - 1) - DataMat(4, M)
                p1 = GO.SetPoint(XLeft, (DataMat(4, M) + DeltaL / 2) * 10)
            End If

            ' The right end mirrors the left: flat when last, otherwise halfway toward the next
            ' column's value.
            If Last Then
                DeltaR = 0
                XF2 = GO.SetPoint(XRight, DataMat(2, M) * 10)
                XV2 = GO.SetPoint(XRight, DataMat(3, M) * 10)
                p2 = GO.SetPoint(XRight, DataMat(4, M) * 10)
            Else
                DeltaR = DataMat(2, M + 1) - DataMat(2, M)
                XF2 = GO.SetPoint(XRight, (DataMat(2, M) + DeltaR / 2) * 10)
                DeltaR = DataMat(3, M + 1) - DataMat(3, M)
                XV2 = GO.SetPoint(XRight, (DataMat(3, M) + DeltaR / 2) * 10)
                DeltaR = DataMat(4, M + 1) - DataMat(4, M)
                p2 = GO.SetPoint(XRight, (DataMat(4, M) + DeltaR / 2) * 10)
            End If

            Faskod = DataMat(0, M)
            ' The code sets only the colour of the row 2 line: 1 red, 2 green, 3 blue. Each line
            ' is drawn as two pieces meeting at the centre point, where its value is labelled with
            ' one decimal.
            Select Case Faskod
                Case 1
                    Dim bF As New Pen(Brushes.Red, 2)
                    'draw the line pice
                    G.DrawLine(bF, XF1, XF)
                    G.DrawString(Format(DataMat(2, M), "0.0"), GraphFont, Brushes.Red, XF)
                    G.DrawLine(bF, XF, XF2)
                    bF.Dispose()
                Case 2
                    Dim bF As New Pen(Brushes.Green, 2)
                    'draw the line pice
                    G.DrawLine(bF, XF1, XF)
                    G.DrawString(Format(DataMat(2, M), "0.0"), GraphFont, Brushes.Green, XF)
                    G.DrawLine(bF, XF, XF2)
                    bF.Dispose()
                Case 3
                    Dim bF As New Pen(Brushes.Blue, 2)
                    'draw the line pice
                    G.DrawLine(bF, XF1, XF)
                    G.DrawString(Format(DataMat(2, M), "0.0"), GraphFont, Brushes.Blue, XF)
                    G.DrawLine(bF, XF, XF2)
                    bF.Dispose()

            End Select


            ' Rows 3 and 4 are drawn black and light gray whatever the code is.
            Dim bV As New Pen(Brushes.Black, 2)
            G.DrawLine(bV, XV1, XV)
            G.DrawString(Format(DataMat(3, M), "0.0"), GraphFont, Brushes.Black, XV)
            G.DrawLine(bV, XV, XV2)
            bV.Dispose()
            Dim bX As New Pen(Brushes.LightGray, 2)
            G.DrawLine(bX, p1, pM)
            G.DrawString(Format(DataMat(4, M), "0.0"), GraphFont, Brushes.LightGray, pM)
            G.DrawLine(bX, pM, p2)
            bX.Dispose()
        End If
        ' The font is disposed outside the If, so it is released even when nothing was drawn.
        GraphFont.Dispose()

    End Sub
    ''' <summary>
    ''' Draws one piece from p1 to p2, with points picked from (X1, Y1) to (X3, Y3) by First and Last. A
    ''' code outside 1 to 3 gets a light gray line and a gray label.
    ''' </summary>
    Public Sub DrawSegmentPiece(ByVal G As Graphics, ByVal InFas As Integer, ByVal UtFas As Integer, ByVal First As Boolean, ByVal Last As Boolean, ByVal X1 As Single, ByVal X2 As Single, ByVal X3 As Single, ByVal Y1 As Single, ByVal Y2 As Single, ByVal Y3 As Single)

        'Ritar Linjen mellan tre punkter

        Dim TF As String = "Arial"
        Dim TextSize As Integer = 11
        Dim Bold As Boolean = False
        Dim Italic As Boolean = False
        Dim Underline As Boolean = False
        Dim FStyle As FontStyle = FontStyle.Regular

        If Bold Then FStyle = FStyle Or FontStyle.Bold
        If Italic Then FStyle = FStyle Or FontStyle.Italic
        If Underline Then FStyle = FStyle Or FontStyle.Strikeout
        ' Only GF is used for labels.
        Dim GF As Font = New Font(TF, TextSize, FStyle)
        Dim GF2 As Font = New Font(TF, CInt(TextSize * 1.5), FStyle)
        Dim GFW As Font = New Font(TF, CInt(TextSize * 1.2), FStyle)
        Dim GUF As Font = New Font(TF, CInt(TextSize * 1.2), FStyle)
        Dim FontBrush As Brush = Brushes.Black
        Dim p1, p2, p3 As Point
        Dim s1redpen As Pen = New Pen(Brushes.Red, 4)
        Dim s2greenpen As Pen = New Pen(Brushes.Green, 4)
        Dim s3bluepen As Pen = New Pen(Brushes.Blue, 4)
        Dim s4blackpen As Pen = New Pen(Brushes.Black, 2)
        Dim s5graypen As Pen = New Pen(Brushes.Gray, 4)
        Dim s6lgraypen As Pen = New Pen(Brushes.LightGray, 4)

        ' With First, p1 and p2 both sit at (X1, Y1), so the piece has zero length.
        If First Then
            ' CInt rounds to the nearest integer with halves going to even, so 2.5 becomes 2.
            p1 = New Point(CInt(X1), CInt(Y1))
            p2 = New Point(CInt(X1), CInt(Y1))
            p3 = New Point(CInt(X2), CInt(Y2))
        Else
            ' With Last the piece runs from (X1, Y1) to (X2, Y2). In the remaining case it runs
            ' from (X2, Y2) to (X3, Y3). p3 is not drawn in any case.
            If Last Then
                p1 = New Point(CInt(X1), CInt(Y1))
                p2 = New Point(CInt(X2), CInt(Y2))
                p3 = New Point(CInt(X3), CInt(Y3))
            Else
                p1 = New Point(CInt(X2), CInt(Y2))
                p2 = New Point(CInt(X3), CInt(Y3))
                p3 = New Point(CInt(X3), CInt(Y3))
            End If
        End If

        ' Only the p1 to p2 line is drawn, using a pen of width 4 in the colour given by InFas.
        ' The label is X1 divided by 10, placed at p2; for X1 = 125 it reads "12.5".
        Select Case InFas
            Case 1
                G.DrawLine(s1redpen, p1, p2)
                G.DrawString(CStr(X1 / 10), GF, Brushes.Red, p2)
            Case 2
                G.DrawLine(s2greenpen, p1, p2)
                'draw the line piceV
                G.DrawString(CStr(X1 / 10), GF, Brushes.Green, p2)
            Case 3
                G.DrawLine(s3bluepen, p1, p2)
                'draw the line piceV
                G.DrawString(CStr(X1 / 10), GF, Brushes.Blue, p2)
            Case Else
                G.DrawLine(s6lgraypen, p1, p2) 'draw the line piceV
                G.DrawString(CStr(X1 / 10), GF, Brushes.Gray, p2)
        End Select

        If Last Then
            p1.X = CInt(X1)
            p2.X = CInt(X2)
            p3.X = CInt(X2)
        Else
            p1.X = CInt(X1)
            p2.X = CInt(X2)
            p3.X = CInt(X3)
        End If
        ' Every font and pen created above is disposed here, once per call.
        GF.Dispose()
        GF2.Dispose()
        GFW.Dispose()
        GUF.Dispose()
        s1redpen.Dispose()
        s2greenpen.Dispose()
        s3bluepen.Dispose()
        s4blackpen.Dispose()
        s5graypen.Dispose()
        s6lgraypen.Dispose()
    End Sub

End Module
