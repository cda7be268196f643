' Opens a Word document through late-bound COM automation, writes three bold strings at its start,
' makes a new PrintDialog's printer the Windows default, then quits Word without saving.
Partial Public Class Rapport_Form
    Inherits System.Windows.Forms.Form


    Private Sub PrintWordDocument(ByVal strFilePath As String)
        ' Creates an instance of Word.

        Dim objWordApp As Object = Nothing
        Dim objWordDocuments As Object = Nothing
        Dim objWordDocument As Object = Nothing
        Dim printdialog1 As Windows.Forms.PrintDialog
        Dim WSHNetwork As Object

        objWordApp = CreateObject("Word.Application")
        objWordDocuments = objWordApp.Documents
        objWordDocument = objWordDocuments.Open(strFilePath)

        With objWordDocument
            ' Each insert starts where the previous string ends, so offsets 0, 3 and 6 give
            ' AAABBBCCC, and Range(0, 9) spans exactly those nine characters.
            .Range(0, 0).InsertAfter("AAA")
            .Range(3, 3).InsertAfter("BBB")
            .Range(6, 6).InsertAfter("CCC")
            .Range(0, 9).Font.Bold = True

        End With

        objWordDocument = Nothing
        objWordDocuments = Nothing
        System.GC.Collect()

        ' Creates a PrintDialog object and sets its printer as the default printer.
        On Error GoTo 0

        printdialog1 = New Windows.Forms.PrintDialog()

        WSHNetwork = CreateObject("WScript.Network")
        WSHNetwork.SetDefaultPrinter(printdialog1.PrinterSettings.PrinterName)

        If objWordApp IsNot Nothing Then
            ' False tells Word to discard changes, so the inserted text is never saved to the
            ' file.
            objWordApp.Quit(False)
            objWordApp = Nothing
        End If

    End Sub

End Class
