' Lets the user edit the leakage data of ALT(1).GEOMETRI. Per floor, face and row this covers the
' AUX_B, AUX_H and AUX_St values, whose product is the leakage area, plus gap widths, gap depths
' and AB/AL sizes for wall, window and roof. Load copies the stored values into form-level arrays
' and text boxes. Change_Bm, setvalues and DrawSel then work only on those arrays, addressed by
' Actual_Våning and Actual_Fas, while the Calc_Row handlers show a gap-to-area ratio for window,
' wall and roof. OK_Button_Click writes the arrays and boxes back to ALT(1), runs ALT(1).CalcAll
' and closes the form.
Partial Public Class Läckage_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: AntalVåningar must be read before the arrays are sized, the arrays must
    ''' be sized before the loops fill them, and Ready is set only after every box holds a loaded
    ''' value.
    ''' </summary>
    Private Sub Läckage_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The roof exclusion panels and the roof info label are mutually exclusive: when CalcRoof
        ' is True only the label shows, otherwise only the two panels show.
        Roof_Exclude_Panel.Visible = Not CalcRoof
        Roof_Exclude_Panel_2.Visible = Not CalcRoof
        Label_RoofInfo.Visible = CalcRoof

        ' MyGEOMETRI is a working copy of the stored geometry; OK_Button_Click later copies its
        ' Leakage_Wall, Leakage_Window and Leakage_Roof objects back to ALT(1).
        MyGEOMETRI.CopyOf(ALT(1).GEOMETRI)
        ' All three TypiskLäckage entries are reset to 2 on every load, whatever value they held
        ' before.
        TypiskLäckage(1) = 2
        TypiskLäckage(2) = 2
        TypiskLäckage(3) = 2


        ' The four panels are all moved to the top-left corner, so they cover the same area of the
        ' 560 by 575 form.
        Me.Width = 560
        Me.Height = 575
        ExtraLeakage_Panel.Left = 0 : ExtraLeakage_Panel.Top = 0
        Detaljer_Panel.Left = 0 : Detaljer_Panel.Top = 0
        Fan_Panel.Left = 0 : Fan_Panel.Top = 0
        FormFaktor_Panel.Left = 0 : FormFaktor_Panel.Top = 0


        Dim V As Integer, F As Integer, I As Integer, j As Integer
        Dim Fl As Double, sfp As Double

        ' Both floor lists are cleared first so a repeated load does not duplicate entries; item
        ' k-1 stands for floor k, which DrawSel relies on when it adds 1 to SelectedIndex.
        SelectFloor_ComboBox.Items.Clear()
        Våningsplan_ComboBox.Items.Clear()
        For V = 1 To ALT(1).GEOMETRI.AntalVåningar
            ' Only the highest floor gets the "(högsta)" suffix; with three floors the lists read
            ' Plan 1, Plan 2, Plan 3 (högsta).
            If V = ALT(1).GEOMETRI.AntalVåningar Then
                SelectFloor_ComboBox.Items.Add("Plan " & V & " (högsta)")
                Våningsplan_ComboBox.Items.Add("Plan " & V & " (högsta)")
            Else
                SelectFloor_ComboBox.Items.Add("Plan " & V)
                Våningsplan_ComboBox.Items.Add("Plan " & V)
            End If
        Next V

        ' The stored flag is kept both in the field and in the check box; OK_Button_Click saves
        ' the check box state, not the field.
        SammaLeakagePerFace = ALT(1).GEOMETRI.SammaLeakagePerFace
        SammaIAllaFaser_CheckBox.Checked = SammaLeakagePerFace

        ' AntalVåningar sets the upper bound of every array below; index 0 exists, but only floors
        ' 1 to AntalVåningar, faces 1 to 3 and rows 1 to 5 are used.
        AntalVåningar = ALT(1).GEOMETRI.AntalVåningar
        'Fasad / Bredd
        ReDim Aux_Area(AntalVåningar, 3, 5), AUX_B(AntalVåningar, 3, 5), AUX_H(AntalVåningar, 3, 5), AUX_St(AntalVåningar, 3, 5)
        ReDim AUX_St(AntalVåningar, 3, 5), AUX_St(AntalVåningar, 3, 5), AUX_St(AntalVåningar, 3, 5), AUX_St(AntalVåningar, 3, 5)

        ' Every fan array is sized per floor and face, but only Fan_Flow and Fan_SFP are filled
        ' from stored data in this method.
        ReDim Fan_Flow(AntalVåningar, 3)
        ReDim Fan_SFP(AntalVåningar, 3)
        ReDim Fan_Flow_In(AntalVåningar, 3)
        ReDim Fan_SFP_In(AntalVåningar, 3)
        ReDim Fan_Flow_Out(AntalVåningar, 3)
        ReDim Fan_SFP_Out(AntalVåningar, 3)
        Dim v1 = ALT(1).GEOMETRI.Våning(1).Fasade(2).AUX_B(1)
        For V = 1 To AntalVåningar
            For F = 1 To 3
                For I = 1 To 5
                    AUX_B(V, F, I) = ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_B(F)
                    AUX_H(V, F, I) = ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_H(F)
                    AUX_St(V, F, I) = ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_St(F)
                    ' Aux_Area is taken as stored, not recomputed from B, H and St; setvalues and
                    ' Change_Bm are the places that recompute it.
                    Aux_Area(V, F, I) = ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_Area(F)
                Next I
                Fan_Flow(V, F) = ALT(1).GEOMETRI.Våning(V).Fan_Flow_Data(F)
                Fan_SFP(V, F) = ALT(1).GEOMETRI.Våning(V).Fan_SFP_Data(F)
                If F = 1 And V = 1 Then
                    Fl = Fan_Flow(V, F)
                    sfp = Fan_SFP(V, F)
                End If
            Next F
        Next V


        ' Editing starts on floor 1, face 1; these two indexes select the slice that every later
        ' read and write of the arrays uses.
        Actual_Fas = 1 : Actual_Våning = 1

        ' Only element 1 of each Leakage array supplies AB and AL; elements 2 and 3 contribute
        ' just their SBredd and SDjup below.
        Fasad_Sek_Bredd_TextBox.Text = MyGEOMETRI.Leakage_Wall(1).AB : Fasad_Sek_Höjd_TextBox.Text = MyGEOMETRI.Leakage_Wall(1).AL
        Fönster_Sek_Bredd_TextBox.Text = MyGEOMETRI.Leakage_Window(1).AB : Fönster_Sek_Höjd_TextBox.Text = MyGEOMETRI.Leakage_Window(1).AL
        Tak_Sek_Bredd_TextBox.Text = MyGEOMETRI.Leakage_Roof(1).AB : Tak_Sek_Höjd_TextBox.Text = MyGEOMETRI.Leakage_Roof(1).AL


        Fasad_Spaltbredd_TextBox_Fas1.Text = MyGEOMETRI.Leakage_Wall(1).SBredd
        Fasad_Spaltbredd_TextBox_Fas2.Text = MyGEOMETRI.Leakage_Wall(2).SBredd
        Fasad_Spaltbredd_TextBox_Fas3.Text = MyGEOMETRI.Leakage_Wall(3).SBredd

        Fasad_Spaltdjup_TextBox_Fas1.Text = MyGEOMETRI.Leakage_Wall(1).SDjup
        Fasad_Spaltdjup_TextBox_Fas2.Text = MyGEOMETRI.Leakage_Wall(2).SDjup
        Fasad_Spaltdjup_TextBox_Fas3.Text = MyGEOMETRI.Leakage_Wall(3).SDjup

        Fönster_Spaltbredd_TextBox_Fas1.Text = MyGEOMETRI.Leakage_Window(1).SBredd
        Fönster_Spaltbredd_TextBox_Fas2.Text = MyGEOMETRI.Leakage_Window(2).SBredd
        Fönster_Spaltbredd_TextBox_Fas3.Text = MyGEOMETRI.Leakage_Window(3).SBredd

        Fönster_Spaltdjup_TextBox_Fas1.Text = MyGEOMETRI.Leakage_Window(1).SDjup
        Fönster_Spaltdjup_TextBox_Fas2.Text = MyGEOMETRI.Leakage_Window(2).SDjup
        Fönster_Spaltdjup_TextBox_Fas3.Text = MyGEOMETRI.Leakage_Window(3).SDjup

        Tak_Spaltbredd_TextBox_Fas1.Text = MyGEOMETRI.Leakage_Roof(1).SBredd
        Tak_Spaltbredd_TextBox_Fas2.Text = MyGEOMETRI.Leakage_Roof(2).SBredd
        Tak_Spaltbredd_TextBox_Fas3.Text = MyGEOMETRI.Leakage_Roof(3).SBredd

        Tak_Spaltdjup_TextBox_Fas1.Text = MyGEOMETRI.Leakage_Roof(1).SDjup
        Tak_Spaltdjup_TextBox_Fas2.Text = MyGEOMETRI.Leakage_Roof(2).SDjup
        Tak_Spaltdjup_TextBox_Fas3.Text = MyGEOMETRI.Leakage_Roof(3).SDjup

        ' Ready becomes True before the three Change calls, so they run with it set.
        Ready = True

        ChangeFasad()
        ChangeWindow()
        ChangeRoof()

        For j = 1 To 10
            For I = 0 To 5
                GetLabel(I, j).Visible = False
            Next I
        Next j
    End Sub

    ''' <summary>
    ''' Refreshes the five rows for the current floor and face and recomputes each area as B × H ×
    ''' St before showing it; for example, B = 2, H = 0.5 and St = 3 give an area of 3.
    ''' </summary>
    Sub setvalues()
        Dim I As Integer

        For I = 1 To 5
            Get_Bm_TextBox(I).Text = AUX_B(Actual_Våning, Actual_Fas, I)
            Get_H_TextBox(I).Text = AUX_H(Actual_Våning, Actual_Fas, I)
            Get_St_TextBox(I).Text = AUX_St(Actual_Våning, Actual_Fas, I)
            Aux_Area(Actual_Våning, Actual_Fas, I) = AUX_B(Actual_Våning, Actual_Fas, I) * AUX_H(Actual_Våning, Actual_Fas, I) * AUX_St(Actual_Våning, Actual_Fas, I)
            Get_LeakageArea_TextBox(I).Text = Aux_Area(Actual_Våning, Actual_Fas, I)
        Next I
    End Sub

    ''' <summary>
    ''' Computes the window ratio from the first row of boxes: the perimeter 2 × (AB + AL) times the
    ''' gap width SB, divided by the area AB × AL. With AB = 2, AL = 1 and SB = 0.001 the result is
    ''' 6 × 0.001 / 2 = 0.003, shown as 0.0030.
    ''' </summary>
    Private Sub Calc_Row_1()
        Dim AB As Double, AL As Double, SB As Double
        Dim Ar As Double
        AB = DVal(Ab_Win_TextBox_1.Text)
        AL = DVal(Al_Win_TextBox_1.Text)
        ' SB is read from the gap width text box, so a typed value is used at once.
        SB = DVal(Sbredd_Win_TextBox_1.Text)

        ' If AB or AL is 0 the product is 0, so the ratio is shown as 0 instead of dividing by
        ' zero; a negative product still passes the Abs test and uses the formula.
        If Math.Abs(AB * AL) > 0 Then
            Ar = ((AB + AL) * 2 * SB) / (AB * AL)
        Else
            Ar = 0
        End If
        Summa_Win_Label_1.Text = Format(Ar, "0.0000")
    End Sub

    ''' <summary>
    ''' Each of the four window boxes recalculates on every keystroke, so the label always matches
    ''' the current text.
    ''' </summary>
    Private Sub Sbredd_Win_TextBox_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sbredd_Win_TextBox_1.TextChanged
        Calc_Row_1()
    End Sub

    ''' <summary>
    ''' The depth box also triggers a recalculation, even though the ratio reads only AB, AL and SB.
    ''' </summary>
    Private Sub Sdjup_Win_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sdjup_Win_TextBox_1.TextChanged
        Calc_Row_1()
    End Sub

    Private Sub Ab_Win_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab_Win_TextBox_1.TextChanged
        Calc_Row_1()
    End Sub

    Private Sub Al_Win_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Al_Win_TextBox_1.TextChanged
        Calc_Row_1()
    End Sub

    ' ---------- Wall

    Private Sub Calc_Row_2()
        ' Uses the same perimeter-times-gap over area formula as Calc_Row_1, applied to the wall
        ' boxes and shown in Summa_Wall_Label_1.
        Dim AB As Double, AL As Double, SB As Double
        Dim Ar As Double
        AB = DVal(Ab_Wall_TextBox_1.Text)
        AL = DVal(Al_Wall_TextBox_1.Text)
        SB = DVal(Sbredd_Wall_TextBox_1.Text)

        If Math.Abs(AB * AL) > 0 Then
            Ar = ((AB + AL) * 2 * SB) / (AB * AL)
        Else
            Ar = 0
        End If
        Summa_Wall_Label_1.Text = Format(Ar, "0.0000")
    End Sub

    Private Sub Sbredd_wall_TextBox_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sbredd_Wall_TextBox_1.TextChanged
        Calc_Row_2()

    End Sub

    Private Sub Sdjup_Wall_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sdjup_Wall_TextBox_1.TextChanged
        Calc_Row_2()
    End Sub

    Private Sub Ab_wall_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab_Wall_TextBox_1.TextChanged
        Calc_Row_2()
    End Sub

    Private Sub Al_wall_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Al_Wall_TextBox_1.TextChanged
        Calc_Row_2()
    End Sub

    'Tak
    Private Sub Calc_Row_3()
        ' Uses the same formula again for the roof boxes, shown in Summa_Roof_Label_1, with the
        ' same zero guard.
        Dim AB As Double, AL As Double, SB As Double
        Dim Ar As Double
        AB = DVal(Ab_Roof_TextBox_1.Text)
        AL = DVal(Al_Roof_TextBox_1.Text)
        SB = DVal(Sbredd_Roof_TextBox_1.Text)

        If Math.Abs(AB * AL) > 0 Then
            Ar = ((AB + AL) * 2 * SB) / (AB * AL)
        Else
            Ar = 0
        End If
        Summa_Roof_Label_1.Text = Format(Ar, "0.0000")
    End Sub


    Private Sub Sbredd_roof_TextBox_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sbredd_Roof_TextBox_1.TextChanged
        Calc_Row_3()
    End Sub

    Private Sub Sdjup_Roof_TextBox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sdjup_Roof_TextBox_1.TextChanged
        Calc_Row_3()
    End Sub

    Private Sub Ab_roof_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ab_Roof_TextBox_1.TextChanged
        Calc_Row_3()
    End Sub

    Private Sub Al_roof_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Al_Roof_TextBox_1.TextChanged
        Calc_Row_3()
    End Sub
    Sub CalcLäckage()
    End Sub

    ''' <summary>
    ''' First fills all five rows for the floor already held in Actual_Våning. It then takes the new
    ''' floor from SelectFloor_ComboBox and writes row 1 (highest floor only) and rows 2 to 5 again,
    ''' so after a floor change the visible boxes show the new floor.
    ''' </summary>
    Sub DrawSel()
        ' Ready stays False while the first batch of boxes is written and is set back to True
        ' before the floor index changes.
        Ready = False
        Bm_TextBox_1.Text = AUX_B(Actual_Våning, Actual_Fas, 1)
        Bm_TextBox_2.Text = AUX_B(Actual_Våning, Actual_Fas, 2)
        Bm_TextBox_3.Text = AUX_B(Actual_Våning, Actual_Fas, 3)
        Bm_TextBox_4.Text = AUX_B(Actual_Våning, Actual_Fas, 4)
        Bm_TextBox_5.Text = AUX_B(Actual_Våning, Actual_Fas, 5)

        H_TextBox_1.Text = AUX_H(Actual_Våning, Actual_Fas, 1)
        H_TextBox_2.Text = AUX_H(Actual_Våning, Actual_Fas, 2)
        H_TextBox_3.Text = AUX_H(Actual_Våning, Actual_Fas, 3)
        H_TextBox_4.Text = AUX_H(Actual_Våning, Actual_Fas, 4)
        H_TextBox_5.Text = AUX_H(Actual_Våning, Actual_Fas, 5)

        St_TextBox_1.Text = AUX_St(Actual_Våning, Actual_Fas, 1)
        St_TextBox_2.Text = AUX_St(Actual_Våning, Actual_Fas, 2)
        St_TextBox_3.Text = AUX_St(Actual_Våning, Actual_Fas, 3)
        St_TextBox_4.Text = AUX_St(Actual_Våning, Actual_Fas, 4)
        St_TextBox_5.Text = AUX_St(Actual_Våning, Actual_Fas, 5)

        LeakageArea_TextBox_1.Text = Aux_Area(Actual_Våning, Actual_Fas, 1)
        LeakageArea_TextBox_2.Text = Aux_Area(Actual_Våning, Actual_Fas, 2)
        LeakageArea_TextBox_3.Text = Aux_Area(Actual_Våning, Actual_Fas, 3)
        LeakageArea_TextBox_4.Text = Aux_Area(Actual_Våning, Actual_Fas, 4)
        LeakageArea_TextBox_5.Text = Aux_Area(Actual_Våning, Actual_Fas, 5)
        Ready = True
        ' With nothing selected SelectedIndex is -1, which makes Actual_Våning 0, the unused index
        ' 0 slot of the arrays.
        Actual_Våning = SelectFloor_ComboBox.SelectedIndex + 1

        Dim I As Integer = 1

        ' Row 1 is visible only on the highest floor. On other floors its four boxes are hidden
        ' and keep the values written above for the previous floor.
        Namn_Label_1.Visible = (Actual_Våning = AntalVåningar)
        Bm_TextBox_1.Visible = Namn_Label_1.Visible
        H_TextBox_1.Visible = Namn_Label_1.Visible
        St_TextBox_1.Visible = Namn_Label_1.Visible
        LeakageArea_TextBox_1.Visible = Namn_Label_1.Visible

        If Actual_Våning = AntalVåningar Then
            Bm_TextBox_1.Text = AUX_B(Actual_Våning, Actual_Fas, 1)
            H_TextBox_1.Text = AUX_H(Actual_Våning, Actual_Fas, 1)
            St_TextBox_1.Text = AUX_St(Actual_Våning, Actual_Fas, 1)
            LeakageArea_TextBox_1.Text = Aux_Area(Actual_Våning, Actual_Fas, 1)
        End If

        ' Rows 2 to 5 are rewritten for the new floor whatever floor it is, through the lookup
        ' functions rather than the named boxes.
        For I = 2 To 5 'Repeat for each line of wall/window leakage data
            Get_Bm_TextBox(I).Text = AUX_B(Actual_Våning, Actual_Fas, I)
            Get_H_TextBox(I).Text = AUX_H(Actual_Våning, Actual_Fas, I)
            Get_St_TextBox(I).Text = AUX_St(Actual_Våning, Actual_Fas, I)
            Get_LeakageArea_TextBox(I).Text = Aux_Area(Actual_Våning, Actual_Fas, I)
        Next I
    End Sub

    ''' <summary>
    ''' Maps a row number from 1 to 5 to its box; any other index falls through the Select, so the
    ''' function returns Nothing. The three lookups below work the same way.
    ''' </summary>
    Function Get_Bm_TextBox(ByVal index As Integer) As TextBox
        Select Case index
            Case 1 : Return Bm_TextBox_1
            Case 2 : Return Bm_TextBox_2
            Case 3 : Return Bm_TextBox_3
            Case 4 : Return Bm_TextBox_4
            Case 5 : Return Bm_TextBox_5
        End Select
    End Function

    Function Get_H_TextBox(ByVal index As Integer) As TextBox
        Select Case index
            Case 1 : Return H_TextBox_1
            Case 2 : Return H_TextBox_2
            Case 3 : Return H_TextBox_3
            Case 4 : Return H_TextBox_4
            Case 5 : Return H_TextBox_5
        End Select
    End Function

    Function Get_St_TextBox(ByVal index As Integer) As TextBox
        Select Case index
            Case 1 : Return St_TextBox_1
            Case 2 : Return St_TextBox_2
            Case 3 : Return St_TextBox_3
            Case 4 : Return St_TextBox_4
            Case 5 : Return St_TextBox_5
        End Select
    End Function

    Function Get_LeakageArea_TextBox(ByVal index As Integer) As TextBox
        Select Case index
            Case 1 : Return LeakageArea_TextBox_1
            Case 2 : Return LeakageArea_TextBox_2
            Case 3 : Return LeakageArea_TextBox_3
            Case 4 : Return LeakageArea_TextBox_4
            Case 5 : Return LeakageArea_TextBox_5
        End Select
    End Function

    ''' <summary>
    ''' Commits the working arrays and boxes into ALT(1).GEOMETRI; edits made in the form reach
    ''' ALT(1) only through this handler.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim V As Integer, F As Integer, I As Integer
        Dim a, B1 As Double


        ' The backup is taken before the first write, so it holds the state from before this
        ' commit.
        If MultiBackup Then BackUpThis("Läckage")
        a = AUX_B(1, 1, 2)
        ALT(1).GEOMETRI.SammaLeakagePerFace = SammaIAllaFaser_CheckBox.Checked
        ALT(1).GEOMETRI.AntalVåningar = AntalVåningar
        ' Reverses the Load mapping for every face, floor and row: local (floor, face, row) goes
        ' back to Våning(floor).Fasade(row), with the face as the inner index.
        For F = 1 To 3
            For V = 1 To AntalVåningar
                For I = 1 To 5
                    ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_B(F) = AUX_B(V, F, I)
                    ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_H(F) = AUX_H(V, F, I)
                    ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_St(F) = AUX_St(V, F, I)
                    ALT(1).GEOMETRI.Våning(V).Fasade(I).AUX_Area(F) = Aux_Area(V, F, I)
                Next I
                If F = 1 And V = 1 Then
                    B1 = Fan_Flow(V, F)
                    Dim C1 = Fan_SFP(V, F)
                End If
                ' Fan flow and SFP are written back per floor and face; the _In and _Out fan
                ' arrays are not written here.
                ALT(1).GEOMETRI.Våning(V).Fan_Flow_Data(F) = Fan_Flow(V, F)
                ALT(1).GEOMETRI.Våning(V).Fan_SFP_Data(F) = Fan_SFP(V, F)
            Next V
        Next F

        ' The details saved in MyGEOMETRI go with OK; the fields below then write their own values.
        For I = 1 To 3
            ' ALT(1) receives the objects returned by Copy for all three elements of each kind.
            ' The lines below then overwrite AB/AL on element 1 and SBredd/SDjup on all three with
            ' box values, so for those fields the boxes take precedence over MyGEOMETRI.
            ALT(1).GEOMETRI.Leakage_Wall(I) = MyGEOMETRI.Leakage_Wall(I).Copy()
            ALT(1).GEOMETRI.Leakage_Window(I) = MyGEOMETRI.Leakage_Window(I).Copy()
            ALT(1).GEOMETRI.Leakage_Roof(I) = MyGEOMETRI.Leakage_Roof(I).Copy()
        Next
        ALT(1).GEOMETRI.Leakage_Wall(1).AB = DVal(Fasad_Sek_Bredd_TextBox.Text)
        ALT(1).GEOMETRI.Leakage_Wall(1).AL = DVal(Fasad_Sek_Höjd_TextBox.Text)
        ALT(1).GEOMETRI.Leakage_Window(1).AB = DVal(Fönster_Sek_Bredd_TextBox.Text)
        ALT(1).GEOMETRI.Leakage_Window(1).AL = DVal(Fönster_Sek_Höjd_TextBox.Text)
        ALT(1).GEOMETRI.Leakage_Roof(1).AB = DVal(Tak_Sek_Bredd_TextBox.Text)
        ALT(1).GEOMETRI.Leakage_Roof(1).AL = DVal(Tak_Sek_Höjd_TextBox.Text)

        ALT(1).GEOMETRI.Leakage_Wall(1).SBredd = DVal(Fasad_Spaltbredd_TextBox_Fas1.Text)
        ALT(1).GEOMETRI.Leakage_Wall(2).SBredd = DVal(Fasad_Spaltbredd_TextBox_Fas2.Text)
        ALT(1).GEOMETRI.Leakage_Wall(3).SBredd = DVal(Fasad_Spaltbredd_TextBox_Fas3.Text)
        ALT(1).GEOMETRI.Leakage_Wall(1).SDjup = DVal(Fasad_Spaltdjup_TextBox_Fas1.Text)
        ALT(1).GEOMETRI.Leakage_Wall(2).SDjup = DVal(Fasad_Spaltdjup_TextBox_Fas2.Text)
        ALT(1).GEOMETRI.Leakage_Wall(3).SDjup = DVal(Fasad_Spaltdjup_TextBox_Fas3.Text)


        ALT(1).GEOMETRI.Leakage_Window(1).SBredd = DVal(Fönster_Spaltbredd_TextBox_Fas1.Text)
        ALT(1).GEOMETRI.Leakage_Window(2).SBredd = DVal(Fönster_Spaltbredd_TextBox_Fas2.Text)
        ALT(1).GEOMETRI.Leakage_Window(3).SBredd = DVal(Fönster_Spaltbredd_TextBox_Fas3.Text)
        ALT(1).GEOMETRI.Leakage_Window(1).SDjup = DVal(Fönster_Spaltdjup_TextBox_Fas1.Text)
        ALT(1).GEOMETRI.Leakage_Window(2).SDjup = DVal(Fönster_Spaltdjup_TextBox_Fas2.Text)
        ALT(1).GEOMETRI.Leakage_Window(3).SDjup = DVal(Fönster_Spaltdjup_TextBox_Fas3.Text)


        ALT(1).GEOMETRI.Leakage_Roof(1).SBredd = DVal(Tak_Spaltbredd_TextBox_Fas1.Text)
        ALT(1).GEOMETRI.Leakage_Roof(2).SBredd = DVal(Tak_Spaltbredd_TextBox_Fas2.Text)
        ALT(1).GEOMETRI.Leakage_Roof(3).SBredd = DVal(Tak_Spaltbredd_TextBox_Fas3.Text)
        ALT(1).GEOMETRI.Leakage_Roof(1).SDjup = DVal(Tak_Spaltdjup_TextBox_Fas1.Text)
        ALT(1).GEOMETRI.Leakage_Roof(2).SDjup = DVal(Tak_Spaltdjup_TextBox_Fas2.Text)
        ALT(1).GEOMETRI.Leakage_Roof(3).SDjup = DVal(Tak_Spaltdjup_TextBox_Fas3.Text)
        ' Leakage_OkDate records the moment of this commit.
        ALT(1).GEOMETRI.Leakage_OkDate = Now
        ' CalcAll runs only after every field above is written, so it works from the new leakage
        ' data; the form closes after it returns.
        ALT(1).CalcAll()
        Me.Close()
    End Sub


    Sub Change_Bm(ByVal I As Integer)
        AUX_B(Actual_Våning, Actual_Fas, I) = DVal(Get_Bm_TextBox(I).Text)

        ' The current floor and face get a new Aux_Area here. Copies to other faces also update
        ' Aux_Area, but the copies to other floors below change AUX_B alone.
        Aux_Area(Actual_Våning, Actual_Fas, I) = AUX_B(Actual_Våning, Actual_Fas, I) * AUX_H(Actual_Våning, Actual_Fas, I) * AUX_St(Actual_Våning, Actual_Fas, I)
        Get_LeakageArea_TextBox(I).Text = Aux_Area(Actual_Våning, Actual_Fas, I)

        ' With this box checked, faces 1 to 3 of the current floor take the new width, and each
        ' area is recomputed with that face's own H and St. For example, typing 1.5 in row 3 on
        ' face 2 sets AUX_B(floor, 1..3, 3) to 1.5.
        If SammaIAllaFaser_CheckBox.Checked Then
            AUX_B(Actual_Våning, 1, I) = AUX_B(Actual_Våning, Actual_Fas, I)
            AUX_B(Actual_Våning, 2, I) = AUX_B(Actual_Våning, Actual_Fas, I)
            AUX_B(Actual_Våning, 3, I) = AUX_B(Actual_Våning, Actual_Fas, I)
            Aux_Area(Actual_Våning, 1, I) = AUX_B(Actual_Våning, 1, I) * AUX_H(Actual_Våning, 1, I) * AUX_St(Actual_Våning, 1, I)
            Aux_Area(Actual_Våning, 2, I) = AUX_B(Actual_Våning, 2, I) * AUX_H(Actual_Våning, 2, I) * AUX_St(Actual_Våning, 2, I)
            Aux_Area(Actual_Våning, 3, I) = AUX_B(Actual_Våning, 3, I) * AUX_H(Actual_Våning, 3, I) * AUX_St(Actual_Våning, 3, I)
        End If

        If SammaPåAllaPlan_CheckBox.Checked Then
            Dim VV As Integer
            ' With both boxes checked, all three faces are copied to every floor; with only the
            ' floor box checked, just the current face is copied. The loop includes the current
            ' floor, which simply copies onto itself.
            If SammaIAllaFaser_CheckBox.Checked Then
                For VV = 1 To AntalVåningar
                    AUX_B(VV, 1, I) = AUX_B(Actual_Våning, 1, I)
                    AUX_B(VV, 2, I) = AUX_B(Actual_Våning, 2, I)
                    AUX_B(VV, 3, I) = AUX_B(Actual_Våning, 3, I)
                Next VV
            Else
                For VV = 1 To AntalVåningar
                    AUX_B(VV, Actual_Fas, I) = AUX_B(Actual_Våning, Actual_Fas, I)
                Next VV
            End If
        End If
        Dim v1 = AUX_B(1, 1, 2)
    End Sub

End Class
