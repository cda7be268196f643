''' <summary>
''' Keeps thirteen Energi_Value_Class records of Dag, Vecka, Månad and År figures and saves or
''' restores them as nested tagged blocks through the shared GS state. Savedata returns an outer
''' block whose body is the version and each record's own block. LoadFormFileString scans GS.Part
''' from a given position, passes each "Data(i)" part to its record, and returns once the outer END
''' marker is passed.
''' </summary>
Public Class Energi_Class
    Public Version As String = "1.1"
    Public Data(12) As Energi_Value_Class
    Public Data_Sum As New Energi_Value_Class
    Sub Zero()

        For i As Integer = 0 To 12
            Data(i).Zero()
        Next

    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer
        Dim Variable As String
        If Not (GS.Part Is Nothing) Then
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex

                ' The version part is stepped over without being read, so Version keeps the value
                ' it was created with.
                If GS.Part(Index).Name = "Version" Then Index += 1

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
            End While

        End If
        Return Nothing
    End Function

    Function Savedata(Name As String) As String
        Try

            Dim A As String = ""
            ' The outer block is numbered before its records, so from a BlockId of 20 it becomes
            ' Name:21 and Data(0) to Data(12) get 22 to 34.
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
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

End Class
Public Class Energi_Value_Class
    Public Version As String = "1.1"
    Public Dag As Double
    Public Vecka As Double
    Public Månad As Double
    Public År As Double

    Sub Zero()
        Dag = 0
        Vecka = 0
        Månad = 0
        År = 0
    End Sub


    Function LoadFormFileString(Block As String, Index As Integer) As Integer


        If Not (GS.Part Is Nothing) Then
            ' Clearing first means any of the four figures missing from the file reads as 0
            ' afterwards.
            Zero()
            While Index < GS.Nr And Index <= GS.Maxindex
                If GS.Part(Index).Name = "Version" Then Index += 1
                ' These are separate Ifs rather than ElseIf, so once one field is read the next
                ' test already sees the following part; Dag, Vecka, Månad and År stored in that
                ' order are all taken in one pass.
                If GS.Part(Index).Name = "Dag" Then Index = Load_Var_D(Index, Dag)
                If GS.Part(Index).Name = "Vecka" Then Index = Load_Var_D(Index, Vecka)
                If GS.Part(Index).Name = "Månad" Then Index = Load_Var_D(Index, Månad)
                If GS.Part(Index).Name = "År" Then Index = Load_Var_D(Index, År)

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
            A &= Save_Var_D("Dag", Dag)
            A &= Save_Var_D("Vecka", Vecka)
            A &= Save_Var_D("Månad", Månad)
            A &= Save_Var_D("År", År)

            A &= "<Block:" & Block & ">END</>" & vbCrLf
            Return A
        Catch ex As Exception
            ' A failure is shown and Nothing is returned; the container's & treats Nothing as
            ' empty text, so that record's block is simply absent from the saved output.
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

End Class
