''' <summary>
''' Lets the user choose a folder for .E-KUB backup files, lists the files found there with the
''' newest first, and offers to load one, delete one, or delete them all. The TextChanged handler of
''' the folder box is the hub. The checkbox, the browse button and both delete actions lead back to
''' it, and it rebuilds the list, FilePathsList and AntalFiler. FilePathsList is filled in the same
''' order as the list box, so a selected index maps directly to a file name. The shared settings
''' BackupOnTemparea, Backuparea and Backuparea_MaxFiles are read on load and written back only by
''' OK.
''' </summary>
Public Class BackupFiler_Form
    ''' <summary>
    ''' Number of .E-KUB files in the current folder, or zero when the folder does not exist; it
    ''' drives the visibility of the delete-all button and the count in its confirmation.
    ''' </summary>
    Public AntalFiler As Integer
    Public Ready As Boolean = False
    ''' <summary>
    ''' Holds bare file names, without the folder, at the same index as their list box entries;
    ''' slots past the current count keep names from earlier listings.
    ''' </summary>
    Public FilePathsList(999) As String
    Private Sub BackupFiler_Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        CheckBox_BackupOnTemparea.Checked = BackupOnTemparea
        ' When the temp area is used, the text is left to the checkbox's CheckedChanged handler,
        ' which runs if the assignment above changes the check state.
        If Not BackupOnTemparea Then TextBox_Backuparea.Text = Backuparea
        TextBox_MaxFiles.Text = Backuparea_MaxFiles
        If AntalFiler > 0 Then Button_DeleteAllFile.Visible = True
    End Sub
    Private Sub TextBox_Backuparea_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Backuparea.TextChanged
        Dim Area As String = TextBox_Backuparea.Text
        ' The checkbox follows the text: the temp area path checks it and any other path unchecks
        ' it. Checking it writes the same path back, which raises no further TextChanged.
        CheckBox_BackupOnTemparea.Checked = Area = My_E_KUB_TempArea
        Button_DeleteAllFile.Visible = False
        ListBox_Files.Items.Clear()
        If IO.Directory.Exists(Area) Then
            Label_Nofiles.Text = "Inga filer på denna area"
            ' Sorted oldest first by last write time; the loop below walks the files reversed, so
            ' a Tuesday file is listed above a Monday file.
            Dim Filer = (New IO.DirectoryInfo(Area).GetFiles("*.E-KUB")).OrderBy(Function(f) f.LastWriteTime)
            AntalFiler = Filer.Count
            Dim i As Integer = 0
            If AntalFiler = 0 Then
                Label_Nofiles.Visible = True
            Else
                Label_Nofiles.Visible = False
                Button_DeleteAllFile.Visible = True
                Dim Tal As Integer = 0
                For Each Fil As IO.FileInfo In Filer.Reverse
                    ' The displayed text carries the timestamp, so only FilePathsList holds the
                    ' bare name needed to build a path.
                    Dim FilName As String = Fil.Name & " - " & CStr(Fil.LastWriteTime)
                    FilePathsList(Tal) = Fil.Name
                    ListBox_Files.Items.Add(FilName)
                    Tal += 1
                Next
            End If
        Else
            Label_Nofiles.Text = "Ingen existerande area"
            Label_Nofiles.Visible = True
            AntalFiler = 0
        End If
        My.Application.DoEvents()
        If AntalFiler > 0 Then Button_DeleteAllFile.Visible = True
    End Sub
    Private Sub CheckBox_BackupOnTemparea_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BackupOnTemparea.CheckedChanged
        If CheckBox_BackupOnTemparea.Checked Then
            TextBox_Backuparea.Text = My_E_KUB_TempArea
        End If
    End Sub
    Private Sub Button_AreaBrowser_Click(sender As Object, e As EventArgs) Handles Button_AreaBrowser.Click
        If LocalFolderBrowserDialog.ShowDialog(Me) = DialogResult.OK Then
            TextBox_Backuparea.Text = LocalFolderBrowserDialog.SelectedPath
        End If
    End Sub
    Private Sub ListBox_Files_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_Files.SelectedIndexChanged
        If ListBox_Files.SelectedIndex < 0 Then
            Button_SelectFromListAndLoad.Visible = False
            Button_DeleteFile.Visible = False
            Exit Sub
        End If
        ' The path is rebuilt from the current folder text and the stored name, and the buttons
        ' appear only if that file still exists on disk.
        Dim FilNamn As String = FilePathsList(ListBox_Files.SelectedIndex)
        Dim Filspec As String = TextBox_Backuparea.Text & "\" & FilNamn
        Button_SelectFromListAndLoad.Visible = False
        Button_DeleteFile.Visible = False
        If IO.File.Exists(Filspec) Then
            Button_SelectFromListAndLoad.Visible = True
            Button_DeleteFile.Visible = True
        End If
    End Sub
    Private Sub Button_Ok_Click(sender As Object, e As EventArgs) Handles Button_Ok.Click
        BackupOnTemparea = CheckBox_BackupOnTemparea.Checked
        Backuparea = TextBox_Backuparea.Text
        ' Val reads the leading number and gives 0 for text that does not start with one, so
        ' "12abc" becomes 12 and "abc" becomes 0.
        Backuparea_MaxFiles = CInt(Val(TextBox_MaxFiles.Text))
        Me.Close()
    End Sub
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub
    Private Sub Button_SelectFromListAndLoad_Click(sender As Object, e As EventArgs) Handles Button_SelectFromListAndLoad.Click
        Dim FilNamn As String = FilePathsList(ListBox_Files.SelectedIndex)
        Dim Filspec As String = TextBox_Backuparea.Text & "\" & FilNamn
        Dim Svar As Integer = MsgBox("Är du säker på att ladda ner fil:" & ListBox_Files.SelectedItem & vbNewLine & "Area:" & TextBox_Backuparea.Text, MsgBoxStyle.YesNo, "Öppna fil!")
        Select Case Svar
            Case vbYes
                ' The chosen path is set on ALT(1).FileName before readdata runs; afterwards both
                ' this form and SettingsForm are closed.
                ALT(1).FileName = Filspec
                readdata()
                Me.Close()
                SettingsForm.Close()
        End Select
    End Sub
    Private Sub Button_DeleteFile_Click(sender As Object, e As EventArgs) Handles Button_DeleteFile.Click
        Dim FilNamn As String = FilePathsList(ListBox_Files.SelectedIndex)
        Dim Filspec As String = TextBox_Backuparea.Text & "\" & FilNamn
        Dim Svar As Integer = MsgBox("Är du säker på att ta bort fil:" & ListBox_Files.SelectedItem & vbNewLine & "Area:" & TextBox_Backuparea.Text, MsgBoxStyle.YesNo, "Ta bort en fil!")
        Select Case Svar
            Case vbYes
                My.Computer.FileSystem.DeleteFile(Filspec)
                Button_SelectFromListAndLoad.Visible = False
                Button_DeleteFile.Visible = False
                ' The handler is called directly because the folder text has not changed, so no
                ' TextChanged event would refresh the list.
                TextBox_Backuparea_TextChanged(sender, e)
        End Select
    End Sub
    Private Sub Button_DeleteAllFile_Click(sender As Object, e As EventArgs) Handles Button_DeleteAllFile.Click
        Dim Area As String = TextBox_Backuparea.Text
        Dim Svar As Integer = MsgBox("Är du säker på att ta bort alla E-KUB filer ( " & AntalFiler & " st) på " & vbNewLine & "Area:" & Area, MsgBoxStyle.YesNo, "Rensa alla filer!")
        Select Case Svar
            Case vbYes
                ' Files are matched on disk by pattern rather than taken from the list, so any
                ' .E-KUB file present at this moment is deleted.
                Dim files As String() = IO.Directory.GetFiles(Area, "*.E-KUB")
                For Each FilSpec As String In files
                    My.Computer.FileSystem.DeleteFile(FilSpec)
                Next
                TextBox_Backuparea_TextChanged(sender, e)
        End Select
    End Sub
End Class
