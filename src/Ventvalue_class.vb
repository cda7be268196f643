''' <summary>
''' Holds Volym and Oms and serializes them as one tagged block: Savedata appends it to GS.All, and
''' LoadFormFileString reads it from GS.Part and returns the index after its END marker.
''' </summary>
Public Class Ventvalue_class
    Public Version As String = "1.1"
    Public Volym As Double = 6
    Public Oms As Double = 6
    Sub Zero()
        Volym = 0
        Oms = 0
    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer

        If Not (GS.Part Is Nothing) Then
            ' Clearing first replaces the starting values of 6 with 0, so a field missing from the
            ' file ends up 0.
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex
                Dim StartIndex As Integer = Index
                If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version)
                If GS.Part(Index).Name = "Volym" Then Index = Load_Var_D(Index, Volym)
                If GS.Part(Index).Name = "Oms" Then Index = Load_Var_D(Index, Oms)
                If InStr(GS.Part(Index).Name, ":") > 0 Then
                    If GS.Part(Index).Data = "START" Then Index += 1
                    If GS.Part(Index).Data = "END" Then
                        Index += 1
                        Return Index
                    End If
                End If
                ' A part that nothing above read is stepped over.
                If Index = StartIndex Then Index += 1
            End While

        End If
        ' Reached only when GS.Part is Nothing or the parts run out before END, giving 0 as the
        ' Integer result.
        Return Nothing
    End Function

    Sub Savedata(Name As String)
        Try
            GS.BlockId += 1
            ' With BlockId at 4 before the call, the block is tagged Name:5.
            Dim Block As String = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & Block & ">START</>" & vbCrLf

            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Var_D("Volym", Volym)
            GS.All &= Save_Var_D("Oms", Oms)
            GS.All &= "<Block:" & Block & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
