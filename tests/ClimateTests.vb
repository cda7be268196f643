Public Class ClimateTests
    ''' <summary>Indata › Projektinformation: a second site's file in the Klimat folder is listed, chosen
    ''' and loaded on OK; Klimatdata (Climate_Form, filled by SiteMain) shows its monthly values and the
    ''' heat energy changes. The file holds one day per month: January at -15 °C, the rest at -5 °C.</summary>
    <Fact>
    Sub ChosenSite_IsShownInKlimatdata_AndChangesHeatEnergy()
        TestSupport.Start()
        Dim Folder As String = Path.Combine(MyProgramArea, "Klimat", "SvebyTyp_1991_2020")
        Dim Fil As String = Path.Combine(Folder, "Testort_Testort_1.csv")
        Dim Rows As New List(Of String) From {"#1", "# Testort 2021 LatLon: 60.0 15.0 Height above mean sea level: 100 [m]", "Year;Month;Day;Hour"}
        For Month As Integer = 1 To 12
            For Hour As Integer = 0 To 23
                Rows.Add("2021;" & Month & ";1;" & Hour & ";180.;3.0;" & If(Month = 1, "-15.0", "-5.0") & ";80.;4.;0.00;0.00;0.00")
            Next
        Next
        File.WriteAllLines(Fil, Rows)
        Dim Before As Double = HeatEnergy()
        Try
            Dim Form As New Info_Form2
            Form.Show()
            Form.Button1.PerformClick()
            Form.Site_ListBox.SelectedItem = "Testort"
            Form.SelectSite_OK_Button.PerformClick()
            Form.Button_OK.PerformClick()
            Dim Klimat = Global.TELRONIA.My.MyProject.Forms.Climate_Form
            Assert.Equal("Ort:Testort", Klimat.Site_Label.Text)
            Assert.Equal({Format(-15.0, "0.0"), Format(-5.0, "0.0"), Format(3.0, "0.0")},
                         {Klimat.GetTextBox_DryBulbTemp(2, 1).Text, Klimat.GetTextBox_DryBulbTemp(2, 7).Text, Klimat.GetTextBox_Medelvind(1).Text})
            Assert.True(HeatEnergy() > Before)
        Finally
            File.Delete(Fil)
            CLIMATE.LoadClimateFiles(MyProgramArea & "\Klimat\SvebyTyp_1991_2020\Ystad_Ystad_102102.csv", "Ystad")
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
