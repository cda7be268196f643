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

    ''' <summary>Indata › Luftläckage och ventilation: a wider facade gap saved in the phase 1 details and then
    ''' Avbryt leave the project's leakage as it was; a wall section width saved in the phase 2 details and
    ''' then OK reach the project.</summary>
    <Fact>
    Sub DetailEdit_IsKeptByOKAndDroppedByCancel()
        TestSupport.Start()
        Dim Spaltbredd As Double = ALT(1).GEOMETRI.Leakage_Wall(1).SBredd
        Dim Form As New Läckage_Form
        Form.Show()
        Form.Detail_1_Button.PerformClick()
        Form.Sbredd_Wall_TextBox_1.Text = CStr(NumVal(Form.Sbredd_Wall_TextBox_1.Text) * 2)
        Form.Detaljer_Ok_Button.PerformClick()
        Assert.Equal(Spaltbredd * 2, Form.MyGEOMETRI.Leakage_Wall(1).SBredd, 9)
        Form.Cancel_Button.PerformClick()
        Assert.Equal(Spaltbredd, ALT(1).GEOMETRI.Leakage_Wall(1).SBredd)
        Dim Sektionsbredd As Double = ALT(1).GEOMETRI.Leakage_Wall(2).AB
        Try
            Form = New Läckage_Form
            Form.Show()
            Form.Detail_2_Button.PerformClick()
            Form.Ab_Wall_TextBox_1.Text = "2.4"
            Form.Detaljer_Ok_Button.PerformClick()
            Form.OK_Button.PerformClick()
            Assert.Equal(2.4, ALT(1).GEOMETRI.Leakage_Wall(2).AB, 6)
        Finally
            ' ClearData resets phase 1 alone.
            ALT(1).GEOMETRI.Leakage_Wall(2).AB = Sektionsbredd
            ALT(1).GEOMETRI.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>Indata › Luftläckage och ventilation, "Uppdatera": the facade leakage of a floor is that of the
    ''' wall outside the windows, (100 - FönsterArea) % of the floor's perimeter times its height.</summary>
    <Fact>
    Sub UpdateButton_FacadeLeakageLeavesOutTheWindows()
        TestSupport.Start()
        Dim Form As New Läckage_Form
        Form.Show()
        Form.TabCtr.SelectedTab = Form.TabPage1
        Form.UpDate_Button.PerformClick()
        Dim G As Geometri_Class = ALT(1).GEOMETRI
        Dim Vägg = Form.MyGEOMETRI.Leakage_Wall(1)
        Dim Alfa As Double = (Vägg.AB + Vägg.AL) * 2 * Form.Sbredd_Fasad(1) / (Vägg.AB * Vägg.AL) * 10000
        Dim Väggarea As Double = (G.Längd + G.Bredd) * 2 * G.Våning(G.AntalVåningar).Höjd * (100 - G.FönsterArea) / 100
        Assert.Equal(Format(Alfa * Väggarea / 10000, "0.00"), Form.GetLabel(1, 1).Text)
        Form.Close()
    End Sub

    ''' <summary>Indata › Luftläckage och ventilation, Fasad: the joint length shown for the short facades
    ''' counts Bredd / section width + 1 vertical joints, not Längd / section width + 1.</summary>
    <Fact>
    Sub FacadeJoints_OnShortFacades_FollowTheBuildingWidth()
        TestSupport.Start()
        Dim Form As New Läckage_Form
        Form.Show()
        Form.Fasad_Sek_Höjd_TextBox.Text = CStr(3)
        Form.Fasad_Sek_Bredd_TextBox.Text = CStr(1.2)
        With ALT(1).GEOMETRI
            Assert.NotEqual(.Bredd, .Längd)
            Dim Hoh As Double = Enumerable.Range(1, .AntalVåningar).Sum(Function(i) .Våning(i).Höjd)
            Dim Breddyta As Double = .Bredd * (Hoh / 3 + 1) + Hoh * (.Bredd / 1.2 + 1)
            Assert.Contains(" och på kortfasaderna på " & Format(Breddyta, "0") & " m ", Form.ResultatFasad_Label.Text)
        End With
    End Sub
End Class
