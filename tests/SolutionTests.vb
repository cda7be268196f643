Public Class SolutionTests
    ''' <summary>The net power (Star_Effekt_n, shown in the power charts) is, in every month of a phase, the
    ''' power needed less the machines' heat spread over a 31-day month, never below zero.</summary>
    <Fact>
    Sub NetPower_IsPowerLessMachineHeat()
        TestSupport.Start()
        Dim Aktiva = Enumerable.Range(1, ALT(1).SCHEDULE.NrOfYear * 12).Where(Function(Nr) ALT(1).SCHEDULE.MV(Nr).FasIndex >= 1 And ALT(1).SCHEDULE.MV(Nr).FasIndex <= 3).ToList()
        Assert.NotEmpty(Aktiva)
        For Each Nr As Integer In Aktiva
            Dim Maskinvärme As Double = ALT(1).MASHINEPARK.Result(0).Månadvärden(Nr).VärmePower / 24 / 31 * 1000
            Assert.Equal(Math.Max(0, ALT(1).Star_Effekt(2, Nr) - Maskinvärme), ALT(1).Star_Effekt_n(2, Nr), 6)
        Next
        Assert.Contains(Aktiva, Function(Nr) ALT(1).Star_Effekt_n(2, Nr) > 0)
    End Sub

    ''' <summary>The indoor temperature that a power holds lies between the two whole degrees whose powers
    ''' enclose it: 1950 W, between 1900 W at 19 °C and 2000 W at 20 °C, gives 19.5 °C.</summary>
    <Fact>
    Sub TempFromPower_LiesBetweenTheEnclosingDegrees()
        TestSupport.Start()
        Dim Sparad(100) As Double
        For T As Integer = 0 To 100
            Sparad(T) = ALT(1).Star_Total_T(2, 1, T)
        Next
        Try
            For T As Integer = 0 To 100
                ALT(1).Star_Total_T(2, 1, T) = 100 * T
            Next
            Assert.Equal(19.5, ALT(1).GetTempFromPower(2, 1, 1950), 6)
        Finally
            For T As Integer = 0 To 100
                ALT(1).Star_Total_T(2, 1, T) = Sparad(T)
            Next
        End Try
    End Sub
End Class
