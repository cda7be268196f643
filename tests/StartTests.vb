''' <summary>
''' Checks that starting the model yields positive heat energy on the shipped Ystad climate.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Init_CalculatesHeatEnergyFromTheShippedClimate()
        TestSupport.Start()
        Assert.Equal("Ystad", CLIMATE.Site)
        Assert.True(HeatEnergy() > 0)
    End Sub
End Class
