Partial Public Class FlowBalance_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the input box for one floor (Våning) and one facade (Fasad). The argument order is
    ''' floor first, then facade, but the field names put the facade first, as
    ''' TextBox{facade}_{floor}. GetTextBox(3, 12) therefore returns TextBoxC_3. Any value outside
    ''' the grid returns Nothing, so a caller must check the result before reading or writing Text.
    ''' </summary>
    Public Function GetTextBox(Våning As Integer, Fasad As Integer) As TextBox
        ' The facade is tested before the floor, so a bad facade never reaches a floor check. Only
        ' facades 1–15 with floors 1–11 find a box, which makes 165 reachable text boxes. Each
        ' pair matches exactly one inner Case, so no two arguments return the same field.
        Select Case Fasad
            ' Facade 0 returns Nothing without a message box, and the floor is never looked at.
            ' GetTextBox(99, 0) is silent, while GetTextBox(99, 1) shows a message. Every other
            ' out-of-range value shows one, so only 0 can be passed without the user seeing
            ' anything.
            Case 0
                Return Nothing
            ' Trace for GetTextBox(11, 1): the outer Case 1 matches, then the inner Case 11
            ' matches, and TextBox1_11 is returned. That is the highest floor this block accepts.
            Case 1
                ' The inner Select maps the floor to the suffix after the underscore. The outer
                ' Case value fixes the part before it. Each facade block repeats this mapping, so
                ' a change to the floor range has to be made in all 15 blocks.
                Select Case Våning
                    Case 1
                        ' The lookup hands back the field as it currently stands. If the field has
                        ' not been assigned, the result is Nothing even though the arguments are
                        ' in range.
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
                    ' Floors outside 1–11 land here, including 0 and negative values. MsgBox is
                    ' modal, so the caller is held until the user dismisses it, and then still
                    ' receives Nothing. A loop that asks for floors 1–12 on all 15 facades pops up
                    ' 15 messages, one for each facade at floor 12.
                    Case Else
                        ' This message begins with "Error10", while the other facade blocks begin
                        ' with "Error in geting Textbox!" and then the facade number. The text
                        ' alone therefore shows which block rejected the floor. The result of
                        ' MsgBox is discarded, so the user's click has no effect on what is
                        ' returned.
                        MsgBox("Error10 in geting Textbox! 1 Våning=" & Våning & " Fasad=" & Fasad)
                        ' A caller gets Nothing both for a floor out of range and for a field not
                        ' yet assigned. It cannot tell the two apart from the return value, only
                        ' from whether a message appeared.
                        Return Nothing
                End Select
            ' Each Case value appears once, so the order of the facade blocks does not affect
            ' which box is found. A new facade needs its own Case placed before Case Else, or Case
            ' Else catches it first.
            Case 2
                Select Case Våning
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
                    Case Else
                        ' The facade number is written twice in the message: as the fixed digit
                        ' after the exclamation mark and as the Fasad value at the end. For
                        ' facades 1–15 the two always agree.
                        MsgBox("Error in geting Textbox! 2 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 3
                Select Case Våning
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
                    Case Else
                        ' The & operator turns both integers into text. GetTextBox(0, 3) therefore
                        ' shows "Error in geting Textbox! 3 Våning=0 Fasad=3" and returns Nothing.
                        MsgBox("Error in geting Textbox! 3 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 4
                Select Case Våning
                    Case 1
                        Return TextBox4_1
                    Case 2
                        Return TextBox4_2
                    Case 3
                        Return TextBox4_3
                    Case 4
                        Return TextBox4_4
                    Case 5
                        Return TextBox4_5
                    Case 6
                        Return TextBox4_6
                    Case 7
                        Return TextBox4_7
                    Case 8
                        Return TextBox4_8
                    Case 9
                        Return TextBox4_9
                    Case 10
                        Return TextBox4_10
                    Case 11
                        Return TextBox4_11
                    Case Else
                        ' The fixed digit 4 in this message also appears in the Case Else message
                        ' for unknown facades. Read the Fasad value at the end to tell them apart.
                        ' GetTextBox(12, 4) ends with "Fasad=4", while GetTextBox(1, 16) ends with
                        ' "Fasad=16".
                        MsgBox("Error in geting Textbox! 4 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 5
                Select Case Våning
                    Case 1
                        Return TextBox5_1
                    Case 2
                        Return TextBox5_2
                    Case 3
                        Return TextBox5_3
                    Case 4
                        Return TextBox5_4
                    Case 5
                        Return TextBox5_5
                    Case 6
                        Return TextBox5_6
                    Case 7
                        Return TextBox5_7
                    Case 8
                        Return TextBox5_8
                    Case 9
                        Return TextBox5_9
                    Case 10
                        Return TextBox5_10
                    Case 11
                        Return TextBox5_11
                    Case Else
                        MsgBox("Error in geting Textbox! 5 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 6
                Select Case Våning
                    Case 1
                        Return TextBox6_1
                    Case 2
                        Return TextBox6_2
                    Case 3
                        Return TextBox6_3
                    Case 4
                        Return TextBox6_4
                    Case 5
                        Return TextBox6_5
                    Case 6
                        Return TextBox6_6
                    Case 7
                        Return TextBox6_7
                    Case 8
                        Return TextBox6_8
                    Case 9
                        Return TextBox6_9
                    Case 10
                        Return TextBox6_10
                    Case 11
                        Return TextBox6_11
                    Case Else
                        MsgBox("Error in geting Textbox! 6 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 7
                Select Case Våning
                    Case 1
                        Return TextBox7_1
                    Case 2
                        Return TextBox7_2
                    Case 3
                        Return TextBox7_3
                    Case 4
                        Return TextBox7_4
                    Case 5
                        Return TextBox7_5
                    Case 6
                        Return TextBox7_6
                    Case 7
                        Return TextBox7_7
                    Case 8
                        Return TextBox7_8
                    Case 9
                        Return TextBox7_9
                    Case 10
                        Return TextBox7_10
                    Case 11
                        Return TextBox7_11
                    Case Else
                        MsgBox("Error in geting Textbox! 7 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 8
                Select Case Våning
                    Case 1
                        Return TextBox8_1
                    Case 2
                        Return TextBox8_2
                    Case 3
                        Return TextBox8_3
                    Case 4
                        Return TextBox8_4
                    Case 5
                        Return TextBox8_5
                    Case 6
                        Return TextBox8_6
                    Case 7
                        Return TextBox8_7
                    Case 8
                        Return TextBox8_8
                    Case 9
                        Return TextBox8_9
                    Case 10
                        Return TextBox8_10
                    Case 11
                        Return TextBox8_11
                    Case Else
                        MsgBox("Error in geting Textbox! 8 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            ' Facade 9 is the last block whose field names use a decimal digit. From Case 10
            ' onward the facade part of the name changes to a letter, while the inner floor
            ' mapping stays the same.
            Case 9
                Select Case Våning
                    Case 1
                        Return TextBox9_1
                    Case 2
                        Return TextBox9_2
                    Case 3
                        Return TextBox9_3
                    Case 4
                        Return TextBox9_4
                    Case 5
                        Return TextBox9_5
                    Case 6
                        Return TextBox9_6
                    Case 7
                        Return TextBox9_7
                    Case 8
                        Return TextBox9_8
                    Case 9
                        Return TextBox9_9
                    Case 10
                        Return TextBox9_10
                    Case 11
                        Return TextBox9_11
                    Case Else
                        MsgBox("Error in geting Textbox! 9 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            ' Facades 10–15 map to the fields lettered A–F, used as single hexadecimal digits: 10
            ' is A, 12 is C, 15 is F. A facade above 15 would need a new letter in the field names
            ' as well as a new Case.
            Case 10
                Select Case Våning
                    Case 1
                        Return TextBoxA_1
                    Case 2
                        Return TextBoxA_2
                    Case 3
                        Return TextBoxA_3
                    Case 4
                        Return TextBoxA_4
                    Case 5
                        Return TextBoxA_5
                    Case 6
                        Return TextBoxA_6
                    Case 7
                        Return TextBoxA_7
                    Case 8
                        Return TextBoxA_8
                    Case 9
                        Return TextBoxA_9
                    Case 10
                        ' The floor part of the name stays decimal even in the lettered blocks.
                        ' GetTextBox(10, 10) returns TextBoxA_10: A for facade 10, then _10 for
                        ' floor 10.
                        Return TextBoxA_10
                    Case 11
                        Return TextBoxA_11
                    Case Else
                        MsgBox("Error in geting Textbox! 10 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 11
                Select Case Våning
                    Case 1
                        Return TextBoxB_1
                    Case 2
                        Return TextBoxB_2
                    Case 3
                        Return TextBoxB_3
                    Case 4
                        Return TextBoxB_4
                    Case 5
                        Return TextBoxB_5
                    Case 6
                        Return TextBoxB_6
                    Case 7
                        Return TextBoxB_7
                    Case 8
                        Return TextBoxB_8
                    Case 9
                        Return TextBoxB_9
                    Case 10
                        Return TextBoxB_10
                    Case 11
                        Return TextBoxB_11
                    Case Else
                        MsgBox("Error in geting Textbox! 11 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 12
                Select Case Våning
                    Case 1
                        Return TextBoxC_1
                    Case 2
                        Return TextBoxC_2
                    Case 3
                        Return TextBoxC_3
                    Case 4
                        Return TextBoxC_4
                    Case 5
                        Return TextBoxC_5
                    Case 6
                        Return TextBoxC_6
                    Case 7
                        Return TextBoxC_7
                    Case 8
                        Return TextBoxC_8
                    Case 9
                        Return TextBoxC_9
                    Case 10
                        Return TextBoxC_10
                    Case 11
                        Return TextBoxC_11
                    Case Else
                        ' The message carries the decimal facade number, not the letter in the
                        ' field name. A failure for facade 12 shows "12" even though the boxes in
                        ' this block are named TextBoxC_.
                        MsgBox("Error in geting Textbox! 12 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 13
                Select Case Våning
                    Case 1
                        Return TextBoxD_1
                    Case 2
                        Return TextBoxD_2
                    Case 3
                        Return TextBoxD_3
                    Case 4
                        Return TextBoxD_4
                    Case 5
                        Return TextBoxD_5
                    Case 6
                        Return TextBoxD_6
                    Case 7
                        Return TextBoxD_7
                    Case 8
                        Return TextBoxD_8
                    Case 9
                        Return TextBoxD_9
                    Case 10
                        Return TextBoxD_10
                    Case 11
                        Return TextBoxD_11
                    Case Else
                        MsgBox("Error in geting Textbox! 13 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            Case 14
                Select Case Våning
                    Case 1
                        Return TextBoxE_1
                    Case 2
                        Return TextBoxE_2
                    Case 3
                        Return TextBoxE_3
                    Case 4
                        Return TextBoxE_4
                    Case 5
                        Return TextBoxE_5
                    Case 6
                        Return TextBoxE_6
                    Case 7
                        Return TextBoxE_7
                    Case 8
                        Return TextBoxE_8
                    Case 9
                        Return TextBoxE_9
                    Case 10
                        Return TextBoxE_10
                    Case 11
                        Return TextBoxE_11
                    Case Else
                        MsgBox("Error in geting Textbox! 14 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            ' Facade 15 is the highest value the outer Select accepts. GetTextBox(11, 15) returns
            ' TextBoxF_11, the last box in the grid.
            Case 15
                Select Case Våning
                    Case 1
                        ' GetTextBox(1, 15) returns the box whose TextChanged handler is declared
                        ' below. Setting Text through this result raises that event, just as
                        ' typing into the box does.
                        Return TextBoxF_1
                    Case 2
                        Return TextBoxF_2
                    Case 3
                        Return TextBoxF_3
                    Case 4
                        Return TextBoxF_4
                    Case 5
                        Return TextBoxF_5
                    Case 6
                        Return TextBoxF_6
                    Case 7
                        Return TextBoxF_7
                    Case 8
                        Return TextBoxF_8
                    Case 9
                        Return TextBoxF_9
                    Case 10
                        Return TextBoxF_10
                    Case 11
                        Return TextBoxF_11
                    Case Else
                        MsgBox("Error in geting Textbox! 15 Våning=" & Våning & " Fasad=" & Fasad)
                        Return Nothing
                End Select
            ' Negative facades and facades above 15 land here. The floor is not checked on this
            ' path and only appears in the message text. GetTextBox(1, 16) shows a message even
            ' though floor 1 exists.
            Case Else
                ' The floor is ignored here, so even a valid floor such as 1 with facade 16 ends
                ' on this path. The digit 4 in this text is fixed and does not follow Fasad.
                MsgBox("Error in geting Textbox! 4 Våning=" & Våning & " Fasad=" & Fasad)
                ' Like every other rejected argument, an unknown facade yields Nothing only after
                ' the modal message is closed. The caller cannot go on until the user dismisses
                ' it.
                Return Nothing
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The handler is bound through the WithEvents field, so it follows whatever TextBox is
    ''' assigned to TextBoxF_1. TextChanged also fires when code sets Text, not only when the user
    ''' types.
    ''' </summary>
    Private Sub TextBoxF_1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxF_1.TextChanged

    End Sub
End Class
