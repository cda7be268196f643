''' <summary>
''' Data(5) gives six slots, 0 to 5, each filled with a default record at construction.
''' </summary>
Public Class FuktMemmory_Class
    Public Data(5) As FuktMemmoryData_Class
    Public Sub New()
        For i = 0 To 5
            Data(i) = New FuktMemmoryData_Class
        Next
    End Sub
End Class
