''' <summary>
''' Stores Uvärde and Area and writes them as one tagged block onto GS.All, or reads them back from
''' GS.Part from a given position.
''' </summary>
Public Class Klimatskalvalue_class
    Public Version As String = "1.1"
    Public Uvärde As Double = 6
    Public Area As Double = 6
    Sub Zero()
        Uvärde = 0
        Area = 0
    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer


        ' Zero replaces the starting values of 6, so a field the file lacks ends up 0.
        Zero()
        While Index < GS.Nr And Index <= GS.Maxindex
            Dim StartIndex As Integer = Index
            If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version)
            If GS.Part(Index).Name = "Uvärde" Then Index = Load_Var_D(Index, Uvärde)
            If GS.Part(Index).Name = "Area" Then Index = Load_Var_D(Index, Area)

            If InStr(GS.Part(Index).Name, ":") > 0 Then
                If GS.Part(Index).Data = "START" Then Index += 1
                If GS.Part(Index).Data = "END" Then
                    Index += 1
                    Return Index
                End If
            End If
            If Index = StartIndex Then Index += 1
        End While
        ' Without an END marker the scan returns the position where it stopped.
        Return Index
    End Function

    Sub Savedata(Name As String)
        Try
            GS.BlockId += 1
            Dim Block As String = Name & ":" & GS.BlockId
            ' The block is appended to GS.All instead of returned, so it lands after whatever that
            ' text already holds.
            GS.All &= "<Block:" & Block & ">START</>" & vbCrLf

            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Var_D("Uvärde", Uvärde)
            GS.All &= Save_Var_D("Area", Area)

            GS.All &= "<Block:" & Block & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
