Public Class StartFormTests
    ''' <summary>Arkiv › Nytt projekt: after a longer building entered in Indata › Geometri, the menu
    ''' handler puts the geometry back at a new Solution_Class's values, the heat energy falls back and
    ''' the title shows a new project.</summary>
    <Fact>
    Sub NyttProjekt_PutsTheProjectBackAtItsDefaults()
        TestSupport.Start()
        Dim Form = Global.TELRONIA.My.MyProject.Forms.EKUB_Start_Form
        Form.Show()
        Try
            Dim Geometri As New Geometri_Form
            Geometri.Show()
            Geometri.Längd_TextBox.Text = CStr(ALT(1).GEOMETRI.Längd * 2)
            Geometri.OK_Button.PerformClick()
            Dim Changed As Double = HeatEnergy()

            Form.NyttProjektToolStripMenuItem1.PerformClick()
            Dim Fresh As New Solution_Class(1)
            With Fresh.GEOMETRI
                Assert.Equal({.Längd, .Bredd, .AntalVåningar, .Våning(1).Höjd},
                             {ALT(1).GEOMETRI.Längd, ALT(1).GEOMETRI.Bredd, ALT(1).GEOMETRI.AntalVåningar, ALT(1).GEOMETRI.Våning(1).Höjd})
            End With
            Assert.Equal(Fresh.UVAL.Face(2).Wall.CALC_UVAL.U_Value, ALT(1).UVAL.Face(2).Wall.CALC_UVAL.U_Value)
            Assert.True(HeatEnergy() < Changed)
            Assert.Equal("EKUB Nytt projekt", Form.Text)
        Finally
            ALT(1).GEOMETRI.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>Uppdatera värden: after the wall U-values are changed directly in ALT(1), behind the forms,
    ''' the menu item recalculates (the heat energy rises) and Chart1 of the main window holds each month's
    ''' new warm-year energy.</summary>
    <Fact>
    Sub UppdateraVärden_RecalculatesAndRedrawsTheChart()
        TestSupport.Start()
        Dim Form = Global.TELRONIA.My.MyProject.Forms.EKUB_Start_Form
        Form.Show()
        Dim Before As Double = HeatEnergy()
        Try
            For Fas As Integer = 1 To 3
                ALT(1).UVAL.Face(Fas).Wall.CALC_UVAL.U_Value *= 2
            Next
            Form.ToolStripMenuItem13.PerformClick()
            Assert.True(HeatEnergy() > Before)
            AssertMonthlyEnergy(Form.Chart1, Function(Nr) ALT(1).Star_Effekt(3, Nr), "Varmt år")
        Finally
            ALT(1).UVAL.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>Arkiv › Hämta standardprojekt: the menu handler leaves the values of the standard file,
    ''' written by SaveProject, in ALT(1).</summary>
    <Fact>
    Sub HämtaStandardprojekt_KeepsTheFilesValues()
        TestSupport.Start()
        Dim Form = Global.TELRONIA.My.MyProject.Forms.EKUB_Start_Form
        Form.Show()
        Dim OldStandard As String = StandardDataFilNamn
        Dim OldMinne = {FileMemmory.Clone(), FileMemmoryFull.Clone(), FileMemmoryDate.Clone()}
        Dim OldAntal As Integer = FileMemmory_Antal
        StandardDataFilNamn = Path.Combine(Path.GetTempPath(), "StartFormTests.kub")
        Try
            ALT(1).FileName = StandardDataFilNamn
            ALT(1).GEOMETRI.Längd *= 2
            Dim Saved As Double = ALT(1).GEOMETRI.Längd
            SaveProject(False)
            ALT(1).GEOMETRI.ClearData()

            Form.HämtaStdandardprojektToolStripMenuItem.PerformClick()
            Assert.Equal(Saved, ALT(1).GEOMETRI.Längd)
        Finally
            File.Delete(StandardDataFilNamn)
            StandardDataFilNamn = OldStandard
            FileMemmory = OldMinne(0) : FileMemmoryFull = OldMinne(1) : FileMemmoryDate = OldMinne(2) : FileMemmory_Antal = OldAntal
            ALT(1).GEOMETRI.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
