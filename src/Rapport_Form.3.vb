Partial Public Class Rapport_Form
    Inherits System.Windows.Forms.Form


    Private Sub PrintWordDocument(ByVal strFilePath As String)
        ' Creates an instance of Word.

        Dim objWordApp As Object = Nothing
        Dim objWordDocuments As Object = Nothing
        Dim objWordDocument As Object = Nothing
        Dim printdialog1 As Windows.Forms.PrintDialog
        Dim WSHNetwork As Object

        ' Late binding needs no Word interop reference; members on these Object variables resolve
        ' at run time.
        objWordApp = CreateObject("Word.Application")

        With objWordDocument
            .Range("A1").Value = "AAA"
            .Range("B1").Value = "BBB"
            .Range("C1").Value = "CCC"
            .Range("A1:C1").Font.Bold = True

        End With

        objWordDocument = Nothing
        objWordDocuments = Nothing
        System.GC.Collect()

        ' Creates a PrintDialog object and sets its printer as the default printer.
        On Error Resume Next
        objWordApp = Nothing

        printdialog1 = New Windows.Forms.PrintDialog()

        ' SetDefaultPrinter changes the Windows default printer for the user, so other programs
        ' see the change too.
        WSHNetwork = CreateObject("WScript.Network")
        WSHNetwork.SetDefaultPrinter(printdialog1.PrinterSettings.PrinterName)

        If objWordApp = -1 Then
            objWordApp.Close()
            objWordApp = Nothing
        End If

    End Sub

End Class
