''' <summary>
''' Edits the cost figures of three alternatives held in MyCost, one alternative at a time. Choosing
''' an entry in Alt_ComboBox loads record SelectedIndex + 1 into the text boxes through SetToForm.
''' Store and OK write the boxes back through GetFromForm, and OK then closes the form. Six amounts
''' are shown in thousands: SetToForm divides them by 1000 while GetFromForm and Olikaform multiply
''' by 1000, so all three must change together. Each text box's TextChanged handler, and Store,
''' reruns Olikaform to show EjStoredLabel whenever the boxes differ from the stored record.
''' </summary>
Public Class CostForm

    ''' <summary>
    ''' Created with the form by its field initializer. Every method here reads and writes this one
    ''' instance, indexed by the combobox position plus one.
    ''' </summary>
    Public MyCost As New CostClass

    ''' <summary>
    ''' The combobox is filled before an item is selected. Setting SelectedIndex to 0 at the end
    ''' moves it from -1 and raises SelectedIndexChanged, which loads record 1 into the boxes, so
    ''' the items must already exist.
    ''' </summary>
    Private Sub CostForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Clear combobox
        Alt_ComboBox.Items.Clear()

        'Add items into combobox
        Alt_ComboBox.Items.Add("Altenative 1")
        ' Item position decides which record is edited: item 0 maps to C(1), item 1 to C(2) and
        ' item 2 to C(3).
        Alt_ComboBox.Items.Add("Altenative 2")
        Alt_ComboBox.Items.Add("Altenative 3")

        'Aktivera
        '
        Alt_ComboBox.SelectedIndex = 0

    End Sub

    '
    'Subroutine for transfering data from Typeclass to Form
    '
    Public Sub SetToForm(ByVal Index As Integer)
        '
        'Update the form
        '
        Budget_TextBox.Text = MyCost.C(Index).Budget / 1000
        ' Each assignment here raises that box's TextChanged, so Olikaform runs partway through
        ' while later boxes still show the previous alternative. For that reason the label is set
        ' once more after every box is filled.
        UpparbetadeKostnader_TextBox.Text = MyCost.C(Index).UpparbetadeKostnader
        Kalkylränta_TextBox.Text = MyCost.C(Index).Kalkylränta
        ExtrakostnaderFörEtablering_TextBox.Text = MyCost.C(Index).ExtrakostnaderFörEtablering
        ' Scaled like Budget. A stored 48000 shows as 48. Etableringskostnad,
        ' AvEtableringskostnad, ProvisoriskaTätningar and FörbättringAvMaterial below follow the
        ' same rule.
        ByteAvSkadatMaterial_TextBox.Text = MyCost.C(Index).ByteAvSkadatMaterial / 1000
        Ev_hyresbortfall_TextBox.Text = MyCost.C(Index).Ev_hyresbortfall
        Ev_viteskostnad_TextBox.Text = MyCost.C(Index).Ev_viteskostnad
        Etableringskostnad_TextBox.Text = MyCost.C(Index).Etableringskostnad / 1000
        HyraPerDag_TextBox.Text = MyCost.C(Index).HyraPerDag
        AvEtableringskostnad_TextBox.Text = MyCost.C(Index).AvEtableringskostnad / 1000
        energikostnad_el_TextBox.Text = MyCost.C(Index).energikostnad_el
        energikostnad_fjärrvärme_TextBox.Text = MyCost.C(Index).energikostnad_fjärrvärme
        energikostnad_olja_TextBox.Text = MyCost.C(Index).energikostnad_olja
        energikostnad_gas_TextBox.Text = MyCost.C(Index).energikostnad_gas
        energikostnad_annat_TextBox.Text = MyCost.C(Index).energikostnad_annat
        ProvisoriskaTätningar_TextBox.Text = MyCost.C(Index).ProvisoriskaTätningar / 1000
        FörbättringAvMaterial_TextBox.Text = MyCost.C(Index).FörbättringAvMaterial / 1000
        MätningAvTorkmiljöMaterialfukt_TextBox.Text = MyCost.C(Index).MätningAvTorkmiljöMaterialfukt
        ' This is the last box filled. Only from here on does Olikaform compare the whole record
        ' against the new contents, which is why the label update follows instead of trusting the
        ' per-box handlers.
        Fuktronder_TextBox.Text = MyCost.C(Index).Fuktronder

        '
        'Show "Icke lagrad data"
        '
        EjStoredLabel.Visible = Olikaform(Index)

    End Sub

    '
    'Subroutine for transfering data from Form to Typeclass 
    '
    Public Sub GetFromForm(ByVal Index As Integer)
        '
        'Assigned the form info into the data record
        '
        MyCost.C(Index).Budget = NumVal(Budget_TextBox.Text) * 1000
        ' Budget above is entered in thousands, so typing 250 stores 250000. The same factor
        ' applies to ByteAvSkadatMaterial, Etableringskostnad, AvEtableringskostnad,
        ' ProvisoriskaTätningar and FörbättringAvMaterial, matching the division in SetToForm.
        MyCost.C(Index).UpparbetadeKostnader = NumVal(UpparbetadeKostnader_TextBox.Text)
        MyCost.C(Index).Kalkylränta = NumVal(Kalkylränta_TextBox.Text)
        MyCost.C(Index).ExtrakostnaderFörEtablering = NumVal(ExtrakostnaderFörEtablering_TextBox.Text)
        MyCost.C(Index).ByteAvSkadatMaterial = NumVal(ByteAvSkadatMaterial_TextBox.Text) * 1000
        MyCost.C(Index).Ev_hyresbortfall = NumVal(Ev_hyresbortfall_TextBox.Text)
        MyCost.C(Index).Ev_viteskostnad = NumVal(Ev_viteskostnad_TextBox.Text)
        MyCost.C(Index).Etableringskostnad = NumVal(Etableringskostnad_TextBox.Text) * 1000
        MyCost.C(Index).HyraPerDag = NumVal(HyraPerDag_TextBox.Text)
        MyCost.C(Index).AvEtableringskostnad = NumVal(AvEtableringskostnad_TextBox.Text) * 1000
        MyCost.C(Index).energikostnad_el = NumVal(energikostnad_el_TextBox.Text)
        MyCost.C(Index).energikostnad_fjärrvärme = NumVal(energikostnad_fjärrvärme_TextBox.Text)
        MyCost.C(Index).energikostnad_olja = NumVal(energikostnad_olja_TextBox.Text)
        MyCost.C(Index).energikostnad_gas = NumVal(energikostnad_gas_TextBox.Text)
        MyCost.C(Index).energikostnad_annat = NumVal(energikostnad_annat_TextBox.Text)
        MyCost.C(Index).ProvisoriskaTätningar = NumVal(ProvisoriskaTätningar_TextBox.Text) * 1000
        MyCost.C(Index).FörbättringAvMaterial = NumVal(FörbättringAvMaterial_TextBox.Text) * 1000
        MyCost.C(Index).MätningAvTorkmiljöMaterialfukt = NumVal(MätningAvTorkmiljöMaterialfukt_TextBox.Text)
        ' Every value is written straight into the shared record with no confirmation step. A
        ' later Cancel does not undo what Store has already written.
        MyCost.C(Index).Fuktronder = NumVal(Fuktronder_TextBox.Text)

    End Sub

    '
    'Function for checking if the formdata is different from the stored data. Return true if it is.
    '
    Public Function Olikaform(ByVal Index As Integer) As Boolean

        ' Starts False and becomes True on the first field that differs. It is never reset, so one
        ' mismatch among the nineteen comparisons makes the result True.
        Dim sameformdata As Boolean = False

        '
        'Check that all textboxes are equal to the stored data. If not set sameformdata to true
        '
        If (MyCost.C(Index).Budget <> NumVal(Budget_TextBox.Text) * 1000) Then sameformdata = True
        ' Each test converts the text the same way GetFromForm stores it, including the factor of
        ' 1000 for the six scaled fields, so the result says whether Store would change the
        ' record.
        If (MyCost.C(Index).UpparbetadeKostnader <> NumVal(UpparbetadeKostnader_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).Kalkylränta <> NumVal(Kalkylränta_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).ExtrakostnaderFörEtablering <> NumVal(ExtrakostnaderFörEtablering_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).ByteAvSkadatMaterial <> NumVal(ByteAvSkadatMaterial_TextBox.Text) * 1000) Then sameformdata = True
        If (MyCost.C(Index).Ev_hyresbortfall <> NumVal(Ev_hyresbortfall_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).Ev_viteskostnad <> NumVal(Ev_viteskostnad_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).Etableringskostnad <> NumVal(Etableringskostnad_TextBox.Text) * 1000) Then sameformdata = True
        If (MyCost.C(Index).HyraPerDag <> NumVal(HyraPerDag_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).AvEtableringskostnad <> NumVal(AvEtableringskostnad_TextBox.Text) * 1000) Then sameformdata = True
        If (MyCost.C(Index).energikostnad_el <> NumVal(energikostnad_el_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).energikostnad_fjärrvärme <> NumVal(energikostnad_fjärrvärme_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).energikostnad_olja <> NumVal(energikostnad_olja_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).energikostnad_gas <> NumVal(energikostnad_gas_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).energikostnad_annat <> NumVal(energikostnad_annat_TextBox.Text)) Then sameformdata = True
        ' Example: stored 12000 and a box showing 12 compare equal, since 12 * 1000 = 12000. A box
        ' showing 12.5 gives 12500 and sets the flag.
        If (MyCost.C(Index).ProvisoriskaTätningar <> NumVal(ProvisoriskaTätningar_TextBox.Text) * 1000) Then sameformdata = True
        If (MyCost.C(Index).FörbättringAvMaterial <> NumVal(FörbättringAvMaterial_TextBox.Text) * 1000) Then sameformdata = True
        If (MyCost.C(Index).MätningAvTorkmiljöMaterialfukt <> NumVal(MätningAvTorkmiljöMaterialfukt_TextBox.Text)) Then sameformdata = True
        If (MyCost.C(Index).Fuktronder <> NumVal(Fuktronder_TextBox.Text)) Then sameformdata = True

        '
        'Return the result
        '
        Return sameformdata

    End Function


    '
    'Handles a change of selected alternative in the combobox
    '
    Private Sub Alt_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Alt_ComboBox.SelectedIndexChanged

        ' Positions 0 to 2 become record indices 1 to 3. Loading another alternative overwrites
        ' every box, so edits not yet stored for the previous alternative are dropped.
        SetToForm(Alt_ComboBox.SelectedIndex + 1)

    End Sub

    ''' <summary>
    ''' OK stores the alternative that is currently selected and then closes the form. Only that
    ''' alternative is written, not any others edited earlier.
    ''' </summary>
    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click

        GetFromForm(Alt_ComboBox.SelectedIndex + 1)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without calling GetFromForm, so MyCost keeps whatever was last stored through Store
    ''' or OK.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Store saves without closing. This lets the user store one alternative, switch the combobox
    ''' and edit the next one.
    ''' </summary>
    Private Sub Store_Button_Click(sender As Object, e As EventArgs) Handles Store_Button.Click

        GetFromForm(Alt_ComboBox.SelectedIndex + 1)
        ' Recomputed right after saving so that EjStoredLabel hides once the boxes match the
        ' record just written.
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)

    End Sub

    ''' <summary>
    ''' Every TextChanged handler below repeats this check for its own box. A new input box needs
    ''' its own handler plus matching lines in SetToForm, GetFromForm and Olikaform, or the label
    ''' and the stored data fall out of step.
    ''' </summary>
    Private Sub Budget_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Budget_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub UpparbetadeKostnader_TextBox_TextChanged(sender As Object, e As EventArgs) Handles UpparbetadeKostnader_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub Kalkylränta_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Kalkylränta_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub ExtrakostnaderFörEtablering_TextBox_TextChanged(sender As Object, e As EventArgs) Handles ExtrakostnaderFörEtablering_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub ByteAvSkadatMaterial_TextBox_TextChanged(sender As Object, e As EventArgs) Handles ByteAvSkadatMaterial_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub Ev_hyresbortfall_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Ev_hyresbortfall_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub Ev_viteskostnad_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Ev_viteskostnad_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub Etableringskostnad_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Etableringskostnad_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub HyraPerDag_TextBox_TextChanged(sender As Object, e As EventArgs) Handles HyraPerDag_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub AvEtableringskostnad_TextBox_TextChanged(sender As Object, e As EventArgs) Handles AvEtableringskostnad_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    ''' <summary>
    ''' The energy cost boxes are not scaled, so their stored values and shown values are the same
    ''' number.
    ''' </summary>
    Private Sub energikostnad_el_TextBox_TextChanged(sender As Object, e As EventArgs) Handles energikostnad_el_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub energikostnad_fjärrvärme_TextBox_TextChanged(sender As Object, e As EventArgs) Handles energikostnad_fjärrvärme_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub energikostnad_gas_TextBox_TextChanged(sender As Object, e As EventArgs) Handles energikostnad_gas_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub energikostnad_olja_TextBox_TextChanged(sender As Object, e As EventArgs) Handles energikostnad_olja_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub energikostnad_annat_TextBox_TextChanged(sender As Object, e As EventArgs) Handles energikostnad_annat_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub ProvisoriskaTätningar_TextBox_TextChanged(sender As Object, e As EventArgs) Handles ProvisoriskaTätningar_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub FörbättringAvMaterial_TextBox_TextChanged(sender As Object, e As EventArgs) Handles FörbättringAvMaterial_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    Private Sub MätningAvTorkmiljöMaterialfukt_TextBox_TextChanged(sender As Object, e As EventArgs) Handles MätningAvTorkmiljöMaterialfukt_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub

    ''' <summary>
    ''' Last of the per-box handlers. These run on each keystroke and also during SetToForm's
    ''' assignments, so each call compares all nineteen fields, not just the box that changed.
    ''' </summary>
    Private Sub Fuktronder_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fuktronder_TextBox.TextChanged
        EjStoredLabel.Visible = Olikaform(Alt_ComboBox.SelectedIndex + 1)
    End Sub
End Class
