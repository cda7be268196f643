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
            Dim Unit As String = Form.Chart2.ChartAreas(0).AxisY.Title.Split("["c, "]"c)(1)
            Dim Division As Double = If(Unit = "GWh", 1000000000.0, If(Unit = "MWh", 1000000.0, 1000.0))
            Dim Points = Form.Chart2.Series("Transmission").Points
            Dim Start As Integer = ALT(1).SCHEDULE.Diagram.Start
            Assert.Equal(ALT(1).SCHEDULE.Diagram.Stopp - Start + 1, Points.Count)
            For i As Integer = 0 To Points.Count - 1
                Dim Hours As Integer = NrOFDayPerMonth(((Start + i - 1) Mod 12) + 1) * 24
                Dim Expected As Double = ALT(1).Power_Transmission(2, Start + i) * Hours / Division
                Assert.Equal(Expected, Points(i).YValues(0), Math.Max(0.05, Expected * 0.001))
            Next

            Form.RadioButton1.Checked = True
            Assert.True(Form.Chart1.Visible)
            Assert.False(Form.Chart2.Visible)
            Assert.Equal(Points.Count, Form.Chart1.Series("Totalt normalt år").Points.Count)
        Finally
            Form.Close()
        End Try
    End Sub
End Class
