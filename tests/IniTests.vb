''' <summary>
''' Checks that closing the main window writes the recent-project list and two settings to EKUB.INI,
''' and that LoadIni restores them. The test snapshots the INI text, the file-memory arrays, their
''' count and both flags, then scrambles them after the close. Only LoadIni can then bring the
''' values back, and Finally puts everything back.
''' </summary>
Public Class IniTests
    ''' <summary>Closing the main window (job 23): FormClosed writes EKUB.INI, and LoadIni at the next start
    ''' brings back the last project, which the next main window lists first, and keeps MultiBackup and
    ''' StandardDataFilNamn_WriteOverIfPossible True.</summary>
    <Fact>
    Sub ClosingTheMainWindow_KeepsTheLastProjectAndTheSettings()
        TestSupport.Start()
        Dim Ini As String = My_E_KUB_TempArea & "\EKUB.INI"
        ' Nothing here means no INI existed, so Finally deletes the file the close wrote instead
        ' of rewriting it.
        Dim OldIni As String = If(File.Exists(Ini), File.ReadAllText(Ini), Nothing)
        ' The arrays are cloned because slot 1 is overwritten in place later.
        Dim OldMinne = {FileMemmory.Clone(), FileMemmoryFull.Clone(), FileMemmoryDate.Clone()}
        Dim OldAntal As Integer = FileMemmory_Antal, OldMulti As Boolean = MultiBackup, OldWriteOver As Boolean = StandardDataFilNamn_WriteOverIfPossible
        Dim Fil As String = Path.Combine(Path.GetTempPath(), "IniTests.kub")
        Try
            Dim Form = Global.TELRONIA.My.MyProject.Forms.EKUB_Start_Form
            Form.Show()
            ALT(1).FileName = Fil
            SaveProject(False)
            ' What Hämta projekt does with the file its dialog returns.
            DealFileMemmory(Fil, "Select file")
            Dim Senaste As String = FileMemmory(1)
            MultiBackup = True
            StandardDataFilNamn_WriteOverIfPossible = True
            Form.Close()

            ' With slot 1 and the count wiped, the next assertions pass only if LoadIni reads them
            ' from the file Close wrote.
            FileMemmory(1) = "non" : FileMemmoryFull(1) = "non" : FileMemmory_Antal = 0
            MultiBackup = False : StandardDataFilNamn_WriteOverIfPossible = False
            LoadIni()
            Assert.Equal({Fil, Senaste}, {FileMemmoryFull(1), FileMemmory(1)})
            Assert.Equal({True, True}, {MultiBackup, StandardDataFilNamn_WriteOverIfPossible})
            Dim Nästa = Global.TELRONIA.My.MyProject.Forms.EKUB_Start_Form
            Nästa.Show()
            ' A different instance proves the menu text below comes from the reloaded memory.
            Assert.NotSame(Form, Nästa)
            Assert.Equal(Senaste, Nästa.ToolStripMenuItem5.Text)
        Finally
            FileMemmory = OldMinne(0) : FileMemmoryFull = OldMinne(1) : FileMemmoryDate = OldMinne(2)
            FileMemmory_Antal = OldAntal : MultiBackup = OldMulti : StandardDataFilNamn_WriteOverIfPossible = OldWriteOver
            If OldIni Is Nothing Then File.Delete(Ini) Else File.WriteAllText(Ini, OldIni)
            File.Delete(Fil)
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
