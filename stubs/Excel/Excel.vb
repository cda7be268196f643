' Stand-in for Microsoft.Office.Interop.Excel: Excel is a host program that can't be had here.
' Only the members E-KUB calls. A sheet keeps the cells written to it, and SaveAs writes them to the
' given path as tab-separated rows (row 1 first), so an export can be read back.
Imports System.Collections.Generic

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As New Sheets

        Public Sub Close(Optional SaveChanges As Object = Nothing)
        End Sub
    End Class

    ''' <summary>A new workbook's sheets: one, called "sheet1", found by name or by index 1.</summary>
    Public Class Sheets
        Private ReadOnly _first As New Worksheet With {.Name = "sheet1"}

        Default Public ReadOnly Property Item(index As Object) As Object
            Get
                If TypeOf index Is String Then
                    If String.Equals(CStr(index), _first.Name, StringComparison.OrdinalIgnoreCase) Then Return _first
                ElseIf CInt(index) = 1 Then
                    Return _first
                End If
                Throw New ArgumentException("No sheet " & index.ToString())
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Property Name As String
        Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Public ReadOnly Property Cells As Range

        Public Sub New()
            Cells = New Range(Me)
        End Sub

        Public ReadOnly Property Range(address As String) As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public Sub Activate()
        End Sub

        Public Sub SaveAs(path As String)
            Dim lastRow, lastCol As Integer
            For Each key In Values.Keys
                lastRow = Math.Max(lastRow, key.Item1)
                lastCol = Math.Max(lastCol, key.Item2)
            Next
            Dim lines As New List(Of String)
            For r As Integer = 1 To lastRow
                Dim cols(lastCol - 1) As String
                For c As Integer = 1 To lastCol
                    Dim value As Object = Nothing
                    If Values.TryGetValue(Tuple.Create(r, c), value) AndAlso value IsNot Nothing Then cols(c - 1) = value.ToString()
                Next
                lines.Add(String.Join(vbTab, cols))
            Next
            System.IO.File.WriteAllLines(path, lines)
        End Sub
    End Class

    ''' <summary>Cells(row, col) reads and writes the sheet's values; the formatting members only keep what is set.</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Public Property MergeCells As Object
        Public Property HorizontalAlignment As Object

        Friend Sub New(sheet As Worksheet)
            _sheet = sheet
        End Sub

        Default Public Property Item(row As Object, column As Object) As Object
            Get
                Dim value As Object = Nothing
                _sheet.Values.TryGetValue(Tuple.Create(CInt(row), CInt(column)), value)
                Return value
            End Get
            Set(value As Object)
                _sheet.Values(Tuple.Create(CInt(row), CInt(column))) = value
            End Set
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return Me
            End Get
        End Property

        Public Sub AutoFit()
        End Sub
    End Class

End Namespace
