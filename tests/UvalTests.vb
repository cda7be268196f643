Public Class UvalTests
    ''' <summary>Indata › U-värden: new U-values in the form, after OK, are in ALT(1).UVAL and change the
    ''' heat energy; Spara and Hämta projekt bring the same U-values and energy back.</summary>
    <Fact>
    Sub ChangedUValues_ChangeHeatEnergy_AndComeBackFromTheProjectFile()
        TestSupport.Start()
        Dim Before As Double = HeatEnergy()
        Try
            Dim Form As New UVal_2_Form2
            Form.Show()
            For Each Box In {Form.Tak_1_TextBox, Form.Vägg_2_TextBox, Form.Fönster_3_TextBox}
                Box.Text = "3.5"
            Next
            Form.OK_Button.PerformClick()
            Dim Changed As Double = HeatEnergy()
            Assert.NotEqual(Before, Changed)
            ALT(1).FileName = Path.Combine(Path.GetTempPath(), "UvalTests.kub")
            SaveProject(False)
            ALT(1).UVAL.ClearData()
            readdata()
            With ALT(1).UVAL
                Assert.Equal({3.5, 3.5, 3.5}, {.Face(1).Roof.CALC_UVAL.U_Value, .Face(2).Wall.CALC_UVAL.U_Value, .Face(3).Window.CALC_UVAL.U_Value})
            End With
            Assert.Equal(Changed, HeatEnergy(), 1.0)
        Finally
            ALT(1).UVAL.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
