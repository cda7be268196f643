' Runs the layer-by-layer U-value panel of this form. A face button picks one part (roof, wall,
' floor or window) of one phase and sets Obj and the other Act fields. OpenCalcPanel then creates
' a default four-layer construction if none exists and fills the row controls. After that, edits
' to any row's thickness, lambda, resistance or check box go through DistrubAll back into
' Obj.CALC_UVAL and recompute the totals. A second panel picks a standard material for one row and
' writes its name, its min, average or max lambda and its list number into that row. The
' form-level fields Obj, ActFas, ActObject, ActRow, ActTextBox and Ready carry the current
' selection between handlers, and OK copies the rows back and writes the U-value into the chosen
' face's text box.
Imports System.Xml.Serialization
Partial Public Class UVal_2_Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the row grid for the layer count chosen in the combo, whose index equals the row
    ''' count (item text 0 to 9). Rows are 1-based and slot 0 is never used. ReDim Preserve keeps
    ''' existing rows when the count grows and drops the tail when it shrinks. It works on the form
    ''' field Obj, so Obj must be set before it runs; OpenCalcPanel sets it and calls this directly.
    ''' </summary>
    Private Sub Roof_NrLayer_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Roof_NrLayer_ComboBox.SelectedIndexChanged
        Dim Checked As Boolean
        With Obj.CALC_UVAL
            .NrOfRow = Roof_NrLayer_ComboBox.SelectedIndex
            ReDim Preserve .Row(.NrOfRow)
            Dim Thick As Double
            Thick = 0
            ' Example with 4 rows: rows 1 to 3 show a Down button and rows 2 to 4 an Up button, so
            ' the first row never shows Up and the last never shows Down.
            For T = 1 To .NrOfRow

                If T < .NrOfRow Then
                    Get_Down_Button(T).Visible = True
                Else
                    Get_Down_Button(T).Visible = False
                End If

                If T > 1 Then
                    Get_Up_Button(T).Visible = True
                Else
                    Get_Up_Button(T).Visible = False
                End If

                ' Slots added by growing the array are Nothing; they get a blank row so the
                ' controls below always have values to show.
                If .Row(T) Is Nothing Then
                    .Row(T) = New CALC_UVALROW_Class("New", False, 0.0, 0.0, 0.0)
                End If
                Checked = .Row(T).IsResistance
                Get_Roof_IsR(T).Visible = True
                Get_Roof_IsR(T).Checked = Checked
                Get_Roof_Layer_Name(T).Visible = True
                Get_Roof_Layer_Name(T).Text = .Row(T).Name

                Get_Roof_RValue(T).Visible = True
                ' A checked row is a fixed resistance, so only its R box is shown and editable. An
                ' unchecked row shows thickness and lambda, and its R box is read-only. For that
                ' case CalcResistance is called before display, so the box shows the freshly
                ' computed value rather than a stored one.
                If Checked Then
                    Get_Roof_Thickness(T).Visible = False
                    Get_Roof_Lambda(T).Visible = False
                    Get_Roof_RValue(T).Enabled = True
                    Get_Roof_RValue(T).Text = Cformat(.Row(T).Resistance, 5)
                Else
                    Get_Roof_Thickness(T).Visible = True
                    Get_Roof_Thickness(T).Text = .Row(T).Thickness
                    Get_Roof_Lambda(T).Visible = True
                    Get_Roof_Lambda(T).Text = .Row(T).Lambda
                    Get_Roof_RValue(T).Enabled = False
                    .Row(T).CalcResistance()
                    Get_Roof_RValue(T).Text = Cformat(.Row(T).Resistance, 5)
                End If

                Get_Roof_Material(T).Visible = True

            Next T

            ' Controls past the chosen count are hidden; since the combo stops at 9, row 10 is
            ' hidden every time.
            For T = .NrOfRow + 1 To 10

                Get_Roof_Layer_Name(T).Visible = False
                Get_Roof_Thickness(T).Visible = False
                Get_Roof_Lambda(T).Visible = False
                Get_Roof_RValue(T).Visible = False
                Get_Roof_IsR(T).Visible = False
                Get_Roof_Material(T).Visible = False
                Get_Down_Button(T).Visible = False
                Get_Up_Button(T).Visible = False

            Next T

            ' Totals are recomputed only after every row has been brought up to date, then shown
            ' with three decimals.
            .CalcSheild()
            Roof_SummaR_TextBox.Text = Cformat(.Sum_R, 3)
            Roof_Uvalue_TextBox.Text = Cformat(.U_Value, 3)

            ' The summary lines follow the last visible row, 50 and 76 pixels below its name box,
            ' so they move with the row count.
            Roof_SummaR_Label.Top = Get_Roof_Layer_Name(.NrOfRow).Top + 50
            Roof_SummaR_TextBox.Top = Roof_SummaR_Label.Top
            Roof_Uvalue_Label.Top = Get_Roof_Layer_Name(.NrOfRow).Top + 76
            Roof_Uvalue_TextBox.Top = Roof_Uvalue_Label.Top
        End With
    End Sub

    ''' <summary>
    ''' Switching tabs only records which part is current, with ActFas 0 meaning no phase chosen
    ''' yet; Obj is left unchanged until a face button is pressed.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            Case 0
                ActObject = "Roof"
                ActName = "Tak"
                ActIndex = 1
                ActFas = 0
                ActCalcIndex = 0
            Case 1
                ActObject = "Wall"
                ActName = "Ytterväggar"
                ActIndex = 2
                ActFas = 0
                ActCalcIndex = 0
            Case 2
                ActObject = "Floor"
                ActName = "Golv"
                ActIndex = 3
                ActFas = 0
                ActCalcIndex = 0
            Case 3
                ActObject = "Window"
                ActName = "Fönster"
                ActIndex = 4
                ActFas = 0
                ActCalcIndex = 0
        End Select
    End Sub

    Sub TestObj()

    End Sub

    ''' <summary>
    ''' Each face button follows the same order. It clears Ready so DistrubAll ignores changes while
    ''' the panel fills, points Obj and ActTextBox at the chosen part and phase, opens the panel,
    ''' and then sets Ready again so user edits are processed. The roof, wall and floor handlers
    ''' differ only in face index, part, target text box and heading.
    ''' </summary>
    Private Sub Calc_Vagg_11_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_11_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Tak Fas 1"
        Obj = MyUVAL.Face(1).Roof
        ActTextBox = Tak_1_TextBox
        ActFas = 1
        ActObject = "Roof"
        ActName = "Tak"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    Private Sub Calc_Vagg_12_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_12_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Tak Fas 2"
        Obj = MyUVAL.Face(2).Roof
        ActTextBox = Tak_2_TextBox
        ActFas = 2
        ActObject = "Roof"
        ActName = "Tak"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub

    Private Sub Calc_Vagg_13_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_13_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Tak Fas 3"
        Obj = MyUVAL.Face(3).Roof
        ActTextBox = Tak_3_TextBox
        ActFas = 3
        ActObject = "Roof"
        ActName = "Tak"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    Private Sub Calc_Vagg_21_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_21_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Fasader Fas 1"
        Obj = MyUVAL.Face(1).Wall
        ActTextBox = Vägg_1_TextBox
        ActFas = 1
        ActObject = "Wall"
        ActName = "Yttervägg"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    Private Sub Calc_Vagg_22_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_22_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Fasader Fas 2"
        Obj = MyUVAL.Face(2).Wall
        ActTextBox = Vägg_2_TextBox
        ActFas = 2
        ActObject = "Wall"
        ActName = "Yttervägg"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    Private Sub Calc_Vagg_23_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_23_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Fasader Fas 3"
        Obj = MyUVAL.Face(3).Wall
        ActTextBox = Vägg_3_TextBox
        ActFas = 3
        ActObject = "Wall"
        ActName = "Yttervägg"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub

    Private Sub Calc_Vagg_31_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_31_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Golv Fas 1"
        Obj = MyUVAL.Face(1).Floor
        ActTextBox = Golv_1_TextBox
        ActFas = 1
        ActObject = "Floor"
        ActName = "Golv"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    Private Sub Calc_Vagg_32_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_32_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Golv Fas 2"
        Obj = MyUVAL.Face(2).Floor
        ActTextBox = Golv_2_TextBox
        ActFas = 2
        ActObject = "Floor"
        ActName = "Golv"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    Private Sub Calc_Vagg_33_Button_Click(sender As Object, e As EventArgs) Handles Calc_Vagg_33_Button.Click
        Ready = False
        Head_Roof_2_Label.Text = "Golv Fas 3"
        Obj = MyUVAL.Face(3).Floor
        ActTextBox = Golv_3_TextBox
        ActFas = 3
        ActObject = "Floor"
        ActName = "Golv"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    ''' <summary>
    ''' The window handlers set the same state as the others but leave the heading label as it was.
    ''' </summary>
    Private Sub Calc_Vagg_41_Button_Click(sender As Object, e As EventArgs)
        Ready = False
        Obj = MyUVAL.Face(1).Window
        ActTextBox = Fönster_1_TextBox
        ActFas = 1
        ActObject = "Window"
        ActName = "Fönster"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    Private Sub Calc_Vagg_42_Button_Click(sender As Object, e As EventArgs)
        Ready = False
        Obj = MyUVAL.Face(2).Window
        ActTextBox = Fönster_2_TextBox
        ActFas = 2
        ActObject = "Window"
        ActName = "Fönster"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub

    Private Sub Calc_Vagg_43_Button_Click(sender As Object, e As EventArgs)
        Ready = False
        Obj = MyUVAL.Face(3).Window
        ActTextBox = Fönster_3_TextBox
        ActFas = 3
        ActObject = "Window"
        ActName = "Fönster"
        ActIndex = 1
        ActCalcIndex = 0
        TestObj()
        OpenCalcPanel(Obj)
        Ready = True
    End Sub
    ''' <summary>
    ''' The parameter Obj hides the form field of the same name. Every caller passes the field
    ''' itself, so both refer to one object; this matters because the combo handler and DistrubAll
    ''' read the field. Only parts whose UVALTYPE is 1 use the layer calculation, and any other type
    ''' returns without opening the panel.
    ''' </summary>
    Sub OpenCalcPanel(ByVal Obj As UValPartsClass)
        ' The type test and the Nothing test are made on the copy in MyObj, but a new construction
        ' is created on Obj itself.
        MyObj.CopyOf(Obj)
        If MyObj.UVALTYPE = 1 Then
            If MyObj.CALC_UVAL Is Nothing Then

                ' No construction yet, so a default one is made with a short name built from part
                ' and phase, for example ActName "Tak" and phase 2 give "Nytt_tak_fas2", then a
                ' longer display name. Its four layers are the outer and inner surface
                ' resistances, passed with True and fixed values 0.04 and 0.13, and between them a
                ' panel and an insulation layer, each passed with False and two further numbers.
                Obj.CALC_UVAL = New CALC_UVAL_Class("Nytt_" & LCase(ActName) & "_fas" & ActFas, ActFas, MyObj.ObjectType)
                Obj.CALC_UVAL.Name = "Namn på konstruktion på " & ActName & " för fas " & ActFas
                NameOfSheild_TextBox.Text = Obj.CALC_UVAL.Name
                Obj.CALC_UVAL.NrOfRow = 4
                ReDim Obj.CALC_UVAL.Row(4)
                Obj.CALC_UVAL.Row(1) = New CALC_UVALROW_Class("yttre övergångsmotstånd", True, 0.04, 0, 0)
                Obj.CALC_UVAL.Row(2) = New CALC_UVALROW_Class("panel", False, 0.0, 0.02, 0.7)
                Obj.CALC_UVAL.Row(3) = New CALC_UVALROW_Class("isolering", False, 0.0, 0.2, 0.15)
                Obj.CALC_UVAL.Row(4) = New CALC_UVALROW_Class("inre övergångsmotstånd", True, 0.13, 0, 0)

            End If
            ' The form grows from 495 by 482 to 690 by 542 so the panel placed at 12,12 fits; OK
            ' and Cancel restore the smaller size.
            CalcPanel.Visible = True
            CalcPanel.Top = 12
            CalcPanel.Left = 12
            Me.Width = 690
            Me.Height = 542

            ' A name still carrying phase 0 gets the current phase, and both spellings are caught;
            ' with ActFas 3, "... för fas 0" becomes "... för Fas 3".
            Obj.CALC_UVAL.Name = Replace(Obj.CALC_UVAL.Name, "fas 0", "Fas " & ActFas)
            Obj.CALC_UVAL.Name = Replace(Obj.CALC_UVAL.Name, "Fas 0", "Fas " & ActFas)
            ' The combo is refilled with 0 to 9 so item index and row count are the same number.
            ' Clearing also resets its selection, so the assignment below raises
            ' SelectedIndexChanged.
            Roof_NrLayer_ComboBox.Items.Clear()
            For T = 0 To 9
                Roof_NrLayer_ComboBox.Items.Add(CStr(T))

            Next T
            Roof_NrLayer_ComboBox.SelectedIndex = Obj.CALC_UVAL.NrOfRow
            CalcPanel.Visible = True
            ' Called directly as well so the grid is always built from Obj at this point; the name
            ' box is filled last, after the grid.
            Roof_NrLayer_ComboBox_SelectedIndexChanged(Nothing, Nothing)
            NameOfSheild_TextBox.Text = Obj.CALC_UVAL.Name
        Else
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Copies every visible row's controls back into Obj.CALC_UVAL. The array is resized to the
    ''' combo's count, so rows beyond it are dropped. A blank slot gets a placeholder row whose five
    ''' values are all overwritten immediately. Values are parsed with DVal here, while DistrubAll
    ''' uses NumVal.
    ''' </summary>
    Private Sub CalcUval_OK_Button_Click(sender As Object, e As EventArgs) Handles CalcUval_OK_Button.Click
        Me.Width = 495
        Me.Height = 482
        Dim MaxRows As Integer = Roof_NrLayer_ComboBox.SelectedIndex
        ReDim Preserve Obj.CALC_UVAL.Row(MaxRows)
        For T = 1 To MaxRows

            If Obj.CALC_UVAL.Row(T) Is Nothing Then Obj.CALC_UVAL.Row(T) = New CALC_UVALROW_Class("x", True, 1, 2, 3)
            Obj.CALC_UVAL.Row(T).Name = Get_Roof_Layer_Name(T).Text
            Obj.CALC_UVAL.Row(T).Thickness = DVal(Get_Roof_Thickness(T).Text)
            Obj.CALC_UVAL.Row(T).Lambda = DVal(Get_Roof_Lambda(T).Text)

            Obj.CALC_UVAL.Row(T).Resistance = DVal(Get_Roof_RValue(T).Text)
            Obj.CALC_UVAL.Row(T).IsResistance = Get_Roof_IsR(T).Checked

        Next T
        ' No recalculation runs here. The U-value written to the face's text box, with two
        ' decimals, is the one last computed by the combo handler, DistrubAll or Distrub.
        ActTextBox.Text = Cformat(Obj.CALC_UVAL.U_Value, 2)
        CalcPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Only hides the panel and restores the size; row data already written into Obj by DistrubAll
    ''' stay as they are.
    ''' </summary>
    Private Sub CalcUval_CANCEL_Button_Click(sender As Object, e As EventArgs) Handles CalcUval_CANCEL_Button.Click
        Me.Width = 495
        Me.Height = 482
        CalcPanel.Visible = False

    End Sub

    Private Sub Tak_TabPage_Click(sender As Object, e As EventArgs) Handles Tak_TabPage.Click

    End Sub

    ''' <summary>
    ''' Each material button stores its 1-based row in ActRow, which GetMaterial_OK_Button_Click
    ''' later writes to, and then opens the picker.
    ''' </summary>
    Private Sub GetMatirial_1_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_1_Button.Click
        ActRow = 1
        ShowMaterial()
    End Sub

    Private Sub GetMatirial_2_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_2_Button.Click
        ActRow = 2
        ShowMaterial()
    End Sub

    Private Sub GetMatirial_3_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_3_Button.Click
        ActRow = 3
        ShowMaterial()
    End Sub
    Private Sub GetMatirial_4_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_4_Button.Click
        ActRow = 4
        ShowMaterial()
    End Sub
    Private Sub GetMatirial_5_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_5_Button.Click
        ActRow = 5
        ShowMaterial()
    End Sub
    Private Sub GetMatirial_6_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_6_Button.Click
        ActRow = 6
        ShowMaterial()
    End Sub
    Private Sub GetMatirial_7_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_7_Button.Click
        ActRow = 7
        ShowMaterial()
    End Sub
    Private Sub GetMatirial_8_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_8_Button.Click
        ActRow = 8
        ShowMaterial()
    End Sub
    Private Sub GetMatirial_9_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_9_Button.Click
        ActRow = 9
        ShowMaterial()
    End Sub
    Private Sub GetMatirial_10_Button_Click(sender As Object, e As EventArgs) Handles GetMatirial_10_Button.Click
        ActRow = 10
        ShowMaterial()
    End Sub

    ''' <summary>
    ''' Obj is looked up again from ActObject and ActFas, so the picker acts on the part last
    ''' chosen. Std_nr is the row's 1-based position in the standard list, and 0 means none was
    ''' picked.
    ''' </summary>
    Sub ShowMaterial()

        Select Case ActObject
            Case "Roof"
                Obj = MyUVAL.Face(ActFas).Roof
            Case "Wall"
                Obj = MyUVAL.Face(ActFas).Wall
            Case "Floor"
                Obj = MyUVAL.Face(ActFas).Floor
            Case "Window"
                Obj = MyUVAL.Face(ActFas).Window
            Case Else
                Obj = Nothing
        End Select
        If Obj.UVALTYPE = 1 Then

            ' No stored material, so the first list entry is preselected if the list has any.
            If Obj.CALC_UVAL.Row(ActRow).Std_nr = 0 Then
                If Sel_stdmatriallist_ListBox.Items.Count > 0 Then
                    Sel_stdmatriallist_ListBox.SelectedIndex = 0
                End If

            Else
                ' A stored number becomes a 0-based list index; for example, Std_nr 3 selects
                ' index 2. It is applied only when the list has at least that many entries,
                ' otherwise the previous selection stays.
                If Sel_stdmatriallist_ListBox.Items.Count >= Obj.CALC_UVAL.Row(ActRow).Std_nr Then
                    Sel_stdmatriallist_ListBox.SelectedIndex = Obj.CALC_UVAL.Row(ActRow).Std_nr - 1
                End If
            End If
            ' Godness 1, 2 and 3 select the min, average and max buttons, matching what
            ' GetMaterial_OK_Button_Click stores; 0, an unset row, falls back to average.
            If Obj.CALC_UVAL.Row(ActRow).Godness = 0 Then RadioButton_2.Checked = True
            If Obj.CALC_UVAL.Row(ActRow).Godness = 1 Then RadioButton_1.Checked = True
            If Obj.CALC_UVAL.Row(ActRow).Godness = 2 Then RadioButton_2.Checked = True
            If Obj.CALC_UVAL.Row(ActRow).Godness = 3 Then RadioButton_3.Checked = True
        Else

            ' Parts not using the layer calculation open on the first entry and the average value.
            If Sel_stdmatriallist_ListBox.Items.Count > 0 Then
                Sel_stdmatriallist_ListBox.SelectedIndex = 0
            End If
            RadioButton_2.Checked = True

        End If

        GetMaterial_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Applies the picked material to row ActRow. T is the 1-based number of the selected entry and
    ''' indexes StdList.Material. The part-level fields UVALTYPE_STDGODNESS and
    ''' UVALTYPE_STDSELECTION take the same choice as the row.
    ''' </summary>
    Private Sub GetMaterial_OK_Button_Click(sender As Object, e As EventArgs) Handles GetMaterial_OK_Button.Click
        Dim T As Integer = Sel_stdmatriallist_ListBox.SelectedIndex + 1
        If Obj IsNot Nothing Then

            If RadioButton_1.Checked Then Obj.UVALTYPE_STDGODNESS = 1
            If RadioButton_2.Checked Then Obj.UVALTYPE_STDGODNESS = 2
            If RadioButton_3.Checked Then Obj.UVALTYPE_STDGODNESS = 3
            Obj.UVALTYPE_STDSELECTION = Sel_stdmatriallist_ListBox.SelectedIndex + 1

        End If

        Get_Roof_Layer_Name(ActRow).Text = Sel_stdmatriallist_ListBox.SelectedItem


        ' Each choice copies the matching list value into both the lambda box and the row. It
        ' records the choice as Godness 1, 2 or 3 so ShowMaterial can restore it; the row's
        ' resistance flag is not changed.
        If RadioButton_1.Checked Then
            Get_Roof_Lambda(ActRow).Text = StdList.Material(T).Min
            Obj.CALC_UVAL.Row(ActRow).Lambda = StdList.Material(T).Min
            Obj.CALC_UVAL.Row(ActRow).Godness = 1
        End If
        If RadioButton_2.Checked Then
            Get_Roof_Lambda(ActRow).Text = StdList.Material(T).Average
            Obj.CALC_UVAL.Row(ActRow).Lambda = StdList.Material(T).Average
            Obj.CALC_UVAL.Row(ActRow).Godness = 2
        End If
        If RadioButton_3.Checked Then
            Get_Roof_Lambda(ActRow).Text = StdList.Material(T).Max
            Obj.CALC_UVAL.Row(ActRow).Lambda = StdList.Material(T).Max
            Obj.CALC_UVAL.Row(ActRow).Godness = 3
        End If
        ' Std_nr keeps the 1-based list number for the next preselection. The panel position is
        ' set only as it closes, so it applies when the panel is next shown.
        Obj.CALC_UVAL.Row(ActRow).Name = Sel_stdmatriallist_ListBox.SelectedItem
        Obj.CALC_UVAL.Row(ActRow).Std_nr = T
        GetMaterial_Panel.Left = 12
        GetMaterial_Panel.Top = 12
        GetMaterial_Panel.Visible = False

    End Sub

    ''' <summary>
    ''' Closes the picker without touching the row or the part.
    ''' </summary>
    Private Sub GetMaterial_CANCEL_Button_Click(sender As Object, e As EventArgs) Handles GetMaterial_CANCEL_Button.Click
        GetMaterial_Panel.Visible = False
    End Sub

    ''' <summary>
    ''' Switching between min, average and max refreshes the preview. CheckedChanged also fires for
    ''' the button losing its check, so the preview is written twice with the same result.
    ''' </summary>
    Private Sub RadioButton_1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_1.CheckedChanged
        Sel_stdmatriallist_ListBox_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub RadioButton_2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_2.CheckedChanged
        Sel_stdmatriallist_ListBox_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub RadioButton_3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_3.CheckedChanged
        Sel_stdmatriallist_ListBox_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Shows in Val_TextBox the lambda of the selected entry for whichever of min, average or max
    ''' is checked; T is the 1-based entry number.
    ''' </summary>
    Private Sub Sel_stdmatriallist_ListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Sel_stdmatriallist_ListBox.SelectedIndexChanged
        Dim T As Integer = Sel_stdmatriallist_ListBox.SelectedIndex + 1
        If RadioButton_1.Checked Then
            Val_TextBox.Text = StdList.Material(T).Min
        End If
        If RadioButton_2.Checked Then
            Val_TextBox.Text = StdList.Material(T).Average

        End If
        If RadioButton_3.Checked Then
            Val_TextBox.Text = StdList.Material(T).Max
        End If
    End Sub

    ''' <summary>
    ''' Reads every visible row back from the controls into Obj.CALC_UVAL and recomputes the totals.
    ''' The thickness, lambda, R and check box handlers all call it, so a single edit rebuilds every
    ''' row. Ready is cleared while it runs, so any call made meanwhile returns at once. It also
    ''' does nothing while a face button is filling the panel.
    ''' </summary>
    Sub DistrubAll()

        If Ready Then
            Ready = False
            ' The selected item's text is the row count itself, 0 to 9.
            Dim MaxRow As Integer = Val(Roof_NrLayer_ComboBox.SelectedItem)
            For T = 1 To MaxRow
                If Obj.CALC_UVAL.Row(T) Is Nothing Then
                    Obj.CALC_UVAL.Row(T) = New CALC_UVALROW_Class("New", False, 0, 0, 0)
                End If
                ' The check box decides the mode on every pass. When checked, R is taken as typed.
                ' When unchecked, thickness and lambda are stored, CalcResistance is called, and
                ' the row's resulting resistance is shown.
                Dim Checked As Boolean = Get_Roof_IsR(T).Checked
                Get_Roof_Thickness(T).Visible = Not Checked
                Get_Roof_Lambda(T).Visible = Not Checked
                Get_Roof_RValue(T).Enabled = Checked
                If Checked Then
                    Obj.CALC_UVAL.Row(T).Resistance = NumVal(Get_Roof_RValue(T).Text)
                    Obj.CALC_UVAL.Row(T).IsResistance = True
                Else
                    Obj.CALC_UVAL.Row(T).IsResistance = False
                    Dim temp As String = Get_Roof_Thickness(T).Text
                    ' Text that fails CIsNumeric is replaced by 0.1 in both the box and the row;
                    ' for example, typing "abc" as thickness leaves "0.1" in the box and a
                    ' thickness of 0.1.
                    If CIsNumeric(temp) Then
                        Obj.CALC_UVAL.Row(T).Thickness = NumVal(temp)
                    Else
                        Get_Roof_Thickness(T).Text = "0.1"
                        Obj.CALC_UVAL.Row(T).Thickness = 0.1
                    End If
                    temp = Get_Roof_Lambda(T).Text
                    If CIsNumeric(temp) Then
                        Obj.CALC_UVAL.Row(T).Lambda = NumVal(temp)
                    Else
                        Get_Roof_Lambda(T).Text = "0.1"
                        Obj.CALC_UVAL.Row(T).Lambda = 0.1
                    End If
                    Obj.CALC_UVAL.Row(T).CalcResistance()
                    ' The resulting resistance goes with five decimals into the R box, which is
                    ' disabled for this mode.
                    Get_Roof_RValue(T).Text = Cformat(Obj.CALC_UVAL.Row(T).Resistance, 5)
                End If
            Next T

            ' Sum_R and U_Value come from CalcSheild after all rows are updated. Their boxes are
            ' disabled so they only display results.
            Obj.CALC_UVAL.CalcSheild()
            Roof_SummaR_TextBox.Text = Cformat(Obj.CALC_UVAL.Sum_R, 3)
            Roof_Uvalue_TextBox.Text = Cformat(Obj.CALC_UVAL.U_Value, 3)
            Roof_SummaR_TextBox.Enabled = False
            Roof_Uvalue_TextBox.Enabled = False
            Ready = True
        End If
    End Sub

    ''' <summary>
    ''' Updates one row's resistance from its R box and recomputes the totals. It has no Ready guard
    ''' and ignores the row's check box, thickness and lambda.
    ''' </summary>
    Sub Distrub(T As Integer)

        Obj.CALC_UVAL.Row(T).Resistance = NumVal(Get_Roof_RValue(T).Text)
        Obj.CALC_UVAL.CalcSheild()
        Roof_SummaR_TextBox.Text = Cformat(Obj.CALC_UVAL.Sum_R, 3)
        Roof_Uvalue_TextBox.Text = Cformat(Obj.CALC_UVAL.U_Value, 3)
        Roof_SummaR_TextBox.Enabled = False
        Roof_Uvalue_TextBox.Enabled = False

    End Sub

    ''' <summary>
    ''' Thickness, lambda, R and check box changes all go through DistrubAll rather than updating
    ''' only their own row.
    ''' </summary>
    Private Sub Roof_Thickness_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_1.TextChanged
        DistrubAll()

    End Sub
    Private Sub Roof_Thickness_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_2.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_3.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_4.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_5_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_5.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_6.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_7.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_8.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_9.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Thickness_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Roof_Thickness_TextBox_10.TextChanged
        DistrubAll()
    End Sub

    Private Sub Roof_Lambda_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_1.TextChanged
        DistrubAll()
    End Sub

    Private Sub Roof_Lambda_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_2.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_3.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_4.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_5_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_5.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_6.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_7.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_8.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_9.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Lambda_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Roof_Lambda_TextBox_10.TextChanged
        DistrubAll()
    End Sub


    Private Sub Roof_Rvalue_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_1.TextChanged
        DistrubAll()

    End Sub

    Private Sub Roof_Rvalue_TextBox_2_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_2.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_3_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_3.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_4_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_4.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_5_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_5.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_6_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_6.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_7_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_7.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_8_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_8.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_9_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_9.TextChanged
        DistrubAll()
    End Sub
    Private Sub Roof_Rvalue_TextBox_10_TextChanged(sender As Object, e As EventArgs) Handles Roof_Rvalue_TextBox_10.TextChanged
        DistrubAll()
    End Sub

    ''' <summary>
    ''' Toggling a row's check box reruns DistrubAll, which switches that row between a typed R and
    ''' thickness plus lambda.
    ''' </summary>
    Private Sub Roof_IsR_CheckBox_1_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_1.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Roof_IsR_CheckBox_2_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_2.CheckedChanged
        DistrubAll()
    End Sub
    Private Sub Roof_IsR_CheckBox_3_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_3.CheckedChanged
        DistrubAll()
    End Sub

End Class
