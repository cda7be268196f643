''' <summary>
''' Stores a three-level tree of alternatives and cases, and writes and reads it as nested START/END
''' blocks through the shared text buffer GS.All and the parsed line list GS.Part. The top object
''' holds three AltEnergyClass alternatives, each of those holds three AltEnergyPartClass cases, and
''' each case holds three AltEnergyPartFace_Class objects. Zero, Savedata and LoadFormFileString
''' walk this tree top-down, and every level runs the same code over its own three children. Saving
''' stamps each block with the next value of the shared counter GS.BlockId. Loading hands each
''' nested START line's name down to the matching child, which scans to its END and returns the
''' index just after it.
''' </summary>
Public Class MothezenreTixClass
    ''' <summary>
    ''' Written as the first field inside each block and read back when the loader meets a line
    ''' named exactly "Version"; Zero does not reset it.
    ''' </summary>
    Public Version As String = "1.1"
    Public Alt_1 As New AltEnergyClass
    Public Alt_2 As New AltEnergyClass
    Public Alt_3 As New AltEnergyClass

#Region " ZERO "
    ''' <summary>
    ''' Clears only the children, depth first: each AltEnergyClass clears its three cases, which
    ''' clear their three face objects, while Version keeps its value.
    ''' </summary>
    Sub Zero()
        Alt_1.Zero()
        Alt_2.Zero()
        Alt_3.Zero()
    End Sub
#End Region

#Region " Load Form Global"
    ''' <summary>
    ''' Skips forward from StartIndex to the line whose Name equals Block, then reads lines until
    ''' that block's END and returns the index just past it; returns 0 if GS.Part is Nothing, or if
    ''' the loop passes GS.Nr or the list count without finding END.
    ''' </summary>
    Public Function LoadFormFileString(Block As String, ByVal StartIndex As Integer) As Integer
        Dim Name As String
        Dim line_Id As String
        If IsNothing(GS.Part) = False Then
            ' Children are reset before reading, so a child block that is absent from the text
            ' leaves that child in its zeroed state.
            Zero()
            Dim index As Integer = StartIndex
            Dim TimeVariabel As Integer = 0
            Dim fName As String
            Dim fValue As Integer
            Dim tmp() As String
            Dim Number_Of_Lines As Integer = GS.Part.Count()
            ' Block must equal the full line name, suffix included, which is why a parent passes
            ' down the exact name of the START line it found.
            While (GS.Part(index).Name <> Block)
                index += 1
            End While
            While index <= GS.Nr And index <= Number_Of_Lines
                'Find --->
                line_Id = GS.Part(index).Name
                ' Only this block's own Version line reaches here, because Version lines inside
                ' child blocks are consumed by the child calls below.
                If line_Id = "Version" Then
                    index = Load_Var_S(index, Version)
                End If

                If InStr(line_Id, "Alt_1:") > 0 Then
                    ' The child scans from its own START marker, and index is set back to the
                    ' child's END marker so the step at the end of this loop moves past it.
                    index = Alt_1.LoadFormFileString(line_Id, index) - 1
                End If
                If InStr(line_Id, "Alt_2:") > 0 Then
                    index = Alt_2.LoadFormFileString(line_Id, index) - 1
                End If
                If InStr(line_Id, "Alt_3:") > 0 Then
                    index = Alt_3.LoadFormFileString(line_Id, index) - 1
                End If

                ' After a child call, index points at the child's END line while line_Id still
                ' holds the child's START name, so the Block test below fails and only the step at
                ' the loop end runs.
                If InStr(line_Id, ":") > 0 Then
                    tmp = GS.Part(index).Name.Split(":")
                    fName = tmp(0)
                    fValue = Val(tmp(1))
                    If line_Id = Block Then
                        Name = GS.Part(index).Data
                        If Name = "START" Then
                            index += 1
                        End If
                        ' Example: with the END line at index 40, index becomes 41 and 41 is
                        ' returned; a parent then sets its index to 40 and its own step moves it
                        ' to 41.
                        If Name = "END" Then
                            index += 1
                            Return index
                        End If

                    End If
                End If
                index += 1
            End While
        End If
        Return 0
    End Function
#End Region

#Region " save data"
    ''' <summary>
    ''' Appends this object to GS.All as one block: the START line, Version, the Alt_1, Alt_2 and
    ''' Alt_3 blocks in that order, then END, which is the nesting the loader expects.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)

        Try

            ' GS.BlockId is shared and is raised before every block, so names are unique within a
            ' save: with BlockId at 0, this block gets Name:1, Alt_1 gets Alt_1:2 and its Tur case
            ' gets Tur:3.
            GS.BlockId += 1
            Dim Kname As String = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & Kname & ">START</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version, -1, -1)
            Alt_1.Savedata("Alt_1")
            Alt_2.Savedata("Alt_2")
            Alt_3.Savedata("Alt_3")
            ' Reusing Kname gives the END line the same name as START, which the loader's line_Id
            ' = Block test depends on.
            GS.All &= "<Block:" & Kname & ">END</>" & vbNewLine

        Catch ex As Exception
            ' On an exception the text already appended stays in GS.All, and the error is only
            ' shown, not rethrown.
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region


End Class


''' <summary>
''' This is one alternative with three cases. It uses the same block layout and load rules as
''' MothezenreTixClass.
''' </summary>
Public Class AltEnergyClass
    Public Version As String = "1.1"
    Public Tur As New AltEnergyPartClass
    Public Normal As New AltEnergyPartClass
    Public Otur As New AltEnergyPartClass

#Region " ZERO "
    Sub Zero()
        Tur.Zero()
        Normal.Zero()
        Otur.Zero()
    End Sub
#End Region

#Region " Load Form Global"
    ''' <summary>
    ''' Same scan and return rules as the top-level loader, which calls it with the full name of an
    ''' Alt_ START line; Tur, Normal and Otur blocks inside it are handed to the matching child.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer

        If IsNothing(GS.Part) = False Then
            Zero()
            Dim index As Integer = StartIndex
            Dim TimeVariabel As Integer = 0
            Dim dataNr_Name As String
            Dim fName As String
            Dim fValue As Integer
            Dim tmp() As String
            Dim Number_Of_Lines As Integer = GS.Part.Count()
            While (GS.Part(index).Name <> Block)
                index += 1
            End While
            While ((index <= GS.Nr) And (index <= Number_Of_Lines))
                'Find --->
                Dim Line_Id As String = GS.Part(index).Name
                If Line_Id = "Version" Then
                    index = Load_Var_S(index, Version)
                End If
                If InStr(Line_Id, "Tur:") > 0 Then
                    index = Tur.LoadFormFileString(Line_Id, index) - 1
                End If
                If InStr(Line_Id, "Normal:") > 0 Then
                    index = Normal.LoadFormFileString(Line_Id, index) - 1
                End If
                If InStr(Line_Id, "Otur:") > 0 Then
                    index = Otur.LoadFormFileString(Line_Id, index) - 1
                End If
                If InStr(Line_Id, ":") > 0 Then
                    tmp = GS.Part(index).Name.Split(":")
                    fName = tmp(0)
                    fValue = Val(tmp(1))
                    If Line_Id = Block Then
                        dataNr_Name = GS.Part(index).Data
                        If dataNr_Name = "START" Then
                            index += 1
                        End If
                        If dataNr_Name = "END" Then
                            index += 1
                            Return index
                        End If

                    End If
                End If
                index += 1
            End While
        End If
        ' A result of 0 means GS.Part was Nothing, or no END for Block was found before GS.Nr or
        ' the end of the list.
        Return 0
    End Function
#End Region

#Region " save data"
    ''' <summary>
    ''' Writes one alternative as a block, with its Tur, Normal and Otur children written inside it
    ''' in that fixed order, each child taking the next GS.BlockId.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)
        Try

            GS.BlockId += 1
            Dim Kname As String = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & Kname & ">START</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version, -1, -1)
            Tur.Savedata("Tur")
            Normal.Savedata("Normal")
            Otur.Savedata("Otur")
            GS.All &= "<Block:" & Kname & ">END</>" & vbNewLine

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region
End Class


''' <summary>
''' One case of an alternative, holding the three face objects Fas1 to Fas3; it repeats the block
''' format and load loop of the two classes above.
''' </summary>
Public Class AltEnergyPartClass
    Public Version As String = "1.1"
    Public Fas1 As New AltEnergyPartFace_Class
    Public Fas2 As New AltEnergyPartFace_Class
    Public Fas3 As New AltEnergyPartFace_Class

#Region " ZERO "
    Sub Zero()
        Fas1.Zero()
        Fas2.Zero()
        Fas3.Zero()
    End Sub
#End Region


#Region " Load Form Global"
    ''' <summary>
    ''' Called by AltEnergyClass with the full name of a Tur, Normal or Otur START line; it returns
    ''' the index after its END, or 0 as in the other loaders.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        If IsNothing(GS.Part) = False Then
            Zero()
            Dim index As Integer = StartIndex
            Dim TimeVariabel As Integer = 0
            Dim dataNr_Name As String
            Dim fName As String
            Dim fValue As Integer
            Dim tmp() As String
            Dim Number_Of_Lines As Integer = GS.Part.Count()
            While (GS.Part(index).Name <> Block)
                index += 1
            End While
            While ((index <= GS.Nr) And (index <= Number_Of_Lines))
                'Find --->
                Dim Line_Id As String = GS.Part(index).Name
                If Line_Id = "Version" Then
                    index = Load_Var_S(index, Version)
                End If

                ' Each face object receives the full START line name and must return the index
                ' just after its own END, so that the - 1 lands on that END line.
                If InStr(Line_Id, "Fas1:") > 0 Then
                    index = Fas1.LoadFormFileString(Line_Id, index) - 1
                End If
                If InStr(Line_Id, "Fas2:") > 0 Then
                    index = Fas2.LoadFormFileString(Line_Id, index) - 1
                End If
                If InStr(Line_Id, "Fas3:") > 0 Then
                    index = Fas3.LoadFormFileString(Line_Id, index) - 1
                End If
                If InStr(Line_Id, ":") > 0 Then
                    tmp = GS.Part(index).Name.Split(":")
                    fName = tmp(0)
                    fValue = Val(tmp(1))
                    If Line_Id = Block Then
                        dataNr_Name = GS.Part(index).Data
                        If dataNr_Name = "START" Then
                            index += 1
                        End If
                        If dataNr_Name = "END" Then
                            index += 1
                            Return index
                        End If

                    End If
                End If
                index += 1
            End While
        End If
        Return 0
    End Function
#End Region

#Region " save data"
    ''' <summary>
    ''' Writes this case as a block named after the field that holds it, with Fas1, Fas2 and Fas3
    ''' written inside it in that order.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)
        Try

            GS.BlockId += 1
            Dim Kname As String = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & Kname & ">START</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version, -1, -1)
            Fas1.Savedata("Fas1")
            Fas2.Savedata("Fas2")
            Fas3.Savedata("Fas3")
            GS.All &= "<Block:" & Kname & ">END</>" & vbNewLine

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

End Class
