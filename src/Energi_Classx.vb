''' <summary>
''' Holds a four-dimensional array of Double values and a version string, and writes both to GS.All
''' or reads them back from GS.Part. Savedata appends a numbered block: a START marker, then the
''' Version entry, then the Value entry, then an END marker. LoadFormFileString finds a named block
''' in GS.Part, reads the Version and Value entries back, and returns the index just past END. It
''' calls Zero first, so the array stays Nothing when the block has no Value entry.
''' </summary>
Public Class Energi_Classx
    Public Version As String = "1.1"

    Public Value(,,,) As Double           'Initiering  (Energi-typ,Månad,Fas,byggnad)
    Public Sub SetNew(Månader, Fas)

    End Sub
    Public Sub Zero()

        Value = Nothing
    End Sub
    '##################################################################################################
    '############################################################################### LoadFormFileString 
    '##################################################################################################
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        Dim Index As Integer
        Dim BlockTyp, Param As String
        Dim PartCount As Integer
        Dim Items As Integer
        Dim BlockName As String
        Dim BlockIndex As Integer

        If Not GS.Part Is Nothing Then
            Call Zero()

            Index = StartIndex
            Items = 0
            PartCount = GS.Part.Count
            ' Skips forward to the entry named Block, so that entry must sit at or after
            ' StartIndex.
            While GS.Part(Index).Name <> Block
                Index += 1
            End While

            While Index <= GS.Nr And Index <= PartCount
                Param = GS.Part(Index).Name
                If Param = "Version" Then Index = Load_Var_S(Index, Version)
                If Param = "Value" Then Index = Load_Array_4_D(Index, Value)
                If InStr(Param, ":") > 0 Then
                    Dim s As String = GS.Part(Index).Name
                    Dim s1() As String = s.Split(":")
                    BlockName = s1(0)
                    BlockIndex = Val(s1(1))
                    If Param = Block Then
                        BlockTyp = GS.Part(Index).Data
                        If BlockTyp = "START" Then Index += 1
                        ' Returns the index after END so the caller can go on to the next block; 0
                        ' means GS.Part was Nothing or END never came.
                        If BlockTyp = "END" Then
                            Index += 1
                            Return Index
                        End If
                    End If
                End If
                Index += 1
            End While

        End If
        Return 0
    End Function
    Sub Savedata(ByVal Name As String)
        Dim BlockName As String
        Try
            ' The counter is raised before use, so each saved block gets a new tag: with BlockId
            ' at 2, the name Energi becomes Energi:3.
            GS.BlockId += 1
            BlockName = Name & ":" & GS.BlockId

            GS.All &= "<Block:" & BlockName & ">START</>" & vbCrLf
            GS.All &= Save_Var_S("Version", Version, -1, -1)
            GS.All &= Save_Array_4_D("Value", Value)
            GS.All &= "<Block:" & BlockName & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
