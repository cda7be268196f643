''' <summary>
''' Groups three EffektVärde_Class values, Ledning, Ventilation and Totalt. Each one is saved as its
''' own block nested inside this one.
''' </summary>
Public Class Effektbehov_Class
    Public Version As String = "1.1"
    Public Ledning As New EffektVärde_Class
    Public Ventilation As New EffektVärde_Class
    Public Totalt As New EffektVärde_Class

    Public Sub New()

    End Sub
    Public Sub Zero()

        Ledning.Zero()
        Ventilation.Zero()
        Totalt.Zero()
    End Sub
    ''' <summary>
    ''' Returns the index after this block's END record. Returns 0 if GS.Part is Nothing or END is
    ''' not found before GS.Nr or GS.Maxindex.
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

        If GS.Part IsNot Nothing Then
            ' Zero first, so a sub-block missing from the file leaves that part at zero.
            Zero()
            '-----------------------------------------------------------------
            '   Loop through values in the block until End found or index is out of bounds
            '
            Do While (Index < GS.Nr And Index <= GS.Maxindex)
NEXT_BLOCK:
                '------------------------------------------------------------
                '   Look for standard block titels
                '--------
                If InStr(GS.Part(Index).Name, ":", CompareMethod.Binary) > 0 Then
                    '--------------------------
                    ' Subblock
                    '-----
                    If Is_Block(GS.Part(Index).Name, "Ledning") = True Then
                        ' Sub-blocks are matched by name, not position, so their order in the file
                        ' does not matter. Each loader returns the index after its own END.
                        Index = Ledning.LoadFormFileString("Ledning", Index)
                    ElseIf Is_Block(GS.Part(Index).Name, "Ventilation") = True Then
                        Index = Ventilation.LoadFormFileString("Ventilation", Index)
                    ElseIf Is_Block(GS.Part(Index).Name, "Totalt") = True Then
                        Index = Totalt.LoadFormFileString("Totalt", Index)
                    Else
                        '---------------------------------------------------------
                        ' return the variabel status back. This should end the reading of data
                        '-----------
                        GoTo END_LIVE_ENERGYBEHOV_CLASS
                    End If
                    ' Goes back to test the record after the loaded sub-block against the three
                    ' names.
                    GoTo NEXT_BLOCK

' A ":" record that is none of the three sub-blocks is treated as this block's own START or END
' record.
END_LIVE_ENERGYBEHOV_CLASS:
                    If GS.Part(Index).Data = "START" Then Index = Index + 1
                    If GS.Part(Index).Data = "END" Then
                        Return Index + 1
                    End If
                ElseIf GS.Part(Index).Name = "Version" Then
                    Index = Load_Var_S(Index, Version)
                Else
                    '----------------------------------------------------------
                    '   Not found
                    '-------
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
            ' Children are written between this header and the END line, so the loader meets them
            ' nested inside this block.
            GS.BlockId += 1
            IdName = Name & ":" & GS.BlockId
            Data &= "<Block:" & IdName & ">START</>" & vbNewLine
            Data &= Save_Var_S("Version", Version)


            ' One element variabel
            Data &= Ledning.Savedata("Ledning")
            Data &= Ventilation.Savedata("Ventilation")
            Data &= Totalt.Savedata("Totalt")
            Data &= "<Block:" & IdName & ">END</>" & vbNewLine
            Return Data

        Catch ex As Exception
            Call MsgBox(ex.ToString())
            Return Nothing
        End Try

    End Function
End Class
