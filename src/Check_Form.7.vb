' Maps numeric positions to the form's fixed designer controls and keeps a selected year value in
' step with a combo box. GetTextBox takes a row index 0 to 3 and a month 1 to 24 and returns one
' grid text box. GetLabel and GetSortLabel map a month 1 to 24 to a heading label or a sort label,
' and three small getters map a year slot 1 to 3 to its labels and text box. Out-of-range input
' always yields Nothing: the grid and month getters first show a message box, while the year
' getters return silently. ShowYearData and WriteSort change groups of these controls in one call,
' and the combo box handler sets År from the selection and calls Draw once Ready is True.
Partial Public Class Check_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets Visible to the same value on Parameter_år_Label and on the presentation labels, value
    ''' text boxes and sort labels for year slots 1, 2 and 3, all resolved through the year getters.
    ''' Only slots 1 to 3 are passed, so none of those getters returns Nothing here and no null
    ''' reference can occur.
    ''' </summary>
    Public Sub ShowYearData(Value As Boolean)
        Parameter_år_Label.Visible = Value
        GetTextBox_YearPres(1).Visible = Value
        GetTextBox_YearPres(2).Visible = Value
        GetTextBox_YearPres(3).Visible = Value
        GetTextBox_YearSort(1).Visible = Value
        GetTextBox_YearValue(1).Visible = Value
        GetTextBox_YearValue(2).Visible = Value
        GetTextBox_YearValue(3).Visible = Value
        GetTextBox_YearSort(1).Visible = Value
        GetTextBox_YearSort(2).Visible = Value
        GetTextBox_YearSort(3).Visible = Value
    End Sub
    ''' <summary>
    ''' Maps year slot 1, 2 or 3 to Pres_1_Label, Pres_2_Label or Pres_3_Label. Any other slot,
    ''' including 0, returns Nothing with no message, so a caller such as
    ''' GetTextBox_YearPres(4).Visible = True would raise a NullReferenceException.
    ''' </summary>
    Public Function GetTextBox_YearPres(index As Integer) As Label

        Select Case index
            Case 1
                Return Pres_1_Label
            Case 2
                Return Pres_2_Label
            Case 3
                Return Pres_3_Label
            Case Else
                Return Nothing
        End Select

    End Function
    ''' <summary>
    ''' Same slot rule as the other year getters, but returns the editable TextBox_år_1 to
    ''' TextBox_år_3. A slot outside 1 to 3 silently gives Nothing, so callers that loop over slots
    ''' must stay within 1 to 3.
    ''' </summary>
    Public Function GetTextBox_YearValue(index As Integer) As TextBox

        Select Case index
            Case 1
                Return TextBox_år_1
            Case 2
                Return TextBox_år_2
            Case 3
                Return TextBox_år_3
            Case Else
                Return Nothing
        End Select

    End Function
    ''' <summary>
    ''' Maps year slot 1 to 3 to SortLabel_år_1 to SortLabel_år_3. These labels are separate from
    ''' the month sort labels that GetSortLabel and WriteSort use, and any other slot returns
    ''' Nothing without a message.
    ''' </summary>
    Public Function GetTextBox_YearSort(index As Integer) As Label

        Select Case index
            Case 1
                Return SortLabel_år_1
            Case 2
                Return SortLabel_år_2
            Case 3
                Return SortLabel_år_3
            Case Else
                Return Nothing
        End Select

    End Function
    ''' <summary>
    ''' Looks up the text box in two steps, first the row index 0 to 3 and then the month 1 to 24,
    ''' giving 96 valid pairs. The arguments are month first, but the control name puts the row
    ''' first: GetTextBox(5, 2) returns TextBox2_5. Any pair outside those ranges shows a message
    ''' box and returns Nothing, so callers must handle Nothing after the user closes the message.
    ''' </summary>
    Public Function GetTextBox(Month As Integer, index As Integer) As TextBox
        Select Case index
            Case 0
                Select Case Month
                    Case 1
                        Return TextBox0_1
                    Case 2
                        Return TextBox0_2
                    Case 3
                        Return TextBox0_3
                    Case 4
                        Return TextBox0_4
                    Case 5
                        Return TextBox0_5
                    Case 6
                        Return TextBox0_6
                    Case 7
                        Return TextBox0_7
                    Case 8
                        Return TextBox0_8
                    Case 9
                        Return TextBox0_9
                    Case 10
                        Return TextBox0_10
                    Case 11
                        Return TextBox0_11
                    Case 12
                        Return TextBox0_12
                    Case 13
                        Return TextBox0_13
                    Case 14
                        Return TextBox0_14
                    Case 15
                        Return TextBox0_15
                    Case 16
                        Return TextBox0_16
                    Case 17
                        Return TextBox0_17
                    Case 18
                        Return TextBox0_18
                    Case 19
                        Return TextBox0_19
                    Case 20
                        Return TextBox0_20
                    Case 21
                        Return TextBox0_21
                    Case 22
                        Return TextBox0_22
                    Case 23
                        Return TextBox0_23
                    Case 24
                        Return TextBox0_24
                    Case Else
                        ' Rows 0 and 1 show the same message text, with tag 1. Rows 2 and 3 use
                        ' tags 2 and 3, and a bad row uses tag 4, so a row 0 failure and a row 1
                        ' failure look the same on screen.
                        MsgBox("Error10 in geting Textbox! 1 Month=" & Month & " Index=" & index)
                        Return Nothing
                End Select

            Case 1
                Select Case Month
                    Case 1
                        Return TextBox1_1
                    Case 2
                        Return TextBox1_2
                    Case 3
                        Return TextBox1_3
                    Case 4
                        Return TextBox1_4
                    Case 5
                        Return TextBox1_5
                    Case 6
                        Return TextBox1_6
                    Case 7
                        Return TextBox1_7
                    Case 8
                        Return TextBox1_8
                    Case 9
                        Return TextBox1_9
                    Case 10
                        Return TextBox1_10
                    Case 11
                        Return TextBox1_11
                    Case 12
                        Return TextBox1_12
                    Case 13
                        Return TextBox1_13
                    Case 14
                        Return TextBox1_14
                    Case 15
                        Return TextBox1_15
                    Case 16
                        Return TextBox1_16
                    Case 17
                        Return TextBox1_17
                    Case 18
                        Return TextBox1_18
                    Case 19
                        Return TextBox1_19
                    Case 20
                        Return TextBox1_20
                    Case 21
                        Return TextBox1_21
                    Case 22
                        Return TextBox1_22
                    Case 23
                        Return TextBox1_23
                    Case 24
                        Return TextBox1_24
                    Case Else
                        MsgBox("Error10 in geting Textbox! 1 Month=" & Month & " Index=" & index)
                        Return Nothing
                End Select

            Case 2
                Select Case Month
                    Case 1
                        Return TextBox2_1
                    Case 2
                        Return TextBox2_2
                    Case 3
                        Return TextBox2_3
                    Case 4
                        Return TextBox2_4
                    Case 5
                        Return TextBox2_5
                    Case 6
                        Return TextBox2_6
                    Case 7
                        Return TextBox2_7
                    Case 8
                        Return TextBox2_8
                    Case 9
                        Return TextBox2_9
                    Case 10
                        Return TextBox2_10
                    Case 11
                        Return TextBox2_11
                    Case 12
                        Return TextBox2_12
                    Case 13
                        Return TextBox2_13
                    Case 14
                        Return TextBox2_14
                    Case 15
                        Return TextBox2_15
                    Case 16
                        Return TextBox2_16
                    Case 17
                        Return TextBox2_17
                    Case 18
                        Return TextBox2_18
                    Case 19
                        Return TextBox2_19
                    Case 20
                        Return TextBox2_20
                    Case 21
                        Return TextBox2_21
                    Case 22
                        Return TextBox2_22
                    Case 23
                        Return TextBox2_23
                    Case 24
                        Return TextBox2_24
                    Case Else
                        MsgBox("Error in geting Textbox! 2 Month=" & Month & " Index=" & index)
                        Return Nothing
                End Select

            Case 3
                Select Case Month
                    Case 1
                        Return TextBox3_1
                    Case 2
                        Return TextBox3_2
                    Case 3
                        Return TextBox3_3
                    Case 4
                        Return TextBox3_4
                    Case 5
                        Return TextBox3_5
                    Case 6
                        Return TextBox3_6
                    Case 7
                        Return TextBox3_7
                    Case 8
                        Return TextBox3_8
                    Case 9
                        Return TextBox3_9
                    Case 10
                        Return TextBox3_10
                    Case 11
                        Return TextBox3_11
                    Case 12
                        Return TextBox3_12
                    Case 13
                        Return TextBox3_13
                    Case 14
                        Return TextBox3_14
                    Case 15
                        Return TextBox3_15
                    Case 16
                        Return TextBox3_16
                    Case 17
                        Return TextBox3_17
                    Case 18
                        Return TextBox3_18
                    Case 19
                        Return TextBox3_19
                    Case 20
                        Return TextBox3_20
                    Case 21
                        Return TextBox3_21
                    Case 22
                        Return TextBox3_22
                    Case 23
                        Return TextBox3_23
                    Case 24
                        Return TextBox3_24
                    Case Else
                        MsgBox("Error in geting Textbox! 3 Month=" & Month & " Index=" & index)
                        Return Nothing
                End Select

            ' The row is tested before the month, so GetTextBox(30, 5) reaches this branch and
            ' never checks the month. The message still prints both values.
            Case Else
                MsgBox("Error in geting Textbox! 4 Month=" & Month & " Index=" & index)
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Maps month 1 to 24 to Month_Label_01 to Month_Label_24, whose names use two-digit numbers,
    ''' so GetLabel(7) returns Month_Label_07. Any other value, including 0, shows a message box and
    ''' returns Nothing.
    ''' </summary>
    Public Function GetLabel(Months As Integer) As Label
        Select Case Months
            Case 1
                Return Month_Label_01
            Case 2
                Return Month_Label_02
            Case 3
                Return Month_Label_03
            Case 4
                Return Month_Label_04
            Case 5
                Return Month_Label_05
            Case 6
                Return Month_Label_06
            Case 7
                Return Month_Label_07
            Case 8
                Return Month_Label_08
            Case 9
                Return Month_Label_09
            Case 10
                Return Month_Label_10
            Case 11
                Return Month_Label_11
            Case 12
                Return Month_Label_12
            Case 13
                Return Month_Label_13
            Case 14
                Return Month_Label_14
            Case 15
                Return Month_Label_15
            Case 16
                Return Month_Label_16
            Case 17
                Return Month_Label_17
            Case 18
                Return Month_Label_18
            Case 19
                Return Month_Label_19
            Case 20
                Return Month_Label_20
            Case 21
                Return Month_Label_21
            Case 22
                Return Month_Label_22
            Case 23
                Return Month_Label_23
            Case 24
                Return Month_Label_24

            Case Else
                MsgBox("Error in geting label! Mån=" & Months)
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Uses the same 1 to 24 range as GetLabel but returns SortLabel_1 to SortLabel_24, whose names
    ''' have no leading zero. The failure message is word for word the same as GetLabel's, so the
    ''' box alone does not tell which getter was called with the bad value.
    ''' </summary>
    Public Function GetSortLabel(Months As Integer) As Label
        Select Case Months
            Case 1
                Return SortLabel_1
            Case 2
                Return SortLabel_2
            Case 3
                Return SortLabel_3
            Case 4
                Return SortLabel_4
            Case 5
                Return SortLabel_5
            Case 6
                Return SortLabel_6
            Case 7
                Return SortLabel_7
            Case 8
                Return SortLabel_8
            Case 9
                Return SortLabel_9
            Case 10
                Return SortLabel_10
            Case 11
                Return SortLabel_11
            Case 12
                Return SortLabel_12
            Case 13
                Return SortLabel_13
            Case 14
                Return SortLabel_14
            Case 15
                Return SortLabel_15
            Case 16
                Return SortLabel_16
            Case 17
                Return SortLabel_17
            Case 18
                Return SortLabel_18
            Case 19
                Return SortLabel_19
            Case 20
                Return SortLabel_20
            Case 21
                Return SortLabel_21
            Case 22
                Return SortLabel_22
            Case 23
                Return SortLabel_23
            Case 24
                Return SortLabel_24

            Case Else
                MsgBox("Error in geting label! Mån=" & Months)
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Writes one string into sort labels 1 to 12 directly, without going through GetSortLabel.
    ''' Labels 13 to 24 keep whatever text they already had, so WriteSort("x") followed by
    ''' GetSortLabel(13).Text does not return "x" unless that label was set elsewhere.
    ''' </summary>
    Public Sub WriteSort(Sort As String)
        SortLabel_1.Text = Sort
        SortLabel_2.Text = Sort
        SortLabel_3.Text = Sort
        SortLabel_4.Text = Sort
        SortLabel_5.Text = Sort
        SortLabel_6.Text = Sort
        SortLabel_7.Text = Sort
        SortLabel_8.Text = Sort
        SortLabel_9.Text = Sort
        SortLabel_10.Text = Sort
        SortLabel_11.Text = Sort
        SortLabel_12.Text = Sort

    End Sub


    ''' <summary>
    ''' Turns the zero-based combo box position into the one-based År: picking the third item gives
    ''' SelectedIndex 2, so År = 3. If the selection is cleared, SelectedIndex becomes -1 and År
    ''' becomes 0. År is updated on every change, whether or not a redraw follows.
    ''' </summary>
    Private Sub Show_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Show_Year_ComboBox.SelectedIndexChanged
        År = Show_Year_ComboBox.SelectedIndex + 1
        ' Draw runs only when Ready is True. A selection change before that point still updates
        ' År, so the next Draw call sees the current year even though no redraw happened at the
        ' time of the change.
        If Ready = True Then Draw()
    End Sub

End Class
