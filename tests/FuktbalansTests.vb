Public Class FuktbalansTests
    ''' <summary>Arkiv › Räkna med fukt (Fuktbalans_Form): "Bestäm X från Temp och RH" at 20 °C and 50 % shows
    ''' the vapour content and X of the model's CLIMATE.Get_Ånghalt and Get_X_LarsFukt, and Minne 1
    ''' (Spara, then Visa) gives those values back after another calculation.</summary>
    <Fact>
    Sub TempAndRH_GiveTheModelsXAndAMemorySlotGivesThemBack()
        TestSupport.Start()
        Dim Form As New Fuktbalans_Form
        Form.Show()
        Try
            Form.TextBox_Temp_Ute.Text = "20"
            Form.TextBox_RH_Ute.Text = "50"
            Form.Button2.PerformClick()
            Dim Ånghalt As String = Format$(CLIMATE.Get_Ånghalt(20, 50), "0.0")
            Dim X As String = Format$(CLIMATE.Get_X_LarsFukt(20, 50), "0.0")
            Assert.Equal(Ånghalt, Form.TextBox_Ånghalt_Ute.Text)
            Assert.Equal(X, Form.TextBox_X_Ute.Text)

            Form.Button_Spara_1.PerformClick()
            Form.TextBox_Temp_Ute.Text = "0"
            Form.Button2.PerformClick()
            Assert.NotEqual(X, Form.TextBox_X_Ute.Text)

            Form.Button_Visa_1.PerformClick()
            Assert.Equal(20.0, DVal(Form.TextBox_Temp_Ute.Text))
            Assert.Equal(50.0, DVal(Form.TextBox_RH_Ute.Text))
            Assert.Equal(Ånghalt, Form.TextBox_Ånghalt_Ute.Text)
            Assert.Equal(X, Form.TextBox_X_Ute.Text)
        Finally
            Form.Close()
            FuktMemmory = New FuktMemmory_Class
        End Try
    End Sub

    ''' <summary>"Bestäm Inneklimat": 20 l/s of outdoor air at 1.2 kg/m³ and X 8 g/kg brings 20 × 1.2 × 8 / 1000 =
    ''' 0.192 g/s of water; 0.05 g/s of indoor generation then gives X inne 8 + 0.05 / (20 × 1.2 / 1000) ≈ 10.1 g/kg.</summary>
    <Fact>
    Sub InneKlimat_AddsTheGenerationToTheWaterTheOutdoorAirBrings()
        TestSupport.Start()
        Dim Form As New Fuktbalans_Form
        Form.Show()
        Try
            Form.TextBox_X_Ute.Text = "8"
            Form.TextBox_Densitet_Ute.Text = "1.2"
            Form.TextBox_Temp_Inne.Text = "20"
            Form.TextBox_Luftflöde.Text = "20"
            Form.TextBox_Fuktgenerering_Inne.Text = "0.05"
            Form.Button6.PerformClick()
            Assert.Equal(Format$(0.192, "0.0"), Form.TextBox_Vattentillförsel_utifrån.Text)
            Assert.Equal(Format$(8 + 0.05 / (20 * 1.2 / 1000), "0.0"), Form.TextBox_X_Inne.Text)
        Finally
            Form.Close()
        End Try
    End Sub
End Class
