''' <summary>
''' Computes a temperature-dependent rate factor in calc_a and offers two properties, indexed by vct
''' and RH, that read values from fixed tables. Each property turns a list of vct values into band
''' limits with SetLimits and picks one table row by the band vct falls in. FindValue then
''' interpolates linearly along the RH breakpoints in VctRef0. A cell of -999 means no data and
''' comes back as the result.
''' </summary>
Public Class fuktberäkning_Class

    Public aktiveringstemperaturen As Double
    Public aktiveringstemperaturen_ref As Double = 5300
    Public Slite_Cement As Double = 0.45
    Public hydratationsutvecklingenshastighet As Double
    Public RefT As Double = 293

    Sub calc_a(ByVal Temp As Double)
        ' Temp 10 is split off because 30/(Temp-10) would divide by zero; the factor is then 0 and
        ' the rate below becomes exp(0) = 1.
        If Temp <> 10 Then aktiveringstemperaturen = aktiveringstemperaturen_ref * (30 / (Temp - 10)) ^ Slite_Cement Else aktiveringstemperaturen = 0
        ' Temp gets 273 added to compare with RefT 293, so at Temp 20 the exponent is zero and the
        ' rate is 1 whatever the factor. At Temp 40 the factor is 5300*(30/30)^0.45 = 5300 and the
        ' rate is exp(5300*(1/293-1/313)) ≈ 3.18. Below 10 the base is negative, and the power
        ' 0.45 then yields NaN.
        hydratationsutvecklingenshastighet = Math.Exp(aktiveringstemperaturen * (1 / RefT - 1 / (Temp + 273))) 'Ekvation 3
        Dim Konstant1, Konstant2, dE, dQ, dt, dx, dθ As Double
        ENERGI_UTVECLING = ϒb * Cb * (dθ / dt) = C * dQ / dt + dE / dt * λ * dθ / dx
        Dim q0, Ålder, Hydratationsgrad As Double
        Hydratationsgrad = Math.Exp(Konstant1 * Math.Log(Ålder) ^ Konstant2)
        q = q0 * Hydratationsgrad
    End Sub

    'Jämviktsfuktkurva
    Default Public Property Jämviktsfuktkurva(ByVal vct As Double, ByVal RH As Double) As Object
        Get
            Dim Ret As Double
            Dim VctLimits, VctRef1, VctRef2, VctRef3, VctRef4, VctRef5, VctRef6, VctRef7, VctRef0 As Double()
            VctLimits = {0.3, 0.4, 0.5, 0.6, 0.7, 0.8, 1, 1, 1, 1}
            ' The limits become 0.35, 0.45, 0.55, 0.65, 0.75, 0.9, then 1. Only entries 1 to 5 are
            ' used, so vct below 0.45 reads VctRef1, 0.45 up to 0.55 reads VctRef2, and so on,
            ' with 0.9 and above reading VctRef6.
            VctLimits = SetLimits(VctLimits)
            VctRef0 = {0, 10, 20, 40, 50, 60, 80, 100, 1.0E+25}
            VctRef1 = {0.03, 0.06, 0.07, 0.08, 0.105, 0.125, 0.155, 0.19, 1.0E+25}
            VctRef2 = {0.035, 0.07, 0.08, 0.1, 0.12, 0.15, 0.19, 0.27, 1.0E+25}
            VctRef3 = {0.04, 0.075, 0.09, 0.1051, 0.13, 0.16, 0.23, 0.35, 1.0E+25}
            VctRef4 = {0.045, 0.08, 0.095, 0.11, 0.14, 0.17, 0.26, 0.44, 1.0E+25}
            VctRef5 = {0.05, 0.09, 0.1, 0.115, 0.145, 0.18, 0.28, 0.54, 1.0E+25}
            VctRef6 = {0.06, 0.1, 0.11, 0.12, 0.15, 0.19, 0.31, 0.8, 1.0E+25}

            Select Case vct
                ' Example: vct 0.5 and RH 70 pick VctRef2 in the segment from 60 to 80, giving
                ' 0.15 + (70-60)/20*(0.19-0.15) = 0.17.
                Case Is < VctLimits(1) : Ret = FindValue(RH, VctRef1, VctRef0)
                Case Is < VctLimits(2) : Ret = FindValue(RH, VctRef2, VctRef0)
                Case Is < VctLimits(3) : Ret = FindValue(RH, VctRef3, VctRef0)
                Case Is < VctLimits(4) : Ret = FindValue(RH, VctRef4, VctRef0)
                Case Is < VctLimits(5) : Ret = FindValue(RH, VctRef5, VctRef0)
                Case Else : Ret = FindValue(RH, VctRef6, VctRef0)
            End Select
            Return Ret
        End Get
        Set(value As Object)

        End Set
    End Property

    Public Property ÅngpermeabilitetGammalBetong(ByVal vct As Double, ByVal RH As Double) As Object
        Get
            Dim Ret As Double
            Dim VctLimits, VctRef1, VctRef2, VctRef3, VctRef0, VctRef4, VctRef5 As Double()
            VctLimits = {0.5, 0.6, 0.7, 0.8, 10, 10, 10.1}
            ' The limits become 0.55, 0.65, 0.75, 5.4 and 10. So vct below 0.65 reads VctRef1,
            ' below 0.75 VctRef2, below 5.4 VctRef3 and below 10 VctRef4; 10 or more returns -999.
            VctLimits = SetLimits(VctLimits)
            VctRef0 = {33, 65, 80, 86, 90, 93, 95, 96, 97, 97.6, 98, 98.5, 1.0E+25}
            VctRef1 = {0.00000014, 0.00000014, 0.33, 0.59, 1.0, 1.7, 2.8, 4.2, 9.0, -999, -999, -999, -999} '1-4
            VctRef2 = {0.00000017, 0.00000017, 0.38, 0.73, 1.5, 3.2, 7.5, 8.5, 14, 22, -999, -999, -999} '5-9
            VctRef3 = {0.00000017, 0.00000017, 0.38, 0.73, 1.5, 3.2, 7.5, 9.5, 17, 28, 38, -999, -999} '10-14
            VctRef4 = {0.00000017, 0.00000017, 0.38, 0.73, 1.5, 3.2, 7.5, 11, 26, 42, 63, 130, -999} '15-24
            Select Case vct
                ' Example: vct 0.5 and RH 96.5 give 4.2 + 0.5/1*(9.0-4.2) = 6.6, while RH 97.3
                ' lies between 97 and 97.6 where VctRef1 goes from 9.0 to -999, so the result is
                ' -999.
                Case Is < VctLimits(1) : Ret = FindValue(RH, VctRef1, VctRef0)
                Case Is < VctLimits(2) : Ret = FindValue(RH, VctRef2, VctRef0)
                Case Is < VctLimits(3) : Ret = FindValue(RH, VctRef3, VctRef0)
                Case Is < VctLimits(4) : Ret = FindValue(RH, VctRef4, VctRef0)
                Case Else : Ret = -999
            End Select
            Return Ret

        End Get
        Set(value As Object)

        End Set
    End Property

    ''' <summary>
    ''' Finds the first ascending breakpoint Ref(i) above Value and returns Mat(i-1) plus the same
    ''' fraction of the step to Mat(i). Mat is read at the same positions, so the two arrays need
    ''' matching lengths. Negative input returns 0. Since DivY + DivYPlus equals Mat(i), the -999
    ''' test covers both ends of the segment.
    ''' </summary>
    Public Function FindValue(ByVal Value As Double, ByVal Mat() As Double, ByVal Ref() As Double) As Double
        Dim DivY, DivYPlus, DivX, DeltaX As Double
        Select Case Value
            Case Is < 0 : Return 0
            Case Is < Ref(1)
                DivY = Mat(0)
                DeltaX = Value - Ref(0)
                DivYPlus = Mat(1) - Mat(0)
                DivX = Ref(1) - Ref(0)
            Case Is < Ref(2)
                DivY = Mat(1)
                DeltaX = Value - Ref(1)
                DivYPlus = Mat(2) - Mat(1)
                DivX = Ref(2) - Ref(1)
            Case Is < Ref(3)
                DivY = Mat(2)
                DeltaX = Value - Ref(2)
                DivYPlus = Mat(3) - Mat(2)
                DivX = Ref(3) - Ref(2)
            Case Is < Ref(4)
                DivY = Mat(3)
                DeltaX = Value - Ref(3)
                DivYPlus = Mat(4) - Mat(3)
                DivX = Ref(4) - Ref(3)
            Case Is < Ref(5)
                DivY = Mat(4)
                DeltaX = Value - Ref(4)
                DivYPlus = Mat(5) - Mat(4)
                DivX = Ref(5) - Ref(4)
            Case Is < Ref(6)
                DivY = Mat(5)
                DeltaX = Value - Ref(5)
                DivYPlus = Mat(6) - Mat(5)
                DivX = Ref(6) - Ref(5)
            Case Is < Ref(7)
                DivY = Mat(6)
                DeltaX = Value - Ref(6)
                DivYPlus = Mat(7) - Mat(6)
                DivX = Ref(7) - Ref(6)
            Case Is < Ref(8)
                DivY = Mat(7)
                DeltaX = Value - Ref(7)
                DivYPlus = Mat(8) - Mat(7)
                DivX = Ref(8) - Ref(7)
            Case Is < Ref(9)
                DivY = Mat(8)
                DeltaX = Value - Ref(8)
                DivYPlus = Mat(9) - Mat(8)
                DivX = Ref(9) - Ref(8)
            Case Is < Ref(10)
                DivY = Mat(9)
                DeltaX = Value - Ref(9)
                DivYPlus = Mat(10) - Mat(9)
                DivX = Ref(10) - Ref(9)
            Case Is < Ref(11)
                DivY = Mat(10)
                DeltaX = Value - Ref(10)
                DivYPlus = Mat(11) - Mat(10)
                DivX = Ref(11) - Ref(10)
            Case Is < Ref(12)
                DivY = Mat(11)
                DeltaX = Value - Ref(11)
                DivYPlus = Mat(12) - Mat(11)
                DivX = Ref(12) - Ref(11)
            Case Is < Ref(13)
                DivY = Mat(12)
                DeltaX = Value - Ref(12)
                DivYPlus = Mat(13) - Mat(12)
                DivX = Ref(13) - Ref(12)
            Case Else
                Return -99999
        End Select
        If DivY = -999 OrElse DivY + DivYPlus = -999 Then Return -999
        Return DeltaX / DivX * DivYPlus + DivY
    End Function

    ''' <summary>
    ''' Returns an array one longer than the input. Entries 0 to n-2 are midpoints of neighbouring
    ''' inputs, entry n-1 is set to 1, and the extra entry n stays 0; for example {0.5, 0.6} gives
    ''' {0.55, 1, 0}.
    ''' </summary>
    Function SetLimits(ByVal Mat() As Double) As Double()
        Dim ret(Mat.Length) As Double
        For Index As integer =0 To Mat.Length-2
        ret(Index) = (Mat(Index) + Mat(Index + 1)) / 2
        Next
        ret(Mat.Length - 1) = 1
        Return ret
    End Function

    Public C, q, λ As Double
    Public x, t As Double
    Public ENERGI_UTVECLING As Double
    Public E, ϒb, Cb, θ As Double
End Class
