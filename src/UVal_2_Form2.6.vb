' Holds the U-value dialog: twelve text boxes give roof, wall, floor and window values for faces 1
' to 3, each checked as it is typed and written into MyUVAL, and a table of up to ten roof layers
' that the user can reorder and save to or load from a tagged text file. The Ready flag is lowered
' while code rewrites controls, so the text-change handlers that test it ignore those writes.
' CheckIt turns label colours into the OK button's enabled state. OK reads every box again, copies
' MyUVAL into ALT(1).UVAL and starts the recalculation. Save and load both work on Obj.CALC_UVAL
' rather than on the form's controls. Two small classes at the end preallocate arrays of
' calculation units and rows.
Imports System.IO

Partial Public Class UVal_2_Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Layer checkboxes 4 to 10 all call DistrubAll without testing Ready and pass it nothing, so
    ''' DistrubAll has to read whatever it needs from the form itself.
    ''' </summary>
    Private Sub Roof_IsR_CheckBox_4_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_4.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Roof_IsR_CheckBox_5_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_5.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Roof_IsR_CheckBox_6_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_6.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Roof_IsR_CheckBox_7_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_7.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Roof_IsR_CheckBox_8_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_8.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Roof_IsR_CheckBox_9_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_9.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Roof_IsR_CheckBox_10_CheckedChanged(sender As Object, e As EventArgs) Handles Roof_IsR_CheckBox_10.CheckedChanged
        DistrubAll()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Points and commas are removed and Val reads the rest; the result is the length of the whole
    ''' number. "0,35" gives "035", then 35, so 2. The leading zero is not counted, and a minus sign
    ''' is.
    ''' </summary>
    Function GetNrOfDigits(Text As String) As Integer
        Dim OKADU_Text As String
        Dim LKADU_Text As String
        Dim que As String
        Dim NrOfDig As Long
        que = Text.Replace(".", "") 'Tar bort decimalerna
        OKADU_Text = que
        que = OKADU_Text.Replace(",", "")
        LKADU_Text = que
        ' Val stops at the first character it can't read, so trailing text is dropped: "1,5 W"
        ' becomes "15 W", then 15, so 2. Empty text reads as 0, so its count is 1, not 0.
        NrOfDig = CLng(Val(LKADU_Text))
        que = CStr(NrOfDig)
        GetNrOfDigits = que.Length
    End Function

    ''' <summary>
    ''' Stores the box's number and digit count in O.CALC_UVAL. UVALTYPE comes from the combo's
    ''' SelectedIndex, which is -1 when nothing is picked, or is 0 when no combo is passed.
    ''' </summary>
    Sub SetValueOfTextBox(O As UValPartsClass, TB As TextBox, Optional CB As ComboBox = Nothing)
        O.CALC_UVAL.U_Value = NumVal(TB.Text)
        ' This count drops leading zeros through GetNrOfDigits, while SetValueFromTextFrame counts
        ' the stripped text as typed. "0,35" gives 2 here and 3 there, and whichever of the two
        ' ran last decides U_Value_NrOfDig.
        O.CALC_UVAL.U_Value_NrOfDig = GetNrOfDigits(TB.Text)
        If CB Is Nothing Then
            O.UVALTYPE = 0
        Else
            O.UVALTYPE = CB.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Rereads all twelve boxes whatever Ready and the labels say, overwriting what the text-change
    ''' handlers stored. Windows pass no combo, so their UVALTYPE is always reset to 0.
    ''' </summary>
    Public Sub ReadForm()
        SetValueOfTextBox(MyUVAL.Face(1).Roof, Tak_1_TextBox, Tak_1_ComboBox)
        SetValueOfTextBox(MyUVAL.Face(2).Roof, Tak_2_TextBox, Tak_2_ComboBox)
        SetValueOfTextBox(MyUVAL.Face(3).Roof, Tak_3_TextBox, Tak_3_ComboBox)

        SetValueOfTextBox(MyUVAL.Face(1).Wall, Vägg_1_TextBox, Vägg_1_ComboBox)
        SetValueOfTextBox(MyUVAL.Face(2).Wall, Vägg_2_TextBox, Vägg_2_ComboBox)
        SetValueOfTextBox(MyUVAL.Face(3).Wall, Vägg_3_TextBox, Vägg_3_ComboBox)

        SetValueOfTextBox(MyUVAL.Face(1).Floor, Golv_1_TextBox, Golv_1_ComboBox)
        SetValueOfTextBox(MyUVAL.Face(2).Floor, Golv_2_TextBox, Golv_2_ComboBox)
        SetValueOfTextBox(MyUVAL.Face(3).Floor, Golv_3_TextBox, Golv_3_ComboBox)

        SetValueOfTextBox(MyUVAL.Face(1).Window, Fönster_1_TextBox)
        SetValueOfTextBox(MyUVAL.Face(2).Window, Fönster_2_TextBox)
        SetValueOfTextBox(MyUVAL.Face(3).Window, Fönster_3_TextBox)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' ReadForm has to run before CopyOf so that the copy holds the latest text. The date is
        ' then set on ALT(1).UVAL, and CalcAll and UpdateExternForms work on the updated data
        ' before the form closes.
        ReadForm()

        ALT(1).UVAL.CopyOf(MyUVAL)
        ALT(1).UVAL.OkDate = Now
        ALT(1).CalcAll()
        UpdateExternForms()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The file has one "&lt;Tag&gt;value&lt;/&gt;" per line: LName, NrOfRow, then for each row a
    ''' Row marker followed by its fields, then EndOfRow, Sum_R and U_Value, and last an EOF line
    ''' with a timestamp. With two rows the file reads NrOfRow 2, Row 1 and its fields, Row 2 and
    ''' its fields, then EndOfRow. The loader relies on the "&lt;/&gt;" ending and on each Row
    ''' marker coming before that row's fields.
    ''' </summary>
    Private Sub SaveConstr_Button_Click(sender As Object, e As EventArgs) Handles SaveConstr_Button.Click
        Dim mySaveDlg As New SaveFileDialog()
        Dim allText As String

        ' DoEvents lets the busy picture paint before the modal dialog blocks the message loop. It
        ' is hidden again at the end whether or not a file was saved.
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()

        mySaveDlg.Title = "Open File Dialog"
        mySaveDlg.InitialDirectory = ALT(1).FileName
        mySaveDlg.Filter = "E-KUB uvärdes fil (*.ukub)|*.ukub|Alla filer (*.*)|*.*"
        mySaveDlg.FilterIndex = 1
        mySaveDlg.RestoreDirectory = True

        allText = ""

        If mySaveDlg.ShowDialog() = DialogResult.OK Then
            ALT(1).UVAL.FileName = mySaveDlg.FileName

            ' The name is taken from the form's text box, not from Obj.CALC_UVAL.Name. On load it
            ' goes into Obj.CALC_UVAL.Name and from there back into the text box.
            allText += "<" + "LName" + ">" + NameOfSheild_TextBox.Text + "</>" + vbCrLf

            allText += "<" + "NrOfRow" + ">" + CStr(Obj.CALC_UVAL.NrOfRow) + "</>" + vbCrLf
            Dim idx As Integer
            Dim LOOP_ACT_ALL As Boolean
            Dim Dex_Lambda As Double

            For idx = 1 To Obj.CALC_UVAL.NrOfRow
                allText += "<" + "Row" + ">" + CStr(idx) + "</>" + vbCrLf
                Dex_Lambda = 0
                LOOP_ACT_ALL = Obj.CALC_UVAL.Row(idx).IsResistance
                ' CStr of a Boolean writes "True" or "False", and the loader tests for exactly
                ' "True".
                allText += "<" + "IsResistance" + ">" + CStr(Obj.CALC_UVAL.Row(idx).IsResistance) + "</>" + vbCrLf
                allText += "<" + "Name" + ">" + Obj.CALC_UVAL.Row(idx).Name + "</>" + vbCrLf
                ' CStr formats numbers with the current culture's decimal separator, so the file
                ' follows the machine's settings and is read back through NumVal.
                allText += "<" + "Thickness" + ">" + CStr(Obj.CALC_UVAL.Row(idx).Thickness) + "</>" + vbCrLf
                allText += "<" + "Lambda" + ">" + CStr(Obj.CALC_UVAL.Row(idx).Lambda) + "</>" + vbCrLf
                allText += "<" + "Resistance" + ">" + CStr(Obj.CALC_UVAL.Row(idx).Resistance) + "</>" + vbCrLf
                allText += "<" + "Std_nr" + ">" + CStr(Obj.CALC_UVAL.Row(idx).Std_nr) + "</>" + vbCrLf
                allText += "<" + "Godness" + ">" + CStr(Obj.CALC_UVAL.Row(idx).Godness) + "</>" + vbCrLf
            Next

            allText += "<" + "EndOfRow" + ">" + "</>" + vbCrLf
            allText += "<" + "Sum_R" + ">" + CStr(Obj.CALC_UVAL.Sum_R) + "</>" + vbCrLf
            allText += "<" + "U_Value" + ">" + CStr(Obj.CALC_UVAL.U_Value) + "</>" + vbCrLf

            Dim MyStream As StreamWriter

            Try
                Try
                    ' An existing file is deleted if overwriting is allowed or if ALT(1).FileName
                    ' is not the standard data file. Note that the test uses ALT(1).FileName, not
                    ' the name chosen in the dialog. If deleting or renaming throws,
                    ' CreateNewVersionOfFile supplies another name and the save goes on.
                    If File.Exists(mySaveDlg.FileName) Then
                        If StandardDataFilNamn_WriteOverIfPossible Or (ALT(1).FileName <> StandardDataFilNamn) Then
                            File.Delete(mySaveDlg.FileName)
                        Else
                            ' Inte tillåtet att skriva över: skapa namn med versionsnummer
                            mySaveDlg.FileName = getNewName(mySaveDlg.FileName)
                        End If
                    End If
                Catch ex As Exception
                    mySaveDlg.FileName = CreateNewVersionOfFile(mySaveDlg.FileName)
                End Try

                ' If the chosen name still exists after that step, the text is appended. One file
                ' can then hold several saves, each ending with its own EOF line.
                If Not File.Exists(mySaveDlg.FileName) Then
                    MyStream = File.CreateText(mySaveDlg.FileName)
                    MyStream.WriteLine(allText)
                Else
                    MyStream = File.AppendText(mySaveDlg.FileName)
                    MyStream.WriteLine(allText)
                End If

                ' A failure to create, write or close the file is caught by the outer Try and
                ' shown in a message. The caught error does not stop the busy picture from being
                ' hidden below.
                MyStream.WriteLine("EOF" + " -- " + CStr(DateTime.Now))
                MyStream.Close()
            Catch ex As Exception
                MsgBox("Error in SaveFile. " + vbCrLf + ex.ToString())
            End Try

        End If
        mySaveDlg.Dispose()
        PictureBox_Auction.Visible = False
        My.Application.DoEvents()
    End Sub

    Private Sub LoadConstr_Button_Click(sender As Object, e As EventArgs) Handles LoadConstr_Button.Click
        PictureBox_Auction.Visible = True
        My.Application.DoEvents()

        Dim myLadDlg As New OpenFileDialog()
        myLadDlg.Title = "Open File Dialog"
        myLadDlg.InitialDirectory = ALT(1).FileName
        myLadDlg.Filter = "E-KUB uvärdes fil (*.ukub)|*.ukub|Alla filer (*.*)|*.*"
        myLadDlg.FilterIndex = 1
        myLadDlg.RestoreDirectory = True

        If myLadDlg.ShowDialog() = DialogResult.OK Then
            If File.Exists(myLadDlg.FileName) Then
                Try
                    Dim allText As String

                    If Not File.Exists(myLadDlg.FileName) Then
                        MsgBox("Kan inte hitta filen!")
                    Else
                        Using MyStream As New StreamReader(myLadDlg.FileName)
                            allText = MyStream.ReadToEnd()
                            MyStream.Close()
                            ' Removing every line break joins the tagged pieces into one string,
                            ' so the parse depends on the "</>" endings and not on lines.
                            allText = Replace(allText, vbCrLf, "")
                        End Using
                        Dim words() As String
                        Dim word As String
                        Dim s() As String
                        Dim NewText As String
                        ' "</>" becomes "¤" so that a single-character Split can be used. A value
                        ' that itself contains "¤" would be cut in two.
                        NewText = allText.Replace("</>", "¤")

                        s = NewText.Split("¤"c)
                        Dim num_words As Integer
                        num_words = s.Count
                        Dim idx As Integer

                        Dim Namn As String
                        Dim Value As String
                        Dim Row As Integer
                        For idx = 0 To num_words
                            word = s(idx)
                            Try
                                ' A piece containing ".." is passed over without being read.
                                If (InStr(word, "..") = 0) Then

                                    ' Each piece looks like "<Tag>value". Dropping "<" and
                                    ' splitting on ">" gives the tag in words(0) and the value in
                                    ' words(1). A value containing ">" keeps only the part before
                                    ' it.
                                    word = Replace(word, "<", "")
                                    words = word.Split(">"c)
                                    Namn = words(0)
                                    If words.Count > 1 Then
                                        Value = words(1)
                                    Else
                                        ' A piece without ">" ends the whole parse by jumping past
                                        ' the loop. The trailing "EOF -- timestamp" piece is such
                                        ' a piece, because its line break was removed.
                                        GoTo Done
                                    End If
                                    Select Case Namn
                                        Case "LName"
                                            Obj.CALC_UVAL.Name = Value
                                        Case "NrOfRow"
                                            ' Row fields are written to whichever index the latest
                                            ' Row tag set. Before any Row tag that index is 0, so
                                            ' the tag order of the file matters.
                                            Obj.CALC_UVAL.NrOfRow = CInt(Val(Value))
                                        Case "Row"
                                            Row = CInt(Val(Value))
                                        Case "IsResistance"
                                            ' Only the exact text "True" sets the flag; any other
                                            ' value clears it.
                                            Obj.CALC_UVAL.Row(Row).IsResistance = Value = "True"
                                        Case "Name"
                                            Obj.CALC_UVAL.Row(Row).Name = Value
                                        Case "Resistance"
                                            Obj.CALC_UVAL.Row(Row).Resistance = NumVal(Value)
                                        Case "Thickness"
                                            Obj.CALC_UVAL.Row(Row).Thickness = NumVal(Value)
                                        Case "Lambda"
                                            Obj.CALC_UVAL.Row(Row).Lambda = NumVal(Value)
                                        Case "Std_nr"
                                            Obj.CALC_UVAL.Row(Row).Std_nr = NumVal(Value)
                                        Case "Godness"
                                            Obj.CALC_UVAL.Row(Row).Godness = NumVal(Value)
                                        Case "EndOfRow"
                                        Case "Sum_R"
                                            Obj.CALC_UVAL.Sum_R = NumVal(Value)
                                        Case "U_Value"
                                            Obj.CALC_UVAL.U_Value = NumVal(Value)
                                        Case Else
                                            ' An unknown tag only shows a message, and a piece
                                            ' that throws is caught per piece, so the loop moves
                                            ' on to the next piece either way.
                                            MsgBox("Hittar inte " + vbCrLf + s(idx) + vbCrLf + " i class ModuleMain:207!")
                                    End Select
                                Else
                                End If
                            Catch ex As Exception
                                MsgBox("Error i class ModuleMain:227!" + vbCrLf + ex.ToString())
                            End Try
                        Next

                    End If
Done:
                Catch ex As Exception
                    MsgBox("Error writing to log file. " + vbCrLf + ex.ToString())
                End Try
            Else
                If ALT(1).FileName = "" Then
                    MsgBox("File are not selected!")
                Else
                    MsgBox("File " + ALT(1).FileName + " do not exist!")
                End If
            End If
        End If
        myLadDlg.Dispose()

        ' This runs even when the dialog was cancelled, rewriting the layer controls from the
        ' current Obj.CALC_UVAL. Ready is False meanwhile, so handlers that test it ignore these
        ' writes. The checkbox handlers above don't test it.
        Ready = False
        NameOfSheild_TextBox.Text = Obj.CALC_UVAL.Name
        Dim idx1 As Integer
        ' Only rows 1 to NrOfRow are refreshed; controls for higher rows keep what they showed
        ' before.
        For idx1 = 1 To Obj.CALC_UVAL.NrOfRow
            Get_Roof_Layer_Name(idx1).Text = Obj.CALC_UVAL.Row(idx1).Name
            Get_Roof_Thickness(idx1).Text = CStr(Obj.CALC_UVAL.Row(idx1).Thickness)
            Get_Roof_Lambda(idx1).Text = CStr(Obj.CALC_UVAL.Row(idx1).Lambda)
            Get_Roof_RValue(idx1).Text = CStr(Obj.CALC_UVAL.Row(idx1).Resistance)
            Get_Roof_IsR(idx1).Checked = Obj.CALC_UVAL.Row(idx1).IsResistance
        Next
        Roof_SummaR_TextBox.Text = CStr(Obj.CALC_UVAL.Sum_R)
        Roof_Uvalue_TextBox.Text = CStr(Obj.CALC_UVAL.U_Value)
        Ready = True
        ' The layer count is set after Ready is back to True, so any handler of this combo that
        ' tests Ready will act on the loaded count.
        Roof_NrLayer_ComboBox.SelectedIndex = Obj.CALC_UVAL.NrOfRow
        PictureBox_Auction.Visible = False
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Builds the error state from the twelve label colours, which SetValueFromTextFrame sets, and
    ''' from Act_Rundgång for 1 to 3. Each failed check overwrites the label text, so the last one
    ''' in this order wins. With errors in Tak_2 and Golv_1 the floor message is shown, and any
    ''' Act_Rundgång error replaces both.
    ''' </summary>
    Sub CheckIt()
        Dim nrOK As Boolean
        nrOK = True
        If (Tak_1_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i tak"
        End If
        If (Tak_2_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i tak"
        End If
        If (Tak_3_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i tak"
        End If

        If (Vägg_1_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i vägg"
        End If
        If (Vägg_2_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i vägg"
        End If
        If (Vägg_3_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i vägg"
        End If

        If (Golv_1_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i golv"
        End If
        If (Golv_2_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i golv"
        End If
        If (Golv_3_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i golv"
        End If

        If (Fönster_1_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i fönster"
        End If
        If (Fönster_2_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i fönster"
        End If
        If (Fönster_3_Label.ForeColor = Color.DarkRed) Then
            nrOK = False
            Feliindata_Label.Text = "Fel i indata i fönster"
        End If

        If Act_Rundgång(1) Then
            nrOK = False
            Feliindata_Label.Text = "Fel, Rundgång i tak"
        End If
        If Act_Rundgång(2) Then
            nrOK = False
            Feliindata_Label.Text = "Fel, Rundgång i vägg"
        End If
        If Act_Rundgång(3) Then
            nrOK = False
            Feliindata_Label.Text = "Fel, Rundgång i golv"
        End If

        ' OK is enabled only when no check failed, and the error label is shown only when one did.
        OK_Button.Enabled = nrOK
        Feliindata_Label.Visible = Not nrOK
        Feliindata_Label.BringToFront()
    End Sub

    ''' <summary>
    ''' DVal decides the range and NumVal gives the stored value. Below 0 or above 1,000,000 the
    ''' label turns DarkRed and ValueClass is left as it was. Otherwise the unit text is restored
    ''' and the value stored. CheckIt is called after the colour is set in each branch because it
    ''' reads that colour.
    ''' </summary>
    Sub SetValueFromTextFrame(ByRef ValueClass As CALC_UVAL_Class, Text As String, SortLabel As Label)
        Dim OKADU_Text As String
        Dim LKADU_Text As String
        Dim que As String

        Dim U_Value As Double
        U_Value = DVal(Text)
        If (U_Value < 0) Then
            SortLabel.Text = "Felvärde"
            SortLabel.ForeColor = Color.DarkRed
            CheckIt()
        ElseIf (U_Value > 1000000) Then
            SortLabel.Text = "Felvärde"
            SortLabel.ForeColor = Color.DarkRed
            CheckIt()
        Else
            SortLabel.Text = "[W/m² °C]"
            SortLabel.ForeColor = Color.Black
            CheckIt()
            ValueClass.U_Value = NumVal(Text)

            que = Text.Replace(".", "")
            OKADU_Text = que
            que = OKADU_Text.Replace(",", "")
            LKADU_Text = que

            ' The length counts every character left after removing dots and commas, leading zeros
            ' included: "0,35" becomes "035", so 3.
            ValueClass.U_Value_NrOfDig = LKADU_Text.Length

        End If
    End Sub


    ''' <summary>
    ''' The handler names don't match their controls. The Handles clause links box n of each group
    ''' to Face(n), and nothing runs while Ready is False.
    ''' </summary>
    Private Sub Vägg_11_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Tak_1_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(1).Roof.CALC_UVAL, Tak_1_TextBox.Text, Tak_1_Label)
    End Sub

    Private Sub Vägg_12_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Tak_2_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(2).Roof.CALC_UVAL, Tak_2_TextBox.Text, Tak_2_Label)
    End Sub

    Private Sub Vägg_13_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Tak_3_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(3).Roof.CALC_UVAL, Tak_3_TextBox.Text, Tak_3_Label)
    End Sub

    Private Sub Vägg_21_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Vägg_1_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(1).Wall.CALC_UVAL, Vägg_1_TextBox.Text, Vägg_1_Label)
    End Sub

    Private Sub Vägg_22_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Vägg_2_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(2).Wall.CALC_UVAL, Vägg_2_TextBox.Text, Vägg_2_Label)
    End Sub

    Private Sub Vägg_23_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Vägg_3_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(3).Wall.CALC_UVAL, Vägg_3_TextBox.Text, Vägg_3_Label)
    End Sub

    Private Sub Vägg_31_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Golv_1_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(1).Floor.CALC_UVAL, Golv_1_TextBox.Text, Golv_1_Label)
    End Sub

    Private Sub Vägg_32_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Golv_2_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(2).Floor.CALC_UVAL, Golv_2_TextBox.Text, Golv_2_Label)
    End Sub

    Private Sub Vägg_33_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Golv_3_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(3).Floor.CALC_UVAL, Golv_3_TextBox.Text, Golv_3_Label)
    End Sub

    Private Sub Vägg_41_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fönster_1_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(1).Window.CALC_UVAL, Fönster_1_TextBox.Text, Fönster_1_Label)
    End Sub

    Private Sub Vägg_42_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fönster_2_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(2).Window.CALC_UVAL, Fönster_2_TextBox.Text, Fönster_2_Label)
    End Sub

    Private Sub Vägg_43_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Fönster_3_TextBox.TextChanged
        If Ready Then SetValueFromTextFrame(MyUVAL.Face(3).Window.CALC_UVAL, Fönster_3_TextBox.Text, Fönster_3_Label)
    End Sub

    ''' <summary>
    ''' Swaps name, thickness, lambda, R-value and check state of two layer rows, on screen only.
    ''' Ready is False during the swap so handlers that test it skip the half-swapped rows.
    ''' DistrubAll then runs once on the final order.
    ''' </summary>
    Sub SwitchUvalCalc(Nr1 As Integer, Nr2 As Integer)
        Dim Name As String
        Dim Thickness As String
        Dim Lambda As String
        Dim RValue As String
        Dim IsR As Boolean

        Ready = False
        Name = Get_Roof_Layer_Name(Nr2).Text
        Get_Roof_Layer_Name(Nr2).Text = Get_Roof_Layer_Name(Nr1).Text
        Get_Roof_Layer_Name(Nr1).Text = Name
        Thickness = Get_Roof_Thickness(Nr2).Text
        Get_Roof_Thickness(Nr2).Text = Get_Roof_Thickness(Nr1).Text
        Get_Roof_Thickness(Nr1).Text = Thickness
        Lambda = Get_Roof_Lambda(Nr2).Text
        Get_Roof_Lambda(Nr2).Text = Get_Roof_Lambda(Nr1).Text
        Get_Roof_Lambda(Nr1).Text = Lambda
        RValue = Get_Roof_RValue(Nr2).Text
        Get_Roof_RValue(Nr2).Text = Get_Roof_RValue(Nr1).Text
        Get_Roof_RValue(Nr1).Text = RValue
        IsR = Get_Roof_IsR(Nr2).Checked
        Get_Roof_IsR(Nr2).Checked = Get_Roof_IsR(Nr1).Checked
        Get_Roof_IsR(Nr1).Checked = IsR
        Ready = True

        DistrubAll()
    End Sub


    ''' <summary>
    ''' Down_Button_n swaps row n with n+1, and Up_Button_n swaps row n with n-1, so layers move one
    ''' step at a time within rows 1 to 10.
    ''' </summary>
    Private Sub Down_Button_1_Click(sender As Object, e As EventArgs) Handles Down_Button_1.Click
        SwitchUvalCalc(1, 2)
    End Sub

    Private Sub Down_Button_2_Click(sender As Object, e As EventArgs) Handles Down_Button_2.Click
        SwitchUvalCalc(2, 3)
    End Sub

    Private Sub Down_Button_3_Click(sender As Object, e As EventArgs) Handles Down_Button_3.Click
        SwitchUvalCalc(3, 4)
    End Sub

    Private Sub Down_Button_4_Click(sender As Object, e As EventArgs) Handles Down_Button_4.Click
        SwitchUvalCalc(4, 5)
    End Sub

    Private Sub Down_Button_5_Click(sender As Object, e As EventArgs) Handles Down_Button_5.Click
        SwitchUvalCalc(5, 6)
    End Sub

    Private Sub Down_Button_6_Click(sender As Object, e As EventArgs) Handles Down_Button_6.Click
        SwitchUvalCalc(6, 7)
    End Sub

    Private Sub Down_Button_7_Click(sender As Object, e As EventArgs) Handles Down_Button_7.Click
        SwitchUvalCalc(7, 8)
    End Sub

    Private Sub Down_Button_8_Click(sender As Object, e As EventArgs) Handles Down_Button_8.Click
        SwitchUvalCalc(8, 9)
    End Sub

    Private Sub Down_Button_9_Click(sender As Object, e As EventArgs) Handles Down_Button_9.Click
        SwitchUvalCalc(9, 10)
    End Sub

    Private Sub Down_Button_10_Click(sender As Object, e As EventArgs) Handles Down_Button_10.Click

    End Sub


    Private Sub Up_Button_1_Click(sender As Object, e As EventArgs) Handles Up_Button_1.Click

    End Sub

    Private Sub Up_Button_2_Click(sender As Object, e As EventArgs) Handles Up_Button_2.Click
        SwitchUvalCalc(2, 1)
    End Sub

    Private Sub Up_Button_3_Click(sender As Object, e As EventArgs) Handles Up_Button_3.Click
        SwitchUvalCalc(3, 2)
    End Sub

    Private Sub Up_Button_4_Click(sender As Object, e As EventArgs) Handles Up_Button_4.Click
        SwitchUvalCalc(4, 3)
    End Sub

    Private Sub Up_Button_5_Click(sender As Object, e As EventArgs) Handles Up_Button_5.Click
        SwitchUvalCalc(5, 4)
    End Sub

    Private Sub Up_Button_6_Click(sender As Object, e As EventArgs) Handles Up_Button_6.Click
        SwitchUvalCalc(6, 5)
    End Sub

    Private Sub Up_Button_7_Click(sender As Object, e As EventArgs) Handles Up_Button_7.Click
        SwitchUvalCalc(7, 6)
    End Sub

    Private Sub Up_Button_8_Click(sender As Object, e As EventArgs) Handles Up_Button_8.Click
        SwitchUvalCalc(8, 7)
    End Sub

    Private Sub Up_Button_9_Click(sender As Object, e As EventArgs) Handles Up_Button_9.Click
        SwitchUvalCalc(9, 8)
    End Sub

    Private Sub Up_Button_10_Click(sender As Object, e As EventArgs) Handles Up_Button_10.Click
        SwitchUvalCalc(10, 9)
    End Sub

    Private Sub Roof_Name_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Roof_Name_TextBox_1.TextChanged

    End Sub
End Class

''' <summary>
''' Calcs has slots 0 to 99. The constructor fills only 0 to ActCalcs, so with ActCalcs at 50 there
''' are 51 units and slots 51 to 99 stay Nothing. NrOfCalcs is left at 0.
''' </summary>
Public Class CalcUval_Class
    Public NrOfCalcs As Integer
    Public ActCalcs As Integer
    Public Calcs(99) As CalcUnitUval_Class

    Public Sub New()
        Dim idx As Integer
        ActCalcs = 50
        For idx = 0 To ActCalcs
            Calcs(idx) = New CalcUnitUval_Class()
        Next
    End Sub

End Class
''' <summary>
''' CalcsUnitRow has slots 0 to 99, but only 0 to NrOfRows are filled: with NrOfRows at 4 that is
''' five rows, the rest stay Nothing. Mother is not set by this constructor.
''' </summary>
Public Class CalcUnitUval_Class
    Public Mother As CalcUval_Class
    Public NrOfRows As Integer
    Public CalcsUnitRow(99) As CalcUnitRow_Class

    Public Sub New()
        Dim idx As Integer
        NrOfRows = 4
        For idx = 0 To NrOfRows
            ' Each row gets this unit and its own index, and its default name carries that index,
            ' so row 2 is named "Material 2".
            CalcsUnitRow(idx) = New CalcUnitRow_Class(Me, idx, "Material " + CStr(idx), False, 0, 0.01, 200.0)
        Next
    End Sub
End Class
