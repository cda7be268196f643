''' <summary>
''' Edits a schedule of one phase index and one indoor temperature per month on a working copy of
''' ALT(1).SCHEDULE, with months stored in MySchedule.MV at index (year-1)*12+month. Load copies the
''' schedule and fills the controls. DrawList shows one row per month with aligned columns and draws
''' colored phase bars beside the list. Selecting rows opens a single-month or a multi-month edit
''' panel, and its OK buttons write into MV and call DrawList again, which also checks that phases
''' never decrease and enables OK to match. OK copies the result back, works out each phase's first
''' and last month and runs ALT(1).CalcAll.
''' </summary>
Public Class Schedule_Basic
    ''' <summary>
    ''' Working copy that every handler edits; ALT(1).SCHEDULE changes only in OK_Button_Click.
    ''' Months are addressed from 1 as (year-1)*12+month, so January of year 2 is MV(13).
    ''' </summary>
    Public MySchedule As Schedule_Class
    ''' <summary>
    ''' Stays False through Form Load, so the events raised while the form is filled (year combo,
    ''' year checkbox, start-year text) neither call ChangeYear nor rebuild the list before
    ''' MySchedule is set up.
    ''' </summary>
    Private Ready As Boolean = False
    Private Mode_Global As Integer
    ''' <summary>
    ''' Set by ViasaResultat_Fas to the one phase that all selected months share, or to -1 when they
    ''' mix phases; it is used to preselect ChangeFas_ComboBox.
    ''' </summary>
    Private OldSelectedFace As Integer
    ''' <summary>
    ''' Month indexes of the current multi-selection as built by GetSelectedIndex. Slot 0 is unused
    ''' and slots 1..n hold 1-based MV indexes; both multi-edit OK buttons loop over it.
    ''' </summary>
    Private IndexLista() As Integer
    ''' <summary>
    ''' Status texts for FEL_LABEL: Feltext_0 is the idle prompt, Feltext_1 is shown in dark red
    ''' while the phase order check in DrawList fails, and Feltext_2 is shown while an edit panel is
    ''' open.
    ''' </summary>
    Dim Feltext_0 As String = "Välj en eller flera rader för att ändra"
    Dim Feltext_1 As String = "OBS Faser måste gå i storleksordning!"
    Dim Feltext_2 As String = "Mata in värde eller avryt ditt val med knapp längst ner till höger"

    ''' <summary>
    ''' Builds the working copy and fills the controls while Ready is still False, then sets Ready
    ''' and draws once. The order matters because setting NrOfYear_ComboBox.SelectedIndex raises its
    ''' change event, which would otherwise call ChangeYear on the freshly loaded schedule.
    ''' </summary>
    Private Sub Schedule_Form_1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MySchedule = New Schedule_Class
        MySchedule.CopyOf(ALT(1).SCHEDULE)
        MySchedule.CompleteName.SetMyComplets(0, 0)
        ' Month count for the phase order check in DrawList; for example, 3 years give 36.
        MySchedule.NrOfMonthTotal = 12 * MySchedule.NrOfYear
        TextBox_KritiskRH.Text = ALT(1).FUKT.KritiskRH
        MySchedule.MV_NrOf = MySchedule.MV_NrOf
        FEL_LABEL.Text = Feltext_0
        FEL_LABEL.ForeColor = Color.Black

        ' Ten entries "1" to "10", so SelectedIndex + 1 is always the year count.
        NrOfYear_ComboBox.Items.Clear()
        For i = 1 To 10
            NrOfYear_ComboBox.Items.Add(CStr(i))
        Next
        ' Both phase combos list five entries, so SelectedIndex equals FasIndex directly: 0 before
        ' phase 1, 1 to 3 the phases, 4 after phase 3. The edit buttons store SelectedIndex as
        ' FasIndex, and the single-month panel sets it from FasIndex.
        ChangeFas_ComboBox.Items.Clear()
        ChangeFas_ComboBox.Items.Add("Innan byggstart")
        ChangeFas_ComboBox.Items.Add("1")
        ChangeFas_ComboBox.Items.Add("2")
        ChangeFas_ComboBox.Items.Add("3")
        ChangeFas_ComboBox.Items.Add("Efter fas 3")
        OneChangeFas_ComboBox.Items.Clear()
        OneChangeFas_ComboBox.Items.Add("Innan byggstart")
        OneChangeFas_ComboBox.Items.Add("1")
        OneChangeFas_ComboBox.Items.Add("2")
        OneChangeFas_ComboBox.Items.Add("3")
        OneChangeFas_ComboBox.Items.Add("Efter fas 3")

        ' The start-year input is visible only while a specific start year is used; YearName reads
        ' these controls whenever DrawList builds row labels.
        UseSpecificYear_CheckBox.Checked = MySchedule.UseSpecificYear
        SpecificYearStart_TextBox.Text = CStr(MySchedule.SpecificYearFirst)
        SpecificYearStart_TextBox.Visible = MySchedule.UseSpecificYear
        SpecificYearStart_Label.Visible = MySchedule.UseSpecificYear
        Dim Index As Integer
        For YE = 1 To MySchedule.NrOfYear
            For Mo = 1 To 12
                Index = (YE - 1) * 12 + Mo
                ' Phase indexes are kept as absolute values, so a negative FasIndex in the loaded
                ' schedule is shown, checked and colored as positive; for example, -2 becomes 2.
                MySchedule.MV(Index).FasIndex = Math.Abs(MySchedule.MV(Index).FasIndex)
                MySchedule.MV(Index).IndoorTemp = MySchedule.MV(Index).IndoorTemp
            Next
        Next
        ' Selects the current year count; because Ready is still False, the change handler does
        ' nothing here.
        NrOfYear_ComboBox.SelectedIndex = MySchedule.NrOfYear - 1
        Ready = True
        DrawList()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from MySchedule. It checks the phase order, lays out the rows in two
    ''' passes, stores each month's Display_Name and places the three phase bars next to the list.
    ''' Every edit, cancel and year-setting change ends here.
    ''' </summary>
    Sub DrawList()
        If Ready Then
            Dim Index As Integer
            Dim Fas As Integer
            ListBox.Items.Clear()
            Dim MaxLangd() As Integer = {0, 0, 0, 0}
            Dim Line(3) As String
            Dim FelFas = False
            ' Phases must not decrease from one month to the next. For example, 0,1,1,2,1 fails at
            ' the step from 2 to 1. A failed check disables OK, so an out-of-order schedule cannot
            ' be written back.
            For i = 1 To MySchedule.NrOfMonthTotal - 1
                If MySchedule.MV(i).FasIndex > MySchedule.MV(i + 1).FasIndex Then
                    FelFas = True
                    Exit For
                End If
            Next
            If FelFas Then
                FEL_LABEL.Text = Feltext_1
                FEL_LABEL.ForeColor = Color.DarkRed
            Else
                FEL_LABEL.Text = Feltext_0
                FEL_LABEL.ForeColor = Color.Black
            End If
            OK_Button.Enabled = Not FelFas

            ' The first pass only measures. The longest label, phase text and temperature text set
            ' the column widths for the second pass, so both passes must build the same texts.
            For YE = 1 To MySchedule.NrOfYear
                For Mo = 1 To 12
                    Index = (YE - 1) * 12 + Mo
                    Fas = MySchedule.MV(Index).FasIndex
                    ' The year part comes from YearName, so with a specific start year the rows
                    ' show start-based year numbers instead of 1, 2, 3.
                    Line(1) = MonthNameLong(Mo) & " år " & CStr(YearName(YE))
                    If MaxLangd(1) < Line(1).Length Then MaxLangd(1) = Line(1).Length
                    ' Phases 0 and 4 get their own names and phases 1 to 3 show as "Fas = n"; the
                    ' second pass repeats this choice exactly.
                    If Fas = 0 Then
                        Line(2) = "Före fas 1"
                    ElseIf Fas = 4 Then
                        Line(2) = "Efter fas 3"
                    Else
                        Line(2) = "Fas = " & Fas
                    End If
                    If MaxLangd(2) < Line(2).Length Then MaxLangd(2) = Line(2).Length
                    Line(3) = "  Temp = " & MySchedule.MV(Index).IndoorTemp & " °C"
                    If MaxLangd(3) < Line(3).Length Then MaxLangd(3) = Line(3).Length
                Next
            Next

            Dim Fas1Low As Integer = 0
            For YE = 1 To MySchedule.NrOfYear
                For Mo = 1 To 12
                    Index = (YE - 1) * 12 + Mo
                    Fas = MySchedule.MV(Index).FasIndex
                    ' Display_Name is stored on the month itself, so any code reading MV sees the
                    ' same label as the list row.
                    MySchedule.MV(Index).Display_Name = MonthNameLong(Mo) & " år " & CStr(YearName(YE))
                    ' Each column goes through FixLength with its widest first-pass length plus 3
                    ' characters for the label column and plus 2 for the others, so all rows get
                    ' the same column widths.
                    Line(1) = MySchedule.FixLength(MySchedule.MV(Index).Display_Name, MaxLangd(1) + 3)
                    If Fas = 0 Then
                        Line(2) = MySchedule.FixLength("Före fas 1", MaxLangd(2) + 2)
                    ElseIf Fas = 4 Then
                        Line(2) = MySchedule.FixLength("Efter fas 3", MaxLangd(2) + 2)
                    Else
                        Line(2) = MySchedule.FixLength("Fas = " & Fas, MaxLangd(2) + 2)
                    End If
                    Line(3) = MySchedule.FixLength("  Temp = " & MySchedule.MV(Index).IndoorTemp & " °C", MaxLangd(3) + 2)
                    ListBox.Items.Add(Line(1) & Line(2) & Line(3))
                    Fas1Low += 1

                    Select Case MySchedule.MV(Index).FasIndex
                        Case 1
                        Case 2
                        Case 3
                    End Select
                Next
            Next
            ' For each phase 1 to 3, the loop finds the first row of its first run (LineAbove) and
            ' the row just after that run (LineBelow); the bars use slots 1 to 3 only.
            Dim SeenFaceAbove() As Boolean = {False, False, False, False}
            Dim SeenFaceBelow() As Boolean = {False, False, False, False}
            Dim LineAbove() As Integer = {0, 0, 0, 0}
            Dim LineBelow() As Integer = {0, 0, 0, 0}
            Dim SisstaLine As Long

            ' SisstaLine is the y position of the current row: the list top plus 18, plus one
            ' ItemHeight for each month already passed.
            LineAbove(0) = ListBox.Top + 18
            LineBelow(0) = ListBox.Top + ListBox.Height
            SisstaLine = ListBox.Top + 18
            ' Only the first contiguous run of each phase is tracked; once SeenFaceBelow is set,
            ' later months with that phase are ignored. In a schedule that passes the order check,
            ' each phase forms a single run.
            For i = 1 To MySchedule.NrOfMonthTotal
                If SeenFaceAbove(1) Then
                    If Not SeenFaceBelow(1) Then
                        If MySchedule.MV(i).FasIndex <> 1 Then
                            LineBelow(1) = SisstaLine
                            SeenFaceBelow(1) = True
                        End If
                    End If
                Else
                    If MySchedule.MV(i).FasIndex = 1 Then
                        ' Phase 1 subtracts ItemHeight here and again from its height, while
                        ' phases 2 and 3 subtract it when Top is set; both give the same bar. With
                        ' list top 10 and ItemHeight 13, phase 1 in months 2 to 3 gives LineAbove
                        ' 28, LineBelow 67 at month 4, and so Top 28 and Height 67-28-13 = 26,
                        ' which is two rows.
                        LineAbove(1) = SisstaLine - ListBox.ItemHeight
                        SeenFaceAbove(1) = True
                    End If
                End If
                If SeenFaceAbove(2) Then
                    If Not SeenFaceBelow(2) Then
                        If MySchedule.MV(i).FasIndex <> 2 Then
                            LineBelow(2) = SisstaLine
                            SeenFaceBelow(2) = True
                        End If
                    End If
                Else
                    If MySchedule.MV(i).FasIndex = 2 Then
                        ' Example for phases 2 and 3 with the same sizes: phase 2 in months 4 to 6
                        ' gives LineAbove 67 and LineBelow 106 at month 7, so the bar has Top 54
                        ' and Height 39, which is three rows.
                        LineAbove(2) = SisstaLine
                        SeenFaceAbove(2) = True
                    End If
                End If
                If SeenFaceAbove(3) Then
                    If Not SeenFaceBelow(3) Then
                        If MySchedule.MV(i).FasIndex <> 3 Then
                            LineBelow(3) = SisstaLine
                            SeenFaceBelow(3) = True
                        End If
                    End If
                Else
                    If MySchedule.MV(i).FasIndex = 3 Then
                        LineAbove(3) = SisstaLine
                        SeenFaceAbove(3) = True
                    End If
                End If
                ' Moves down one row; after the loop SisstaLine sits one row past the last month.
                SisstaLine += ListBox.ItemHeight
            Next

            ' A phase that lasts to the last month has its bar run to the last row minus 2 px, but
            ' never past the list bottom.
            If SeenFaceAbove(1) And LineBelow(1) = 0 Then LineBelow(1) = SisstaLine - 2
            If SeenFaceAbove(2) And LineBelow(2) = 0 Then LineBelow(2) = SisstaLine - 2
            If SeenFaceAbove(3) And LineBelow(3) = 0 Then
                LineBelow(3) = SisstaLine - 2
                If LineBelow(3) > ListBox.Top + ListBox.Height Then
                    LineBelow(3) = ListBox.Top + ListBox.Height
                End If
            End If
            ' No bar may reach below the list's bottom edge, whatever the run lengths.
            Dim Hojd As Long = ListBox.Top + ListBox.Height
            If LineBelow(1) > Hojd Then LineBelow(1) = Hojd
            If LineBelow(2) > Hojd Then LineBelow(2) = Hojd
            If LineBelow(3) > Hojd Then LineBelow(3) = Hojd
            RectangleShape1.Top = LineAbove(1)
            RectangleShape1.Height = LineBelow(1) - LineAbove(1) - ListBox.ItemHeight
            RectangleShape2.Top = LineAbove(2) - ListBox.ItemHeight
            RectangleShape2.Height = LineBelow(2) - LineAbove(2)
            RectangleShape3.Top = LineAbove(3) - ListBox.ItemHeight
            RectangleShape3.Height = LineBelow(3) - LineAbove(3)
            ' All three bars sit 3 px to the right of the list.
            RectangleShape1.Left = ListBox.Left + ListBox.Width + 3
            RectangleShape2.Left = ListBox.Left + ListBox.Width + 3
            RectangleShape3.Left = ListBox.Left + ListBox.Width + 3

            MySchedule.MV_NrOf = MySchedule.MV_NrOf
        End If
        ' Runs even before Ready is set. Bars show only while the list has fewer than 25 rows,
        ' which means one or two years (12 or 24 rows); three or more years hide them.
        Dim Visa As Boolean = ListBox.Items.Count < 25
        RectangleShape1.Visible = Visa
        RectangleShape2.Visible = Visa
        RectangleShape3.Visible = Visa
    End Sub

    ''' <summary>
    ''' Turns the combo position into a year count (index 0 means 1 year), calls
    ''' MySchedule.ChangeYear with it, sets the month count to Year*12 and redraws.
    ''' </summary>
    Private Sub NrOfYear_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NrOfYear_ComboBox.SelectedIndexChanged
        If Ready Then
            Dim Year As Integer = NrOfYear_ComboBox.SelectedIndex + 1
            MySchedule.ChangeYear(Year)

            MySchedule.NrOfYear = Year
            MySchedule.MV_NrOf = Year * 12

            If Diagram_Auto_CheckBox.Checked Then
            End If

            DrawList()
        End If
    End Sub

    Sub Set_Diagram_Data()

    End Sub
    ''' <summary>
    ''' Returns the 1-based month index of each selected row in slots 1..n, with slot 0 left unused,
    ''' in the order SelectedItems reports them. Each selected item is found by comparing it with
    ''' the rows from the top, and the first equal row is taken. With list rows 3 and 5 selected,
    ''' the result is {0, 4, 6}.
    ''' </summary>
    Function GetSelectedIndex(ByVal LB As ListBox) As Integer()
        Dim retval() As Integer
        Dim FoundIndex As Integer
        Dim FasFrom As Integer
        Dim FasTo As Integer
        Dim Fas As Integer
        ' Slot 0 is created first, so callers can loop from 1 to Count - 1 even when nothing
        ' matches.
        ReDim Preserve retval(0)
        Dim Count As Integer = 0
        Dim NrOf = LB.SelectedItems.Count
        For Each i In LB.SelectedItems
            For j = 0 To LB.Items.Count - 1
                If LB.Items(j) = i Then
                    FasFrom = j + 1
                    FasTo = j
                    Fas = MySchedule.MV(FasFrom).FasIndex

                    Count += 1
                    ReDim Preserve retval(Count)
                    retval(Count) = FasTo + 1
                    Exit For
                End If
            Next
        Next
        Return retval
    End Function
    ''' <summary>
    ''' Counts the selected months for each phase 0 to 4 and returns the phases found in ascending
    ''' order, as in "Hittade faser är 1,2", or "Hittade inga faser" when no month is given. It also
    ''' sets OldSelectedFace: the phase itself when every selected month shares it, otherwise -1.
    ''' For example, phases 1,1,2 give "…1,2" and -1.
    ''' </summary>
    Function ViasaResultat_Fas(ByVal LB As ListBox, ByVal FoundItem() As Integer) As String
        Dim Counter(4) As Integer
        For i = 1 To FoundItem.Count - 1
            Dim Element = MySchedule.MV(FoundItem(i)).FasIndex
            Counter(Element) += 1
        Next
        Dim retval As String = "Hittade faser är "
        Dim FasCount As Integer = 0
        Dim Hittad As Integer = -1
        For i As Integer = 0 To 4
            If Counter(i) > 0 Then
                retval &= CStr(i) & ","
                FasCount += 1
                Hittad = i
            End If
        Next
        If retval = "Hittade faser är " Then
            retval = "Hittade inga faser"
        Else
            ' Drops the trailing comma that the loop leaves.
            retval = Microsoft.VisualBasic.Left(retval, retval.Length - 1)
        End If
        OldSelectedFace = -1
        If FasCount = 1 Then OldSelectedFace = Hittad


        Return retval
    End Function
    ''' <summary>
    ''' Collects the distinct temperatures of the selected months into T in first-seen order, with
    ''' their counts in C, and returns the count followed by the values. The first distinct value,
    ''' T(1), is also put into ChangeTemp_TextBox as the starting value for a bulk change.
    ''' </summary>
    Function ViasaResultat_Temp(ByVal LB As ListBox, ByVal FoundItem() As Integer) As String
        Dim Index As Integer
        Dim T(600) As Integer
        Dim C(600) As Double
        Dim NrOfTemps As Integer = 0
        Dim Temp As Double
        Dim Found As Boolean
        Dim NrOfDiffrentValue As Integer = 0
        Dim retval As String

        ' -999 marks an unused slot; slot 0 is never filled.
        For i = 0 To 600
            T(i) = -999
            C(i) = 0
        Next
        NrOfTemps = 0
        NrOfDiffrentValue = 0

        For i = 1 To FoundItem.Count - 1
            Index = FoundItem(i)
            Temp = MySchedule.MV(Index).IndoorTemp
            Found = False
            ' Linear search over the values found so far; a repeated temperature only raises its
            ' count and adds no new entry.
            For j = 1 To NrOfDiffrentValue
                If T(j) = Temp Then
                    C(j) += 1
                    Found = True
                End If
            Next
            If Not Found Then
                NrOfDiffrentValue += 1
                C(NrOfDiffrentValue) += 1
                T(NrOfDiffrentValue) = Temp
            End If
        Next
        ' A single value gets its own wording; otherwise the number of distinct values leads the
        ' text.
        If NrOfDiffrentValue = 1 Then
            retval = "En hittade temperaturer som är "
        Else
            retval = CStr(NrOfDiffrentValue) & " hittade temperaturer som är "
        End If
        For i = 1 To NrOfDiffrentValue
            If i > 1 Then retval &= ", "
            retval &= CStr(T(i))
        Next
        ChangeTemp_TextBox.Text = T(1)
        Return retval
    End Function

    ''' <summary>
    ''' More than one selected row opens the multi-edit panels; otherwise the single-month panel
    ''' opens. Either way, the cancel button is shown. A cleared selection, as when DrawList empties
    ''' the list, opens nothing.
    ''' </summary>
    Private Sub ListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox.SelectedIndexChanged
        Dim Visa As Integer
        Dim Fas As Integer
        If ListBox.SelectedIndex = -1 Then Exit Sub
        If ListBox.SelectedItems.Count > 1 Then
            ' Fills IndexLista, which the two multi-edit OK buttons read later; it keeps this
            ' content until the next multi-selection.
            IndexLista = GetSelectedIndex(ListBox)

            Multi_Fas_Label.Text = "Valda  månader är "
            Multi_Temp_Label.Text = "Valda  månader är "
            ' Both labels list the chosen month indexes, for example " 4 5 6".
            For i As Integer = 1 To IndexLista.Count - 1
                Multi_Fas_Label.Text &= " " & CStr(IndexLista(i))
                Multi_Temp_Label.Text &= " " & CStr(IndexLista(i))
            Next
            ' ViasaResultat_Fas must run before the combo preselection below because it sets
            ' OldSelectedFace; ViasaResultat_Temp also fills ChangeTemp_TextBox.
            Tidigareinnehåll_Fas_Label.Text = ViasaResultat_Fas(ListBox, IndexLista)
            Tidigareinnehåll_Temp_Label.Text = ViasaResultat_Temp(ListBox, IndexLista)

            OneSelection_Change_Panel.Visible = False
            MultiSelection_FaseChange_Panel.Visible = True
            MultiSelection_TempChange_Panel.Visible = True

            If OldSelectedFace <> -1 Then
                ChangeFas_ComboBox.SelectedIndex = OldSelectedFace
            Else
                ChangeFas_ComboBox.SelectedIndex = 0
            End If


            ' The found-phases text is parsed back: removing the prefix and splitting on commas
            ' gives one entry per distinct phase, and the strips over ChangeFas_ComboBox follow
            ' that count as one full width, two halves or three thirds. With a 120 px combo and
            ' phases 1,2,3, the strips start at Left, Left+40 and Left+80, each 40 px wide.
            Dim Tal$ = Tidigareinnehåll_Fas_Label.Text.Replace("Hittade faser är ", "")
            Dim Texter = Tal$.Split(",")
            Select Case Texter.Count
                Case 0
                    RectangleShape4.Visible = False
                    RectangleShape5.Visible = False
                    RectangleShape6.Visible = False
                Case 1
                    RectangleShape4.Left = ChangeFas_ComboBox.Left
                    RectangleShape4.Width = ChangeFas_ComboBox.Width
                    ' Color code shared by all strips: phase 1 is pink, 2 light green, 3 light
                    ' blue, and anything else (0 or 4) orange. With "Hittade inga faser" there is
                    ' no prefix to remove, so Val returns 0 and the strip is orange.
                    Select Case Val(Texter(0))
                        Case 1
                            RectangleShape4.BackColor = Color.Pink
                        Case 2
                            RectangleShape4.BackColor = Color.LightGreen
                        Case 3
                            RectangleShape4.BackColor = Color.LightBlue
                        Case Else
                            RectangleShape4.BackColor = Color.Orange
                    End Select
                    RectangleShape4.Visible = True
                    RectangleShape5.Visible = False
                    RectangleShape6.Visible = False
                Case 2
                    RectangleShape4.Left = ChangeFas_ComboBox.Left
                    RectangleShape4.Width = CInt(ChangeFas_ComboBox.Width / 2)
                    RectangleShape5.Left = CInt(ChangeFas_ComboBox.Left + ChangeFas_ComboBox.Width / 2)
                    RectangleShape5.Width = CInt(ChangeFas_ComboBox.Width / 2)
                    Select Case Val(Texter(0))
                        Case 1
                            RectangleShape4.BackColor = Color.Pink
                        Case 2
                            RectangleShape4.BackColor = Color.LightGreen
                        Case 3
                            RectangleShape4.BackColor = Color.LightBlue
                        Case Else
                            RectangleShape4.BackColor = Color.Orange
                    End Select
                    Select Case Val(Texter(1))
                        Case 1
                            RectangleShape5.BackColor = Color.Pink
                        Case 2
                            RectangleShape5.BackColor = Color.LightGreen
                        Case 3
                            RectangleShape5.BackColor = Color.LightBlue
                        Case Else
                            RectangleShape5.BackColor = Color.Orange
                    End Select
                    RectangleShape4.Visible = True
                    RectangleShape5.Visible = True
                    RectangleShape6.Visible = False
                Case 3
                    RectangleShape4.Left = ChangeFas_ComboBox.Left
                    RectangleShape4.Width = CInt(ChangeFas_ComboBox.Width / 3)
                    RectangleShape5.Left = CInt(ChangeFas_ComboBox.Left + ChangeFas_ComboBox.Width / 3)
                    RectangleShape5.Width = CInt(ChangeFas_ComboBox.Width / 3)
                    RectangleShape6.Left = CInt(ChangeFas_ComboBox.Left + ChangeFas_ComboBox.Width / 3 * 2)
                    RectangleShape6.Width = CInt(ChangeFas_ComboBox.Width / 3)
                    Select Case Val(Texter(0))
                        Case 1
                            RectangleShape4.BackColor = Color.Pink
                        Case 2
                            RectangleShape4.BackColor = Color.LightGreen
                        Case 3
                            RectangleShape4.BackColor = Color.LightBlue
                        Case Else
                            RectangleShape4.BackColor = Color.Orange
                    End Select
                    Select Case Val(Texter(1))
                        Case 1
                            RectangleShape5.BackColor = Color.Pink
                        Case 2
                            RectangleShape5.BackColor = Color.LightGreen
                        Case 3
                            RectangleShape5.BackColor = Color.LightBlue
                        Case Else
                            RectangleShape5.BackColor = Color.Orange
                    End Select
                    Select Case Val(Texter(2))
                        Case 1
                            RectangleShape6.BackColor = Color.Pink
                        Case 2
                            RectangleShape6.BackColor = Color.LightGreen
                        Case 3
                            RectangleShape6.BackColor = Color.LightBlue
                        Case Else
                            RectangleShape6.BackColor = Color.Orange
                    End Select
                    RectangleShape4.Visible = True
                    RectangleShape5.Visible = True
                    RectangleShape6.Visible = True
            End Select

            Select Case MySchedule.MV(1).FasIndex
                Case 1
                    RectangleShape_ChangeOneMonth.BackColor = Color.Pink
                Case 2
                    RectangleShape_ChangeOneMonth.BackColor = Color.LightGreen
                Case 3
                    RectangleShape_ChangeOneMonth.BackColor = Color.LightBlue
                Case Else
                    RectangleShape_ChangeOneMonth.BackColor = Color.Orange
            End Select
        Else
            ' Single selection: the row index plus one is the month index into MV.
            Visa = ListBox.SelectedIndex + 1
            Select Case MySchedule.MV(Visa).FasIndex
                Case 1
                    RectangleShape_ChangeOneMonth.BackColor = Color.Pink
                Case 2
                    RectangleShape_ChangeOneMonth.BackColor = Color.LightGreen
                Case 3
                    RectangleShape_ChangeOneMonth.BackColor = Color.LightBlue
                Case Else
                    RectangleShape_ChangeOneMonth.BackColor = Color.Orange
            End Select

            OneSelection_Change_Panel.Visible = True
            MultiSelection_FaseChange_Panel.Visible = False
            MultiSelection_TempChange_Panel.Visible = False

            OneChangeFace_Label.Text = "Ändra fas för " & MySchedule.MV(Visa).FasIndex
            ' The combo position equals FasIndex, so the month's current phase is preselected.
            OneChangeFas_ComboBox.SelectedIndex = MySchedule.MV(Visa).FasIndex
            OneChangeTemp_TextBox.Text = MySchedule.MV(Visa).IndoorTemp
        End If
        ' Feltext_2 stays until the next DrawList puts back Feltext_0 or Feltext_1.
        CancelSelection_Panel.Visible = True
        FEL_LABEL.Text = Feltext_2
        FEL_LABEL.ForeColor = Color.Black

    End Sub


    ''' <summary>
    ''' Sets up the multi-selection phase panel as the multi-row branch of
    ''' ListBox_SelectedIndexChanged does, including IndexLista, OldSelectedFace and the colored
    ''' strips. It leaves the month labels, the temperature summary and the cancel panel unchanged.
    ''' </summary>
    Sub listTemp()
        IndexLista = GetSelectedIndex(ListBox)

        OneSelection_Change_Panel.Visible = False
        MultiSelection_FaseChange_Panel.Visible = True
        MultiSelection_TempChange_Panel.Visible = True


        Tidigareinnehåll_Fas_Label.Text = ViasaResultat_Fas(ListBox, IndexLista)
        If OldSelectedFace <> -1 Then
            ChangeFas_ComboBox.SelectedIndex = OldSelectedFace
        Else
            ChangeFas_ComboBox.SelectedIndex = 0
        End If

        Dim Tal$ = Tidigareinnehåll_Fas_Label.Text.Replace("Hittade faser är ", "")
        Dim Texter() As String = Tal.Split(",")
        Select Case Texter.Count
            Case 0
                RectangleShape4.Visible = False
                RectangleShape5.Visible = False
                RectangleShape6.Visible = False
            Case 1
                RectangleShape4.Left = ChangeFas_ComboBox.Left
                RectangleShape4.Width = ChangeFas_ComboBox.Width
                Select Case Val(Texter(0))
                    Case 1
                        RectangleShape4.BackColor = Color.Pink
                    Case 2
                        RectangleShape4.BackColor = Color.LightGreen
                    Case 3
                        RectangleShape4.BackColor = Color.LightBlue
                    Case Else
                        RectangleShape4.BackColor = Color.Orange
                End Select
                RectangleShape4.Visible = True
                RectangleShape5.Visible = False
                RectangleShape6.Visible = False
            Case 2
                RectangleShape4.Left = ChangeFas_ComboBox.Left
                RectangleShape4.Width = CInt(ChangeFas_ComboBox.Width / 2)
                RectangleShape5.Left = CInt(ChangeFas_ComboBox.Left + ChangeFas_ComboBox.Width / 2)
                RectangleShape5.Width = CInt(ChangeFas_ComboBox.Width / 2)
                Select Case Val(Texter(0))
                    Case 1
                        RectangleShape4.BackColor = Color.Pink
                    Case 2
                        RectangleShape4.BackColor = Color.LightGreen
                    Case 3
                        RectangleShape4.BackColor = Color.LightBlue
                    Case Else
                        RectangleShape4.BackColor = Color.Orange
                End Select
                Select Case Val(Texter(1))
                    Case 1
                        RectangleShape5.BackColor = Color.Pink
                    Case 2
                        RectangleShape5.BackColor = Color.LightGreen
                    Case 3
                        RectangleShape5.BackColor = Color.LightBlue
                    Case Else
                        RectangleShape5.BackColor = Color.Orange
                End Select
                RectangleShape4.Visible = True
                RectangleShape5.Visible = True
                RectangleShape6.Visible = False
            Case 3
                RectangleShape4.Left = ChangeFas_ComboBox.Left
                RectangleShape4.Width = CInt(ChangeFas_ComboBox.Width / 3)
                RectangleShape5.Left = CInt(ChangeFas_ComboBox.Left + ChangeFas_ComboBox.Width / 3)
                RectangleShape5.Width = CInt(ChangeFas_ComboBox.Width / 3)
                RectangleShape6.Left = CInt(ChangeFas_ComboBox.Left + ChangeFas_ComboBox.Width / 3 * 2)
                RectangleShape6.Width = CInt(ChangeFas_ComboBox.Width / 3)
                Select Case Val(Texter(0))
                    Case 1
                        RectangleShape4.BackColor = Color.Pink
                    Case 2
                        RectangleShape4.BackColor = Color.LightGreen
                    Case 3
                        RectangleShape4.BackColor = Color.LightBlue
                    Case Else
                        RectangleShape4.BackColor = Color.Orange
                End Select
                Select Case Val(Texter(1))
                    Case 1
                        RectangleShape5.BackColor = Color.Pink
                    Case 2
                        RectangleShape5.BackColor = Color.LightGreen
                    Case 3
                        RectangleShape5.BackColor = Color.LightBlue
                    Case Else
                        RectangleShape5.BackColor = Color.Orange
                End Select
                Select Case Val(Texter(2))
                    Case 1
                        RectangleShape6.BackColor = Color.Pink
                    Case 2
                        RectangleShape6.BackColor = Color.LightGreen
                    Case 3
                        RectangleShape6.BackColor = Color.LightBlue
                    Case Else
                        RectangleShape6.BackColor = Color.Orange
                End Select
                RectangleShape4.Visible = True
                RectangleShape5.Visible = True
                RectangleShape6.Visible = True
        End Select

        Select Case MySchedule.MV(1).FasIndex
            Case 1
                RectangleShape_ChangeOneMonth.BackColor = Color.Pink
            Case 2
                RectangleShape_ChangeOneMonth.BackColor = Color.LightGreen
            Case 3
                RectangleShape_ChangeOneMonth.BackColor = Color.LightBlue
            Case Else
                RectangleShape_ChangeOneMonth.BackColor = Color.Orange
        End Select

    End Sub
    ''' <summary>
    ''' Turns a year number 1..NrOfYear into the label shown in the list. With the checkbox set,
    ''' year n becomes start + n - 1, so start 7 and year 3 give 9. Val reads leading digits, so
    ''' empty or non-numeric text counts as 0.
    ''' </summary>
    Function YearName(ByVal YearIn As Integer) As Integer
        If UseSpecificYear_CheckBox.Checked Then
            Return CInt(YearIn - 1 + Val(SpecificYearStart_TextBox.Text))
        Else
            Return YearIn
        End If
    End Function
    ''' <summary>
    ''' Writes the chosen phase (combo position equals FasIndex) to every month in IndexLista,
    ''' closes the multi panels and redraws; DrawList then decides whether the new order allows OK.
    ''' </summary>
    Private Sub ChangeFas_Ok_Button_Click(sender As Object, e As EventArgs) Handles ChangeFas_Ok_Button.Click
        Dim Index As Integer
        For j = 1 To IndexLista.Count - 1
            Index = IndexLista(j)
            MySchedule.MV(Index).FasIndex = ChangeFas_ComboBox.SelectedIndex
        Next
        MultiSelection_FaseChange_Panel.Visible = False
        MultiSelection_TempChange_Panel.Visible = False
        CancelSelection_Panel.Visible = False
        DrawList()
    End Sub


    ''' <summary>
    ''' Same pattern for temperature: one value from ChangeTemp_TextBox, converted by DVal, goes to
    ''' every selected month.
    ''' </summary>
    Private Sub ChangeTemp_Ok_Button_Click(sender As Object, e As EventArgs) Handles ChangeTemp_Ok_Button.Click
        Dim Index As Integer
        For j = 1 To IndexLista.Count - 1
            Index = IndexLista(j)
            MySchedule.MV(Index).IndoorTemp = DVal(ChangeTemp_TextBox.Text)
        Next
        MultiSelection_FaseChange_Panel.Visible = False
        MultiSelection_TempChange_Panel.Visible = False
        CancelSelection_Panel.Visible = False
        DrawList()
    End Sub

    ''' <summary>
    ''' Takes the month from the list's current selection, so that row must still be the one that
    ''' opened the single-month panel; phase and temperature are written together.
    ''' </summary>
    Private Sub ChangeAMonth_Ok_Button_Click(sender As Object, e As EventArgs) Handles ChangeAMonth_Ok_Button.Click
        Dim Mo As Integer = ListBox.SelectedIndex + 1
        MySchedule.MV(Mo).FasIndex = OneChangeFas_ComboBox.SelectedIndex
        MySchedule.MV(Mo).IndoorTemp = DVal(OneChangeTemp_TextBox.Text)
        OneSelection_Change_Panel.Visible = False
        CancelSelection_Panel.Visible = False
        DrawList()
    End Sub
    ''' <summary>
    ''' Commits the working copy. Critical RH and the schedule go back to ALT(1), the year settings
    ''' are read again from the controls, and the diagram range is reset to cover every month.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim LastIndex As Integer
        ALT(1).FUKT.KritiskRH = DVal(TextBox_KritiskRH.Text)
        ALT(1).SCHEDULE.CopyOf(MySchedule)
        ALT(1).SCHEDULE.UseSpecificYear = UseSpecificYear_CheckBox.Checked
        ALT(1).SCHEDULE.SpecificYearFirst = CLng(Val(SpecificYearStart_TextBox.Text))
        ' Highest month index, taken as MV.Count minus one; because months start at 1, it is also
        ' the number of months.
        LastIndex = ALT(1).SCHEDULE.MV.Count - 1
        ALT(1).SCHEDULE.MV_NrOf = LastIndex
        ALT(1).SCHEDULE.Diagram.Start = 1
        ALT(1).SCHEDULE.Diagram.Stopp = LastIndex
        ALT(1).SCHEDULE.Diagram.NrOfMonth = LastIndex
        ALT(1).SCHEDULE.Diagram.NrOfMonth = LastIndex
        ALT(1).SCHEDULE.OkDate = Now
        ALT(1).SCHEDULE.SetNames(ALT(1).SCHEDULE.MV.Count - 1)
        Dim Index As Integer
        ' For each phase 1 to 3, Start becomes the first month with that phase and Stopp the first
        ' month after its run, with -99 marking a run that has begun but not ended. A phase that
        ' runs to the last month keeps Stopp = -99, and an absent phase keeps both at 0. With 24
        ' months, phase 2 in months 8 to 12 gives Start 8 and Stopp 13, and phase 3 in months 20
        ' to 24 gives Start 20 and Stopp -99.
        For Fa = 1 To 3
            ALT(1).SCHEDULE.Face(Fa).Start = 0
            ALT(1).SCHEDULE.Face(Fa).Stopp = 0
            For YE = 1 To ALT(1).SCHEDULE.NrOfYear
                For Mo = 1 To 12
                    Index = Mo + (YE - 1) * 12

                    If ALT(1).SCHEDULE.Face(Fa).Start = 0 And
                       ALT(1).SCHEDULE.MV(Index).FasIndex = Fa Then
                        ALT(1).SCHEDULE.Face(Fa).Start = Index
                        ALT(1).SCHEDULE.Face(Fa).Stopp = -99
                    End If
                    ' This check cannot fire in the month that sets Start, because that month has
                    ' the phase.
                    If ALT(1).SCHEDULE.Face(Fa).Stopp = -99 And
                       ALT(1).SCHEDULE.MV(Index).FasIndex <> Fa Then
                        ALT(1).SCHEDULE.Face(Fa).Stopp = Index
                    End If
                Next
            Next
        Next

        ALT(1).SCHEDULE.Fas3_ToTheEnd = False
        ' Recalculation runs on the committed schedule before the form closes.
        ALT(1).CalcAll()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching ALT(1); only OK_Button_Click writes the working copy back.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows or hides the start-year input and redraws, so row labels switch between plain and
    ''' start-based year numbers.
    ''' </summary>
    Private Sub UseSpecificYear_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UseSpecificYear_CheckBox.CheckedChanged
        SpecificYearStart_Label.Visible = UseSpecificYear_CheckBox.Checked
        SpecificYearStart_TextBox.Visible = UseSpecificYear_CheckBox.Checked
        DrawList()
    End Sub


    ''' <summary>
    ''' Every text change relabels the rows through YearName.
    ''' </summary>
    Private Sub SpecificYearStart_TextBox_TextChanged(sender As Object, e As EventArgs) Handles SpecificYearStart_TextBox.TextChanged
        DrawList()
    End Sub

    ''' <summary>
    ''' Each of the four diagram range handlers stores its combo position in MySchedule, but only
    ''' after loading is done and while the automatic diagram range is off.
    ''' </summary>
    Private Sub Diagram_Från_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Från_Month_ComboBox.SelectedIndexChanged
        If Ready And Not Diagram_Auto_CheckBox.Checked Then MySchedule.Diagram_From_Month = Diagram_Från_Month_ComboBox.SelectedIndex
    End Sub

    Private Sub Diagram_Från_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Från_Year_ComboBox.SelectedIndexChanged
        If Ready And Not Diagram_Auto_CheckBox.Checked Then MySchedule.Diagram_From_Year = Diagram_Från_Year_ComboBox.SelectedIndex
    End Sub

    Private Sub Diagram_Till_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Till_Month_ComboBox.SelectedIndexChanged
        If Ready And Not Diagram_Auto_CheckBox.Checked Then MySchedule.Diagram_To_Month = Diagram_Till_Month_ComboBox.SelectedIndex
    End Sub

    Private Sub Diagram_Till_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Till_Year_ComboBox.SelectedIndexChanged
        If Ready And Not Diagram_Auto_CheckBox.Checked Then MySchedule.Diagram_To_Year = Diagram_Till_Year_ComboBox.SelectedIndex
    End Sub

    ''' <summary>
    ''' Drops the open edit without writing anything; DrawList restores the status text and rebuilds
    ''' the list.
    ''' </summary>
    Private Sub CancelSelection_Button_Click(sender As Object, e As EventArgs) Handles CancelSelection_Button.Click
        OneSelection_Change_Panel.Visible = False
        MultiSelection_FaseChange_Panel.Visible = False
        MultiSelection_TempChange_Panel.Visible = False
        CancelSelection_Panel.Visible = False
        DrawList()
    End Sub

End Class
