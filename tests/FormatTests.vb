Public Class FormatTests
    ''' <summary>Indata › U-värden shows R- and U-values through Cformat: trailing zeros go, but no
    ''' digit that is not zero, so 12.305 with four digits stays 12.305.</summary>
    <Fact>
    Sub Cformat_KeepsTheLastDigitsAfterAZero()
        Dim Sep As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Assert.Equal("12" & Sep & "305", Cformat(12.305, 4))
        Assert.Equal("10" & Sep & "0", Cformat(10.0, 3))
    End Sub

    ''' <summary>Luftflödesbalans shows tiny flows through SigFormat: a value below 1e-7 is scaled by
    ''' 1e9 and so carries the nano prefix.</summary>
    <Fact>
    Sub SigFormat_TinyValueCarriesTheNanoPrefix()
        Assert.Equal(Format(50.0, "0.000") & "n", SigFormat(0.00000005))
    End Sub
End Class
