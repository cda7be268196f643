Public Class ForlusterTests
    ''' <summary>Resultat › Värme- och elenergi uppdelat: the split chart holds each month's computed
    ''' transmission energy, and the other choice draws the cold, normal and warm year instead.</summary>
    <Fact>
    Sub Split_HoldsTheComputedEnergy_AndTheOtherChoiceDrawsTheYears()
        TestSupport.Start()
        Dim Form As New Förluster_Form
        Form.Show()
        Try
            Assert.True(Form.Chart2.Visible)
            AssertMonthlyEnergy(Form.Chart2, Function(Nr) ALT(1).Power_Transmission(2, Nr), "Transmission")

            Form.RadioButton1.Checked = True
            Assert.True(Form.Chart1.Visible)
            Assert.False(Form.Chart2.Visible)
            Assert.Equal(Form.Chart2.Series("Transmission").Points.Count, Form.Chart1.Series("Totalt normalt år").Points.Count)
        Finally
            Form.Close()
        End Try
    End Sub
End Class
