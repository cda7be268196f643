Partial Public Class MashinePark_Form
    Inherits System.Windows.Forms.Form

#Region "TextBoxar Data 4"
    ''' <summary>
    ''' Every row follows the same layout. Box 1 is Id and boxes 2 to 4 are the per-phase counts.
    ''' The checkbox is thermostatic control. Box 6 is drift power. Boxes 7 to 11 are heating power
    ''' for electric, district heat, oil, gas and other. Box 12 is service cost, box 13 is rental
    ''' cost and box 14 is Avfuktmängd. A new field needs one handler in each row.
    ''' </summary>
    Private Sub Data_4_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_2.TextChanged
        ' Boxes 2, 3 and 4 feed Face(1), Face(2) and Face(3), so the on-screen order of the boxes
        ' is the phase order in the model.
        If Ready Then MyMPA.Mashines(4).Användande.Face(1).AntalPerFas = DVal(Data_4_TextBox_2.Text)
    End Sub
#End Region

    ''' <summary>
    ''' Box 3 feeds the second phase slot. While Ready is False the typed or filled text is not
    ''' copied, and no later handler copies it over, so Face(2).AntalPerFas keeps its earlier value
    ''' until the box changes again with Ready set.
    ''' </summary>
    Private Sub Data_4_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_3.TextChanged
        If Ready Then MyMPA.Mashines(4).Användande.Face(2).AntalPerFas = DVal(Data_4_TextBox_3.Text)
    End Sub

    ''' <summary>
    ''' Box 4 is the last of the three guarded phase handlers in row 4. They share one Ready flag,
    ''' so setting Ready after the boxes are filled lets all three phase counts start following
    ''' their boxes at the same moment.
    ''' </summary>
    Private Sub Data_4_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_4.TextChanged
        If Ready Then MyMPA.Mashines(4).Användande.Face(3).AntalPerFas = DVal(Data_4_TextBox_4.Text)
    End Sub

    ''' <summary>
    ''' The checked state is copied on every change, so unchecking sets TermostaticControl back to
    ''' False. This handler is not guarded by Ready, so setting the box while loading also writes to
    ''' the model.
    ''' </summary>
    Private Sub CheckBox_4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_4.CheckedChanged
        ' Checked is already a Boolean, so it is stored as is. The text boxes in this row, by
        ' contrast, all go through DVal, except Id, which takes its raw text.
        MyMPA.Mashines(4).Användande.TermostaticControl = CheckBox_4.Checked
    End Sub

    ''' <summary>
    ''' This handler is not guarded by Ready. It and the other power, cost and capacity handlers
    ''' write back on every text change, including when the form itself fills the box.
    ''' </summary>
    Private Sub Data_4_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_6.TextChanged
        ' Box 6 writes to the Bränsle part of machine 4, as do boxes 7 to 11. The phase counts and
        ' the thermostat go to Användande, and boxes 12 to 14 go straight onto the machine. Drift
        ' power has only an electric field here, so there is no per-fuel split for it.
        MyMPA.Mashines(4).Bränsle.DriftPower_eletric = DVal(Data_4_TextBox_6.Text)
    End Sub

    Private Sub Data_4_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_7.TextChanged
        ' Each heating box overwrites only its own field on Bränsle. Whatever DVal returns for one
        ' box, including for blank text, lands in that one fuel and leaves the other four
        ' untouched.
        MyMPA.Mashines(4).Bränsle.VärmePower_eletric = DVal(Data_4_TextBox_7.Text)
    End Sub

    Private Sub Data_4_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_8.TextChanged
        ' District heat is the second heating field. It is independent of electric heating, so a
        ' machine can carry a value in both at once.
        MyMPA.Mashines(4).Bränsle.VärmePower_districtheat = DVal(Data_4_TextBox_8.Text)
    End Sub

    Private Sub Data_4_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_9.TextChanged
        ' Oil heating power is the third heating field of the same Bränsle object, converted by
        ' DVal.
        MyMPA.Mashines(4).Bränsle.VärmePower_oil = DVal(Data_4_TextBox_9.Text)
    End Sub

    Private Sub Data_4_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_10.TextChanged
        ' Gas heating power is the fourth heating field. Like its neighbours, it is written on
        ' every text change of box 10.
        MyMPA.Mashines(4).Bränsle.VärmePower_gas = DVal(Data_4_TextBox_10.Text)
    End Sub

    Private Sub Data_4_TextBox_11_TextChanged(sender As Object, e As EventArgs)
        ' The fifth heating field, for other fuels, completes the five that match the five climate
        ' factors edited in KlimatPåverkan_Panel.
        MyMPA.Mashines(4).Bränsle.VärmePower_other = DVal(Data_4_TextBox_11.Text)
    End Sub

    Private Sub Data_4_TextBox_12_TextChanged(sender As Object, e As EventArgs)
        ' Service cost sits directly on the machine object, not under Bränsle or Användande, so it
        ' is kept apart from the power figures.
        MyMPA.Mashines(4).Servicecost = DVal(Data_4_TextBox_12.Text)
    End Sub

    Private Sub Data_4_TextBox_13_TextChanged(sender As Object, e As EventArgs)
        ' Rental cost is stored beside Servicecost on the same machine object, and is converted by
        ' DVal in the same way.
        MyMPA.Mashines(4).Rentalcost = DVal(Data_4_TextBox_13.Text)
    End Sub

    Private Sub Data_4_TextBox_14_TextChanged(sender As Object, e As EventArgs) Handles Data_4_TextBox_14.TextChanged
        ' Box 14 is the last field in the row. Its value goes directly onto the machine, as the
        ' two cost fields do.
        MyMPA.Mashines(4).Avfuktmängd = DVal(Data_4_TextBox_14.Text)
    End Sub

#Region "TextBoxar Data 5"
    ''' <summary>
    ''' Id takes the raw text unconverted, while the numeric fields all go through DVal.
    ''' </summary>
    Private Sub Data_5_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_1.TextChanged
        ' While Ready is False, any text placed in the Id box is not copied, so Mashines(5).Id
        ' keeps its earlier value. Because Id is assigned without DVal, whatever characters are
        ' typed are kept exactly.
        If Ready Then MyMPA.Mashines(5).Id = Data_5_TextBox_1.Text
    End Sub
#End Region

    Private Sub Data_5_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_2.TextChanged
        ' Row 5 repeats row 4 with index 5. The digit in each control name must match the Mashines
        ' index, or one row's boxes would edit another machine.
        If Ready Then MyMPA.Mashines(5).Användande.Face(1).AntalPerFas = DVal(Data_5_TextBox_2.Text)
    End Sub

    Private Sub Data_5_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_3.TextChanged
        ' The second phase box of row 5 maps to Face(2), following the same box-to-phase order as
        ' row 4.
        If Ready Then MyMPA.Mashines(5).Användande.Face(2).AntalPerFas = DVal(Data_5_TextBox_3.Text)
    End Sub

    Private Sub Data_5_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_4.TextChanged
        ' The third phase count of row 5. It is guarded by Ready, like the other phase boxes.
        If Ready Then MyMPA.Mashines(5).Användande.Face(3).AntalPerFas = DVal(Data_5_TextBox_4.Text)
    End Sub

    Private Sub CheckBox_5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_5.CheckedChanged
        ' The thermostat flag for machine 5 follows the checkbox on every change, in both
        ' directions.
        MyMPA.Mashines(5).Användande.TermostaticControl = CheckBox_5.Checked
    End Sub

    Private Sub Data_5_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_6.TextChanged
        ' The power handlers of row 5 have no Ready check, so they write whenever the text
        ' changes.
        MyMPA.Mashines(5).Bränsle.DriftPower_eletric = DVal(Data_5_TextBox_6.Text)
    End Sub

    Private Sub Data_5_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_7.TextChanged
        MyMPA.Mashines(5).Bränsle.VärmePower_eletric = DVal(Data_5_TextBox_7.Text)
    End Sub

    Private Sub Data_5_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_8.TextChanged
        ' District heat for machine 5 is stored separately from its electric, oil, gas and other
        ' heating values.
        MyMPA.Mashines(5).Bränsle.VärmePower_districtheat = DVal(Data_5_TextBox_8.Text)
    End Sub

    Private Sub Data_5_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_9.TextChanged
        MyMPA.Mashines(5).Bränsle.VärmePower_oil = DVal(Data_5_TextBox_9.Text)
    End Sub

    Private Sub Data_5_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_10.TextChanged
        MyMPA.Mashines(5).Bränsle.VärmePower_gas = DVal(Data_5_TextBox_10.Text)
    End Sub

    Private Sub Data_5_TextBox_11_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_11.TextChanged
        ' Box 11 of row 5 holds the heating power for other fuels.
        MyMPA.Mashines(5).Bränsle.VärmePower_other = DVal(Data_5_TextBox_11.Text)
    End Sub

    Private Sub Data_5_TextBox_12_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_12.TextChanged
        ' Service cost for machine 5 is stored on the machine itself, as in row 4.
        MyMPA.Mashines(5).Servicecost = DVal(Data_5_TextBox_12.Text)
    End Sub

    Private Sub Data_5_TextBox_13_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_13.TextChanged
        MyMPA.Mashines(5).Rentalcost = DVal(Data_5_TextBox_13.Text)
    End Sub

    Private Sub Data_5_TextBox_14_TextChanged(sender As Object, e As EventArgs) Handles Data_5_TextBox_14.TextChanged
        ' Avfuktmängd for machine 5 is converted by DVal on each keystroke, so partly typed
        ' numbers are passed to DVal too.
        MyMPA.Mashines(5).Avfuktmängd = DVal(Data_5_TextBox_14.Text)
    End Sub

#Region "TextBoxar Data 6"
    Private Sub Data_6_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_1.TextChanged
        ' Row 6 begins the same fourteen-field pattern for Mashines(6). Like the other rows, its
        ' Id is written only while Ready is set.
        If Ready Then MyMPA.Mashines(6).Id = Data_6_TextBox_1.Text
    End Sub
#End Region

    Private Sub Data_6_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_2.TextChanged
        ' Face(1) of machine 6 receives the count from box 2.
        If Ready Then MyMPA.Mashines(6).Användande.Face(1).AntalPerFas = DVal(Data_6_TextBox_2.Text)
    End Sub

    Private Sub Data_6_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_3.TextChanged
        If Ready Then MyMPA.Mashines(6).Användande.Face(2).AntalPerFas = DVal(Data_6_TextBox_3.Text)
    End Sub

    Private Sub Data_6_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_4.TextChanged
        If Ready Then MyMPA.Mashines(6).Användande.Face(3).AntalPerFas = DVal(Data_6_TextBox_4.Text)
    End Sub

    Private Sub CheckBox_6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_6.CheckedChanged
        ' The thermostat flag for machine 6 is updated whether or not Ready is set.
        MyMPA.Mashines(6).Användande.TermostaticControl = CheckBox_6.Checked
    End Sub

    Private Sub Data_6_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_6.TextChanged
        ' Drift power for machine 6 is stored under Bränsle, next to its heating fields.
        MyMPA.Mashines(6).Bränsle.DriftPower_eletric = DVal(Data_6_TextBox_6.Text)
    End Sub

    Private Sub Data_6_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_7.TextChanged
        MyMPA.Mashines(6).Bränsle.VärmePower_eletric = DVal(Data_6_TextBox_7.Text)
    End Sub

    Private Sub Data_6_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_8.TextChanged
        MyMPA.Mashines(6).Bränsle.VärmePower_districtheat = DVal(Data_6_TextBox_8.Text)
    End Sub

    Private Sub Data_6_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_9.TextChanged
        MyMPA.Mashines(6).Bränsle.VärmePower_oil = DVal(Data_6_TextBox_9.Text)
    End Sub

    Private Sub Data_6_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_10.TextChanged
        MyMPA.Mashines(6).Bränsle.VärmePower_gas = DVal(Data_6_TextBox_10.Text)
    End Sub

    Private Sub Data_6_TextBox_11_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_11.TextChanged
        MyMPA.Mashines(6).Bränsle.VärmePower_other = DVal(Data_6_TextBox_11.Text)
    End Sub

    Private Sub Data_6_TextBox_12_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_12.TextChanged
        ' Service cost for machine 6 is written straight onto the machine object.
        MyMPA.Mashines(6).Servicecost = DVal(Data_6_TextBox_12.Text)
    End Sub

    Private Sub Data_6_TextBox_13_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_13.TextChanged
        MyMPA.Mashines(6).Rentalcost = DVal(Data_6_TextBox_13.Text)
    End Sub

    Private Sub Data_6_TextBox_14_TextChanged(sender As Object, e As EventArgs) Handles Data_6_TextBox_14.TextChanged
        MyMPA.Mashines(6).Avfuktmängd = DVal(Data_6_TextBox_14.Text)
    End Sub

#Region "TextBoxar Data 7"
    Private Sub Data_7_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_1.TextChanged
        ' Row 7 follows the same layout with Mashines(7). The Id is the raw text, copied only
        ' while Ready is set.
        If Ready Then MyMPA.Mashines(7).Id = Data_7_TextBox_1.Text
    End Sub
#End Region

    Private Sub Data_7_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_2.TextChanged
        ' The first phase count of machine 7 comes from box 2.
        If Ready Then MyMPA.Mashines(7).Användande.Face(1).AntalPerFas = DVal(Data_7_TextBox_2.Text)
    End Sub

    Private Sub Data_7_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_3.TextChanged
        If Ready Then MyMPA.Mashines(7).Användande.Face(2).AntalPerFas = DVal(Data_7_TextBox_3.Text)
    End Sub

    Private Sub Data_7_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_4.TextChanged
        If Ready Then MyMPA.Mashines(7).Användande.Face(3).AntalPerFas = DVal(Data_7_TextBox_4.Text)
    End Sub

    Private Sub CheckBox_7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_7.CheckedChanged
        ' The checkbox state for machine 7 is copied with no Ready guard.
        MyMPA.Mashines(7).Användande.TermostaticControl = CheckBox_7.Checked
    End Sub

    Private Sub Data_7_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_6.TextChanged
        ' Drift power for machine 7 is written on every text change.
        MyMPA.Mashines(7).Bränsle.DriftPower_eletric = DVal(Data_7_TextBox_6.Text)
    End Sub

    Private Sub Data_7_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_7.TextChanged
        MyMPA.Mashines(7).Bränsle.VärmePower_eletric = DVal(Data_7_TextBox_7.Text)
    End Sub

    Private Sub Data_7_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_8.TextChanged
        MyMPA.Mashines(7).Bränsle.VärmePower_districtheat = DVal(Data_7_TextBox_8.Text)
    End Sub

    Private Sub Data_7_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_9.TextChanged
        MyMPA.Mashines(7).Bränsle.VärmePower_oil = DVal(Data_7_TextBox_9.Text)
    End Sub

    Private Sub Data_7_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_10.TextChanged
        MyMPA.Mashines(7).Bränsle.VärmePower_gas = DVal(Data_7_TextBox_10.Text)
    End Sub

    Private Sub Data_7_TextBox_11_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_11.TextChanged
        MyMPA.Mashines(7).Bränsle.VärmePower_other = DVal(Data_7_TextBox_11.Text)
    End Sub

    Private Sub Data_7_TextBox_12_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_12.TextChanged
        ' Service cost for machine 7 is stored beside its rental cost on the machine.
        MyMPA.Mashines(7).Servicecost = DVal(Data_7_TextBox_12.Text)
    End Sub

    Private Sub Data_7_TextBox_13_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_13.TextChanged
        MyMPA.Mashines(7).Rentalcost = DVal(Data_7_TextBox_13.Text)
    End Sub

    Private Sub Data_7_TextBox_14_TextChanged(sender As Object, e As EventArgs) Handles Data_7_TextBox_14.TextChanged
        ' Avfuktmängd for machine 7 closes row 7.
        MyMPA.Mashines(7).Avfuktmängd = DVal(Data_7_TextBox_14.Text)
    End Sub

#Region "TextBoxar Data 8"
    Private Sub Data_8_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_1.TextChanged
        ' Row 8 is the last machine row in this part of the class. It uses Mashines(8) and has the
        ' same guarded Id handler.
        If Ready Then MyMPA.Mashines(8).Id = Data_8_TextBox_1.Text
    End Sub
#End Region

    Private Sub Data_8_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_2.TextChanged
        ' Phase 1 of machine 8 comes from box 2, under the same Ready guard.
        If Ready Then MyMPA.Mashines(8).Användande.Face(1).AntalPerFas = DVal(Data_8_TextBox_2.Text)
    End Sub

    Private Sub Data_8_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_3.TextChanged
        If Ready Then MyMPA.Mashines(8).Användande.Face(2).AntalPerFas = DVal(Data_8_TextBox_3.Text)
    End Sub

    Private Sub Data_8_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_4.TextChanged
        If Ready Then MyMPA.Mashines(8).Användande.Face(3).AntalPerFas = DVal(Data_8_TextBox_4.Text)
    End Sub

    Private Sub CheckBox_8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_8.CheckedChanged
        ' The thermostat flag for machine 8 is copied directly from the checkbox.
        MyMPA.Mashines(8).Användande.TermostaticControl = CheckBox_8.Checked
    End Sub

    Private Sub Data_8_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_6.TextChanged
        ' Drift power for machine 8 is written through DVal with no Ready guard.
        MyMPA.Mashines(8).Bränsle.DriftPower_eletric = DVal(Data_8_TextBox_6.Text)
    End Sub

    Private Sub Data_8_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_7.TextChanged
        MyMPA.Mashines(8).Bränsle.VärmePower_eletric = DVal(Data_8_TextBox_7.Text)
    End Sub

    Private Sub Data_8_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_8.TextChanged
        MyMPA.Mashines(8).Bränsle.VärmePower_districtheat = DVal(Data_8_TextBox_8.Text)
    End Sub

    Private Sub Data_8_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_9.TextChanged
        MyMPA.Mashines(8).Bränsle.VärmePower_oil = DVal(Data_8_TextBox_9.Text)
    End Sub

    Private Sub Data_8_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_10.TextChanged
        MyMPA.Mashines(8).Bränsle.VärmePower_gas = DVal(Data_8_TextBox_10.Text)
    End Sub

    Private Sub Data_8_TextBox_11_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_11.TextChanged
        MyMPA.Mashines(8).Bränsle.VärmePower_other = DVal(Data_8_TextBox_11.Text)
    End Sub

    Private Sub Data_8_TextBox_12_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_12.TextChanged
        ' Service cost for machine 8 is written to the machine object.
        MyMPA.Mashines(8).Servicecost = DVal(Data_8_TextBox_12.Text)
    End Sub

    Private Sub Data_8_TextBox_13_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_13.TextChanged
        ' Rental cost for machine 8 is also written to the machine object.
        MyMPA.Mashines(8).Rentalcost = DVal(Data_8_TextBox_13.Text)
    End Sub

    Private Sub Data_8_TextBox_14_TextChanged(sender As Object, e As EventArgs) Handles Data_8_TextBox_14.TextChanged
        ' Avfuktmängd for machine 8 is the last per-machine field written by this group of
        ' handlers.
        MyMPA.Mashines(8).Avfuktmängd = DVal(Data_8_TextBox_14.Text)
    End Sub


    ''' <summary>
    ''' Refills the panel from the model every time it opens, so edits abandoned with Cancel do not
    ''' reappear on the next open.
    ''' </summary>
    Private Sub KlimatPåverkan_Click(sender As Object, e As EventArgs) Handles KlimatPåverkan_Button.Click
        ' The panel is shown before it is placed. OK and Cancel only hide it and never reset Top
        ' or Left, so every later open places it again.
        KlimatPåverkan_Panel.Visible = True
        ' Moved to the form's top-left corner and brought to the front so it overlays the machine
        ' rows while the factors are edited.
        KlimatPåverkan_Panel.Top = 0
        KlimatPåverkan_Panel.Left = 0
        ' Without BringToFront, the panel could open behind the row controls that share the form,
        ' and its boxes would be hidden.
        KlimatPåverkan_Panel.BringToFront()
        ' Each box is filled from the model's current factor. These five boxes have no TextChanged
        ' handlers here, so filling them sends nothing back to the model.
        KlimatPåverkan__El_TextBox.Text = MyMPA.KlimatPåverkan__El
        KlimatPåverkan__Fjärrvärme_TextBox.Text = MyMPA.KlimatPåverkan__Fjärrvärme
        KlimatPåverkan__Olja_TextBox.Text = MyMPA.KlimatPåverkan__Olja
        KlimatPåverkan__Gas_TextBox.Text = MyMPA.KlimatPåverkan__Gas
        KlimatPåverkan__Annat_TextBox.Text = MyMPA.KlimatPåverkan__Annat
    End Sub

    ''' <summary>
    ''' This is the only place the factors reach the model. All five are written together when OK is
    ''' pressed, not as each box is edited.
    ''' </summary>
    Private Sub KlimatPåverkan_OK_Button_Click(sender As Object, e As EventArgs) Handles KlimatPåverkan_OK_Button.Click
        ' Each factor is read back through DVal. If a box is opened and confirmed unchanged, the
        ' value still makes one round trip of model to Text and back through DVal.
        MyMPA.KlimatPåverkan__El = DVal(KlimatPåverkan__El_TextBox.Text)
        MyMPA.KlimatPåverkan__Fjärrvärme = DVal(KlimatPåverkan__Fjärrvärme_TextBox.Text)
        MyMPA.KlimatPåverkan__Olja = DVal(KlimatPåverkan__Olja_TextBox.Text)
        MyMPA.KlimatPåverkan__Gas = DVal(KlimatPåverkan__Gas_TextBox.Text)
        MyMPA.KlimatPåverkan__Annat = DVal(KlimatPåverkan__Annat_TextBox.Text)
        ' Hiding comes after all five assignments, so the panel closes only once every factor has
        ' been stored.
        KlimatPåverkan_Panel.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the panel without touching the model, so the edits are discarded. The boxes keep the
    ''' abandoned text until the next open overwrites it.
    ''' </summary>
    Private Sub KlimatPåverkan_Caqncel_Button_Click(sender As Object, e As EventArgs) Handles KlimatPåverkan_Caqncel_Button.Click
        KlimatPåverkan_Panel.Visible = False
    End Sub

    Private Sub Base_Panel_Paint(sender As Object, e As PaintEventArgs) Handles Base_Panel.Paint

    End Sub

    ''' <summary>
    ''' Starting a process with a web address opens it through the shell in the user's default
    ''' browser.
    ''' </summary>
    Private Sub ReadMore_Button_Click(sender As Object, e As EventArgs) Handles ReadMore_Button.Click
        ' The Process object returned by Start is ignored. The handler returns as soon as the
        ' launch is requested and does not wait for the browser.
        System.Diagnostics.Process.Start("https://klimatdatabasen.boverket.se/navigera/2")
    End Sub

End Class
