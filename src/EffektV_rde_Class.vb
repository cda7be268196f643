''' <summary>
''' Leaf block that holds Totalt, PerM2 and PerM3 as plain doubles. It has no nested blocks of its
''' own.
''' </summary>
Public Class EffektVärde_Class
    Public Version As String = "1.1"
    Public Totalt As Double
    Public PerM2 As Double
    Public PerM3 As Double

    Public Sub New()
        '
        '   Empty constructor
        '
    End Sub
    Public Sub Zero()

        Totalt = 0.0
        PerM2 = 0.0
        PerM3 = 0.0

    End Sub
    ''' <summary>
    ''' Returns the index after this block's END record. Returns 0 if GS.Part is Nothing or no END
    ''' is reached within GS.Nr and GS.Maxindex.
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

        If GS.Part IsNot Nothing Then
            ' Clears the fields before reading, so any field absent from the block stays 0.0.
            Zero()
            '-----------------------------------------------------------------
            '   Loop through values in the block until End found or index is out of bounds
            '
            Do While (Index < GS.Nr And Index <= GS.Maxindex)
                '------------------------------------------------------------
                '   Look for standard block titels
                '--------
                Name = GS.Part(Index).Name
                ' One element variabel
                If Name = "Version" Then
                    ' Each Load_Var call returns the index to continue from. Index moves only
                    ' through these calls, the START/END checks and the skip of unknown names below.
                    Index = Load_Var_S(Index, Version)
                ElseIf Name = "Totalt" Then
                    Index = Load_Var_D(Index, Totalt)
                ElseIf Name = "PerM2" Then
                    Index = Load_Var_D(Index, PerM2)
                ElseIf Name = "PerM3" Then
                    Index = Load_Var_D(Index, PerM3)
                ElseIf InStr(GS.Part(Index).Name, ":", CompareMethod.Binary) > 0 Then
                    ' With no nested blocks here, any ":" name is taken as this block's own header
                    ' or trailer.
                    If GS.Part(Index).Data = "START" Then Index = Index + 1
                    If GS.Part(Index).Data = "END" Then
                        Return Index + 1
                    End If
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
            ' A fresh BlockId gives the header and END lines the same unique id "Name:BlockId".
            GS.BlockId += 1
            IdName = Name & ":" & GS.BlockId
            Data &= "<Block:" & IdName & ">START</>" & vbNewLine
            Data &= Save_Var_S("Version", Version)

            ' One element variabel
            Data &= Save_Var_D("Totalt", Totalt)
            Data &= Save_Var_D("PerM2", PerM2)
            Data &= Save_Var_D("PerM3", PerM3)
            Data &= "<Block:" & IdName & ">END</>" & vbNewLine
            Return Data

        Catch ex As Exception
            Call MsgBox(ex.ToString())
            Return Nothing
        End Try

    End Function
End Class
