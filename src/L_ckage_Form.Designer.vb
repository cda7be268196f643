Partial Class Läckage_Form
    Inherits System.Windows.Forms.Form

    'OBS: Följande metod krävs av Windows Formulärdesigner.
    'Den kan ändras i Windows Formulärdesigner. Använd inte kodredigeraren för att ändra den.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Läckage_Form))
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Summa_Roof_Label_1 = New System.Windows.Forms.Label()
        Me.Summa_Wall_Label_1 = New System.Windows.Forms.Label()
        Me.Summa_Win_Label_1 = New System.Windows.Forms.Label()
        Me.Al_Roof_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Al_Wall_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Al_Win_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Ab_Roof_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Ab_Wall_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Ab_Win_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Sdjup_Roof_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Sdjup_Wall_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Sdjup_Win_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Sbredd_Roof_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Sbredd_Wall_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Sbredd_Win_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Summa_Label = New System.Windows.Forms.Label()
        Me.Al_Label = New System.Windows.Forms.Label()
        Me.Ab_Label = New System.Windows.Forms.Label()
        Me.Sdjup_Label = New System.Windows.Forms.Label()
        Me.Sbredd_Label = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Detaljer_Label = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.UE_Side_2_Label = New System.Windows.Forms.Label()
        Me.UE_Side_1_Label = New System.Windows.Forms.Label()
        Me.UE_Lä_Label = New System.Windows.Forms.Label()
        Me.UE_Lovart_Label = New System.Windows.Forms.Label()
        Me.UE_Roof_Label = New System.Windows.Forms.Label()
        Me.UE_Side_2_TextBox = New System.Windows.Forms.TextBox()
        Me.UE_Side_1_TextBox = New System.Windows.Forms.TextBox()
        Me.UE_Lä_TextBox = New System.Windows.Forms.TextBox()
        Me.UE_Lovart_TextBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.UE_Roof_TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Namn_Label_5 = New System.Windows.Forms.Label()
        Me.Namn_Label_4 = New System.Windows.Forms.Label()
        Me.Namn_Label_3 = New System.Windows.Forms.Label()
        Me.Namn_Label_2 = New System.Windows.Forms.Label()
        Me.Namn_Label_1 = New System.Windows.Forms.Label()
        Me.LeakageArea_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.LeakageArea_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.LeakageArea_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.LeakageArea_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.LeakageArea_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.LeakageArea_Label = New System.Windows.Forms.Label()
        Me.St_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.St_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.St_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.St_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.St_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.St_Label = New System.Windows.Forms.Label()
        Me.H_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.H_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.H_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.H_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.H_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.H_Label = New System.Windows.Forms.Label()
        Me.Bm_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Bm_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Bm_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Bm_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Bm_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Bm_Label = New System.Windows.Forms.Label()
        Me.ExtraLeakage_Panel = New System.Windows.Forms.Panel()
        Me.Roof_Exclude_Panel_2 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ExtraFas_Label = New System.Windows.Forms.Label()
        Me.ExtraLeakage_Cancel_Button = New System.Windows.Forms.Button()
        Me.ExtraLeakage_Ok_Button = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SammaIAllaFaser_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Extra_läckage_Label = New System.Windows.Forms.Label()
        Me.Plan_Label = New System.Windows.Forms.Label()
        Me.SelectFloor_ComboBox = New System.Windows.Forms.ComboBox()
        Me.SammaPåAllaPlan_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Detaljer_Panel = New System.Windows.Forms.Panel()
        Me.Detaljer_Cancel_Button = New System.Windows.Forms.Button()
        Me.Detaljer_Ok_Button = New System.Windows.Forms.Button()
        Me.SpaltLakage_11_RadioButton = New System.Windows.Forms.RadioButton()
        Me.SpaltLakage_12_RadioButton = New System.Windows.Forms.RadioButton()
        Me.SpaltLakage_13_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Detail_1_Button = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Detail_2_Button = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.SpaltLakage_23_RadioButton = New System.Windows.Forms.RadioButton()
        Me.SpaltLakage_22_RadioButton = New System.Windows.Forms.RadioButton()
        Me.SpaltLakage_21_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Extra_1_Button = New System.Windows.Forms.Button()
        Me.Extra_2_Button = New System.Windows.Forms.Button()
        Me.Fan_2_Button = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Detail_3_Button = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.SpaltLakage_33_RadioButton = New System.Windows.Forms.RadioButton()
        Me.SpaltLakage_32_RadioButton = New System.Windows.Forms.RadioButton()
        Me.SpaltLakage_31_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Extra_3_Button = New System.Windows.Forms.Button()
        Me.FormFaktor_Button = New System.Windows.Forms.Button()
        Me.Fan_Panel = New System.Windows.Forms.Panel()
        Me.FanResultat_Label = New System.Windows.Forms.Label()
        Me.FanFas_Label = New System.Windows.Forms.Label()
        Me.Fan_Cancel_Button = New System.Windows.Forms.Button()
        Me.Fan_Ok_Button = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.FanSamefas_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Våningsplan_ComboBox = New System.Windows.Forms.ComboBox()
        Me.FanSamePlan_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_Fan_4 = New System.Windows.Forms.TextBox()
        Me.TextBox_Fan_3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_Fan_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Fan_1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.FormFaktor_Panel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FormFaktor_Cancel_Button = New System.Windows.Forms.Button()
        Me.FormFaktor_Ok_Button = New System.Windows.Forms.Button()
        Me.Base_Panel = New System.Windows.Forms.Panel()
        Me.TabCtr = New System.Windows.Forms.TabControl()
        Me.TabPageFasad = New System.Windows.Forms.TabPage()
        Me.PictureBox_Facade_2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Facade_1 = New System.Windows.Forms.PictureBox()
        Me.ResultatFasad_Label = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Fasad_Spaltdjup_TextBox_Fas3 = New System.Windows.Forms.TextBox()
        Me.Fasad_Spaltbredd_TextBox_Fas3 = New System.Windows.Forms.TextBox()
        Me.Fasad_Spaltdjup_TextBox_Fas2 = New System.Windows.Forms.TextBox()
        Me.Fasad_Spaltbredd_TextBox_Fas2 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Fasad_Spaltdjup_TextBox_Fas1 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Fasad_Spaltbredd_TextBox_Fas1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Fasad_Sek_Höjd_TextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Fasad_Sek_Bredd_TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPageFönster = New System.Windows.Forms.TabPage()
        Me.ResultatWindow_Label = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Fönster_Spaltdjup_TextBox_Fas3 = New System.Windows.Forms.TextBox()
        Me.Fönster_Spaltbredd_TextBox_Fas3 = New System.Windows.Forms.TextBox()
        Me.Fönster_Spaltdjup_TextBox_Fas2 = New System.Windows.Forms.TextBox()
        Me.Fönster_Spaltbredd_TextBox_Fas2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Fönster_Spaltdjup_TextBox_Fas1 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Fönster_Spaltbredd_TextBox_Fas1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Fönster_Sek_Höjd_TextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Fönster_Sek_Bredd_TextBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPageTak = New System.Windows.Forms.TabPage()
        Me.Roof_Exclude_Panel = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.PictureBox_roof = New System.Windows.Forms.PictureBox()
        Me.ResultatRoof_Label = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Tak_Spaltdjup_TextBox_Fas3 = New System.Windows.Forms.TextBox()
        Me.Tak_Spaltbredd_TextBox_Fas3 = New System.Windows.Forms.TextBox()
        Me.Tak_Spaltdjup_TextBox_Fas2 = New System.Windows.Forms.TextBox()
        Me.Tak_Spaltbredd_TextBox_Fas2 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Tak_Spaltdjup_TextBox_Fas1 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Tak_Spaltbredd_TextBox_Fas1 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Tak_Sek_Höjd_TextBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Tak_Sek_Bredd_TextBox = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.FanPage = New System.Windows.Forms.TabPage()
        Me.Fan_1_Button = New System.Windows.Forms.Button()
        Me.Fan_3_Button = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.H = New System.Windows.Forms.Label()
        Me.UpDate_Button = New System.Windows.Forms.Button()
        Me.Våning_Label_10 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_10 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_10 = New System.Windows.Forms.Label()
        Me.Window_value_Label_10 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_10 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_10 = New System.Windows.Forms.Label()
        Me.Våning_Label_9 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_9 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_9 = New System.Windows.Forms.Label()
        Me.Window_value_Label_9 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_9 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_9 = New System.Windows.Forms.Label()
        Me.Våning_Label_8 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_8 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_8 = New System.Windows.Forms.Label()
        Me.Window_value_Label_8 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_8 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_8 = New System.Windows.Forms.Label()
        Me.Våning_Label_7 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_7 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_7 = New System.Windows.Forms.Label()
        Me.Window_value_Label_7 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_7 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_7 = New System.Windows.Forms.Label()
        Me.Våning_Label_6 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_6 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_6 = New System.Windows.Forms.Label()
        Me.Window_value_Label_6 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_6 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_6 = New System.Windows.Forms.Label()
        Me.Våning_Label_5 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_5 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_5 = New System.Windows.Forms.Label()
        Me.Window_value_Label_5 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_5 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_5 = New System.Windows.Forms.Label()
        Me.Våning_Label_4 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_4 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_4 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_4 = New System.Windows.Forms.Label()
        Me.Window_value_Label_4 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_4 = New System.Windows.Forms.Label()
        Me.Våning_Label_3 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_3 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_3 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_3 = New System.Windows.Forms.Label()
        Me.Window_value_Label_3 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_3 = New System.Windows.Forms.Label()
        Me.Våning_Label_2 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_2 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_2 = New System.Windows.Forms.Label()
        Me.Roof_value_Label_2 = New System.Windows.Forms.Label()
        Me.Window_value_Label_2 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_2 = New System.Windows.Forms.Label()
        Me.Våning_Label_1 = New System.Windows.Forms.Label()
        Me.Sort_value_Label_1 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Sum_value_Label_1 = New System.Windows.Forms.Label()
        Me.Label_RoofInfo = New System.Windows.Forms.Label()
        Me.Roof_value_Label_1 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Window_value_Label_1 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Fasad_value_Label_1 = New System.Windows.Forms.Label()
        Me.ExtraLeakage_Panel.SuspendLayout()
        Me.Roof_Exclude_Panel_2.SuspendLayout()
        Me.Detaljer_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Fan_Panel.SuspendLayout()
        Me.FormFaktor_Panel.SuspendLayout()
        Me.Base_Panel.SuspendLayout()
        Me.TabCtr.SuspendLayout()
        Me.TabPageFasad.SuspendLayout()
        CType(Me.PictureBox_Facade_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Facade_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageFönster.SuspendLayout()
        Me.TabPageTak.SuspendLayout()
        Me.Roof_Exclude_Panel.SuspendLayout()
        CType(Me.PictureBox_roof, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FanPage.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(13, 344)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(387, 92)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Summa_Roof_Label_1
        '
        Me.Summa_Roof_Label_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Summa_Roof_Label_1.Location = New System.Drawing.Point(389, 191)
        Me.Summa_Roof_Label_1.Name = "Summa_Roof_Label_1"
        Me.Summa_Roof_Label_1.Size = New System.Drawing.Size(74, 15)
        Me.Summa_Roof_Label_1.TabIndex = 112
        Me.Summa_Roof_Label_1.Text = "Summa"
        Me.Summa_Roof_Label_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Summa_Wall_Label_1
        '
        Me.Summa_Wall_Label_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Summa_Wall_Label_1.Location = New System.Drawing.Point(389, 166)
        Me.Summa_Wall_Label_1.Name = "Summa_Wall_Label_1"
        Me.Summa_Wall_Label_1.Size = New System.Drawing.Size(74, 15)
        Me.Summa_Wall_Label_1.TabIndex = 111
        Me.Summa_Wall_Label_1.Text = "Summa"
        Me.Summa_Wall_Label_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Summa_Win_Label_1
        '
        Me.Summa_Win_Label_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Summa_Win_Label_1.Location = New System.Drawing.Point(389, 141)
        Me.Summa_Win_Label_1.Name = "Summa_Win_Label_1"
        Me.Summa_Win_Label_1.Size = New System.Drawing.Size(74, 15)
        Me.Summa_Win_Label_1.TabIndex = 110
        Me.Summa_Win_Label_1.Text = "Summa"
        Me.Summa_Win_Label_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Al_Roof_TextBox_1
        '
        Me.Al_Roof_TextBox_1.Location = New System.Drawing.Point(312, 191)
        Me.Al_Roof_TextBox_1.Name = "Al_Roof_TextBox_1"
        Me.Al_Roof_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Al_Roof_TextBox_1.TabIndex = 109
        Me.Al_Roof_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Al_Wall_TextBox_1
        '
        Me.Al_Wall_TextBox_1.Location = New System.Drawing.Point(312, 166)
        Me.Al_Wall_TextBox_1.Name = "Al_Wall_TextBox_1"
        Me.Al_Wall_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Al_Wall_TextBox_1.TabIndex = 108
        Me.Al_Wall_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Al_Win_TextBox_1
        '
        Me.Al_Win_TextBox_1.Location = New System.Drawing.Point(312, 141)
        Me.Al_Win_TextBox_1.Name = "Al_Win_TextBox_1"
        Me.Al_Win_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Al_Win_TextBox_1.TabIndex = 107
        Me.Al_Win_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ab_Roof_TextBox_1
        '
        Me.Ab_Roof_TextBox_1.Location = New System.Drawing.Point(240, 191)
        Me.Ab_Roof_TextBox_1.Name = "Ab_Roof_TextBox_1"
        Me.Ab_Roof_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Ab_Roof_TextBox_1.TabIndex = 106
        Me.Ab_Roof_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ab_Wall_TextBox_1
        '
        Me.Ab_Wall_TextBox_1.Location = New System.Drawing.Point(240, 166)
        Me.Ab_Wall_TextBox_1.Name = "Ab_Wall_TextBox_1"
        Me.Ab_Wall_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Ab_Wall_TextBox_1.TabIndex = 105
        Me.Ab_Wall_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ab_Win_TextBox_1
        '
        Me.Ab_Win_TextBox_1.Location = New System.Drawing.Point(240, 141)
        Me.Ab_Win_TextBox_1.Name = "Ab_Win_TextBox_1"
        Me.Ab_Win_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Ab_Win_TextBox_1.TabIndex = 104
        Me.Ab_Win_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sdjup_Roof_TextBox_1
        '
        Me.Sdjup_Roof_TextBox_1.Location = New System.Drawing.Point(168, 191)
        Me.Sdjup_Roof_TextBox_1.Name = "Sdjup_Roof_TextBox_1"
        Me.Sdjup_Roof_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Sdjup_Roof_TextBox_1.TabIndex = 103
        Me.Sdjup_Roof_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sdjup_Wall_TextBox_1
        '
        Me.Sdjup_Wall_TextBox_1.Location = New System.Drawing.Point(168, 166)
        Me.Sdjup_Wall_TextBox_1.Name = "Sdjup_Wall_TextBox_1"
        Me.Sdjup_Wall_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Sdjup_Wall_TextBox_1.TabIndex = 102
        Me.Sdjup_Wall_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sdjup_Win_TextBox_1
        '
        Me.Sdjup_Win_TextBox_1.Location = New System.Drawing.Point(168, 141)
        Me.Sdjup_Win_TextBox_1.Name = "Sdjup_Win_TextBox_1"
        Me.Sdjup_Win_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Sdjup_Win_TextBox_1.TabIndex = 101
        Me.Sdjup_Win_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sbredd_Roof_TextBox_1
        '
        Me.Sbredd_Roof_TextBox_1.Location = New System.Drawing.Point(96, 191)
        Me.Sbredd_Roof_TextBox_1.Name = "Sbredd_Roof_TextBox_1"
        Me.Sbredd_Roof_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Sbredd_Roof_TextBox_1.TabIndex = 100
        Me.Sbredd_Roof_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sbredd_Wall_TextBox_1
        '
        Me.Sbredd_Wall_TextBox_1.Location = New System.Drawing.Point(96, 166)
        Me.Sbredd_Wall_TextBox_1.Name = "Sbredd_Wall_TextBox_1"
        Me.Sbredd_Wall_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Sbredd_Wall_TextBox_1.TabIndex = 99
        Me.Sbredd_Wall_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sbredd_Win_TextBox_1
        '
        Me.Sbredd_Win_TextBox_1.Location = New System.Drawing.Point(96, 141)
        Me.Sbredd_Win_TextBox_1.Name = "Sbredd_Win_TextBox_1"
        Me.Sbredd_Win_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Sbredd_Win_TextBox_1.TabIndex = 98
        Me.Sbredd_Win_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Summa_Label
        '
        Me.Summa_Label.AutoSize = True
        Me.Summa_Label.Location = New System.Drawing.Point(391, 121)
        Me.Summa_Label.Name = "Summa_Label"
        Me.Summa_Label.Size = New System.Drawing.Size(42, 13)
        Me.Summa_Label.TabIndex = 97
        Me.Summa_Label.Text = "Summa"
        '
        'Al_Label
        '
        Me.Al_Label.AutoSize = True
        Me.Al_Label.Location = New System.Drawing.Point(318, 121)
        Me.Al_Label.Name = "Al_Label"
        Me.Al_Label.Size = New System.Drawing.Size(16, 13)
        Me.Al_Label.TabIndex = 96
        Me.Al_Label.Text = "Al"
        '
        'Ab_Label
        '
        Me.Ab_Label.AutoSize = True
        Me.Ab_Label.Location = New System.Drawing.Point(256, 121)
        Me.Ab_Label.Name = "Ab_Label"
        Me.Ab_Label.Size = New System.Drawing.Size(20, 13)
        Me.Ab_Label.TabIndex = 95
        Me.Ab_Label.Text = "Ab"
        '
        'Sdjup_Label
        '
        Me.Sdjup_Label.AutoSize = True
        Me.Sdjup_Label.Location = New System.Drawing.Point(171, 121)
        Me.Sdjup_Label.Name = "Sdjup_Label"
        Me.Sdjup_Label.Size = New System.Drawing.Size(34, 13)
        Me.Sdjup_Label.TabIndex = 94
        Me.Sdjup_Label.Text = "Sdjup"
        '
        'Sbredd_Label
        '
        Me.Sbredd_Label.AutoSize = True
        Me.Sbredd_Label.Location = New System.Drawing.Point(103, 121)
        Me.Sbredd_Label.Name = "Sbredd_Label"
        Me.Sbredd_Label.Size = New System.Drawing.Size(41, 13)
        Me.Sbredd_Label.TabIndex = 93
        Me.Sbredd_Label.Text = "Sbredd"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 191)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "Tak"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "Vägg"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "Fönster"
        '
        'Detaljer_Label
        '
        Me.Detaljer_Label.AutoSize = True
        Me.Detaljer_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detaljer_Label.Location = New System.Drawing.Point(17, 92)
        Me.Detaljer_Label.Name = "Detaljer_Label"
        Me.Detaljer_Label.Size = New System.Drawing.Size(61, 13)
        Me.Detaljer_Label.TabIndex = 89
        Me.Detaljer_Label.Text = "Fas 1 Yta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(78, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 20)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Spaltläckage"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(383, 438)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.Cancel_Button.TabIndex = 245
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(302, 438)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(77, 37)
        Me.OK_Button.TabIndex = 244
        Me.OK_Button.Text = "Ok"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'UE_Side_2_Label
        '
        Me.UE_Side_2_Label.AutoSize = True
        Me.UE_Side_2_Label.Location = New System.Drawing.Point(377, 77)
        Me.UE_Side_2_Label.Name = "UE_Side_2_Label"
        Me.UE_Side_2_Label.Size = New System.Drawing.Size(37, 13)
        Me.UE_Side_2_Label.TabIndex = 243
        Me.UE_Side_2_Label.Text = "Sida 2"
        '
        'UE_Side_1_Label
        '
        Me.UE_Side_1_Label.AutoSize = True
        Me.UE_Side_1_Label.Location = New System.Drawing.Point(309, 77)
        Me.UE_Side_1_Label.Name = "UE_Side_1_Label"
        Me.UE_Side_1_Label.Size = New System.Drawing.Size(37, 13)
        Me.UE_Side_1_Label.TabIndex = 242
        Me.UE_Side_1_Label.Text = "Sida 1"
        '
        'UE_Lä_Label
        '
        Me.UE_Lä_Label.AutoSize = True
        Me.UE_Lä_Label.Location = New System.Drawing.Point(231, 77)
        Me.UE_Lä_Label.Name = "UE_Lä_Label"
        Me.UE_Lä_Label.Size = New System.Drawing.Size(19, 13)
        Me.UE_Lä_Label.TabIndex = 241
        Me.UE_Lä_Label.Text = "Lä"
        '
        'UE_Lovart_Label
        '
        Me.UE_Lovart_Label.AutoSize = True
        Me.UE_Lovart_Label.Location = New System.Drawing.Point(151, 77)
        Me.UE_Lovart_Label.Name = "UE_Lovart_Label"
        Me.UE_Lovart_Label.Size = New System.Drawing.Size(37, 13)
        Me.UE_Lovart_Label.TabIndex = 240
        Me.UE_Lovart_Label.Text = "Lovart"
        '
        'UE_Roof_Label
        '
        Me.UE_Roof_Label.AutoSize = True
        Me.UE_Roof_Label.Location = New System.Drawing.Point(79, 77)
        Me.UE_Roof_Label.Name = "UE_Roof_Label"
        Me.UE_Roof_Label.Size = New System.Drawing.Size(26, 13)
        Me.UE_Roof_Label.TabIndex = 239
        Me.UE_Roof_Label.Text = "Tak"
        '
        'UE_Side_2_TextBox
        '
        Me.UE_Side_2_TextBox.Location = New System.Drawing.Point(370, 93)
        Me.UE_Side_2_TextBox.Name = "UE_Side_2_TextBox"
        Me.UE_Side_2_TextBox.Size = New System.Drawing.Size(66, 20)
        Me.UE_Side_2_TextBox.TabIndex = 238
        Me.UE_Side_2_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UE_Side_1_TextBox
        '
        Me.UE_Side_1_TextBox.Location = New System.Drawing.Point(298, 93)
        Me.UE_Side_1_TextBox.Name = "UE_Side_1_TextBox"
        Me.UE_Side_1_TextBox.Size = New System.Drawing.Size(66, 20)
        Me.UE_Side_1_TextBox.TabIndex = 237
        Me.UE_Side_1_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UE_Lä_TextBox
        '
        Me.UE_Lä_TextBox.Location = New System.Drawing.Point(226, 93)
        Me.UE_Lä_TextBox.Name = "UE_Lä_TextBox"
        Me.UE_Lä_TextBox.Size = New System.Drawing.Size(66, 20)
        Me.UE_Lä_TextBox.TabIndex = 236
        Me.UE_Lä_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UE_Lovart_TextBox
        '
        Me.UE_Lovart_TextBox.Location = New System.Drawing.Point(154, 93)
        Me.UE_Lovart_TextBox.Name = "UE_Lovart_TextBox"
        Me.UE_Lovart_TextBox.Size = New System.Drawing.Size(66, 20)
        Me.UE_Lovart_TextBox.TabIndex = 235
        Me.UE_Lovart_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(442, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 234
        Me.Label27.Text = " [-]"
        '
        'UE_Roof_TextBox
        '
        Me.UE_Roof_TextBox.Location = New System.Drawing.Point(82, 93)
        Me.UE_Roof_TextBox.Name = "UE_Roof_TextBox"
        Me.UE_Roof_TextBox.Size = New System.Drawing.Size(66, 20)
        Me.UE_Roof_TextBox.TabIndex = 233
        Me.UE_Roof_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(78, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 20)
        Me.Label1.TabIndex = 246
        Me.Label1.Text = "Formfaktorer"
        '
        'Namn_Label_5
        '
        Me.Namn_Label_5.AutoSize = True
        Me.Namn_Label_5.Location = New System.Drawing.Point(86, 244)
        Me.Namn_Label_5.Name = "Namn_Label_5"
        Me.Namn_Label_5.Size = New System.Drawing.Size(37, 13)
        Me.Namn_Label_5.TabIndex = 251
        Me.Namn_Label_5.Text = "Sida 2"
        '
        'Namn_Label_4
        '
        Me.Namn_Label_4.AutoSize = True
        Me.Namn_Label_4.Location = New System.Drawing.Point(86, 219)
        Me.Namn_Label_4.Name = "Namn_Label_4"
        Me.Namn_Label_4.Size = New System.Drawing.Size(37, 13)
        Me.Namn_Label_4.TabIndex = 250
        Me.Namn_Label_4.Text = "Sida 1"
        '
        'Namn_Label_3
        '
        Me.Namn_Label_3.AutoSize = True
        Me.Namn_Label_3.Location = New System.Drawing.Point(86, 193)
        Me.Namn_Label_3.Name = "Namn_Label_3"
        Me.Namn_Label_3.Size = New System.Drawing.Size(19, 13)
        Me.Namn_Label_3.TabIndex = 249
        Me.Namn_Label_3.Text = "Lä"
        '
        'Namn_Label_2
        '
        Me.Namn_Label_2.AutoSize = True
        Me.Namn_Label_2.Location = New System.Drawing.Point(86, 168)
        Me.Namn_Label_2.Name = "Namn_Label_2"
        Me.Namn_Label_2.Size = New System.Drawing.Size(37, 13)
        Me.Namn_Label_2.TabIndex = 248
        Me.Namn_Label_2.Text = "Lovart"
        '
        'Namn_Label_1
        '
        Me.Namn_Label_1.AutoSize = True
        Me.Namn_Label_1.Location = New System.Drawing.Point(86, 143)
        Me.Namn_Label_1.Name = "Namn_Label_1"
        Me.Namn_Label_1.Size = New System.Drawing.Size(26, 13)
        Me.Namn_Label_1.TabIndex = 247
        Me.Namn_Label_1.Text = "Tak"
        '
        'LeakageArea_TextBox_5
        '
        Me.LeakageArea_TextBox_5.Location = New System.Drawing.Point(317, 241)
        Me.LeakageArea_TextBox_5.Name = "LeakageArea_TextBox_5"
        Me.LeakageArea_TextBox_5.Size = New System.Drawing.Size(66, 20)
        Me.LeakageArea_TextBox_5.TabIndex = 275
        Me.LeakageArea_TextBox_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeakageArea_TextBox_4
        '
        Me.LeakageArea_TextBox_4.Location = New System.Drawing.Point(317, 216)
        Me.LeakageArea_TextBox_4.Name = "LeakageArea_TextBox_4"
        Me.LeakageArea_TextBox_4.Size = New System.Drawing.Size(66, 20)
        Me.LeakageArea_TextBox_4.TabIndex = 274
        Me.LeakageArea_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeakageArea_TextBox_3
        '
        Me.LeakageArea_TextBox_3.Location = New System.Drawing.Point(317, 190)
        Me.LeakageArea_TextBox_3.Name = "LeakageArea_TextBox_3"
        Me.LeakageArea_TextBox_3.Size = New System.Drawing.Size(66, 20)
        Me.LeakageArea_TextBox_3.TabIndex = 273
        Me.LeakageArea_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeakageArea_TextBox_2
        '
        Me.LeakageArea_TextBox_2.Location = New System.Drawing.Point(317, 165)
        Me.LeakageArea_TextBox_2.Name = "LeakageArea_TextBox_2"
        Me.LeakageArea_TextBox_2.Size = New System.Drawing.Size(66, 20)
        Me.LeakageArea_TextBox_2.TabIndex = 272
        Me.LeakageArea_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeakageArea_TextBox_1
        '
        Me.LeakageArea_TextBox_1.Location = New System.Drawing.Point(317, 140)
        Me.LeakageArea_TextBox_1.Name = "LeakageArea_TextBox_1"
        Me.LeakageArea_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.LeakageArea_TextBox_1.TabIndex = 271
        Me.LeakageArea_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LeakageArea_Label
        '
        Me.LeakageArea_Label.Location = New System.Drawing.Point(314, 103)
        Me.LeakageArea_Label.Name = "LeakageArea_Label"
        Me.LeakageArea_Label.Size = New System.Drawing.Size(69, 34)
        Me.LeakageArea_Label.TabIndex = 270
        Me.LeakageArea_Label.Text = "Läck Area [m²]"
        '
        'St_TextBox_5
        '
        Me.St_TextBox_5.Location = New System.Drawing.Point(281, 241)
        Me.St_TextBox_5.Name = "St_TextBox_5"
        Me.St_TextBox_5.Size = New System.Drawing.Size(30, 20)
        Me.St_TextBox_5.TabIndex = 269
        Me.St_TextBox_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'St_TextBox_4
        '
        Me.St_TextBox_4.Location = New System.Drawing.Point(281, 216)
        Me.St_TextBox_4.Name = "St_TextBox_4"
        Me.St_TextBox_4.Size = New System.Drawing.Size(30, 20)
        Me.St_TextBox_4.TabIndex = 268
        Me.St_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'St_TextBox_3
        '
        Me.St_TextBox_3.Location = New System.Drawing.Point(281, 190)
        Me.St_TextBox_3.Name = "St_TextBox_3"
        Me.St_TextBox_3.Size = New System.Drawing.Size(30, 20)
        Me.St_TextBox_3.TabIndex = 267
        Me.St_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'St_TextBox_2
        '
        Me.St_TextBox_2.Location = New System.Drawing.Point(281, 165)
        Me.St_TextBox_2.Name = "St_TextBox_2"
        Me.St_TextBox_2.Size = New System.Drawing.Size(30, 20)
        Me.St_TextBox_2.TabIndex = 266
        Me.St_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'St_TextBox_1
        '
        Me.St_TextBox_1.Location = New System.Drawing.Point(281, 140)
        Me.St_TextBox_1.Name = "St_TextBox_1"
        Me.St_TextBox_1.Size = New System.Drawing.Size(30, 20)
        Me.St_TextBox_1.TabIndex = 265
        Me.St_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'St_Label
        '
        Me.St_Label.Location = New System.Drawing.Point(278, 103)
        Me.St_Label.Name = "St_Label"
        Me.St_Label.Size = New System.Drawing.Size(33, 34)
        Me.St_Label.TabIndex = 264
        Me.St_Label.Text = "Antal [st]"
        '
        'H_TextBox_5
        '
        Me.H_TextBox_5.Location = New System.Drawing.Point(209, 241)
        Me.H_TextBox_5.Name = "H_TextBox_5"
        Me.H_TextBox_5.Size = New System.Drawing.Size(66, 20)
        Me.H_TextBox_5.TabIndex = 263
        Me.H_TextBox_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'H_TextBox_4
        '
        Me.H_TextBox_4.Location = New System.Drawing.Point(209, 216)
        Me.H_TextBox_4.Name = "H_TextBox_4"
        Me.H_TextBox_4.Size = New System.Drawing.Size(66, 20)
        Me.H_TextBox_4.TabIndex = 262
        Me.H_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'H_TextBox_3
        '
        Me.H_TextBox_3.Location = New System.Drawing.Point(209, 190)
        Me.H_TextBox_3.Name = "H_TextBox_3"
        Me.H_TextBox_3.Size = New System.Drawing.Size(66, 20)
        Me.H_TextBox_3.TabIndex = 261
        Me.H_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'H_TextBox_2
        '
        Me.H_TextBox_2.Location = New System.Drawing.Point(209, 165)
        Me.H_TextBox_2.Name = "H_TextBox_2"
        Me.H_TextBox_2.Size = New System.Drawing.Size(66, 20)
        Me.H_TextBox_2.TabIndex = 260
        Me.H_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'H_TextBox_1
        '
        Me.H_TextBox_1.Location = New System.Drawing.Point(209, 140)
        Me.H_TextBox_1.Name = "H_TextBox_1"
        Me.H_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.H_TextBox_1.TabIndex = 259
        Me.H_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'H_Label
        '
        Me.H_Label.Location = New System.Drawing.Point(206, 103)
        Me.H_Label.Name = "H_Label"
        Me.H_Label.Size = New System.Drawing.Size(69, 34)
        Me.H_Label.TabIndex = 258
        Me.H_Label.Text = "Höjd [m]"
        '
        'Bm_TextBox_5
        '
        Me.Bm_TextBox_5.Location = New System.Drawing.Point(134, 241)
        Me.Bm_TextBox_5.Name = "Bm_TextBox_5"
        Me.Bm_TextBox_5.Size = New System.Drawing.Size(66, 20)
        Me.Bm_TextBox_5.TabIndex = 257
        Me.Bm_TextBox_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bm_TextBox_4
        '
        Me.Bm_TextBox_4.Location = New System.Drawing.Point(134, 216)
        Me.Bm_TextBox_4.Name = "Bm_TextBox_4"
        Me.Bm_TextBox_4.Size = New System.Drawing.Size(66, 20)
        Me.Bm_TextBox_4.TabIndex = 256
        Me.Bm_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bm_TextBox_3
        '
        Me.Bm_TextBox_3.Location = New System.Drawing.Point(134, 190)
        Me.Bm_TextBox_3.Name = "Bm_TextBox_3"
        Me.Bm_TextBox_3.Size = New System.Drawing.Size(66, 20)
        Me.Bm_TextBox_3.TabIndex = 255
        Me.Bm_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bm_TextBox_2
        '
        Me.Bm_TextBox_2.Location = New System.Drawing.Point(134, 165)
        Me.Bm_TextBox_2.Name = "Bm_TextBox_2"
        Me.Bm_TextBox_2.Size = New System.Drawing.Size(66, 20)
        Me.Bm_TextBox_2.TabIndex = 254
        Me.Bm_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bm_TextBox_1
        '
        Me.Bm_TextBox_1.Location = New System.Drawing.Point(134, 140)
        Me.Bm_TextBox_1.Name = "Bm_TextBox_1"
        Me.Bm_TextBox_1.Size = New System.Drawing.Size(66, 20)
        Me.Bm_TextBox_1.TabIndex = 253
        Me.Bm_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bm_Label
        '
        Me.Bm_Label.Location = New System.Drawing.Point(131, 103)
        Me.Bm_Label.Name = "Bm_Label"
        Me.Bm_Label.Size = New System.Drawing.Size(69, 34)
        Me.Bm_Label.TabIndex = 252
        Me.Bm_Label.Text = "Bredd [m]"
        '
        'ExtraLeakage_Panel
        '
        Me.ExtraLeakage_Panel.Controls.Add(Me.Roof_Exclude_Panel_2)
        Me.ExtraLeakage_Panel.Controls.Add(Me.ExtraFas_Label)
        Me.ExtraLeakage_Panel.Controls.Add(Me.ExtraLeakage_Cancel_Button)
        Me.ExtraLeakage_Panel.Controls.Add(Me.ExtraLeakage_Ok_Button)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Label7)
        Me.ExtraLeakage_Panel.Controls.Add(Me.SammaIAllaFaser_CheckBox)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Extra_läckage_Label)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Plan_Label)
        Me.ExtraLeakage_Panel.Controls.Add(Me.SelectFloor_ComboBox)
        Me.ExtraLeakage_Panel.Controls.Add(Me.SammaPåAllaPlan_CheckBox)
        Me.ExtraLeakage_Panel.Controls.Add(Me.LeakageArea_TextBox_5)
        Me.ExtraLeakage_Panel.Controls.Add(Me.LeakageArea_TextBox_4)
        Me.ExtraLeakage_Panel.Controls.Add(Me.LeakageArea_TextBox_3)
        Me.ExtraLeakage_Panel.Controls.Add(Me.LeakageArea_TextBox_2)
        Me.ExtraLeakage_Panel.Controls.Add(Me.LeakageArea_TextBox_1)
        Me.ExtraLeakage_Panel.Controls.Add(Me.LeakageArea_Label)
        Me.ExtraLeakage_Panel.Controls.Add(Me.St_TextBox_5)
        Me.ExtraLeakage_Panel.Controls.Add(Me.St_TextBox_4)
        Me.ExtraLeakage_Panel.Controls.Add(Me.St_TextBox_3)
        Me.ExtraLeakage_Panel.Controls.Add(Me.St_TextBox_2)
        Me.ExtraLeakage_Panel.Controls.Add(Me.St_TextBox_1)
        Me.ExtraLeakage_Panel.Controls.Add(Me.St_Label)
        Me.ExtraLeakage_Panel.Controls.Add(Me.H_TextBox_5)
        Me.ExtraLeakage_Panel.Controls.Add(Me.H_TextBox_4)
        Me.ExtraLeakage_Panel.Controls.Add(Me.H_TextBox_3)
        Me.ExtraLeakage_Panel.Controls.Add(Me.H_TextBox_2)
        Me.ExtraLeakage_Panel.Controls.Add(Me.H_TextBox_1)
        Me.ExtraLeakage_Panel.Controls.Add(Me.H_Label)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Bm_TextBox_5)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Bm_TextBox_4)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Bm_TextBox_3)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Bm_TextBox_2)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Bm_TextBox_1)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Bm_Label)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Namn_Label_5)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Namn_Label_4)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Namn_Label_3)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Namn_Label_2)
        Me.ExtraLeakage_Panel.Controls.Add(Me.Namn_Label_1)
        Me.ExtraLeakage_Panel.Location = New System.Drawing.Point(529, 23)
        Me.ExtraLeakage_Panel.Name = "ExtraLeakage_Panel"
        Me.ExtraLeakage_Panel.Size = New System.Drawing.Size(514, 386)
        Me.ExtraLeakage_Panel.TabIndex = 276
        Me.ExtraLeakage_Panel.Visible = False
        '
        'Roof_Exclude_Panel_2
        '
        Me.Roof_Exclude_Panel_2.Controls.Add(Me.Label59)
        Me.Roof_Exclude_Panel_2.Location = New System.Drawing.Point(127, 134)
        Me.Roof_Exclude_Panel_2.Name = "Roof_Exclude_Panel_2"
        Me.Roof_Exclude_Panel_2.Size = New System.Drawing.Size(256, 27)
        Me.Roof_Exclude_Panel_2.TabIndex = 339
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(58, 5)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(126, 13)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "Tas ej med i beräkningen"
        '
        'ExtraFas_Label
        '
        Me.ExtraFas_Label.AutoSize = True
        Me.ExtraFas_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraFas_Label.Location = New System.Drawing.Point(132, 45)
        Me.ExtraFas_Label.Name = "ExtraFas_Label"
        Me.ExtraFas_Label.Size = New System.Drawing.Size(61, 13)
        Me.ExtraFas_Label.TabIndex = 357
        Me.ExtraFas_Label.Text = "Fas 1 Yta"
        '
        'ExtraLeakage_Cancel_Button
        '
        Me.ExtraLeakage_Cancel_Button.Location = New System.Drawing.Point(346, 307)
        Me.ExtraLeakage_Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.ExtraLeakage_Cancel_Button.Name = "ExtraLeakage_Cancel_Button"
        Me.ExtraLeakage_Cancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.ExtraLeakage_Cancel_Button.TabIndex = 284
        Me.ExtraLeakage_Cancel_Button.Text = "Avbryt"
        Me.ExtraLeakage_Cancel_Button.UseVisualStyleBackColor = True
        '
        'ExtraLeakage_Ok_Button
        '
        Me.ExtraLeakage_Ok_Button.Location = New System.Drawing.Point(265, 307)
        Me.ExtraLeakage_Ok_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.ExtraLeakage_Ok_Button.Name = "ExtraLeakage_Ok_Button"
        Me.ExtraLeakage_Ok_Button.Size = New System.Drawing.Size(77, 37)
        Me.ExtraLeakage_Ok_Button.TabIndex = 283
        Me.ExtraLeakage_Ok_Button.Text = "Ok"
        Me.ExtraLeakage_Ok_Button.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(79, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 282
        Me.Label7.Text = "Fas"
        '
        'SammaIAllaFaser_CheckBox
        '
        Me.SammaIAllaFaser_CheckBox.AutoSize = True
        Me.SammaIAllaFaser_CheckBox.Location = New System.Drawing.Point(265, 50)
        Me.SammaIAllaFaser_CheckBox.Name = "SammaIAllaFaser_CheckBox"
        Me.SammaIAllaFaser_CheckBox.Size = New System.Drawing.Size(111, 17)
        Me.SammaIAllaFaser_CheckBox.TabIndex = 280
        Me.SammaIAllaFaser_CheckBox.Text = "Samma i alla faser"
        Me.SammaIAllaFaser_CheckBox.UseVisualStyleBackColor = True
        Me.SammaIAllaFaser_CheckBox.Visible = False
        '
        'Extra_läckage_Label
        '
        Me.Extra_läckage_Label.AutoSize = True
        Me.Extra_läckage_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Extra_läckage_Label.Location = New System.Drawing.Point(78, 16)
        Me.Extra_läckage_Label.Name = "Extra_läckage_Label"
        Me.Extra_läckage_Label.Size = New System.Drawing.Size(105, 20)
        Me.Extra_läckage_Label.TabIndex = 279
        Me.Extra_läckage_Label.Text = "Extra läckage"
        '
        'Plan_Label
        '
        Me.Plan_Label.AutoSize = True
        Me.Plan_Label.Location = New System.Drawing.Point(79, 72)
        Me.Plan_Label.Name = "Plan_Label"
        Me.Plan_Label.Size = New System.Drawing.Size(28, 13)
        Me.Plan_Label.TabIndex = 278
        Me.Plan_Label.Text = "Plan"
        '
        'SelectFloor_ComboBox
        '
        Me.SelectFloor_ComboBox.FormattingEnabled = True
        Me.SelectFloor_ComboBox.Location = New System.Drawing.Point(134, 68)
        Me.SelectFloor_ComboBox.Name = "SelectFloor_ComboBox"
        Me.SelectFloor_ComboBox.Size = New System.Drawing.Size(85, 21)
        Me.SelectFloor_ComboBox.TabIndex = 277
        '
        'SammaPåAllaPlan_CheckBox
        '
        Me.SammaPåAllaPlan_CheckBox.AutoSize = True
        Me.SammaPåAllaPlan_CheckBox.Location = New System.Drawing.Point(265, 72)
        Me.SammaPåAllaPlan_CheckBox.Name = "SammaPåAllaPlan_CheckBox"
        Me.SammaPåAllaPlan_CheckBox.Size = New System.Drawing.Size(118, 17)
        Me.SammaPåAllaPlan_CheckBox.TabIndex = 276
        Me.SammaPåAllaPlan_CheckBox.Text = "Samma på alla plan"
        Me.SammaPåAllaPlan_CheckBox.UseVisualStyleBackColor = True
        Me.SammaPåAllaPlan_CheckBox.Visible = False
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(27, 622)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(272, 22)
        Me.Button_Load.TabIndex = 324
        Me.Button_Load.Text = "Hämta information från fil"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(27, 599)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(272, 22)
        Me.Button_Save.TabIndex = 323
        Me.Button_Save.Text = "Spara information på fil"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Detaljer_Panel
        '
        Me.Detaljer_Panel.Controls.Add(Me.Detaljer_Cancel_Button)
        Me.Detaljer_Panel.Controls.Add(Me.Detaljer_Ok_Button)
        Me.Detaljer_Panel.Controls.Add(Me.Summa_Roof_Label_1)
        Me.Detaljer_Panel.Controls.Add(Me.Summa_Wall_Label_1)
        Me.Detaljer_Panel.Controls.Add(Me.Summa_Win_Label_1)
        Me.Detaljer_Panel.Controls.Add(Me.Al_Roof_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Al_Wall_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Al_Win_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Ab_Roof_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Ab_Wall_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Ab_Win_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Sdjup_Roof_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Sdjup_Wall_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Sdjup_Win_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Sbredd_Roof_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Sbredd_Wall_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Sbredd_Win_TextBox_1)
        Me.Detaljer_Panel.Controls.Add(Me.Summa_Label)
        Me.Detaljer_Panel.Controls.Add(Me.Al_Label)
        Me.Detaljer_Panel.Controls.Add(Me.Ab_Label)
        Me.Detaljer_Panel.Controls.Add(Me.Sdjup_Label)
        Me.Detaljer_Panel.Controls.Add(Me.Sbredd_Label)
        Me.Detaljer_Panel.Controls.Add(Me.Label6)
        Me.Detaljer_Panel.Controls.Add(Me.Label5)
        Me.Detaljer_Panel.Controls.Add(Me.Label4)
        Me.Detaljer_Panel.Controls.Add(Me.Detaljer_Label)
        Me.Detaljer_Panel.Controls.Add(Me.Label2)
        Me.Detaljer_Panel.Location = New System.Drawing.Point(1058, 23)
        Me.Detaljer_Panel.Name = "Detaljer_Panel"
        Me.Detaljer_Panel.Size = New System.Drawing.Size(514, 386)
        Me.Detaljer_Panel.TabIndex = 325
        Me.Detaljer_Panel.Visible = False
        '
        'Detaljer_Cancel_Button
        '
        Me.Detaljer_Cancel_Button.Location = New System.Drawing.Point(346, 307)
        Me.Detaljer_Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Detaljer_Cancel_Button.Name = "Detaljer_Cancel_Button"
        Me.Detaljer_Cancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.Detaljer_Cancel_Button.TabIndex = 286
        Me.Detaljer_Cancel_Button.Text = "Avbryt"
        Me.Detaljer_Cancel_Button.UseVisualStyleBackColor = True
        '
        'Detaljer_Ok_Button
        '
        Me.Detaljer_Ok_Button.Location = New System.Drawing.Point(265, 307)
        Me.Detaljer_Ok_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Detaljer_Ok_Button.Name = "Detaljer_Ok_Button"
        Me.Detaljer_Ok_Button.Size = New System.Drawing.Size(77, 37)
        Me.Detaljer_Ok_Button.TabIndex = 285
        Me.Detaljer_Ok_Button.Text = "Ok"
        Me.Detaljer_Ok_Button.UseVisualStyleBackColor = True
        '
        'SpaltLakage_11_RadioButton
        '
        Me.SpaltLakage_11_RadioButton.AutoSize = True
        Me.SpaltLakage_11_RadioButton.Location = New System.Drawing.Point(16, 38)
        Me.SpaltLakage_11_RadioButton.Name = "SpaltLakage_11_RadioButton"
        Me.SpaltLakage_11_RadioButton.Size = New System.Drawing.Size(118, 17)
        Me.SpaltLakage_11_RadioButton.TabIndex = 326
        Me.SpaltLakage_11_RadioButton.Text = "Stora läckage areor"
        Me.SpaltLakage_11_RadioButton.UseVisualStyleBackColor = True
        '
        'SpaltLakage_12_RadioButton
        '
        Me.SpaltLakage_12_RadioButton.AutoSize = True
        Me.SpaltLakage_12_RadioButton.Checked = True
        Me.SpaltLakage_12_RadioButton.Location = New System.Drawing.Point(16, 61)
        Me.SpaltLakage_12_RadioButton.Name = "SpaltLakage_12_RadioButton"
        Me.SpaltLakage_12_RadioButton.Size = New System.Drawing.Size(152, 17)
        Me.SpaltLakage_12_RadioButton.TabIndex = 327
        Me.SpaltLakage_12_RadioButton.TabStop = True
        Me.SpaltLakage_12_RadioButton.Text = "Normala fas1 läckageareor"
        Me.SpaltLakage_12_RadioButton.UseVisualStyleBackColor = True
        '
        'SpaltLakage_13_RadioButton
        '
        Me.SpaltLakage_13_RadioButton.AutoSize = True
        Me.SpaltLakage_13_RadioButton.Location = New System.Drawing.Point(16, 84)
        Me.SpaltLakage_13_RadioButton.Name = "SpaltLakage_13_RadioButton"
        Me.SpaltLakage_13_RadioButton.Size = New System.Drawing.Size(114, 17)
        Me.SpaltLakage_13_RadioButton.TabIndex = 328
        Me.SpaltLakage_13_RadioButton.Text = "Små läckage areor"
        Me.SpaltLakage_13_RadioButton.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(12, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(131, 20)
        Me.Label33.TabIndex = 329
        Me.Label33.Text = "Luftläckage fas 1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Detail_1_Button)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.SpaltLakage_13_RadioButton)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.SpaltLakage_12_RadioButton)
        Me.Panel3.Controls.Add(Me.SpaltLakage_11_RadioButton)
        Me.Panel3.Location = New System.Drawing.Point(12, 754)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(384, 114)
        Me.Panel3.TabIndex = 330
        '
        'Detail_1_Button
        '
        Me.Detail_1_Button.Location = New System.Drawing.Point(216, 8)
        Me.Detail_1_Button.Name = "Detail_1_Button"
        Me.Detail_1_Button.Size = New System.Drawing.Size(148, 28)
        Me.Detail_1_Button.TabIndex = 336
        Me.Detail_1_Button.Text = "Visa detraljer"
        Me.Detail_1_Button.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Detail_2_Button)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.SpaltLakage_23_RadioButton)
        Me.Panel4.Controls.Add(Me.SpaltLakage_22_RadioButton)
        Me.Panel4.Controls.Add(Me.SpaltLakage_21_RadioButton)
        Me.Panel4.Location = New System.Drawing.Point(51, 90)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(384, 114)
        Me.Panel4.TabIndex = 331
        '
        'Detail_2_Button
        '
        Me.Detail_2_Button.Location = New System.Drawing.Point(217, 15)
        Me.Detail_2_Button.Name = "Detail_2_Button"
        Me.Detail_2_Button.Size = New System.Drawing.Size(148, 28)
        Me.Detail_2_Button.TabIndex = 337
        Me.Detail_2_Button.Text = "Visa detraljer"
        Me.Detail_2_Button.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(12, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(131, 20)
        Me.Label34.TabIndex = 329
        Me.Label34.Text = "Luftläckage fas 2"
        '
        'SpaltLakage_23_RadioButton
        '
        Me.SpaltLakage_23_RadioButton.AutoSize = True
        Me.SpaltLakage_23_RadioButton.Location = New System.Drawing.Point(16, 84)
        Me.SpaltLakage_23_RadioButton.Name = "SpaltLakage_23_RadioButton"
        Me.SpaltLakage_23_RadioButton.Size = New System.Drawing.Size(114, 17)
        Me.SpaltLakage_23_RadioButton.TabIndex = 328
        Me.SpaltLakage_23_RadioButton.Text = "Små läckage areor"
        Me.SpaltLakage_23_RadioButton.UseVisualStyleBackColor = True
        '
        'SpaltLakage_22_RadioButton
        '
        Me.SpaltLakage_22_RadioButton.AutoSize = True
        Me.SpaltLakage_22_RadioButton.Checked = True
        Me.SpaltLakage_22_RadioButton.Location = New System.Drawing.Point(16, 61)
        Me.SpaltLakage_22_RadioButton.Name = "SpaltLakage_22_RadioButton"
        Me.SpaltLakage_22_RadioButton.Size = New System.Drawing.Size(132, 17)
        Me.SpaltLakage_22_RadioButton.TabIndex = 327
        Me.SpaltLakage_22_RadioButton.TabStop = True
        Me.SpaltLakage_22_RadioButton.Text = "Normala läckage areor"
        Me.SpaltLakage_22_RadioButton.UseVisualStyleBackColor = True
        '
        'SpaltLakage_21_RadioButton
        '
        Me.SpaltLakage_21_RadioButton.AutoSize = True
        Me.SpaltLakage_21_RadioButton.Location = New System.Drawing.Point(16, 38)
        Me.SpaltLakage_21_RadioButton.Name = "SpaltLakage_21_RadioButton"
        Me.SpaltLakage_21_RadioButton.Size = New System.Drawing.Size(118, 17)
        Me.SpaltLakage_21_RadioButton.TabIndex = 326
        Me.SpaltLakage_21_RadioButton.Text = "Stora läckage areor"
        Me.SpaltLakage_21_RadioButton.UseVisualStyleBackColor = True
        '
        'Extra_1_Button
        '
        Me.Extra_1_Button.Location = New System.Drawing.Point(532, 832)
        Me.Extra_1_Button.Name = "Extra_1_Button"
        Me.Extra_1_Button.Size = New System.Drawing.Size(148, 28)
        Me.Extra_1_Button.TabIndex = 330
        Me.Extra_1_Button.Text = "Extra läckage fas 1"
        Me.Extra_1_Button.UseVisualStyleBackColor = True
        '
        'Extra_2_Button
        '
        Me.Extra_2_Button.Location = New System.Drawing.Point(686, 832)
        Me.Extra_2_Button.Name = "Extra_2_Button"
        Me.Extra_2_Button.Size = New System.Drawing.Size(148, 28)
        Me.Extra_2_Button.TabIndex = 334
        Me.Extra_2_Button.Text = "Extra läckage fas 2"
        Me.Extra_2_Button.UseVisualStyleBackColor = True
        '
        'Fan_2_Button
        '
        Me.Fan_2_Button.Location = New System.Drawing.Point(76, 100)
        Me.Fan_2_Button.Name = "Fan_2_Button"
        Me.Fan_2_Button.Size = New System.Drawing.Size(247, 28)
        Me.Fan_2_Button.TabIndex = 335
        Me.Fan_2_Button.Text = "Fläktutrustning fas 2"
        Me.Fan_2_Button.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Detail_3_Button)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.SpaltLakage_33_RadioButton)
        Me.Panel5.Controls.Add(Me.SpaltLakage_32_RadioButton)
        Me.Panel5.Controls.Add(Me.SpaltLakage_31_RadioButton)
        Me.Panel5.Location = New System.Drawing.Point(48, 754)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(384, 114)
        Me.Panel5.TabIndex = 332
        '
        'Detail_3_Button
        '
        Me.Detail_3_Button.Location = New System.Drawing.Point(216, 11)
        Me.Detail_3_Button.Name = "Detail_3_Button"
        Me.Detail_3_Button.Size = New System.Drawing.Size(148, 28)
        Me.Detail_3_Button.TabIndex = 336
        Me.Detail_3_Button.Text = "Visa detraljer"
        Me.Detail_3_Button.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(12, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(131, 20)
        Me.Label35.TabIndex = 329
        Me.Label35.Text = "Luftläckage fas 3"
        '
        'SpaltLakage_33_RadioButton
        '
        Me.SpaltLakage_33_RadioButton.AutoSize = True
        Me.SpaltLakage_33_RadioButton.Location = New System.Drawing.Point(16, 84)
        Me.SpaltLakage_33_RadioButton.Name = "SpaltLakage_33_RadioButton"
        Me.SpaltLakage_33_RadioButton.Size = New System.Drawing.Size(114, 17)
        Me.SpaltLakage_33_RadioButton.TabIndex = 328
        Me.SpaltLakage_33_RadioButton.Text = "Små läckage areor"
        Me.SpaltLakage_33_RadioButton.UseVisualStyleBackColor = True
        '
        'SpaltLakage_32_RadioButton
        '
        Me.SpaltLakage_32_RadioButton.AutoSize = True
        Me.SpaltLakage_32_RadioButton.Checked = True
        Me.SpaltLakage_32_RadioButton.Location = New System.Drawing.Point(16, 61)
        Me.SpaltLakage_32_RadioButton.Name = "SpaltLakage_32_RadioButton"
        Me.SpaltLakage_32_RadioButton.Size = New System.Drawing.Size(132, 17)
        Me.SpaltLakage_32_RadioButton.TabIndex = 327
        Me.SpaltLakage_32_RadioButton.TabStop = True
        Me.SpaltLakage_32_RadioButton.Text = "Normala läckage areor"
        Me.SpaltLakage_32_RadioButton.UseVisualStyleBackColor = True
        '
        'SpaltLakage_31_RadioButton
        '
        Me.SpaltLakage_31_RadioButton.AutoSize = True
        Me.SpaltLakage_31_RadioButton.Location = New System.Drawing.Point(16, 38)
        Me.SpaltLakage_31_RadioButton.Name = "SpaltLakage_31_RadioButton"
        Me.SpaltLakage_31_RadioButton.Size = New System.Drawing.Size(118, 17)
        Me.SpaltLakage_31_RadioButton.TabIndex = 326
        Me.SpaltLakage_31_RadioButton.Text = "Stora läckage areor"
        Me.SpaltLakage_31_RadioButton.UseVisualStyleBackColor = True
        '
        'Extra_3_Button
        '
        Me.Extra_3_Button.Location = New System.Drawing.Point(840, 832)
        Me.Extra_3_Button.Name = "Extra_3_Button"
        Me.Extra_3_Button.Size = New System.Drawing.Size(148, 28)
        Me.Extra_3_Button.TabIndex = 334
        Me.Extra_3_Button.UseVisualStyleBackColor = True
        '
        'FormFaktor_Button
        '
        Me.FormFaktor_Button.Location = New System.Drawing.Point(15, 447)
        Me.FormFaktor_Button.Name = "FormFaktor_Button"
        Me.FormFaktor_Button.Size = New System.Drawing.Size(148, 28)
        Me.FormFaktor_Button.TabIndex = 335
        Me.FormFaktor_Button.Text = "Formfaktorer"
        Me.FormFaktor_Button.UseVisualStyleBackColor = True
        '
        'Fan_Panel
        '
        Me.Fan_Panel.Controls.Add(Me.FanResultat_Label)
        Me.Fan_Panel.Controls.Add(Me.FanFas_Label)
        Me.Fan_Panel.Controls.Add(Me.Fan_Cancel_Button)
        Me.Fan_Panel.Controls.Add(Me.Fan_Ok_Button)
        Me.Fan_Panel.Controls.Add(Me.Label36)
        Me.Fan_Panel.Controls.Add(Me.FanSamefas_CheckBox)
        Me.Fan_Panel.Controls.Add(Me.Label37)
        Me.Fan_Panel.Controls.Add(Me.Våningsplan_ComboBox)
        Me.Fan_Panel.Controls.Add(Me.FanSamePlan_CheckBox)
        Me.Fan_Panel.Controls.Add(Me.Label32)
        Me.Fan_Panel.Controls.Add(Me.Label31)
        Me.Fan_Panel.Controls.Add(Me.Label10)
        Me.Fan_Panel.Controls.Add(Me.TextBox_Fan_4)
        Me.Fan_Panel.Controls.Add(Me.TextBox_Fan_3)
        Me.Fan_Panel.Controls.Add(Me.Label8)
        Me.Fan_Panel.Controls.Add(Me.Label14)
        Me.Fan_Panel.Controls.Add(Me.Label15)
        Me.Fan_Panel.Controls.Add(Me.TextBox_Fan_2)
        Me.Fan_Panel.Controls.Add(Me.TextBox_Fan_1)
        Me.Fan_Panel.Controls.Add(Me.Label16)
        Me.Fan_Panel.Location = New System.Drawing.Point(529, 431)
        Me.Fan_Panel.Name = "Fan_Panel"
        Me.Fan_Panel.Size = New System.Drawing.Size(514, 386)
        Me.Fan_Panel.TabIndex = 336
        Me.Fan_Panel.Visible = False
        '
        'FanResultat_Label
        '
        Me.FanResultat_Label.Location = New System.Drawing.Point(24, 173)
        Me.FanResultat_Label.Name = "FanResultat_Label"
        Me.FanResultat_Label.Size = New System.Drawing.Size(469, 94)
        Me.FanResultat_Label.TabIndex = 357
        Me.FanResultat_Label.Text = "----"
        '
        'FanFas_Label
        '
        Me.FanFas_Label.AutoSize = True
        Me.FanFas_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FanFas_Label.Location = New System.Drawing.Point(132, 48)
        Me.FanFas_Label.Name = "FanFas_Label"
        Me.FanFas_Label.Size = New System.Drawing.Size(61, 13)
        Me.FanFas_Label.TabIndex = 356
        Me.FanFas_Label.Text = "Fas 1 Yta"
        '
        'Fan_Cancel_Button
        '
        Me.Fan_Cancel_Button.Location = New System.Drawing.Point(346, 307)
        Me.Fan_Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Fan_Cancel_Button.Name = "Fan_Cancel_Button"
        Me.Fan_Cancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.Fan_Cancel_Button.TabIndex = 355
        Me.Fan_Cancel_Button.Text = "Avbryt"
        Me.Fan_Cancel_Button.UseVisualStyleBackColor = True
        '
        'Fan_Ok_Button
        '
        Me.Fan_Ok_Button.Location = New System.Drawing.Point(265, 307)
        Me.Fan_Ok_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Fan_Ok_Button.Name = "Fan_Ok_Button"
        Me.Fan_Ok_Button.Size = New System.Drawing.Size(77, 37)
        Me.Fan_Ok_Button.TabIndex = 354
        Me.Fan_Ok_Button.Text = "Ok"
        Me.Fan_Ok_Button.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(79, 48)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(24, 13)
        Me.Label36.TabIndex = 353
        Me.Label36.Text = "Fas"
        '
        'FanSamefas_CheckBox
        '
        Me.FanSamefas_CheckBox.AutoSize = True
        Me.FanSamefas_CheckBox.Location = New System.Drawing.Point(265, 53)
        Me.FanSamefas_CheckBox.Name = "FanSamefas_CheckBox"
        Me.FanSamefas_CheckBox.Size = New System.Drawing.Size(111, 17)
        Me.FanSamefas_CheckBox.TabIndex = 351
        Me.FanSamefas_CheckBox.Text = "Samma i alla faser"
        Me.FanSamefas_CheckBox.UseVisualStyleBackColor = True
        Me.FanSamefas_CheckBox.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(79, 75)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 13)
        Me.Label37.TabIndex = 350
        Me.Label37.Text = "Plan"
        '
        'Våningsplan_ComboBox
        '
        Me.Våningsplan_ComboBox.FormattingEnabled = True
        Me.Våningsplan_ComboBox.Location = New System.Drawing.Point(134, 71)
        Me.Våningsplan_ComboBox.Name = "Våningsplan_ComboBox"
        Me.Våningsplan_ComboBox.Size = New System.Drawing.Size(85, 21)
        Me.Våningsplan_ComboBox.TabIndex = 349
        '
        'FanSamePlan_CheckBox
        '
        Me.FanSamePlan_CheckBox.AutoSize = True
        Me.FanSamePlan_CheckBox.Location = New System.Drawing.Point(265, 75)
        Me.FanSamePlan_CheckBox.Name = "FanSamePlan_CheckBox"
        Me.FanSamePlan_CheckBox.Size = New System.Drawing.Size(118, 17)
        Me.FanSamePlan_CheckBox.TabIndex = 348
        Me.FanSamePlan_CheckBox.Text = "Samma på alla plan"
        Me.FanSamePlan_CheckBox.UseVisualStyleBackColor = True
        Me.FanSamePlan_CheckBox.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(257, 141)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 13)
        Me.Label32.TabIndex = 347
        Me.Label32.Text = "W / l/s"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(124, 141)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 13)
        Me.Label31.TabIndex = 346
        Me.Label31.Text = "SFP"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(199, 177)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 342
        Me.Label10.Text = "SFP"
        '
        'TextBox_Fan_4
        '
        Me.TextBox_Fan_4.Location = New System.Drawing.Point(320, 174)
        Me.TextBox_Fan_4.Name = "TextBox_Fan_4"
        Me.TextBox_Fan_4.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_4.TabIndex = 345
        '
        'TextBox_Fan_3
        '
        Me.TextBox_Fan_3.Location = New System.Drawing.Point(232, 174)
        Me.TextBox_Fan_3.Name = "TextBox_Fan_3"
        Me.TextBox_Fan_3.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_3.TabIndex = 344
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(257, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 343
        Me.Label8.Text = "l/s"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(95, 115)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 340
        Me.Label14.Text = "Fläkt flöde"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(79, 177)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 13)
        Me.Label15.TabIndex = 338
        Me.Label15.Text = "Fläkt in"
        '
        'TextBox_Fan_2
        '
        Me.TextBox_Fan_2.Location = New System.Drawing.Point(170, 138)
        Me.TextBox_Fan_2.Name = "TextBox_Fan_2"
        Me.TextBox_Fan_2.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_2.TabIndex = 341
        '
        'TextBox_Fan_1
        '
        Me.TextBox_Fan_1.Location = New System.Drawing.Point(170, 112)
        Me.TextBox_Fan_1.Name = "TextBox_Fan_1"
        Me.TextBox_Fan_1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_1.TabIndex = 339
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label16.Location = New System.Drawing.Point(78, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 20)
        Me.Label16.TabIndex = 337
        Me.Label16.Text = "Fläktventilation"
        '
        'FormFaktor_Panel
        '
        Me.FormFaktor_Panel.Controls.Add(Me.Label3)
        Me.FormFaktor_Panel.Controls.Add(Me.FormFaktor_Cancel_Button)
        Me.FormFaktor_Panel.Controls.Add(Me.FormFaktor_Ok_Button)
        Me.FormFaktor_Panel.Controls.Add(Me.Label1)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Side_2_Label)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Side_1_Label)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Lä_Label)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Lovart_Label)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Roof_Label)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Side_2_TextBox)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Side_1_TextBox)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Lä_TextBox)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Lovart_TextBox)
        Me.FormFaktor_Panel.Controls.Add(Me.Label27)
        Me.FormFaktor_Panel.Controls.Add(Me.UE_Roof_TextBox)
        Me.FormFaktor_Panel.Location = New System.Drawing.Point(1058, 425)
        Me.FormFaktor_Panel.Name = "FormFaktor_Panel"
        Me.FormFaktor_Panel.Size = New System.Drawing.Size(514, 386)
        Me.FormFaktor_Panel.TabIndex = 337
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(79, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 13)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Lovart och läsida är alltid långsidorna."
        '
        'FormFaktor_Cancel_Button
        '
        Me.FormFaktor_Cancel_Button.Location = New System.Drawing.Point(346, 307)
        Me.FormFaktor_Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.FormFaktor_Cancel_Button.Name = "FormFaktor_Cancel_Button"
        Me.FormFaktor_Cancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.FormFaktor_Cancel_Button.TabIndex = 286
        Me.FormFaktor_Cancel_Button.Text = "Avbryt"
        Me.FormFaktor_Cancel_Button.UseVisualStyleBackColor = True
        '
        'FormFaktor_Ok_Button
        '
        Me.FormFaktor_Ok_Button.Location = New System.Drawing.Point(265, 307)
        Me.FormFaktor_Ok_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.FormFaktor_Ok_Button.Name = "FormFaktor_Ok_Button"
        Me.FormFaktor_Ok_Button.Size = New System.Drawing.Size(77, 37)
        Me.FormFaktor_Ok_Button.TabIndex = 285
        Me.FormFaktor_Ok_Button.Text = "Ok"
        Me.FormFaktor_Ok_Button.UseVisualStyleBackColor = True
        '
        'Base_Panel
        '
        Me.Base_Panel.Controls.Add(Me.TabCtr)
        Me.Base_Panel.Controls.Add(Me.FormFaktor_Button)
        Me.Base_Panel.Controls.Add(Me.Panel5)
        Me.Base_Panel.Controls.Add(Me.Panel3)
        Me.Base_Panel.Controls.Add(Me.Button_Save)
        Me.Base_Panel.Controls.Add(Me.Cancel_Button)
        Me.Base_Panel.Controls.Add(Me.OK_Button)
        Me.Base_Panel.Controls.Add(Me.Label9)
        Me.Base_Panel.Location = New System.Drawing.Point(12, 0)
        Me.Base_Panel.Name = "Base_Panel"
        Me.Base_Panel.Size = New System.Drawing.Size(506, 811)
        Me.Base_Panel.TabIndex = 338
        '
        'TabCtr
        '
        Me.TabCtr.Controls.Add(Me.TabPageFasad)
        Me.TabCtr.Controls.Add(Me.TabPageFönster)
        Me.TabCtr.Controls.Add(Me.TabPageTak)
        Me.TabCtr.Controls.Add(Me.FanPage)
        Me.TabCtr.Controls.Add(Me.TabPage1)
        Me.TabCtr.Location = New System.Drawing.Point(12, 12)
        Me.TabCtr.Name = "TabCtr"
        Me.TabCtr.SelectedIndex = 0
        Me.TabCtr.Size = New System.Drawing.Size(479, 320)
        Me.TabCtr.TabIndex = 336
        '
        'TabPageFasad
        '
        Me.TabPageFasad.Controls.Add(Me.PictureBox_Facade_2)
        Me.TabPageFasad.Controls.Add(Me.PictureBox_Facade_1)
        Me.TabPageFasad.Controls.Add(Me.ResultatFasad_Label)
        Me.TabPageFasad.Controls.Add(Me.Label18)
        Me.TabPageFasad.Controls.Add(Me.Label20)
        Me.TabPageFasad.Controls.Add(Me.Label52)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Spaltdjup_TextBox_Fas3)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Spaltbredd_TextBox_Fas3)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Spaltdjup_TextBox_Fas2)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Spaltbredd_TextBox_Fas2)
        Me.TabPageFasad.Controls.Add(Me.Label53)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Spaltdjup_TextBox_Fas1)
        Me.TabPageFasad.Controls.Add(Me.Label54)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Spaltbredd_TextBox_Fas1)
        Me.TabPageFasad.Controls.Add(Me.Label21)
        Me.TabPageFasad.Controls.Add(Me.Label19)
        Me.TabPageFasad.Controls.Add(Me.Label17)
        Me.TabPageFasad.Controls.Add(Me.Label13)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Sek_Höjd_TextBox)
        Me.TabPageFasad.Controls.Add(Me.Label12)
        Me.TabPageFasad.Controls.Add(Me.Fasad_Sek_Bredd_TextBox)
        Me.TabPageFasad.Controls.Add(Me.Label11)
        Me.TabPageFasad.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFasad.Name = "TabPageFasad"
        Me.TabPageFasad.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFasad.Size = New System.Drawing.Size(471, 294)
        Me.TabPageFasad.TabIndex = 0
        Me.TabPageFasad.Text = "Fasader"
        Me.TabPageFasad.UseVisualStyleBackColor = True
        '
        'PictureBox_Facade_2
        '
        Me.PictureBox_Facade_2.Location = New System.Drawing.Point(91, 194)
        Me.PictureBox_Facade_2.Name = "PictureBox_Facade_2"
        Me.PictureBox_Facade_2.Size = New System.Drawing.Size(75, 71)
        Me.PictureBox_Facade_2.TabIndex = 44
        Me.PictureBox_Facade_2.TabStop = False
        '
        'PictureBox_Facade_1
        '
        Me.PictureBox_Facade_1.Location = New System.Drawing.Point(11, 194)
        Me.PictureBox_Facade_1.Name = "PictureBox_Facade_1"
        Me.PictureBox_Facade_1.Size = New System.Drawing.Size(75, 71)
        Me.PictureBox_Facade_1.TabIndex = 43
        Me.PictureBox_Facade_1.TabStop = False
        '
        'ResultatFasad_Label
        '
        Me.ResultatFasad_Label.Location = New System.Drawing.Point(170, 175)
        Me.ResultatFasad_Label.Name = "ResultatFasad_Label"
        Me.ResultatFasad_Label.Size = New System.Drawing.Size(295, 113)
        Me.ResultatFasad_Label.TabIndex = 42
        Me.ResultatFasad_Label.Text = "----"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(283, 90)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Fas 3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(221, 90)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Fas 2"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(151, 90)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(33, 13)
        Me.Label52.TabIndex = 39
        Me.Label52.Text = "Fas 1"
        '
        'Fasad_Spaltdjup_TextBox_Fas3
        '
        Me.Fasad_Spaltdjup_TextBox_Fas3.Location = New System.Drawing.Point(284, 142)
        Me.Fasad_Spaltdjup_TextBox_Fas3.Name = "Fasad_Spaltdjup_TextBox_Fas3"
        Me.Fasad_Spaltdjup_TextBox_Fas3.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Spaltdjup_TextBox_Fas3.TabIndex = 38
        '
        'Fasad_Spaltbredd_TextBox_Fas3
        '
        Me.Fasad_Spaltbredd_TextBox_Fas3.Location = New System.Drawing.Point(284, 108)
        Me.Fasad_Spaltbredd_TextBox_Fas3.Name = "Fasad_Spaltbredd_TextBox_Fas3"
        Me.Fasad_Spaltbredd_TextBox_Fas3.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Spaltbredd_TextBox_Fas3.TabIndex = 37
        '
        'Fasad_Spaltdjup_TextBox_Fas2
        '
        Me.Fasad_Spaltdjup_TextBox_Fas2.Location = New System.Drawing.Point(219, 142)
        Me.Fasad_Spaltdjup_TextBox_Fas2.Name = "Fasad_Spaltdjup_TextBox_Fas2"
        Me.Fasad_Spaltdjup_TextBox_Fas2.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Spaltdjup_TextBox_Fas2.TabIndex = 36
        '
        'Fasad_Spaltbredd_TextBox_Fas2
        '
        Me.Fasad_Spaltbredd_TextBox_Fas2.Location = New System.Drawing.Point(219, 108)
        Me.Fasad_Spaltbredd_TextBox_Fas2.Name = "Fasad_Spaltbredd_TextBox_Fas2"
        Me.Fasad_Spaltbredd_TextBox_Fas2.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Spaltbredd_TextBox_Fas2.TabIndex = 35
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(349, 145)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(21, 13)
        Me.Label53.TabIndex = 34
        Me.Label53.Text = "[m]"
        '
        'Fasad_Spaltdjup_TextBox_Fas1
        '
        Me.Fasad_Spaltdjup_TextBox_Fas1.Location = New System.Drawing.Point(154, 142)
        Me.Fasad_Spaltdjup_TextBox_Fas1.Name = "Fasad_Spaltdjup_TextBox_Fas1"
        Me.Fasad_Spaltdjup_TextBox_Fas1.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Spaltdjup_TextBox_Fas1.TabIndex = 33
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(349, 111)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(21, 13)
        Me.Label54.TabIndex = 32
        Me.Label54.Text = "[m]"
        '
        'Fasad_Spaltbredd_TextBox_Fas1
        '
        Me.Fasad_Spaltbredd_TextBox_Fas1.Location = New System.Drawing.Point(154, 108)
        Me.Fasad_Spaltbredd_TextBox_Fas1.Name = "Fasad_Spaltbredd_TextBox_Fas1"
        Me.Fasad_Spaltbredd_TextBox_Fas1.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Spaltbredd_TextBox_Fas1.TabIndex = 31
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(48, 143)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Spaltdjup"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(48, 109)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Spaltbredd"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(289, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "[m]"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(221, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Höjd"
        '
        'Fasad_Sek_Höjd_TextBox
        '
        Me.Fasad_Sek_Höjd_TextBox.Location = New System.Drawing.Point(224, 56)
        Me.Fasad_Sek_Höjd_TextBox.Name = "Fasad_Sek_Höjd_TextBox"
        Me.Fasad_Sek_Höjd_TextBox.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Sek_Höjd_TextBox.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(151, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Bredd"
        '
        'Fasad_Sek_Bredd_TextBox
        '
        Me.Fasad_Sek_Bredd_TextBox.Location = New System.Drawing.Point(154, 56)
        Me.Fasad_Sek_Bredd_TextBox.Name = "Fasad_Sek_Bredd_TextBox"
        Me.Fasad_Sek_Bredd_TextBox.Size = New System.Drawing.Size(59, 20)
        Me.Fasad_Sek_Bredd_TextBox.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(48, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Sektionsstorlek"
        '
        'TabPageFönster
        '
        Me.TabPageFönster.Controls.Add(Me.ResultatWindow_Label)
        Me.TabPageFönster.Controls.Add(Me.Label22)
        Me.TabPageFönster.Controls.Add(Me.Label24)
        Me.TabPageFönster.Controls.Add(Me.Label49)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Spaltdjup_TextBox_Fas3)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Spaltbredd_TextBox_Fas3)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Spaltdjup_TextBox_Fas2)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Spaltbredd_TextBox_Fas2)
        Me.TabPageFönster.Controls.Add(Me.Label50)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Spaltdjup_TextBox_Fas1)
        Me.TabPageFönster.Controls.Add(Me.Label51)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Spaltbredd_TextBox_Fas1)
        Me.TabPageFönster.Controls.Add(Me.Label23)
        Me.TabPageFönster.Controls.Add(Me.Label25)
        Me.TabPageFönster.Controls.Add(Me.Label26)
        Me.TabPageFönster.Controls.Add(Me.Label28)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Sek_Höjd_TextBox)
        Me.TabPageFönster.Controls.Add(Me.Label29)
        Me.TabPageFönster.Controls.Add(Me.Fönster_Sek_Bredd_TextBox)
        Me.TabPageFönster.Controls.Add(Me.Label30)
        Me.TabPageFönster.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFönster.Name = "TabPageFönster"
        Me.TabPageFönster.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFönster.Size = New System.Drawing.Size(471, 294)
        Me.TabPageFönster.TabIndex = 1
        Me.TabPageFönster.Text = "Fönster"
        Me.TabPageFönster.UseVisualStyleBackColor = True
        '
        'ResultatWindow_Label
        '
        Me.ResultatWindow_Label.Location = New System.Drawing.Point(60, 187)
        Me.ResultatWindow_Label.Name = "ResultatWindow_Label"
        Me.ResultatWindow_Label.Size = New System.Drawing.Size(336, 63)
        Me.ResultatWindow_Label.TabIndex = 43
        Me.ResultatWindow_Label.Text = "----"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(283, 87)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "Fas 3"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(221, 87)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Fas 2"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(151, 87)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(33, 13)
        Me.Label49.TabIndex = 39
        Me.Label49.Text = "Fas 1"
        '
        'Fönster_Spaltdjup_TextBox_Fas3
        '
        Me.Fönster_Spaltdjup_TextBox_Fas3.Location = New System.Drawing.Point(284, 139)
        Me.Fönster_Spaltdjup_TextBox_Fas3.Name = "Fönster_Spaltdjup_TextBox_Fas3"
        Me.Fönster_Spaltdjup_TextBox_Fas3.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Spaltdjup_TextBox_Fas3.TabIndex = 38
        '
        'Fönster_Spaltbredd_TextBox_Fas3
        '
        Me.Fönster_Spaltbredd_TextBox_Fas3.Location = New System.Drawing.Point(284, 105)
        Me.Fönster_Spaltbredd_TextBox_Fas3.Name = "Fönster_Spaltbredd_TextBox_Fas3"
        Me.Fönster_Spaltbredd_TextBox_Fas3.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Spaltbredd_TextBox_Fas3.TabIndex = 37
        '
        'Fönster_Spaltdjup_TextBox_Fas2
        '
        Me.Fönster_Spaltdjup_TextBox_Fas2.Location = New System.Drawing.Point(219, 139)
        Me.Fönster_Spaltdjup_TextBox_Fas2.Name = "Fönster_Spaltdjup_TextBox_Fas2"
        Me.Fönster_Spaltdjup_TextBox_Fas2.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Spaltdjup_TextBox_Fas2.TabIndex = 36
        '
        'Fönster_Spaltbredd_TextBox_Fas2
        '
        Me.Fönster_Spaltbredd_TextBox_Fas2.Location = New System.Drawing.Point(219, 105)
        Me.Fönster_Spaltbredd_TextBox_Fas2.Name = "Fönster_Spaltbredd_TextBox_Fas2"
        Me.Fönster_Spaltbredd_TextBox_Fas2.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Spaltbredd_TextBox_Fas2.TabIndex = 35
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(349, 142)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(21, 13)
        Me.Label50.TabIndex = 34
        Me.Label50.Text = "[m]"
        '
        'Fönster_Spaltdjup_TextBox_Fas1
        '
        Me.Fönster_Spaltdjup_TextBox_Fas1.Location = New System.Drawing.Point(154, 139)
        Me.Fönster_Spaltdjup_TextBox_Fas1.Name = "Fönster_Spaltdjup_TextBox_Fas1"
        Me.Fönster_Spaltdjup_TextBox_Fas1.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Spaltdjup_TextBox_Fas1.TabIndex = 33
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(349, 108)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(21, 13)
        Me.Label51.TabIndex = 32
        Me.Label51.Text = "[m]"
        '
        'Fönster_Spaltbredd_TextBox_Fas1
        '
        Me.Fönster_Spaltbredd_TextBox_Fas1.Location = New System.Drawing.Point(154, 105)
        Me.Fönster_Spaltbredd_TextBox_Fas1.Name = "Fönster_Spaltbredd_TextBox_Fas1"
        Me.Fönster_Spaltbredd_TextBox_Fas1.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Spaltbredd_TextBox_Fas1.TabIndex = 31
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(48, 143)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "Spaltdjup"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(48, 109)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 13)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Spaltbredd"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(296, 59)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(21, 13)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "[m]"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(221, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 13)
        Me.Label28.TabIndex = 16
        Me.Label28.Text = "Höjd"
        '
        'Fönster_Sek_Höjd_TextBox
        '
        Me.Fönster_Sek_Höjd_TextBox.Location = New System.Drawing.Point(224, 56)
        Me.Fönster_Sek_Höjd_TextBox.Name = "Fönster_Sek_Höjd_TextBox"
        Me.Fönster_Sek_Höjd_TextBox.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Sek_Höjd_TextBox.TabIndex = 15
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(151, 39)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "Bredd"
        '
        'Fönster_Sek_Bredd_TextBox
        '
        Me.Fönster_Sek_Bredd_TextBox.Location = New System.Drawing.Point(154, 56)
        Me.Fönster_Sek_Bredd_TextBox.Name = "Fönster_Sek_Bredd_TextBox"
        Me.Fönster_Sek_Bredd_TextBox.Size = New System.Drawing.Size(59, 20)
        Me.Fönster_Sek_Bredd_TextBox.TabIndex = 13
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(48, 59)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 13)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Sektionsstorlek"
        '
        'TabPageTak
        '
        Me.TabPageTak.Controls.Add(Me.Roof_Exclude_Panel)
        Me.TabPageTak.Controls.Add(Me.PictureBox_roof)
        Me.TabPageTak.Controls.Add(Me.ResultatRoof_Label)
        Me.TabPageTak.Controls.Add(Me.Label48)
        Me.TabPageTak.Controls.Add(Me.Label47)
        Me.TabPageTak.Controls.Add(Me.Label46)
        Me.TabPageTak.Controls.Add(Me.Tak_Spaltdjup_TextBox_Fas3)
        Me.TabPageTak.Controls.Add(Me.Tak_Spaltbredd_TextBox_Fas3)
        Me.TabPageTak.Controls.Add(Me.Tak_Spaltdjup_TextBox_Fas2)
        Me.TabPageTak.Controls.Add(Me.Tak_Spaltbredd_TextBox_Fas2)
        Me.TabPageTak.Controls.Add(Me.Label38)
        Me.TabPageTak.Controls.Add(Me.Tak_Spaltdjup_TextBox_Fas1)
        Me.TabPageTak.Controls.Add(Me.Label39)
        Me.TabPageTak.Controls.Add(Me.Label40)
        Me.TabPageTak.Controls.Add(Me.Tak_Spaltbredd_TextBox_Fas1)
        Me.TabPageTak.Controls.Add(Me.Label41)
        Me.TabPageTak.Controls.Add(Me.Label42)
        Me.TabPageTak.Controls.Add(Me.Label43)
        Me.TabPageTak.Controls.Add(Me.Tak_Sek_Höjd_TextBox)
        Me.TabPageTak.Controls.Add(Me.Label44)
        Me.TabPageTak.Controls.Add(Me.Tak_Sek_Bredd_TextBox)
        Me.TabPageTak.Controls.Add(Me.Label45)
        Me.TabPageTak.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTak.Name = "TabPageTak"
        Me.TabPageTak.Size = New System.Drawing.Size(471, 294)
        Me.TabPageTak.TabIndex = 2
        Me.TabPageTak.Text = "Tak"
        Me.TabPageTak.UseVisualStyleBackColor = True
        '
        'Roof_Exclude_Panel
        '
        Me.Roof_Exclude_Panel.Controls.Add(Me.Label61)
        Me.Roof_Exclude_Panel.Controls.Add(Me.Label57)
        Me.Roof_Exclude_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Roof_Exclude_Panel.Name = "Roof_Exclude_Panel"
        Me.Roof_Exclude_Panel.Size = New System.Drawing.Size(471, 294)
        Me.Roof_Exclude_Panel.TabIndex = 339
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(177, 147)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(130, 13)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "(Kan ändras i inställningar)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(177, 129)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(126, 13)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "Tas ej med i beräkningen"
        '
        'PictureBox_roof
        '
        Me.PictureBox_roof.Location = New System.Drawing.Point(21, 179)
        Me.PictureBox_roof.Name = "PictureBox_roof"
        Me.PictureBox_roof.Size = New System.Drawing.Size(95, 95)
        Me.PictureBox_roof.TabIndex = 44
        Me.PictureBox_roof.TabStop = False
        '
        'ResultatRoof_Label
        '
        Me.ResultatRoof_Label.Location = New System.Drawing.Point(142, 182)
        Me.ResultatRoof_Label.Name = "ResultatRoof_Label"
        Me.ResultatRoof_Label.Size = New System.Drawing.Size(314, 94)
        Me.ResultatRoof_Label.TabIndex = 43
        Me.ResultatRoof_Label.Text = "----"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(283, 88)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(33, 13)
        Me.Label48.TabIndex = 30
        Me.Label48.Text = "Fas 3"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(221, 88)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(33, 13)
        Me.Label47.TabIndex = 29
        Me.Label47.Text = "Fas 2"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(151, 88)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(33, 13)
        Me.Label46.TabIndex = 28
        Me.Label46.Text = "Fas 1"
        '
        'Tak_Spaltdjup_TextBox_Fas3
        '
        Me.Tak_Spaltdjup_TextBox_Fas3.Location = New System.Drawing.Point(284, 140)
        Me.Tak_Spaltdjup_TextBox_Fas3.Name = "Tak_Spaltdjup_TextBox_Fas3"
        Me.Tak_Spaltdjup_TextBox_Fas3.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Spaltdjup_TextBox_Fas3.TabIndex = 27
        '
        'Tak_Spaltbredd_TextBox_Fas3
        '
        Me.Tak_Spaltbredd_TextBox_Fas3.Location = New System.Drawing.Point(284, 106)
        Me.Tak_Spaltbredd_TextBox_Fas3.Name = "Tak_Spaltbredd_TextBox_Fas3"
        Me.Tak_Spaltbredd_TextBox_Fas3.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Spaltbredd_TextBox_Fas3.TabIndex = 26
        '
        'Tak_Spaltdjup_TextBox_Fas2
        '
        Me.Tak_Spaltdjup_TextBox_Fas2.Location = New System.Drawing.Point(219, 140)
        Me.Tak_Spaltdjup_TextBox_Fas2.Name = "Tak_Spaltdjup_TextBox_Fas2"
        Me.Tak_Spaltdjup_TextBox_Fas2.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Spaltdjup_TextBox_Fas2.TabIndex = 25
        '
        'Tak_Spaltbredd_TextBox_Fas2
        '
        Me.Tak_Spaltbredd_TextBox_Fas2.Location = New System.Drawing.Point(219, 106)
        Me.Tak_Spaltbredd_TextBox_Fas2.Name = "Tak_Spaltbredd_TextBox_Fas2"
        Me.Tak_Spaltbredd_TextBox_Fas2.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Spaltbredd_TextBox_Fas2.TabIndex = 24
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(349, 143)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 13)
        Me.Label38.TabIndex = 23
        Me.Label38.Text = "[m]"
        '
        'Tak_Spaltdjup_TextBox_Fas1
        '
        Me.Tak_Spaltdjup_TextBox_Fas1.Location = New System.Drawing.Point(154, 140)
        Me.Tak_Spaltdjup_TextBox_Fas1.Name = "Tak_Spaltdjup_TextBox_Fas1"
        Me.Tak_Spaltdjup_TextBox_Fas1.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Spaltdjup_TextBox_Fas1.TabIndex = 22
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(48, 143)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 13)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "Spaltdjup"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(349, 109)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(21, 13)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "[m]"
        '
        'Tak_Spaltbredd_TextBox_Fas1
        '
        Me.Tak_Spaltbredd_TextBox_Fas1.Location = New System.Drawing.Point(154, 106)
        Me.Tak_Spaltbredd_TextBox_Fas1.Name = "Tak_Spaltbredd_TextBox_Fas1"
        Me.Tak_Spaltbredd_TextBox_Fas1.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Spaltbredd_TextBox_Fas1.TabIndex = 19
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(48, 109)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(58, 13)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "Spaltbredd"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(296, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(21, 13)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "[m]"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(221, 39)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(37, 13)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "Längd"
        '
        'Tak_Sek_Höjd_TextBox
        '
        Me.Tak_Sek_Höjd_TextBox.Location = New System.Drawing.Point(224, 56)
        Me.Tak_Sek_Höjd_TextBox.Name = "Tak_Sek_Höjd_TextBox"
        Me.Tak_Sek_Höjd_TextBox.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Sek_Höjd_TextBox.TabIndex = 15
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(151, 39)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(35, 13)
        Me.Label44.TabIndex = 14
        Me.Label44.Text = "Bredd"
        '
        'Tak_Sek_Bredd_TextBox
        '
        Me.Tak_Sek_Bredd_TextBox.Location = New System.Drawing.Point(154, 56)
        Me.Tak_Sek_Bredd_TextBox.Name = "Tak_Sek_Bredd_TextBox"
        Me.Tak_Sek_Bredd_TextBox.Size = New System.Drawing.Size(59, 20)
        Me.Tak_Sek_Bredd_TextBox.TabIndex = 13
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(48, 59)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(79, 13)
        Me.Label45.TabIndex = 12
        Me.Label45.Text = "Sektionsstorlek"
        '
        'FanPage
        '
        Me.FanPage.Controls.Add(Me.Fan_1_Button)
        Me.FanPage.Controls.Add(Me.Fan_2_Button)
        Me.FanPage.Controls.Add(Me.Fan_3_Button)
        Me.FanPage.Location = New System.Drawing.Point(4, 22)
        Me.FanPage.Name = "FanPage"
        Me.FanPage.Size = New System.Drawing.Size(471, 294)
        Me.FanPage.TabIndex = 3
        Me.FanPage.Text = "Fläktar"
        Me.FanPage.UseVisualStyleBackColor = True
        '
        'Fan_1_Button
        '
        Me.Fan_1_Button.Location = New System.Drawing.Point(76, 65)
        Me.Fan_1_Button.Name = "Fan_1_Button"
        Me.Fan_1_Button.Size = New System.Drawing.Size(249, 28)
        Me.Fan_1_Button.TabIndex = 337
        Me.Fan_1_Button.Text = "Fläktutrustning fas 1"
        Me.Fan_1_Button.UseVisualStyleBackColor = True
        '
        'Fan_3_Button
        '
        Me.Fan_3_Button.Location = New System.Drawing.Point(76, 138)
        Me.Fan_3_Button.Name = "Fan_3_Button"
        Me.Fan_3_Button.Size = New System.Drawing.Size(249, 28)
        Me.Fan_3_Button.TabIndex = 336
        Me.Fan_3_Button.Text = "Fläktutrustning fas 3"
        Me.Fan_3_Button.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.H)
        Me.TabPage1.Controls.Add(Me.UpDate_Button)
        Me.TabPage1.Controls.Add(Me.Våning_Label_10)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_10)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_10)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_10)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_10)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_10)
        Me.TabPage1.Controls.Add(Me.Våning_Label_9)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_9)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_9)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_9)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_9)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_9)
        Me.TabPage1.Controls.Add(Me.Våning_Label_8)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_8)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_8)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_8)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_8)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_8)
        Me.TabPage1.Controls.Add(Me.Våning_Label_7)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_7)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_7)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_7)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_7)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_7)
        Me.TabPage1.Controls.Add(Me.Våning_Label_6)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_6)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_6)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_6)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_6)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_6)
        Me.TabPage1.Controls.Add(Me.Våning_Label_5)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_5)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_5)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_5)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_5)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_5)
        Me.TabPage1.Controls.Add(Me.Våning_Label_4)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_4)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_4)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_4)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_4)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_4)
        Me.TabPage1.Controls.Add(Me.Våning_Label_3)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_3)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_3)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_3)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_3)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_3)
        Me.TabPage1.Controls.Add(Me.Våning_Label_2)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_2)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_2)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_2)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_2)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_2)
        Me.TabPage1.Controls.Add(Me.Våning_Label_1)
        Me.TabPage1.Controls.Add(Me.Sort_value_Label_1)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Sum_value_Label_1)
        Me.TabPage1.Controls.Add(Me.Label_RoofInfo)
        Me.TabPage1.Controls.Add(Me.Roof_value_Label_1)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Window_value_Label_1)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Fasad_value_Label_1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(471, 294)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Info"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'H
        '
        Me.H.AutoSize = True
        Me.H.Location = New System.Drawing.Point(63, 13)
        Me.H.Name = "H"
        Me.H.Size = New System.Drawing.Size(92, 13)
        Me.H.TabIndex = 65
        Me.H.Text = "Areor på otätheter"
        '
        'UpDate_Button
        '
        Me.UpDate_Button.Location = New System.Drawing.Point(339, 20)
        Me.UpDate_Button.Name = "UpDate_Button"
        Me.UpDate_Button.Size = New System.Drawing.Size(105, 27)
        Me.UpDate_Button.TabIndex = 64
        Me.UpDate_Button.Text = "Uppdatera siffror"
        Me.UpDate_Button.UseVisualStyleBackColor = True
        '
        'Våning_Label_10
        '
        Me.Våning_Label_10.AutoSize = True
        Me.Våning_Label_10.Location = New System.Drawing.Point(60, 234)
        Me.Våning_Label_10.Name = "Våning_Label_10"
        Me.Våning_Label_10.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_10.TabIndex = 63
        Me.Våning_Label_10.Text = "Våning 1"
        '
        'Sort_value_Label_10
        '
        Me.Sort_value_Label_10.AutoSize = True
        Me.Sort_value_Label_10.Location = New System.Drawing.Point(304, 234)
        Me.Sort_value_Label_10.Name = "Sort_value_Label_10"
        Me.Sort_value_Label_10.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_10.TabIndex = 62
        Me.Sort_value_Label_10.Text = "[m²]"
        '
        'Sum_value_Label_10
        '
        Me.Sum_value_Label_10.AutoSize = True
        Me.Sum_value_Label_10.Location = New System.Drawing.Point(250, 234)
        Me.Sum_value_Label_10.Name = "Sum_value_Label_10"
        Me.Sum_value_Label_10.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_10.TabIndex = 61
        Me.Sum_value_Label_10.Text = "ooooo"
        '
        'Window_value_Label_10
        '
        Me.Window_value_Label_10.AutoSize = True
        Me.Window_value_Label_10.Location = New System.Drawing.Point(164, 233)
        Me.Window_value_Label_10.Name = "Window_value_Label_10"
        Me.Window_value_Label_10.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_10.TabIndex = 60
        Me.Window_value_Label_10.Text = "ooooo"
        '
        'Roof_value_Label_10
        '
        Me.Roof_value_Label_10.AutoSize = True
        Me.Roof_value_Label_10.Location = New System.Drawing.Point(207, 234)
        Me.Roof_value_Label_10.Name = "Roof_value_Label_10"
        Me.Roof_value_Label_10.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_10.TabIndex = 59
        Me.Roof_value_Label_10.Text = "ooooo"
        '
        'Fasad_value_Label_10
        '
        Me.Fasad_value_Label_10.AutoSize = True
        Me.Fasad_value_Label_10.Location = New System.Drawing.Point(121, 234)
        Me.Fasad_value_Label_10.Name = "Fasad_value_Label_10"
        Me.Fasad_value_Label_10.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_10.TabIndex = 58
        Me.Fasad_value_Label_10.Text = "ooooo"
        '
        'Våning_Label_9
        '
        Me.Våning_Label_9.AutoSize = True
        Me.Våning_Label_9.Location = New System.Drawing.Point(60, 216)
        Me.Våning_Label_9.Name = "Våning_Label_9"
        Me.Våning_Label_9.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_9.TabIndex = 57
        Me.Våning_Label_9.Text = "Våning 1"
        '
        'Sort_value_Label_9
        '
        Me.Sort_value_Label_9.AutoSize = True
        Me.Sort_value_Label_9.Location = New System.Drawing.Point(304, 216)
        Me.Sort_value_Label_9.Name = "Sort_value_Label_9"
        Me.Sort_value_Label_9.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_9.TabIndex = 56
        Me.Sort_value_Label_9.Text = "[m²]"
        '
        'Sum_value_Label_9
        '
        Me.Sum_value_Label_9.AutoSize = True
        Me.Sum_value_Label_9.Location = New System.Drawing.Point(250, 216)
        Me.Sum_value_Label_9.Name = "Sum_value_Label_9"
        Me.Sum_value_Label_9.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_9.TabIndex = 55
        Me.Sum_value_Label_9.Text = "ooooo"
        '
        'Window_value_Label_9
        '
        Me.Window_value_Label_9.AutoSize = True
        Me.Window_value_Label_9.Location = New System.Drawing.Point(164, 215)
        Me.Window_value_Label_9.Name = "Window_value_Label_9"
        Me.Window_value_Label_9.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_9.TabIndex = 54
        Me.Window_value_Label_9.Text = "ooooo"
        '
        'Roof_value_Label_9
        '
        Me.Roof_value_Label_9.AutoSize = True
        Me.Roof_value_Label_9.Location = New System.Drawing.Point(207, 216)
        Me.Roof_value_Label_9.Name = "Roof_value_Label_9"
        Me.Roof_value_Label_9.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_9.TabIndex = 53
        Me.Roof_value_Label_9.Text = "ooooo"
        '
        'Fasad_value_Label_9
        '
        Me.Fasad_value_Label_9.AutoSize = True
        Me.Fasad_value_Label_9.Location = New System.Drawing.Point(121, 216)
        Me.Fasad_value_Label_9.Name = "Fasad_value_Label_9"
        Me.Fasad_value_Label_9.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_9.TabIndex = 52
        Me.Fasad_value_Label_9.Text = "ooooo"
        '
        'Våning_Label_8
        '
        Me.Våning_Label_8.AutoSize = True
        Me.Våning_Label_8.Location = New System.Drawing.Point(60, 203)
        Me.Våning_Label_8.Name = "Våning_Label_8"
        Me.Våning_Label_8.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_8.TabIndex = 51
        Me.Våning_Label_8.Text = "Våning 1"
        '
        'Sort_value_Label_8
        '
        Me.Sort_value_Label_8.AutoSize = True
        Me.Sort_value_Label_8.Location = New System.Drawing.Point(304, 203)
        Me.Sort_value_Label_8.Name = "Sort_value_Label_8"
        Me.Sort_value_Label_8.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_8.TabIndex = 50
        Me.Sort_value_Label_8.Text = "[m²]"
        '
        'Sum_value_Label_8
        '
        Me.Sum_value_Label_8.AutoSize = True
        Me.Sum_value_Label_8.Location = New System.Drawing.Point(250, 203)
        Me.Sum_value_Label_8.Name = "Sum_value_Label_8"
        Me.Sum_value_Label_8.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_8.TabIndex = 49
        Me.Sum_value_Label_8.Text = "ooooo"
        '
        'Window_value_Label_8
        '
        Me.Window_value_Label_8.AutoSize = True
        Me.Window_value_Label_8.Location = New System.Drawing.Point(164, 202)
        Me.Window_value_Label_8.Name = "Window_value_Label_8"
        Me.Window_value_Label_8.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_8.TabIndex = 48
        Me.Window_value_Label_8.Text = "ooooo"
        '
        'Roof_value_Label_8
        '
        Me.Roof_value_Label_8.AutoSize = True
        Me.Roof_value_Label_8.Location = New System.Drawing.Point(207, 203)
        Me.Roof_value_Label_8.Name = "Roof_value_Label_8"
        Me.Roof_value_Label_8.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_8.TabIndex = 47
        Me.Roof_value_Label_8.Text = "ooooo"
        '
        'Fasad_value_Label_8
        '
        Me.Fasad_value_Label_8.AutoSize = True
        Me.Fasad_value_Label_8.Location = New System.Drawing.Point(121, 203)
        Me.Fasad_value_Label_8.Name = "Fasad_value_Label_8"
        Me.Fasad_value_Label_8.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_8.TabIndex = 46
        Me.Fasad_value_Label_8.Text = "ooooo"
        '
        'Våning_Label_7
        '
        Me.Våning_Label_7.AutoSize = True
        Me.Våning_Label_7.Location = New System.Drawing.Point(60, 185)
        Me.Våning_Label_7.Name = "Våning_Label_7"
        Me.Våning_Label_7.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_7.TabIndex = 45
        Me.Våning_Label_7.Text = "Våning 1"
        '
        'Sort_value_Label_7
        '
        Me.Sort_value_Label_7.AutoSize = True
        Me.Sort_value_Label_7.Location = New System.Drawing.Point(304, 185)
        Me.Sort_value_Label_7.Name = "Sort_value_Label_7"
        Me.Sort_value_Label_7.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_7.TabIndex = 44
        Me.Sort_value_Label_7.Text = "[m²]"
        '
        'Sum_value_Label_7
        '
        Me.Sum_value_Label_7.AutoSize = True
        Me.Sum_value_Label_7.Location = New System.Drawing.Point(250, 185)
        Me.Sum_value_Label_7.Name = "Sum_value_Label_7"
        Me.Sum_value_Label_7.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_7.TabIndex = 43
        Me.Sum_value_Label_7.Text = "ooooo"
        '
        'Window_value_Label_7
        '
        Me.Window_value_Label_7.AutoSize = True
        Me.Window_value_Label_7.Location = New System.Drawing.Point(164, 184)
        Me.Window_value_Label_7.Name = "Window_value_Label_7"
        Me.Window_value_Label_7.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_7.TabIndex = 42
        Me.Window_value_Label_7.Text = "ooooo"
        '
        'Roof_value_Label_7
        '
        Me.Roof_value_Label_7.AutoSize = True
        Me.Roof_value_Label_7.Location = New System.Drawing.Point(207, 185)
        Me.Roof_value_Label_7.Name = "Roof_value_Label_7"
        Me.Roof_value_Label_7.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_7.TabIndex = 41
        Me.Roof_value_Label_7.Text = "ooooo"
        '
        'Fasad_value_Label_7
        '
        Me.Fasad_value_Label_7.AutoSize = True
        Me.Fasad_value_Label_7.Location = New System.Drawing.Point(121, 185)
        Me.Fasad_value_Label_7.Name = "Fasad_value_Label_7"
        Me.Fasad_value_Label_7.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_7.TabIndex = 40
        Me.Fasad_value_Label_7.Text = "ooooo"
        '
        'Våning_Label_6
        '
        Me.Våning_Label_6.AutoSize = True
        Me.Våning_Label_6.Location = New System.Drawing.Point(60, 163)
        Me.Våning_Label_6.Name = "Våning_Label_6"
        Me.Våning_Label_6.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_6.TabIndex = 39
        Me.Våning_Label_6.Text = "Våning 1"
        '
        'Sort_value_Label_6
        '
        Me.Sort_value_Label_6.AutoSize = True
        Me.Sort_value_Label_6.Location = New System.Drawing.Point(304, 163)
        Me.Sort_value_Label_6.Name = "Sort_value_Label_6"
        Me.Sort_value_Label_6.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_6.TabIndex = 38
        Me.Sort_value_Label_6.Text = "[m²]"
        '
        'Sum_value_Label_6
        '
        Me.Sum_value_Label_6.AutoSize = True
        Me.Sum_value_Label_6.Location = New System.Drawing.Point(250, 163)
        Me.Sum_value_Label_6.Name = "Sum_value_Label_6"
        Me.Sum_value_Label_6.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_6.TabIndex = 37
        Me.Sum_value_Label_6.Text = "ooooo"
        '
        'Window_value_Label_6
        '
        Me.Window_value_Label_6.AutoSize = True
        Me.Window_value_Label_6.Location = New System.Drawing.Point(164, 162)
        Me.Window_value_Label_6.Name = "Window_value_Label_6"
        Me.Window_value_Label_6.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_6.TabIndex = 36
        Me.Window_value_Label_6.Text = "ooooo"
        '
        'Roof_value_Label_6
        '
        Me.Roof_value_Label_6.AutoSize = True
        Me.Roof_value_Label_6.Location = New System.Drawing.Point(207, 163)
        Me.Roof_value_Label_6.Name = "Roof_value_Label_6"
        Me.Roof_value_Label_6.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_6.TabIndex = 35
        Me.Roof_value_Label_6.Text = "ooooo"
        '
        'Fasad_value_Label_6
        '
        Me.Fasad_value_Label_6.AutoSize = True
        Me.Fasad_value_Label_6.Location = New System.Drawing.Point(121, 163)
        Me.Fasad_value_Label_6.Name = "Fasad_value_Label_6"
        Me.Fasad_value_Label_6.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_6.TabIndex = 34
        Me.Fasad_value_Label_6.Text = "ooooo"
        '
        'Våning_Label_5
        '
        Me.Våning_Label_5.AutoSize = True
        Me.Våning_Label_5.Location = New System.Drawing.Point(60, 142)
        Me.Våning_Label_5.Name = "Våning_Label_5"
        Me.Våning_Label_5.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_5.TabIndex = 33
        Me.Våning_Label_5.Text = "Våning 1"
        '
        'Sort_value_Label_5
        '
        Me.Sort_value_Label_5.AutoSize = True
        Me.Sort_value_Label_5.Location = New System.Drawing.Point(304, 142)
        Me.Sort_value_Label_5.Name = "Sort_value_Label_5"
        Me.Sort_value_Label_5.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_5.TabIndex = 32
        Me.Sort_value_Label_5.Text = "[m²]"
        '
        'Sum_value_Label_5
        '
        Me.Sum_value_Label_5.AutoSize = True
        Me.Sum_value_Label_5.Location = New System.Drawing.Point(250, 142)
        Me.Sum_value_Label_5.Name = "Sum_value_Label_5"
        Me.Sum_value_Label_5.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_5.TabIndex = 31
        Me.Sum_value_Label_5.Text = "ooooo"
        '
        'Window_value_Label_5
        '
        Me.Window_value_Label_5.AutoSize = True
        Me.Window_value_Label_5.Location = New System.Drawing.Point(164, 141)
        Me.Window_value_Label_5.Name = "Window_value_Label_5"
        Me.Window_value_Label_5.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_5.TabIndex = 30
        Me.Window_value_Label_5.Text = "ooooo"
        '
        'Roof_value_Label_5
        '
        Me.Roof_value_Label_5.AutoSize = True
        Me.Roof_value_Label_5.Location = New System.Drawing.Point(207, 142)
        Me.Roof_value_Label_5.Name = "Roof_value_Label_5"
        Me.Roof_value_Label_5.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_5.TabIndex = 29
        Me.Roof_value_Label_5.Text = "ooooo"
        '
        'Fasad_value_Label_5
        '
        Me.Fasad_value_Label_5.AutoSize = True
        Me.Fasad_value_Label_5.Location = New System.Drawing.Point(121, 142)
        Me.Fasad_value_Label_5.Name = "Fasad_value_Label_5"
        Me.Fasad_value_Label_5.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_5.TabIndex = 28
        Me.Fasad_value_Label_5.Text = "ooooo"
        '
        'Våning_Label_4
        '
        Me.Våning_Label_4.AutoSize = True
        Me.Våning_Label_4.Location = New System.Drawing.Point(60, 129)
        Me.Våning_Label_4.Name = "Våning_Label_4"
        Me.Våning_Label_4.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_4.TabIndex = 27
        Me.Våning_Label_4.Text = "Våning 1"
        '
        'Sort_value_Label_4
        '
        Me.Sort_value_Label_4.AutoSize = True
        Me.Sort_value_Label_4.Location = New System.Drawing.Point(304, 129)
        Me.Sort_value_Label_4.Name = "Sort_value_Label_4"
        Me.Sort_value_Label_4.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_4.TabIndex = 26
        Me.Sort_value_Label_4.Text = "[m²]"
        '
        'Sum_value_Label_4
        '
        Me.Sum_value_Label_4.AutoSize = True
        Me.Sum_value_Label_4.Location = New System.Drawing.Point(250, 129)
        Me.Sum_value_Label_4.Name = "Sum_value_Label_4"
        Me.Sum_value_Label_4.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_4.TabIndex = 25
        Me.Sum_value_Label_4.Text = "ooooo"
        '
        'Roof_value_Label_4
        '
        Me.Roof_value_Label_4.AutoSize = True
        Me.Roof_value_Label_4.Location = New System.Drawing.Point(207, 129)
        Me.Roof_value_Label_4.Name = "Roof_value_Label_4"
        Me.Roof_value_Label_4.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_4.TabIndex = 24
        Me.Roof_value_Label_4.Text = "ooooo"
        '
        'Window_value_Label_4
        '
        Me.Window_value_Label_4.AutoSize = True
        Me.Window_value_Label_4.Location = New System.Drawing.Point(164, 129)
        Me.Window_value_Label_4.Name = "Window_value_Label_4"
        Me.Window_value_Label_4.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_4.TabIndex = 23
        Me.Window_value_Label_4.Text = "ooooo"
        '
        'Fasad_value_Label_4
        '
        Me.Fasad_value_Label_4.AutoSize = True
        Me.Fasad_value_Label_4.Location = New System.Drawing.Point(121, 129)
        Me.Fasad_value_Label_4.Name = "Fasad_value_Label_4"
        Me.Fasad_value_Label_4.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_4.TabIndex = 22
        Me.Fasad_value_Label_4.Text = "ooooo"
        '
        'Våning_Label_3
        '
        Me.Våning_Label_3.AutoSize = True
        Me.Våning_Label_3.Location = New System.Drawing.Point(60, 110)
        Me.Våning_Label_3.Name = "Våning_Label_3"
        Me.Våning_Label_3.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_3.TabIndex = 21
        Me.Våning_Label_3.Text = "Våning 1"
        '
        'Sort_value_Label_3
        '
        Me.Sort_value_Label_3.AutoSize = True
        Me.Sort_value_Label_3.Location = New System.Drawing.Point(304, 110)
        Me.Sort_value_Label_3.Name = "Sort_value_Label_3"
        Me.Sort_value_Label_3.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_3.TabIndex = 20
        Me.Sort_value_Label_3.Text = "[m²]"
        '
        'Sum_value_Label_3
        '
        Me.Sum_value_Label_3.AutoSize = True
        Me.Sum_value_Label_3.Location = New System.Drawing.Point(250, 110)
        Me.Sum_value_Label_3.Name = "Sum_value_Label_3"
        Me.Sum_value_Label_3.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_3.TabIndex = 19
        Me.Sum_value_Label_3.Text = "ooooo"
        '
        'Roof_value_Label_3
        '
        Me.Roof_value_Label_3.AutoSize = True
        Me.Roof_value_Label_3.Location = New System.Drawing.Point(207, 110)
        Me.Roof_value_Label_3.Name = "Roof_value_Label_3"
        Me.Roof_value_Label_3.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_3.TabIndex = 18
        Me.Roof_value_Label_3.Text = "ooooo"
        '
        'Window_value_Label_3
        '
        Me.Window_value_Label_3.AutoSize = True
        Me.Window_value_Label_3.Location = New System.Drawing.Point(164, 110)
        Me.Window_value_Label_3.Name = "Window_value_Label_3"
        Me.Window_value_Label_3.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_3.TabIndex = 17
        Me.Window_value_Label_3.Text = "ooooo"
        '
        'Fasad_value_Label_3
        '
        Me.Fasad_value_Label_3.AutoSize = True
        Me.Fasad_value_Label_3.Location = New System.Drawing.Point(121, 110)
        Me.Fasad_value_Label_3.Name = "Fasad_value_Label_3"
        Me.Fasad_value_Label_3.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_3.TabIndex = 16
        Me.Fasad_value_Label_3.Text = "ooooo"
        '
        'Våning_Label_2
        '
        Me.Våning_Label_2.AutoSize = True
        Me.Våning_Label_2.Location = New System.Drawing.Point(60, 81)
        Me.Våning_Label_2.Name = "Våning_Label_2"
        Me.Våning_Label_2.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_2.TabIndex = 15
        Me.Våning_Label_2.Text = "Våning 1"
        '
        'Sort_value_Label_2
        '
        Me.Sort_value_Label_2.AutoSize = True
        Me.Sort_value_Label_2.Location = New System.Drawing.Point(304, 81)
        Me.Sort_value_Label_2.Name = "Sort_value_Label_2"
        Me.Sort_value_Label_2.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_2.TabIndex = 14
        Me.Sort_value_Label_2.Text = "[m²]"
        '
        'Sum_value_Label_2
        '
        Me.Sum_value_Label_2.AutoSize = True
        Me.Sum_value_Label_2.Location = New System.Drawing.Point(250, 81)
        Me.Sum_value_Label_2.Name = "Sum_value_Label_2"
        Me.Sum_value_Label_2.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_2.TabIndex = 13
        Me.Sum_value_Label_2.Text = "ooooo"
        '
        'Roof_value_Label_2
        '
        Me.Roof_value_Label_2.AutoSize = True
        Me.Roof_value_Label_2.Location = New System.Drawing.Point(207, 81)
        Me.Roof_value_Label_2.Name = "Roof_value_Label_2"
        Me.Roof_value_Label_2.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_2.TabIndex = 12
        Me.Roof_value_Label_2.Text = "ooooo"
        '
        'Window_value_Label_2
        '
        Me.Window_value_Label_2.AutoSize = True
        Me.Window_value_Label_2.Location = New System.Drawing.Point(164, 81)
        Me.Window_value_Label_2.Name = "Window_value_Label_2"
        Me.Window_value_Label_2.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_2.TabIndex = 11
        Me.Window_value_Label_2.Text = "ooooo"
        '
        'Fasad_value_Label_2
        '
        Me.Fasad_value_Label_2.AutoSize = True
        Me.Fasad_value_Label_2.Location = New System.Drawing.Point(121, 81)
        Me.Fasad_value_Label_2.Name = "Fasad_value_Label_2"
        Me.Fasad_value_Label_2.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_2.TabIndex = 10
        Me.Fasad_value_Label_2.Text = "ooooo"
        '
        'Våning_Label_1
        '
        Me.Våning_Label_1.AutoSize = True
        Me.Våning_Label_1.Location = New System.Drawing.Point(60, 62)
        Me.Våning_Label_1.Name = "Våning_Label_1"
        Me.Våning_Label_1.Size = New System.Drawing.Size(49, 13)
        Me.Våning_Label_1.TabIndex = 9
        Me.Våning_Label_1.Text = "Våning 1"
        '
        'Sort_value_Label_1
        '
        Me.Sort_value_Label_1.AutoSize = True
        Me.Sort_value_Label_1.Location = New System.Drawing.Point(304, 62)
        Me.Sort_value_Label_1.Name = "Sort_value_Label_1"
        Me.Sort_value_Label_1.Size = New System.Drawing.Size(24, 13)
        Me.Sort_value_Label_1.TabIndex = 8
        Me.Sort_value_Label_1.Text = "[m²]"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(250, 34)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(42, 13)
        Me.Label60.TabIndex = 7
        Me.Label60.Text = "Summa"
        '
        'Sum_value_Label_1
        '
        Me.Sum_value_Label_1.AutoSize = True
        Me.Sum_value_Label_1.Location = New System.Drawing.Point(250, 62)
        Me.Sum_value_Label_1.Name = "Sum_value_Label_1"
        Me.Sum_value_Label_1.Size = New System.Drawing.Size(37, 13)
        Me.Sum_value_Label_1.TabIndex = 6
        Me.Sum_value_Label_1.Text = "ooooo"
        '
        'Label_RoofInfo
        '
        Me.Label_RoofInfo.AutoSize = True
        Me.Label_RoofInfo.Location = New System.Drawing.Point(207, 34)
        Me.Label_RoofInfo.Name = "Label_RoofInfo"
        Me.Label_RoofInfo.Size = New System.Drawing.Size(26, 13)
        Me.Label_RoofInfo.TabIndex = 5
        Me.Label_RoofInfo.Text = "Tak"
        Me.Label_RoofInfo.Visible = False
        '
        'Roof_value_Label_1
        '
        Me.Roof_value_Label_1.AutoSize = True
        Me.Roof_value_Label_1.Location = New System.Drawing.Point(207, 62)
        Me.Roof_value_Label_1.Name = "Roof_value_Label_1"
        Me.Roof_value_Label_1.Size = New System.Drawing.Size(37, 13)
        Me.Roof_value_Label_1.TabIndex = 4
        Me.Roof_value_Label_1.Text = "ooooo"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(164, 34)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(42, 13)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "Fönster"
        '
        'Window_value_Label_1
        '
        Me.Window_value_Label_1.AutoSize = True
        Me.Window_value_Label_1.Location = New System.Drawing.Point(164, 62)
        Me.Window_value_Label_1.Name = "Window_value_Label_1"
        Me.Window_value_Label_1.Size = New System.Drawing.Size(37, 13)
        Me.Window_value_Label_1.TabIndex = 2
        Me.Window_value_Label_1.Text = "ooooo"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(121, 34)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(36, 13)
        Me.Label55.TabIndex = 1
        Me.Label55.Text = "Fasad"
        '
        'Fasad_value_Label_1
        '
        Me.Fasad_value_Label_1.AutoSize = True
        Me.Fasad_value_Label_1.Location = New System.Drawing.Point(121, 62)
        Me.Fasad_value_Label_1.Name = "Fasad_value_Label_1"
        Me.Fasad_value_Label_1.Size = New System.Drawing.Size(37, 13)
        Me.Fasad_value_Label_1.TabIndex = 0
        Me.Fasad_value_Label_1.Text = "ooooo"
        '
        'Läckage_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1918, 861)
        Me.Controls.Add(Me.Extra_3_Button)
        Me.Controls.Add(Me.Base_Panel)
        Me.Controls.Add(Me.Extra_2_Button)
        Me.Controls.Add(Me.Extra_1_Button)
        Me.Controls.Add(Me.FormFaktor_Panel)
        Me.Controls.Add(Me.Fan_Panel)
        Me.Controls.Add(Me.Detaljer_Panel)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.ExtraLeakage_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Läckage_Form"
        Me.Text = "Luftläckage och ventilation"
        Me.ExtraLeakage_Panel.ResumeLayout(False)
        Me.ExtraLeakage_Panel.PerformLayout()
        Me.Roof_Exclude_Panel_2.ResumeLayout(False)
        Me.Roof_Exclude_Panel_2.PerformLayout()
        Me.Detaljer_Panel.ResumeLayout(False)
        Me.Detaljer_Panel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Fan_Panel.ResumeLayout(False)
        Me.Fan_Panel.PerformLayout()
        Me.FormFaktor_Panel.ResumeLayout(False)
        Me.FormFaktor_Panel.PerformLayout()
        Me.Base_Panel.ResumeLayout(False)
        Me.TabCtr.ResumeLayout(False)
        Me.TabPageFasad.ResumeLayout(False)
        Me.TabPageFasad.PerformLayout()
        CType(Me.PictureBox_Facade_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Facade_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageFönster.ResumeLayout(False)
        Me.TabPageFönster.PerformLayout()
        Me.TabPageTak.ResumeLayout(False)
        Me.TabPageTak.PerformLayout()
        Me.Roof_Exclude_Panel.ResumeLayout(False)
        Me.Roof_Exclude_Panel.PerformLayout()
        CType(Me.PictureBox_roof, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FanPage.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
