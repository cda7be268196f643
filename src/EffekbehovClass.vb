''' <summary>
''' Holds thirteen EffekbehovValue_Class records, indexed 0 to 12, and turns them into tagged text
''' or rebuilds them from parts already parsed into the shared GS state. Savedata nests each
''' record's own block inside one outer block. LoadFormFileString walks GS.Part, hands each
''' "Data(i)" part to the matching record, and stops after the outer END marker. Both directions
''' need the Data slots to hold instances, and both draw on GS.BlockId.
''' </summary>
Public Class Effekbehov_Class
    Public Version As String = "1.1"
    Public Data(12) As EffekbehovValue_Class

    Sub Zero()

        For i As Integer = 1 To 12
            Data(i).Zero()
        Next

    End Sub


    ''' <summary>
    ''' Returns the position just past this block's END marker so the caller can carry on from
    ''' there; if GS.Part is Nothing or the parts run out first, Nothing converts to an Integer 0.
    ''' </summary>
    Function LoadFormFileString(Block As String, Index As Integer) As Integer
        Dim Variable As String
        If Not (GS.Part Is Nothing) Then
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex
                If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version)
                For i As Integer = 0 To 12
                    Variable = "Data(" & i & ")"
                    ' On a match the record reads its own nested block, and the index it returns,
                    ' already past that block, becomes the position here.
                    If GS.Part(Index).Name = Variable Then Index = Data(i).LoadFormFileString(Block, Index)
                Next


                ' A part whose name contains a colon is a block marker; after stepping over START
                ' the same pass tests the next part for END, so an empty block returns at once.
                If InStr(GS.Part(Index).Name, ":") > 0 Then
                    If GS.Part(Index).Data = "START" Then Index += 1
                    If GS.Part(Index).Data = "END" Then
                        Index += 1
                        Return Index
                    End If
                End If
            End While

        End If
        Return Nothing
    End Function

    Function Savedata(Name As String) As String
        Try

            Dim A As String = ""
            ' Each block takes the next BlockId, so from a BlockId of 0 this outer block is tagged
            ' Name:1 and the thirteen records take 2 to 14.
            GS.BlockId += 1
            Dim Variable As String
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
            ' A bare Throw passes the exception to the caller with its original stack trace.
            Throw
        End Try
    End Function

End Class
Public Class EffekbehovValue_Class
    Public Version As String = "1.1"
    Public Ledning As Double
    Public Ventilation As Double
    Public Totalt As Double
    Public EffektPerM2 As Double
    Public EffektPerM3 As Double

    Sub Zero()
        Ledning = 0
        Ventilation = 0
        Totalt = 0
        EffektPerM2 = 0
        EffektPerM3 = 0
    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer


        If Not (GS.Part Is Nothing) Then
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex
                If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version)
                If GS.Part(Index).Name = "Ledning" Then Index = Load_Var_D(Index, Ledning)
                If GS.Part(Index).Name = "Ventilation" Then Index = Load_Var_D(Index, Ventilation)
                If GS.Part(Index).Name = "Totalt" Then Index = Load_Var_D(Index, Totalt)
                If GS.Part(Index).Name = "EffektPerM2" Then Index = Load_Var_D(Index, EffektPerM2)
                If GS.Part(Index).Name = "EffektPerM3" Then Index = Load_Var_D(Index, EffektPerM3)

                If InStr(GS.Part(Index).Name, ":") > 0 Then
                    If GS.Part(Index).Data = "START" Then Index += 1
                    If GS.Part(Index).Data = "END" Then
                        Index += 1
                        Return Index
                    End If
                End If
            End While

        End If
        Return Nothing
    End Function

    Function Savedata(Name As String) As String
        Try

            Dim A As String = ""
            GS.BlockId += 1
            Dim Block As String = Name & ":" & GS.BlockId
            A &= "<Block:" & Block & ">START</>" & vbCrLf
            A &= Save_Var_S("Version", Version)
            A &= Save_Var_D("Ledning", Ledning)
            A &= Save_Var_D("Ventilation", Ventilation)
            A &= Save_Var_D("Totalt", Totalt)
            A &= Save_Var_D("EffektPerM2", EffektPerM2)
            A &= Save_Var_D("EffektPerM3", EffektPerM3)
            A &= "<Block:" & Block & ">END</>" & vbCrLf
            Return A
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

End Class
