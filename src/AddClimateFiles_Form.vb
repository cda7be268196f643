' A Windows form that shows where climate folders live under MyProgramArea, closes on one button,
' creates a Sveby_Test_2015 folder under Klimat on another, and holds helpers that read a web
' response, start processes and save a downloaded file.
Imports System.IO
Imports System.Net

Public Class AddClimateFiles_Form
    Private Sub AddClimateFiles_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The label path is built the same way as the folder in Button3_Click, MyProgramArea plus
        ' \Klimat.
        Me.Dinplatspåklimat_Label.Text = "i ditt fall finns dessa directorys på plats :" & MyProgramArea & "\Klimat"

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim NewDirName As String = MyProgramArea & "\Klimat" & "\Sveby_Test_2015"

        If Directory.Exists(NewDirName) Then
            Exit Sub
        End If

        ' CreateDirectory also makes any missing parents, so a missing Klimat folder is created
        ' too.
        Directory.CreateDirectory(NewDirName)
    End Sub

    Sub GetFile()
        Dim strURL As String = "https://downloads.example/ao/EKUB_setup.exe"
        Dim myAppStartInfo As ProcessStartInfo
        Dim strFromHTML As String
        ' Both Using blocks dispose the stream and client even if reading throws; the whole
        ' response is held in memory as one string.
        Using myWebClient As New WebClient()
            Using readStream As New StreamReader(myWebClient.OpenRead(strURL))
                strFromHTML = readStream.ReadToEnd
            End Using
        End Using

        ' Process.Start returns without waiting for either program to finish.
        Process.Start("C:\path_to\myapp.exe")

        myAppStartInfo = New ProcessStartInfo
        myAppStartInfo.FileName = "C:\Program Files (x86)\VentSrv\ventrilo_srv.exe"
        myAppStartInfo.WorkingDirectory = "C:\Program Files (x86)\VentSrv"
        myAppStartInfo.Arguments = "<specify the command line arguments here if necessary>"
        Process.Start(myAppStartInfo)

    End Sub

    ''' <summary>
    ''' A malformed Url makes the Uri constructor throw UriFormatException before the scheme check.
    ''' </summary>
    Sub DownloadFile(ByVal Url As String, ByVal File As String)
        ' Only over https, whose certificate WebClient checks, so nobody on the way can swap the file.
        If New Uri(Url).Scheme <> Uri.UriSchemeHttps Then Throw New ArgumentException("Hämtar bara över https: " & Url)
        Using Client As New WebClient()
            Client.DownloadFile(New Uri(Url), File)
        End Using

    End Sub

End Class
