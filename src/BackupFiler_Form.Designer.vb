<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupFiler_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox_Files = New System.Windows.Forms.ListBox()
        Me.Label_Backuparea = New System.Windows.Forms.Label()
        Me.TextBox_Backuparea = New System.Windows.Forms.TextBox()
        Me.CheckBox_BackupOnTemparea = New System.Windows.Forms.CheckBox()
        Me.Label_MaxFiles = New System.Windows.Forms.Label()
        Me.TextBox_MaxFiles = New System.Windows.Forms.TextBox()
        Me.Button_SelectFromListAndLoad = New System.Windows.Forms.Button()
        Me.Button_DeleteFile = New System.Windows.Forms.Button()
        Me.Button_DeleteAllFile = New System.Windows.Forms.Button()
        Me.Label_Nofiles = New System.Windows.Forms.Label()
        Me.Button_AreaBrowser = New System.Windows.Forms.Button()
        Me.LocalFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button_Ok = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListBox_Files
        '
        Me.ListBox_Files.FormattingEnabled = True
        Me.ListBox_Files.Location = New System.Drawing.Point(30, 51)
        Me.ListBox_Files.Name = "ListBox_Files"
        Me.ListBox_Files.Size = New System.Drawing.Size(265, 381)
        Me.ListBox_Files.TabIndex = 0
        '
        'Label_Backuparea
        '
        Me.Label_Backuparea.AutoSize = True
        Me.Label_Backuparea.Location = New System.Drawing.Point(27, 9)
        Me.Label_Backuparea.Name = "Label_Backuparea"
        Me.Label_Backuparea.Size = New System.Drawing.Size(100, 13)
        Me.Label_Backuparea.TabIndex = 1
        Me.Label_Backuparea.Text = "Plats för backupfiler"
        '
        'TextBox_Backuparea
        '
        Me.TextBox_Backuparea.Location = New System.Drawing.Point(30, 25)
        Me.TextBox_Backuparea.Name = "TextBox_Backuparea"
        Me.TextBox_Backuparea.Size = New System.Drawing.Size(265, 20)
        Me.TextBox_Backuparea.TabIndex = 2
        '
        'CheckBox_BackupOnTemparea
        '
        Me.CheckBox_BackupOnTemparea.AutoSize = True
        Me.CheckBox_BackupOnTemparea.Checked = True
        Me.CheckBox_BackupOnTemparea.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_BackupOnTemparea.Location = New System.Drawing.Point(133, 5)
        Me.CheckBox_BackupOnTemparea.Name = "CheckBox_BackupOnTemparea"
        Me.CheckBox_BackupOnTemparea.Size = New System.Drawing.Size(162, 17)
        Me.CheckBox_BackupOnTemparea.TabIndex = 3
        Me.CheckBox_BackupOnTemparea.Text = "Lägg filerna på min temparea"
        Me.CheckBox_BackupOnTemparea.UseVisualStyleBackColor = True
        '
        'Label_MaxFiles
        '
        Me.Label_MaxFiles.AutoSize = True
        Me.Label_MaxFiles.Location = New System.Drawing.Point(400, 32)
        Me.Label_MaxFiles.Name = "Label_MaxFiles"
        Me.Label_MaxFiles.Size = New System.Drawing.Size(108, 13)
        Me.Label_MaxFiles.TabIndex = 4
        Me.Label_MaxFiles.Text = "Max antal backupfiler"
        '
        'TextBox_MaxFiles
        '
        Me.TextBox_MaxFiles.Location = New System.Drawing.Point(514, 29)
        Me.TextBox_MaxFiles.Name = "TextBox_MaxFiles"
        Me.TextBox_MaxFiles.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MaxFiles.TabIndex = 5
        '
        'Button_SelectFromListAndLoad
        '
        Me.Button_SelectFromListAndLoad.Location = New System.Drawing.Point(301, 51)
        Me.Button_SelectFromListAndLoad.Name = "Button_SelectFromListAndLoad"
        Me.Button_SelectFromListAndLoad.Size = New System.Drawing.Size(89, 24)
        Me.Button_SelectFromListAndLoad.TabIndex = 6
        Me.Button_SelectFromListAndLoad.Text = "Ladda fil"
        Me.Button_SelectFromListAndLoad.UseVisualStyleBackColor = True
        Me.Button_SelectFromListAndLoad.Visible = False
        '
        'Button_DeleteFile
        '
        Me.Button_DeleteFile.Location = New System.Drawing.Point(301, 81)
        Me.Button_DeleteFile.Name = "Button_DeleteFile"
        Me.Button_DeleteFile.Size = New System.Drawing.Size(89, 24)
        Me.Button_DeleteFile.TabIndex = 7
        Me.Button_DeleteFile.Text = "Ta bort"
        Me.Button_DeleteFile.UseVisualStyleBackColor = True
        Me.Button_DeleteFile.Visible = False
        '
        'Button_DeleteAllFile
        '
        Me.Button_DeleteAllFile.Location = New System.Drawing.Point(301, 408)
        Me.Button_DeleteAllFile.Name = "Button_DeleteAllFile"
        Me.Button_DeleteAllFile.Size = New System.Drawing.Size(89, 24)
        Me.Button_DeleteAllFile.TabIndex = 8
        Me.Button_DeleteAllFile.Text = "Ta bort alla"
        Me.Button_DeleteAllFile.UseVisualStyleBackColor = True
        Me.Button_DeleteAllFile.Visible = False
        '
        'Label_Nofiles
        '
        Me.Label_Nofiles.AutoSize = True
        Me.Label_Nofiles.BackColor = System.Drawing.Color.White
        Me.Label_Nofiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Nofiles.Location = New System.Drawing.Point(54, 81)
        Me.Label_Nofiles.Name = "Label_Nofiles"
        Me.Label_Nofiles.Size = New System.Drawing.Size(207, 24)
        Me.Label_Nofiles.TabIndex = 9
        Me.Label_Nofiles.Text = "Inga filer på denna area"
        Me.Label_Nofiles.Visible = False
        '
        'Button_AreaBrowser
        '
        Me.Button_AreaBrowser.Location = New System.Drawing.Point(301, 22)
        Me.Button_AreaBrowser.Name = "Button_AreaBrowser"
        Me.Button_AreaBrowser.Size = New System.Drawing.Size(89, 24)
        Me.Button_AreaBrowser.TabIndex = 10
        Me.Button_AreaBrowser.Text = "..."
        Me.Button_AreaBrowser.UseVisualStyleBackColor = True
        '
        'Button_Ok
        '
        Me.Button_Ok.Location = New System.Drawing.Point(419, 408)
        Me.Button_Ok.Name = "Button_Ok"
        Me.Button_Ok.Size = New System.Drawing.Size(89, 24)
        Me.Button_Ok.TabIndex = 11
        Me.Button_Ok.Text = "Ok"
        Me.Button_Ok.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Location = New System.Drawing.Point(514, 408)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(89, 24)
        Me.Button_Cancel.TabIndex = 12
        Me.Button_Cancel.Text = "Avbryt"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'BackupFiler_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 450)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_Ok)
        Me.Controls.Add(Me.Button_AreaBrowser)
        Me.Controls.Add(Me.Label_Nofiles)
        Me.Controls.Add(Me.Button_DeleteAllFile)
        Me.Controls.Add(Me.Button_DeleteFile)
        Me.Controls.Add(Me.Button_SelectFromListAndLoad)
        Me.Controls.Add(Me.TextBox_MaxFiles)
        Me.Controls.Add(Me.Label_MaxFiles)
        Me.Controls.Add(Me.CheckBox_BackupOnTemparea)
        Me.Controls.Add(Me.TextBox_Backuparea)
        Me.Controls.Add(Me.Label_Backuparea)
        Me.Controls.Add(Me.ListBox_Files)
        Me.Name = "BackupFiler_Form"
        Me.Text = "Backup filer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ListBox_Files As ListBox
    Friend WithEvents Label_Backuparea As Label
    Friend WithEvents TextBox_Backuparea As TextBox
    Friend WithEvents CheckBox_BackupOnTemparea As CheckBox
    Friend WithEvents Label_MaxFiles As Label
    Friend WithEvents TextBox_MaxFiles As TextBox
    Friend WithEvents Button_SelectFromListAndLoad As Button
    Friend WithEvents Button_DeleteFile As Button
    Friend WithEvents Button_DeleteAllFile As Button
    Friend WithEvents Label_Nofiles As Label
    Friend WithEvents Button_AreaBrowser As Button
    Friend WithEvents LocalFolderBrowserDialog As FolderBrowserDialog
    Friend WithEvents Button_Ok As Button
    Friend WithEvents Button_Cancel As Button
End Class
