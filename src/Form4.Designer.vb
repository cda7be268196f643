<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FuktNivåer_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FuktNivåer_Form))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_YV_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Tak_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_ovan_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_under_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Grund_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_IV_Fas_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_IV_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Grund_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_ovan_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_under_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Tak_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_YV_Fas_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_IV_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Grund_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_ovan_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Bjkl_under_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Tak_Fas_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_YV_Fas_3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Chock_F3_TextBox = New System.Windows.Forms.TextBox()
        Me.Chock_F2_TextBox = New System.Windows.Forms.TextBox()
        Me.Chock_F1_TextBox = New System.Windows.Forms.TextBox()
        Me.Chock_Label = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Avfuktare_F3_TextBox = New System.Windows.Forms.TextBox()
        Me.Avfuktare_F2_TextBox = New System.Windows.Forms.TextBox()
        Me.Avfuktare_F1_TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Ok_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox_FuktTal = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel_FuktTal = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox_Slutvärde = New System.Windows.Forms.TextBox()
        Me.Button_cancel_torktempo = New System.Windows.Forms.Button()
        Me.Button_Ok_Torktempo = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button_Torkförlopp = New System.Windows.Forms.Button()
        Me.Example_Button = New System.Windows.Forms.Button()
        Me.MoisterReducing_CheckBox = New System.Windows.Forms.CheckBox()
        Me.MoisterReducing_TextBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_FuktTal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(501, 699)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fuktgenerering"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 165)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Yttervägg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 205)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Tak"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 285)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Bjäklag ovansida"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Bjäklag undersida"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 325)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Grund"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 365)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Innerväggar"
        '
        'TextBox_YV_Fas_1
        '
        Me.TextBox_YV_Fas_1.Location = New System.Drawing.Point(118, 165)
        Me.TextBox_YV_Fas_1.Name = "TextBox_YV_Fas_1"
        Me.TextBox_YV_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_YV_Fas_1.TabIndex = 7
        '
        'TextBox_Tak_Fas_1
        '
        Me.TextBox_Tak_Fas_1.Location = New System.Drawing.Point(118, 205)
        Me.TextBox_Tak_Fas_1.Name = "TextBox_Tak_Fas_1"
        Me.TextBox_Tak_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Tak_Fas_1.TabIndex = 8
        '
        'TextBox_Bjkl_ovan_Fas_1
        '
        Me.TextBox_Bjkl_ovan_Fas_1.Location = New System.Drawing.Point(118, 285)
        Me.TextBox_Bjkl_ovan_Fas_1.Name = "TextBox_Bjkl_ovan_Fas_1"
        Me.TextBox_Bjkl_ovan_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_ovan_Fas_1.TabIndex = 9
        '
        'TextBox_Bjkl_under_Fas_1
        '
        Me.TextBox_Bjkl_under_Fas_1.Location = New System.Drawing.Point(118, 245)
        Me.TextBox_Bjkl_under_Fas_1.Name = "TextBox_Bjkl_under_Fas_1"
        Me.TextBox_Bjkl_under_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_under_Fas_1.TabIndex = 10
        '
        'TextBox_Grund_Fas_1
        '
        Me.TextBox_Grund_Fas_1.Location = New System.Drawing.Point(118, 325)
        Me.TextBox_Grund_Fas_1.Name = "TextBox_Grund_Fas_1"
        Me.TextBox_Grund_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Grund_Fas_1.TabIndex = 11
        '
        'TextBox_IV_Fas_1
        '
        Me.TextBox_IV_Fas_1.Location = New System.Drawing.Point(118, 365)
        Me.TextBox_IV_Fas_1.Name = "TextBox_IV_Fas_1"
        Me.TextBox_IV_Fas_1.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_IV_Fas_1.TabIndex = 12
        '
        'TextBox_IV_Fas_2
        '
        Me.TextBox_IV_Fas_2.Location = New System.Drawing.Point(208, 365)
        Me.TextBox_IV_Fas_2.Name = "TextBox_IV_Fas_2"
        Me.TextBox_IV_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_IV_Fas_2.TabIndex = 18
        '
        'TextBox_Grund_Fas_2
        '
        Me.TextBox_Grund_Fas_2.Location = New System.Drawing.Point(208, 325)
        Me.TextBox_Grund_Fas_2.Name = "TextBox_Grund_Fas_2"
        Me.TextBox_Grund_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Grund_Fas_2.TabIndex = 17
        '
        'TextBox_Bjkl_ovan_Fas_2
        '
        Me.TextBox_Bjkl_ovan_Fas_2.Location = New System.Drawing.Point(208, 285)
        Me.TextBox_Bjkl_ovan_Fas_2.Name = "TextBox_Bjkl_ovan_Fas_2"
        Me.TextBox_Bjkl_ovan_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_ovan_Fas_2.TabIndex = 16
        '
        'TextBox_Bjkl_under_Fas_2
        '
        Me.TextBox_Bjkl_under_Fas_2.Location = New System.Drawing.Point(208, 245)
        Me.TextBox_Bjkl_under_Fas_2.Name = "TextBox_Bjkl_under_Fas_2"
        Me.TextBox_Bjkl_under_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_under_Fas_2.TabIndex = 15
        '
        'TextBox_Tak_Fas_2
        '
        Me.TextBox_Tak_Fas_2.Location = New System.Drawing.Point(208, 205)
        Me.TextBox_Tak_Fas_2.Name = "TextBox_Tak_Fas_2"
        Me.TextBox_Tak_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Tak_Fas_2.TabIndex = 14
        '
        'TextBox_YV_Fas_2
        '
        Me.TextBox_YV_Fas_2.Location = New System.Drawing.Point(208, 165)
        Me.TextBox_YV_Fas_2.Name = "TextBox_YV_Fas_2"
        Me.TextBox_YV_Fas_2.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_YV_Fas_2.TabIndex = 13
        '
        'TextBox_IV_Fas_3
        '
        Me.TextBox_IV_Fas_3.Location = New System.Drawing.Point(298, 365)
        Me.TextBox_IV_Fas_3.Name = "TextBox_IV_Fas_3"
        Me.TextBox_IV_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_IV_Fas_3.TabIndex = 24
        '
        'TextBox_Grund_Fas_3
        '
        Me.TextBox_Grund_Fas_3.Location = New System.Drawing.Point(298, 325)
        Me.TextBox_Grund_Fas_3.Name = "TextBox_Grund_Fas_3"
        Me.TextBox_Grund_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Grund_Fas_3.TabIndex = 23
        '
        'TextBox_Bjkl_ovan_Fas_3
        '
        Me.TextBox_Bjkl_ovan_Fas_3.Location = New System.Drawing.Point(298, 285)
        Me.TextBox_Bjkl_ovan_Fas_3.Name = "TextBox_Bjkl_ovan_Fas_3"
        Me.TextBox_Bjkl_ovan_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_ovan_Fas_3.TabIndex = 22
        '
        'TextBox_Bjkl_under_Fas_3
        '
        Me.TextBox_Bjkl_under_Fas_3.Location = New System.Drawing.Point(298, 245)
        Me.TextBox_Bjkl_under_Fas_3.Name = "TextBox_Bjkl_under_Fas_3"
        Me.TextBox_Bjkl_under_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Bjkl_under_Fas_3.TabIndex = 21
        '
        'TextBox_Tak_Fas_3
        '
        Me.TextBox_Tak_Fas_3.Location = New System.Drawing.Point(298, 205)
        Me.TextBox_Tak_Fas_3.Name = "TextBox_Tak_Fas_3"
        Me.TextBox_Tak_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_Tak_Fas_3.TabIndex = 20
        '
        'TextBox_YV_Fas_3
        '
        Me.TextBox_YV_Fas_3.Location = New System.Drawing.Point(298, 165)
        Me.TextBox_YV_Fas_3.Name = "TextBox_YV_Fas_3"
        Me.TextBox_YV_Fas_3.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_YV_Fas_3.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(388, 425)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(435, 30)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Möjlighet att lägga in en fuktbelastning skild från övriga parametrar. Exempelvis" &
    " flytavjämning, sprutspackling, grängning av tak, invändig putsning"
        '
        'Chock_F3_TextBox
        '
        Me.Chock_F3_TextBox.Location = New System.Drawing.Point(298, 430)
        Me.Chock_F3_TextBox.Name = "Chock_F3_TextBox"
        Me.Chock_F3_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Chock_F3_TextBox.TabIndex = 29
        '
        'Chock_F2_TextBox
        '
        Me.Chock_F2_TextBox.Location = New System.Drawing.Point(208, 430)
        Me.Chock_F2_TextBox.Name = "Chock_F2_TextBox"
        Me.Chock_F2_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Chock_F2_TextBox.TabIndex = 28
        '
        'Chock_F1_TextBox
        '
        Me.Chock_F1_TextBox.Location = New System.Drawing.Point(118, 430)
        Me.Chock_F1_TextBox.Name = "Chock_F1_TextBox"
        Me.Chock_F1_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Chock_F1_TextBox.TabIndex = 27
        '
        'Chock_Label
        '
        Me.Chock_Label.AutoSize = True
        Me.Chock_Label.Location = New System.Drawing.Point(20, 430)
        Me.Chock_Label.Name = "Chock_Label"
        Me.Chock_Label.Size = New System.Drawing.Size(38, 13)
        Me.Chock_Label.TabIndex = 26
        Me.Chock_Label.Text = "Chock"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(918, 39)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Fuktproduktionen räknas ut ur t.ex. KFX03 för respektive yta och material. Redovi" &
    "sas som gram/m² och timme.  "
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(388, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(435, 30)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "fuktavgivningshastigheten från yttervägg i de olika faserna. Begränsat till en ty" &
    "p av yttervägg på hela huset."
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(20, 626)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(398, 34)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Möjlighet att lägga in en fuktbelastning skild från övriga parametrar. Exempelvis" &
    " flytavjämning, sprutspackling, grängning av tak, invändig putsning"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(388, 200)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(435, 30)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "fuktavgivningshastigheten från taket i de olika faserna. Begränsat till en typ av" &
    " tak på hela huset. Oftast innebär detta en fuktavgivning till torkmiljön från ö" &
    "versta bjälklaget mot vind."
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(388, 240)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(435, 30)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "fuktavgivningshastigheten från underkant bjälklag i de olika faserna. Begränsat t" &
    "ill en typ av bjälklag på hela huset.  "
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(388, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(435, 30)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "fuktavgivningshastigheten från överkant bjälklag i de olika faserna. Begränsat ti" &
    "ll en typ av bjälklag på hela huset.  "
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(388, 320)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(435, 30)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "fuktavgivningshastigheten från grunden i de olika faserna. Oftast en platta på ma" &
    "rk men kan variera kraftigt och kan till och med vara barmark i tidiga faser."
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(388, 360)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(435, 30)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "fuktavgivningshastigheten från innerväggar i de olika faserna. Begränsat till en " &
    "typ av väggar i hela huset.  "
        '
        'Avfuktare_F3_TextBox
        '
        Me.Avfuktare_F3_TextBox.Location = New System.Drawing.Point(298, 495)
        Me.Avfuktare_F3_TextBox.Name = "Avfuktare_F3_TextBox"
        Me.Avfuktare_F3_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_F3_TextBox.TabIndex = 44
        '
        'Avfuktare_F2_TextBox
        '
        Me.Avfuktare_F2_TextBox.Location = New System.Drawing.Point(208, 495)
        Me.Avfuktare_F2_TextBox.Name = "Avfuktare_F2_TextBox"
        Me.Avfuktare_F2_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_F2_TextBox.TabIndex = 43
        '
        'Avfuktare_F1_TextBox
        '
        Me.Avfuktare_F1_TextBox.Location = New System.Drawing.Point(118, 495)
        Me.Avfuktare_F1_TextBox.Name = "Avfuktare_F1_TextBox"
        Me.Avfuktare_F1_TextBox.Size = New System.Drawing.Size(84, 20)
        Me.Avfuktare_F1_TextBox.TabIndex = 42
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 495)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Avfuktare"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(388, 490)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(435, 63)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(576, 572)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(116, 38)
        Me.Ok_Button.TabIndex = 45
        Me.Ok_Button.Text = "Ok"
        Me.Ok_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(698, 572)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(116, 38)
        Me.Cancel_Button.TabIndex = 46
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(129, 140)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "Fas 1"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(220, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Fas 2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(313, 140)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 13)
        Me.Label21.TabIndex = 49
        Me.Label21.Text = "Fas 3"
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(391, 588)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(147, 22)
        Me.Button_Load.TabIndex = 54
        Me.Button_Load.Text = "Hämta information från fil"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(391, 560)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(147, 22)
        Me.Button_Save.TabIndex = 53
        Me.Button_Save.Text = "Spara information på fil"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(20, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(747, 52)
        Me.Label24.TabIndex = 55
        Me.Label24.Text = "Möjlighet att lägga på en fuktkälla(chock) separat för att simulera ex flytavjämn" &
    "ing på en mindre yta. Möjlighet att tillföra avfuktning. Båda i gram/h. Värdena " &
    "används för att räkna ut R"
        '
        'TextBox_FuktTal
        '
        Me.TextBox_FuktTal.Location = New System.Drawing.Point(154, 420)
        Me.TextBox_FuktTal.Name = "TextBox_FuktTal"
        Me.TextBox_FuktTal.Size = New System.Drawing.Size(105, 20)
        Me.TextBox_FuktTal.TabIndex = 56
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(14, 13)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(806, 362)
        Me.Chart1.TabIndex = 57
        Me.Chart1.Text = "Chart1"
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
        Me.Panel_FuktTal.Location = New System.Drawing.Point(908, 0)
        Me.Panel_FuktTal.Name = "Panel_FuktTal"
        Me.Panel_FuktTal.Size = New System.Drawing.Size(958, 659)
        Me.Panel_FuktTal.TabIndex = 58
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
        'Button_Torkförlopp
        '
        Me.Button_Torkförlopp.Location = New System.Drawing.Point(23, 597)
        Me.Button_Torkförlopp.Name = "Button_Torkförlopp"
        Me.Button_Torkförlopp.Size = New System.Drawing.Size(101, 26)
        Me.Button_Torkförlopp.TabIndex = 59
        Me.Button_Torkförlopp.Text = "Torkförlopp"
        Me.Button_Torkförlopp.UseVisualStyleBackColor = True
        '
        'Example_Button
        '
        Me.Example_Button.Location = New System.Drawing.Point(130, 597)
        Me.Example_Button.Name = "Example_Button"
        Me.Example_Button.Size = New System.Drawing.Size(216, 26)
        Me.Example_Button.TabIndex = 60
        Me.Example_Button.Text = "Exempel på simulering av fukt"
        Me.Example_Button.UseVisualStyleBackColor = True
        '
        'MoisterReducing_CheckBox
        '
        Me.MoisterReducing_CheckBox.AutoSize = True
        Me.MoisterReducing_CheckBox.Location = New System.Drawing.Point(21, 108)
        Me.MoisterReducing_CheckBox.Name = "MoisterReducing_CheckBox"
        Me.MoisterReducing_CheckBox.Size = New System.Drawing.Size(178, 17)
        Me.MoisterReducing_CheckBox.TabIndex = 61
        Me.MoisterReducing_CheckBox.Text = "Antag att fuktnivån minskar med"
        Me.MoisterReducing_CheckBox.UseVisualStyleBackColor = True
        '
        'MoisterReducing_TextBox
        '
        Me.MoisterReducing_TextBox.Location = New System.Drawing.Point(205, 105)
        Me.MoisterReducing_TextBox.Name = "MoisterReducing_TextBox"
        Me.MoisterReducing_TextBox.Size = New System.Drawing.Size(67, 20)
        Me.MoisterReducing_TextBox.TabIndex = 62
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(278, 108)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 13)
        Me.Label22.TabIndex = 63
        Me.Label22.Text = "% per månad"
        '
        'FuktNivåer_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1611, 663)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.MoisterReducing_TextBox)
        Me.Controls.Add(Me.MoisterReducing_CheckBox)
        Me.Controls.Add(Me.Example_Button)
        Me.Controls.Add(Me.Button_Torkförlopp)
        Me.Controls.Add(Me.Panel_FuktTal)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Avfuktare_F3_TextBox)
        Me.Controls.Add(Me.Avfuktare_F2_TextBox)
        Me.Controls.Add(Me.Avfuktare_F1_TextBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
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
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FuktNivåer_Form"
        Me.Text = "Fuktproduktionen"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_FuktTal.ResumeLayout(False)
        Me.Panel_FuktTal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox_YV_Fas_1 As TextBox
    Friend WithEvents TextBox_Tak_Fas_1 As TextBox
    Friend WithEvents TextBox_Bjkl_ovan_Fas_1 As TextBox
    Friend WithEvents TextBox_Bjkl_under_Fas_1 As TextBox
    Friend WithEvents TextBox_Grund_Fas_1 As TextBox
    Friend WithEvents TextBox_IV_Fas_1 As TextBox
    Friend WithEvents TextBox_IV_Fas_2 As TextBox
    Friend WithEvents TextBox_Grund_Fas_2 As TextBox
    Friend WithEvents TextBox_Bjkl_ovan_Fas_2 As TextBox
    Friend WithEvents TextBox_Bjkl_under_Fas_2 As TextBox
    Friend WithEvents TextBox_Tak_Fas_2 As TextBox
    Friend WithEvents TextBox_YV_Fas_2 As TextBox
    Friend WithEvents TextBox_IV_Fas_3 As TextBox
    Friend WithEvents TextBox_Grund_Fas_3 As TextBox
    Friend WithEvents TextBox_Bjkl_ovan_Fas_3 As TextBox
    Friend WithEvents TextBox_Bjkl_under_Fas_3 As TextBox
    Friend WithEvents TextBox_Tak_Fas_3 As TextBox
    Friend WithEvents TextBox_YV_Fas_3 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Chock_F3_TextBox As TextBox
    Friend WithEvents Chock_F2_TextBox As TextBox
    Friend WithEvents Chock_F1_TextBox As TextBox
    Friend WithEvents Chock_Label As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Avfuktare_F3_TextBox As TextBox
    Friend WithEvents Avfuktare_F2_TextBox As TextBox
    Friend WithEvents Avfuktare_F1_TextBox As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Ok_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Button_Load As Button
    Friend WithEvents Button_Save As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox_FuktTal As TextBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel_FuktTal As Panel
    Friend WithEvents Label25 As Label
    Friend WithEvents Button_cancel_torktempo As Button
    Friend WithEvents Button_Ok_Torktempo As Button
    Friend WithEvents Button_Torkförlopp As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents TextBox_Slutvärde As TextBox
    Friend WithEvents Example_Button As Button
    Friend WithEvents MoisterReducing_CheckBox As CheckBox
    Friend WithEvents MoisterReducing_TextBox As TextBox
    Friend WithEvents Label22 As Label
End Class
