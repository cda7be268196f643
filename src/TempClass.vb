''' <summary>
''' Holds thirteen Temp_Value_Class records, each with Delta_T_Mark and Delta_T_Luft, and converts
''' them to and from nested tagged blocks using the shared GS state. Saving returns text made of the
''' outer START marker, the version, every record's block, then the outer END marker. Loading walks
''' GS.Part from the index given, delegates each "Data(i)" part to its record, and hands back the
''' index after the outer END.
''' </summary>
Public Class Temp_Class
    Public Version As String = "1.1"
    Public Data(12) As Temp_Value_Class
    Sub Zero()

        For i As Integer = 0 To 12
            Data(i).Zero()
        Next

    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer
        Dim Variable As String
        If Not (GS.Part Is Nothing) Then
            ' Zero, like the Data(i) loads below, needs every Data slot to hold an instance.
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex
                Dim StartIndex As Integer = Index
                If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version)
                For i As Integer = 0 To 12
                    Variable = "Data(" & i & ")"
                    If GS.Part(Index).Name = Variable Then Index = Data(i).LoadFormFileString(Block, Index)
                Next

                If InStr(GS.Part(Index).Name, ":") > 0 Then
                    If GS.Part(Index).Data = "START" Then Index += 1
                    If GS.Part(Index).Data = "END" Then
                        Index += 1
                        Return Index
                    End If
                End If
                ' If no test above moved the index it advances by one, so an unrecognised part
                ' cannot stall the loop; a part named "Comment" at index 7 leaves the next pass at
                ' 8.
                If Index = StartIndex Then Index += 1
            End While

        End If
        ' Reached only when GS.Part is Nothing or the parts run out before END; Nothing becomes 0
        ' as an Integer.
        Return Nothing
    End Function

    Function Savedata(Name As String) As String
        Try
            Dim A As String = ""
            Dim Variable As String
            GS.BlockId += 1
            Dim Block As String = Name & ":" & GS.BlockId
            A &= "<Block:" & Block & ">START</>" & vbCrLf
            A &= Save_Var_S("Version", Version)
            For i As Integer = 0 To 12

                Variable = "Data(" & i & ")"
                A &= Data(i).Savedata(Variable)
            Next


            A &= "<Block:" & Block & ">END</>" & vbCrLf
            Return A
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

End Class
Public Class Temp_Value_Class
    Public Version As String = "1.1"
    Public Delta_T_Mark As Double
    Public Delta_T_Luft As Double

    Sub Zero()
        Delta_T_Mark = 0
        Delta_T_Luft = 0
    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer


        If Not (GS.Part Is Nothing) Then
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex
                Dim StartIndex As Integer = Index
                ' Version, Delta_T_Mark and Delta_T_Luft in that order can all be read in one
                ' pass, since each test sees the index the previous one left.
                If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version)
                If GS.Part(Index).Name = "Delta_T_Mark" Then Index = Load_Var_D(Index, Delta_T_Mark)
                If GS.Part(Index).Name = "Delta_T_Luft" Then Index = Load_Var_D(Index, Delta_T_Luft)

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

    Function Savedata(Name As String) As String
        Try

            GS.BlockId += 1
            Dim A As String = ""
            Dim Block As String = Name & ":" & GS.BlockId
            A &= "<Block:" & Block & ">START</>" & vbCrLf
            A &= Save_Var_S("Version", Version)
            A &= Save_Var_D("Delta_T_Mark", Delta_T_Mark)
            A &= Save_Var_D("Delta_T_Luft", Delta_T_Luft)

            A &= "<Block:" & Block & ">END</>" & vbCrLf
            Return A
        Catch ex As Exception
            MsgBox(ex.ToString)
            ' On failure the message is shown and Nothing comes back, which the container's & adds
            ' as empty text.
            Return Nothing
        End Try
    End Function

End Class
