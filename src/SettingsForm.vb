''' <summary>
''' Button1 opens BackupFiler_Form modelessly, leaving this form open and usable.
''' </summary>
Public Class SettingsForm

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BackupFiler_Form.Show()
    End Sub

End Class
