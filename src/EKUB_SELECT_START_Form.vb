''' <summary>
''' Startup chooser form that lets the user continue, reopen the latest remembered project, open the
''' standard data file, pick a .kub file, quit, or move the settings INI aside. Loading reads the
''' settings, then enables the reopen button only when the first file-memory entry still exists on
''' disk. Every button that loads a project sets ALT(1).FileName before calling readdata, shows
''' EKUB_Start_Form, then closes this form. Quitting and a successful INI move end the whole program
''' with End.
''' </summary>
Public Class EKUB_SELECT_START_Form
    Private Sub EKUB_SELECT_START_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OM_Button.Text = AboutVersion
        ' The label is visible only when CheckVersion returns True.
        NewVersionLabel.Visible = CheckVersion(MajorVersion, MinorVersion, ThisVersion, NewVersionLabel.Text)
        ClearIni_Button.Visible = IO.File.Exists(My_E_KUB_TempArea & "\EKUB.INI")
        ' LoadIni is called before FileMemmory_Antal and FileMemmoryFull are read below.
        LoadIni()
        If FileMemmory_Antal > 0 Then
            ' Only entry 1 is checked. If its file is gone, the button stays disabled but still
            ' names the file, with " saknas!" appended.
            If IO.File.Exists(FileMemmoryFull(1)) Then
                Dublic_Button.Enabled = True
                Dublic_Button.Text = "Starta med det senaste projektet" & vbCr & "Projektfil:" & FileMemmory(1)
            Else
                Dublic_Button.Enabled = False
                Dublic_Button.Text = "Starta med det senaste projektet" & vbCr & "Projektfil:" & FileMemmory(1) & " saknas!"
            End If
        Else
            Dublic_Button.Enabled = False
            Dublic_Button.Text = "Starta med det senaste projektet" & vbCr & "Ingen projektfil är lagrad i filminnet!"
        End If
    End Sub

    Private Sub Contin_Button_Click(sender As Object, e As EventArgs) Handles Contin_Button.Click
        EKUB_Start_Form.Show()
        Me.Close()
    End Sub

    Private Sub Dublic_Button_Click(sender As Object, e As EventArgs) Handles Dublic_Button.Click
        ' The picture box is shown instead of the chart while the file loads. They are swapped
        ' back only after DoEvents has let the start form repaint.
        EKUB_Start_Form.PictureBox_Auction.Visible = True
        EKUB_Start_Form.Chart1.Visible = False
        EKUB_Start_Form.Show()
        EKUB_Start_Form.ToolStripTextBox2.Text = OM_Button.Text
        ' The file name must be set before readdata, which is called with no arguments.
        ALT(1).FileName = FileMemmoryFull(1)
        readdata()
        EKUB_Start_Form.ShowFileMemory("File")
        My.Application.DoEvents()
        EKUB_Start_Form.PictureBox_Auction.Visible = False
        EKUB_Start_Form.Chart1.Visible = True
        Me.Close()
    End Sub

    Private Sub New_Button_Click(sender As Object, e As EventArgs) Handles New_Button.Click

        EKUB_Start_Form.Show()
        EKUB_Start_Form.ToolStripTextBox2.Text = OM_Button.Text

        ' When the standard data file is absent, nothing is read and the start form is labelled
        ' "Nytt projekt".
        If IO.File.Exists(StandardDataFilNamn) Then
            ALT(1).FileName = StandardDataFilNamn
            readdata()
            EKUB_Start_Form.FileComunication = StandardDataFilNamn
            EKUB_Start_Form.ShowFileMemory(StandardDataFilNamn)
        Else
            EKUB_Start_Form.FileComunication = "Nytt projekt"
            EKUB_Start_Form.ShowFileMemory("Nytt projekt")
        End If
        Me.Close()
    End Sub

    Private Sub Select_Button_Click(sender As Object, e As EventArgs) Handles Select_Button.Click
        Dim OpenFileDialog1 As New OpenFileDialog()

        OpenFileDialog1.Title = "Open File Dialog"
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Filter = "E-KUB files (*.kub)|*.kub|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        ' On cancel the dialog is disposed and this form stays open, so the user can choose again.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            EKUB_Start_Form.Show()
            EKUB_Start_Form.ToolStripTextBox2.Text = OM_Button.Text
            ALT(1).FileName = OpenFileDialog1.FileName
            readdata()
            ' The chosen path is passed to DealFileMemmory with the "Select file" tag.
            DealFileMemmory(ALT(1).FileName, "Select file")
        Else
            OpenFileDialog1.Dispose()
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        My.Application.DoEvents()
        Me.Close()
    End Sub

    ''' <summary>
    ''' End stops the program at once without raising form closing events.
    ''' </summary>
    Private Sub End_Button_Click(sender As Object, e As EventArgs) Handles End_Button.Click
        End
    End Sub

    Private Sub ClearIni_Button_Click(sender As Object, e As EventArgs) Handles ClearIni_Button.Click
        Dim EKUB_INI_E_KUB_TempArea As String = My_E_KUB_TempArea & "\EKUB.INI"
        If IO.File.Exists(EKUB_INI_E_KUB_TempArea) Then

            Dim Dator_Name = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' If the move fails, the error is shown to the user and the form stays open.
            Try
                Dim newFile = Dator_Name & "\EKUB.INI"
                Dim iFile As Integer = 0
                ' For example, if EKUB.INI and EKUB_1.INI already exist in Documents, the loop
                ' stops at EKUB_2.INI, so no file is overwritten.
                Do While IO.File.Exists(newFile)
                    iFile += 1
                    newFile = Dator_Name & "\EKUB_" & iFile & ".INI"
                Loop
                ' Once the move succeeds, the program ends immediately.
                IO.File.Move(EKUB_INI_E_KUB_TempArea, newFile)
                End
            Catch Exc As Exception
                MsgBox("Inställningsfilen kunde inte flyttas:" & vbCr & Exc.Message)
            End Try
        End If
    End Sub
End Class
