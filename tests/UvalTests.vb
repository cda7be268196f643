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

    ''' <summary>Indata › U-värden, a roof calculated from layers: Spara and Hämta projekt twice bring back the
    ''' same layers, so the U-value the form calculates from them stays the same.</summary>
    <Fact>
    Sub LayerUValue_ComesBackTheSame_AfterTwoSavesAndLoads()
        TestSupport.Start()
        Dim Calc As CALC_UVAL_Class = ALT(1).UVAL.Face(1).Roof.CALC_UVAL
        Try
            Calc.NrOfRow = 4
            ReDim Calc.Row(4)
            Calc.Row(1) = New CALC_UVALROW_Class("yttre övergångsmotstånd", True, 0.04, 0, 0)
            Calc.Row(2) = New CALC_UVALROW_Class("panel", False, 0.0, 0.02, 0.7)
            Calc.Row(3) = New CALC_UVALROW_Class("isolering", False, 0.0, 0.2, 0.15)
            Calc.Row(4) = New CALC_UVALROW_Class("inre övergångsmotstånd", True, 0.13, 0, 0)
            Calc.CalcSheild()
            Dim U As Double = Calc.U_Value
            ALT(1).FileName = Path.Combine(Path.GetTempPath(), "UvalLayerTests.kub")
            For Cycle As Integer = 1 To 2
                SaveProject(False)
                ALT(1).UVAL.ClearData()
                readdata()
            Next
            Calc = ALT(1).UVAL.Face(1).Roof.CALC_UVAL
            Assert.Equal(4, Calc.NrOfRow)
            Calc.CalcSheild()
            Assert.Equal(U, Calc.U_Value, 6)
        Finally
            ALT(1).UVAL.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>The report's U-value text (GetValueString) for a U-value of 0 with a point as decimal
    ''' separator is "0".</summary>
    <Fact>
    Sub ZeroUValue_GivesTextZero()
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
            Dim Calc As New CALC_UVAL_Class("Tak", 1, 1)
            Calc.U_Value = 0
            Assert.Equal("0", Calc.GetValueString())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

    ''' <summary>Indata › U-värden, Ytterväggar: fas 1 and fas 2 "samma som" each other show "Rundgång";
    ''' switching fas 1 to "beräknat värde" shows its value again.</summary>
    <Fact>
    Sub LoopBrokenByCalculatedValue_ShowsTheValue()
        TestSupport.Start()
        Dim Form As New UVal_2_Form2
        Form.Show()
        Form.Vägg_1_ComboBox.SelectedIndex = 2
        Form.Vägg_2_ComboBox.SelectedIndex = 2
        Assert.Equal("Rundgång", Form.Vägg_1_TextBox.Text)
        Form.Vägg_1_ComboBox.SelectedIndex = 1
        Assert.Equal(Form.MyUVAL.Face(1).Wall.GetValueString, Form.Vägg_1_TextBox.Text)
    End Sub
End Class
