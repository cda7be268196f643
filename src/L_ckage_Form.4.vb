' Edits leakage, fan and extra-leakage values per floor (Actual_Våning) and phase (MyFas or
' Actual_Fas) through three overlay panels on the form. A Detail, Fan or Extra button sets MyFas,
' calls Deaktivate, loads values into its panel and shows it. The panel's OK button writes the
' values back and its Cancel button only hides the panel; both then call Aktivate. The fan and
' extra-leakage panels edit working arrays (the _2 arrays), which MakeCopys and MakeExtraCopys
' fill and SaveCopys and SaveExtraCopys commit, while the details panel reads and writes
' MyGEOMETRI scaled by FasCF. The shared Ready flag is cleared while code fills text boxes, so
' their TextChanged handlers don't treat the fill as a user edit.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class Läckage_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the four fan boxes for the current floor and phase, indexed by Actual_Våning and
    ''' Actual_Fas, and then spreads them to other phases and floors as the two checkboxes ask.
    ''' </summary>
    Public Sub Change_Fan(Fas As Integer)
        ' Boxes 1 and 3 feed the inflow flow and SFP, and boxes 2 and 4 feed the outflow flow and
        ' SFP.
        Fan_Flow_In(Actual_Våning, Actual_Fas) = DVal(TextBox_Fan_1.Text)
        Fan_SFP_In(Actual_Våning, Actual_Fas) = DVal(TextBox_Fan_3.Text)
        Fan_Flow_Out(Actual_Våning, Actual_Fas) = DVal(TextBox_Fan_2.Text)
        Fan_SFP_Out(Actual_Våning, Actual_Fas) = DVal(TextBox_Fan_4.Text)
        ' Phases are copied before floors. With both checkboxes on, the floor loop below therefore
        ' carries all three phase values to every floor, not only Actual_Fas.
        If SammaIAllaFaser_CheckBox.Checked Then
            Fas = 1
            Do While Fas <= 3
                Fan_Flow_In(Actual_Våning, Fas) = Fan_Flow_In(Actual_Våning, Actual_Fas)
                Fan_SFP_In(Actual_Våning, Fas) = Fan_SFP_In(Actual_Våning, Actual_Fas)
                Fan_Flow_Out(Actual_Våning, Fas) = Fan_Flow_Out(Actual_Våning, Actual_Fas)
                Fan_SFP_Out(Actual_Våning, Fas) = Fan_SFP_Out(Actual_Våning, Actual_Fas)
                Fas += 1
            Loop
        End If
        If SammaPåAllaPlan_CheckBox.Checked Then
            ' Floors run from 1 to AntalVåningar. With 3 floors and Actual_Våning 2, floors 1 and
            ' 3 take floor 2's values for phases 1 to 3, and floor 2 copies onto itself.
            For I As Integer = 1 To AntalVåningar
                Fas = 1
                Do While Fas <= 3
                    Fan_Flow_In(I, Fas) = Fan_Flow_In(Actual_Våning, Fas)
                    Fan_SFP_In(I, Fas) = Fan_SFP_In(Actual_Våning, Fas)
                    Fan_Flow_Out(I, Fas) = Fan_Flow_Out(Actual_Våning, Fas)
                    Fan_SFP_Out(I, Fas) = Fan_SFP_Out(Actual_Våning, Fas)
                    Fas += 1
                Loop
            Next
        End If

    End Sub
    ''' <summary>
    ''' Ready is False while a Fan button fills the panel's boxes, so that fill does not reach
    ''' Change_Fan.
    ''' </summary>
    Private Sub TextBox_Fan_1_TextChanged(sender As Object, e As EventArgs)
        If Ready Then Change_Fan(1)
    End Sub
    Private Sub TextBox_Fan_2_TextChanged(sender As Object, e As EventArgs)
        If Ready Then Change_Fan(2)

    End Sub

    Private Sub TextBox_Fan_3_TextChanged(sender As Object, e As EventArgs)
        If Ready Then Change_Fan(3)

    End Sub

    Private Sub TextBox_Fan_4_TextChanged(sender As Object, e As EventArgs)
        If Ready Then Change_Fan(4)
    End Sub
    Public Sub Change_H(I As Integer)
        AUX_H(Actual_Våning, Actual_Fas, I) = DVal(Get_H_TextBox(I).Text)
        Aux_Area(Actual_Våning, Actual_Fas, I) = AUX_B(Actual_Våning, Actual_Fas, I) _
                                                * AUX_H(Actual_Våning, Actual_Fas, I) _
                                                * AUX_St(Actual_Våning, Actual_Fas, I)
        ' Option Strict Off lets the Double product be assigned to Text through an implicit
        ' conversion.
        Get_LeakageArea_TextBox(I).Text = Aux_Area(Actual_Våning, Actual_Fas, I)
        If SammaIAllaFaser_CheckBox.Checked Then
            AUX_H(Actual_Våning, 1, I) = AUX_H(Actual_Våning, Actual_Fas, I)
            AUX_H(Actual_Våning, 2, I) = AUX_H(Actual_Våning, Actual_Fas, I)
            AUX_H(Actual_Våning, 3, I) = AUX_H(Actual_Våning, Actual_Fas, I)
        End If
        If SammaPåAllaPlan_CheckBox.Checked Then
            ' When both boxes are on, the phase copy above has already set phases 1 to 3 on this
            ' floor, so all three are carried to every floor. Otherwise only Actual_Fas is spread.
            If SammaIAllaFaser_CheckBox.Checked Then
                For J As Integer = 1 To AntalVåningar
                    AUX_H(J, 1, I) = AUX_H(Actual_Våning, 1, I)
                    AUX_H(J, 2, I) = AUX_H(Actual_Våning, 2, I)
                    AUX_H(J, 3, I) = AUX_H(Actual_Våning, 3, I)
                Next
            Else
                For J As Integer = 1 To AntalVåningar
                    AUX_H(J, Actual_Fas, I) = AUX_H(Actual_Våning, Actual_Fas, I)
                Next

            End If


        End If
    End Sub
    ''' <summary>
    ''' Takes the same steps as Change_H for the St factor: it stores St, recomputes the row's area
    ''' from the three factors and spreads only AUX_St.
    ''' </summary>
    Public Sub Change_St(I As Integer)
        AUX_St(Actual_Våning, Actual_Fas, I) = DVal(Get_St_TextBox(I).Text)
        Aux_Area(Actual_Våning, Actual_Fas, I) = AUX_B(Actual_Våning, Actual_Fas, I) _
                                                * AUX_H(Actual_Våning, Actual_Fas, I) _
                                                * AUX_St(Actual_Våning, Actual_Fas, I)
        Get_LeakageArea_TextBox(I).Text = Aux_Area(Actual_Våning, Actual_Fas, I)
        If SammaIAllaFaser_CheckBox.Checked Then
            AUX_St(Actual_Våning, 1, I) = AUX_St(Actual_Våning, Actual_Fas, I)
            AUX_St(Actual_Våning, 2, I) = AUX_St(Actual_Våning, Actual_Fas, I)
            AUX_St(Actual_Våning, 3, I) = AUX_St(Actual_Våning, Actual_Fas, I)
        End If
        If SammaPåAllaPlan_CheckBox.Checked Then
            If SammaIAllaFaser_CheckBox.Checked Then
                For J As Integer = 1 To AntalVåningar
                    AUX_St(J, 1, I) = AUX_St(Actual_Våning, 1, I)
                    AUX_St(J, 2, I) = AUX_St(Actual_Våning, 2, I)
                    AUX_St(J, 3, I) = AUX_St(Actual_Våning, 3, I)
                Next
            Else
                For J As Integer = 1 To AntalVåningar
                    AUX_St(J, Actual_Fas, I) = AUX_St(Actual_Våning, Actual_Fas, I)
                Next

            End If


        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub


    Private Sub Al_Win_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Al_Win_TextBox_1.TextChanged

    End Sub

    ''' <summary>
    ''' Re-enables the base panel and shows its buttons again. Every overlay panel's OK and Cancel
    ''' handler calls it, which undoes Deaktivate.
    ''' </summary>
    Public Sub Aktivate()
        Base_Panel.Enabled = True
        OK_Button.Visible = True
        Cancel_Button.Visible = True
        FormFaktor_Button.Visible = True

    End Sub
    ''' <summary>
    ''' Disables the base panel and hides the form's OK, Cancel and FormFaktor buttons while an
    ''' overlay panel is open.
    ''' </summary>
    Public Sub Deaktivate()
        Base_Panel.Enabled = False
        OK_Button.Visible = False
        Cancel_Button.Visible = False
        FormFaktor_Button.Visible = False

    End Sub

    ''' <summary>
    ''' Commits the details panel: SaveMyFas writes the boxes back into MyGEOMETRI for MyFas, which
    ''' the Detail button set when the panel opened.
    ''' </summary>
    Private Sub Detaljer_Ok_Button_Click(sender As Object, e As EventArgs) Handles Detaljer_Ok_Button.Click
        Aktivate()
        Detaljer_Panel.Visible = False
        Call SaveMyFas()
    End Sub

    ''' <summary>
    ''' Only hides the panel. Box edits reach MyGEOMETRI only through SaveMyFas, so they are dropped
    ''' here, and the next ShowMyFas reloads the stored values.
    ''' </summary>
    Private Sub Detaljer_Cancel_Button_Click(sender As Object, e As EventArgs) Handles Detaljer_Cancel_Button.Click
        Aktivate()
        Detaljer_Panel.Visible = False
    End Sub


    ''' <summary>
    ''' MyFas is set before ShowMyFas is called, because ShowMyFas and FasCF both read it to pick
    ''' the stored entry and the scale factor.
    ''' </summary>
    Private Sub Detail_1_Button_Click(sender As Object, e As EventArgs) Handles Detail_1_Button.Click
        Deaktivate()
        Detaljer_Panel.BringToFront()
        Detaljer_Label.Text = "Fas 1"
        MyFas = 1

        Call ShowMyFas()

        Detaljer_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Repeats Detail_1_Button for phase 2.
    ''' </summary>
    Private Sub Detail_2_Button_Click(sender As Object, e As EventArgs) Handles Detail_2_Button.Click
        Deaktivate()
        Detaljer_Panel.BringToFront()
        Detaljer_Label.Text = "Fas 2"
        MyFas = 2
        Call ShowMyFas()
        Detaljer_Panel.Visible = True
    End Sub

    Private Sub Detail_3_Button_Click(sender As Object, e As EventArgs) Handles Detail_3_Button.Click
        Deaktivate()
        Detaljer_Panel.BringToFront()
        Detaljer_Label.Text = "Fas 3"
        MyFas = 3
        Call ShowMyFas()
        Detaljer_Panel.Visible = True
    End Sub
    ''' <summary>
    ''' The scale factor of the leakage class of MyFas: class 1 scales by 1.25, class 2 by 1, class 3
    ''' by 0.8, and any other value keeps 1.0.
    ''' </summary>
    Function FasCF() As Double
        Dim CF As Double = 1.0
        Select Case TypiskLäckage(MyFas)
            Case 1
                CF = 1.25
            Case 2
                CF = 1
            Case 3
                CF = 0.8
        End Select
        Return CF
    End Function
    Sub ShowMyFas(Optional Index As Integer = 0)
        If Index = 0 Then Index = MyFas
        ' The scale factor is looked up from MyFas even when another Index is passed. For
        ' example, an SBredd of 4 in class 1 is shown as 5.
        Dim CF As Double = FasCF()
        ' Each stored value is multiplied by CF when shown. SaveMyFas divides by the same CF, so a
        ' box left unedited returns its stored value.
        Sbredd_Win_TextBox_1.Text = MyGEOMETRI.Leakage_Window(Index).SBredd * CF
        Sbredd_Wall_TextBox_1.Text = MyGEOMETRI.Leakage_Wall(Index).SBredd * CF
        Sbredd_Roof_TextBox_1.Text = MyGEOMETRI.Leakage_Roof(Index).SBredd * CF

        Sdjup_Win_TextBox_1.Text = MyGEOMETRI.Leakage_Window(Index).SDjup * CF
        Sdjup_Wall_TextBox_1.Text = MyGEOMETRI.Leakage_Wall(Index).SDjup * CF
        Sdjup_Roof_TextBox_1.Text = MyGEOMETRI.Leakage_Roof(Index).SDjup * CF

        Ab_Win_TextBox_1.Text = MyGEOMETRI.Leakage_Window(Index).AB * CF
        Ab_Wall_TextBox_1.Text = MyGEOMETRI.Leakage_Wall(Index).AB * CF
        Ab_Roof_TextBox_1.Text = MyGEOMETRI.Leakage_Roof(Index).AB * CF

        Al_Win_TextBox_1.Text = MyGEOMETRI.Leakage_Window(Index).AL * CF
        Al_Wall_TextBox_1.Text = MyGEOMETRI.Leakage_Wall(Index).AL * CF
        Al_Roof_TextBox_1.Text = MyGEOMETRI.Leakage_Roof(Index).AL * CF



    End Sub
    ''' <summary>
    ''' Index 0 means the phase in MyFas. Each value is divided by the same CF that ShowMyFas
    ''' applied before it is stored.
    ''' </summary>
    Sub SaveMyFas(Optional Index As Integer = 0)
        If Index = 0 Then Index = MyFas
        Dim CF As Double = FasCF()

        ' CF is always one of 1.25, 1, 0.8 or 1.0, never zero. For example, a shown 5 in class 1
        ' is stored as 5 / 1.25 = 4.
        MyGEOMETRI.Leakage_Window(Index).SBredd = NumVal(Sbredd_Win_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Wall(Index).SBredd = NumVal(Sbredd_Wall_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Roof(Index).SBredd = NumVal(Sbredd_Roof_TextBox_1.Text) / CF

        MyGEOMETRI.Leakage_Window(Index).SDjup = NumVal(Sdjup_Win_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Wall(Index).SDjup = NumVal(Sdjup_Wall_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Roof(Index).SDjup = NumVal(Sdjup_Roof_TextBox_1.Text) / CF

        MyGEOMETRI.Leakage_Window(Index).AB = NumVal(Ab_Win_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Wall(Index).AB = NumVal(Ab_Wall_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Roof(Index).AB = NumVal(Ab_Roof_TextBox_1.Text) / CF

        MyGEOMETRI.Leakage_Window(Index).AL = NumVal(Al_Win_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Wall(Index).AL = NumVal(Al_Wall_TextBox_1.Text) / CF
        MyGEOMETRI.Leakage_Roof(Index).AL = NumVal(Al_Roof_TextBox_1.Text) / CF


    End Sub
    ''' <summary>
    ''' Commits the working copies Fan_Flow_2 and Fan_SFP_2 into Fan_Flow and Fan_SFP. Cancel skips
    ''' this step, and the next Fan button rebuilds the copies from the committed arrays.
    ''' </summary>
    Private Sub Fan_Ok_Button_Click(sender As Object, e As EventArgs) Handles Fan_Ok_Button.Click
        Fan_Panel.Visible = False
        Aktivate()
        Call SaveCopys()
    End Sub

    Private Sub Fan_Cancel_Button_Click(sender As Object, e As EventArgs) Handles Fan_Cancel_Button.Click
        Fan_Panel.Visible = False
        Aktivate()
    End Sub

    ''' <summary>
    ''' Opens the fan panel for phase 1. It also hides the third and fourth fan boxes and two
    ''' labels, which the phase 2 and 3 buttons leave untouched.
    ''' </summary>
    Private Sub Fan_1_Button_Click(sender As Object, e As EventArgs) Handles Fan_1_Button.Click
        Deaktivate()
        Label15.Visible = False
        Label10.Visible = False
        TextBox_Fan_3.Visible = False
        TextBox_Fan_4.Visible = False
        Fan_Panel.BringToFront()
        FanFas_Label.Text = "1"
        MyFas = 1
        Call MakeCopys()
        ' While Ready is False, TextBox_Fan_1 and TextBox_Fan_2 take floor 1's working values
        ' without their handlers calling Change_Fan.
        Ready = False
        Våningsplan_ComboBox.SelectedIndex = 0
        TextBox_Fan_1.Text = Fan_Flow_2(1, MyFas)
        TextBox_Fan_2.Text = Fan_SFP_2(1, MyFas)
        Ready = True
        Fan_Panel.Visible = True

    End Sub

    ''' <summary>
    ''' Follows the steps of Fan_1_Button for phase 2.
    ''' </summary>
    Private Sub Fan_2_Button_Click(sender As Object, e As EventArgs) Handles Fan_2_Button.Click
        Deaktivate()
        Fan_Panel.BringToFront()
        FanFas_Label.Text = "2"
        MyFas = 2
        Call MakeCopys()
        Våningsplan_ComboBox.SelectedIndex = 0
        Ready = False
        TextBox_Fan_1.Text = Fan_Flow_2(1, MyFas)
        TextBox_Fan_2.Text = Fan_SFP_2(1, MyFas)
        Ready = True
        Fan_Panel.Visible = True
    End Sub

    Private Sub Fan_3_Button_Click(sender As Object, e As EventArgs) Handles Fan_3_Button.Click
        Deaktivate()
        Fan_Panel.BringToFront()
        FanFas_Label.Text = "3"
        MyFas = 3
        Call MakeCopys()
        Våningsplan_ComboBox.SelectedIndex = 0
        Ready = False
        TextBox_Fan_1.Text = Fan_Flow_2(1, MyFas)
        TextBox_Fan_2.Text = Fan_SFP_2(1, MyFas)
        Ready = True
        Fan_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' ReDim without Preserve discards earlier working copies and sizes them 0 to AntalVåningar by
    ''' 0 to 3. Only floors and phases from 1 up are copied, so index 0 stays zero, and each opening
    ''' of the panel starts from the committed Fan_Flow and Fan_SFP.
    ''' </summary>
    Private Sub MakeCopys()

        ReDim Fan_Flow_2(AntalVåningar, 3)
        ReDim Fan_SFP_2(AntalVåningar, 3)
        For Fas As Integer = 1 To 3
            For I As Integer = 1 To AntalVåningar
                Fan_Flow_2(I, Fas) = Fan_Flow(I, Fas)
                Fan_SFP_2(I, Fas) = Fan_SFP(I, Fas)
            Next

        Next

    End Sub
    ''' <summary>
    ''' Writes floors 1 to AntalVåningar and phases 1 to 3 back. The copies must already have the
    ''' current AntalVåningar size from MakeCopys.
    ''' </summary>
    Private Sub SaveCopys()

        For Fas As Integer = 1 To 3
            For I As Integer = 1 To AntalVåningar
                Fan_Flow(I, Fas) = Fan_Flow_2(I, Fas)
                Fan_SFP(I, Fas) = Fan_SFP_2(I, Fas)
            Next

        Next

    End Sub

    ''' <summary>
    ''' Commits the extra-leakage working copies into AUX_B, AUX_H, AUX_St and Aux_Area. Cancel
    ''' skips this step, so edits made in the panel are dropped.
    ''' </summary>
    Private Sub ExtraLeakage_Ok_Button_Click(sender As Object, e As EventArgs) Handles ExtraLeakage_Ok_Button.Click
        ExtraLeakage_Panel.Visible = False
        Aktivate()
        Call SaveExtraCopys()
    End Sub

    Private Sub ExtraLeakage_Cancel_Button_Click(sender As Object, e As EventArgs) Handles ExtraLeakage_Cancel_Button.Click
        ExtraLeakage_Panel.Visible = False
        Aktivate()
    End Sub

    ''' <summary>
    ''' Opens the extra-leakage panel for phase 1 after copying the AUX arrays into their _2 working
    ''' copies.
    ''' </summary>
    Private Sub Extra_1_Button_Click(sender As Object, e As EventArgs) Handles Extra_1_Button.Click
        Deaktivate()
        ExtraLeakage_Panel.BringToFront()
        ExtraFas_Label.Text = "1"
        MyFas = 1
        Call MakeExtraCopys()
        SelectFloor_ComboBox.SelectedIndex = 0
        ' Setting SelectedIndex to the value it already holds does not raise SelectedIndexChanged.
        ' The handler is therefore called directly so the boxes load the new phase's copies.
        SelectFloor_ComboBox_SelectedIndexChanged(sender, e)
        ExtraLeakage_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Repeats Extra_1_Button for phase 2.
    ''' </summary>
    Private Sub Extra_2_Button_Click(sender As Object, e As EventArgs) Handles Extra_2_Button.Click
        Deaktivate()
        ExtraLeakage_Panel.BringToFront()
        ExtraFas_Label.Text = "2"
        MyFas = 2
        Call MakeExtraCopys()
        SelectFloor_ComboBox.SelectedIndex = 0
        SelectFloor_ComboBox_SelectedIndexChanged(sender, e)
        ExtraLeakage_Panel.Visible = True

    End Sub

    Private Sub Extra_3_Button_Click(sender As Object, e As EventArgs) Handles Extra_3_Button.Click
        Deaktivate()
        ExtraLeakage_Panel.BringToFront()
        ExtraFas_Label.Text = "3"
        MyFas = 3
        Call MakeExtraCopys()
        SelectFloor_ComboBox.SelectedIndex = 0
        SelectFloor_ComboBox_SelectedIndexChanged(sender, e)
        ExtraLeakage_Panel.Visible = True

    End Sub

    ''' <summary>
    ''' Each B, H, St and Area box handler passes CHB_AUX a mode string, its row number from 1 to 5
    ''' and its text.
    ''' </summary>
    Private Sub Bm_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Bm_TextBox_1.TextChanged
        Call CHB_AUX("BM", 1, Bm_TextBox_1.Text)
    End Sub

    Private Sub Bm_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Bm_TextBox_2.TextChanged
        Call CHB_AUX("BM", 2, Bm_TextBox_2.Text)
    End Sub

    Private Sub Bm_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Bm_TextBox_3.TextChanged
        Call CHB_AUX("BM", 3, Bm_TextBox_3.Text)
    End Sub

    Private Sub Bm_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Bm_TextBox_4.TextChanged
        Call CHB_AUX("BM", 4, Bm_TextBox_4.Text)
    End Sub

    Private Sub Bm_TextBox_5_TextChanged(sender As Object, e As EventArgs) Handles Bm_TextBox_5.TextChanged
        Call CHB_AUX("BM", 5, Bm_TextBox_5.Text)
    End Sub

    Private Sub H_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles H_TextBox_1.TextChanged
        Call CHB_AUX("H", 1, H_TextBox_1.Text)
    End Sub

    Private Sub H_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles H_TextBox_2.TextChanged
        Call CHB_AUX("H", 2, H_TextBox_2.Text)
    End Sub

    Private Sub H_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles H_TextBox_3.TextChanged
        Call CHB_AUX("H", 3, H_TextBox_3.Text)
    End Sub

    Private Sub H_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles H_TextBox_4.TextChanged
        Call CHB_AUX("H", 4, H_TextBox_4.Text)
    End Sub

    Private Sub H_TextBox_5_TextChanged(sender As Object, e As EventArgs) Handles H_TextBox_5.TextChanged
        Call CHB_AUX("H", 5, H_TextBox_5.Text)
    End Sub

    Private Sub St_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles St_TextBox_1.TextChanged
        Call CHB_AUX("St", 1, St_TextBox_1.Text)

    End Sub

    Private Sub St_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles St_TextBox_2.TextChanged
        Call CHB_AUX("St", 2, St_TextBox_2.Text)

    End Sub

    Private Sub St_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles St_TextBox_3.TextChanged
        Call CHB_AUX("St", 3, St_TextBox_3.Text)

    End Sub

    Private Sub St_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles St_TextBox_4.TextChanged
        Call CHB_AUX("St", 4, St_TextBox_4.Text)

    End Sub

    Private Sub St_TextBox_5_TextChanged(sender As Object, e As EventArgs) Handles St_TextBox_5.TextChanged
        Call CHB_AUX("St", 5, St_TextBox_5.Text)
    End Sub

    Private Sub LeakageArea_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles LeakageArea_TextBox_1.TextChanged
        Call CHB_AUX("Area", 1, LeakageArea_TextBox_1.Text)
    End Sub

    Private Sub LeakageArea_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles LeakageArea_TextBox_2.TextChanged
        Call CHB_AUX("Area", 2, LeakageArea_TextBox_2.Text)
    End Sub

    Private Sub LeakageArea_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles LeakageArea_TextBox_3.TextChanged
        Call CHB_AUX("Area", 3, LeakageArea_TextBox_3.Text)
    End Sub

    Private Sub LeakageArea_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles LeakageArea_TextBox_4.TextChanged
        Call CHB_AUX("Area", 4, LeakageArea_TextBox_4.Text)

    End Sub

    Private Sub LeakageArea_TextBox_5_TextChanged(sender As Object, e As EventArgs) Handles LeakageArea_TextBox_5.TextChanged
        Call CHB_AUX("Area", 5, LeakageArea_TextBox_5.Text)

    End Sub
    ''' <summary>
    ''' Applies an edit to row Index of the current floor and MyFas in the working copies, and does
    ''' nothing while Ready is False. For B, H and St it stores the new factor and recomputes the
    ''' area from it and the other two factors, which were read before the update. For example, B 2,
    ''' H 0.5 and St 3 with H changed to 1 give 6, shown as 6.00.
    ''' </summary>
    Private Sub CHB_AUX(Mode As String, Index As Integer, Data As String)
        If Ready Then
            Dim Cbm As Double = AUX_B_2(Actual_Våning, MyFas, Index)
            Dim Ch As Double = AUX_H_2(Actual_Våning, MyFas, Index)
            Dim Cst As Double = AUX_St_2(Actual_Våning, MyFas, Index)
            Dim Carea As Double = Aux_Area_2(Actual_Våning, MyFas, Index)
            Select Case Mode
                Case "BM"
                    AUX_B_2(Actual_Våning, MyFas, Index) = NumVal(Data)
                    Carea = AUX_B_2(Actual_Våning, MyFas, Index) * Ch * Cst
                    ' Setting this box fires LeakageArea_TextBox_n_TextChanged while Ready is
                    ' still True, so Aux_Area_2 first receives NumVal of the two-decimal text.
                    ' The full product is then stored over it. For example, B 0.123, H 1 and
                    ' St 1 show 0.12, and 0.123 is what gets stored.
                    Get_LeakageArea_TextBox(Index).Text = VB.Format(Carea, "0.00")
                    Aux_Area_2(Actual_Våning, MyFas, Index) = Carea
                Case "H"
                    ' The new H is multiplied by the B and St values read above. The product
                    ' therefore always uses the current factors of this row only.
                    AUX_H_2(Actual_Våning, MyFas, Index) = NumVal(Data)
                    Carea = Cbm * AUX_H_2(Actual_Våning, MyFas, Index) * Cst
                    Get_LeakageArea_TextBox(Index).Text = VB.Format(Carea, "0.00")
                    Aux_Area_2(Actual_Våning, MyFas, Index) = Carea
                Case "St"
                    AUX_St_2(Actual_Våning, MyFas, Index) = NumVal(Data)
                    Carea = Cbm * Ch * AUX_St_2(Actual_Våning, MyFas, Index)
                    Get_LeakageArea_TextBox(Index).Text = VB.Format(Carea, "0.00")
                    Aux_Area_2(Actual_Våning, MyFas, Index) = Carea
                Case "Area"
                    ' A directly typed area is stored as it stands, even if it differs from B × H
                    ' × St, and the factors are not changed to match it.
                    Aux_Area_2(Actual_Våning, MyFas, Index) = NumVal(Data)
                Case Else
                    ' Any mode other than the four listed only shows a message box. The checkbox
                    ' handlers below still run.
                    MsgBox("CHB_AUX ERROR CANT DEAL " & Mode)
            End Select
            ' After every accepted edit, the handlers of both checkboxes run again, with Nothing
            ' passed for sender and e.
            Call SammaPåAllaPlan_CheckBox_CheckedChanged(Nothing, Nothing)
            Call SammaIAllaFaser_CheckBox_CheckedChanged(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Sizes the working arrays to floors 0 to AntalVåningar, phases 0 to 3 and rows 0 to 5,
    ''' discarding earlier copies. Rows 0 to 5 are copied for phases 1 to 3 and floors 1 to
    ''' AntalVåningar, so the source arrays must reach at least those bounds.
    ''' </summary>
    Private Sub MakeExtraCopys()

        ReDim Aux_Area_2(AntalVåningar, 3, 5)
        ReDim AUX_B_2(AntalVåningar, 3, 5)
        ReDim AUX_H_2(AntalVåningar, 3, 5)
        ReDim AUX_St_2(AntalVåningar, 3, 5)
        For I As Integer = 0 To 5
            For Fas As Integer = 1 To 3
                For j As Integer = 1 To AntalVåningar
                    Aux_Area_2(j, Fas, I) = Aux_Area(j, Fas, I)
                    AUX_B_2(j, Fas, I) = AUX_B(j, Fas, I)
                    AUX_H_2(j, Fas, I) = AUX_H(j, Fas, I)
                    AUX_St_2(j, Fas, I) = AUX_St(j, Fas, I)
                Next

            Next
        Next


    End Sub
    ''' <summary>
    ''' Writes the same ranges back, overwriting the committed values for every floor and phase,
    ''' including those not visited in the panel.
    ''' </summary>
    Private Sub SaveExtraCopys()
        For I As Integer = 0 To 5
            For Fas As Integer = 1 To 3
                For j As Integer = 1 To AntalVåningar
                    Aux_Area(j, Fas, I) = Aux_Area_2(j, Fas, I)
                    AUX_B(j, Fas, I) = AUX_B_2(j, Fas, I)
                    AUX_H(j, Fas, I) = AUX_H_2(j, Fas, I)
                    AUX_St(j, Fas, I) = AUX_St_2(j, Fas, I)
                Next
            Next


        Next
    End Sub

    ''' <summary>
    ''' Ready is cleared so that the twenty box assignments below do not run CHB_AUX, and it is set
    ''' again at the end.
    ''' </summary>
    Private Sub SelectFloor_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SelectFloor_ComboBox.SelectedIndexChanged
        Ready = False
        ' The combo box index is zero-based and floors are one-based, so index 0 is floor 1.
        Actual_Våning = SelectFloor_ComboBox.SelectedIndex + 1

        Bm_TextBox_1.Text = AUX_B_2(Actual_Våning, MyFas, 1)
        Bm_TextBox_2.Text = AUX_B_2(Actual_Våning, MyFas, 2)
        Bm_TextBox_3.Text = AUX_B_2(Actual_Våning, MyFas, 3)
        Bm_TextBox_4.Text = AUX_B_2(Actual_Våning, MyFas, 4)
        Bm_TextBox_5.Text = AUX_B_2(Actual_Våning, MyFas, 5)

        H_TextBox_1.Text = AUX_H_2(Actual_Våning, MyFas, 1)
        H_TextBox_2.Text = AUX_H_2(Actual_Våning, MyFas, 2)
        H_TextBox_3.Text = AUX_H_2(Actual_Våning, MyFas, 3)
        H_TextBox_4.Text = AUX_H_2(Actual_Våning, MyFas, 4)
        H_TextBox_5.Text = AUX_H_2(Actual_Våning, MyFas, 5)

        St_TextBox_1.Text = AUX_St_2(Actual_Våning, MyFas, 1)
        St_TextBox_2.Text = AUX_St_2(Actual_Våning, MyFas, 2)
        St_TextBox_3.Text = AUX_St_2(Actual_Våning, MyFas, 3)
        St_TextBox_4.Text = AUX_St_2(Actual_Våning, MyFas, 4)
        St_TextBox_5.Text = AUX_St_2(Actual_Våning, MyFas, 5)

        LeakageArea_TextBox_1.Text = Aux_Area_2(Actual_Våning, MyFas, 1)
        LeakageArea_TextBox_2.Text = Aux_Area_2(Actual_Våning, MyFas, 2)
        LeakageArea_TextBox_3.Text = Aux_Area_2(Actual_Våning, MyFas, 3)
        LeakageArea_TextBox_4.Text = Aux_Area_2(Actual_Våning, MyFas, 4)
        LeakageArea_TextBox_5.Text = Aux_Area_2(Actual_Våning, MyFas, 5)


        ' The roof exclusion panel appears only on the top floor, and only when CalcRoof is False.
        Roof_Exclude_Panel_2.Visible = (CalcRoof = False) And (Actual_Våning = AntalVåningar)

        ' Row 1 and its label appear only on the top floor. With AntalVåningar 3, index 2 (floor
        ' 3) shows them and indexes 0 and 1 hide them; the row's boxes are filled above either
        ' way.
        Namn_Label_1.Visible = (Actual_Våning = AntalVåningar)
        Bm_TextBox_1.Visible = Namn_Label_1.Visible
        H_TextBox_1.Visible = Namn_Label_1.Visible
        St_TextBox_1.Visible = Namn_Label_1.Visible
        LeakageArea_TextBox_1.Visible = Namn_Label_1.Visible
        Ready = True

    End Sub


End Class
