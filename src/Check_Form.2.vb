' Part of a form that shows calculated building values and sets up its option controls. On load,
' the parameter names are filled in, the flagged ones are sorted into Parameter_ComboBox by
' ListaParameter, and the other option lists are filled before Ready is set. Every option handler
' calls Draw only when Ready is True, so selections made during setup don't redraw until the first
' Parameter choice. ViewNrMonth and SizeingList adjust the layout by showing or hiding rows and
' sizing the form and the parameter list. The floor handler rebuilds the facade list so that "Tak"
' is offered only on the top floor of ALT(1).GEOMETRI.
Partial Public Class Check_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows rows 1 to Antal and hides the rest up to 24. Each row has a label, four text boxes
    ''' (columns 0 to 3) and a sort label. The form height then follows the last visible row.
    ''' </summary>
    Sub ViewNrMonth(ByVal Antal As Integer, ByVal MinValue As Long)

        For x = 1 To Antal
            Me.GetLabel(x).Visible = True
            Me.GetTextBox(x, 0).Visible = True
            Me.GetTextBox(x, 1).Visible = True
            Me.GetTextBox(x, 2).Visible = True
            Me.GetTextBox(x, 3).Visible = True
            Me.GetSortLabel(x).Visible = True
        Next
        ' When Antal is 24 or more, this loop does not run and no rows are hidden.
        For x = (Antal + 1) To 24
            Me.GetLabel(x).Visible = False
            Me.GetTextBox(x, 0).Visible = False
            Me.GetTextBox(x, 1).Visible = False
            Me.GetTextBox(x, 2).Visible = False
            Me.GetTextBox(x, 3).Visible = False
            Me.GetSortLabel(x).Visible = False
        Next
        ' The final height is the largest of three values: the last row's Top plus 150, MinValue,
        ' and 608. For example, a Top of 400 gives 550, which is raised to 608 unless MinValue is
        ' larger.
        Me.Height = Me.GetLabel(Antal).Top + 150
        If Me.Height < MinValue Then
            Me.Height = MinValue
        End If
        If Me.Height < 608 Then
            Me.Height = 608
        End If
        SizeingList()
    End Sub
    ''' <summary>
    ''' Sets the parameter list's height according to which other controls are visible. Those
    ''' controls take up room on the form, so more visible controls mean a shorter list.
    ''' </summary>
    Sub SizeingList()
        Dim X As Long
        ' The checks run in priority order. A visible year combo gives 300, otherwise a visible
        ' Specific_Panel gives 335, otherwise a visible year label gives 420, and with none of
        ' them visible the list gets 520.
        If Show_Year_ComboBox.Visible = False Then
            If Specific_Panel.Visible = False Then
                If Parameter_år_Label.Visible = False Then
                    X = 520
                Else
                    X = 420
                End If
            Else
                X = 335
            End If
        Else
            X = 300
        End If
        Parameter_ComboBox.Height = X
    End Sub
    Private Sub Check_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A True flag here means the item is put into Parameter_ComboBox. Only the entries set to
        ' True below are listed unless Debug is on.
        Dim NotUsed(30) As Boolean

        Parameteritems(0) = "Luftflöde in i byggnad på grund av otätheter"
        NotUsed(0) = True
        Parameteritems(1) = "Luftflöde in i byggnad totalt"
        NotUsed(1) = True
        Parameteritems(27) = "Luftflöde av fläkt"
        NotUsed(27) = True
        Parameteritems(2) = "Skorstenstryck"
        NotUsed(2) = False
        Parameteritems(3) = "Bastryck"
        NotUsed(3) = False
        Parameteritems(4) = "Våningshöjd"
        NotUsed(4) = False

        Parameteritems(5) = "Total höjd till mitt i våning"
        NotUsed(5) = False
        Parameteritems(6) = "Total höjd till tak per våning"
        NotUsed(6) = False

        Parameteritems(7) = "Ledningsförluster"
        NotUsed(7) = False
        ' Entries 7 and 8 are assigned many times in a row. Only the last assignment counts, so
        ' entry 7 ends as "Värmeeffekt Transmission" and entry 8 as "Värmeeffekt Totalt", and both
        ' are left unlisted.
        Parameteritems(7) = "Värmeenergi Transmission"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Värmeenergi Ventilation Fläkt"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Värmeenergi Ventilation Otätheter"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Elenergi Fläkt"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Värmeenergi Totalt"

        Parameteritems(7) = "Ledningsförluster"
        NotUsed(7) = False
        Parameteritems(7) = "Värmeeffekt Transmission"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Värmeeffekt Ventilation Fläkt"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Värmeeffekt Ventilation Otätheter"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Eleffekt Fläkt"
        Parameteritems(8) = "Ventilationsförluster"
        NotUsed(8) = False
        Parameteritems(8) = "Värmeeffekt Totalt"

        Parameteritems(9) = "Totalaförluster"
        NotUsed(9) = False

        Parameteritems(10) = "Total Effektbehov"
        NotUsed(10) = False
        ' The area and volume are rounded to whole numbers and built into the item text when the
        ' form loads.
        Parameteritems(11) = "Total Effekt per area A-Temp (" + Format(ALT(1).GEOMETRI.Total_ATemp_area, "0") + " m²)"
        NotUsed(11) = False
        Parameteritems(12) = "Total Effekt per volym  (" + Format(ALT(1).GEOMETRI.LuftVolym, "0") + " m³)"

        NotUsed(12) = False
        Parameteritems(13) = "Energi per Dag"
        NotUsed(13) = False
        Parameteritems(14) = "Energi per Vecka"
        NotUsed(14) = False
        Parameteritems(15) = "Energi per Månad"
        NotUsed(15) = False

        Parameteritems(16) = "Utomhustemperatur"
        NotUsed(16) = True
        Parameteritems(17) = "Inomhustemperatur"
        NotUsed(17) = True
        Parameteritems(18) = "Temperaturdifferans"
        NotUsed(18) = False
        Parameteritems(19) = "medelvind"
        NotUsed(19) = False

        Parameteritems(20) = "Relativ fukt utomhus"
        NotUsed(20) = True
        Parameteritems(21) = "Ånghalt utomhus"
        NotUsed(21) = False
        Parameteritems(22) = "Relativ fuktighet inomhus utan fuktbelastning"
        NotUsed(22) = False
        Parameteritems(23) = "Relativ fuktighet inomhus"
        NotUsed(23) = True
        Parameteritems(24) = "Fukt-tillskott"
        NotUsed(24) = False
        Parameteritems(25) = "Avfuktare"
        NotUsed(25) = False
        Parameteritems(26) = "Fuktgenerering"
        NotUsed(26) = False
        Parameteritems(28) = "FläktEl"
        NotUsed(28) = False

        ' In Debug mode every flag from 0 to 30 is set to True. ListaParameter only reads indexes
        ' 0 to 28, so all 29 entries are listed.
        If Debug = True Then
            For x = 0 To 30
                NotUsed(x) = True
            Next
        End If

        ' The array is passed by reference even though the parameter is ByVal, so ListaParameter
        ' clears these flags in place.
        ListaParameter(NotUsed, Parameteritems)

        'Coding Fas CombBox
        Fas_ComboBox.Items.Clear()
        Fas_ComboBox.Items.Add("Fas 1")
        Fas_ComboBox.Items.Add("Fas 2")
        Fas_ComboBox.Items.Add("Fas 3")
        Fas_ComboBox.SelectedIndex = 0

        'Coding Prop CombBox
        Prop_ComboBox.Items.Clear()
        Prop_ComboBox.Items.Add("Kallt år")
        Prop_ComboBox.Items.Add("Normalt år")
        Prop_ComboBox.Items.Add("Varmt år")
        Prop_ComboBox.SelectedIndex = 1

        'Coding Type CombBox
        Type_ComboBox.Items.Clear()
        Type_ComboBox.Items.Add("Effekt W")
        Type_ComboBox.Items.Add("Energi per dygn Wh")
        Type_ComboBox.Items.Add("Energi per vecka Wh")
        Type_ComboBox.Items.Add("Energi per månad Wh")
        Type_ComboBox.Items.Add("Energi per år Wh")

        Type_ComboBox.SelectedIndex = 1


        ShowAllPlan()

        'Coding Fasad CombBox
        Fasad_ComboBox.Items.Clear()
        Fasad_ComboBox.Items.Add("Lovart fasad")
        Fasad_ComboBox.Items.Add("Lä fasad")
        Fasad_ComboBox.Items.Add("Sida 1 (fasad mellan lovart och lä)")
        Fasad_ComboBox.Items.Add("Sida 2 (fasad mellan lovart och lä)")
        Fasad_ComboBox.Items.Add("Summa fasader")

        Fasad_ComboBox.SelectedIndex = 0

        'Coding Visa CombBox
        Visa_ComboBox.Items.Clear()
        Visa_ComboBox.Items.Add("Faser")
        Visa_ComboBox.Items.Add("Kännslighetsanalys")

        ' Prop_ComboBox was set to index 1 above and is now set to 0, so "Kallt år" is the
        ' starting choice.
        Prop_ComboBox.SelectedIndex = 0 'Kallt år
        Visa_ComboBox.SelectedIndex = 1 'Kännslighetsanalys

        ' Ready is set only after all lists are filled, so the SelectedIndexChanged events raised
        ' while filling them do not call Draw.
        Ready = True

        ' This selection comes after Ready, so its handler triggers the first Draw.
        Parameter_ComboBox.SelectedIndex = 0

        SizeingList()
    End Sub

    ''' <summary>
    ''' Repeatedly picks one flagged entry, adds it to the list and clears its flag, so items are
    ''' added in the order TextCompair decides. AntalKvar starts at 28 only so that the loop is
    ''' entered.
    ''' </summary>
    Sub ListaParameter(ByVal NotUsed() As Boolean, ByVal Parameteritems() As String)
        Dim FoundText As String = "öööö"
        Dim Value As Integer = -1
        Dim AntalKvar As Integer

        AntalKvar = 28
        Parameter_ComboBox.Items.Clear()
        Do While AntalKvar > 0

            ' Starts each pass from the lowest flagged index.
            For x = 0 To 28
                If NotUsed(x) = True Then
                    FoundText = Parameteritems(x)
                    Value = x
                    Exit For
                End If
            Next
            If AntalKvar > 1 Then
                ' Whenever TextCompair returns True for the current candidate against another
                ' flagged entry, that entry becomes the new candidate.
                For x = 0 To 28
                    If TextCompair(FoundText, Parameteritems(x)) = True And NotUsed(x) = True Then
                        FoundText = Parameteritems(x)
                        Value = x
                    End If
                Next
                ' The flags are counted before the chosen entry's flag is cleared, so the count
                ' includes the item about to be added.
                AntalKvar = 0
                For x = 0 To 28
                    If NotUsed(x) = True Then AntalKvar += 1
                Next
            Else
                AntalKvar = 0
            End If
            ' Example with flags at 3 and 5. Pass 1 adds one entry (the count is 2), and pass 2
            ' adds the other (the count is 1). In pass 3 no flag is found, so Value still holds
            ' the previous index, and this check stops that index from being added twice.
            If NotUsed(Value) = True Then Parameter_ComboBox.Items.Add(Parameteritems(Value))
            NotUsed(Value) = False
        Loop
    End Sub

    ''' <summary>
    ''' Lists floors 1 to AntalVåningar, so floor n sits at index n-1, and then adds "Alla våningar"
    ''' at index AntalVåningar.
    ''' </summary>
    Sub ShowAllPlan()
        'Coding Våning CombBox
        Våning_ComboBox.Items.Clear()

        Dim Temptex1 As String = ""
        For x = 1 To ALT(1).GEOMETRI.AntalVåningar
            Temptex1 = ""
            If x = 1 Then Temptex1 = " (Bottenvåning)"
            ' This check runs after the bottom-floor check, so a building with one floor gets the
            ' "Toppvåning" label.
            If x = ALT(1).GEOMETRI.AntalVåningar Then Temptex1 = " (Toppvåning)"
            Våning_ComboBox.Items.Add("Våning " & x & Temptex1)
        Next
        Våning_ComboBox.Items.Add("Alla våningar")
        Våning_ComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Replaces the floor list with two summary choices. The floor handler compares their positions
    ''' with AntalVåningar the same way it does for real floors.
    ''' </summary>
    Sub ShowOnePlan()
        'Coding Våning CombBox
        Våning_ComboBox.Items.Clear()
        Våning_ComboBox.Items.Add("Våningslista")
        Våning_ComboBox.Items.Add("summa våningar")

        Våning_ComboBox.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' This handler and the similar ones below only redraw after loading has finished.
    ''' </summary>
    Private Sub Type_ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Type_ComboBox.SelectedIndexChanged
        If Ready = True Then Draw()
    End Sub

    Private Sub ShowAllYear_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowAllYear_CheckBox.CheckedChanged
        If Ready = True Then Draw()
    End Sub

    Private Sub Index_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prop_ComboBox.SelectedIndexChanged
        If Ready = True Then Draw()
    End Sub

    Private Sub Visa_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Visa_ComboBox.SelectedIndexChanged
        If Ready = True Then Draw()
    End Sub

    Private Sub Parameter_ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Parameter_ComboBox.SelectedIndexChanged
        If Ready = True Then Draw()
    End Sub

    Private Sub Exstra_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Exstra_CheckBox.CheckedChanged
        If Ready = True Then Draw()
    End Sub


#Region "Våning"
    Private Sub Fas_ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fas_ComboBox.SelectedIndexChanged
        If Ready = True Then Draw()
    End Sub
    Private Sub Totalt_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Totalt_RadioButton.CheckedChanged
        If Ready = True Then Draw()
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Ready = True Then Draw()
    End Sub
    ''' <summary>
    ''' Keeps the facade list in step with the chosen floor. "Tak" is added at the front on the top
    ''' floor and removed on any other choice, including "Alla våningar", whose Plan is
    ''' AntalVåningar+1.
    ''' </summary>
    Private Sub Våning_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Våning_ComboBox.SelectedIndexChanged
        Dim X As Integer
        Dim VAL As Integer = Fasad_ComboBox.SelectedIndex + 1
        Dim Plan As Integer = Våning_ComboBox.SelectedIndex + 1

        X = Fasad_ComboBox.Items.Count
        ' Facade lists with two items or fewer are left as they are.
        If X > 2 Then
            If Plan = ALT(1).GEOMETRI.AntalVåningar And X = 5 Then 'Från Vägg till plan
                Fasad_ComboBox.Items.Clear()
                Fasad_ComboBox.Items.Add("Tak")
                Fasad_ComboBox.Items.Add("Lovart fasad")
                Fasad_ComboBox.Items.Add("Lä fasad")
                Fasad_ComboBox.Items.Add("Sida 1 (fasad mellan lovart och lä)")
                Fasad_ComboBox.Items.Add("Sida 2 (fasad mellan lovart och lä)")
                Fasad_ComboBox.Items.Add("Summa fasader")
                ' Every old item has moved down one place, so index VAL (the old index plus 1)
                ' keeps the same facade. For example, "Lä fasad" at old index 1 stays selected at
                ' new index 2. Setting the index also raises Fasad_ComboBox_SelectedIndexChanged,
                ' which may call Draw.
                Fasad_ComboBox.SelectedIndex = VAL
            End If
            If Plan <> ALT(1).GEOMETRI.AntalVåningar And X <> 5 Then 'Från Vägg till plan
                Fasad_ComboBox.Items.Clear()
                Fasad_ComboBox.Items.Add("Lovart fasad")
                Fasad_ComboBox.Items.Add("Lä fasad")
                Fasad_ComboBox.Items.Add("Sida 1 (fasad mellan lovart och lä)")
                Fasad_ComboBox.Items.Add("Sida 2 (fasad mellan lovart och lä)")
                Fasad_ComboBox.Items.Add("Summa fasader")
                ' Removing "Tak" moves every item up one place, so the new index is VAL-2. If
                ' "Tak" itself was selected (VAL 1), "Lovart fasad" at index 0 is chosen instead.
                If VAL = 1 Then VAL = 2 'Tak eller Golv
                Fasad_ComboBox.SelectedIndex = VAL - 2
            End If
        End If

        ' Draw can run here even if the facade handler has already drawn during the rebuild above.
        If Ready = True Then Draw()
    End Sub
    Private Sub Fasad_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fasad_ComboBox.SelectedIndexChanged
        If Ready = True Then Draw()
    End Sub
    Private Sub Specific_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Specific_RadioButton.CheckedChanged
        If Ready = True Then Draw()
    End Sub

#End Region

End Class
