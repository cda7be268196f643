<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FuktNivåer2_Form
    Inherits System.Windows.Forms.Form

    'Den här proceduren åsidosätter Dispose för att rensa de underordnade komponenterna.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Krävs av Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBS! Följande procedur är en del av Windows Form Designer.
    'Den kan ändras i Windows Form Designer.  
    'Ändra den inte i kodredigeraren.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MoisterReducing_TextBox = New System.Windows.Forms.TextBox()
        Me.MoisterReducing_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Ok_Button = New System.Windows.Forms.Button()
        Me.Avfuktare_F3_TextBox = New System.Windows.Forms.TextBox()
        Me.Avfuktare_F2_TextBox = New System.Windows.Forms.TextBox()
        Me.Avfuktare_F1_TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Chock_F3_TextBox = New System.Windows.Forms.TextBox()
        Me.Chock_F2_TextBox = New System.Windows.Forms.TextBox()
        Me.Chock_F1_TextBox = New System.Windows.Forms.TextBox()
        Me.Chock_Label = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox_IV_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Grund_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_ovan_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_under_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Tak_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_YV_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_IV_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Grund_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_ovan_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_under_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Tak_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_YV_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_IV_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Grund_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_under_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_ovan_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Tak_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_YV_Fas_1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel_FuktTal = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox_Slutvärde = New System.Windows.Forms.TextBox()
        Me.Button_cancel_torktempo = New System.Windows.Forms.Button()
        Me.Button_Ok_Torktempo = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TextBox_FuktTal = New System.Windows.Forms.TextBox()
        Me.Example_Button = New System.Windows.Forms.Button()
        Me.Button_Torkförlopp = New System.Windows.Forms.Button()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Avfuktar_Panel = New System.Windows.Forms.Panel()
        Me.Avfuktare_Power_F3_TextBox = New System.Windows.Forms.TextBox()
        Me.Avfuktare_Power_F2_TextBox = New System.Windows.Forms.TextBox()
        Me.Avfuktare_Power_F1_TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ZerAll_Button = New System.Windows.Forms.Button()
        Me.Panel_FuktTal.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Avfuktar_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(288, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 13)
        Me.Label22.TabIndex = 106
        Me.Label22.Text = "% per månad"
        '
        'MoisterReducing_TextBox
        '
        Me.MoisterReducing_TextBox.Location = New System.Drawing.Point(200, 62)
        Me.MoisterReducing_TextBox.Name = "MoisterReducing_TextBox"
        Me.MoisterReducing_TextBox.Size = New System.Drawing.Size(67, 20)
        Me.MoisterReducing_TextBox.TabIndex = 105
        '
        'MoisterReducing_CheckBox
        '
        Me.MoisterReducing_CheckBox.AutoSize = True
        Me.MoisterReducing_CheckBox.Location = New System.Drawing.Point(16, 64)
        Me.MoisterReducing_CheckBox.Name = "MoisterReducing_CheckBox"
        Me.MoisterReducing_CheckBox.Size = New System.Drawing.Size(178, 17)
        Me.MoisterReducing_CheckBox.TabIndex = 104
        Me.MoisterReducing_CheckBox.Text = "Antag att fuktnivån minskar med"
        Me.MoisterReducing_CheckBox.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(13, 39)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(747, 52)
        Me.Label24.TabIndex = 103
        Me.Label24.Text = "Ange fuktproduktionen för respektive yta i gram/m² och timme"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(310, 101)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 13)
        Me.Label21.TabIndex = 102
        Me.Label21.Text = "Fas 3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(217, 101)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 101
        Me.Label20.Text = "Fas 2"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(126, 101)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 100
        Me.Label19.Text = "Fas 1"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(263, 436)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(116, 38)
        Me.Cancel_Button.TabIndex = 99
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(141, 436)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(116, 38)
        Me.Ok_Button.TabIndex = 98
        Me.Ok_Button.Text = "Ok"
        Me.Ok_Button.UseVisualStyleBackColor = True
        '
        'Avfuktare_F3_TextBox
        '
        Me.Avfuktare_F3_TextBox.Location = New System.Drawing.Point(290, 14)
        Me.Avfuktare_F3_TextBox.Name = "Avfuktare_F3_TextBox"
        Me.Avfuktare_F3_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_F3_TextBox.TabIndex = 97
        '
        'Avfuktare_F2_TextBox
        '
        Me.Avfuktare_F2_TextBox.Location = New System.Drawing.Point(200, 14)
        Me.Avfuktare_F2_TextBox.Name = "Avfuktare_F2_TextBox"
        Me.Avfuktare_F2_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_F2_TextBox.TabIndex = 96
        '
        'Avfuktare_F1_TextBox
        '
        Me.Avfuktare_F1_TextBox.Location = New System.Drawing.Point(110, 14)
        Me.Avfuktare_F1_TextBox.Name = "Avfuktare_F1_TextBox"
        Me.Avfuktare_F1_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_F1_TextBox.TabIndex = 95
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 18)
        Me.Label11.TabIndex = 94
        Me.Label11.Text = "Avfuktare [kg/dygn]"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(918, 39)
        Me.Label9.TabIndex = 93
        Me.Label9.Text = "Fuktproduktion och avfuktning"
        '
        'Chock_F3_TextBox
        '
        Me.Chock_F3_TextBox.Location = New System.Drawing.Point(295, 294)
        Me.Chock_F3_TextBox.Name = "Chock_F3_TextBox"
        Me.Chock_F3_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Chock_F3_TextBox.TabIndex = 92
        '
        'Chock_F2_TextBox
        '
        Me.Chock_F2_TextBox.Location = New System.Drawing.Point(205, 294)
        Me.Chock_F2_TextBox.Name = "Chock_F2_TextBox"
        Me.Chock_F2_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Chock_F2_TextBox.TabIndex = 91
        '
        'Chock_F1_TextBox
        '
        Me.Chock_F1_TextBox.Location = New System.Drawing.Point(115, 294)
        Me.Chock_F1_TextBox.Name = "Chock_F1_TextBox"
        Me.Chock_F1_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Chock_F1_TextBox.TabIndex = 90
        '
        'Chock_Label
        '
        Me.Chock_Label.AutoSize = True
        Me.Chock_Label.Location = New System.Drawing.Point(17, 294)
        Me.Chock_Label.Name = "Chock_Label"
        Me.Chock_Label.Size = New System.Drawing.Size(70, 13)
        Me.Chock_Label.TabIndex = 89
        Me.Chock_Label.Text = "Chock  [g/hr]"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(17, 317)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(376, 40)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "Möjlighet att lägga in en fuktbelastning skild från övriga parametrar. Exempelvis " &
    "flytavjämning, sprutspackling, grängning av tak, invändig putsning"
        '
        'TextBox_IV_Fas_3
        '
        Me.TextBox_IV_Fas_3.Location = New System.Drawing.Point(295, 256)
        Me.TextBox_IV_Fas_3.Name = "TextBox_IV_Fas_3"
        Me.TextBox_IV_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_IV_Fas_3.TabIndex = 87
        '
        'TextBox_Grund_Fas_3
        '
        Me.TextBox_Grund_Fas_3.Location = New System.Drawing.Point(295, 230)
        Me.TextBox_Grund_Fas_3.Name = "TextBox_Grund_Fas_3"
        Me.TextBox_Grund_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Grund_Fas_3.TabIndex = 86
        '
        'TextBox_Bjkl_ovan_Fas_3
        '
        Me.TextBox_Bjkl_ovan_Fas_3.Location = New System.Drawing.Point(295, 204)
        Me.TextBox_Bjkl_ovan_Fas_3.Name = "TextBox_Bjkl_ovan_Fas_3"
        Me.TextBox_Bjkl_ovan_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_ovan_Fas_3.TabIndex = 85
        '
        'TextBox_Bjkl_under_Fas_3
        '
        Me.TextBox_Bjkl_under_Fas_3.Location = New System.Drawing.Point(295, 178)
        Me.TextBox_Bjkl_under_Fas_3.Name = "TextBox_Bjkl_under_Fas_3"
        Me.TextBox_Bjkl_under_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_under_Fas_3.TabIndex = 84
        '
        'TextBox_Tak_Fas_3
        '
        Me.TextBox_Tak_Fas_3.Location = New System.Drawing.Point(295, 152)
        Me.TextBox_Tak_Fas_3.Name = "TextBox_Tak_Fas_3"
        Me.TextBox_Tak_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Tak_Fas_3.TabIndex = 83
        '
        'TextBox_YV_Fas_3
        '
        Me.TextBox_YV_Fas_3.Location = New System.Drawing.Point(295, 126)
        Me.TextBox_YV_Fas_3.Name = "TextBox_YV_Fas_3"
        Me.TextBox_YV_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_YV_Fas_3.TabIndex = 82
        '
        'TextBox_IV_Fas_2
        '
        Me.TextBox_IV_Fas_2.Location = New System.Drawing.Point(205, 256)
        Me.TextBox_IV_Fas_2.Name = "TextBox_IV_Fas_2"
        Me.TextBox_IV_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_IV_Fas_2.TabIndex = 81
        '
        'TextBox_Grund_Fas_2
        '
        Me.TextBox_Grund_Fas_2.Location = New System.Drawing.Point(205, 230)
        Me.TextBox_Grund_Fas_2.Name = "TextBox_Grund_Fas_2"
        Me.TextBox_Grund_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Grund_Fas_2.TabIndex = 80
        '
        'TextBox_Bjkl_ovan_Fas_2
        '
        Me.TextBox_Bjkl_ovan_Fas_2.Location = New System.Drawing.Point(205, 204)
        Me.TextBox_Bjkl_ovan_Fas_2.Name = "TextBox_Bjkl_ovan_Fas_2"
        Me.TextBox_Bjkl_ovan_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_ovan_Fas_2.TabIndex = 79
        '
        'TextBox_Bjkl_under_Fas_2
        '
        Me.TextBox_Bjkl_under_Fas_2.Location = New System.Drawing.Point(205, 178)
        Me.TextBox_Bjkl_under_Fas_2.Name = "TextBox_Bjkl_under_Fas_2"
        Me.TextBox_Bjkl_under_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_under_Fas_2.TabIndex = 78
        '
        'TextBox_Tak_Fas_2
        '
        Me.TextBox_Tak_Fas_2.Location = New System.Drawing.Point(205, 152)
        Me.TextBox_Tak_Fas_2.Name = "TextBox_Tak_Fas_2"
        Me.TextBox_Tak_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Tak_Fas_2.TabIndex = 77
        '
        'TextBox_YV_Fas_2
        '
        Me.TextBox_YV_Fas_2.Location = New System.Drawing.Point(205, 126)
        Me.TextBox_YV_Fas_2.Name = "TextBox_YV_Fas_2"
        Me.TextBox_YV_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_YV_Fas_2.TabIndex = 76
        '
        'TextBox_IV_Fas_1
        '
        Me.TextBox_IV_Fas_1.Location = New System.Drawing.Point(115, 256)
        Me.TextBox_IV_Fas_1.Name = "TextBox_IV_Fas_1"
        Me.TextBox_IV_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_IV_Fas_1.TabIndex = 75
        '
        'TextBox_Grund_Fas_1
        '
        Me.TextBox_Grund_Fas_1.Location = New System.Drawing.Point(115, 230)
        Me.TextBox_Grund_Fas_1.Name = "TextBox_Grund_Fas_1"
        Me.TextBox_Grund_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Grund_Fas_1.TabIndex = 74
        '
        'TextBox_Bjkl_under_Fas_1
        '
        Me.TextBox_Bjkl_under_Fas_1.Location = New System.Drawing.Point(115, 178)
        Me.TextBox_Bjkl_under_Fas_1.Name = "TextBox_Bjkl_under_Fas_1"
        Me.TextBox_Bjkl_under_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_under_Fas_1.TabIndex = 73
        '
        'TextBox_Bjkl_ovan_Fas_1
        '
        Me.TextBox_Bjkl_ovan_Fas_1.Location = New System.Drawing.Point(115, 204)
        Me.TextBox_Bjkl_ovan_Fas_1.Name = "TextBox_Bjkl_ovan_Fas_1"
        Me.TextBox_Bjkl_ovan_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_ovan_Fas_1.TabIndex = 72
        '
        'TextBox_Tak_Fas_1
        '
        Me.TextBox_Tak_Fas_1.Location = New System.Drawing.Point(115, 152)
        Me.TextBox_Tak_Fas_1.Name = "TextBox_Tak_Fas_1"
        Me.TextBox_Tak_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Tak_Fas_1.TabIndex = 71
        '
        'TextBox_YV_Fas_1
        '
        Me.TextBox_YV_Fas_1.Location = New System.Drawing.Point(115, 126)
        Me.TextBox_YV_Fas_1.Name = "TextBox_YV_Fas_1"
        Me.TextBox_YV_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_YV_Fas_1.TabIndex = 70
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 256)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Innerväggar"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "Grund"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Bjäklag undersida"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Bjäklag ovansida"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Tak"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Yttervägg"
        '
        'Panel_FuktTal
        '
        Me.Panel_FuktTal.Controls.Add(Me.Label27)
        Me.Panel_FuktTal.Controls.Add(Me.Label26)
        Me.Panel_FuktTal.Controls.Add(Me.TextBox_Slutvärde)
        Me.Panel_FuktTal.Controls.Add(Me.Button_cancel_torktempo)
        Me.Panel_FuktTal.Controls.Add(Me.Button_Ok_Torktempo)
        Me.Panel_FuktTal.Controls.Add(Me.Label25)
        Me.Panel_FuktTal.Controls.Add(Me.Chart1)
        Me.Panel_FuktTal.Controls.Add(Me.TextBox_FuktTal)
        Me.Panel_FuktTal.Location = New System.Drawing.Point(837, 12)
        Me.Panel_FuktTal.Name = "Panel_FuktTal"
        Me.Panel_FuktTal.Size = New System.Drawing.Size(958, 659)
        Me.Panel_FuktTal.TabIndex = 107
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(472, 423)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(21, 13)
        Me.Label27.TabIndex = 63
        Me.Label27.Text = "[%]"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(297, 423)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Slutvärde"
        '
        'TextBox_Slutvärde
        '
        Me.TextBox_Slutvärde.Location = New System.Drawing.Point(361, 420)
        Me.TextBox_Slutvärde.Name = "TextBox_Slutvärde"
        Me.TextBox_Slutvärde.Size = New System.Drawing.Size(105, 20)
        Me.TextBox_Slutvärde.TabIndex = 61
        '
        'Button_cancel_torktempo
        '
        Me.Button_cancel_torktempo.Location = New System.Drawing.Point(645, 515)
        Me.Button_cancel_torktempo.Name = "Button_cancel_torktempo"
        Me.Button_cancel_torktempo.Size = New System.Drawing.Size(91, 38)
        Me.Button_cancel_torktempo.TabIndex = 60
        Me.Button_cancel_torktempo.Text = "Avbryt"
        Me.Button_cancel_torktempo.UseVisualStyleBackColor = True
        '
        'Button_Ok_Torktempo
        '
        Me.Button_Ok_Torktempo.Location = New System.Drawing.Point(551, 514)
        Me.Button_Ok_Torktempo.Name = "Button_Ok_Torktempo"
        Me.Button_Ok_Torktempo.Size = New System.Drawing.Size(91, 38)
        Me.Button_Ok_Torktempo.TabIndex = 59
        Me.Button_Ok_Torktempo.Text = "Ok"
        Me.Button_Ok_Torktempo.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(90, 423)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 13)
        Me.Label25.TabIndex = 58
        Me.Label25.Text = "Torktempo"
        '
        'Chart1
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend5)
        Me.Chart1.Location = New System.Drawing.Point(14, 13)
        Me.Chart1.Name = "Chart1"
        Series5.ChartArea = "ChartArea1"
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.Chart1.Series.Add(Series5)
        Me.Chart1.Size = New System.Drawing.Size(806, 362)
        Me.Chart1.TabIndex = 57
        Me.Chart1.Text = "Chart1"
        '
        'TextBox_FuktTal
        '
        Me.TextBox_FuktTal.Location = New System.Drawing.Point(154, 420)
        Me.TextBox_FuktTal.Name = "TextBox_FuktTal"
        Me.TextBox_FuktTal.Size = New System.Drawing.Size(105, 20)
        Me.TextBox_FuktTal.TabIndex = 56
        '
        'Example_Button
        '
        Me.Example_Button.Location = New System.Drawing.Point(125, 563)
        Me.Example_Button.Name = "Example_Button"
        Me.Example_Button.Size = New System.Drawing.Size(216, 26)
        Me.Example_Button.TabIndex = 112
        Me.Example_Button.Text = "Exempel på simulering av fukt"
        Me.Example_Button.UseVisualStyleBackColor = True
        '
        'Button_Torkförlopp
        '
        Me.Button_Torkförlopp.Location = New System.Drawing.Point(18, 563)
        Me.Button_Torkförlopp.Name = "Button_Torkförlopp"
        Me.Button_Torkförlopp.Size = New System.Drawing.Size(101, 26)
        Me.Button_Torkförlopp.TabIndex = 111
        Me.Button_Torkförlopp.Text = "Torkförlopp"
        Me.Button_Torkförlopp.UseVisualStyleBackColor = True
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(173, 535)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(147, 22)
        Me.Button_Load.TabIndex = 110
        Me.Button_Load.Text = "Hämta information från fil"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(20, 535)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(147, 22)
        Me.Button_Save.TabIndex = 109
        Me.Button_Save.Text = "Spara information på fil"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(15, 592)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(398, 34)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "Möjlighet att lägga in en fuktbelastning skild från övriga parametrar. Exempelvis " &
    "flytavjämning, sprutspackling, grängning av tak, invändig putsning"
        '
        'Avfuktar_Panel
        '
        Me.Avfuktar_Panel.Controls.Add(Me.Avfuktare_Power_F3_TextBox)
        Me.Avfuktar_Panel.Controls.Add(Me.Avfuktare_Power_F2_TextBox)
        Me.Avfuktar_Panel.Controls.Add(Me.Avfuktare_Power_F1_TextBox)
        Me.Avfuktar_Panel.Controls.Add(Me.Label1)
        Me.Avfuktar_Panel.Controls.Add(Me.Avfuktare_F3_TextBox)
        Me.Avfuktar_Panel.Controls.Add(Me.Avfuktare_F2_TextBox)
        Me.Avfuktar_Panel.Controls.Add(Me.Avfuktare_F1_TextBox)
        Me.Avfuktar_Panel.Controls.Add(Me.Label11)
        Me.Avfuktar_Panel.Location = New System.Drawing.Point(5, 356)
        Me.Avfuktar_Panel.Name = "Avfuktar_Panel"
        Me.Avfuktar_Panel.Size = New System.Drawing.Size(421, 70)
        Me.Avfuktar_Panel.TabIndex = 113
        '
        'Avfuktare_Power_F3_TextBox
        '
        Me.Avfuktare_Power_F3_TextBox.Location = New System.Drawing.Point(290, 39)
        Me.Avfuktare_Power_F3_TextBox.Name = "Avfuktare_Power_F3_TextBox"
        Me.Avfuktare_Power_F3_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_Power_F3_TextBox.TabIndex = 101
        '
        'Avfuktare_Power_F2_TextBox
        '
        Me.Avfuktare_Power_F2_TextBox.Location = New System.Drawing.Point(200, 39)
        Me.Avfuktare_Power_F2_TextBox.Name = "Avfuktare_Power_F2_TextBox"
        Me.Avfuktare_Power_F2_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_Power_F2_TextBox.TabIndex = 100
        '
        'Avfuktare_Power_F1_TextBox
        '
        Me.Avfuktare_Power_F1_TextBox.Location = New System.Drawing.Point(110, 39)
        Me.Avfuktare_Power_F1_TextBox.Name = "Avfuktare_Power_F1_TextBox"
        Me.Avfuktare_Power_F1_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_Power_F1_TextBox.TabIndex = 99
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 18)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Medeleffekt [kW]"
        '
        'ZerAll_Button
        '
        Me.ZerAll_Button.Location = New System.Drawing.Point(11, 436)
        Me.ZerAll_Button.Name = "ZerAll_Button"
        Me.ZerAll_Button.Size = New System.Drawing.Size(94, 38)
        Me.ZerAll_Button.TabIndex = 114
        Me.ZerAll_Button.Text = "Sätt allt till noll"
        Me.ZerAll_Button.UseVisualStyleBackColor = True
        '
        'FuktNivåer2_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 486)
        Me.Controls.Add(Me.ZerAll_Button)
        Me.Controls.Add(Me.Avfuktar_Panel)
        Me.Controls.Add(Me.Example_Button)
        Me.Controls.Add(Me.Button_Torkförlopp)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel_FuktTal)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.MoisterReducing_TextBox)
        Me.Controls.Add(Me.MoisterReducing_CheckBox)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Chock_F3_TextBox)
        Me.Controls.Add(Me.Chock_F2_TextBox)
        Me.Controls.Add(Me.Chock_F1_TextBox)
        Me.Controls.Add(Me.Chock_Label)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox_IV_Fas_3)
        Me.Controls.Add(Me.TextBox_Grund_Fas_3)
        Me.Controls.Add(Me.TextBox_Bjkl_ovan_Fas_3)
        Me.Controls.Add(Me.TextBox_Bjkl_under_Fas_3)
        Me.Controls.Add(Me.TextBox_Tak_Fas_3)
        Me.Controls.Add(Me.TextBox_YV_Fas_3)
        Me.Controls.Add(Me.TextBox_IV_Fas_2)
        Me.Controls.Add(Me.TextBox_Grund_Fas_2)
        Me.Controls.Add(Me.TextBox_Bjkl_ovan_Fas_2)
        Me.Controls.Add(Me.TextBox_Bjkl_under_Fas_2)
        Me.Controls.Add(Me.TextBox_Tak_Fas_2)
        Me.Controls.Add(Me.TextBox_YV_Fas_2)
        Me.Controls.Add(Me.TextBox_IV_Fas_1)
        Me.Controls.Add(Me.TextBox_Grund_Fas_1)
        Me.Controls.Add(Me.TextBox_Bjkl_under_Fas_1)
        Me.Controls.Add(Me.TextBox_Bjkl_ovan_Fas_1)
        Me.Controls.Add(Me.TextBox_Tak_Fas_1)
        Me.Controls.Add(Me.TextBox_YV_Fas_1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Name = "FuktNivåer2_Form"
        Me.Text = "Fuktproduktionen"
        Me.Panel_FuktTal.ResumeLayout(False)
        Me.Panel_FuktTal.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Avfuktar_Panel.ResumeLayout(False)
        Me.Avfuktar_Panel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label22 As Label
    Friend WithEvents MoisterReducing_TextBox As TextBox
    Friend WithEvents MoisterReducing_CheckBox As CheckBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Ok_Button As Button
    Friend WithEvents Avfuktare_F3_TextBox As TextBox
    Friend WithEvents Avfuktare_F2_TextBox As TextBox
    Friend WithEvents Avfuktare_F1_TextBox As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Chock_F3_TextBox As TextBox
    Friend WithEvents Chock_F2_TextBox As TextBox
    Friend WithEvents Chock_F1_TextBox As TextBox
    Friend WithEvents Chock_Label As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox_IV_Fas_3 As TextBox
    Friend WithEvents TextBox_Grund_Fas_3 As TextBox
    Friend WithEvents TextBox_Bjkl_ovan_Fas_3 As TextBox
    Friend WithEvents TextBox_Bjkl_under_Fas_3 As TextBox
    Friend WithEvents TextBox_Tak_Fas_3 As TextBox
    Friend WithEvents TextBox_YV_Fas_3 As TextBox
    Friend WithEvents TextBox_IV_Fas_2 As TextBox
    Friend WithEvents TextBox_Grund_Fas_2 As TextBox
    Friend WithEvents TextBox_Bjkl_ovan_Fas_2 As TextBox
    Friend WithEvents TextBox_Bjkl_under_Fas_2 As TextBox
    Friend WithEvents TextBox_Tak_Fas_2 As TextBox
    Friend WithEvents TextBox_YV_Fas_2 As TextBox
    Friend WithEvents TextBox_IV_Fas_1 As TextBox
    Friend WithEvents TextBox_Grund_Fas_1 As TextBox
    Friend WithEvents TextBox_Bjkl_under_Fas_1 As TextBox
    Friend WithEvents TextBox_Bjkl_ovan_Fas_1 As TextBox
    Friend WithEvents TextBox_Tak_Fas_1 As TextBox
    Friend WithEvents TextBox_YV_Fas_1 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel_FuktTal As Panel
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents TextBox_Slutvärde As TextBox
    Friend WithEvents Button_cancel_torktempo As Button
    Friend WithEvents Button_Ok_Torktempo As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents TextBox_FuktTal As TextBox
    Friend WithEvents Example_Button As Button
    Friend WithEvents Button_Torkförlopp As Button
    Friend WithEvents Button_Load As Button
    Friend WithEvents Button_Save As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents Avfuktar_Panel As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Avfuktare_Power_F1_TextBox As TextBox
    Friend WithEvents Avfuktare_Power_F3_TextBox As TextBox
    Friend WithEvents Avfuktare_Power_F2_TextBox As TextBox
    Friend WithEvents ZerAll_Button As Button
End Class
