''' <summary>
''' Edits the moisture settings of ALT(1).FUKT. Load copies the stored values into text boxes. OK
''' writes the boxes back and rebuilds a table of drying ratios. Save and Load move the same values
''' through a temporary FuktNiva_Class using SaveMyBlock and LoadMyBlock, touching only the boxes
''' and never ALT(1). FuktTal and FuktSlutvärde hold the confirmed drying settings between the panel
''' and OK. The panel's text boxes hold unconfirmed edits, and DrawUtveckling charts them whenever
''' either box changes.
''' </summary>
Public Class FuktNivåer_Form

    ''' <summary>
    ''' Bounds 0 to 100. Only DrawUtveckling writes it, filling indices 1 to 36. It is separate from
    ''' ALT(1).FUKT.Fuktkvot, which OK fills.
    ''' </summary>
    Public Fuktkvot(100) As Double
    ''' <summary>
    ''' The confirmed drying rate. Each drying step removes FuktTal/1000 of the gap between the
    ''' current RH and FuktSlutvärde. Only Button_Ok_Torktempo and Button_Load change it; OK copies
    ''' it to TorkFörlopp.
    ''' </summary>
    Public FuktTal As Double
    ''' <summary>
    ''' The confirmed RH level the drying curve approaches; OK copies it to TorkSlutvärde.
    ''' </summary>
    Public FuktSlutvärde As Double

    Private Sub FuktNivåer_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 850
        MoisterReducing_CheckBox.Checked = ALT(1).FUKT.MoisterReducing_on
        MoisterReducing_TextBox.Text = ALT(1).FUKT.MoisterReducing_value
        FuktTal = ALT(1).FUKT.TorkFörlopp
        FuktSlutvärde = ALT(1).FUKT.TorkSlutvärde
        TextBox_Slutvärde.Text = FuktSlutvärde
        TextBox_FuktTal.Text = FuktTal
        ' The panel is parked at the top-left corner and stays hidden until Button_Torkförlopp
        ' shows it.
        Panel_FuktTal.Visible = False
        Panel_FuktTal.Top = 0
        Panel_FuktTal.Left = 0
        'Ta värdet ur tabell
        TextBox_YV_Fas_1.Text = ALT(1).FUKT.FuktGenerering_Yttervägg(1)
        ' Each building part has three phase values at indices 1 to 3; index 0 is not used by this
        ' form.
        TextBox_YV_Fas_2.Text = ALT(1).FUKT.FuktGenerering_Yttervägg(2)
        TextBox_YV_Fas_3.Text = ALT(1).FUKT.FuktGenerering_Yttervägg(3)
        TextBox_Tak_Fas_1.Text = ALT(1).FUKT.FuktGenerering_Tak(1)
        TextBox_Tak_Fas_2.Text = ALT(1).FUKT.FuktGenerering_Tak(2)
        TextBox_Tak_Fas_3.Text = ALT(1).FUKT.FuktGenerering_Tak(3)

        TextBox_Bjkl_under_Fas_1.Text = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(1)
        TextBox_Bjkl_under_Fas_2.Text = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(2)
        TextBox_Bjkl_under_Fas_3.Text = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(3)

        TextBox_Bjkl_ovan_Fas_1.Text = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(1)
        TextBox_Bjkl_ovan_Fas_2.Text = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(2)
        TextBox_Bjkl_ovan_Fas_3.Text = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(3)

        TextBox_Grund_Fas_1.Text = ALT(1).FUKT.FuktGenerering_Grund(1)
        TextBox_Grund_Fas_2.Text = ALT(1).FUKT.FuktGenerering_Grund(2)
        TextBox_Grund_Fas_3.Text = ALT(1).FUKT.FuktGenerering_Grund(3)

        TextBox_IV_Fas_1.Text = ALT(1).FUKT.FuktGenerering_Innervägg(1)
        TextBox_IV_Fas_2.Text = ALT(1).FUKT.FuktGenerering_Innervägg(2)
        TextBox_IV_Fas_3.Text = ALT(1).FUKT.FuktGenerering_Innervägg(3)

        Chock_F1_TextBox.Text = ALT(1).FUKT.Chock(1)
        Chock_F2_TextBox.Text = ALT(1).FUKT.Chock(2)
        Chock_F3_TextBox.Text = ALT(1).FUKT.Chock(3)

        Avfuktare_F1_TextBox.Text = ALT(1).FUKT.Avfuktare(1)
        Avfuktare_F2_TextBox.Text = ALT(1).FUKT.Avfuktare(2)
        Avfuktare_F3_TextBox.Text = ALT(1).FUKT.Avfuktare(3)

    End Sub

    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        ' The backup is taken before any field of ALT(1).FUKT is overwritten, so it keeps the
        ' previous settings.
        If MultiBackup = True Then
            BackUpThis("Fuktgenerering")
        End If

        ALT(1).FUKT.MoisterReducing_on = MoisterReducing_CheckBox.Checked
        ALT(1).FUKT.MoisterReducing_value = DVal(MoisterReducing_TextBox.Text)


        ALT(1).FUKT.FuktGenerering_Yttervägg(1) = DVal(TextBox_YV_Fas_1.Text)
        ALT(1).FUKT.FuktGenerering_Yttervägg(2) = DVal(TextBox_YV_Fas_2.Text)
        ALT(1).FUKT.FuktGenerering_Yttervägg(3) = DVal(TextBox_YV_Fas_3.Text)

        ALT(1).FUKT.FuktGenerering_Tak(1) = DVal(TextBox_Tak_Fas_1.Text)
        ALT(1).FUKT.FuktGenerering_Tak(2) = DVal(TextBox_Tak_Fas_2.Text)
        ALT(1).FUKT.FuktGenerering_Tak(3) = DVal(TextBox_Tak_Fas_3.Text)

        ALT(1).FUKT.FuktGenerering_Bjkl_undersida(1) = DVal(TextBox_Bjkl_under_Fas_1.Text)
        ALT(1).FUKT.FuktGenerering_Bjkl_undersida(2) = DVal(TextBox_Bjkl_under_Fas_2.Text)
        ALT(1).FUKT.FuktGenerering_Bjkl_undersida(3) = DVal(TextBox_Bjkl_under_Fas_3.Text)

        ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(1) = DVal(TextBox_Bjkl_ovan_Fas_1.Text)
        ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(2) = DVal(TextBox_Bjkl_ovan_Fas_2.Text)
        ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(3) = DVal(TextBox_Bjkl_ovan_Fas_3.Text)


        ALT(1).FUKT.FuktGenerering_Grund(1) = DVal(TextBox_Grund_Fas_1.Text)
        ALT(1).FUKT.FuktGenerering_Grund(2) = DVal(TextBox_Grund_Fas_2.Text)
        ALT(1).FUKT.FuktGenerering_Grund(3) = DVal(TextBox_Grund_Fas_3.Text)

        ALT(1).FUKT.FuktGenerering_Innervägg(1) = DVal(TextBox_IV_Fas_1.Text)
        ALT(1).FUKT.FuktGenerering_Innervägg(2) = DVal(TextBox_IV_Fas_2.Text)
        ALT(1).FUKT.FuktGenerering_Innervägg(3) = DVal(TextBox_IV_Fas_3.Text)

        ALT(1).FUKT.Chock(1) = DVal(Chock_F1_TextBox.Text)
        ALT(1).FUKT.Chock(2) = DVal(Chock_F2_TextBox.Text)
        ALT(1).FUKT.Chock(3) = DVal(Chock_F3_TextBox.Text)

        ALT(1).FUKT.Avfuktare(1) = DVal(Avfuktare_F1_TextBox.Text)
        ALT(1).FUKT.Avfuktare(2) = DVal(Avfuktare_F2_TextBox.Text)
        ALT(1).FUKT.Avfuktare(3) = DVal(Avfuktare_F3_TextBox.Text)

        'hela schemat
        For i = 0 To ALT(1).SCHEDULE.NrOfYear - 1 Step 1
            For Ar = 1 To 12 Step 1
                Dim ManNr As Integer = Ar + ((i + 1) * 12)
            Next
        Next

        'Lägg till allt som ska kunna anges
        ALT(1).FUKT.TorkFörlopp = FuktTal
        ALT(1).FUKT.TorkSlutvärde = FuktSlutvärde

        'Gör beräkningarna för olika RH
        Dim TimmarPassageradeDagar As Double = 0
        ' Index 0 is fixed at 1, meaning 100 % RH.
        ALT(1).FUKT.Fuktkvot(0) = 1
        Dim RH As Double = 100
        Dim minskning As Double
        ' Each step stores the ratio before reducing RH, so indices 1 and 0 both hold 1. For
        ' example, with FuktTal 10 and FuktSlutvärde 50: step 1 stores 1.0, subtracts
        ' (100-50)*10/1000 = 0.5 and leaves RH at 99.5. Step 2 stores 0.995 and subtracts 0.495.
        ' The gap shrinks by the factor 0.99 per step, so RH approaches 50 without crossing it
        ' while FuktTal stays between 0 and 1000. ALT(1).FUKT.Fuktkvot must reach index 600.
        For k = 1 To 600 Step 1
            'Lägg in ny nivå åtminstone varje dygn
            ALT(1).FUKT.Fuktkvot(k) = RH / 100
            minskning = (RH - FuktSlutvärde) * FuktTal / 1000
            RH = RH - minskning
        Next
        ' Records when the settings were last confirmed.
        ALT(1).FUKT.OkDate = Now
        Close()
    End Sub

    ''' <summary>
    ''' Nothing has been written to ALT(1) before OK, so closing here leaves the stored settings
    ''' unchanged.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ' Only the phase values and the two drying settings are copied. The MoisterReducing
        ' checkbox and value are not part of this block.
        Dim TempFuktNiva = New FuktNiva_Class(Nothing, "SingleDoc")
        TempFuktNiva.FuktGenerering_Yttervägg(1) = DVal(TextBox_YV_Fas_1.Text)
        TempFuktNiva.FuktGenerering_Yttervägg(2) = DVal(TextBox_YV_Fas_2.Text)
        TempFuktNiva.FuktGenerering_Yttervägg(3) = DVal(TextBox_YV_Fas_3.Text)

        TempFuktNiva.FuktGenerering_Tak(1) = DVal(TextBox_Tak_Fas_1.Text)
        TempFuktNiva.FuktGenerering_Tak(2) = DVal(TextBox_Tak_Fas_2.Text)
        TempFuktNiva.FuktGenerering_Tak(3) = DVal(TextBox_Tak_Fas_3.Text)

        TempFuktNiva.FuktGenerering_Bjkl_undersida(1) = DVal(TextBox_Bjkl_under_Fas_1.Text)
        TempFuktNiva.FuktGenerering_Bjkl_undersida(2) = DVal(TextBox_Bjkl_under_Fas_2.Text)
        TempFuktNiva.FuktGenerering_Bjkl_undersida(3) = DVal(TextBox_Bjkl_under_Fas_3.Text)

        TempFuktNiva.FuktGenerering_Bjkl_ovansida(1) = DVal(TextBox_Bjkl_ovan_Fas_1.Text)
        TempFuktNiva.FuktGenerering_Bjkl_ovansida(2) = DVal(TextBox_Bjkl_ovan_Fas_2.Text)
        TempFuktNiva.FuktGenerering_Bjkl_ovansida(3) = DVal(TextBox_Bjkl_ovan_Fas_3.Text)


        TempFuktNiva.FuktGenerering_Grund(1) = DVal(Me.TextBox_Grund_Fas_1.Text)
        TempFuktNiva.FuktGenerering_Grund(2) = DVal(Me.TextBox_Grund_Fas_2.Text)
        TempFuktNiva.FuktGenerering_Grund(3) = DVal(Me.TextBox_Grund_Fas_3.Text)

        TempFuktNiva.FuktGenerering_Innervägg(1) = DVal(Me.TextBox_IV_Fas_1.Text)
        TempFuktNiva.FuktGenerering_Innervägg(2) = DVal(Me.TextBox_IV_Fas_2.Text)
        TempFuktNiva.FuktGenerering_Innervägg(3) = DVal(Me.TextBox_IV_Fas_3.Text)

        TempFuktNiva.Chock(1) = DVal(Me.Chock_F1_TextBox.Text)
        TempFuktNiva.Chock(2) = DVal(Me.Chock_F2_TextBox.Text)
        TempFuktNiva.Chock(3) = DVal(Me.Chock_F3_TextBox.Text)

        TempFuktNiva.Avfuktare(1) = DVal(Me.Avfuktare_F1_TextBox.Text)
        TempFuktNiva.Avfuktare(2) = DVal(Me.Avfuktare_F2_TextBox.Text)
        TempFuktNiva.Avfuktare(3) = DVal(Me.Avfuktare_F3_TextBox.Text)

        TempFuktNiva.TorkFörlopp = FuktTal
        TempFuktNiva.TorkSlutvärde = FuktSlutvärde

        SaveMyBlock(TempFuktNiva)
    End Sub

    Private Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click
        Dim TempFuktNiva = New FuktNiva_Class(Nothing, "SingleDoc")

        ' The loaded block only refills the boxes and the drying fields. ALT(1) changes only if OK
        ' is pressed afterwards.
        LoadMyBlock(TempFuktNiva)

        TextBox_YV_Fas_1.Text = TempFuktNiva.FuktGenerering_Yttervägg(1)
        TextBox_YV_Fas_2.Text = TempFuktNiva.FuktGenerering_Yttervägg(2)
        TextBox_YV_Fas_3.Text = TempFuktNiva.FuktGenerering_Yttervägg(3)

        TextBox_Tak_Fas_1.Text = TempFuktNiva.FuktGenerering_Tak(1)
        TextBox_Tak_Fas_2.Text = TempFuktNiva.FuktGenerering_Tak(2)
        TextBox_Tak_Fas_3.Text = TempFuktNiva.FuktGenerering_Tak(3)

        TextBox_Bjkl_under_Fas_1.Text = TempFuktNiva.FuktGenerering_Bjkl_undersida(1)
        TextBox_Bjkl_under_Fas_2.Text = TempFuktNiva.FuktGenerering_Bjkl_undersida(2)
        TextBox_Bjkl_under_Fas_3.Text = TempFuktNiva.FuktGenerering_Bjkl_undersida(3)

        TextBox_Bjkl_ovan_Fas_1.Text = TempFuktNiva.FuktGenerering_Bjkl_ovansida(1)
        TextBox_Bjkl_ovan_Fas_2.Text = TempFuktNiva.FuktGenerering_Bjkl_ovansida(2)
        TextBox_Bjkl_ovan_Fas_3.Text = TempFuktNiva.FuktGenerering_Bjkl_ovansida(3)

        TextBox_Grund_Fas_1.Text = TempFuktNiva.FuktGenerering_Grund(1)
        TextBox_Grund_Fas_2.Text = TempFuktNiva.FuktGenerering_Grund(2)
        TextBox_Grund_Fas_3.Text = TempFuktNiva.FuktGenerering_Grund(3)

        TextBox_IV_Fas_1.Text = TempFuktNiva.FuktGenerering_Innervägg(1)
        TextBox_IV_Fas_2.Text = TempFuktNiva.FuktGenerering_Innervägg(2)
        TextBox_IV_Fas_3.Text = TempFuktNiva.FuktGenerering_Innervägg(3)

        Chock_F1_TextBox.Text = TempFuktNiva.Chock(1)
        Chock_F2_TextBox.Text = TempFuktNiva.Chock(2)
        Chock_F3_TextBox.Text = TempFuktNiva.Chock(3)

        Avfuktare_F1_TextBox.Text = TempFuktNiva.Avfuktare(1)
        Avfuktare_F2_TextBox.Text = TempFuktNiva.Avfuktare(2)
        Avfuktare_F3_TextBox.Text = TempFuktNiva.Avfuktare(3)

        FuktTal = TempFuktNiva.TorkFörlopp
        FuktSlutvärde = TempFuktNiva.TorkSlutvärde
        ' TextBox_FuktTal is not set here. Button_Torkförlopp refills it from FuktTal when the
        ' panel is next opened.
        TextBox_Slutvärde.Text = FuktSlutvärde

        ' Lets the form repaint the refilled boxes before the handler returns.
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Previews the curve from the panel's text boxes, so unconfirmed values can be tried before
    ''' Button_Ok_Torktempo commits them. It uses the same recurrence as OK but runs only 36 steps.
    ''' </summary>
    Sub DrawUtveckling()
        Dim dt As New DataTable
        dt.Columns.Add("Name", GetType(String))
        ' RH is a Double but this column is Integer, so the plotted values lose their fractions.
        dt.Columns.Add("Uttorkning", GetType(Integer))
        Dim minskning As Double
        Dim Test As String
        Dim Tal As Double = DVal(TextBox_FuktTal.Text)
        Dim Slutvärde As Double = DVal(TextBox_Slutvärde.Text)

        Dim RH As Double = 100
        For i = 1 To 36 Step 1
            Fuktkvot(i) = RH / 100
            minskning = (RH - Slutvärde) * Tal / 1000
            RH = RH - minskning
            Test = i
            ' The row gets RH after the reduction, one step ahead of the ratio stored in
            ' Fuktkvot(i). With FuktTal 10 and Slutvärde 50, row "1" gets 99.5 while Fuktkvot(1)
            ' is 1.0.
            dt.Rows.Add(Test, RH)
            Diagnostics.Debug.Print(Test & " " & RH)
        Next
        ' Binding a new table on each call replaces the previous curve rather than adding to it.
        Chart1.DataSource = dt
        Chart1.Series(0).XValueMember = "Name"
        Chart1.Series(0).YValueMembers = "Uttorkning"
        Chart1.Series(0).Name = "Uttorkning"
        Chart1.Series(0).IsValueShownAsLabel = False

    End Sub

    ''' <summary>
    ''' Fires on every keystroke, so the chart follows the typing.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_FuktTal.TextChanged
        DrawUtveckling()
    End Sub
    Private Sub TextBox_Slutvärde_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Slutvärde.TextChanged
        DrawUtveckling()
    End Sub

    Private Sub Button_Ok_Torktempo_Click(sender As Object, e As EventArgs) Handles Button_Ok_Torktempo.Click
        ' Commits the panel's values to the fields that OK and Button_Save read.
        FuktSlutvärde = DVal(TextBox_Slutvärde.Text)
        FuktTal = DVal(TextBox_FuktTal.Text)
        Panel_FuktTal.Visible = False
        Button_Torkförlopp.Visible = True
        Example_Button.Visible = True
    End Sub

    Private Sub Button_cancel_torktempo_Click(sender As Object, e As EventArgs) Handles Button_cancel_torktempo.Click
        Panel_FuktTal.Visible = False
        Button_Torkförlopp.Visible = True
        Example_Button.Visible = True
    End Sub


    Private Sub Button_Torkförlopp_Click(sender As Object, e As EventArgs) Handles Button_Torkförlopp.Click
        ' Refilling both boxes raises TextChanged, which redraws the chart from the confirmed
        ' values.
        TextBox_FuktTal.Text = FuktTal
        TextBox_Slutvärde.Text = FuktSlutvärde
        Panel_FuktTal.Visible = True
        ' Both buttons are hidden while the panel is open and shown again by either panel button.
        Button_Torkförlopp.Visible = False
        Example_Button.Visible = False
    End Sub

    Private Sub Panel_FuktTal_Paint(sender As Object, e As PaintEventArgs) Handles Panel_FuktTal.Paint

    End Sub

    Private Sub Example_Button_Click(sender As Object, e As EventArgs) Handles Example_Button.Click
        ' Shows the default instance of another form, so repeated clicks reuse the same window.
        Fuktinnehållivägg_Form.Show()
    End Sub
End Class
