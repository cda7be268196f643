''' <summary>
''' Ends every running process with one fixed name, waits for each to exit, then deletes two
''' registry trees under the current user and renames a fixed install folder, reporting the rename
''' result in a message box.
''' </summary>
Public Class KillBackGrounds
    Private Sub KillBackGrounds_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub KillExcelProcess()
        Dim instances As Process() = Process.GetProcesses
        For Each instance As Process In instances
            ' UCase makes the name match case-insensitive, and WaitForExit holds the loop until
            ' each process has ended.
            If UCase(instance.ProcessName) = "BV2" Then
                instance.Kill()
                instance.WaitForExit()
            End If
        Next


        ' Passing False means a missing key raises no exception.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\IXRERIA Energy Management AB", False)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\BV2", False)
        ' A failed rename, for example when the folder is absent, shows the full exception text
        ' instead of stopping.
        Try
            My.Computer.FileSystem.RenameDirectory("c:\Program Files (x86)\BV2", "BV2_old")
            MsgBox("Renamed installations folder to BV2_old")
        Catch ex As Exception
            MsgBox("Did not renamed installations folder " + vbCrLf + ex.ToString)
        End Try

    End Sub
End Class
