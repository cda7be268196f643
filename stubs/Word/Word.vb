' Stand-in for Word ("Word.Application"): Word is a host program that can't be had here. E-KUB reaches it
' late bound with CreateObject("Word.Application"), which Mono's runtime answers with the class below by its
' ProgId. Only the members E-KUB calls. The document keeps the text and pictures typed into it, and SaveAs
' writes them to the given path as plain text, one line a paragraph, a picture as its file name.
Imports System.Collections.Generic

Namespace Global.Microsoft.Office.Interop.Word

    <System.Runtime.InteropServices.ProgId("Word.Application")>
    Public Class Application
        Public ReadOnly Property Documents As New Documents(Me)
        Public Property Selection As Selection

        Public Sub Quit()
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly _app As Application

        Friend Sub New(app As Application)
            _app = app
        End Sub

        ''' <summary>A new empty document; the insertion point (Selection) moves into it.</summary>
        Public Function Add() As Document
            Dim doc As New Document
            _app.Selection = New Selection(doc)
            Return doc
        End Function
    End Class

    Public Class Document
        Friend ReadOnly Lines As New List(Of String) From {""}

        Public Sub SaveAs(FileName As Object, FileFormat As Object)
            System.IO.File.WriteAllLines(CStr(FileName), Lines)
        End Sub

        Public Sub Close(SaveChanges As Object)
        End Sub
    End Class

    ''' <summary>Typing goes at the end of the document: text and pictures into the last paragraph, TypeParagraph starts a new one.</summary>
    Public Class Selection
        Private ReadOnly _doc As Document
        Public ReadOnly Property InlineShapes As InlineShapes

        Friend Sub New(doc As Document)
            _doc = doc
            InlineShapes = New InlineShapes(Me)
        End Sub

        Public Sub TypeText(Text As String)
            _doc.Lines(_doc.Lines.Count - 1) &= Text
        End Sub

        Public Sub TypeParagraph()
            _doc.Lines.Add("")
        End Sub
    End Class

    Public Class InlineShapes
        Private ReadOnly _selection As Selection

        Friend Sub New(selection As Selection)
            _selection = selection
        End Sub

        Public Sub AddPicture(FileName As String)
            _selection.TypeText(FileName)
        End Sub
    End Class

End Namespace
