''' <summary>
''' Holds power demand per mode (1 to 3) and month (1 to 12), an energy demand array and the indoor
''' and outdoor temperatures. Index 0 of each dimension is never filled.
''' </summary>
Public Class YearValue_Class
    Public Version As String = "1.1"
    Public Effektbehov(3, 12) As Effektbehov_Class
    Public Energibehov(3, 12, 3) As Double
    Public Temp_Indoor As Double
    Public Temp_Outdoor As Double

    ''' <summary>
    ''' Every Effektbehov element in 1..3 by 1..12 must exist, because Zero and the loader call
    ''' methods on them without a null check.
    ''' </summary>
    Public Sub New()
        For i = 1 To 3
            For j = 1 To 12
                Effektbehov(i, j) = New Effektbehov_Class
            Next
        Next
    End Sub
    Public Sub Zero()

        For i = 1 To 3
            For j = 1 To 12
                Effektbehov(i, j).Zero()
            Next
        Next

        ' Make sure all previous navigation are deleted before load new versions
        Me.Energibehov = Nothing

        Temp_Indoor = 0.0
        Temp_Outdoor = 0.0

    End Sub
    ''' <summary>
    ''' Returns the index just past this block's END record. Returns 0 when GS.Part is Nothing or
    ''' the loop ends without finding END.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal Index As Integer) As Integer
        '--------------------------------------------------------------------------
        '
        '   Read from file. Look up the data in variabel Block, find the variable name 
        '   given in Variabel Name. Then read the data from the same record
        '   in Data (Same Id) But only the rest of the line is read and is 
        '   checked against the Name in Text
        '
        '--------------------------------------------------------------------------
        Dim Name As String
        Dim i, j As Integer

        ' Zero runs first, so temperatures and Effektbehov values that the file lacks come out as
        ' zero rather than keeping earlier values.
        If GS.Part IsNot Nothing Then
            Zero()
            '-----------------------------------------------------------------
            '   Loop through values in the block until End found or index is out of bounds
            '
            Do While (Index < GS.Nr And Index <= GS.Maxindex)
CONTINU:
                '------------------------------------------------------------
                '   Look for standard block titels
                '--------
                If InStr(GS.Part(Index).Name, ":", CompareMethod.Binary) > 0 Then
                    '--------------------------
                    ' Subblock
                    '-----
                    For i = 1 To 3 ' Power mode
                        For j = 1 To 12 'month
                            ' The child loader consumes records up to its own END and returns the
                            ' next index. GoTo CONTINU then tests that record against all names
                            ' again.
                            Name = ArrayName_2("Effektbehov", i, j)
                            If Is_Block(GS.Part(Index).Name, Name) = True Then
                                Index = Effektbehov(i, j).LoadFormFileString(Name, Index)
                                GoTo CONTINU
                            End If
                        Next
                    Next
                    '----------------------------------------------------------
                    ' Single element 
                    '--------
                    If GS.Part(Index).Name = "Energibehov" Then
                        Index = Load_Array_3_D(Index, Energibehov)
                    ElseIf GS.Part(Index).Name = "Temp_Indoor" Then
                        Index = Load_Var_D(Index, Temp_Indoor)
                    ElseIf GS.Part(Index).Name = "Temp_Outdoor" Then
                        Index = Load_Var_D(Index, Temp_Outdoor)
                    Else
                        '---------------------------------------------------------
                        ' Not found
                        '-----------
                        GoTo END_LIVE_YEARVALUE_CLASS
                    End If
                    GoTo CONTINU

' Reached for a ":" record matching no known name, which is taken as this block's own header or
' trailer. START steps past the header, and END returns the index after it.
END_LIVE_YEARVALUE_CLASS:
                    If GS.Part(Index).Data = "START" Then Index = Index + 1
                    If GS.Part(Index).Data = "END" Then
                        Return Index + 1
                    End If
                ElseIf GS.Part(Index).Name = "Version" Then
                    Index = Index + 1
                Else
                    Call MsgBox("In EffektVärde_Class Load from file. Cant find Name = " & GS.Part(Index).Name)
                    Index = Index + 1
                End If
            Loop
        End If
        Return 0

    End Function
    Public Function Savedata(ByVal Name As String) As String
        '
        '==============================================================================
        Dim Data As String
        Dim IdName As String

        Try

            Data = ""

            ' Each call takes a new BlockId, so the START and END lines share one id. For example,
            ' Name "Year" with BlockId 7 gives "<Block:Year:7>START</>".
            GS.BlockId += 1
            IdName = Name & ":" & GS.BlockId
            Data &= "<Block:" & IdName & ">START</>" & vbNewLine
            Data &= Save_Var_S("Version", Version)

            ' One element variabel
            Data &= Save_Array_3_D("Energibehov", Energibehov)
            Data &= Save_Var_D("Temp_Indoor", Temp_Indoor)
            Data &= Save_Var_D("Temp_Outdoor", Temp_Outdoor)
            ' Sub-blocks, under the names LoadFormFileString looks for.
            For i = 1 To 3
                For j = 1 To 12
                    Data &= Effektbehov(i, j).Savedata(ArrayName_2("Effektbehov", i, j))
                Next
            Next

            Data &= "<Block:" & IdName & ">END</>" & vbNewLine
            Return Data

        Catch ex As Exception
            ' The caller receives Nothing instead of a partial string.
            Call MsgBox(ex.ToString())
            Return Nothing
        End Try

    End Function


End Class
