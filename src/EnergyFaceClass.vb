''' <summary>
''' Holds a grid of monthly power records indexed by two axes of 1 to 3 and a month, plus start and
''' stop dates and the owning EnergyClass, and stores them in the shared GS text format. Savedata
''' appends a START/END block to GS.All and writes each MonthPower element as its own sub-block
''' named "MonthPower(i,j,k)". LoadFormFileString walks GS.Part from a start index, hands scalar
''' names to the Load_Var helpers and colon-bearing names to the matching element, and returns the
''' index after its END record, or 0. Calculate derives each element's totals and energy figures
''' from its Ledning and Ventilation values and the building data reached through Mother.
''' </summary>
Public Class EnergyFaceClass
    Public Version As String = "1.1"
    Public Mother As EnergyClass
    Public index As Integer
    ''' <summary>
    ''' VB bounds are upper limits, so each axis also has a 0 slot; Zero and Calculate start every
    ''' index at 1, while Savedata and LoadFormFileString run k from 0.
    ''' </summary>
    Public MonthPower(3, 3, 12) As EffektBehovClass
    Public StartDate As DateTime

    Public StopDate As DateTime

    ''' <summary>
    ''' Mother is what Calculate uses to reach the building volume and the HVAC exchange rates.
    ''' </summary>
    Public Sub New(ByVal Source As EnergyClass, ByVal IndexIn As Integer)
        Mother = Source
        index = IndexIn
    End Sub
    Public Sub Zero()
        For i As Integer = 1 To 3
            For j As Integer = 1 To 3
                For k As Integer = 1 To 12
                    MonthPower(i, j, k).Zero()
                Next
            Next
        Next
        ' Assigning Nothing to a DateTime gives DateTime.MinValue.
        StartDate = Nothing
        StopDate = Nothing
    End Sub
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        '--------------------------------------------------------------------------
        '
        '   Read from file. Look up the data in variabel Block, find the variable name 
        '   given in Variabel Name. Then read the data from the same record
        '   in Data (Same Id) But only the rest of the line is read and is 
        '   checked against the Name in Text
        '
        '--------------------------------------------------------------------------
        Dim MyData As String
        Dim MyName As String
        Dim Index As Integer
        Dim Count As Integer
        Dim MyText As String
        Dim MyNumber As Integer
        Dim StepStart As Integer

        If GS.Part IsNot Nothing Then
            Zero()
            '-----------------------------------------------------------------
            '   Loop through values in the block until End found or index is out of bounds
            '
            Index = StartIndex
            Count = GS.Part.Count
            ' Running past GS.Nr or the Part count ends the loop, and the function then returns 0
            ' instead of an index.
            Do While Index <= GS.Nr And Index <= Count
                StepStart = Index
                MyName = GS.Part(Index).Name
                If MyName = "Version" Then Index = Load_Var_S(Index, Version)
                If MyName = "StartDate" Then Index = Load_Var_T(Index, StartDate)
                If MyName = "StopDate" Then Index = Load_Var_T(Index, StopDate)

                If InStr(MyName, ":", CompareMethod.Binary) > 0 Then
                    ' A name such as "MonthPower(1,2,3):17" splits to "MonthPower(1,2,3)", which
                    ' selects the element; the numeric part is parsed but not used afterwards.
                    Dim st As String() = GS.Part(Index).Name.Split(CChar(":"))
                    MyText = st(0)
                    MyNumber = CInt(Val(st(1)))

                    ' --------------------------
                    '   Effekthalt
                    '-----
                    For i As Integer = 1 To 3
                        For j As Integer = 1 To 3
                            For k As Integer = 0 To 12
                                If MyText = ("MonthPower(" & i & "," & j & "," & k & ")") Then
                                    ' The element reads its whole sub-block and returns the index
                                    ' after that block's END, so Index jumps past it.
                                    Index = MonthPower(i, j, k).LoadFormFileString(MyText, Index)
                                End If
                            Next
                        Next
                    Next
                End If

                ' Block carries the id, so only this block's own header and footer match; START
                ' steps past the header and END returns the next index to the caller.
                If MyName = Block Then
                    MyData = GS.Part(Index).Data
                    If MyData = "START" Then Index = Index + 1
                    If MyData = "END" Then Return Index + 1
                End If

                ' A record that matched nothing would otherwise be read again forever.
                If Index = StepStart Then Index = Index + 1
            Loop
        End If
        Return 0

    End Function

    Public Sub Savedata(ByVal Name As String)
        '
        '==============================================================================
        Dim IdName As String
        Dim MyName As String
        Try

            ' The shared counter gives each written block a distinct id, and nested elements raise
            ' it further; they also write straight to GS.All, so they must run between this
            ' block's START and END lines.
            GS.BlockId += 1
            IdName = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & IdName & ">START</>" & vbNewLine

            GS.All &= Save_Var_S("Version", Version)

            GS.All &= Save_Var_T("StartDate", StartDate)
            GS.All &= Save_Var_T("StopDate", StopDate)

            For i As Integer = 1 To 3
                GS.All &= Save_Var_T("StopDate", StopDate)
                For j As Integer = 1 To 3
                    For k As Integer = 0 To 12
                        MyName = "MonthPower(" & i & "," & j & "," & k & ")"
                        MonthPower(i, j, k).Savedata(MyName)
                    Next
                Next
            Next

            GS.All &= "<Block:" & IdName & ">END</>" & vbNewLine

        Catch ex As Exception
            Call MsgBox(ex.ToString())

        End Try

    End Sub
    Public Sub Calculate()
        Dim P_Indoor As Single = 0
        Dim P_Outdoor As Single = 0

        For i As Integer = 1 To 3
            For j As Integer = 1 To 3
                For k As Integer = 1 To 12
                    ' Example: with volume 100 and an exchange rate of 0.5, this gives
                    ' 1.2*1000*100*0.5/3600, about 16.7 times P_Indoor.
                    MonthPower(i, j, k).Ventilation = CSng(P_Indoor * 1.2 * 1000 * Mother.Building.GEOMETRI.Volym * Mother.Building.HVAC.Omsättning(i) / 3600)
                    MonthPower(i, j, k).Totalt = MonthPower(i, j, k).Ledning + MonthPower(i, j, k).Ventilation
                    MonthPower(i, j, k).EffektPerM3 = CSng(MonthPower(i, j, k).Totalt / Mother.Building.GEOMETRI.Volym)
                    ' Example: a Totalt of 2000 gives 48 per day, 336 per week and 1488 per month,
                    ' since every month is counted as 31 days.
                    MonthPower(i, j, k).EnergiDygn = MonthPower(i, j, k).Totalt / 1000 * 24
                    MonthPower(i, j, k).EnergiVecka = MonthPower(i, j, k).EnergiDygn * 7
                    MonthPower(i, j, k).EnergiMånad = MonthPower(i, j, k).EnergiDygn * 31
                Next
            Next
        Next

    End Sub

End Class
