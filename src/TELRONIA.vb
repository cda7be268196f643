' Holds building data (window, roof, wall and floor U-values and areas, monthly energy, year
' values, result arrays, diagram data and a schedule) and moves each object to and from a tagged
' text form through shared global state. Every Savedata bumps GS.BlockId and appends a
' "<Block:Name:Id>START</>" line, its fields and a matching END line to GS.All, and nested objects
' write their own blocks between those two lines. Every LoadFormFileString reads the parsed list
' GS.Part from a given index, hands each recognised part name to a Load_* helper or a nested
' loader, and returns the index just past its own END line. The nested loaders and the Load_*
' helpers all return the index where reading should go on. Fields are matched by name rather than
' position, so their order inside a block does not matter, but a nested block must lie between its
' parent's START and END lines.
Imports System.Math

''' <summary>
''' Keeps thirteen MonthVal_Class slots beside scalar Single values, and creates every slot in New
''' so that Zero, Savedata and the loader can call into each one.
''' </summary>
Public Class AltEnergyPartFace_Class
    Public Version As String '   Version
    ''' <summary>
    ''' Month(12) declares 13 elements, indices 0 to 12, and New, Zero, Savedata and the loader all
    ''' loop over exactly that range, so resizing the array means changing those four loops too.
    ''' </summary>
    Public Month(12) As MonthVal_Class
    Public Window_UVal As Single
    Public Roof_UVal As Single
    Public Wall_UVal As Single
    Public Floor_UVal As Single
    Public Window_Area As Single
    Public Roof_Area As Single
    Public Wall_Area As Single
    Public Floor_Area As Single
    Public BuildingVolume As Single
    Public Omsättningar As Single
    Public Control_1 As Single


    Public Sub New()
        Version = "1.1"
        For i As Integer = 0 To 12
            Month(i) = New MonthVal_Class
        Next
    End Sub

    ''' <summary>
    ''' Resets every number and clears each month's Energy, but keeps Version and the month objects
    ''' themselves.
    ''' </summary>
    Public Sub Zero()
        For i As Integer = 0 To 12
            Month(i).Zero()
        Next
        Window_UVal = 0
        Roof_UVal = 0
        Wall_UVal = 0
        Floor_UVal = 0
        Window_Area = 0
        Roof_Area = 0
        Wall_Area = 0
        Floor_Area = 0
        BuildingVolume = 0
        Omsättningar = 0
        Control_1 = 0

    End Sub


    ''' <summary>
    ''' Zeroes the object first, so a field with no part in the file ends up 0 rather than keeping
    ''' an older value. It then scans forward from StartIndex to the first part named Block and
    ''' walks on until the index passes GS.Nr or GS.Part.Count. It returns the index after the
    ''' matching END header, or 0 when GS.Part is Nothing or no END is reached.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '  If there is a string at startindex, for block.name then try to load it.
        ' At return it place the index after the loaded object
        Dim NewStartIndex As Integer
        If Not GS.Part Is Nothing Then
            Me.Zero()
            NewStartIndex = StartIndex
            Dim Count As Integer = 0
            Dim UBnd As Integer = GS.Part.Count
            Dim StepStart As Integer
            ' Block must occur at or after StartIndex, because this scan checks no upper limit.
            While GS.Part(NewStartIndex).Name <> Block
                NewStartIndex += 1
            End While
            'Loop in block
            While NewStartIndex <= GS.Nr And NewStartIndex <= UBnd
                ' StepStart records the index at the top of each pass; if no handler moved it, the
                ' step at the bottom advances by one, so an unrecognised part is skipped and the
                ' loop cannot stall.
                StepStart = NewStartIndex
                ' Is this what we should load
                Dim PartName As String = GS.Part(NewStartIndex).Name
                Dim StringToTest As String
                Dim BlockName As String
                Dim Instance As Integer
                ' Each handler returns where reading resumes, so a consumed part is not read
                ' twice; all the If tests still compare the PartName taken at the top of the pass.
                If PartName = "Version" Then NewStartIndex = Load_Var_S(NewStartIndex, Version)
                If PartName = "Window_UVal" Then NewStartIndex = Load_Var_D(NewStartIndex, Window_UVal)
                If PartName = "Roof_UVal" Then NewStartIndex = Load_Var_D(NewStartIndex, Roof_UVal)
                If PartName = "Wall_UVal" Then NewStartIndex = Load_Var_D(NewStartIndex, Wall_UVal)
                If PartName = "Floor_UVal" Then NewStartIndex = Load_Var_D(NewStartIndex, Floor_UVal)
                If PartName = "Window_Area" Then NewStartIndex = Load_Var_D(NewStartIndex, Window_Area)
                If PartName = "Roof_Area" Then NewStartIndex = Load_Var_D(NewStartIndex, Roof_Area)
                If PartName = "Wall_Area" Then NewStartIndex = Load_Var_D(NewStartIndex, Wall_Area)
                If PartName = "Floor_Area" Then NewStartIndex = Load_Var_D(NewStartIndex, Floor_Area)
                If PartName = "BuildingVolume" Then NewStartIndex = Load_Var_D(NewStartIndex, BuildingVolume)
                If PartName = "Omsättningar" Then NewStartIndex = Load_Var_D(NewStartIndex, Omsättningar)
                If PartName = "Control_1" Then NewStartIndex = Load_Var_D(NewStartIndex, Control_1)
                ' Builds the thirteen expected names; for j = 4 the test is "Month(4)", and on a
                ' match that name and the index go to the month's own loader, whose return value
                ' becomes the new position.
                For j As Integer = 0 To 12
                    StringToTest = "Month(" & CStr(j) & ")"
                    If PartName = StringToTest Then NewStartIndex = Month(j).LoadFormFileString(PartName, NewStartIndex)
                Next
                ' Block header parts carry a colon because Savedata names them Name & ":" &
                ' BlockId. Only the header equal to Block ends the load on END;
                ' other nested headers are passed over.
                If InStr(PartName, ":") > 0 Then
                    ' Splitting a header name such as "Alt:5" at the colon gives BlockName "Alt"
                    ' and Instance 5.
                    BlockName = GS.Part(NewStartIndex).Name
                    Dim Pos As String() = BlockName.Split(":"c)
                    BlockName = Pos(0)
                    Instance = Val(Pos(1))
                    ' This block's START header does not end the loop; it falls through to the
                    ' one-step advance below.
                    If PartName = Block Then
                        StringToTest = GS.Part(NewStartIndex).Data
                        If StringToTest = "END" Then
                            NewStartIndex += 1
                            Return NewStartIndex
                        End If
                    End If
                End If
                If NewStartIndex = StepStart Then NewStartIndex += 1
            End While
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Increments GS.BlockId before building the name, so every block gets its own id. For example,
    ''' if BlockId is 4, this block becomes "Alt:5", the thirteen months take ids 6 to 18, and END
    ''' reuses "Alt:5" so the loader can pair the two headers by identical name.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)
        ' Save all variables in the class
        ' at Save to disk - Collect to string
        ' Name is the name of the class instance
        Dim NewName, NewPartName As String
        Try
            GS.BlockId += 1
            NewName = Name & ":" & CStr(GS.BlockId)
            GS.All &= "<Block:" & NewName & ">" & "START" & "</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Var_D("Window_UVal", Window_UVal)
            GS.All &= Save_Var_D("Roof_UVal", Roof_UVal)
            GS.All &= Save_Var_D("Wall_UVal", Wall_UVal)
            GS.All &= Save_Var_D("Floor_UVal", Floor_UVal)
            GS.All &= Save_Var_D("Window_Area", Window_Area)
            GS.All &= Save_Var_D("Roof_Area", Roof_Area)
            GS.All &= Save_Var_D("Wall_Area", Wall_Area)
            GS.All &= Save_Var_D("Floor_Area", Floor_Area)
            GS.All &= Save_Var_D("BuildingVolume", BuildingVolume)
            GS.All &= Save_Var_D("Omsättningar", Omsättningar)
            GS.All &= Save_Var_D("Control_1", Control_1)
            ' Months are written after the scalar fields, and each Month(i).Savedata appends its
            ' own block straight to GS.All using the next BlockId.
            For i As Integer = 0 To 12
                NewPartName = "Month(" & CStr(i) & ")"
                Month(i).Savedata(NewPartName)
            Next

            GS.All &= "<Block:" & NewName & ">" & "END" & "</>" & vbNewLine
        Catch ex As Exception
            ' Lines appended before the exception stay in GS.All, so the block can be left without
            ' its END line.
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
''' <summary>
''' Holds one Energy value per month. New sets it to 23.55 and Zero sets it to 0 while leaving
''' Version alone, so a loaded month with no Energy part reads 0.
''' </summary>
Public Class MonthVal_Class
    Public Version As String '   Version
    Public Energy As Single

    Public Sub New()
        Version = "1.1"
        Energy = 23.55
    End Sub

    Public Sub Zero()
        Energy = 0
    End Sub


    ''' <summary>
    ''' Uses the same walk as the class above, except that there is no StepStart check: the index is
    ''' advanced by one at the end of every pass, including passes where a handler already moved it.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '  If there is a string at startindex, for block.name then try to load it.
        ' At return it place the index after the loaded object
        Dim NewStartIndex As Integer
        If Not GS.Part Is Nothing Then
            Me.Zero()
            NewStartIndex = StartIndex
            Dim Count As Integer = 0
            Dim UBnd As Integer = GS.Part.Count
            While GS.Part(NewStartIndex).Name <> Block
                NewStartIndex += 1
            End While
            'Loop in block
            While NewStartIndex <= GS.Nr And NewStartIndex <= UBnd
                ' Is this what we should load
                Dim PartName As String = GS.Part(NewStartIndex).Name
                Dim StringToTest As String
                Dim BlockName As String
                Dim Instance As Integer
                If PartName = "Version" Then NewStartIndex = Load_Var_S(NewStartIndex, Version)
                If PartName = "Energy" Then NewStartIndex = Load_Var_D(NewStartIndex, Energy)

                If InStr(PartName, ":") > 0 Then
                    BlockName = GS.Part(NewStartIndex).Name
                    Dim Pos As String() = BlockName.Split(":"c)
                    BlockName = Pos(0)
                    Instance = Val(Pos(1))
                    If PartName = Block Then
                        StringToTest = GS.Part(NewStartIndex).Data
                        ' This step, together with the unconditional step at the bottom of the
                        ' pass, moves the index two parts past this block's START header; a header
                        ' at index 10 leads to index 12 being read next.
                        If StringToTest = "START" Then NewStartIndex += 1
                        If StringToTest = "END" Then
                            NewStartIndex += 1
                            Return NewStartIndex
                        End If
                    End If
                End If
                NewStartIndex += 1
            End While
        End If
        Return 0
    End Function

    Public Sub Savedata(ByVal Name As String)
        ' Save all variables in the class
        ' at Save to disk - Collect to string
        ' Name is the name of the class instance
        Dim NewName As String
        Try
            GS.BlockId += 1
            NewName = Name & ":" & CStr(GS.BlockId)
            GS.All &= "<Block:" & NewName & ">" & "START" & "</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Var_D("Energy", Energy)

            GS.All &= "<Block:" & NewName & ">" & "END" & "</>" & vbNewLine
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
''' <summary>
''' Zero clears only ViewedValue, so Value and Type keep their current values (1999 and 0 after New)
''' when the file has no part for them.
''' </summary>
Public Class YearVal_Class
    Public Version As String '   Version
    Public ViewedValue As Integer
    Public Value As Integer
    Public Type As Integer

    Public Sub New()
        Version = "1.1"
        ViewedValue = 1999
        Value = 1999
        Type = 0
    End Sub

    Public Sub Zero()
        ViewedValue = 0
    End Sub


    ''' <summary>
    ''' Follows the same walk and index stepping as MonthVal_Class.LoadFormFileString, reading the
    ''' three integers through Load_Var_I.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '  If there is a string at startindex, for block.name then try to load it.
        ' At return it place the index after the loaded object
        Dim NewStartIndex As Integer
        If Not GS.Part Is Nothing Then
            Me.Zero()
            NewStartIndex = StartIndex
            Dim Count As Integer = 0
            Dim UBnd As Integer = GS.Part.Count
            While GS.Part(NewStartIndex).Name <> Block
                NewStartIndex += 1
            End While
            'Loop in block
            While NewStartIndex <= GS.Nr And NewStartIndex <= UBnd
                ' Is this what we should load
                Dim PartName As String = GS.Part(NewStartIndex).Name
                Dim StringToTest As String
                Dim BlockName As String
                Dim Instance As Integer
                If PartName = "Version" Then NewStartIndex = Load_Var_S(NewStartIndex, Version)
                If PartName = "ViewedValue" Then NewStartIndex = Load_Var_I(NewStartIndex, ViewedValue)
                If PartName = "Value" Then NewStartIndex = Load_Var_I(NewStartIndex, Value)
                If PartName = "Type" Then NewStartIndex = Load_Var_I(NewStartIndex, Type)
                If InStr(PartName, ":") > 0 Then
                    BlockName = GS.Part(NewStartIndex).Name
                    Dim Pos As String() = BlockName.Split(":"c)
                    BlockName = Pos(0)
                    Instance = Val(Pos(1))
                    If PartName = Block Then
                        StringToTest = GS.Part(NewStartIndex).Data
                        If StringToTest = "START" Then NewStartIndex += 1
                        If StringToTest = "END" Then
                            NewStartIndex += 1
                            Return NewStartIndex
                        End If
                    End If
                End If
                NewStartIndex += 1
            End While
        End If
        Return 0
    End Function

    Public Sub Savedata(ByVal Name As String)
        ' Save all variables in the class
        ' at Save to disk - Collect to string
        ' Name is the name of the class instance
        Dim NewName As String
        Try
            GS.BlockId += 1
            NewName = Name & ":" & CStr(GS.BlockId)
            GS.All &= "<Block:" & NewName & ">" & "START" & "</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Var_I("ViewedValue", ViewedValue)
            GS.All &= Save_Var_I("Value", Value)
            GS.All &= Save_Var_I("Type", Type)

            GS.All &= "<Block:" & NewName & ">" & "END" & "</>" & vbNewLine
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
''' <summary>
''' Pairs a cost array and a description array of 26 slots each; Zero blanks both, and the loader
''' reads each array from one named part.
''' </summary>
Public Class Resultat_Class
    Public Version As String = "1.1"
    Public Startkostnad(25) As Double
    Public Descript(25) As String

    Public Sub New()
    End Sub
    Public Sub Zero()
        For i As Integer = 0 To 25
            Startkostnad(i) = 0
            Descript(i) = ""
        Next
    End Sub
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '  If there is a string at startindex, for block.name then try to load it.
        ' At return it place the index after the loaded object
        Dim NewStartIndex As Integer
        If Not GS.Part Is Nothing Then
            Me.Zero()
            NewStartIndex = StartIndex
            Dim Count As Integer = 0
            Dim UBnd As Integer = GS.Part.Count
            While GS.Part(NewStartIndex).Name <> Block
                NewStartIndex += 1
            End While
            'Loop in block
            While NewStartIndex <= GS.Nr And NewStartIndex <= UBnd
                ' Is this what we should load
                Dim PartName As String = GS.Part(NewStartIndex).Name
                Dim StringToTest As String
                Dim BlockName As String
                Dim Instance As Integer
                If PartName = "Version" Then NewStartIndex = Load_Var_S(NewStartIndex, Version)
                If PartName = "Startkostnad" Then NewStartIndex = Load_Array_1_D(NewStartIndex, Startkostnad)
                If PartName = "Descript" Then NewStartIndex = Load_Array_1_S(NewStartIndex, Descript)

                If InStr(PartName, ":") > 0 Then
                    BlockName = GS.Part(NewStartIndex).Name
                    Dim Pos As String() = BlockName.Split(":"c)
                    BlockName = Pos(0)
                    Instance = Val(Pos(1))
                    If PartName = Block Then
                        StringToTest = GS.Part(NewStartIndex).Data
                        If StringToTest = "START" Then NewStartIndex += 1
                        If StringToTest = "END" Then
                            NewStartIndex += 1
                            Return NewStartIndex
                        End If
                    End If
                End If
                NewStartIndex += 1
            End While
        End If
        Return 0
    End Function

    Public Sub Savedata(ByVal Name As String)
        ' Save all variables in the class
        ' at Save to disk - Collect to string
        ' Name is the name of the class instance
        Dim NewName As String
        Try
            GS.BlockId += 1
            NewName = Name & ":" & CStr(GS.BlockId)
            GS.All &= "<Block:" & NewName & ">" & "START" & "</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Array_1_D("Startkostnad", Startkostnad)
            GS.All &= Save_Array_1_S("Descript", Descript)

            GS.All &= "<Block:" & NewName & ">" & "END" & "</>" & vbNewLine
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes labels into slots 5 to 13, three outcomes for each of three alternatives, and leaves
    ''' the other slots untouched. It then fills those nine cost slots from a freshly built
    ''' Diagramunderlag_Class.
    ''' </summary>
    Public Sub Resultat_Calc()

        Descript(5) = "Alt 1 tur"
        Descript(6) = "Alt 1 normal"
        Descript(7) = "Alt 1 otur"
        Descript(8) = "Alt 2 tur"
        Descript(9) = "Alt 2 normal"
        Descript(10) = "Alt 2 otur"
        Descript(11) = "Alt 3 tur"
        Descript(12) = "Alt 3 normal"
        Descript(13) = "Alt 3 otur"
        ' With 3 alternatives and 3 phases the array is sized (24, 3, 3, 3), which is 25·4·4·4 =
        ' 1600 elements, so index (3, 3, 3, 3) is in range.
        Dim hh As New Diagramunderlag_Class(3, 3)
        For i As Integer = 5 To 13
            ' The constructor's loops assign nothing, so this element is still 0 and all nine
            ' slots receive that same value.
            Startkostnad(i) = hh.Energibehov(3, 3, 3, 3)
        Next
    End Sub

End Class
''' <summary>
''' Holds a four-dimensional energy array, indexed by month, alternative, phase and a last index
''' from 0 to 3. It owns a Tidplan_Class and an Energi_Class and writes them as nested blocks inside
''' its own block.
''' </summary>
Public Class Diagramunderlag_Class
    Public Version As String = "1.1"
    Private Tidplan As New Tidplan_Class
    Private Energi As New Energi_Class
    ''' <summary>
    ''' The constructor reads this value to size the first dimension, so setting it afterwards does
    ''' not resize Energibehov.
    ''' </summary>
    Public AntalMånader As Integer = 24
    Public Energibehov(,,,) As Double
    Public Sub New(ByVal Antalalternativ As Integer, ByVal Fasantal As Integer)
        ' ReDim sizes the array as (AntalMånader, Antalalternativ, Fasantal, 3) with every element
        ' 0, and the nested loops below leave it that way.
        ReDim Energibehov(AntalMånader, Antalalternativ, Fasantal, 3)
        For i = 1 To AntalMånader
            For j = 1 To Antalalternativ
                For k = 1 To Fasantal
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Erase leaves Energibehov as Nothing, so after a load that finds no Energibehov part,
    ''' indexing the array throws.
    ''' </summary>
    Public Sub Zero()
        Tidplan.Zero()
        Energi.Zero()
        AntalMånader = 0
        Erase Energibehov
    End Sub

    Public Sub Savedata(ByVal Name As String)
        ' Save all variables in the class
        ' at Save to disk - Collect to string
        ' Name is the name of the class instance
        Dim NewName As String
        Try
            GS.BlockId += 1
            NewName = Name & ":" & CStr(GS.BlockId)
            GS.All &= "<Block:" & NewName & ">" & "START" & "</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Var_D("AntalMånader", AntalMånader) '4= Number of months
            ' The array is saved as "Energibehovt", and the loader accepts both that name and
            ' "Energibehov".
            GS.All &= Save_Array_4_D("Energibehovt", Energibehov)
            ' Both nested blocks take the next BlockIds and are written before this block's END,
            ' so the loader meets them inside the block.
            Tidplan.Savedata("Tidplan")
            Energi.Savedata("Energi")
            GS.All &= "<Block:" & NewName & ">" & "END" & "</>" & vbNewLine
            ' Exit Sub leaves the Try once END is written, which is the same outcome as falling
            ' through to End Sub.
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the StepStart walk, and also sends any header whose text before the colon is "Tidplan"
    ''' or "Energi" to that child's loader.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '  If there is a string at startindex, for block.name then try to load it.
        ' At return it place the index after the loaded object
        Dim NewStartIndex As Integer
        If Not GS.Part Is Nothing Then
            Me.Zero()
            NewStartIndex = StartIndex
            Dim Count As Integer = 0
            Dim UBnd As Integer = GS.Part.Count
            Dim StepStart As Integer
            While GS.Part(NewStartIndex).Name <> Block
                NewStartIndex += 1
            End While
            'Loop in block
            While NewStartIndex <= GS.Nr And NewStartIndex <= UBnd
                StepStart = NewStartIndex
                ' Is this what we should load
                Dim PartName As String = GS.Part(NewStartIndex).Name
                Dim StringToTest As String
                Dim BlockName As String
                Dim Instance As Integer
                If PartName = "Version" Then NewStartIndex = Load_Var_S(NewStartIndex, Version)
                If PartName = "AntalMånader" Then NewStartIndex = Load_Var_D(NewStartIndex, AntalMånader)
                If PartName = "Energibehov" OrElse PartName = "Energibehovt" Then NewStartIndex = Load_Array_4_D(NewStartIndex, Energibehov)
                If InStr(PartName, ":") > 0 Then
                    BlockName = GS.Part(NewStartIndex).Name
                    Dim Pos As String() = BlockName.Split(":"c)
                    BlockName = Pos(0)
                    Instance = Val(Pos(1))
                    ' The full header name, for example "Tidplan:7", is passed on as the child's
                    ' block name, so the child's scan stops at this very header and its END test
                    ' matches the same name; it returns the index after the child's END.
                    If BlockName = "Tidplan" Then NewStartIndex = Tidplan.LoadFormFileString(PartName, NewStartIndex)
                    If BlockName = "Energi" Then NewStartIndex = Energi.LoadFormFileString(PartName, NewStartIndex)
                    ' PartName still holds the name read at the top of the pass, so a child's
                    ' header never ends this loop even after the child loader has moved the index.
                    If PartName = Block Then
                        StringToTest = GS.Part(NewStartIndex).Data
                        If StringToTest = "START" Then NewStartIndex += 1
                        If StringToTest = "END" Then
                            NewStartIndex += 1
                            Return NewStartIndex
                        End If
                    End If
                End If
                If NewStartIndex = StepStart Then NewStartIndex += 1
            End While
        End If
        Return 0
    End Function
    Public Sub calc()

    End Sub
End Class

''' <summary>
''' Holds one four-dimensional Timmar array that neither New nor SetNew sizes, so it stays Nothing
''' until a load fills it; Zero erases it back to Nothing.
''' </summary>
Public Class Tidplan_Class
    Public Version As String = "1.1"
    Public Timmar(,,,) As Double
    Public Sub New()
    End Sub

    Public Sub SetNew(ByVal Månader, ByVal Fas)
    End Sub
    Public Sub Zero()

        Erase Timmar
    End Sub
    ''' <summary>
    ''' Follows the same walk and double step after START as MonthVal_Class.LoadFormFileString,
    ''' reading Timmar through Load_Array_4_D.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '  If there is a string at startindex, for block.name then try to load it.
        ' At return it place the index after the loaded object
        Dim NewStartIndex As Integer
        If Not GS.Part Is Nothing Then
            Me.Zero()
            NewStartIndex = StartIndex
            Dim Count As Integer = 0
            Dim UBnd As Integer = GS.Part.Count
            While GS.Part(NewStartIndex).Name <> Block
                NewStartIndex += 1
            End While
            'Loop in block
            While NewStartIndex <= GS.Nr And NewStartIndex <= UBnd
                ' Is this what we should load
                Dim PartName As String = GS.Part(NewStartIndex).Name
                Dim StringToTest As String
                Dim BlockName As String
                Dim Instance As Integer
                If PartName = "Version" Then NewStartIndex = Load_Var_S(NewStartIndex, Version)
                If PartName = "Timmar" Then NewStartIndex = Load_Array_4_D(NewStartIndex, Timmar)
                If InStr(PartName, ":") > 0 Then
                    BlockName = GS.Part(NewStartIndex).Name
                    Dim Pos As String() = BlockName.Split(":"c)
                    BlockName = Pos(0)
                    Instance = Val(Pos(1))
                    If PartName = Block Then
                        StringToTest = GS.Part(NewStartIndex).Data
                        If StringToTest = "START" Then NewStartIndex += 1
                        If StringToTest = "END" Then
                            NewStartIndex += 1
                            Return NewStartIndex
                        End If
                    End If
                End If
                NewStartIndex += 1
            End While
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Writes Version and Timmar between START and END lines that share the name built from the
    ''' next BlockId.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)
        ' Save all variables in the class
        ' at Save to disk - Collect to string
        ' Name is the name of the class instance
        Dim NewName As String
        Try
            GS.BlockId += 1
            NewName = Name & ":" & CStr(GS.BlockId)
            GS.All &= "<Block:" & NewName & ">" & "START" & "</>" & vbNewLine
            GS.All &= Save_Var_S("Version", Version)
            GS.All &= Save_Array_4_D("Timmar", Timmar)

            GS.All &= "<Block:" & NewName & ">" & "END" & "</>" & vbNewLine
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
