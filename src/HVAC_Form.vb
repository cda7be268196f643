''' <summary>
''' Edits the HVAC settings of ALT(1) in a dialog: three groups of twelve text boxes, a "same
''' temperature" check box per group, and three fan fields. Get_TB1, Get_TB2 and Get_TB3 map an
''' index from 1 to 12 onto a group's text boxes so the event handlers can loop over them. While a
''' group's check box is ticked, the handlers copy box 1 into boxes 2 to 12 and lock them. OK writes
''' the check boxes and fan values back to ALT(1).HVAC and stamps OkDate. Save and Load move the
''' same fields through a separate HVAC_Class instance built from ALT(1), without touching
''' ALT(1).HVAC.
''' </summary>
Public Class HVAC_Form
    ''' <summary>
    ''' Index 0 and any value outside 1 to 12 yield Nothing, so callers must stay in 1 to 12; the
    ''' handlers below use only 1 to 12.
    ''' </summary>
    Public Function Get_TB1(Index As Integer) As TextBox
        Select Case Index
            Case 0
                Return Nothing
            Case 1
                Return Fas1_TextBox_1
            Case 2
                Return Fas1_TextBox_2
            Case 3
                Return Fas1_TextBox_3
            Case 4
                Return Fas1_TextBox_4
            Case 5
                Return Fas1_TextBox_5
            Case 6
                Return Fas1_TextBox_6
            Case 7
                Return Fas1_TextBox_7
            Case 8
                Return Fas1_TextBox_8
            Case 9
                Return Fas1_TextBox_9
            Case 10
                Return Fas1_TextBox_10
            Case 11
                Return Fas1_TextBox_11
            Case 12
                Return Fas1_TextBox_12
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Same mapping as Get_TB1, for the second group of boxes.
    ''' </summary>
    Public Function Get_TB2(Index As Integer) As TextBox
        Select Case Index
            Case 0
                Return Nothing
            Case 1
                Return Fas2_TextBox_1
            Case 2
                Return Fas2_TextBox_2
            Case 3
                Return Fas2_TextBox_3
            Case 4
                Return Fas2_TextBox_4
            Case 5
                Return Fas2_TextBox_5
            Case 6
                Return Fas2_TextBox_6
            Case 7
                Return Fas2_TextBox_7
            Case 8
                Return Fas2_TextBox_8
            Case 9
                Return Fas2_TextBox_9
            Case 10
                Return Fas2_TextBox_10
            Case 11
                Return Fas2_TextBox_11
            Case 12
                Return Fas2_TextBox_12
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Same mapping as Get_TB1, for the third group of boxes.
    ''' </summary>
    Public Function Get_TB3(Index As Integer) As TextBox
        Select Case Index
            Case 0
                Return Nothing
            Case 1
                Return Fas3_TextBox_1
            Case 2
                Return Fas3_TextBox_2
            Case 3
                Return Fas3_TextBox_3
            Case 4
                Return Fas3_TextBox_4
            Case 5
                Return Fas3_TextBox_5
            Case 6
                Return Fas3_TextBox_6
            Case 7
                Return Fas3_TextBox_7
            Case 8
                Return Fas3_TextBox_8
            Case 9
                Return Fas3_TextBox_9
            Case 10
                Return Fas3_TextBox_10
            Case 11
                Return Fas3_TextBox_11
            Case 12
                Return Fas3_TextBox_12
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Ticking the box copies box 1's text into boxes 2 to 12 and disables them, shown beige and
    ''' borderless. Unticking restores border, white background and input, but the copied text stays
    ''' in the boxes.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_1_CheckedChanged(sender As Object, e As EventArgs) Handles Sammatemp_CheckBox_1.CheckedChanged
        For ii As Integer = 2 To 12
            If Sammatemp_CheckBox_1.Checked Then
                Get_TB1(ii).Text = Get_TB1(1).Text
                Get_TB1(ii).BorderStyle = BorderStyle.None
                Get_TB1(ii).BackColor = Color.Beige
                Get_TB1(ii).Enabled = False
            Else
                Get_TB1(ii).BorderStyle = BorderStyle.Fixed3D
                Get_TB1(ii).BackColor = Color.White
                Get_TB1(ii).Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same behaviour as the first group's handler, applied to the second group.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_2_CheckedChanged(sender As Object, e As EventArgs) Handles Sammatemp_CheckBox_2.CheckedChanged
        For ii As Integer = 2 To 12
            If Sammatemp_CheckBox_2.Checked Then
                Get_TB2(ii).Text = Get_TB2(1).Text
                Get_TB2(ii).BorderStyle = BorderStyle.None
                Get_TB2(ii).BackColor = Color.Beige
                Get_TB2(ii).Enabled = False
            Else
                Get_TB2(ii).BorderStyle = BorderStyle.Fixed3D
                Get_TB2(ii).BackColor = Color.White
                Get_TB2(ii).Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same behaviour as the first group's handler, applied to the third group.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_3_CheckedChanged(sender As Object, e As EventArgs) Handles Sammatemp_CheckBox_3.CheckedChanged
        For ii As Integer = 2 To 12
            If Sammatemp_CheckBox_3.Checked Then
                Get_TB3(ii).Text = Get_TB3(1).Text
                Get_TB3(ii).BorderStyle = BorderStyle.None
                Get_TB3(ii).BackColor = Color.Beige
                Get_TB3(ii).Enabled = False
            Else
                Get_TB3(ii).BorderStyle = BorderStyle.Fixed3D
                Get_TB3(ii).BackColor = Color.White
                Get_TB3(ii).Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps boxes 2 to 12 equal to box 1 on every edit while the group is ticked; together with
    ''' the CheckedChanged handler this holds the copies in step.
    ''' </summary>
    Private Sub Fas1_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Fas1_TextBox_1.TextChanged
        If Sammatemp_CheckBox_1.Checked Then
            For ii As Integer = 2 To 12
                Get_TB1(ii).Text = Get_TB1(1).Text
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the first group's sync for the second group.
    ''' </summary>
    Private Sub Fas2_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Fas2_TextBox_1.TextChanged
        If Sammatemp_CheckBox_2.Checked Then
            For ii As Integer = 2 To 12
                Get_TB2(ii).Text = Get_TB2(1).Text
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the first group's sync for the third group.
    ''' </summary>
    Private Sub Fas3_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Fas3_TextBox_1.TextChanged
        If Sammatemp_CheckBox_3.Checked Then
            For ii As Integer = 2 To 12
                Get_TB3(ii).Text = Get_TB3(1).Text
            Next
        End If
    End Sub
    ''' <summary>
    ''' Fills the form from ALT(1).HVAC when it exists; otherwise the controls keep their designer
    ''' defaults.
    ''' </summary>
    Private Sub HVAC_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 1 To 3

            For ii As Integer = 1 To 12
            Next
            If ALT(1).HVAC IsNot Nothing Then
                ' Setting Checked to True here raises the CheckedChanged handlers, so the matching
                ' boxes 2 to 12 are copied from box 1 and locked as the form opens.
                Sammatemp_CheckBox_1.Checked = ALT(1).HVAC.SameIndoorTemp(1)
                Sammatemp_CheckBox_2.Checked = ALT(1).HVAC.SameIndoorTemp(2)
                Sammatemp_CheckBox_3.Checked = ALT(1).HVAC.SameIndoorTemp(3)
            End If
        Next
        If ALT(1).HVAC IsNot Nothing Then
            ' The stored fan values are assigned to Text through Visual Basic's implicit
            ' conversion to string.
            TextBox_Fan_1.Text = ALT(1).HVAC.Fan(1)
            TextBox_Fan_2.Text = ALT(1).HVAC.Fan(2)
            TextBox_Fan_3.Text = ALT(1).HVAC.Fan(3)
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits the dialog: only the three check boxes and three fan values are written back here,
    ''' then the form closes.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' When MultiBackup is set, BackUpThis runs before any field of ALT(1).HVAC is overwritten.
        If MultiBackup Then BackUpThis("HVAC")
        For i As Integer = 1 To 3
            For ii As Integer = 1 To 12
            Next
        Next
        ALT(1).HVAC.SameIndoorTemp(1) = Sammatemp_CheckBox_1.Checked
        ALT(1).HVAC.SameIndoorTemp(2) = Sammatemp_CheckBox_2.Checked
        ALT(1).HVAC.SameIndoorTemp(3) = Sammatemp_CheckBox_3.Checked
        ' DVal converts each fan text before it is stored in Fan.
        ALT(1).HVAC.Fan(1) = DVal(TextBox_Fan_1.Text)
        ALT(1).HVAC.Fan(2) = DVal(TextBox_Fan_2.Text)
        ALT(1).HVAC.Fan(3) = DVal(TextBox_Fan_3.Text)

        ' OkDate records when the settings were last accepted.
        ALT(1).HVAC.OkDate = Now()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a fresh HVAC_Class from ALT(1), fills it from the current controls and hands it to
    ''' SaveMyBlock; ALT(1).HVAC itself is left as it was.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ' Save HVAC to file
        Dim SharedHVAC As New HVAC_Class(ALT(1))

        For i As Integer = 1 To 3
            For ii As Integer = 1 To 12
            Next
        Next
        SharedHVAC.SameIndoorTemp(1) = Sammatemp_CheckBox_1.Checked
        SharedHVAC.SameIndoorTemp(2) = Sammatemp_CheckBox_2.Checked
        SharedHVAC.SameIndoorTemp(3) = Sammatemp_CheckBox_3.Checked
        SharedHVAC.Fan(1) = DVal(TextBox_Fan_1.Text)
        SharedHVAC.Fan(2) = DVal(TextBox_Fan_2.Text)
        SharedHVAC.Fan(3) = DVal(TextBox_Fan_3.Text)
        SharedHVAC.OkDate = Now()
        ' The instance is fully filled, including OkDate, before SaveMyBlock receives it.
        SaveMyBlock(SharedHVAC)
        SharedHVAC = Nothing
    End Sub

    ''' <summary>
    ''' Reads a saved block into a fresh HVAC_Class and shows it in the controls; nothing reaches
    ''' ALT(1).HVAC until OK is pressed.
    ''' </summary>
    Private Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click
        ' Load HVAC from file
        Dim SharedHVAC As New HVAC_Class(ALT(1))
        ' LoadMyBlock fills the new instance before its fields are copied into the controls below.
        LoadMyBlock(SharedHVAC)
        For i As Integer = 1 To 3
            For ii As Integer = 1 To 12
            Next
            If SharedHVAC IsNot Nothing Then
                ' As on form load, ticking a box here fires CheckedChanged, which copies and locks
                ' that group's boxes 2 to 12.
                Sammatemp_CheckBox_1.Checked = SharedHVAC.SameIndoorTemp(1)
                Sammatemp_CheckBox_2.Checked = SharedHVAC.SameIndoorTemp(2)
                Sammatemp_CheckBox_3.Checked = SharedHVAC.SameIndoorTemp(3)
            End If
        Next
        TextBox_Fan_1.Text = SharedHVAC.Fan(1)
        TextBox_Fan_2.Text = SharedHVAC.Fan(2)
        TextBox_Fan_3.Text = SharedHVAC.Fan(3)
        SharedHVAC = Nothing
        ' Lets pending window messages run so the updated controls redraw before the handler
        ' returns.
        My.Application.DoEvents()
    End Sub

End Class
