' Rebuilds the check table on the form for whichever parameter is chosen in Parameter_ComboBox.
' Draw first maps that choice to an index 0 to 28 and sets the shared TabellTyp, ParameterText,
' ÅrsDataTyp and SensitivityShow values for it. It then sets the floor and facade combo boxes to
' the selection mode of that parameter, with Ready set False around each change of their selected
' index that it makes itself. Next it fills either a per-floor table or a per-month table. The
' monthly table covers the first run of phase months, or every schedule month when
' ShowAllYear_CheckBox is checked. In the monthly case it also averages each calendar month over
' the years shown and writes one year value for each of the three presentation columns (cold,
' normal and warm year).
Option Explicit On
Imports EKUB.ModuleMain
Partial Public Class Check_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments: it reads the form's controls and ALT(1), and it writes to controls and
    ''' to the shared fields set in the parameter Select. Every early exit is a Case Else branch
    ''' that first shows a message box.
    ''' </summary>
    Sub Draw()
        ' Index into Parameteritems; it stays 0 when no item matches the selected text, so an
        ' unmatched selection is drawn as the first parameter.
        Dim Parameter As Integer

        Dim i As Integer, j As Integer, N As Integer

        Dim nSelectType As String  'typ av val Unika, Unika+summa, Summa
        Dim aSelectType As String  'typ av val Unika, Unika+summa, Summa

        Dim start As Integer
        Dim IndexFas As Integer
        Dim SelectedValue As Double
        Dim STARTfas As Integer, iVån As Integer

        ' Starts as the Prop_ComboBox index plus one, but the monthly table reuses it as a loop
        ' counter: first as the schedule month while searching for phases, then as the calendar
        ' month 1 to 12 that indexes CounterInMonth and SumParameterInMonth.
        Dim nFloor As Integer
        ' Facade number handed to GetVariableValue; the value 6 serves below as the marker for all
        ' facades.
        Dim nFas As Integer
        Dim MonthSum As Integer
        Dim IndexFasStart As Integer, IndexFasEnd As Integer
        Dim EndMonths2 As Integer
        Dim SumParameter() As Double
        Dim SumParameterInMonth(,) As Double
        Dim CounterInMonth() As Integer
        Dim AR As Integer, AR2 As Integer
        Dim Pres As Integer
        Dim Num1 As Double
        Dim Num2 As Integer, Num4 As Integer

        Dim a As Boolean

        Dim iYear As Integer

        Dim Fel As Integer, ig As Integer

        Dim xx As Boolean
        ' nÅrstid is reused later as the table row of a month, counted from IndexFasStart so that
        ' the first month shown is row 1.
        Dim iSeason As Integer, nÅrstid As Integer

        ' Tests the combo box index directly, not the mapped Parameter value, so this depends on
        ' the item's position in the list.
        ComboBox1.Visible = (Parameter_ComboBox.SelectedIndex = 26)

        Type_ComboBox.Visible = False

        '//// välj parameter ////

        For i = 0 To 28

            ' Text comparison against each of the 29 entries; the loop never exits early, so if
            ' several entries match, the last one wins.
            If Parameter_ComboBox.SelectedItem = Parameteritems(i) Then
                Parameter = i
            End If

        Next

        Parameteritems(Parameter) = Parameteritems(Parameter)

        Dim nFloor0 As Integer, nFas0 As Integer
        Dim nZone As Integer

        nZone = Visa_ComboBox.SelectedIndex

        ' Item index plus one gives the facade number; with exactly five items it is shifted up
        ' once more, so index 0 becomes facade 2.
        nFas = Fasad_ComboBox.SelectedIndex + 1
        N = Fasad_ComboBox.Items.Count
        If N = 5 Then nFas = nFas + 1

        nFloor = Prop_ComboBox.SelectedIndex + 1
        ' One-based floor number; the value AntalVåningar + 1 is the entry after the last floor,
        ' which the label code below shows as all floors.
        nFloor0 = Våning_ComboBox.SelectedIndex + 1
        nFas0 = Fasad_ComboBox.Items.Count - 1

        '//// Select PARAMETER ///////////

        Select Case Parameter
            ' Each case fixes the floor mode nSelectType, the facade mode aSelectType, the table
            ' layout and the year aggregation; cases 4 to 6 are the only ones that use the
            ' per-floor table.
            Case 0
                '--- Luftflöde in---
                nSelectType = "Unika+Summa"  'Choose among Unique, Sum and Sum+Unique
                aSelectType = "Unika+Summa"
                TabellTyp = "Månader"
                ParameterText = "Luftflöde in i byggnad"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True

            Case 1
                nSelectType = "Unika+Summa"  'Choose among Unique, Sum and Sum+Unique
                aSelectType = "Unika+Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 2
                nSelectType = "Unika"  'Choose among Unique, Sum and Sum+Unique
                ' Floors are chosen one by one for this parameter, while facades are forced to the
                ' sum.
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            ' The only parameter whose year value is the mean of the calendar-month averages
            ' rather than their sum.
            Case 3
                nSelectType = "Summa"  'Choose among Unique, Sum and Sum+Unique
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Medel"
                SensitivityShow = True

            ' TabellTyp Våningar sends drawing to the per-floor table, where each row is one floor
            ' rather than one month.
            Case 4
                '--- Våningshöjd ---
                nSelectType = "Unika+Summa"
                aSelectType = "Summa"
                TabellTyp = "Våningar"
                ParameterText = "Våningshöjd"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 5
                '--- Total höjd till mitt i våning ---
                nSelectType = "Unika+Summa"
                aSelectType = "Summa"
                TabellTyp = "Våningar"
                ParameterText = "Total höjd till mitt i våning"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True

            Case 6
                '--- Total höjd till tak per våning ---
                nSelectType = "Unika+Summa"
                aSelectType = "Summa"
                TabellTyp = "Våningar"
                ParameterText = "Total höjd till tak per våning"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 7
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 8
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 9
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 10
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 11
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 12
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 13
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 14
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 15
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 16
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 17
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 18
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 19
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 20
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 21
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 22
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 23
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 24
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 25
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            Case 26
                nSelectType = "Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = True
            ' Cases 27 and 28 set SensitivityShow False, which later hides presentation columns 2
            ' and 3 and the three year headers.
            Case 27
                nSelectType = "Unika+Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "ej implementerat"
                ÅrsDataTyp = "Summa"
                SensitivityShow = False

            Case 28
                nSelectType = "Unika+Summa"
                aSelectType = "Summa"
                TabellTyp = "Månader"
                ParameterText = "Elförbrukning av fläktar"
                ÅrsDataTyp = "Summa"
                SensitivityShow = False

            Case Else
                MsgBox("Error in select parameter!  ( parameter =" & Parameter & " )")
                Exit Sub

        End Select

        ' Decides whether the user picks the floor or the floor is forced to the all-floors entry.
        Select Case nSelectType
            Case "Summa" 'Sum våning
                Våning_ComboBox.Enabled = False
                Våning_ComboBox.Visible = True
                Våning_Label.Visible = True
                Våning_Panel.Visible = False

                Ready = False 'To avoid start to Draw
                ' Forces nFloor0 to the all-floors value, so the floor label and GetVariableValue
                ' both receive it whatever the combo box held before.
                nFloor0 = ALT(1).GEOMETRI.AntalVåningar + 1

                ' Index AntalVåningar is the entry after the last floor and matches nFloor0 =
                ' AntalVåningar + 1; e.g. with 5 floors this is index 5 and nFloor0 6.
                Våning_ComboBox.SelectedIndex = ALT(1).GEOMETRI.AntalVåningar
                Ready = True
                VånVal_Label.Text = "Alla våningar"

            Case "Unika+Summa" 'Unik+ Alla
                Våning_Panel.Visible = True
                Våning_ComboBox.Enabled = True
                Våning_ComboBox.Visible = True
                Våning_Label.Visible = True
                nÅrstid = Våning_ComboBox.SelectedIndex

            Case "Unika" ' Unik
                Våning_Panel.Visible = True
                Våning_ComboBox.Enabled = True
                Våning_ComboBox.Visible = True
                Våning_Label.Visible = True
                ' A single-floor parameter cannot use the all-floors entry, so it is moved to the
                ' top floor; e.g. with 5 floors a selection of 6 becomes 5, which is combo box
                ' index 4.
                If nFloor0 = ALT(1).GEOMETRI.AntalVåningar + 1 Then nFloor0 = ALT(1).GEOMETRI.AntalVåningar

                Ready = False 'To avoid start to Draw
                Våning_ComboBox.SelectedIndex = nFloor0 - 1
                Ready = True
                nÅrstid = Våning_ComboBox.SelectedIndex


            Case Else
                MsgBox("Error in select floor! ( floor control =" & Parameter & " )")
                Exit Sub
        End Select

        ' In forced-sum mode the all-floors text is set but hidden, because the combo box is
        ' locked; otherwise the label shows all floors or names the floor through GetVåningText.
        If nFloor0 = ALT(1).GEOMETRI.AntalVåningar + 1 Then
            If nSelectType = "Summa" Then
                VånVal_Label.Text = "Alla våningar"
                VånVal_Label.Visible = False
            Else
                VånVal_Label.Text = "Alla våningar"
                VånVal_Label.Visible = True
            End If
        Else
            VånVal_Label.Text = GetVåningText(nFloor0)
            VånVal_Label.Visible = True
        End If

        '//// Fasad ComboBox ///

        Select Case aSelectType
            ' Forces the last facade item and sets nFas to 6, the all-facades marker that is
            ' tested below and passed to GetVariableValue.
            Case "Summa" 'Sum fasad
                Fasad_ComboBox.Enabled = False
                Fasad_ComboBox.Visible = True
                Fasad_Label.Visible = True
                Fasd_Panel.Visible = False

                Ready = False 'To avoid start to Draw
                Fasad_ComboBox.SelectedIndex = Fasad_ComboBox.Items.Count - 1
                nFas = 6
                Ready = True
                Fasad_Label.Text = "Alla fasader"

            Case "Unika+Summa" 'Unik+ Alla
                Fasd_Panel.Visible = True
                Fasad_ComboBox.Enabled = True
                Fasad_ComboBox.Visible = True
                Fasad_Label.Visible = True
                iSeason = Fasad_ComboBox.SelectedIndex

            Case "Unika" ' Unik
                Fasd_Panel.Visible = True
                Fasad_ComboBox.Enabled = True
                Fasad_ComboBox.Visible = True
                Fasad_Label.Visible = True
                ' Turns the all-facades marker 6 into 0 and selects the first facade item.
                If nFas = 6 Then nFas = 0
                Fasad_ComboBox.SelectedIndex = 1 - 1



            Case Else
                MsgBox("Error in select fasade control!  ( Fasade control =" & Parameter & " )")
                Exit Sub
        End Select

        If nFas = 6 Then
            If aSelectType = "Summa" Then
                FasadVal_Label.Text = "Alla fasader"
                FasadVal_Label.Visible = False
            Else
                FasadVal_Label.Text = "Alla fasader"
                FasadVal_Label.Visible = True
            End If
        Else
            ' Shows the text of the selected facade item; indexes 0 to 6 are handled, and any
            ' other index leaves the previous label text in place.
            Select Case Fasad_ComboBox.SelectedIndex
                Case 0
                    FasadVal_Label.Text = Fasad_ComboBox.Items(0)
                Case 1
                    FasadVal_Label.Text = Fasad_ComboBox.Items(1)
                Case 2
                    FasadVal_Label.Text = Fasad_ComboBox.Items(2)
                Case 3
                    FasadVal_Label.Text = Fasad_ComboBox.Items(3)
                Case 4
                    FasadVal_Label.Text = Fasad_ComboBox.Items(4)
                Case 5
                    FasadVal_Label.Text = Fasad_ComboBox.Items(5)
                Case 6
                    FasadVal_Label.Text = Fasad_ComboBox.Items(6)
            End Select
            FasadVal_Label.Visible = True
        End If

        ' Hole_Lock_Label replaces the two per-control lock labels only when both floor and facade
        ' are forced to sums.
        If nSelectType = "Summa" And aSelectType = "Summa" Then
            Vån_Lock_Label.Visible = False
            Fas_Lock_Label.Visible = False
            Hole_Lock_Label.Visible = True
        Else
            Vån_Lock_Label.Visible = True
            Fas_Lock_Label.Visible = True
            Hole_Lock_Label.Visible = False
        End If

        Label1.Text = "Kallt år"
        Label2.Text = "Normalt år"
        Label3.Text = "Varmt år"

        ' Single-row layout: one row with all three presentations for the selected floor and
        ' facade, while rows 2 to 24 are hidden.
        If SensitivityShow And a Then 'Specialare, alla variabler + alla 
            ViewNrMonth(1, 358)
            VånVal_Label.Visible = True
            FasadVal_Label.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            ShowYearData(False)

            GetLabel(1).Visible = False
            GetLabel(1).Visible = False

            GetTextBox(1, 1).Visible = True
            GetTextBox(1, 2).Visible = True
            GetTextBox(1, 3).Visible = True

            GetSortLabel(1).Visible = False
            GetSortLabel(1).Left = 538

            '//// Dålig städning 
            For j = 2 To 12 * 2

                ' Clears rows 2 to 12 * 2, so leftovers from a larger monthly table do not stay
                ' visible.
                GetLabel(j).Visible = False
                GetTextBox(j, 1).Visible = False
                GetTextBox(j, 2).Visible = False

                GetTextBox(j, 3).Visible = False
                GetSortLabel(j).Visible = False
                GetTextBox(j, 1).Visible = False
                GetTextBox(j, 2).Visible = False
                GetTextBox(j, 3).Visible = False
            Next

            '//// Metodtest
            For i = 1 To 3
                SelectedValue = GetVariableValue(1, i, Parameter, nFloor0, nFas, Fel, ig)
                ' NumberOfDigits -1 picks the decimals from the magnitude: above 1000 none, above
                ' 100 one, above 10 two, otherwise three. E.g. 1234.5 gets no decimals, exactly
                ' 1000 falls in the one-decimal band, and -15.2 is judged by 15.2 and gets two
                ' decimals. The setting 1 gives one decimal, and any other value gives six.
                If NumberOfDigits = -1 Then
                    Num1 = Math.Abs(SelectedValue)
                    If Num1 > 1000 Then
                        GetTextBox(1, i).Text = Format(SelectedValue, "0")
                    ElseIf Num1 > 100 Then
                        GetTextBox(1, i).Text = Format(SelectedValue, "0.0")
                    ElseIf Num1 > 10 Then
                        GetTextBox(1, i).Text = Format(SelectedValue, "0.00")
                    Else
                        GetTextBox(1, i).Text = Format(SelectedValue, "0.000")
                    End If
                Else

                    Select Case NumberOfDigits
                        Case 1
                            GetTextBox(1, i).Text = Format(SelectedValue, "0.0")
                        Case Else
                            GetTextBox(1, i).Text = Format(SelectedValue, "0.000000")
                    End Select
                End If
            Next

            ShowYearData(False)
        ElseIf Not SensitivityShow And False Then 'Dålig städning

            ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 0)
            ShowYearData(False)

            '////////// Studerad data //////////
            For AR = 1 To ALT(1).GEOMETRI.AntalVåningar
                Num2 = ALT(1).GEOMETRI.AntalVåningar - AR + 1
                GetLabel(AR).Text = "Våning " & Num2
                GetTextBox(AR, 0).Visible = False
                SelectedValue = GetVariableValue(1, Num2, Parameter, nFloor0, nFas, Fel, ig)
                If NumberOfDigits = -1 Then
                    Num1 = Math.Abs(SelectedValue)
                    If Num1 > 1000 Then
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0")
                    ElseIf Num1 > 100 Then
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0.0")
                    ElseIf Num1 > 10 Then
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0.00")
                    Else
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0.000")
                    End If
                Else
                    Select Case NumberOfDigits
                        Case 1
                            GetTextBox(AR, 1).Text = Format(SelectedValue, "0.0")
                        Case Else
                            GetTextBox(AR, 1).Text = Format(SelectedValue, "0.000000")
                    End Select
                End If
                GetTextBox(AR, 1).Visible = True
                GetTextBox(AR, 2).Visible = False
                GetTextBox(AR, 3).Visible = False

                Select Case Num2
                    Case 1
                        GetSortLabel(AR).Text = GetSort(Fel, ig) & " (Bottenvåning)"
                    Case ALT(1).GEOMETRI.AntalVåningar
                        GetSortLabel(AR).Text = GetSort(Fel, ig) & " (Översta våning)"
                    Case Else
                        GetSortLabel(AR).Text = GetSort(Fel, ig)
                End Select

                GetSortLabel(AR).Left = GetTextBox(AR, 2).Left
            Next

            Label1.Visible = False
            Label2.Visible = False
            Label3.Visible = False

            VånVal_Label.Visible = False
            FasadVal_Label.Visible = False

        ElseIf TabellTyp = "Våningar" Then

            ' Per-floor table with AntalVåningar rows, the highest floor in the first row.
            ViewNrMonth(ALT(1).GEOMETRI.AntalVåningar, 0)
            ShowYearData(False)

            For AR = 1 To ALT(1).GEOMETRI.AntalVåningar
                ' Rows run top-down: with 4 floors, row 1 holds floor 4 and row 4 holds floor 1.
                Num2 = ALT(1).GEOMETRI.AntalVåningar - AR + 1
                GetLabel(AR).Text = "Våning " & Num2
                GetTextBox(AR, 0).Visible = False

                ' The floor number goes where the monthly table passes the schedule month, and
                ' only presentation 1 is read, so only column 1 is filled and shown.
                SelectedValue = GetVariableValue(1, Num2, Parameter, nFloor0, nFas, Fel, ig)
                If NumberOfDigits = -1 Then
                    Num1 = Math.Abs(SelectedValue)

                    If Num1 > 1000 Then
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0")
                    ElseIf Num1 > 100 Then
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0.0")
                    ElseIf Num1 > 10 Then
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0.00")
                    Else
                        GetTextBox(AR, 1).Text = Format(SelectedValue, "0.000")
                    End If
                Else
                    Select Case NumberOfDigits
                        Case 1
                            GetTextBox(AR, 1).Text = Format(SelectedValue, "0.0")
                        Case Else
                            GetTextBox(AR, 1).Text = Format(SelectedValue, "0.000000")
                    End Select
                End If
                GetTextBox(AR, 1).Visible = True
                GetTextBox(AR, 2).Visible = False
                GetTextBox(AR, 3).Visible = False

                ' Case 1 is tested first, so in a one-floor building the single floor is tagged as
                ' the bottom floor, not the top one.
                Select Case Num2
                    Case 1
                        GetSortLabel(AR).Text = GetSort(Fel, ig) & " (Bottenvåning)"
                    Case ALT(1).GEOMETRI.AntalVåningar
                        GetSortLabel(AR).Text = GetSort(Fel, ig) & " (Översta våning)"
                    Case Else
                        GetSortLabel(AR).Text = GetSort(Fel, ig)
                End Select

                ' Moves the sort label into the place of the hidden column 2.
                GetSortLabel(AR).Left = GetTextBox(AR, 2).Left
            Next

            ' The year headers and the floor and facade selection labels belong to the monthly
            ' view and are hidden here.
            Label1.Visible = False
            Label2.Visible = False
            Label3.Visible = False

            VånVal_Label.Visible = False
            FasadVal_Label.Visible = False

        Else
            '//// Select Data for table ÅR //////

            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True

            ShowYearData(True)
            For j = 1 To 12 * 2

                ' Resets the sort labels to the position used when all three columns are visible;
                ' the SensitivityShow False block at the end moves them back next to column 1.
                GetSortLabel(j).Left = 538
            Next
            '////// VISA ALLA MÅNADER //////

            If ShowAllYear_CheckBox.Checked Then

                ' Show-all mode: every schedule month gets a row, NrOfYear * 12 in total, and
                ' MonthSum is both schedule index and row; e.g. year 2, month 3 is month 15.
                For iYear = 1 To ALT(1).SCHEDULE.NrOfYear
                    For nFloor = 1 To 12
                        MonthSum = (iYear - 1) * 12 + nFloor
                        ' Phase marker box: phases 1, 2 and 3 are red, green and blue; months
                        ' before phase 1 (0) and after phase 3 (4) stay hidden in this pass,
                        ' although the data loop below makes every month's box visible again.
                        Select Case ALT(1).SCHEDULE.MV(MonthSum).FasIndex
                            Case 0
                                GetTextBox(MonthSum, 0).Visible = False
                            Case 1
                                GetTextBox(MonthSum, 0).Visible = True
                                GetTextBox(MonthSum, 0).BackColor = Color.Red
                            Case 2
                                GetTextBox(MonthSum, 0).Visible = True
                                GetTextBox(MonthSum, 0).BackColor = Color.Green
                            Case 3
                                GetTextBox(MonthSum, 0).Visible = True
                                GetTextBox(MonthSum, 0).BackColor = Color.Blue
                            Case 4
                                GetTextBox(MonthSum, 0).Visible = False
                        End Select
                        GetLabel(MonthSum).Text = ALT(1).SCHEDULE.MV(MonthSum).Display_Name_Short
                    Next

                Next

                ' In show-all mode the whole schedule counts as the phase range, so the data loop
                ' fills rows 1 to NrOfYear * 12.
                IndexFasStart = 1
                IndexFasEnd = ALT(1).SCHEDULE.NrOfYear * 12

                start = IndexFasEnd
                ViewNrMonth(IndexFasEnd, 465)
            Else

                '/////// Find start fas
                nFloor = 1
                ' Finds the first month whose FasIndex is not 0; if every month is 0, the search
                ' stops one past the last month.
                xx = (ALT(1).SCHEDULE.MV(nFloor).FasIndex = 0)
                Do While xx
                    nFloor = nFloor + 1
                    If nFloor <= ALT(1).SCHEDULE.NrOfYear * 12 Then
                        xx = (ALT(1).SCHEDULE.MV(nFloor).FasIndex = 0)
                    Else
                        xx = False
                    End If
                Loop
                STARTfas = nFloor
                IndexFasStart = nFloor
                nFloor = IndexFasStart + 1
                ' Extends the range over the following months with phase 1, 2 or 3. It stops at
                ' the first month outside those phases, which is still taken as IndexFasEnd, or at
                ' the last month of the schedule.
                If IndexFasStart < ALT(1).SCHEDULE.NrOfYear * 12 Then
                    j = ALT(1).SCHEDULE.MV(nFloor).FasIndex
                    xx = (j = 1 Or j = 2 Or j = 3)
                    Do While xx
                        nFloor = nFloor + 1
                        If nFloor <= ALT(1).SCHEDULE.NrOfYear * 12 Then
                            j = ALT(1).SCHEDULE.MV(nFloor).FasIndex
                            xx = (j = 1 Or j = 2 Or j = 3)
                        Else
                            nFloor = nFloor - 1
                            xx = False

                        End If
                    Loop
                    ' Example: 24 months with FasIndex 0 in months 1 and 2, phases 1 to 3 in
                    ' months 3 to 8 and 4 in month 9 give IndexFasStart 3, IndexFasEnd 9 and start
                    ' 6; the data loop then fills rows 1 to 7.
                    IndexFasEnd = nFloor

                    start = IndexFasEnd - IndexFasStart
                Else
                    ' A range that starts on the last month holds just that month. When no phase
                    ' month exists, IndexFasStart lies past the schedule end and the data loop
                    ' fills no rows.
                    IndexFasEnd = IndexFasStart
                    start = 0
                End If

                ' ViewNrMonth gets IndexFasEnd - IndexFasStart here, one less than the number of
                ' rows the data loop fills, whereas show-all mode passes the full month count.
                ViewNrMonth(start, 465)
            End If

            '/// Nollställ
            ReDim SumParameter(3)
            ' Indexed by presentation 1 to 3 and calendar month 1 to 12; index 0 of each dimension
            ' is not used.
            ReDim SumParameterInMonth(3, 12)
            ReDim CounterInMonth(12)
            EndMonths2 = 0
            AR = 0
            For iVån = 1 To 12

                SumParameterInMonth(1, iVån) = 0
                SumParameterInMonth(2, iVån) = 0
                SumParameterInMonth(3, iVån) = 0

                CounterInMonth(iVån) = 0
            Next

            ' Visits every schedule month but processes only those from IndexFasStart to
            ' IndexFasEnd, or all of them in show-all mode; nFloor here is the calendar month 1 to
            ' 12.
            For iYear = 1 To ALT(1).SCHEDULE.NrOfYear
                For nFloor = 1 To 12
                    MonthSum = (iYear - 1) * 12 + nFloor
                    If (MonthSum >= IndexFasStart And MonthSum <= IndexFasEnd) Or ShowAllYear_CheckBox.Checked Then
                        ' Row number relative to the start of the range; in show-all mode
                        ' IndexFasStart is 1, so the row equals the schedule month.
                        nÅrstid = MonthSum - IndexFasStart + 1
                        IndexFas = ALT(1).SCHEDULE.MV(MonthSum).FasIndex
                        ' Unlike the show-all pass above, months before and after the phases get a
                        ' white box with dark red text, and the next Select gives them wider boxes
                        ' for their longer text.
                        Select Case IndexFas
                            Case 0
                                GetTextBox(nÅrstid, 0).Visible = True

                                GetTextBox(nÅrstid, 0).BackColor = Color.White
                                GetTextBox(nÅrstid, 0).ForeColor = Color.DarkRed
                            Case 1
                                GetTextBox(nÅrstid, 0).Visible = True
                                GetTextBox(nÅrstid, 0).BackColor = Color.Red
                                GetTextBox(nÅrstid, 0).ForeColor = Color.White
                            Case 2
                                GetTextBox(nÅrstid, 0).Visible = True
                                GetTextBox(nÅrstid, 0).BackColor = Color.Green
                                GetTextBox(nÅrstid, 0).ForeColor = Color.White
                            Case 3
                                GetTextBox(nÅrstid, 0).Visible = True
                                GetTextBox(nÅrstid, 0).BackColor = Color.Blue
                                GetTextBox(nÅrstid, 0).ForeColor = Color.White
                            Case 4
                                GetTextBox(nÅrstid, 0).Visible = True
                                GetTextBox(nÅrstid, 0).BackColor = Color.White
                                GetTextBox(nÅrstid, 0).ForeColor = Color.DarkRed

                        End Select
                        GetLabel(nÅrstid).Text = ALT(1).SCHEDULE.MV(MonthSum).Display_Name_Short
                        Select Case IndexFas
                            Case 0
                                GetTextBox(nÅrstid, 0).Text = "Före fas 1"
                                GetTextBox(nÅrstid, 0).Width = 60
                            Case 1
                                GetTextBox(nÅrstid, 0).Text = "1"
                                GetTextBox(nÅrstid, 0).Width = 16
                            Case 2
                                GetTextBox(nÅrstid, 0).Text = "2"
                                GetTextBox(nÅrstid, 0).Width = 16
                            Case 3
                                GetTextBox(nÅrstid, 0).Text = "3"
                                GetTextBox(nÅrstid, 0).Width = 16
                            Case 4
                                GetTextBox(nÅrstid, 0).Text = "Efter fas 3"
                                GetTextBox(nÅrstid, 0).Width = 60
                        End Select

                        '//// Data ////
                        CounterInMonth(nFloor) += 1
                        ' The presentation number 1 to 3 is both the first argument of
                        ' GetVariableValue and the column written to, and each value is added to
                        ' this calendar month's running sum before it is formatted.
                        For Pres = 1 To 3
                            SelectedValue = GetVariableValue(Pres, MonthSum, Parameter, nFloor0, nFas, Fel, ig)
                            SumParameterInMonth(Pres, nFloor) += SelectedValue

                            If NumberOfDigits = -1 Then

                                Num1 = Math.Abs(SelectedValue)

                                If Num1 > 1000 Then
                                    GetTextBox(nÅrstid, Pres).Text = Format(SelectedValue, "0")
                                ElseIf Num1 > 100 Then
                                    GetTextBox(nÅrstid, Pres).Text = Format(SelectedValue, "0.0")
                                ElseIf Num1 > 10 Then
                                    GetTextBox(nÅrstid, Pres).Text = Format(SelectedValue, "0.00")

                                Else
                                    GetTextBox(nÅrstid, Pres).Text = Format(SelectedValue, "0.000")
                                End If


                            Else
                                Select Case NumberOfDigits
                                    Case 1
                                        GetTextBox(nÅrstid, Pres).Text = Format(SelectedValue, "0.0")
                                    Case Else
                                        GetTextBox(nÅrstid, Pres).Text = Format(SelectedValue, "0.000000")
                                End Select
                            End If
                            GetTextBox(nÅrstid, Pres).ForeColor = ColorOfText
                        Next

                        ' Set once per row, from Fel and ig as they stand after the three
                        ' GetVariableValue calls.
                        GetSortLabel(nÅrstid).Text = GetSort(Fel, ig)

                    End If
                Next
            Next

            AR = 0
            EndMonths2 = 0
            For nFloor = 1 To 12

                SumParameter(1) = 0
                SumParameter(2) = 0
                SumParameter(3) = 0
            Next
            ' For each calendar month present, its sum divided by its count gives its mean over
            ' the years shown, and these means are added up. AR counts the calendar months present
            ' and EndMonths2 counts all months. E.g. with the 18-month range above, January values
            ' 10 and 14 add 12, AR is 12 and EndMonths2 is 18.
            For nFloor = 1 To 12
                If CounterInMonth(nFloor) > 0 Then
                    AR += 1
                    EndMonths2 += CounterInMonth(nFloor)

                    SumParameter(1) += SumParameterInMonth(1, nFloor) / CounterInMonth(nFloor)
                    SumParameter(2) += SumParameterInMonth(2, nFloor) / CounterInMonth(nFloor)
                    SumParameter(3) += SumParameterInMonth(3, nFloor) / CounterInMonth(nFloor)
                End If
            Next
            ' For the mean type, the sum of monthly means is divided by the number of calendar
            ' months present; e.g. 12 months totalling 240 give 20. With no months in the range AR
            ' is 0, and the Double division gives NaN.
            If ÅrsDataTyp = "Medel" Then
                SumParameter(1) = SumParameter(1) / AR
                SumParameter(2) = SumParameter(2) / AR
                SumParameter(3) = SumParameter(3) / AR

            End If

            GetTextBox_YearPres(1).Text = "Kallt år"
            GetTextBox_YearPres(2).Text = "Typiskt år"
            GetTextBox_YearPres(3).Text = "Varmt år"

            ' Applies the same magnitude-based or fixed decimals as the table cells to each
            ' presentation's year value.
            For AR2 = 1 To 3
                If NumberOfDigits = -1 Then

                    Num1 = Math.Abs(SumParameter(AR2))
                    If Num1 > 1000 Then

                        GetTextBox_YearValue(AR2).Text = Format(SumParameter(AR2), "0")
                    ElseIf Num1 > 100 Then
                        GetTextBox_YearValue(AR2).Text = Format(SumParameter(AR2), "0.0")
                    ElseIf Num1 > 10 Then
                        GetTextBox_YearValue(AR2).Text = Format(SumParameter(AR2), "0.00")
                    Else
                        GetTextBox_YearValue(AR2).Text = Format(SumParameter(AR2), "0.000")
                    End If

                Else
                    Num4 = NumberOfDigits
                    Select Case Num4

                        Case 1
                            GetTextBox_YearValue(AR2).Text = Format(SumParameter(AR2), "0.0")
                        Case Else
                            GetTextBox_YearValue(AR2).Text = Format(SumParameter(AR2), "0.000000")
                    End Select
                End If

                ' Every year row gets its sort text from Fel and ig as left by the last
                ' GetVariableValue call in the month loop.
                GetTextBox_YearSort(AR2).Text = GetSort(Fel, ig)

            Next
            '//// Labels 

            Parameter_år_Label.Text = "Års " & LCase(ÅrsDataTyp) & " värde baserat på " & EndMonths2 & " månader och " & AR & " kalendermånader och "

            '/////////// Show all Years
            ShowYearData(True)


            ' For cases 27 and 28 only presentation column 1 is kept in all 24 rows; the sort
            ' label takes column 2's place and the year headers are hidden.
            If SensitivityShow = False Then
                For AR = 1 To 12 * 2

                    GetTextBox(AR, 2).Visible = False
                    GetTextBox(AR, 3).Visible = False

                    GetSortLabel(AR).Left = GetTextBox(AR, 2).Left
                Next

                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
            End If

            ' Hides the phase marker of row start + 1. In the phase example above start is 6, so
            ' row 7, the month after the phases, loses its box; in show-all mode this is the row
            ' after the last month.
            GetTextBox(start + 1, 0).Visible = False
        End If


    End Sub

End Class
