Public Class AboutTests
    ''' <summary>Om E-KUB: the main window's menu item opens AboutForm showing the program's version text
    ''' AboutVersion (ModuleMain: MajorVersion, MinorVersion, ThisVersion, CreationDate), under the heading
    ''' it builds from the main window's version box.</summary>
    <Fact>
    Sub OmEKUB_ShowsTheProgramsVersion()
        TestSupport.Start()
        Dim Huvud = Global.TELRONIA.My.MyProject.Forms.EKUB_Start_Form
        Dim Om = Global.TELRONIA.My.MyProject.Forms.AboutForm
        ' The main window is not shown (its Load runs Init again); its version box gets what
        ' EKUB_SELECT_START_Form's start buttons put there, the text of their OM_Button: AboutVersion.
        Huvud.ToolStripTextBox2.Text = AboutVersion
        Huvud.Om_EKUB_ToolStripMenuItem.PerformClick()
        Try
            Assert.True(Om.Visible)
            Assert.StartsWith(MajorVersion & " Version " & MinorVersion & "." & ThisVersion, Om.Label1.Text)
            Assert.EndsWith(CreationDate, Om.Label1.Text)
            Assert.Equal("E-KUB " & AboutVersion, Om.Label2.Text)
        Finally
            Om.Close()
        End Try
    End Sub
End Class
