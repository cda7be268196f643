''' <summary>
''' Wraps one Ventvalue_class record and saves it into GS.All, or reloads it from GS.Part, as a
''' block nested inside its own.
''' </summary>
Public Class Vent_Class
    Public Version As String = "1.1"
    Public Data As Ventvalue_class

    Sub Zero()
        Data.Zero()

    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer

        If Not (GS.Part Is Nothing) Then
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex
                Dim StartIndex As Integer = Index
                If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version)
                ' The record's load returns the index after its END marker, which becomes this
                ' scan's position.
                If GS.Part(Index).Name = "Data" Then Index = Data.LoadFormFileString(Block, Index)

                If InStr(GS.Part(Index).Name, ":") > 0 Then
                    If GS.Part(Index).Data = "START" Then Index += 1
                    If GS.Part(Index).Data = "END" Then
                        Index += 1
                        Return Index
                    End If
                End If
                If Index = StartIndex Then Index += 1
            End While

        End If
        Return Nothing
    End Function

    Sub Savedata(Name As String)
        Try
            GS.BlockId += 1
            Dim Block As String = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & Block & ">START</>" & vbCrLf

            GS.All &= Save_Var_S("Version", Version)
            ' The record appends its block to GS.All itself, so this call must sit between the
            ' outer START and END appends for the nesting to hold.
            Data.Savedata("Data")

            GS.All &= "<Block:" & Block & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
