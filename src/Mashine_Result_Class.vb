''' <summary>
''' Holds machine results as BränsleClass entries: totals for phases 1 to 3 in Face, totals for each
''' month in Månadvärden, and months for each phase in FaceMånadvärden. The constructor creates only
''' indexes 0 to 500 of the month arrays, so higher slots stay Nothing.
''' </summary>
Public Class Mashine_Result_Class
    Public Face(3) As BränsleClass
    Public Månadvärden(600) As BränsleClass
    Public FaceMånadvärden(3, 600) As BränsleClass


    Public Sub New()
        Dim FasIndex As Integer
        Dim mv As Integer

        For FasIndex = 1 To 3

            Face(FasIndex) = New BränsleClass
            For mv = 0 To 500
                FaceMånadvärden(FasIndex, mv) = New BränsleClass
            Next
        Next
        For mv = 0 To 500
            Månadvärden(mv) = New BränsleClass
        Next
    End Sub

    Public Function GetSavestring(ByVal MotherName As String)
        Dim Temp As String

        Temp = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign

        Return Temp

    End Function

    Public Sub CopyOf(ByVal Source As Mashine_Result_Class)
        Dim i As Integer
        Dim j As Integer
        For i = 1 To 3
            Face(i).CopyOf(Source.Face(i))
        Next

        ' Index 0 is not copied, so month 0 keeps its own values.
        For i = 1 To 500
            Månadvärden(i).CopyOf(Source.Månadvärden(i))
        Next

        For i = 1 To 3
            For j = 1 To 500
                FaceMånadvärden(i, j).CopyOf(Source.FaceMånadvärden(i, j))
            Next
        Next
    End Sub
End Class
