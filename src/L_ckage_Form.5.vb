' Keeps the form's per-floor, per-phase input arrays in step with its text boxes and check boxes,
' and shows derived results in labels. Edited text goes through NumVal or DVal into arrays indexed
' by plan and phase. The current plan is Våningsplan_ComboBox.SelectedIndex + 1 and the phase is
' MyFas. The "same on all" check boxes copy the selected plan and phase outward: CopyExtraEn_2
' does this for the four auxiliary arrays, and FanSamefas and FanSamePlan do it for the six fan
' arrays. The label recalculations run only while Ready is True. The leakage sections write their
' width and height into all three phases of MyGEOMETRI before asking ALT(1).VENTILATION for a
' result text.
Partial Public Class Läckage_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies slots 0 to 5 of the four auxiliary arrays from one plan and phase to another. The
    ''' target pair comes first in the argument list, so callers pass (to plan, to phase, from plan,
    ''' from phase). Passing the same pair on both sides leaves the arrays unchanged.
    ''' </summary>
    Public Sub CopyExtraEn_2(PlanTill As Integer, FasTill As Integer, PlanFrån As Integer, FasFrån As Integer)
        For L As Integer = 0 To 5
            AUX_B_2(PlanTill, FasTill, L) = AUX_B_2(PlanFrån, FasFrån, L)
            AUX_H_2(PlanTill, FasTill, L) = AUX_H_2(PlanFrån, FasFrån, L)
            AUX_St_2(PlanTill, FasTill, L) = AUX_St_2(PlanFrån, FasFrån, L)
            Aux_Area_2(PlanTill, FasTill, L) = Aux_Area_2(PlanFrån, FasFrån, L)
        Next L
    End Sub

    ''' <summary>
    ''' Only checking the box does anything; unchecking leaves the copies in place. Each plan from 0
    ''' through AntalVåningar takes the selected plan's values for phase MyFas. When the phase box
    ''' is also checked, that plan's MyFas values are then spread to phases 1 to 3. The plan copy
    ''' must come first so the phase spread carries the new values. Example: with plan 2 selected,
    ''' AntalVåningar 3 and both boxes checked, plans 0 to 3 in all three phases end up equal to
    ''' plan 2 at MyFas.
    ''' </summary>
    Private Sub SammaPåAllaPlan_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles SammaPåAllaPlan_CheckBox.CheckedChanged
        If SammaPåAllaPlan_CheckBox.Checked = True Then
            For Plan As Integer = 0 To AntalVåningar
                CopyExtraEn_2(Plan, MyFas, Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                If SammaIAllaFaser_CheckBox.Checked = True Then
                    For Fas As Integer = 1 To 3
                        CopyExtraEn_2(Plan, Fas, Plan, MyFas)
                    Next Fas
                End If
            Next Plan
        End If
    End Sub

    ''' <summary>
    ''' Works like the plan handler but starts from the phase side. For each phase 1 to 3, the
    ''' selected plan's MyFas slot is copied into that phase, and with the plan box checked it is
    ''' also copied into every plan 1 to AntalVåningar for that phase. The source is the selected
    ''' plan at MyFas in every call, so the order of the loops does not change the result.
    ''' </summary>
    Private Sub SammaIAllaFaser_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles SammaIAllaFaser_CheckBox.CheckedChanged
        If SammaIAllaFaser_CheckBox.Checked = True Then
            For Fas As Integer = 1 To 3
                CopyExtraEn_2(Våningsplan_ComboBox.SelectedIndex + 1, Fas, Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                If SammaPåAllaPlan_CheckBox.Checked = True Then
                    For Plan As Integer = 1 To AntalVåningar
                        CopyExtraEn_2(Plan, Fas, Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                    Next Plan
                End If
            Next Fas
        End If
    End Sub

    Private Sub Våningsplan_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Våningsplan_ComboBox.SelectedIndexChanged
        Dim Plan = Våningsplan_ComboBox.SelectedIndex + 1
        ' SFP is read before TextBox_Fan_1 is set because setting that text raises its TextChanged
        ' handler. When Ready, that handler runs FanChanged, which stores the still-old
        ' TextBox_Fan_2 text into Fan_SFP_2 of the newly selected plan. Writing the saved SFP back
        ' into TextBox_Fan_2 afterwards restores the value and, if the text changes, runs
        ' FanChanged again with both boxes matching the new plan.
        Dim SFP = Fan_SFP_2(Plan, MyFas)
        TextBox_Fan_1.Text = Fan_Flow_2(Plan, MyFas)
        TextBox_Fan_2.Text = SFP
    End Sub

    ''' <summary>
    ''' Both fan text boxes lead to FanChanged, which checks Ready again itself.
    ''' </summary>
    Private Sub TextBox_Fan_1_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox_Fan_1.TextChanged
        If Ready = True Then FanChanged()
    End Sub

    Private Sub TextBox_Fan_2_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox_Fan_2.TextChanged
        If Ready = True Then FanChanged()
    End Sub

    ''' <summary>
    ''' Stores flow and SFP for the current plan and phase, then spreads them with FanSamefas and
    ''' FanSamePlan. It then rebuilds FanResultat_Label from the building geometry in
    ''' ALT(1).GEOMETRI: the volumes, air changes per hour and a monthly energy figure. Both spreads
    ''' run on every edit, so with either box checked, typing into a fan box at once overwrites the
    ''' matching slots of other phases or plans.
    ''' </summary>
    Private Sub FanChanged()
        If Ready = True Then
            Dim Plan = Våningsplan_ComboBox.SelectedIndex + 1
            Dim Flow As Double = NumVal(TextBox_Fan_1.Text)
            Fan_Flow_2(Plan, MyFas) = Flow
            Dim SFP As Double = NumVal(TextBox_Fan_2.Text)
            Fan_SFP_2(Plan, MyFas) = SFP
            FanSamefas()
            FanSamePlan()
            Dim VanBredd = ALT(1).GEOMETRI.Bredd
            Dim VanLängd = ALT(1).GEOMETRI.Längd
            Dim VanHöjd = ALT(1).GEOMETRI.TotalHöjd
            Dim PlanHöjd = ALT(1).GEOMETRI.Våning(Plan).Höjd
            ' Both volumes use the same width times length; Volym uses TotalHöjd and PlanVolym
            ' uses the current plan's height. Example: width 10, length 12, plan height 2.5 and
            ' total height 10 give PlanVolym 300 and Volym 1200.
            Dim Volym = VanBredd * VanLängd * VanHöjd
            Dim PlanVolym = VanBredd * VanLängd * PlanHöjd
            ' Volumes under 1e-10 count as empty, which also keeps the divisions below from
            ' running with a zero divisor. When both are empty, the building message is the one
            ' shown because it is assigned second.
            If PlanVolym < 0.0000000001 Or Volym < 0.0000000001 Then
                If PlanVolym < 0.0000000001 Then FanResultat_Label.Text = "Ingen luftvolym på plan " & Plan & " !"
                If Volym < 0.0000000001 Then FanResultat_Label.Text = "Ingen luftvolym för byggnad !"
            Else
                FanResultat_Label.Text = "Luftvolym på plan " & Plan & " är " & Format(PlanVolym, "0") & "m³" & vbCr & "Luftvolym för hela byggnad är " & Format(Volym, "0") & "m³" & vbCr
                ' Example: Flow 100 over PlanVolym 300 gives 100 / 300 * 3.6 = 1.2, which lands in
                ' the > 1 case and prints "1.2 omsättningar per timma".
                Dim omsättningarPerTimme As Double = Flow / PlanVolym * 3.6
                Dim S1 As String
                ' The cases are tested top-down, so each lower band adds one decimal as the value
                ' shrinks, keeping about two significant digits. Exactly 10 falls to the > 1 case
                ' and prints 10.0. Anything at or below 0.001, including zero or a negative flow,
                ' gives the fixed text instead of a number.
                Select Case omsättningarPerTimme
                    Case Is > 10
                        S1 = Format(omsättningarPerTimme, "0") & " omsättningar per timma"
                    Case Is > 1
                        S1 = Format(omsättningarPerTimme, "0.0") & " omsättningar per timma"
                    Case Is > 0.1
                        S1 = Format(omsättningarPerTimme, "0.00") & " omsättningar per timma"
                    Case Is > 0.01
                        S1 = Format(omsättningarPerTimme, "0.000") & " omsättningar per timma"
                    Case Is > 0.001
                        S1 = Format(omsättningarPerTimme, "0.0000") & " omsättningar per timma"
                    Case Else
                        S1 = "mycket lite påverkan "
                End Select

                FanResultat_Label.Text &= "För plan " & Plan & ", ger fläkten extra  " & S1 & vbCr
                ' Uses the same banding against the whole building volume. With the example
                ' figures above, 100 / 1200 * 3.6 = 0.3, which lands in the > 0.1 case and gives
                ' 0.30.
                omsättningarPerTimme = Flow / Volym * 3.6
                Select Case omsättningarPerTimme
                    Case Is > 10
                        S1 = Format(omsättningarPerTimme, "0") & " omsättningar per timma"
                    Case Is > 1
                        S1 = Format(omsättningarPerTimme, "0.0") & " omsättningar per timma"
                    Case Is > 0.1
                        S1 = Format(omsättningarPerTimme, "0.00") & " omsättningar per timma"
                    Case Is > 0.01
                        S1 = Format(omsättningarPerTimme, "0.000") & " omsättningar per timma"
                    Case Is > 0.001
                        S1 = Format(omsättningarPerTimme, "0.0000") & " omsättningar per timma"
                    Case Else
                        S1 = "mycket lite påverkan "
                End Select

                ' SFP times Flow is the fan's power in W; 24 * 30 is 720 hours, one 30-day month of
                ' nonstop running, and / 1000 gives W in kWh, as the cases below treat it. Example:
                ' SFP 1.5 and Flow 100 give 108 kWh, while a W of 0.5 is shown as 500.0 Wh.
                Dim W As Double = SFP * Flow * 24 * 30 / 1000
                ' The unit switches with size. Above 10,000,000 the value is divided by 1,000,000
                ' and shown in GWh, and above 10,000 it is divided by 1000 and shown in MWh. At or
                ' below 0.1 it is multiplied by 1000 and shown in whole Wh. Example: W 25000
                ' prints 25 MWh, and W 0.05 prints 50 Wh.
                Select Case W
                    Case Is > 10000000
                        FanResultat_Label.Text &= "Energibehov för drift per månad blir ca " & Format(W / 1000000, "0") & " GWh"
                    Case Is > 10000
                        FanResultat_Label.Text &= "Energibehov för drift per månad blir ca " & Format(W / 1000, "0") & " MWh"
                    Case Is > 100
                        FanResultat_Label.Text &= "Energibehov för drift per månad blir ca " & Format(W, "0") & " kWh"
                    Case Is > 10
                        FanResultat_Label.Text &= "Energibehov för drift per månad blir ca " & Format(W, "0.0") & " kWh"
                    Case Is > 1
                        FanResultat_Label.Text &= "Energibehov för drift per månad blir ca " & Format(W, "0.00") & " kWh"
                    Case Is > 0.1
                        FanResultat_Label.Text &= "Energibehov för drift per månad blir ca " & Format(W * 1000, "0.0") & " Wh"
                    Case Else
                        FanResultat_Label.Text &= "Energibehov för drift per månad blir ca " & Format(W * 1000, "0") & " Wh"
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Outgoing flow is stored for the current plan and phase. Both check box handlers are then
    ''' called directly to spread it, and each does nothing unless its box is checked.
    ''' FanResultat_Label is not recomputed here.
    ''' </summary>
    Private Sub TextBox_Fan_3_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox_Fan_3.TextChanged
        If Ready = True Then
            Dim Plan = Våningsplan_ComboBox.SelectedIndex + 1
            Fan_Flow_Out_2(Plan, MyFas) = NumVal(TextBox_Fan_3.Text)
            FanSamefas_CheckBox_CheckedChanged(sender, e)
            FanSamePlan_CheckBox_CheckedChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Works like the outgoing flow box, for the outgoing SFP kept in Fan_SFP_Out_2.
    ''' </summary>
    Private Sub TextBox_Fan_4_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox_Fan_4.TextChanged
        If Ready = True Then
            Dim Plan = Våningsplan_ComboBox.SelectedIndex + 1
            Fan_SFP_Out_2(Plan, MyFas) = NumVal(TextBox_Fan_4.Text)
            FanSamefas_CheckBox_CheckedChanged(sender, e)
            FanSamePlan_CheckBox_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub FanSamefas_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles FanSamefas_CheckBox.CheckedChanged
        FanSamefas()
    End Sub

    ''' <summary>
    ''' With the box checked, copies the six fan arrays of the selected plan from phase MyFas into
    ''' phases 1 to 3. If FanSamePlan_CheckBox is also checked, it copies them into every plan 1 to
    ''' AntalVåningar as well. The two In arrays read the selected plan at phase L while the others
    ''' read MyFas, but phase L was set from MyFas just above, so every target gets the MyFas
    ''' values.
    ''' </summary>
    Private Sub FanSamefas()
        If FanSamefas_CheckBox.Checked = True Then
            For L As Integer = 1 To 3
                Fan_Flow_In_2(Våningsplan_ComboBox.SelectedIndex + 1, L) = Fan_Flow_In_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_SFP_In_2(Våningsplan_ComboBox.SelectedIndex + 1, L) = Fan_SFP_In_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_Flow_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, L) = Fan_Flow_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_SFP_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, L) = Fan_SFP_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_Flow_2(Våningsplan_ComboBox.SelectedIndex + 1, L) = Fan_Flow_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_SFP_2(Våningsplan_ComboBox.SelectedIndex + 1, L) = Fan_SFP_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                If FanSamePlan_CheckBox.Checked = True Then
                    For Planen As Integer = 1 To AntalVåningar
                        Fan_Flow_In_2(Planen, L) = Fan_Flow_In_2(Våningsplan_ComboBox.SelectedIndex + 1, L)
                        Fan_SFP_In_2(Planen, L) = Fan_SFP_In_2(Våningsplan_ComboBox.SelectedIndex + 1, L)
                        Fan_Flow_Out_2(Planen, L) = Fan_Flow_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                        Fan_SFP_Out_2(Planen, L) = Fan_SFP_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                        Fan_Flow_2(Planen, L) = Fan_Flow_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                        Fan_SFP_2(Planen, L) = Fan_SFP_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                    Next Planen
                End If
            Next L
        End If
    End Sub

    Private Sub FanSamePlan_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles FanSamePlan_CheckBox.CheckedChanged
        FanSamePlan()
    End Sub

    ''' <summary>
    ''' Plan-first counterpart of FanSamefas. Each plan 1 to AntalVåningar takes the selected plan's
    ''' six fan values at MyFas, and with the phase box checked those values are spread over phases
    ''' 1 to 3 of that plan. With both boxes checked, the result matches FanSamefas because both
    ''' read from the selected plan at MyFas.
    ''' </summary>
    Private Sub FanSamePlan()
        If FanSamePlan_CheckBox.Checked = True Then
            For Plan As Integer = 1 To AntalVåningar
                Fan_Flow_In_2(Plan, MyFas) = Fan_Flow_In_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_SFP_In_2(Plan, MyFas) = Fan_SFP_In_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_Flow_Out_2(Plan, MyFas) = Fan_Flow_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_SFP_Out_2(Plan, MyFas) = Fan_SFP_Out_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_Flow_2(Plan, MyFas) = Fan_Flow_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                Fan_SFP_2(Plan, MyFas) = Fan_SFP_2(Våningsplan_ComboBox.SelectedIndex + 1, MyFas)
                If FanSamefas_CheckBox.Checked = True Then
                    For L As Integer = 1 To 3
                        Fan_Flow_In_2(Plan, L) = Fan_Flow_In_2(Plan, MyFas)
                        Fan_SFP_In_2(Plan, L) = Fan_SFP_In_2(Plan, MyFas)
                        Fan_Flow_Out_2(Plan, L) = Fan_Flow_Out_2(Plan, MyFas)
                        Fan_SFP_Out_2(Plan, L) = Fan_SFP_Out_2(Plan, MyFas)
                        Fan_Flow_2(Plan, L) = Fan_Flow_2(Plan, MyFas)
                        Fan_SFP_2(Plan, L) = Fan_SFP_2(Plan, MyFas)
                    Next L
                End If
            Next Plan
        End If
    End Sub

    ''' <summary>
    ''' The five form-factor boxes are refilled from MyGEOMETRI each time the panel opens, so text
    ''' left over from a cancelled edit is replaced. Deaktivate here is matched by Aktivate in both
    ''' the OK and the Cancel handler.
    ''' </summary>
    Private Sub FormFaktor_Button_Click(sender As Object, e As EventArgs) Handles FormFaktor_Button.Click
        Deaktivate()
        FormFaktor_Panel.BringToFront()
        UE_Roof_TextBox.Text = MyGEOMETRI.UE_Roof_General
        UE_Lovart_TextBox.Text = MyGEOMETRI.UE_Lovart_General
        UE_Lä_TextBox.Text = MyGEOMETRI.UE_Lä_General
        UE_Side_1_TextBox.Text = MyGEOMETRI.UE_Side_1_General
        UE_Side_2_TextBox.Text = MyGEOMETRI.UE_Side_2_General
        FormFaktor_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' The five UE text box handlers are empty; their values reach MyGEOMETRI only through the OK
    ''' button.
    ''' </summary>
    Private Sub UE_Roof_TextBox_TextChanged(sender As Object, e As EventArgs) Handles UE_Roof_TextBox.TextChanged
    End Sub

    Private Sub UE_Lovart_TextBox_TextChanged(sender As Object, e As EventArgs) Handles UE_Lovart_TextBox.TextChanged
    End Sub

    Private Sub UE_Lä_TextBox_TextChanged(sender As Object, e As EventArgs) Handles UE_Lä_TextBox.TextChanged
    End Sub

    Private Sub UE_Side_1_TextBox_TextChanged(sender As Object, e As EventArgs) Handles UE_Side_1_TextBox.TextChanged
    End Sub

    Private Sub UE_Side_2_TextBox_TextChanged(sender As Object, e As EventArgs) Handles UE_Side_2_TextBox.TextChanged
    End Sub

    Private Sub FormFaktor_Ok_Button_Click(sender As Object, e As EventArgs) Handles FormFaktor_Ok_Button.Click
        MyGEOMETRI.UE_Roof_General = NumVal(UE_Roof_TextBox.Text)
        MyGEOMETRI.UE_Lovart_General = NumVal(UE_Lovart_TextBox.Text)
        MyGEOMETRI.UE_Lä_General = NumVal(UE_Lä_TextBox.Text)
        MyGEOMETRI.UE_Side_1_General = NumVal(UE_Side_1_TextBox.Text)
        MyGEOMETRI.UE_Side_2_General = NumVal(UE_Side_2_TextBox.Text)
        FormFaktor_Panel.Visible = False
        Aktivate()
    End Sub

    ''' <summary>
    ''' Hides the panel without reading the boxes, so MyGEOMETRI stays as it was.
    ''' </summary>
    Private Sub FormFaktor_Cancel_Button_Click(sender As Object, e As EventArgs) Handles FormFaktor_Cancel_Button.Click
        FormFaktor_Panel.Visible = False
        Aktivate()
    End Sub

    ''' <summary>
    ''' The nine radio handlers set TypiskLäckage(n) to k, where n and k are the two digits in the
    ''' control name. None of them reads Checked, so a handler also runs and writes its value when
    ''' its button becomes unchecked.
    ''' </summary>
    Private Sub SpaltLakage_11_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_11_RadioButton.CheckedChanged
        TypiskLäckage(1) = 1
    End Sub

    Private Sub SpaltLakage_12_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_12_RadioButton.CheckedChanged
        TypiskLäckage(1) = 2
    End Sub

    Private Sub SpaltLakage_13_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_13_RadioButton.CheckedChanged
        TypiskLäckage(1) = 3
    End Sub

    Private Sub SpaltLakage_21_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_21_RadioButton.CheckedChanged
        TypiskLäckage(2) = 1
    End Sub

    Private Sub SpaltLakage_22_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_22_RadioButton.CheckedChanged
        TypiskLäckage(2) = 2
    End Sub

    Private Sub SpaltLakage_23_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_23_RadioButton.CheckedChanged
        TypiskLäckage(2) = 3
    End Sub

    Private Sub SpaltLakage_31_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_31_RadioButton.CheckedChanged
        TypiskLäckage(3) = 1
    End Sub

    Private Sub SpaltLakage_32_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_32_RadioButton.CheckedChanged
        TypiskLäckage(3) = 2
    End Sub

    Private Sub SpaltLakage_33_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SpaltLakage_33_RadioButton.CheckedChanged
        TypiskLäckage(3) = 3
    End Sub

    ''' <summary>
    ''' With Ready set, writes the section width and height into AB and AL of all three Leakage_Wall
    ''' phases, so the phases share one section size. All three gap widths are read into
    ''' Sbredd_Fasad, but only the phase 1 value goes to HandleWallData. The text it returns fills
    ''' ResultatFasad_Label, and Colour, as it stands after the call, sets the label's fore colour.
    ''' </summary>
    Sub ChangeFasad()
        If Ready = True Then
            Dim Bredd = DVal(Fasad_Sek_Bredd_TextBox.Text)
            MyGEOMETRI.Leakage_Wall(1).AB = Bredd
            MyGEOMETRI.Leakage_Wall(2).AB = Bredd
            MyGEOMETRI.Leakage_Wall(3).AB = Bredd
            Dim Längd = DVal(Fasad_Sek_Höjd_TextBox.Text)
            MyGEOMETRI.Leakage_Wall(1).AL = Längd
            MyGEOMETRI.Leakage_Wall(2).AL = Längd
            MyGEOMETRI.Leakage_Wall(3).AL = Längd
            Sbredd_Fasad(1) = DVal(Fasad_Spaltbredd_TextBox_Fas1.Text)
            Sbredd_Fasad(2) = DVal(Fasad_Spaltbredd_TextBox_Fas2.Text)
            Sbredd_Fasad(3) = DVal(Fasad_Spaltbredd_TextBox_Fas3.Text)
            Dim Colour As System.Drawing.Color
            ResultatFasad_Label.Text = ALT(1).VENTILATION.HandleWallData(Bredd, Längd, Sbredd_Fasad(1), Colour, PictureBox_Facade_1, PictureBox_Facade_2, False)
            ResultatFasad_Label.ForeColor = Colour
        End If
    End Sub

    ''' <summary>
    ''' Section width and height edits only rerun ChangeFasad, which reads both boxes again.
    ''' </summary>
    Private Sub Fasad_Sek_Bredd_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Sek_Bredd_TextBox.TextChanged
        ChangeFasad()
    End Sub

    Private Sub Fasad_Sek_Höjd_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Sek_Höjd_TextBox.TextChanged
        ChangeFasad()
    End Sub

    Private Sub Fasad_Spaltbredd_TextBox_Fas1_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Spaltbredd_TextBox_Fas1.TextChanged
        ' The gap width and depth handlers store their value without the Ready check. The label
        ' changes only when section width, section height or this phase-1 gap width is edited.
        MyGEOMETRI.Leakage_Wall(1).SBredd = DVal(Fasad_Spaltbredd_TextBox_Fas1.Text)
        ChangeFasad()
    End Sub

    Private Sub Fasad_Spaltdjup_TextBox_Fas1_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Spaltdjup_TextBox_Fas1.TextChanged
        MyGEOMETRI.Leakage_Wall(1).SDjup = DVal(Fasad_Spaltdjup_TextBox_Fas1.Text)
    End Sub

    Private Sub Fasad_Spaltbredd_TextBox_Fas2_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Spaltbredd_TextBox_Fas2.TextChanged
        MyGEOMETRI.Leakage_Wall(2).SBredd = DVal(Fasad_Spaltbredd_TextBox_Fas2.Text)
    End Sub

    Private Sub Fasad_Spaltdjup_TextBox_Fas2_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Spaltdjup_TextBox_Fas2.TextChanged
        MyGEOMETRI.Leakage_Wall(2).SDjup = DVal(Fasad_Spaltdjup_TextBox_Fas2.Text)
    End Sub

    Private Sub Fasad_Spaltbredd_TextBox_Fas3_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Spaltbredd_TextBox_Fas3.TextChanged
        MyGEOMETRI.Leakage_Wall(3).SBredd = DVal(Fasad_Spaltbredd_TextBox_Fas3.Text)
    End Sub

    Private Sub Fasad_Spaltdjup_TextBox_Fas3_TextChanged(sender As Object, e As EventArgs) Handles Fasad_Spaltdjup_TextBox_Fas3.TextChanged
        MyGEOMETRI.Leakage_Wall(3).SDjup = DVal(Fasad_Spaltdjup_TextBox_Fas3.Text)
    End Sub

    ''' <summary>
    ''' Follows the same steps as ChangeFasad for Leakage_Window and Sbredd_Fönster. Unlike the wall
    ''' and roof calls, HandleWindowData takes no picture box. The label is set to black before the
    ''' call and then to Colour after it.
    ''' </summary>
    Sub ChangeWindow()
        If Ready = True Then
            ResultatWindow_Label.ForeColor = Color.Black
            Dim Bredd = DVal(Fönster_Sek_Bredd_TextBox.Text)
            MyGEOMETRI.Leakage_Window(1).AB = Bredd
            MyGEOMETRI.Leakage_Window(2).AB = Bredd
            MyGEOMETRI.Leakage_Window(3).AB = Bredd
            Dim Längd = DVal(Fönster_Sek_Höjd_TextBox.Text)
            MyGEOMETRI.Leakage_Window(1).AL = Längd
            MyGEOMETRI.Leakage_Window(2).AL = Längd
            MyGEOMETRI.Leakage_Window(3).AL = Längd
            Sbredd_Fönster(1) = DVal(Fönster_Spaltbredd_TextBox_Fas1.Text)
            Sbredd_Fönster(2) = DVal(Fönster_Spaltbredd_TextBox_Fas2.Text)
            Sbredd_Fönster(3) = DVal(Fönster_Spaltbredd_TextBox_Fas3.Text)
            Dim Colour As System.Drawing.Color
            ResultatWindow_Label.Text = ALT(1).VENTILATION.HandleWindowData(Bredd, Längd, Sbredd_Fönster(1), Colour, False)
            ResultatWindow_Label.ForeColor = Colour
        End If
    End Sub

    Private Sub Fönster_Sek_Bredd_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Sek_Bredd_TextBox.TextChanged
        ChangeWindow()
    End Sub

    Private Sub Fönster_Sek_Höjd_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Sek_Höjd_TextBox.TextChanged
        ChangeWindow()
    End Sub

    Private Sub Fönster_Spaltbredd_TextBox_Fas1_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Spaltbredd_TextBox_Fas1.TextChanged
        ' As with the facade, this stores the value without the Ready check and refreshes
        ' ResultatWindow_Label.
        MyGEOMETRI.Leakage_Window(1).SBredd = DVal(Fönster_Spaltbredd_TextBox_Fas1.Text)
        ChangeWindow()
    End Sub

    Private Sub Fönster_Spaltdjup_TextBox_Fas1_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Spaltdjup_TextBox_Fas1.TextChanged
        MyGEOMETRI.Leakage_Window(1).SDjup = DVal(Fönster_Spaltdjup_TextBox_Fas1.Text)
    End Sub

    Private Sub Fönster_Spaltbredd_TextBox_Fas2_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Spaltbredd_TextBox_Fas2.TextChanged
        MyGEOMETRI.Leakage_Window(2).SBredd = DVal(Fönster_Spaltbredd_TextBox_Fas2.Text)
    End Sub

    Private Sub Fönster_Spaltdjup_TextBox_Fas2_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Spaltdjup_TextBox_Fas2.TextChanged
        MyGEOMETRI.Leakage_Window(2).SDjup = DVal(Fönster_Spaltdjup_TextBox_Fas2.Text)
    End Sub

    Private Sub Fönster_Spaltbredd_TextBox_Fas3_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Spaltbredd_TextBox_Fas3.TextChanged
        MyGEOMETRI.Leakage_Window(3).SBredd = DVal(Fönster_Spaltbredd_TextBox_Fas3.Text)
    End Sub

    Private Sub Fönster_Spaltdjup_TextBox_Fas3_TextChanged(sender As Object, e As EventArgs) Handles Fönster_Spaltdjup_TextBox_Fas3.TextChanged
        MyGEOMETRI.Leakage_Window(3).SDjup = DVal(Fönster_Spaltdjup_TextBox_Fas3.Text)
    End Sub

    ''' <summary>
    ''' Follows the same steps as ChangeFasad for Leakage_Roof and Sbredd_Tak, and passes
    ''' PictureBox_roof to HandleRoofData.
    ''' </summary>
    Sub ChangeRoof()
        If Ready = True Then
            Dim Bredd = DVal(Tak_Sek_Bredd_TextBox.Text)
            MyGEOMETRI.Leakage_Roof(1).AB = Bredd
            MyGEOMETRI.Leakage_Roof(2).AB = Bredd
            MyGEOMETRI.Leakage_Roof(3).AB = Bredd
            Dim Längd = DVal(Tak_Sek_Höjd_TextBox.Text)
            MyGEOMETRI.Leakage_Roof(1).AL = Längd
            MyGEOMETRI.Leakage_Roof(2).AL = Längd
            MyGEOMETRI.Leakage_Roof(3).AL = Längd
            Sbredd_Tak(1) = DVal(Tak_Spaltbredd_TextBox_Fas1.Text)
            Sbredd_Tak(2) = DVal(Tak_Spaltbredd_TextBox_Fas2.Text)
            Sbredd_Tak(3) = DVal(Tak_Spaltbredd_TextBox_Fas3.Text)
            Dim Colour As System.Drawing.Color
            ResultatRoof_Label.Text = ALT(1).VENTILATION.HandleRoofData(Bredd, Längd, Sbredd_Tak(1), Colour, PictureBox_roof, False)
            ResultatRoof_Label.ForeColor = Colour
        End If
    End Sub

    Private Sub Tak_Sek_Bredd_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Tak_Sek_Bredd_TextBox.TextChanged
        ChangeRoof()
    End Sub

    Private Sub Tak_Sek_Höjd_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Tak_Sek_Höjd_TextBox.TextChanged
        ChangeRoof()
    End Sub

    Private Sub Tak_Spaltbredd_TextBox_Fas1_TextChanged(sender As Object, e As EventArgs) Handles Tak_Spaltbredd_TextBox_Fas1.TextChanged
        ' As with the facade, this stores the value without the Ready check and refreshes
        ' ResultatRoof_Label.
        MyGEOMETRI.Leakage_Roof(1).SBredd = DVal(Tak_Spaltbredd_TextBox_Fas1.Text)
        ChangeRoof()
    End Sub

    Private Sub Tak_Spaltdjup_TextBox_Fas1_TextChanged(sender As Object, e As EventArgs) Handles Tak_Spaltdjup_TextBox_Fas1.TextChanged
        MyGEOMETRI.Leakage_Roof(1).SDjup = DVal(Tak_Spaltdjup_TextBox_Fas1.Text)
    End Sub

    Private Sub Tak_Spaltbredd_TextBox_Fas2_TextChanged(sender As Object, e As EventArgs) Handles Tak_Spaltbredd_TextBox_Fas2.TextChanged
        MyGEOMETRI.Leakage_Roof(2).SBredd = DVal(Tak_Spaltbredd_TextBox_Fas2.Text)
    End Sub

    Private Sub Tak_Spaltdjup_TextBox_Fas2_TextChanged(sender As Object, e As EventArgs) Handles Tak_Spaltdjup_TextBox_Fas2.TextChanged
        MyGEOMETRI.Leakage_Roof(2).SDjup = DVal(Tak_Spaltdjup_TextBox_Fas2.Text)
    End Sub

    Private Sub Tak_Spaltbredd_TextBox_Fas3_TextChanged(sender As Object, e As EventArgs) Handles Tak_Spaltbredd_TextBox_Fas3.TextChanged
        MyGEOMETRI.Leakage_Roof(3).SBredd = DVal(Tak_Spaltbredd_TextBox_Fas3.Text)
    End Sub

    Private Sub Tak_Spaltdjup_TextBox_Fas3_TextChanged(sender As Object, e As EventArgs) Handles Tak_Spaltdjup_TextBox_Fas3.TextChanged
        MyGEOMETRI.Leakage_Roof(3).SDjup = DVal(Tak_Spaltdjup_TextBox_Fas3.Text)
    End Sub

    Private Sub Fasad_value_Label_1_Click(sender As Object, e As EventArgs) Handles Fasad_value_Label_1.Click

    End Sub

End Class
