''' <summary>
''' Main menu form: most buttons open another form through its default instance, and a few run
''' shared routines for initialising, recalculating, saving and loading a project. The current
''' project path is kept in ALT(1).FileName. Load, Save As and Load Standard set that path before
''' calling readdata or SaveProject, and the Load and Save As dialogs also start from it. The save
''' and load handlers show PictureBox_Auction while they work and hide it when done.
''' </summary>
Public Class EKUB_Form

    Private Sub Geometri_Click(sender As Object, e As EventArgs) Handles Geometri_Button.Click

        Geometri_Form.Show()

    End Sub

    Private Sub MashinePark_Button_Click(sender As Object, e As EventArgs) Handles MashinePark_Button.Click

        MashinePark_Form.Show()

    End Sub

    Private Sub Climate_Button_Click(sender As Object, e As EventArgs) Handles Climate_Button.Click

        Climate_Form.Show()

    End Sub

    Private Sub Energy_Button_Click(sender As Object, e As EventArgs) Handles Energy_Button.Click

    End Sub

    Private Sub Schedule_Button_Click(sender As Object, e As EventArgs) Handles Schedule_Button.Click

        Schedule_Form.Show()

    End Sub

    ''' <summary>
    ''' Load fires before the form is first shown, so Init has run before any button on this menu
    ''' can be clicked.
    ''' </summary>
    Private Sub EKUB_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This statement makes sure that the instance values within main modules are initiated

        Init()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        UVal_2_Form2.Show()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Each click builds a new Ventilation_Class and Energy_Class pair and passes the energy
        ' object to TestRef. Neither object is kept after the handler returns.
        Dim Vref As New Ventilation_Class
        Dim Eref As New Energy_Class

        Vref.TestRef(Eref)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        RF_NIVÅ_Form.Show()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        HVAC_Form.Show()

    End Sub

    Private Sub SaveClimate_Button_Click(sender As Object, e As EventArgs) Handles SaveClimate_Button.Click

        CLIMATE.toFile()

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
    End Sub

    ''' <summary>
    ''' The handler's name does not match its control: it serves eNERGIFÖRBRUKNING, while Button9 is
    ''' wired to Button9_Click_1 further down.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles eNERGIFÖRBRUKNING.Click

        Effekt_Form.Show()

    End Sub

    Private Sub LäckageButton_Click(sender As Object, e As EventArgs) Handles LäckageButton.Click
        Läckage_Form.Show()
    End Sub


    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        ' calc_all runs on the UI thread, so the menu does not respond until it returns.
        calc_all()

    End Sub

    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click

        FuktNivåer_Form.Show()

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Button11 opens the same form as Button5, and LäckageAreor_Button opens the same form as
        ' LäckageButton.
        RF_NIVÅ_Form.Show()
    End Sub

    Private Sub LäckageAreor_Button_Click(sender As Object, e As EventArgs) Handles LäckageAreor_Button.Click

        Läckage_Form.Show()

    End Sub

    Private Sub Ventilation_Button_Click(sender As Object, e As EventArgs) Handles Ventilation_Button.Click

        CalcVentilation_Form.Show()

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        Check_Form.Show()

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        FörlusterTotalt_Form.Show()

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        Förluster_Form.Show()

    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click

        Rapport_Form.Show()

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        Info_Form2.Show()

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click

        ' DoEvents lets the picture be painted before SaveProject blocks the UI thread. Without
        ' it, the picture would only show after saving had finished.
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()
        ' This passes False where Save As passes True, and it leaves ALT(1).FileName unchanged.
        SaveProject(False, False, "")
        PictureBox_Auction.Visible = False
        My.Application.DoEvents()

    End Sub

    Private Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click

        PictureBox_Auction.Visible = True
        My.Application.DoEvents()

        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.Title = "Open File Dialog"
        ' The dialog starts from the last project path, and RestoreDirectory puts the process
        ' working directory back after the dialog closes.
        openFileDialog1.InitialDirectory = ALT(1).FileName
        openFileDialog1.Filter = "E-KUB files (*.E-KUB)|*.E-KUB|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        ' readdata takes no arguments, so the chosen file reaches it only through ALT(1).FileName,
        ' which must be set first. Cancelling changes neither the path nor the loaded data.
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ALT(1).FileName = openFileDialog1.FileName
            readdata()

        End If
        openFileDialog1.Dispose()

        PictureBox_Auction.Visible = False
        My.Application.DoEvents()

    End Sub

    Private Sub Button_SaveAs_Click(sender As Object, e As EventArgs) Handles Button_SaveAs.Click

        ' The dialog is created before the busy picture is shown and is disposed once the dialog
        ' closes.
        Dim saveFileDialog1 As New SaveFileDialog()
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()
        saveFileDialog1.Title = "Open File Dialog"
        saveFileDialog1.InitialDirectory = ALT(1).FileName
        saveFileDialog1.Filter = "E-KUB files (*.E-KUB)|*.E-KUB|All files (*.*)|*.*"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.RestoreDirectory = True

        ' The chosen path is stored before SaveProject(True, ...) runs, and it stays as the
        ' starting point for later Load and Save As dialogs.
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            ALT(1).FileName = saveFileDialog1.FileName
            SaveProject(True, False, "")

        End If
        saveFileDialog1.Dispose()
        PictureBox_Auction.Visible = False
        My.Application.DoEvents()

    End Sub

    Private Sub Button_Settings_Click(sender As Object, e As EventArgs) Handles Button_Settings.Click

        SettingsForm.Show()

    End Sub

    Private Sub Button_LoadStd_Click(sender As Object, e As EventArgs) Handles Button_LoadStd.Click
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()

        ' The standard data file becomes the current project path, so later dialogs start from it.
        ALT(1).FileName = StandardDataFilNamn
        readdata()

        PictureBox_Auction.Visible = False
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' End stops the process at once: form closing events do not run and nothing is saved first.
    ''' </summary>
    Private Sub Button_End_Click(sender As Object, e As EventArgs) Handles Button_End.Click
        End
    End Sub
End Class
