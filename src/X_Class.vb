Public Class X_Class
    ''' <summary>
    ''' Scale factor between internal diffusion speeds and the interface values, so 0.00000002 shows
    ''' as 20 in DiffHast_Inteface.
    ''' </summary>
    Const DiffInterface As Double = 1.0E+09
    '-----------------------------------------------------------
    Public Antalbrytpunkter As Integer
    '---------------Inteface------------------------------------------------------------------------------
    Public Fuktnivåer_Inteface(99) As Double
    '----------------Interne värden--------------------------------------------------------------------------------
    Public Fuktnivåer(99) As Double
    Public DiffHast(99) As Double
    Public DiffHast_Inteface(99) As Double
    ''' <summary>
    ''' Skillnad_Fukt(i) and Skillnad_Hast(i) hold the width and rise of segment i, between points i
    ''' and i+1. Setskillnad fills them and GetDiffHast_4 reads them, so they must be recomputed
    ''' after any change to Fuktnivåer or DiffHast.
    ''' </summary>
    Public Skillnad_Fukt(99) As Double
    Public Skillnad_Hast(99) As Double
    '    ----------------------------------------------------------------------
    Public Sub New()
        ' The table has six points, at indices 0 to Antalbrytpunkter + 1, with humidity levels
        ' rising from 0 to 1.0. The interpolation relies on that order.
        Antalbrytpunkter = 4
        Fuktnivåer(0) = 0
        DiffHast(0) = 0.000000005
        Fuktnivåer(1) = 0.6
        DiffHast(1) = 0.00000001
        Fuktnivåer(2) = 0.75
        DiffHast(2) = 0.00000002
        Fuktnivåer(3) = 0.85
        DiffHast(3) = 0.00000005
        Fuktnivåer(4) = 0.95
        DiffHast(4) = 0.0000001
        Fuktnivåer(5) = 1.0
        DiffHast(5) = 0.0000002
        '    ------------------------------------------------------------

        SetTo_Inteface()
        ' This call must come after the arrays are filled, because both the interface copies and
        ' the differences read them.
        Setskillnad()

    End Sub
    '    -------------------------------------------------------------------
    Public Sub SetTo_Inteface()
        ' The loop covers all Antalbrytpunkter + 2 points, including the end point at index 5.
        For i As Integer = 0 To Antalbrytpunkter + 1
            DiffHast_Inteface(i) = DiffHast(i) * DiffInterface
            ' --------------------------------------------------------------
            Fuktnivåer_Inteface(i) = Fuktnivåer(i) * 100
        Next
    End Sub
    Public Sub GetFrom_Inteface()
        For i As Integer = 0 To Antalbrytpunkter + 1
            ' This reverses SetTo_Inteface. Call Setskillnad afterwards so the segment differences
            ' match the edited values.
            DiffHast(i) = DiffHast_Inteface(i) / DiffInterface
            ' ----------------------------------------------------------------
            Fuktnivåer(i) = Fuktnivåer_Inteface(i) / 100
        Next
    End Sub

    Public Sub Setskillnad()
        For i As Integer = 0 To Antalbrytpunkter - 1
            Skillnad_Fukt(i) = Fuktnivåer(i + 1) - Fuktnivåer(i)
            Skillnad_Hast(i) = DiffHast(i + 1) - DiffHast(i)
        Next
        ' The last segment ends at humidity 1.0 instead of reading Fuktnivåer(Antalbrytpunkter +
        ' 1).
        Skillnad_Fukt(Antalbrytpunkter) = 1.0# - Fuktnivåer(Antalbrytpunkter)
        Skillnad_Hast(Antalbrytpunkter) = DiffHast(Antalbrytpunkter + 1) - DiffHast(Antalbrytpunkter)
    End Sub
    ' ----------------------------------------------------------------------
    Public Function GetDiffHastOld(ByVal Fuktighet As Double) As Double
        ' This is a step lookup with no interpolation. Humidity of 0.95 or above falls through
        ' every case and keeps this starting value.
        Dim Diffhast As Double = 0.0000000005#
        Select Case Fuktighet
            Case Is < 0.6
                Diffhast = 1.0
            Case Is < 0.75
                Diffhast = 0.00000005
            Case Is < 0.85
                Diffhast = 0.0000001
            Case Is < 0.95
                Diffhast = 0.0000005
        End Select
        Return Diffhast
    End Function
    ' -------------------------------------------------------------------
    Public Function GetDiffHastighet(ByVal Fuktighet As Double) As Double
        ' Only the four-breakpoint table has a lookup. Any other count shows a message box and
        ' returns 0.
        Select Case Antalbrytpunkter
            Case 4
                Return GetDiffHast_4(Fuktighet)
        End Select
        MsgBox("Ej implementerat!")
        Return 0.0#
    End Function
    ' ----------------------------------------------------------------------
    Function GetDiffHast_4(Fuktighet As Double) As Double
        Dim SmaltalLiten As Double = 1.0E-09
        Dim diff As Double = 0.0000000005#
        Dim mellanSkill As Double
        diff = 0.00000001
        ' Cases are tested from the top down, so the first lower bound reached picks the segment.
        ' For example, humidity 0.8 fails 1.0, 0.95 and 0.85 and matches 0.75. The ratio is then
        ' 0.05 / 0.1 = 0.5, so diff = 0.00000002 + 0.5 * 0.00000003 = 0.000000035.
        Select Case Fuktighet
            Case Is >= 1.0
                diff = DiffHast(5)
            Case Is >= Fuktnivåer(4)
                mellanSkill = Fuktighet - Fuktnivåer(4)
                ' The ratio divides by the segment width, so neighbouring levels must be strictly
                ' ascending. Equal levels would give a zero width.
                Dim ratio As Double = mellanSkill / Skillnad_Fukt(4)
                diff = DiffHast(4) + ratio * Skillnad_Hast(4)
            Case Is >= Fuktnivåer(3)
                mellanSkill = Fuktighet - Fuktnivåer(3)
                Dim ratio As Double = mellanSkill / Skillnad_Fukt(3)
                diff = DiffHast(3) + ratio * Skillnad_Hast(3)
            Case Is >= Fuktnivåer(2)
                mellanSkill = Fuktighet - Fuktnivåer(2)
                Dim ratio As Double = mellanSkill / Skillnad_Fukt(2)
                diff = DiffHast(2) + ratio * Skillnad_Hast(2)
            Case Is >= Fuktnivåer(1)
                mellanSkill = Fuktighet - Fuktnivåer(1)
                Dim ratio As Double = mellanSkill / Skillnad_Fukt(1)
                diff = DiffHast(1) + ratio * Skillnad_Hast(1)
            Case Is >= 0.0
                mellanSkill = Fuktighet
                Dim ratio As Double = Fuktighet / Skillnad_Fukt(0)
                diff = DiffHast(0) + ratio * Skillnad_Hast(0)
            ' Negative humidity gets the lowest speed, DiffHast(0).
            Case Else
                diff = DiffHast(0)
        End Select
        Return diff
    End Function
End Class
