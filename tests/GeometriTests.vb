Public Class GeometriTests
    ''' <summary>Indata › Geometri: a building of two floors entered in the form, after OK, is in
    ''' ALT(1).GEOMETRI with its height and volume, and CalcAll gives a smaller heat energy; Spara and
    ''' Hämta projekt bring the same floors and energy back.</summary>
    <Fact>
    Sub TwoFloors_ChangeVolumeAndHeatEnergy_AndComeBackFromTheProjectFile()
        TestSupport.Start()
        Dim Before As Double = HeatEnergy()
        Try
            Dim Form As New Geometri_Form
            Form.Show()
            Form.Längd_TextBox.Text = "20"
            Form.Bredd_TextBox.Text = "10"
            Form.AntalVåningar_TextBox.Text = "2"
            Form.Höjd_TextBox.Text = "3"
            Form.Våning_ComboBox.SelectedIndex = 1
            Form.Höjd_TextBox.Text = "3.2"
            Form.OK_Button.PerformClick()
            With ALT(1).GEOMETRI
                Assert.Equal(2, .AntalVåningar)
                Assert.Equal(6.2, .Våning(2).TotalHöjdTillTak, 6)
                Assert.Equal(20 * 10 * 6.2, .LuftVolym, 6)
            End With
            Dim Changed As Double = HeatEnergy()
            Assert.True(Changed < Before)
            ALT(1).FileName = Path.Combine(Path.GetTempPath(), "GeometriTests.kub")
            SaveProject(False)
            ALT(1).GEOMETRI.ClearData()
            readdata()
            With ALT(1).GEOMETRI
                Assert.Equal({2.0, 20.0, 10.0, 3.0, 3.2}, {.AntalVåningar, .Längd, .Bredd, .Våning(1).Höjd, .Våning(2).Höjd})
            End With
            Assert.Equal(Changed, HeatEnergy(), 1.0)
        Finally
            ALT(1).GEOMETRI.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>Indata › Geometri: a roof slope of 60° gives a roof of both slopes, Bredd / cos 60° wide,
    ''' twice the footprint.</summary>
    <Fact>
    Sub RoofSlope_GivesTheAreaOfBothSlopes()
        TestSupport.Start()
        Try
            Dim Form As New Geometri_Form
            Form.Show()
            Form.Taklutning_TextBox.Text = "60"
            Form.OK_Button.PerformClick()
            With ALT(1).GEOMETRI
                Assert.Equal(2 * .Längd * .Bredd, .TakArea, 2)
            End With
        Finally
            ALT(1).GEOMETRI.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
