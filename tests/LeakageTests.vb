Public Class LeakageTests
    ''' <summary>Indata › Luftläckage och ventilation: a wider gap in the facade (Spaltbredd, phase 1) and then
    ''' a fan flow on floor 1 in phase 1 (Fläktventilation), each confirmed with OK, raise the air flow and the heat energy.</summary>
    <Fact>
    Sub WiderGapAndFanFlow_RaiseAirFlowAndHeatEnergy()
        TestSupport.Start()
        Dim Luftflöde = Function() Enumerable.Range(1, ALT(1).SCHEDULE.NrOfYear * 12).Sum(Function(Nr) ALT(1).GEOMETRI.Sum_Flow_lps(2, Nr))
        Dim Flöde As Double = Luftflöde()
        Dim Energi As Double = HeatEnergy()
        Try
            Dim Form As New Läckage_Form
            Form.Show()
            Dim Spaltbredd As Double = ALT(1).GEOMETRI.Leakage_Wall(1).SBredd * 2
            Form.Fasad_Spaltbredd_TextBox_Fas1.Text = CStr(Spaltbredd)
            Form.OK_Button.PerformClick()
            Assert.Equal(Spaltbredd, ALT(1).GEOMETRI.Leakage_Wall(1).SBredd)
            Assert.True(Luftflöde() > Flöde)
            Assert.True(HeatEnergy() > Energi)
            Flöde = Luftflöde()
            Energi = HeatEnergy()

            Form = New Läckage_Form
            Form.Show()
            Form.TabCtr.SelectedTab = Form.FanPage
            Form.Fan_1_Button.PerformClick()
            Form.TextBox_Fan_1.Text = "500"
            Form.Fan_Ok_Button.PerformClick()
            Form.OK_Button.PerformClick()
            Assert.Equal(500.0, ALT(1).GEOMETRI.Våning(1).Fan_Flow_Data(1))
            Assert.True(Luftflöde() > Flöde)
            Assert.True(HeatEnergy() > Energi)
        Finally
            ALT(1).GEOMETRI.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
