''' <summary>
''' A settings dialog for the moisture data held in ALT(1).FUKT, covering the generation values per
''' building part and phase, shock, dehumidifier and reduction values, and a drying curve. On load
''' the stored values are copied into the text boxes. OK parses them back, rebuilds the daily drying
''' table, stamps OkDate and runs ALT(1).CalcAll. The drying rate and end value live in the form
''' fields FuktTal and FuktSlutvärde. Those fields are edited only through a hidden panel with a
''' live chart, and the panel's own OK must be pressed before the main OK can store them. Save and
''' Load go through a detached FuktNiva_Class, so ALT(1) changes only on OK.
''' </summary>
Public Class FuktNivåer2_Form

    ''' <summary>
    ''' Scratch curve filled by DrawUtveckling at indexes 1 to 36; it is used only for the preview
    ''' and never written back to ALT(1).
    ''' </summary>
    Public Fuktkvot(100) As Double
    ''' <summary>
    ''' Committed drying rate. It is set on load, by Button_Load and by the panel's OK, and is read
    ''' by the main OK and by Save instead of the panel text box.
    ''' </summary>
    Public FuktTal As Double
    Public FuktSlutvärde As Double

    ''' <summary>
    ''' Setting TextBox_Slutvärde and TextBox_FuktTal fires their TextChanged handlers, so the
    ''' preview chart is drawn here even though the panel starts hidden.
    ''' </summary>
    Private Sub FuktNivåer_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Width = 450
        MoisterReducing_CheckBox.Checked = ALT(1).FUKT.MoisterReducing_on
        MoisterReducing_TextBox.Text = ALT(1).FUKT.MoisterReducing_value


        FuktTal = ALT(1).FUKT.TorkFörlopp
        FuktSlutvärde = ALT(1).FUKT.TorkSlutvärde

        TextBox_Slutvärde.Text = FuktSlutvärde
        TextBox_FuktTal.Text = FuktTal

        ' The drying panel is shown only through Button_Torkförlopp. It is pinned to the form's
        ' top-left corner so it sits over the other controls while it is open.
        Panel_FuktTal.Visible = False

        Panel_FuktTal.Top = 0
        Panel_FuktTal.Left = 0


        TextBox_YV_Fas_1.Text = ALT(1).FUKT.FuktGenerering_Yttervägg(1)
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

        Avfuktare_Power_F1_TextBox.Text = ALT(1).FUKT.Avfuktare_power(1)
        Avfuktare_Power_F2_TextBox.Text = ALT(1).FUKT.Avfuktare_power(2)
        Avfuktare_Power_F3_TextBox.Text = ALT(1).FUKT.Avfuktare_power(3)

    End Sub

    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click


        ' The backup is taken before any field of ALT(1).FUKT is overwritten, so it holds the
        ' values from before this edit.
        If MultiBackup = True Then BackUpThis("Fuktgenerering")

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

        ALT(1).FUKT.Avfuktare_power(1) = DVal(Avfuktare_Power_F1_TextBox.Text)
        ALT(1).FUKT.Avfuktare_power(2) = DVal(Avfuktare_Power_F2_TextBox.Text)
        ALT(1).FUKT.Avfuktare_power(3) = DVal(Avfuktare_Power_F3_TextBox.Text)

        Dim i As Integer = 0
        Dim lastvalue As Double
        Dim diff As Double
        For y = 0 To ALT(1).SCHEDULE.NrOfYear - 1

            For m = 1 To 12
                i = m + (y + 1) * 12

            Next

        Next

        ' These are the committed form fields, not the panel text boxes. Text typed into the panel
        ' without pressing its OK is therefore not stored.
        ALT(1).FUKT.TorkFörlopp = FuktTal
        ALT(1).FUKT.TorkSlutvärde = FuktSlutvärde

        Dim SteppVal As Double = 0.0

        ' The table is rebuilt from scratch with a start level of 100 percent. For days 1 to 600
        ' the level before each step is stored as a fraction, and the gap to the end value then
        ' shrinks by FuktTal per mille. For example, with FuktTal 50 and end value 20: day 1
        ' stores 1.0, diff = (100-20)*50/1000 = 4, and day 2 stores 0.96.
        ALT(1).FUKT.Fuktkvot(0) = 1.0
        lastvalue = 100.0
        For dayy = 1 To 600
            ' Day 1 repeats the value 1.0 from day 0, because each stored level is taken before
            ' the drop for that day.
            ALT(1).FUKT.Fuktkvot(dayy) = lastvalue / 100.0
            ' The remaining distance to FuktSlutvärde is multiplied by (1 - FuktTal/1000) each
            ' day. With FuktTal 0 the curve stays flat at 1.0, and with FuktTal 1000 it reaches
            ' the end value after one step.
            diff = (lastvalue - FuktSlutvärde) * FuktTal / 1000.0
            lastvalue = lastvalue - diff
        Next

        ' The timestamp and the recalculation come only after every FUKT field and the drying
        ' table have been written, and the form closes last.
        ALT(1).FUKT.OkDate = Now
        ALT(1).CalcAll()
        Close()

    End Sub

    ''' <summary>
    ''' Close without writing anything. Edits, and any rate confirmed in the panel, are dropped for
    ''' ALT(1).
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click

        ' A separate FuktNiva_Class instance is filled from the text boxes and handed to
        ' SaveMyBlock, so saving a block does not change ALT(1).FUKT.
        Dim temp As New FuktNiva_Class(ALT(1), "SingleDoc")

        temp.FuktGenerering_Yttervägg(1) = DVal(TextBox_YV_Fas_1.Text)
        temp.FuktGenerering_Yttervägg(2) = DVal(TextBox_YV_Fas_2.Text)
        temp.FuktGenerering_Yttervägg(3) = DVal(TextBox_YV_Fas_3.Text)

        temp.FuktGenerering_Tak(1) = DVal(TextBox_Tak_Fas_1.Text)
        temp.FuktGenerering_Tak(2) = DVal(TextBox_Tak_Fas_2.Text)
        temp.FuktGenerering_Tak(3) = DVal(TextBox_Tak_Fas_3.Text)

        temp.FuktGenerering_Bjkl_undersida(1) = DVal(TextBox_Bjkl_under_Fas_1.Text)
        temp.FuktGenerering_Bjkl_undersida(2) = DVal(TextBox_Bjkl_under_Fas_2.Text)
        temp.FuktGenerering_Bjkl_undersida(3) = DVal(TextBox_Bjkl_under_Fas_3.Text)

        temp.FuktGenerering_Bjkl_ovansida(1) = DVal(TextBox_Bjkl_ovan_Fas_1.Text)
        temp.FuktGenerering_Bjkl_ovansida(2) = DVal(TextBox_Bjkl_ovan_Fas_2.Text)
        temp.FuktGenerering_Bjkl_ovansida(3) = DVal(TextBox_Bjkl_ovan_Fas_3.Text)

        temp.FuktGenerering_Grund(1) = DVal(TextBox_Grund_Fas_1.Text)
        temp.FuktGenerering_Grund(2) = DVal(TextBox_Grund_Fas_2.Text)
        temp.FuktGenerering_Grund(3) = DVal(TextBox_Grund_Fas_3.Text)

        temp.FuktGenerering_Innervägg(1) = DVal(TextBox_IV_Fas_1.Text)
        temp.FuktGenerering_Innervägg(2) = DVal(TextBox_IV_Fas_2.Text)
        temp.FuktGenerering_Innervägg(3) = DVal(TextBox_IV_Fas_3.Text)

        temp.Chock(1) = DVal(Chock_F1_TextBox.Text)
        temp.Chock(2) = DVal(Chock_F2_TextBox.Text)
        temp.Chock(3) = DVal(Chock_F3_TextBox.Text)

        temp.Avfuktare(1) = DVal(Avfuktare_F1_TextBox.Text)
        temp.Avfuktare(2) = DVal(Avfuktare_F2_TextBox.Text)
        temp.Avfuktare(3) = DVal(Avfuktare_F3_TextBox.Text)

        temp.Avfuktare_power(1) = DVal(Avfuktare_Power_F1_TextBox.Text)
        temp.Avfuktare_power(2) = DVal(Avfuktare_Power_F2_TextBox.Text)
        temp.Avfuktare_power(3) = DVal(Avfuktare_Power_F3_TextBox.Text)

        temp.MoisterReducing_on = MoisterReducing_CheckBox.Checked
        temp.MoisterReducing_value = DVal(MoisterReducing_TextBox.Text)

        ' Like the main OK, Save takes the committed rate and end value rather than the panel text
        ' boxes.
        temp.TorkFörlopp = FuktTal
        temp.TorkSlutvärde = FuktSlutvärde

        SaveMyBlock(temp)
    End Sub

    ''' <summary>
    ''' The block is read into a temporary instance and copied into the controls only. ALT(1) is
    ''' updated later, and only if OK is pressed.
    ''' </summary>
    Private Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click
        Dim TempFuktNiva = New FuktNiva_Class(ALT(1), "SingleDoc")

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

        ' The committed fields are updated directly, so a loaded drying curve is used by OK even
        ' if the panel is never opened.
        FuktTal = TempFuktNiva.TorkFörlopp
        FuktSlutvärde = TempFuktNiva.TorkSlutvärde
        ' This assignment fires TextChanged and redraws the preview chart.
        TextBox_Slutvärde.Text = FuktSlutvärde

        ' Processes pending window messages so the newly set text boxes repaint before the handler
        ' returns.
        My.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Previews the drying curve from the panel text boxes, not the committed fields, so the chart
    ''' follows typing. It uses the same recurrence as the main OK but covers only 36 steps.
    ''' </summary>
    Public Sub DrawUtveckling()

        Dim SampleWeightLast As Double
        Dim SampleWeight As Double
        Dim Diff As Double

        Dim dt As New DataTable
        dt.Columns.Add("Name", GetType(String))
        ' The level is stored in an Integer column, so the plotted values are whole numbers.
        dt.Columns.Add("Uttorkning", GetType(Integer))

        Dim FuktTalet As Double
        Dim slutvärdet As Double

        ' Parsed on every call. Each keystroke in either box runs the whole loop again and rebinds
        ' the chart.
        FuktTalet = DVal(TextBox_FuktTal.Text)
        slutvärdet = DVal(TextBox_Slutvärde.Text)

        SampleWeightLast = 100.0

        Dim X As String

        For i = 1 To 36

            ' Mirrors ALT(1).FUKT.Fuktkvot, with the level stored before the step.
            Fuktkvot(i) = SampleWeightLast / 100

            Diff = (SampleWeightLast - slutvärdet) * FuktTalet / 1000
            SampleWeightLast = SampleWeightLast - Diff
            X = i


            ' The plotted row i holds the level after step i, one step ahead of Fuktkvot(i). With
            ' rate 50 and end value 20, row 1 shows 96.
            dt.Rows.Add(X, SampleWeightLast)
        Next

        ' Rebinding the DataTable replaces the previous curve, and series 0 is renamed and mapped
        ' to the two columns every time.
        Chart1.DataSource = dt

        Chart1.Series(0).XValueMember = "Name"
        Chart1.Series(0).YValueMembers = "Uttorkning"
        Chart1.Series(0).Name = "Uttorkning"
        Chart1.Series(0).IsValueShownAsLabel = False

    End Sub

    ''' <summary>
    ''' Any edit to the rate box redraws the preview. This includes programmatic assignments in Load
    ''' and Button_Torkförlopp_Click.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_FuktTal.TextChanged
        DrawUtveckling()

    End Sub

    Private Sub TextBox_Slutvärde_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Slutvärde.TextChanged
        DrawUtveckling()

    End Sub


    ''' <summary>
    ''' Commits the panel values to the form fields, which the main OK and Save read. The panel is
    ''' then closed and the buttons it hid are restored.
    ''' </summary>
    Private Sub Button_Ok_Torktempo_Click(sender As Object, e As EventArgs) Handles Button_Ok_Torktempo.Click
        FuktSlutvärde = DVal(TextBox_Slutvärde.Text)
        FuktTal = DVal(TextBox_FuktTal.Text)

        Panel_FuktTal.Visible = False
        Button_Torkförlopp.Visible = True
        Example_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Closes the panel without copying the text boxes, so FuktTal and FuktSlutvärde keep their
    ''' earlier values. The next time the panel opens, its boxes are reset from those values.
    ''' </summary>
    Private Sub Button_cancel_torktempo_Click(sender As Object, e As EventArgs) Handles Button_cancel_torktempo.Click
        Panel_FuktTal.Visible = False
        Button_Torkförlopp.Visible = True
        Example_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Loads the committed values into the panel boxes, which triggers a redraw. The two launcher
    ''' buttons are hidden while the panel is open, so it cannot be reopened or overlapped.
    ''' </summary>
    Private Sub Button_Torkförlopp_Click(sender As Object, e As EventArgs) Handles Button_Torkförlopp.Click
        TextBox_FuktTal.Text = FuktTal
        TextBox_Slutvärde.Text = FuktSlutvärde

        Panel_FuktTal.Visible = True
        Button_Torkförlopp.Visible = False
        Example_Button.Visible = False
    End Sub

    Private Sub Panel_FuktTal_Paint(sender As Object, e As PaintEventArgs) Handles Panel_FuktTal.Paint

    End Sub

    Private Sub Example_Button_Click(sender As Object, e As EventArgs) Handles Example_Button.Click
        ' Shows the default instance of another form without blocking, so this dialog stays
        ' usable.
        Fuktinnehållivägg_Form.Show()
    End Sub

    ''' <summary>
    ''' Only the text boxes are set to zero. ALT(1) is unchanged until OK, and Cancel discards the
    ''' zeros.
    ''' </summary>
    Private Sub ZerAll_Button_Click(sender As Object, e As EventArgs) Handles ZerAll_Button.Click

        TextBox_YV_Fas_1.Text = "0.0"
        TextBox_YV_Fas_2.Text = "0.0"
        TextBox_YV_Fas_3.Text = "0.0"

        TextBox_Tak_Fas_1.Text = "0.0"
        TextBox_Tak_Fas_2.Text = "0.0"
        TextBox_Tak_Fas_3.Text = "0.0"

        TextBox_Bjkl_under_Fas_1.Text = "0.0"
        TextBox_Bjkl_under_Fas_2.Text = "0.0"
        TextBox_Bjkl_under_Fas_3.Text = "0.0"

        TextBox_Bjkl_ovan_Fas_1.Text = "0.0"
        TextBox_Bjkl_ovan_Fas_2.Text = "0.0"
        TextBox_Bjkl_ovan_Fas_3.Text = "0.0"

        TextBox_Grund_Fas_1.Text = "0.0"
        TextBox_Grund_Fas_2.Text = "0.0"
        TextBox_Grund_Fas_3.Text = "0.0"

        TextBox_IV_Fas_1.Text = "0.0"
        TextBox_IV_Fas_2.Text = "0.0"
        TextBox_IV_Fas_3.Text = "0.0"

        Chock_F1_TextBox.Text = "0.0"
        Chock_F2_TextBox.Text = "0.0"
        Chock_F3_TextBox.Text = "0.0"

        Avfuktare_F1_TextBox.Text = "0.0"
        Avfuktare_F2_TextBox.Text = "0.0"
        Avfuktare_F3_TextBox.Text = "0.0"


    End Sub


End Class
