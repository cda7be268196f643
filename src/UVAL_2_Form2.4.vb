' Implements the part of a form that configures up to three roof, wall and floor slots and keeps
' their text boxes and calculation buttons in step with each slot's mode combo box. Each mode
' combo change goes to ComboBox_SelChanged, which resolves the slot's UValPartsClass through
' Get_Object and stores the mode. It then reads all three combos of that part, detects loops in
' the slot-to-slot pairings, and redraws every slot with SetButtonAndTextbox before calling
' CheckIt. The remaining members are index-to-control lookups, plus four helpers that switch one
' wall slot between modes, using Act_Val to hold the text hidden behind a "Rundgång" marker.
Imports EKUB_FUNC.ModFunc
Imports EKUB_FUNC.ModClass
Imports EKUB_FUNC.MyCommons
Imports EKUB_FUNC.ExcelFunc
Imports EKUB_FUNC.IniFile
Imports EKUB_FUNC.ModXML

Partial Public Class UVal_2_Form2
    Inherits System.Windows.Forms.Form


    ' = ------------------------------
    ' == Form2 Changes config for layer of walls
    ' = ------------------------------
    Private Sub V12_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tak_2_ComboBox.SelectedIndexChanged
        ' Every handler forwards the combo's new index together with a part number (1 roof, 2
        ' wall, 3 floor, following Get_Object) and the slot number 1 to 3, so all slots share one
        ' update routine.
        ComboBox_SelChanged(Tak_2_ComboBox.SelectedIndex, 1, 2)
    End Sub
    Private Sub V13_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tak_3_ComboBox.SelectedIndexChanged
        ComboBox_SelChanged(Tak_3_ComboBox.SelectedIndex, 1, 3)
    End Sub
    Private Sub V21_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Vägg_1_ComboBox.SelectedIndexChanged
        ComboBox_SelChanged(Vägg_1_ComboBox.SelectedIndex, 2, 1)
    End Sub
    Private Sub V22_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Vägg_2_ComboBox.SelectedIndexChanged
        ComboBox_SelChanged(Vägg_2_ComboBox.SelectedIndex, 2, 2)
    End Sub
    Private Sub V23_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Vägg_3_ComboBox.SelectedIndexChanged
        ComboBox_SelChanged(Vägg_3_ComboBox.SelectedIndex, 2, 3)
    End Sub
    Private Sub V31_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Golv_1_ComboBox.SelectedIndexChanged
        ComboBox_SelChanged(Golv_1_ComboBox.SelectedIndex, 3, 1)
    End Sub
    Private Sub V32_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Golv_2_ComboBox.SelectedIndexChanged
        ComboBox_SelChanged(Golv_2_ComboBox.SelectedIndex, 3, 2)
    End Sub
    Private Sub V33_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Golv_3_ComboBox.SelectedIndexChanged
        ComboBox_SelChanged(Golv_3_ComboBox.SelectedIndex, 3, 3)
    End Sub

    ''' <summary>
    ''' Maps a part/slot pair to the shared MyUVAL model by packing it into a two-digit key. The
    ''' tens digit picks Roof, Wall or Floor and the units digit picks the Face index. For example,
    ''' A1 = 2, A2 = 3 gives 23, which returns MyUVAL.Face(3).Wall.
    ''' </summary>
    Public Function Get_Object(A1 As Integer, A2 As Integer) As UValPartsClass
        Select Case A1 * 10 + A2
            Case 11
                Return MyUVAL.Face(1).Roof
            Case 12
                Return MyUVAL.Face(2).Roof
            Case 13
                Return MyUVAL.Face(3).Roof
            Case 21
                Return MyUVAL.Face(1).Wall
            Case 22
                Return MyUVAL.Face(2).Wall
            Case 23
                Return MyUVAL.Face(3).Wall
            Case 31
                Return MyUVAL.Face(1).Floor
            Case 32
                Return MyUVAL.Face(2).Floor
            Case 33
                Return MyUVAL.Face(3).Floor
            ' Any key outside 11-33 reports the value and falls through to return Nothing. Callers
            ' in this class dereference the result at once, so they must pass only part and slot
            ' numbers 1 to 3.
            Case Else
                MsgBox("Cant be " & A1 * 10 + A2)
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Splits a two-digit slot code into its digits, with Place 1 giving the tens digit and Place 2
    ''' the units digit. It covers codes 11-13, 21-23, 31-33 and 41-43; for example, 42 with Place 2
    ''' returns 2. Any other code or Place returns 0, so callers can treat 0 as "not a known slot".
    ''' </summary>
    Public Function ConvertFromTwoDig(TwoDig As Integer, Place As Integer) As Integer
        If TwoDig = 11 And Place = 1 Then
            Return 1
        End If
        If TwoDig = 11 And Place = 2 Then
            Return 1
        End If

        If TwoDig = 12 And Place = 1 Then
            Return 1
        End If
        If TwoDig = 12 And Place = 2 Then
            Return 2
        End If

        If TwoDig = 13 And Place = 1 Then
            Return 1
        End If
        If TwoDig = 13 And Place = 2 Then
            Return 3
        End If

        If TwoDig = 21 And Place = 1 Then
            Return 2
        End If
        If TwoDig = 21 And Place = 2 Then
            Return 1
        End If

        If TwoDig = 22 And Place = 1 Then
            Return 2
        End If
        If TwoDig = 22 And Place = 2 Then
            Return 2
        End If

        If TwoDig = 23 And Place = 1 Then
            Return 2
        End If
        If TwoDig = 23 And Place = 2 Then
            Return 3
        End If

        If TwoDig = 31 And Place = 1 Then
            Return 3
        End If
        If TwoDig = 31 And Place = 2 Then
            Return 1
        End If

        If TwoDig = 32 And Place = 1 Then
            Return 3
        End If
        If TwoDig = 32 And Place = 2 Then
            Return 2
        End If

        If TwoDig = 33 And Place = 1 Then
            Return 3
        End If
        If TwoDig = 33 And Place = 2 Then
            Return 3
        End If


        If TwoDig = 41 And Place = 1 Then
            Return 4
        End If
        If TwoDig = 41 And Place = 2 Then
            Return 1
        End If

        If TwoDig = 42 And Place = 1 Then
            Return 4
        End If
        If TwoDig = 42 And Place = 2 Then
            Return 2
        End If

        If TwoDig = 43 And Place = 1 Then
            Return 4
        End If
        If TwoDig = 43 And Place = 2 Then
            Return 3
        End If
        Return 0

    End Function

    ''' <summary>
    ''' Central update for one part: Index is the new combo index, A1 the part (1-3) and A2 the slot
    ''' (1-3). After storing the mode, it recomputes the display of all three slots of the part, not
    ''' just the changed one, because a slot in mode 2 or 3 pairs with a sibling and can form a loop
    ''' with it.
    ''' </summary>
    Private Sub ComboBox_SelChanged(Index As Integer, A1 As Integer, A2 As Integer)
        Dim MySame1, MySame2 As Boolean
        Dim AllSame, Same_1_But_2, Same2_But_1 As Boolean


        Dim Obj As UValPartsClass = Get_Object(A1, A2)

        ' The calculation object belongs to the changed slot only, and its mode is recorded on the
        ' model before any display logic runs.
        Dim Uobj As CALC_UVAL_Class = Obj.CALC_UVAL
        Obj.UVALTYPE = Index

        ' Switching a slot to mode 1 seeds an empty calculation with four default layer rows. A
        ' calculation that already has rows keeps them unchanged.
        If Index = 1 Then
            If Uobj.NrOfRow = 0 Then
                Uobj.NrOfRow = 4
                ' ReDim to NrOfRow creates indices 0 to 4; rows are filled from 1, so index 0
                ' stays empty.
                ReDim Uobj.Row(Uobj.NrOfRow)
                Uobj.Row(1) = New CALC_UVALROW_Class("yttre övergångsmotstånd", True, 0.04, 0, 0)
                Uobj.Row(2) = New CALC_UVALROW_Class("panel", False, 0.1, 0.001, 25)
                Uobj.Row(3) = New CALC_UVALROW_Class("isolering", False, 0.1, 0.002, 300)
                Uobj.Row(4) = New CALC_UVALROW_Class("inre övergångsmotstånd", True, 0.13, 0, 0)
            End If

        End If

        ' All three slot objects of the same part are fetched because modes 2 and 3 link a slot to
        ' one of its siblings through FetchMe below.
        Dim Obj1 As UValPartsClass = Get_Object(A1, 1)
        Dim Obj2 As UValPartsClass = Get_Object(A1, 2)
        Dim Obj3 As UValPartsClass = Get_Object(A1, 3)


        Dim CV1, CV2, CV3 As Integer

        ' There is no Case Else, so for a part number outside 1 to 3 all three combo values stay
        ' 0. A combo with no selection reads -1, which matches no case in the per-slot Select
        ' blocks below, so that slot's controls are left as they were.
        Select Case A1
            Case 1
                CV1 = Tak_1_ComboBox.SelectedIndex
                CV2 = Tak_2_ComboBox.SelectedIndex
                CV3 = Tak_3_ComboBox.SelectedIndex
            Case 2
                CV1 = Vägg_1_ComboBox.SelectedIndex
                CV2 = Vägg_2_ComboBox.SelectedIndex
                CV3 = Vägg_3_ComboBox.SelectedIndex
            Case 3
                CV1 = Golv_1_ComboBox.SelectedIndex
                CV2 = Golv_2_ComboBox.SelectedIndex
                CV3 = Golv_3_ComboBox.SelectedIndex
        End Select

        ' Modes 2 and 3 pair each slot with a sibling: slot 1 with 2 or 3, slot 2 with 1 or 3, and
        ' slot 3 with 1 or 2, as the FetchMe calls show. AllSame (slots 1 and 2 pointing at each
        ' other), MySame1 (slots 1 and 3) and MySame2 (slots 2 and 3) each detect a two-slot loop.
        AllSame = (CV1 = 2) And (CV2 = 2)
        MySame1 = (CV1 = 3) And (CV3 = 2)
        MySame2 = (CV2 = 3) And (CV3 = 3)
        ' These two tests detect the three-slot loops. With CV1 = 2, CV2 = 3 and CV3 = 2 the chain
        ' is 1 to 2 to 3 to 1; with CV1 = 3, CV3 = 3 and CV2 = 2 it is 1 to 3 to 2 to 1.
        Same_1_But_2 = (CV1 = 2) And (CV2 = 3) And (CV3 = 2)
        Same2_But_1 = (CV1 = 3) And (CV3 = 3) And (CV2 = 2)
        ' The flag is cleared first, so it ends True only if one of this call's loop tests
        ' matched, never because of an earlier change.
        Act_Rundgång(A1) = False
        ' In a three-slot loop, every slot is marked "Rundgång" with a disabled text box and no
        ' calculation button, and no FetchMe runs.
        If (Same_1_But_2 = True) Or (Same2_But_1 = True) Then
            SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, False, "Rundgång", "0.0")
            SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, False, "Rundgång", "0.0")
            SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, False, "Rundgång", "0.0")
            Act_Rundgång(A1) = True

        Else
            ' The three blocks below each decide one slot, in order 1, 2 and 3. A slot that
            ' belongs to a detected two-slot loop is marked "Rundgång", along with its partner.
            ' Otherwise it is drawn according to its own combo index, so a slot outside the loop
            ' still gets its normal display.
            If (AllSame = True) Or (MySame1 = True) Then
                If AllSame Then
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, False, "Rundgång", "0.0")
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, False, "Rundgång", "0.0")
                End If
                If MySame1 Then
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, False, "Rundgång", "0.0")
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, False, "Rundgång", "0.0")
                End If
                Act_Rundgång(A1) = True
            Else
                ' Mode 0 shows the slot's own value in an editable box, and mode 1 shows it
                ' read-only next to the calculation button. Modes 2 and 3 call FetchMe with a
                ' sibling and then show this slot's value string read after that call, in a
                ' disabled box.
                Select Case CV1
                    Case 0
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, True, "SetValue", Obj1.GetValueString())
                    Case 1
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), True, True, "SetValue", Obj1.GetValueString)
                    Case 2
                        FetchMe(Obj1, Obj2)
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, False, Obj1.GetValueString(), "0.0")
                    Case 3
                        FetchMe(Obj1, Obj3)
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, False, Obj1.GetValueString(), "0.0")
                End Select
            End If

            ' A two-slot loop can match here as well as in the previous block, for example
            ' AllSame. In that case slots 1 and 2 are simply marked again with the same text.
            If (AllSame = True) Or (MySame2 = True) Then
                If AllSame Then
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, False, "Rundgång", "0.0")
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, False, "Rundgång", "0.0")
                End If

                If MySame2 Then
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, False, "Rundgång", "0.0")
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, False, "Rundgång", "0.0")
                End If
                Act_Rundgång(A1) = True
            Else
                Select Case CV2
                    Case 0
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, True, "SetValue", Obj2.GetValueString())
                    Case 1
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), True, True, "SetValue", Obj2.GetValueString)
                    Case 2
                        FetchMe(Obj2, Obj1)
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, False, Obj2.GetValueString(), "0.0")
                    Case 3
                        FetchMe(Obj2, Obj3)
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, False, Obj2.GetValueString(), "0.0")
                End Select
            End If

            ' Slot 3 takes part only in the MySame1 and MySame2 loops, so AllSame alone still lets
            ' slot 3 be drawn from its own combo index below.
            If (MySame1 = True) Or (MySame2 = True) Then
                If MySame1 Then
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 1), False, False, "Rundgång", "0.0")
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, False, "Rundgång", "0.0")
                End If
                If MySame2 Then
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 2), False, False, "Rundgång", "0.0")
                    SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, False, "Rundgång", "0.0")
                End If
                Act_Rundgång(A1) = True
            Else

                Select Case CV3
                    Case 0
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, True, "SetValue", Obj3.GetValueString())
                    Case 1
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), True, True, "SetValue", Obj3.GetValueString)
                    Case 2
                        FetchMe(Obj3, Obj1)
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, False, Obj3.GetValueString(), "0.0")
                    Case 3
                        FetchMe(Obj3, Obj2)
                        SetButtonAndTextbox(ConvertFromTwoDim(A1, 3), False, False, Obj3.GetValueString(), "0.0")
                End Select
            End If
        End If
        ' Runs after every combo change, whichever branch was taken.
        CheckIt()
    End Sub



    ''' <summary>
    ''' Puts wall slot Index (1-3) into the linked mode: the box is read-only and the calculation
    ''' button is hidden. Any "Rundgång" marker is replaced by the text that SetRundgång saved in
    ''' Act_Val.
    ''' </summary>
    Public Sub SetSameAs(Index As Integer)
        Act_Rundgång(Index) = False
        Text_TextBox(Index).Enabled = False
        If Text_TextBox(Index).Text = "Rundgång" Then
            Text_TextBox(Index).Text = Act_Val(Index)
        End If
        CalcMode_Button(Index).Visible = False
        Fault(Index) = False
    End Sub

    ''' <summary>
    ''' Marks wall slot Index as a loop and sets Fault. The current text is saved in Act_Val only if
    ''' it is not already the marker, so calling this twice does not overwrite the saved value with
    ''' "Rundgång".
    ''' </summary>
    Public Sub SetRundgång(Index As Integer)
        Act_Rundgång(Index) = True
        Text_TextBox(Index).Enabled = False

        If Text_TextBox(Index).Text <> "Rundgång" Then
            Act_Val(Index) = Text_TextBox(Index).Text
        End If

        Text_TextBox(Index).Text = "Rundgång"
        CalcMode_Button(Index).Visible = False
        Fault(Index) = True
    End Sub


    ''' <summary>
    ''' Own-value mode: this is the only one of the four helpers that enables the text box for
    ''' typing. It also restores any saved text hidden behind the marker.
    ''' </summary>
    Public Sub SetUniqValue(Index As Integer)
        Act_Rundgång(Index) = False

        Text_TextBox(Index).Enabled = True

        If Text_TextBox(Index).Text = "Rundgång" Then
            Text_TextBox(Index).Text = Act_Val(Index)
        End If

        CalcMode_Button(Index).Visible = False
        Fault(Index) = False
    End Sub


    ''' <summary>
    ''' Calculated mode shows the calculation button and keeps the box read-only. Like the other
    ''' non-loop helpers, it clears Fault and restores the saved text.
    ''' </summary>
    Public Sub SetCalcValue(Index As Integer)
        Act_Rundgång(Index) = False
        Text_TextBox(Index).Enabled = False
        If Text_TextBox(Index).Text = "Rundgång" Then
            Text_TextBox(Index).Text = Act_Val(Index)
        End If

        CalcMode_Button(Index).Visible = True
        Fault(Index) = False

    End Sub

    ''' <summary>
    ''' Returns the wall mode combo for slot 1 to 3, or Nothing for any other index.
    ''' </summary>
    Public Function SelMode_Combobox(Index As Integer) As ComboBox
        Select Case Index
            Case 1
                Return Vägg_1_ComboBox
            Case 2
                Return Vägg_2_ComboBox
            Case 3
                Return Vägg_3_ComboBox
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' As the class's default property, form(n) returns the wall calculation button for slot n. The
    ''' setter only repoints the field, and an index outside 1 to 3 is ignored on set and gives
    ''' Nothing on get.
    ''' </summary>
    Default Public Property CalcMode_Button(Index As Integer) As Button
        Get
            Select Case Index
                Case 1
                    Return Calc_Vagg_21_Button
                Case 2
                    Return Calc_Vagg_22_Button
                Case 3
                    Return Calc_Vagg_23_Button
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(value As Button)
            Select Case Index
                Case 1
                    Calc_Vagg_21_Button = value
                Case 2
                    Calc_Vagg_22_Button = value
                Case 3
                    Calc_Vagg_23_Button = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same 1-to-3 mapping as CalcMode_Button, here for the wall value text boxes that the Set...
    ''' mode helpers toggle.
    ''' </summary>
    Public Property Text_TextBox(Index As Integer) As TextBox
        Get
            Select Case Index
                Case 1
                    Return Vägg_1_TextBox
                Case 2
                    Return Vägg_2_TextBox
                Case 3
                    Return Vägg_3_TextBox
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(value As TextBox)
            Select Case Index
                Case 1
                    Vägg_1_TextBox = value
                Case 2
                    Vägg_2_TextBox = value
                Case 3
                    Vägg_3_TextBox = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Get_Roof_Layer_Name, Get_Roof_Thickness, Get_Roof_Lambda, Get_Roof_RValue, Get_Roof_IsR,
    ''' Get_Roof_Material, Get_Down_Button and Get_Up_Button all map layer row numbers 1 to 10 to
    ''' that row's control. Any other number returns Nothing, so loops over rows should stay within
    ''' 1 to 10.
    ''' </summary>
    Public Function Get_Roof_Layer_Name(I As Integer) As TextBox
        Select Case I
            Case 1
                Return Roof_Name_TextBox_1
            Case 2
                Return Roof_Name_TextBox_2
            Case 3
                Return Roof_Name_TextBox_3
            Case 4
                Return Roof_Name_TextBox_4
            Case 5
                Return Roof_Name_TextBox_5
            Case 6
                Return Roof_Name_TextBox_6
            Case 7
                Return Roof_Name_TextBox_7
            Case 8
                Return Roof_Name_TextBox_8
            Case 9
                Return Roof_Name_TextBox_9
            Case 10
                Return Roof_Name_TextBox_10
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function Get_Roof_Thickness(I As Integer) As TextBox
        Select Case I
            Case 1
                Return Roof_Thickness_TextBox_1
            Case 2
                Return Roof_Thickness_TextBox_2
            Case 3
                Return Roof_Thickness_TextBox_3
            Case 4
                Return Roof_Thickness_TextBox_4
            Case 5
                Return Roof_Thickness_TextBox_5
            Case 6
                Return Roof_Thickness_TextBox_6
            Case 7
                Return Roof_Thickness_TextBox_7
            Case 8
                Return Roof_Thickness_TextBox_8
            Case 9
                Return Roof_Thickness_TextBox_9
            Case 10
                Return Roof_Thickness_TextBox_10
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function Get_Roof_Lambda(I As Integer) As TextBox
        Select Case I
            Case 1
                Return Roof_Lambda_TextBox_1
            Case 2
                Return Roof_Lambda_TextBox_2
            Case 3
                Return Roof_Lambda_TextBox_3
            Case 4
                Return Roof_Lambda_TextBox_4
            Case 5
                Return Roof_Lambda_TextBox_5
            Case 6
                Return Roof_Lambda_TextBox_6
            Case 7
                Return Roof_Lambda_TextBox_7
            Case 8
                Return Roof_Lambda_TextBox_8
            Case 9
                Return Roof_Lambda_TextBox_9
            Case 10
                Return Roof_Lambda_TextBox_10
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function Get_Roof_RValue(I As Integer) As TextBox
        Select Case I
            Case 1
                Return Roof_Rvalue_TextBox_1
            Case 2
                Return Roof_Rvalue_TextBox_2
            Case 3
                Return Roof_Rvalue_TextBox_3
            Case 4
                Return Roof_Rvalue_TextBox_4
            Case 5
                Return Roof_Rvalue_TextBox_5
            Case 6
                Return Roof_Rvalue_TextBox_6
            Case 7
                Return Roof_Rvalue_TextBox_7
            Case 8
                Return Roof_Rvalue_TextBox_8
            Case 9
                Return Roof_Rvalue_TextBox_9
            Case 10
                Return Roof_Rvalue_TextBox_10
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function Get_Roof_IsR(I As Integer) As CheckBox
        Select Case I
            Case 1
                Return Roof_IsR_CheckBox_1
            Case 2
                Return Roof_IsR_CheckBox_2
            Case 3
                Return Roof_IsR_CheckBox_3
            Case 4
                Return Roof_IsR_CheckBox_4
            Case 5
                Return Roof_IsR_CheckBox_5
            Case 6
                Return Roof_IsR_CheckBox_6
            Case 7
                Return Roof_IsR_CheckBox_7
            Case 8
                Return Roof_IsR_CheckBox_8
            Case 9
                Return Roof_IsR_CheckBox_9
            Case 10
                Return Roof_IsR_CheckBox_10
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function Get_Roof_Material(I As Integer) As Button
        Select Case I
            Case 1
                Return GetMatirial_1_Button
            Case 2
                Return GetMatirial_2_Button
            Case 3
                Return GetMatirial_3_Button
            Case 4
                Return GetMatirial_4_Button
            Case 5
                Return GetMatirial_5_Button
            Case 6
                Return GetMatirial_6_Button
            Case 7
                Return GetMatirial_7_Button
            Case 8
                Return GetMatirial_8_Button
            Case 9
                Return GetMatirial_9_Button
            Case 10
                Return GetMatirial_10_Button
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Uses the same two-digit slot keys as SetButtonAndTextbox. Keys 41 to 43 have no calculation
    ''' button and return Nothing, like unknown keys, although Get_TextBox does return text boxes
    ''' for them.
    ''' </summary>
    Public Function Get_ModeButton(I As Integer) As Button
        Select Case I
            Case 11
                Return Calc_Vagg_11_Button
            Case 12
                Return Calc_Vagg_12_Button
            Case 13
                Return Calc_Vagg_13_Button
            Case 21
                Return Calc_Vagg_21_Button
            Case 22
                Return Calc_Vagg_22_Button
            Case 23
                Return Calc_Vagg_23_Button
            Case 31
                Return Calc_Vagg_31_Button
            Case 32
                Return Calc_Vagg_32_Button
            Case 33
                Return Calc_Vagg_33_Button
            Case 41
                Return Nothing
            Case 42
                Return Nothing
            Case 43
                Return Nothing
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the value text box for a two-digit slot key: 11-13 roof, 21-23 wall, 31-33 floor and
    ''' 41-43 the Fönster boxes. Any other key returns Nothing.
    ''' </summary>
    Public Function Get_TextBox(I As Integer) As TextBox
        Select Case I
            Case 11
                Return Tak_1_TextBox
            Case 12
                Return Tak_2_TextBox
            Case 13
                Return Tak_3_TextBox
            Case 21
                Return Vägg_1_TextBox
            Case 22
                Return Vägg_2_TextBox
            Case 23
                Return Vägg_3_TextBox
            Case 31
                Return Golv_1_TextBox
            Case 32
                Return Golv_2_TextBox
            Case 33
                Return Golv_3_TextBox
            Case 41
                Return Fönster_1_TextBox
            Case 42
                Return Fönster_2_TextBox
            Case 43
                Return Fönster_3_TextBox
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function Get_Down_Button(I As Integer) As Button
        Select Case I
            Case 1
                Return Down_Button_1
            Case 2
                Return Down_Button_2
            Case 3
                Return Down_Button_3
            Case 4
                Return Down_Button_4
            Case 5
                Return Down_Button_5
            Case 6
                Return Down_Button_6
            Case 7
                Return Down_Button_7
            Case 8
                Return Down_Button_8
            Case 9
                Return Down_Button_9
            Case 10
                Return Down_Button_10
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function Get_Up_Button(I As Integer) As Button
        Select Case I
            Case 1
                Return Up_Button_1
            Case 2
                Return Up_Button_2
            Case 3
                Return Up_Button_3
            Case 4
                Return Up_Button_4
            Case 5
                Return Up_Button_5
            Case 6
                Return Up_Button_6
            Case 7
                Return Up_Button_7
            Case 8
                Return Up_Button_8
            Case 9
                Return Up_Button_9
            Case 10
                Return Up_Button_10
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Lays out one slot given its two-digit key. With V True, the calculation button is shown and
    ''' the box is narrowed and disabled, and it always shows Valuetext while Infotext is ignored.
    ''' With V False, the button is hidden, the box is widened and enabled per ValueEnable, and it
    ''' shows Valuetext only when Infotext is "SetValue", otherwise Infotext itself. Keys outside
    ''' 11-33 change nothing.
    ''' </summary>
    Public Sub SetButtonAndTextbox(I As Integer, V As Boolean, Optional ValueEnable As Boolean = True, Optional Infotext As String = "SetValue", Optional Valuetext As String = "0.0")
        If V Then
            Select Case I
                Case 11
                    Calc_Vagg_11_Button.Visible = True
                    ' The narrowed box keeps its right edge: for roof slots 266 + 86 = 352 matches
                    ' 220 + 132 = 352 in the other layout, and the freed space on the left holds
                    ' the calculation button.
                    Tak_1_TextBox.Left = 266
                    Tak_1_TextBox.Width = 86
                    Tak_1_TextBox.Enabled = False
                    Tak_1_TextBox.Text = Valuetext
                Case 12
                    Calc_Vagg_12_Button.Visible = True
                    Tak_2_TextBox.Left = 266
                    Tak_2_TextBox.Width = 86
                    Tak_2_TextBox.Enabled = False
                    Tak_2_TextBox.Text = Valuetext
                Case 13
                    Calc_Vagg_13_Button.Visible = True
                    Tak_3_TextBox.Left = 266
                    Tak_3_TextBox.Width = 86
                    Tak_3_TextBox.Enabled = False
                    Tak_3_TextBox.Text = Valuetext
                Case 21
                    Calc_Vagg_21_Button.Visible = True
                    ' Wall slots keep their right edge at 343 in both layouts (257 + 86 and 208 +
                    ' 135), so the two branches must be edited together.
                    Vägg_1_TextBox.Left = 257
                    Vägg_1_TextBox.Width = 86
                    Vägg_1_TextBox.Enabled = False
                    Vägg_1_TextBox.Text = Valuetext
                Case 22
                    Calc_Vagg_22_Button.Visible = True
                    Vägg_2_TextBox.Left = 257
                    Vägg_2_TextBox.Width = 86
                    Vägg_2_TextBox.Enabled = False
                    Vägg_2_TextBox.Text = Valuetext
                Case 23
                    Calc_Vagg_23_Button.Visible = True
                    Vägg_3_TextBox.Left = 257
                    Vägg_3_TextBox.Width = 86
                    Vägg_3_TextBox.Enabled = False
                    Vägg_3_TextBox.Text = Valuetext
                Case 31
                    Calc_Vagg_31_Button.Visible = True
                    ' Floor slots keep their right edge at 345 in both layouts (259 + 86 and 209 +
                    ' 136).
                    Golv_1_TextBox.Left = 259
                    Golv_1_TextBox.Width = 86
                    Golv_1_TextBox.Enabled = False
                    Golv_1_TextBox.Text = Valuetext
                Case 32
                    Calc_Vagg_32_Button.Visible = True
                    Golv_2_TextBox.Left = 259
                    Golv_2_TextBox.Width = 86
                    Golv_2_TextBox.Enabled = False
                    Golv_2_TextBox.Text = Valuetext
                Case 33
                    Calc_Vagg_33_Button.Visible = True
                    Golv_3_TextBox.Left = 259
                    Golv_3_TextBox.Width = 86
                    Golv_3_TextBox.Enabled = False
                    Golv_3_TextBox.Text = Valuetext
            End Select
        Else
            Select Case I
                Case 11
                    Calc_Vagg_11_Button.Visible = False
                    Tak_1_TextBox.Left = 220
                    Tak_1_TextBox.Width = 132
                    Tak_1_TextBox.Enabled = ValueEnable
                    ' Passing any Infotext other than "SetValue", such as "Rundgång" or a value
                    ' string, makes that text the box content and discards Valuetext.
                    If Infotext = "SetValue" Then
                        Tak_1_TextBox.Text = Valuetext
                    Else
                        Tak_1_TextBox.Text = Infotext
                    End If
                Case 12
                    Calc_Vagg_12_Button.Visible = False
                    Tak_2_TextBox.Left = 220
                    Tak_2_TextBox.Width = 132
                    Tak_2_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Tak_2_TextBox.Text = Valuetext
                    Else
                        Tak_2_TextBox.Text = Infotext
                    End If
                Case 13
                    Calc_Vagg_13_Button.Visible = False
                    Tak_3_TextBox.Left = 220
                    Tak_3_TextBox.Width = 132
                    Tak_3_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Tak_3_TextBox.Text = Valuetext
                    Else
                        Tak_3_TextBox.Text = Infotext
                    End If
                Case 21
                    Calc_Vagg_21_Button.Visible = False
                    Vägg_1_TextBox.Left = 208
                    Vägg_1_TextBox.Width = 135
                    Vägg_1_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Vägg_1_TextBox.Text = Valuetext
                    Else
                        Vägg_1_TextBox.Text = Infotext
                    End If
                Case 22
                    Calc_Vagg_22_Button.Visible = False
                    Vägg_2_TextBox.Left = 208
                    Vägg_2_TextBox.Width = 135
                    Vägg_2_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Vägg_2_TextBox.Text = Valuetext
                    Else
                        Vägg_2_TextBox.Text = Infotext
                    End If
                Case 23
                    Calc_Vagg_23_Button.Visible = False
                    Vägg_3_TextBox.Left = 208
                    Vägg_3_TextBox.Width = 135
                    Vägg_3_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Vägg_3_TextBox.Text = Valuetext
                    Else
                        Vägg_3_TextBox.Text = Infotext
                    End If
                Case 31
                    Calc_Vagg_31_Button.Visible = False
                    Golv_1_TextBox.Left = 209
                    Golv_1_TextBox.Width = 136
                    Golv_1_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Golv_1_TextBox.Text = Valuetext
                    Else
                        Golv_1_TextBox.Text = Infotext
                    End If
                Case 32
                    Calc_Vagg_32_Button.Visible = False
                    Golv_2_TextBox.Left = 209
                    Golv_2_TextBox.Width = 136
                    Golv_2_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Golv_2_TextBox.Text = Valuetext
                    Else
                        Golv_2_TextBox.Text = Infotext
                    End If
                Case 33
                    Calc_Vagg_33_Button.Visible = False
                    Golv_3_TextBox.Left = 209
                    Golv_3_TextBox.Width = 136
                    Golv_3_TextBox.Enabled = ValueEnable
                    If Infotext = "SetValue" Then
                        Golv_3_TextBox.Text = Valuetext
                    Else
                        Golv_3_TextBox.Text = Infotext
                    End If
            End Select
        End If
    End Sub
End Class
