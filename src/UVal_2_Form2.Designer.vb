Partial Class UVal_2_Form2
    Inherits System.Windows.Forms.Form

    'OBS! Följande procedur krävs av Windows Form Designer
    'Den kan ändras med Windows Form Designer  
    'Ändra den inte med kodredigeraren.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UVal_2_Form2))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Tak_TabPage = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Tak_3_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Tak_2_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Tak_1_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Calc_Vagg_13_Button = New System.Windows.Forms.Button()
        Me.Calc_Vagg_12_Button = New System.Windows.Forms.Button()
        Me.Calc_Vagg_11_Button = New System.Windows.Forms.Button()
        Me.Tak_3_TextBox = New System.Windows.Forms.TextBox()
        Me.Tak_3_Label = New System.Windows.Forms.Label()
        Me.Tak_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Tak_2_Label = New System.Windows.Forms.Label()
        Me.Tak_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Tak_1_Label = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Ytterväggar_TabPage = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Vägg_3_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Vägg_2_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Vägg_1_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Calc_Vagg_23_Button = New System.Windows.Forms.Button()
        Me.Calc_Vagg_22_Button = New System.Windows.Forms.Button()
        Me.Calc_Vagg_21_Button = New System.Windows.Forms.Button()
        Me.Vägg_3_TextBox = New System.Windows.Forms.TextBox()
        Me.Vägg_3_Label = New System.Windows.Forms.Label()
        Me.Vägg_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Vägg_2_Label = New System.Windows.Forms.Label()
        Me.Vägg_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Vägg_1_Label = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Golv_TabPage = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Golv_3_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Golv_2_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Golv_1_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Calc_Vagg_33_Button = New System.Windows.Forms.Button()
        Me.Calc_Vagg_32_Button = New System.Windows.Forms.Button()
        Me.Calc_Vagg_31_Button = New System.Windows.Forms.Button()
        Me.Golv_3_TextBox = New System.Windows.Forms.TextBox()
        Me.Golv_3_Label = New System.Windows.Forms.Label()
        Me.Golv_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Golv_2_Label = New System.Windows.Forms.Label()
        Me.Golv_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Golv_1_Label = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Fönster_TabPage = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Fönster_3_TextBox = New System.Windows.Forms.TextBox()
        Me.Fönster_3_Label = New System.Windows.Forms.Label()
        Me.Fönster_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Fönster_2_Label = New System.Windows.Forms.Label()
        Me.Fönster_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Fönster_1_Label = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CalcPanel = New System.Windows.Forms.Panel()
        Me.Down_Button_10 = New System.Windows.Forms.Button()
        Me.Up_Button_10 = New System.Windows.Forms.Button()
        Me.Down_Button_9 = New System.Windows.Forms.Button()
        Me.Up_Button_9 = New System.Windows.Forms.Button()
        Me.Down_Button_8 = New System.Windows.Forms.Button()
        Me.Up_Button_8 = New System.Windows.Forms.Button()
        Me.Down_Button_7 = New System.Windows.Forms.Button()
        Me.Up_Button_7 = New System.Windows.Forms.Button()
        Me.Down_Button_6 = New System.Windows.Forms.Button()
        Me.Up_Button_6 = New System.Windows.Forms.Button()
        Me.Down_Button_5 = New System.Windows.Forms.Button()
        Me.Up_Button_5 = New System.Windows.Forms.Button()
        Me.Down_Button_4 = New System.Windows.Forms.Button()
        Me.Up_Button_4 = New System.Windows.Forms.Button()
        Me.Down_Button_3 = New System.Windows.Forms.Button()
        Me.Up_Button_3 = New System.Windows.Forms.Button()
        Me.Down_Button_2 = New System.Windows.Forms.Button()
        Me.Up_Button_2 = New System.Windows.Forms.Button()
        Me.Down_Button_1 = New System.Windows.Forms.Button()
        Me.Up_Button_1 = New System.Windows.Forms.Button()
        Me.PictureBox_Auction = New System.Windows.Forms.PictureBox()
        Me.CalcUval_OK_Button = New System.Windows.Forms.Button()
        Me.CalcUval_CANCEL_Button = New System.Windows.Forms.Button()
        Me.NameOfSheild_Label = New System.Windows.Forms.Label()
        Me.NameOfSheild_TextBox = New System.Windows.Forms.TextBox()
        Me.GetMatirial_10_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_9_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_8_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_7_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_6_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_5_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_4_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_3_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_2_Button = New System.Windows.Forms.Button()
        Me.GetMatirial_1_Button = New System.Windows.Forms.Button()
        Me.Head_Roof_2_Label = New System.Windows.Forms.Label()
        Me.Roof_NrLayer_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Roof_IsR_CheckBox_10 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_9 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Roof_Uvalue_Label = New System.Windows.Forms.Label()
        Me.Roof_SummaR_Label = New System.Windows.Forms.Label()
        Me.Roof_Uvalue_TextBox = New System.Windows.Forms.TextBox()
        Me.Roof_SummaR_TextBox = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_8 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_7 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_6 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_5 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_4 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_3 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_2 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Roof_IsR_CheckBox_1 = New System.Windows.Forms.CheckBox()
        Me.Roof_Rvalue_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Roof_Lambda_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Roof_Thickness_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Roof_Name_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LoadConstr_Button = New System.Windows.Forms.Button()
        Me.SaveConstr_Button = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GetMaterial_Panel = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Val_TextBox = New System.Windows.Forms.TextBox()
        Me.RadioButton_3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_1 = New System.Windows.Forms.RadioButton()
        Me.Sel_stdmatriallist_ListBox = New System.Windows.Forms.ListBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GetMaterial_OK_Button = New System.Windows.Forms.Button()
        Me.GetMaterial_CANCEL_Button = New System.Windows.Forms.Button()
        Me.Feliindata_Label = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.Tak_TabPage.SuspendLayout()
        Me.Ytterväggar_TabPage.SuspendLayout()
        Me.Golv_TabPage.SuspendLayout()
        Me.Fönster_TabPage.SuspendLayout()
        Me.CalcPanel.SuspendLayout()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetMaterial_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Tak_TabPage)
        Me.TabControl1.Controls.Add(Me.Ytterväggar_TabPage)
        Me.TabControl1.Controls.Add(Me.Golv_TabPage)
        Me.TabControl1.Controls.Add(Me.Fönster_TabPage)
        Me.TabControl1.Location = New System.Drawing.Point(12, 21)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(444, 357)
        Me.TabControl1.TabIndex = 0
        '
        'Tak_TabPage
        '
        Me.Tak_TabPage.Controls.Add(Me.Panel2)
        Me.Tak_TabPage.Controls.Add(Me.Panel1)
        Me.Tak_TabPage.Controls.Add(Me.Label14)
        Me.Tak_TabPage.Controls.Add(Me.Label15)
        Me.Tak_TabPage.Controls.Add(Me.Tak_3_ComboBox)
        Me.Tak_TabPage.Controls.Add(Me.Tak_2_ComboBox)
        Me.Tak_TabPage.Controls.Add(Me.Tak_1_ComboBox)
        Me.Tak_TabPage.Controls.Add(Me.Calc_Vagg_13_Button)
        Me.Tak_TabPage.Controls.Add(Me.Calc_Vagg_12_Button)
        Me.Tak_TabPage.Controls.Add(Me.Calc_Vagg_11_Button)
        Me.Tak_TabPage.Controls.Add(Me.Tak_3_TextBox)
        Me.Tak_TabPage.Controls.Add(Me.Tak_3_Label)
        Me.Tak_TabPage.Controls.Add(Me.Tak_2_TextBox)
        Me.Tak_TabPage.Controls.Add(Me.Tak_2_Label)
        Me.Tak_TabPage.Controls.Add(Me.Tak_1_TextBox)
        Me.Tak_TabPage.Controls.Add(Me.Tak_1_Label)
        Me.Tak_TabPage.Controls.Add(Me.Label19)
        Me.Tak_TabPage.Controls.Add(Me.Label20)
        Me.Tak_TabPage.Controls.Add(Me.Label42)
        Me.Tak_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Tak_TabPage.Name = "Tak_TabPage"
        Me.Tak_TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Tak_TabPage.Size = New System.Drawing.Size(436, 331)
        Me.Tak_TabPage.TabIndex = 0
        Me.Tak_TabPage.Text = "Tak"
        Me.Tak_TabPage.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(23, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(34, 10)
        Me.Panel2.TabIndex = 191
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(108, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(295, 10)
        Me.Panel1.TabIndex = 190
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(20, 218)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 26)
        Me.Label14.TabIndex = 188
        Me.Label14.Text = "Fas 3"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(20, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 26)
        Me.Label15.TabIndex = 187
        Me.Label15.Text = "Fas 2"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tak_3_ComboBox
        '
        Me.Tak_3_ComboBox.FormattingEnabled = True
        Me.Tak_3_ComboBox.Location = New System.Drawing.Point(76, 222)
        Me.Tak_3_ComboBox.Name = "Tak_3_ComboBox"
        Me.Tak_3_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Tak_3_ComboBox.TabIndex = 186
        '
        'Tak_2_ComboBox
        '
        Me.Tak_2_ComboBox.FormattingEnabled = True
        Me.Tak_2_ComboBox.Location = New System.Drawing.Point(76, 196)
        Me.Tak_2_ComboBox.Name = "Tak_2_ComboBox"
        Me.Tak_2_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Tak_2_ComboBox.TabIndex = 185
        '
        'Tak_1_ComboBox
        '
        Me.Tak_1_ComboBox.FormattingEnabled = True
        Me.Tak_1_ComboBox.Location = New System.Drawing.Point(76, 170)
        Me.Tak_1_ComboBox.Name = "Tak_1_ComboBox"
        Me.Tak_1_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Tak_1_ComboBox.TabIndex = 184
        '
        'Calc_Vagg_13_Button
        '
        Me.Calc_Vagg_13_Button.Location = New System.Drawing.Point(205, 218)
        Me.Calc_Vagg_13_Button.Name = "Calc_Vagg_13_Button"
        Me.Calc_Vagg_13_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_13_Button.TabIndex = 183
        Me.Calc_Vagg_13_Button.Text = "beräkna"
        Me.Calc_Vagg_13_Button.UseVisualStyleBackColor = True
        '
        'Calc_Vagg_12_Button
        '
        Me.Calc_Vagg_12_Button.Location = New System.Drawing.Point(205, 192)
        Me.Calc_Vagg_12_Button.Name = "Calc_Vagg_12_Button"
        Me.Calc_Vagg_12_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_12_Button.TabIndex = 182
        Me.Calc_Vagg_12_Button.Text = "beräkna"
        Me.Calc_Vagg_12_Button.UseVisualStyleBackColor = True
        '
        'Calc_Vagg_11_Button
        '
        Me.Calc_Vagg_11_Button.Location = New System.Drawing.Point(205, 166)
        Me.Calc_Vagg_11_Button.Name = "Calc_Vagg_11_Button"
        Me.Calc_Vagg_11_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_11_Button.TabIndex = 181
        Me.Calc_Vagg_11_Button.Text = "beräkna"
        Me.Calc_Vagg_11_Button.UseVisualStyleBackColor = True
        '
        'Tak_3_TextBox
        '
        Me.Tak_3_TextBox.Location = New System.Drawing.Point(277, 222)
        Me.Tak_3_TextBox.Name = "Tak_3_TextBox"
        Me.Tak_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Tak_3_TextBox.TabIndex = 180
        '
        'Tak_3_Label
        '
        Me.Tak_3_Label.AutoSize = True
        Me.Tak_3_Label.Location = New System.Drawing.Point(366, 225)
        Me.Tak_3_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tak_3_Label.Name = "Tak_3_Label"
        Me.Tak_3_Label.Size = New System.Drawing.Size(54, 13)
        Me.Tak_3_Label.TabIndex = 179
        Me.Tak_3_Label.Text = "[W/m² °C]"
        '
        'Tak_2_TextBox
        '
        Me.Tak_2_TextBox.Location = New System.Drawing.Point(220, 196)
        Me.Tak_2_TextBox.Name = "Tak_2_TextBox"
        Me.Tak_2_TextBox.Size = New System.Drawing.Size(132, 20)
        Me.Tak_2_TextBox.TabIndex = 178
        '
        'Tak_2_Label
        '
        Me.Tak_2_Label.AutoSize = True
        Me.Tak_2_Label.Location = New System.Drawing.Point(366, 199)
        Me.Tak_2_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tak_2_Label.Name = "Tak_2_Label"
        Me.Tak_2_Label.Size = New System.Drawing.Size(54, 13)
        Me.Tak_2_Label.TabIndex = 177
        Me.Tak_2_Label.Text = "[W/m² °C]"
        '
        'Tak_1_TextBox
        '
        Me.Tak_1_TextBox.Location = New System.Drawing.Point(266, 170)
        Me.Tak_1_TextBox.Name = "Tak_1_TextBox"
        Me.Tak_1_TextBox.Size = New System.Drawing.Size(86, 20)
        Me.Tak_1_TextBox.TabIndex = 176
        '
        'Tak_1_Label
        '
        Me.Tak_1_Label.AutoSize = True
        Me.Tak_1_Label.Location = New System.Drawing.Point(366, 173)
        Me.Tak_1_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tak_1_Label.Name = "Tak_1_Label"
        Me.Tak_1_Label.Size = New System.Drawing.Size(54, 13)
        Me.Tak_1_Label.TabIndex = 175
        Me.Tak_1_Label.Text = "[W/m² °C]"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(20, 166)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 26)
        Me.Label19.TabIndex = 174
        Me.Label19.Text = "Fas 1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(63, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 20)
        Me.Label20.TabIndex = 173
        Me.Label20.Text = "TAK"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(25, 70)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(378, 90)
        Me.Label42.TabIndex = 189
        Me.Label42.Text = resources.GetString("Label42.Text")
        '
        'Ytterväggar_TabPage
        '
        Me.Ytterväggar_TabPage.Controls.Add(Me.Panel3)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Panel4)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Label6)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Label3)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_3_ComboBox)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_2_ComboBox)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_1_ComboBox)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Calc_Vagg_23_Button)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Calc_Vagg_22_Button)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Calc_Vagg_21_Button)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_3_TextBox)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_3_Label)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_2_TextBox)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_2_Label)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_1_TextBox)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Vägg_1_Label)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Label1)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Label36)
        Me.Ytterväggar_TabPage.Controls.Add(Me.Label37)
        Me.Ytterväggar_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Ytterväggar_TabPage.Name = "Ytterväggar_TabPage"
        Me.Ytterväggar_TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Ytterväggar_TabPage.Size = New System.Drawing.Size(436, 331)
        Me.Ytterväggar_TabPage.TabIndex = 1
        Me.Ytterväggar_TabPage.Text = "Ytterväggar"
        Me.Ytterväggar_TabPage.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(23, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(34, 10)
        Me.Panel3.TabIndex = 194
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(130, 26)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(273, 10)
        Me.Panel4.TabIndex = 193
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(11, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 26)
        Me.Label6.TabIndex = 171
        Me.Label6.Text = "Fas 3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 187)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 26)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "Fas 2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Vägg_3_ComboBox
        '
        Me.Vägg_3_ComboBox.FormattingEnabled = True
        Me.Vägg_3_ComboBox.Location = New System.Drawing.Point(67, 217)
        Me.Vägg_3_ComboBox.Name = "Vägg_3_ComboBox"
        Me.Vägg_3_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Vägg_3_ComboBox.TabIndex = 169
        '
        'Vägg_2_ComboBox
        '
        Me.Vägg_2_ComboBox.FormattingEnabled = True
        Me.Vägg_2_ComboBox.Location = New System.Drawing.Point(67, 191)
        Me.Vägg_2_ComboBox.Name = "Vägg_2_ComboBox"
        Me.Vägg_2_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Vägg_2_ComboBox.TabIndex = 168
        '
        'Vägg_1_ComboBox
        '
        Me.Vägg_1_ComboBox.FormattingEnabled = True
        Me.Vägg_1_ComboBox.Location = New System.Drawing.Point(67, 165)
        Me.Vägg_1_ComboBox.Name = "Vägg_1_ComboBox"
        Me.Vägg_1_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Vägg_1_ComboBox.TabIndex = 167
        '
        'Calc_Vagg_23_Button
        '
        Me.Calc_Vagg_23_Button.Location = New System.Drawing.Point(196, 213)
        Me.Calc_Vagg_23_Button.Name = "Calc_Vagg_23_Button"
        Me.Calc_Vagg_23_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_23_Button.TabIndex = 166
        Me.Calc_Vagg_23_Button.Text = "beräkna"
        Me.Calc_Vagg_23_Button.UseVisualStyleBackColor = True
        '
        'Calc_Vagg_22_Button
        '
        Me.Calc_Vagg_22_Button.Location = New System.Drawing.Point(196, 187)
        Me.Calc_Vagg_22_Button.Name = "Calc_Vagg_22_Button"
        Me.Calc_Vagg_22_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_22_Button.TabIndex = 164
        Me.Calc_Vagg_22_Button.Text = "beräkna"
        Me.Calc_Vagg_22_Button.UseVisualStyleBackColor = True
        '
        'Calc_Vagg_21_Button
        '
        Me.Calc_Vagg_21_Button.Location = New System.Drawing.Point(196, 161)
        Me.Calc_Vagg_21_Button.Name = "Calc_Vagg_21_Button"
        Me.Calc_Vagg_21_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_21_Button.TabIndex = 162
        Me.Calc_Vagg_21_Button.Text = "beräkna"
        Me.Calc_Vagg_21_Button.UseVisualStyleBackColor = True
        '
        'Vägg_3_TextBox
        '
        Me.Vägg_3_TextBox.Location = New System.Drawing.Point(268, 217)
        Me.Vägg_3_TextBox.Name = "Vägg_3_TextBox"
        Me.Vägg_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Vägg_3_TextBox.TabIndex = 160
        '
        'Vägg_3_Label
        '
        Me.Vägg_3_Label.AutoSize = True
        Me.Vägg_3_Label.Location = New System.Drawing.Point(357, 220)
        Me.Vägg_3_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Vägg_3_Label.Name = "Vägg_3_Label"
        Me.Vägg_3_Label.Size = New System.Drawing.Size(54, 13)
        Me.Vägg_3_Label.TabIndex = 159
        Me.Vägg_3_Label.Text = "[W/m² °C]"
        '
        'Vägg_2_TextBox
        '
        Me.Vägg_2_TextBox.Location = New System.Drawing.Point(208, 191)
        Me.Vägg_2_TextBox.Name = "Vägg_2_TextBox"
        Me.Vägg_2_TextBox.Size = New System.Drawing.Size(135, 20)
        Me.Vägg_2_TextBox.TabIndex = 157
        '
        'Vägg_2_Label
        '
        Me.Vägg_2_Label.AutoSize = True
        Me.Vägg_2_Label.Location = New System.Drawing.Point(357, 194)
        Me.Vägg_2_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Vägg_2_Label.Name = "Vägg_2_Label"
        Me.Vägg_2_Label.Size = New System.Drawing.Size(54, 13)
        Me.Vägg_2_Label.TabIndex = 156
        Me.Vägg_2_Label.Text = "[W/m² °C]"
        '
        'Vägg_1_TextBox
        '
        Me.Vägg_1_TextBox.Location = New System.Drawing.Point(257, 165)
        Me.Vägg_1_TextBox.Name = "Vägg_1_TextBox"
        Me.Vägg_1_TextBox.Size = New System.Drawing.Size(86, 20)
        Me.Vägg_1_TextBox.TabIndex = 154
        '
        'Vägg_1_Label
        '
        Me.Vägg_1_Label.AutoSize = True
        Me.Vägg_1_Label.Location = New System.Drawing.Point(357, 168)
        Me.Vägg_1_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Vägg_1_Label.Name = "Vägg_1_Label"
        Me.Vägg_1_Label.Size = New System.Drawing.Size(54, 13)
        Me.Vägg_1_Label.TabIndex = 153
        Me.Vägg_1_Label.Text = "[W/m² °C]"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 161)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 26)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "Fas 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(63, 26)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 20)
        Me.Label36.TabIndex = 150
        Me.Label36.Text = "VÄGG"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(25, 70)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(378, 90)
        Me.Label37.TabIndex = 149
        Me.Label37.Text = "För väggar varierar U-värdet kraftigt över tid beroende på prefabgrad i montaget." &
    " Fas 1 är när torkmiljön drar igång."
        '
        'Golv_TabPage
        '
        Me.Golv_TabPage.Controls.Add(Me.Panel5)
        Me.Golv_TabPage.Controls.Add(Me.Panel6)
        Me.Golv_TabPage.Controls.Add(Me.Label22)
        Me.Golv_TabPage.Controls.Add(Me.Label23)
        Me.Golv_TabPage.Controls.Add(Me.Golv_3_ComboBox)
        Me.Golv_TabPage.Controls.Add(Me.Golv_2_ComboBox)
        Me.Golv_TabPage.Controls.Add(Me.Golv_1_ComboBox)
        Me.Golv_TabPage.Controls.Add(Me.Calc_Vagg_33_Button)
        Me.Golv_TabPage.Controls.Add(Me.Calc_Vagg_32_Button)
        Me.Golv_TabPage.Controls.Add(Me.Calc_Vagg_31_Button)
        Me.Golv_TabPage.Controls.Add(Me.Golv_3_TextBox)
        Me.Golv_TabPage.Controls.Add(Me.Golv_3_Label)
        Me.Golv_TabPage.Controls.Add(Me.Golv_2_TextBox)
        Me.Golv_TabPage.Controls.Add(Me.Golv_2_Label)
        Me.Golv_TabPage.Controls.Add(Me.Golv_1_TextBox)
        Me.Golv_TabPage.Controls.Add(Me.Golv_1_Label)
        Me.Golv_TabPage.Controls.Add(Me.Label27)
        Me.Golv_TabPage.Controls.Add(Me.Label28)
        Me.Golv_TabPage.Controls.Add(Me.Label29)
        Me.Golv_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Golv_TabPage.Name = "Golv_TabPage"
        Me.Golv_TabPage.Size = New System.Drawing.Size(436, 331)
        Me.Golv_TabPage.TabIndex = 2
        Me.Golv_TabPage.Text = "Golv"
        Me.Golv_TabPage.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(23, 26)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(34, 10)
        Me.Panel5.TabIndex = 194
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(129, 26)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(276, 10)
        Me.Panel6.TabIndex = 193
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(13, 227)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 26)
        Me.Label22.TabIndex = 188
        Me.Label22.Text = "Fas 3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(13, 201)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 26)
        Me.Label23.TabIndex = 187
        Me.Label23.Text = "Fas 2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Golv_3_ComboBox
        '
        Me.Golv_3_ComboBox.FormattingEnabled = True
        Me.Golv_3_ComboBox.Location = New System.Drawing.Point(69, 231)
        Me.Golv_3_ComboBox.Name = "Golv_3_ComboBox"
        Me.Golv_3_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Golv_3_ComboBox.TabIndex = 186
        '
        'Golv_2_ComboBox
        '
        Me.Golv_2_ComboBox.FormattingEnabled = True
        Me.Golv_2_ComboBox.Location = New System.Drawing.Point(69, 205)
        Me.Golv_2_ComboBox.Name = "Golv_2_ComboBox"
        Me.Golv_2_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Golv_2_ComboBox.TabIndex = 185
        '
        'Golv_1_ComboBox
        '
        Me.Golv_1_ComboBox.FormattingEnabled = True
        Me.Golv_1_ComboBox.Location = New System.Drawing.Point(69, 179)
        Me.Golv_1_ComboBox.Name = "Golv_1_ComboBox"
        Me.Golv_1_ComboBox.Size = New System.Drawing.Size(123, 21)
        Me.Golv_1_ComboBox.TabIndex = 184
        '
        'Calc_Vagg_33_Button
        '
        Me.Calc_Vagg_33_Button.Location = New System.Drawing.Point(198, 227)
        Me.Calc_Vagg_33_Button.Name = "Calc_Vagg_33_Button"
        Me.Calc_Vagg_33_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_33_Button.TabIndex = 183
        Me.Calc_Vagg_33_Button.Text = "beräkna"
        Me.Calc_Vagg_33_Button.UseVisualStyleBackColor = True
        '
        'Calc_Vagg_32_Button
        '
        Me.Calc_Vagg_32_Button.Location = New System.Drawing.Point(198, 201)
        Me.Calc_Vagg_32_Button.Name = "Calc_Vagg_32_Button"
        Me.Calc_Vagg_32_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_32_Button.TabIndex = 182
        Me.Calc_Vagg_32_Button.Text = "beräkna"
        Me.Calc_Vagg_32_Button.UseVisualStyleBackColor = True
        '
        'Calc_Vagg_31_Button
        '
        Me.Calc_Vagg_31_Button.Location = New System.Drawing.Point(198, 175)
        Me.Calc_Vagg_31_Button.Name = "Calc_Vagg_31_Button"
        Me.Calc_Vagg_31_Button.Size = New System.Drawing.Size(55, 26)
        Me.Calc_Vagg_31_Button.TabIndex = 181
        Me.Calc_Vagg_31_Button.Text = "beräkna"
        Me.Calc_Vagg_31_Button.UseVisualStyleBackColor = True
        '
        'Golv_3_TextBox
        '
        Me.Golv_3_TextBox.Location = New System.Drawing.Point(270, 231)
        Me.Golv_3_TextBox.Name = "Golv_3_TextBox"
        Me.Golv_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Golv_3_TextBox.TabIndex = 180
        '
        'Golv_3_Label
        '
        Me.Golv_3_Label.AutoSize = True
        Me.Golv_3_Label.Location = New System.Drawing.Point(359, 234)
        Me.Golv_3_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Golv_3_Label.Name = "Golv_3_Label"
        Me.Golv_3_Label.Size = New System.Drawing.Size(54, 13)
        Me.Golv_3_Label.TabIndex = 179
        Me.Golv_3_Label.Text = "[W/m² °C]"
        '
        'Golv_2_TextBox
        '
        Me.Golv_2_TextBox.Location = New System.Drawing.Point(209, 205)
        Me.Golv_2_TextBox.Name = "Golv_2_TextBox"
        Me.Golv_2_TextBox.Size = New System.Drawing.Size(136, 20)
        Me.Golv_2_TextBox.TabIndex = 178
        '
        'Golv_2_Label
        '
        Me.Golv_2_Label.AutoSize = True
        Me.Golv_2_Label.Location = New System.Drawing.Point(359, 208)
        Me.Golv_2_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Golv_2_Label.Name = "Golv_2_Label"
        Me.Golv_2_Label.Size = New System.Drawing.Size(54, 13)
        Me.Golv_2_Label.TabIndex = 177
        Me.Golv_2_Label.Text = "[W/m² °C]"
        '
        'Golv_1_TextBox
        '
        Me.Golv_1_TextBox.Location = New System.Drawing.Point(259, 179)
        Me.Golv_1_TextBox.Name = "Golv_1_TextBox"
        Me.Golv_1_TextBox.Size = New System.Drawing.Size(86, 20)
        Me.Golv_1_TextBox.TabIndex = 176
        '
        'Golv_1_Label
        '
        Me.Golv_1_Label.AutoSize = True
        Me.Golv_1_Label.Location = New System.Drawing.Point(359, 182)
        Me.Golv_1_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Golv_1_Label.Name = "Golv_1_Label"
        Me.Golv_1_Label.Size = New System.Drawing.Size(54, 13)
        Me.Golv_1_Label.TabIndex = 175
        Me.Golv_1_Label.Text = "[W/m² °C]"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(13, 175)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 26)
        Me.Label27.TabIndex = 174
        Me.Label27.Text = "Fas 1"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(65, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 20)
        Me.Label28.TabIndex = 173
        Me.Label28.Text = "GOLV"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(25, 70)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(378, 90)
        Me.Label29.TabIndex = 172
        Me.Label29.Text = "För väggar varierar U-värdet kraftigt över tid beroende på prefabgrad i montaget." &
    " Fas 1 är när torkmiljön drar igång."
        '
        'Fönster_TabPage
        '
        Me.Fönster_TabPage.Controls.Add(Me.Panel7)
        Me.Fönster_TabPage.Controls.Add(Me.Panel8)
        Me.Fönster_TabPage.Controls.Add(Me.Label30)
        Me.Fönster_TabPage.Controls.Add(Me.Label33)
        Me.Fönster_TabPage.Controls.Add(Me.Fönster_3_TextBox)
        Me.Fönster_TabPage.Controls.Add(Me.Fönster_3_Label)
        Me.Fönster_TabPage.Controls.Add(Me.Fönster_2_TextBox)
        Me.Fönster_TabPage.Controls.Add(Me.Fönster_2_Label)
        Me.Fönster_TabPage.Controls.Add(Me.Fönster_1_TextBox)
        Me.Fönster_TabPage.Controls.Add(Me.Fönster_1_Label)
        Me.Fönster_TabPage.Controls.Add(Me.Label39)
        Me.Fönster_TabPage.Controls.Add(Me.Label40)
        Me.Fönster_TabPage.Controls.Add(Me.Label41)
        Me.Fönster_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Fönster_TabPage.Name = "Fönster_TabPage"
        Me.Fönster_TabPage.Size = New System.Drawing.Size(436, 331)
        Me.Fönster_TabPage.TabIndex = 3
        Me.Fönster_TabPage.Text = "Fönster"
        Me.Fönster_TabPage.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(23, 26)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(34, 10)
        Me.Panel7.TabIndex = 194
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel8.Location = New System.Drawing.Point(167, 26)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(236, 10)
        Me.Panel8.TabIndex = 193
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(94, 212)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 26)
        Me.Label30.TabIndex = 188
        Me.Label30.Text = "Fas 3"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(94, 186)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 26)
        Me.Label33.TabIndex = 187
        Me.Label33.Text = "Fas 2"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Fönster_3_TextBox
        '
        Me.Fönster_3_TextBox.Location = New System.Drawing.Point(167, 215)
        Me.Fönster_3_TextBox.Name = "Fönster_3_TextBox"
        Me.Fönster_3_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Fönster_3_TextBox.TabIndex = 180
        '
        'Fönster_3_Label
        '
        Me.Fönster_3_Label.AutoSize = True
        Me.Fönster_3_Label.Location = New System.Drawing.Point(256, 218)
        Me.Fönster_3_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Fönster_3_Label.Name = "Fönster_3_Label"
        Me.Fönster_3_Label.Size = New System.Drawing.Size(54, 13)
        Me.Fönster_3_Label.TabIndex = 179
        Me.Fönster_3_Label.Text = "[W/m² °C]"
        '
        'Fönster_2_TextBox
        '
        Me.Fönster_2_TextBox.Location = New System.Drawing.Point(167, 189)
        Me.Fönster_2_TextBox.Name = "Fönster_2_TextBox"
        Me.Fönster_2_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Fönster_2_TextBox.TabIndex = 178
        '
        'Fönster_2_Label
        '
        Me.Fönster_2_Label.AutoSize = True
        Me.Fönster_2_Label.Location = New System.Drawing.Point(256, 192)
        Me.Fönster_2_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Fönster_2_Label.Name = "Fönster_2_Label"
        Me.Fönster_2_Label.Size = New System.Drawing.Size(54, 13)
        Me.Fönster_2_Label.TabIndex = 177
        Me.Fönster_2_Label.Text = "[W/m² °C]"
        '
        'Fönster_1_TextBox
        '
        Me.Fönster_1_TextBox.Location = New System.Drawing.Point(167, 163)
        Me.Fönster_1_TextBox.Name = "Fönster_1_TextBox"
        Me.Fönster_1_TextBox.Size = New System.Drawing.Size(75, 20)
        Me.Fönster_1_TextBox.TabIndex = 176
        '
        'Fönster_1_Label
        '
        Me.Fönster_1_Label.AutoSize = True
        Me.Fönster_1_Label.Location = New System.Drawing.Point(256, 166)
        Me.Fönster_1_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Fönster_1_Label.Name = "Fönster_1_Label"
        Me.Fönster_1_Label.Size = New System.Drawing.Size(54, 13)
        Me.Fönster_1_Label.TabIndex = 175
        Me.Fönster_1_Label.Text = "[W/m² °C]"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(94, 160)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 26)
        Me.Label39.TabIndex = 174
        Me.Label39.Text = "Fas 1"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(67, 25)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(92, 20)
        Me.Label40.TabIndex = 173
        Me.Label40.Text = "FÖNSTER"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(25, 70)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(378, 64)
        Me.Label41.TabIndex = 172
        Me.Label41.Text = "För väggar varierar U-värdet kraftigt över tid beroende på prefabgrad i montaget." &
    " Fas 1 är när torkmiljön drar igång."
        '
        'CalcPanel
        '
        Me.CalcPanel.Controls.Add(Me.Down_Button_10)
        Me.CalcPanel.Controls.Add(Me.Up_Button_10)
        Me.CalcPanel.Controls.Add(Me.Down_Button_9)
        Me.CalcPanel.Controls.Add(Me.Up_Button_9)
        Me.CalcPanel.Controls.Add(Me.Down_Button_8)
        Me.CalcPanel.Controls.Add(Me.Up_Button_8)
        Me.CalcPanel.Controls.Add(Me.Down_Button_7)
        Me.CalcPanel.Controls.Add(Me.Up_Button_7)
        Me.CalcPanel.Controls.Add(Me.Down_Button_6)
        Me.CalcPanel.Controls.Add(Me.Up_Button_6)
        Me.CalcPanel.Controls.Add(Me.Down_Button_5)
        Me.CalcPanel.Controls.Add(Me.Up_Button_5)
        Me.CalcPanel.Controls.Add(Me.Down_Button_4)
        Me.CalcPanel.Controls.Add(Me.Up_Button_4)
        Me.CalcPanel.Controls.Add(Me.Down_Button_3)
        Me.CalcPanel.Controls.Add(Me.Up_Button_3)
        Me.CalcPanel.Controls.Add(Me.Down_Button_2)
        Me.CalcPanel.Controls.Add(Me.Up_Button_2)
        Me.CalcPanel.Controls.Add(Me.Down_Button_1)
        Me.CalcPanel.Controls.Add(Me.Up_Button_1)
        Me.CalcPanel.Controls.Add(Me.PictureBox_Auction)
        Me.CalcPanel.Controls.Add(Me.CalcUval_OK_Button)
        Me.CalcPanel.Controls.Add(Me.CalcUval_CANCEL_Button)
        Me.CalcPanel.Controls.Add(Me.NameOfSheild_Label)
        Me.CalcPanel.Controls.Add(Me.NameOfSheild_TextBox)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_10_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_9_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_8_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_7_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_6_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_5_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_4_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_3_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_2_Button)
        Me.CalcPanel.Controls.Add(Me.GetMatirial_1_Button)
        Me.CalcPanel.Controls.Add(Me.Head_Roof_2_Label)
        Me.CalcPanel.Controls.Add(Me.Roof_NrLayer_ComboBox)
        Me.CalcPanel.Controls.Add(Me.Label31)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_10)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_10)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_10)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_10)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_10)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_9)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_9)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_9)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_9)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_9)
        Me.CalcPanel.Controls.Add(Me.Roof_Uvalue_Label)
        Me.CalcPanel.Controls.Add(Me.Roof_SummaR_Label)
        Me.CalcPanel.Controls.Add(Me.Roof_Uvalue_TextBox)
        Me.CalcPanel.Controls.Add(Me.Roof_SummaR_TextBox)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_8)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_8)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_8)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_8)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_8)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_7)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_7)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_7)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_7)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_7)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_6)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_6)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_6)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_6)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_6)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_5)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_5)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_5)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_5)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_5)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_4)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_4)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_4)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_4)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_4)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_3)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_3)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_3)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_3)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_3)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_2)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_2)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_2)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_2)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_2)
        Me.CalcPanel.Controls.Add(Me.Roof_IsR_CheckBox_1)
        Me.CalcPanel.Controls.Add(Me.Roof_Rvalue_TextBox_1)
        Me.CalcPanel.Controls.Add(Me.Roof_Lambda_TextBox_1)
        Me.CalcPanel.Controls.Add(Me.Roof_Thickness_TextBox_1)
        Me.CalcPanel.Controls.Add(Me.Roof_Name_TextBox_1)
        Me.CalcPanel.Controls.Add(Me.Label7)
        Me.CalcPanel.Controls.Add(Me.Label8)
        Me.CalcPanel.Controls.Add(Me.Label9)
        Me.CalcPanel.Controls.Add(Me.Label10)
        Me.CalcPanel.Location = New System.Drawing.Point(518, 43)
        Me.CalcPanel.Name = "CalcPanel"
        Me.CalcPanel.Size = New System.Drawing.Size(663, 484)
        Me.CalcPanel.TabIndex = 1
        '
        'Down_Button_10
        '
        Me.Down_Button_10.Location = New System.Drawing.Point(630, 326)
        Me.Down_Button_10.Name = "Down_Button_10"
        Me.Down_Button_10.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_10.TabIndex = 236
        Me.Down_Button_10.Text = "v"
        Me.Down_Button_10.UseVisualStyleBackColor = True
        '
        'Up_Button_10
        '
        Me.Up_Button_10.Location = New System.Drawing.Point(610, 326)
        Me.Up_Button_10.Name = "Up_Button_10"
        Me.Up_Button_10.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_10.TabIndex = 235
        Me.Up_Button_10.Text = "^"
        Me.Up_Button_10.UseVisualStyleBackColor = True
        '
        'Down_Button_9
        '
        Me.Down_Button_9.Location = New System.Drawing.Point(630, 300)
        Me.Down_Button_9.Name = "Down_Button_9"
        Me.Down_Button_9.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_9.TabIndex = 234
        Me.Down_Button_9.Text = "v"
        Me.Down_Button_9.UseVisualStyleBackColor = True
        '
        'Up_Button_9
        '
        Me.Up_Button_9.Location = New System.Drawing.Point(610, 300)
        Me.Up_Button_9.Name = "Up_Button_9"
        Me.Up_Button_9.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_9.TabIndex = 233
        Me.Up_Button_9.Text = "^"
        Me.Up_Button_9.UseVisualStyleBackColor = True
        '
        'Down_Button_8
        '
        Me.Down_Button_8.Location = New System.Drawing.Point(630, 276)
        Me.Down_Button_8.Name = "Down_Button_8"
        Me.Down_Button_8.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_8.TabIndex = 232
        Me.Down_Button_8.Text = "v"
        Me.Down_Button_8.UseVisualStyleBackColor = True
        '
        'Up_Button_8
        '
        Me.Up_Button_8.Location = New System.Drawing.Point(610, 276)
        Me.Up_Button_8.Name = "Up_Button_8"
        Me.Up_Button_8.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_8.TabIndex = 231
        Me.Up_Button_8.Text = "^"
        Me.Up_Button_8.UseVisualStyleBackColor = True
        '
        'Down_Button_7
        '
        Me.Down_Button_7.Location = New System.Drawing.Point(630, 250)
        Me.Down_Button_7.Name = "Down_Button_7"
        Me.Down_Button_7.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_7.TabIndex = 230
        Me.Down_Button_7.Text = "v"
        Me.Down_Button_7.UseVisualStyleBackColor = True
        '
        'Up_Button_7
        '
        Me.Up_Button_7.Location = New System.Drawing.Point(610, 250)
        Me.Up_Button_7.Name = "Up_Button_7"
        Me.Up_Button_7.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_7.TabIndex = 229
        Me.Up_Button_7.Text = "^"
        Me.Up_Button_7.UseVisualStyleBackColor = True
        '
        'Down_Button_6
        '
        Me.Down_Button_6.Location = New System.Drawing.Point(630, 224)
        Me.Down_Button_6.Name = "Down_Button_6"
        Me.Down_Button_6.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_6.TabIndex = 228
        Me.Down_Button_6.Text = "v"
        Me.Down_Button_6.UseVisualStyleBackColor = True
        '
        'Up_Button_6
        '
        Me.Up_Button_6.Location = New System.Drawing.Point(610, 224)
        Me.Up_Button_6.Name = "Up_Button_6"
        Me.Up_Button_6.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_6.TabIndex = 227
        Me.Up_Button_6.Text = "^"
        Me.Up_Button_6.UseVisualStyleBackColor = True
        '
        'Down_Button_5
        '
        Me.Down_Button_5.Location = New System.Drawing.Point(630, 198)
        Me.Down_Button_5.Name = "Down_Button_5"
        Me.Down_Button_5.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_5.TabIndex = 226
        Me.Down_Button_5.Text = "v"
        Me.Down_Button_5.UseVisualStyleBackColor = True
        '
        'Up_Button_5
        '
        Me.Up_Button_5.Location = New System.Drawing.Point(610, 198)
        Me.Up_Button_5.Name = "Up_Button_5"
        Me.Up_Button_5.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_5.TabIndex = 225
        Me.Up_Button_5.Text = "^"
        Me.Up_Button_5.UseVisualStyleBackColor = True
        '
        'Down_Button_4
        '
        Me.Down_Button_4.Location = New System.Drawing.Point(630, 172)
        Me.Down_Button_4.Name = "Down_Button_4"
        Me.Down_Button_4.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_4.TabIndex = 224
        Me.Down_Button_4.Text = "v"
        Me.Down_Button_4.UseVisualStyleBackColor = True
        '
        'Up_Button_4
        '
        Me.Up_Button_4.Location = New System.Drawing.Point(610, 172)
        Me.Up_Button_4.Name = "Up_Button_4"
        Me.Up_Button_4.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_4.TabIndex = 223
        Me.Up_Button_4.Text = "^"
        Me.Up_Button_4.UseVisualStyleBackColor = True
        '
        'Down_Button_3
        '
        Me.Down_Button_3.Location = New System.Drawing.Point(630, 146)
        Me.Down_Button_3.Name = "Down_Button_3"
        Me.Down_Button_3.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_3.TabIndex = 222
        Me.Down_Button_3.Text = "v"
        Me.Down_Button_3.UseVisualStyleBackColor = True
        '
        'Up_Button_3
        '
        Me.Up_Button_3.Location = New System.Drawing.Point(610, 146)
        Me.Up_Button_3.Name = "Up_Button_3"
        Me.Up_Button_3.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_3.TabIndex = 221
        Me.Up_Button_3.Text = "^"
        Me.Up_Button_3.UseVisualStyleBackColor = True
        '
        'Down_Button_2
        '
        Me.Down_Button_2.Location = New System.Drawing.Point(630, 120)
        Me.Down_Button_2.Name = "Down_Button_2"
        Me.Down_Button_2.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_2.TabIndex = 220
        Me.Down_Button_2.Text = "v"
        Me.Down_Button_2.UseVisualStyleBackColor = True
        '
        'Up_Button_2
        '
        Me.Up_Button_2.Location = New System.Drawing.Point(610, 120)
        Me.Up_Button_2.Name = "Up_Button_2"
        Me.Up_Button_2.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_2.TabIndex = 219
        Me.Up_Button_2.Text = "^"
        Me.Up_Button_2.UseVisualStyleBackColor = True
        '
        'Down_Button_1
        '
        Me.Down_Button_1.Location = New System.Drawing.Point(630, 94)
        Me.Down_Button_1.Name = "Down_Button_1"
        Me.Down_Button_1.Size = New System.Drawing.Size(19, 19)
        Me.Down_Button_1.TabIndex = 218
        Me.Down_Button_1.Text = "v"
        Me.Down_Button_1.UseVisualStyleBackColor = True
        '
        'Up_Button_1
        '
        Me.Up_Button_1.Location = New System.Drawing.Point(610, 94)
        Me.Up_Button_1.Name = "Up_Button_1"
        Me.Up_Button_1.Size = New System.Drawing.Size(19, 19)
        Me.Up_Button_1.TabIndex = 217
        Me.Up_Button_1.Text = "^"
        Me.Up_Button_1.UseVisualStyleBackColor = True
        '
        'PictureBox_Auction
        '
        Me.PictureBox_Auction.Image = My.Resources.Resources.Action
        Me.PictureBox_Auction.Location = New System.Drawing.Point(107, 120)
        Me.PictureBox_Auction.Name = "PictureBox_Auction"
        Me.PictureBox_Auction.Size = New System.Drawing.Size(195, 182)
        Me.PictureBox_Auction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Auction.TabIndex = 216
        Me.PictureBox_Auction.TabStop = False
        Me.PictureBox_Auction.Visible = False
        '
        'CalcUval_OK_Button
        '
        Me.CalcUval_OK_Button.Location = New System.Drawing.Point(433, 435)
        Me.CalcUval_OK_Button.Name = "CalcUval_OK_Button"
        Me.CalcUval_OK_Button.Size = New System.Drawing.Size(89, 29)
        Me.CalcUval_OK_Button.TabIndex = 213
        Me.CalcUval_OK_Button.Text = "OK"
        Me.CalcUval_OK_Button.UseVisualStyleBackColor = True
        '
        'CalcUval_CANCEL_Button
        '
        Me.CalcUval_CANCEL_Button.Location = New System.Drawing.Point(528, 435)
        Me.CalcUval_CANCEL_Button.Name = "CalcUval_CANCEL_Button"
        Me.CalcUval_CANCEL_Button.Size = New System.Drawing.Size(87, 29)
        Me.CalcUval_CANCEL_Button.TabIndex = 212
        Me.CalcUval_CANCEL_Button.Text = "Avbryt"
        Me.CalcUval_CANCEL_Button.UseVisualStyleBackColor = True
        '
        'NameOfSheild_Label
        '
        Me.NameOfSheild_Label.AutoSize = True
        Me.NameOfSheild_Label.Location = New System.Drawing.Point(171, 32)
        Me.NameOfSheild_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.NameOfSheild_Label.Name = "NameOfSheild_Label"
        Me.NameOfSheild_Label.Size = New System.Drawing.Size(100, 13)
        Me.NameOfSheild_Label.TabIndex = 211
        Me.NameOfSheild_Label.Text = "Namn på beräkning"
        '
        'NameOfSheild_TextBox
        '
        Me.NameOfSheild_TextBox.BackColor = System.Drawing.Color.White
        Me.NameOfSheild_TextBox.Location = New System.Drawing.Point(174, 48)
        Me.NameOfSheild_TextBox.Name = "NameOfSheild_TextBox"
        Me.NameOfSheild_TextBox.Size = New System.Drawing.Size(252, 20)
        Me.NameOfSheild_TextBox.TabIndex = 210
        '
        'GetMatirial_10_Button
        '
        Me.GetMatirial_10_Button.Location = New System.Drawing.Point(508, 326)
        Me.GetMatirial_10_Button.Name = "GetMatirial_10_Button"
        Me.GetMatirial_10_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_10_Button.TabIndex = 207
        Me.GetMatirial_10_Button.Text = "Hämta material"
        Me.GetMatirial_10_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_9_Button
        '
        Me.GetMatirial_9_Button.Location = New System.Drawing.Point(508, 300)
        Me.GetMatirial_9_Button.Name = "GetMatirial_9_Button"
        Me.GetMatirial_9_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_9_Button.TabIndex = 206
        Me.GetMatirial_9_Button.Text = "Hämta material"
        Me.GetMatirial_9_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_8_Button
        '
        Me.GetMatirial_8_Button.Location = New System.Drawing.Point(508, 276)
        Me.GetMatirial_8_Button.Name = "GetMatirial_8_Button"
        Me.GetMatirial_8_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_8_Button.TabIndex = 205
        Me.GetMatirial_8_Button.Text = "Hämta material"
        Me.GetMatirial_8_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_7_Button
        '
        Me.GetMatirial_7_Button.Location = New System.Drawing.Point(508, 250)
        Me.GetMatirial_7_Button.Name = "GetMatirial_7_Button"
        Me.GetMatirial_7_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_7_Button.TabIndex = 204
        Me.GetMatirial_7_Button.Text = "Hämta material"
        Me.GetMatirial_7_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_6_Button
        '
        Me.GetMatirial_6_Button.Location = New System.Drawing.Point(508, 224)
        Me.GetMatirial_6_Button.Name = "GetMatirial_6_Button"
        Me.GetMatirial_6_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_6_Button.TabIndex = 203
        Me.GetMatirial_6_Button.Text = "Hämta material"
        Me.GetMatirial_6_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_5_Button
        '
        Me.GetMatirial_5_Button.Location = New System.Drawing.Point(508, 198)
        Me.GetMatirial_5_Button.Name = "GetMatirial_5_Button"
        Me.GetMatirial_5_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_5_Button.TabIndex = 202
        Me.GetMatirial_5_Button.Text = "Hämta material"
        Me.GetMatirial_5_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_4_Button
        '
        Me.GetMatirial_4_Button.Location = New System.Drawing.Point(508, 172)
        Me.GetMatirial_4_Button.Name = "GetMatirial_4_Button"
        Me.GetMatirial_4_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_4_Button.TabIndex = 201
        Me.GetMatirial_4_Button.Text = "Hämta material"
        Me.GetMatirial_4_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_3_Button
        '
        Me.GetMatirial_3_Button.Location = New System.Drawing.Point(508, 146)
        Me.GetMatirial_3_Button.Name = "GetMatirial_3_Button"
        Me.GetMatirial_3_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_3_Button.TabIndex = 200
        Me.GetMatirial_3_Button.Text = "Hämta material"
        Me.GetMatirial_3_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_2_Button
        '
        Me.GetMatirial_2_Button.Location = New System.Drawing.Point(508, 120)
        Me.GetMatirial_2_Button.Name = "GetMatirial_2_Button"
        Me.GetMatirial_2_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_2_Button.TabIndex = 199
        Me.GetMatirial_2_Button.Text = "Hämta material"
        Me.GetMatirial_2_Button.UseVisualStyleBackColor = True
        '
        'GetMatirial_1_Button
        '
        Me.GetMatirial_1_Button.Location = New System.Drawing.Point(508, 94)
        Me.GetMatirial_1_Button.Name = "GetMatirial_1_Button"
        Me.GetMatirial_1_Button.Size = New System.Drawing.Size(100, 19)
        Me.GetMatirial_1_Button.TabIndex = 198
        Me.GetMatirial_1_Button.Text = "Hämta material"
        Me.GetMatirial_1_Button.UseVisualStyleBackColor = True
        '
        'Head_Roof_2_Label
        '
        Me.Head_Roof_2_Label.AutoSize = True
        Me.Head_Roof_2_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Head_Roof_2_Label.Location = New System.Drawing.Point(25, 46)
        Me.Head_Roof_2_Label.Name = "Head_Roof_2_Label"
        Me.Head_Roof_2_Label.Size = New System.Drawing.Size(44, 20)
        Me.Head_Roof_2_Label.TabIndex = 197
        Me.Head_Roof_2_Label.Text = "FAS"
        '
        'Roof_NrLayer_ComboBox
        '
        Me.Roof_NrLayer_ComboBox.FormattingEnabled = True
        Me.Roof_NrLayer_ComboBox.Location = New System.Drawing.Point(547, 48)
        Me.Roof_NrLayer_ComboBox.Name = "Roof_NrLayer_ComboBox"
        Me.Roof_NrLayer_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Roof_NrLayer_ComboBox.TabIndex = 179
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(482, 56)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 13)
        Me.Label31.TabIndex = 184
        Me.Label31.Text = "AntalRader"
        '
        'Roof_IsR_CheckBox_10
        '
        Me.Roof_IsR_CheckBox_10.AutoSize = True
        Me.Roof_IsR_CheckBox_10.Location = New System.Drawing.Point(433, 326)
        Me.Roof_IsR_CheckBox_10.Name = "Roof_IsR_CheckBox_10"
        Me.Roof_IsR_CheckBox_10.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_10.TabIndex = 195
        Me.Roof_IsR_CheckBox_10.Text = "motstånd"
        Me.Roof_IsR_CheckBox_10.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_10
        '
        Me.Roof_Rvalue_TextBox_10.Location = New System.Drawing.Point(346, 323)
        Me.Roof_Rvalue_TextBox_10.Name = "Roof_Rvalue_TextBox_10"
        Me.Roof_Rvalue_TextBox_10.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_10.TabIndex = 194
        '
        'Roof_Lambda_TextBox_10
        '
        Me.Roof_Lambda_TextBox_10.Location = New System.Drawing.Point(260, 323)
        Me.Roof_Lambda_TextBox_10.Name = "Roof_Lambda_TextBox_10"
        Me.Roof_Lambda_TextBox_10.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_10.TabIndex = 193
        '
        'Roof_Thickness_TextBox_10
        '
        Me.Roof_Thickness_TextBox_10.Location = New System.Drawing.Point(175, 323)
        Me.Roof_Thickness_TextBox_10.Name = "Roof_Thickness_TextBox_10"
        Me.Roof_Thickness_TextBox_10.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_10.TabIndex = 192
        '
        'Roof_Name_TextBox_10
        '
        Me.Roof_Name_TextBox_10.Location = New System.Drawing.Point(25, 323)
        Me.Roof_Name_TextBox_10.Name = "Roof_Name_TextBox_10"
        Me.Roof_Name_TextBox_10.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_10.TabIndex = 191
        '
        'Roof_IsR_CheckBox_9
        '
        Me.Roof_IsR_CheckBox_9.AutoSize = True
        Me.Roof_IsR_CheckBox_9.Location = New System.Drawing.Point(433, 300)
        Me.Roof_IsR_CheckBox_9.Name = "Roof_IsR_CheckBox_9"
        Me.Roof_IsR_CheckBox_9.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_9.TabIndex = 190
        Me.Roof_IsR_CheckBox_9.Text = "motstånd"
        Me.Roof_IsR_CheckBox_9.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_9
        '
        Me.Roof_Rvalue_TextBox_9.Location = New System.Drawing.Point(346, 297)
        Me.Roof_Rvalue_TextBox_9.Name = "Roof_Rvalue_TextBox_9"
        Me.Roof_Rvalue_TextBox_9.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_9.TabIndex = 189
        '
        'Roof_Lambda_TextBox_9
        '
        Me.Roof_Lambda_TextBox_9.Location = New System.Drawing.Point(260, 297)
        Me.Roof_Lambda_TextBox_9.Name = "Roof_Lambda_TextBox_9"
        Me.Roof_Lambda_TextBox_9.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_9.TabIndex = 188
        '
        'Roof_Thickness_TextBox_9
        '
        Me.Roof_Thickness_TextBox_9.Location = New System.Drawing.Point(175, 297)
        Me.Roof_Thickness_TextBox_9.Name = "Roof_Thickness_TextBox_9"
        Me.Roof_Thickness_TextBox_9.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_9.TabIndex = 187
        '
        'Roof_Name_TextBox_9
        '
        Me.Roof_Name_TextBox_9.Location = New System.Drawing.Point(25, 297)
        Me.Roof_Name_TextBox_9.Name = "Roof_Name_TextBox_9"
        Me.Roof_Name_TextBox_9.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_9.TabIndex = 186
        '
        'Roof_Uvalue_Label
        '
        Me.Roof_Uvalue_Label.AutoSize = True
        Me.Roof_Uvalue_Label.Location = New System.Drawing.Point(295, 392)
        Me.Roof_Uvalue_Label.Name = "Roof_Uvalue_Label"
        Me.Roof_Uvalue_Label.Size = New System.Drawing.Size(45, 13)
        Me.Roof_Uvalue_Label.TabIndex = 183
        Me.Roof_Uvalue_Label.Text = "U värde"
        '
        'Roof_SummaR_Label
        '
        Me.Roof_SummaR_Label.AutoSize = True
        Me.Roof_SummaR_Label.Location = New System.Drawing.Point(286, 366)
        Me.Roof_SummaR_Label.Name = "Roof_SummaR_Label"
        Me.Roof_SummaR_Label.Size = New System.Drawing.Size(53, 13)
        Me.Roof_SummaR_Label.TabIndex = 182
        Me.Roof_SummaR_Label.Text = "Summa R"
        '
        'Roof_Uvalue_TextBox
        '
        Me.Roof_Uvalue_TextBox.Enabled = False
        Me.Roof_Uvalue_TextBox.Location = New System.Drawing.Point(345, 389)
        Me.Roof_Uvalue_TextBox.Name = "Roof_Uvalue_TextBox"
        Me.Roof_Uvalue_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Uvalue_TextBox.TabIndex = 181
        '
        'Roof_SummaR_TextBox
        '
        Me.Roof_SummaR_TextBox.Enabled = False
        Me.Roof_SummaR_TextBox.Location = New System.Drawing.Point(345, 363)
        Me.Roof_SummaR_TextBox.Name = "Roof_SummaR_TextBox"
        Me.Roof_SummaR_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Roof_SummaR_TextBox.TabIndex = 180
        '
        'Roof_IsR_CheckBox_8
        '
        Me.Roof_IsR_CheckBox_8.AutoSize = True
        Me.Roof_IsR_CheckBox_8.Location = New System.Drawing.Point(433, 276)
        Me.Roof_IsR_CheckBox_8.Name = "Roof_IsR_CheckBox_8"
        Me.Roof_IsR_CheckBox_8.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_8.TabIndex = 178
        Me.Roof_IsR_CheckBox_8.Text = "motstånd"
        Me.Roof_IsR_CheckBox_8.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_8
        '
        Me.Roof_Rvalue_TextBox_8.Location = New System.Drawing.Point(346, 273)
        Me.Roof_Rvalue_TextBox_8.Name = "Roof_Rvalue_TextBox_8"
        Me.Roof_Rvalue_TextBox_8.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_8.TabIndex = 177
        '
        'Roof_Lambda_TextBox_8
        '
        Me.Roof_Lambda_TextBox_8.Location = New System.Drawing.Point(260, 273)
        Me.Roof_Lambda_TextBox_8.Name = "Roof_Lambda_TextBox_8"
        Me.Roof_Lambda_TextBox_8.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_8.TabIndex = 176
        '
        'Roof_Thickness_TextBox_8
        '
        Me.Roof_Thickness_TextBox_8.Location = New System.Drawing.Point(175, 273)
        Me.Roof_Thickness_TextBox_8.Name = "Roof_Thickness_TextBox_8"
        Me.Roof_Thickness_TextBox_8.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_8.TabIndex = 175
        '
        'Roof_Name_TextBox_8
        '
        Me.Roof_Name_TextBox_8.Location = New System.Drawing.Point(25, 273)
        Me.Roof_Name_TextBox_8.Name = "Roof_Name_TextBox_8"
        Me.Roof_Name_TextBox_8.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_8.TabIndex = 174
        '
        'Roof_IsR_CheckBox_7
        '
        Me.Roof_IsR_CheckBox_7.AutoSize = True
        Me.Roof_IsR_CheckBox_7.Location = New System.Drawing.Point(433, 250)
        Me.Roof_IsR_CheckBox_7.Name = "Roof_IsR_CheckBox_7"
        Me.Roof_IsR_CheckBox_7.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_7.TabIndex = 173
        Me.Roof_IsR_CheckBox_7.Text = "motstånd"
        Me.Roof_IsR_CheckBox_7.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_7
        '
        Me.Roof_Rvalue_TextBox_7.Location = New System.Drawing.Point(346, 247)
        Me.Roof_Rvalue_TextBox_7.Name = "Roof_Rvalue_TextBox_7"
        Me.Roof_Rvalue_TextBox_7.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_7.TabIndex = 172
        '
        'Roof_Lambda_TextBox_7
        '
        Me.Roof_Lambda_TextBox_7.Location = New System.Drawing.Point(260, 247)
        Me.Roof_Lambda_TextBox_7.Name = "Roof_Lambda_TextBox_7"
        Me.Roof_Lambda_TextBox_7.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_7.TabIndex = 171
        '
        'Roof_Thickness_TextBox_7
        '
        Me.Roof_Thickness_TextBox_7.Location = New System.Drawing.Point(175, 247)
        Me.Roof_Thickness_TextBox_7.Name = "Roof_Thickness_TextBox_7"
        Me.Roof_Thickness_TextBox_7.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_7.TabIndex = 170
        '
        'Roof_Name_TextBox_7
        '
        Me.Roof_Name_TextBox_7.Location = New System.Drawing.Point(25, 247)
        Me.Roof_Name_TextBox_7.Name = "Roof_Name_TextBox_7"
        Me.Roof_Name_TextBox_7.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_7.TabIndex = 169
        '
        'Roof_IsR_CheckBox_6
        '
        Me.Roof_IsR_CheckBox_6.AutoSize = True
        Me.Roof_IsR_CheckBox_6.Location = New System.Drawing.Point(433, 224)
        Me.Roof_IsR_CheckBox_6.Name = "Roof_IsR_CheckBox_6"
        Me.Roof_IsR_CheckBox_6.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_6.TabIndex = 168
        Me.Roof_IsR_CheckBox_6.Text = "motstånd"
        Me.Roof_IsR_CheckBox_6.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_6
        '
        Me.Roof_Rvalue_TextBox_6.Location = New System.Drawing.Point(346, 221)
        Me.Roof_Rvalue_TextBox_6.Name = "Roof_Rvalue_TextBox_6"
        Me.Roof_Rvalue_TextBox_6.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_6.TabIndex = 167
        '
        'Roof_Lambda_TextBox_6
        '
        Me.Roof_Lambda_TextBox_6.Location = New System.Drawing.Point(260, 221)
        Me.Roof_Lambda_TextBox_6.Name = "Roof_Lambda_TextBox_6"
        Me.Roof_Lambda_TextBox_6.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_6.TabIndex = 166
        '
        'Roof_Thickness_TextBox_6
        '
        Me.Roof_Thickness_TextBox_6.Location = New System.Drawing.Point(175, 221)
        Me.Roof_Thickness_TextBox_6.Name = "Roof_Thickness_TextBox_6"
        Me.Roof_Thickness_TextBox_6.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_6.TabIndex = 165
        '
        'Roof_Name_TextBox_6
        '
        Me.Roof_Name_TextBox_6.Location = New System.Drawing.Point(25, 221)
        Me.Roof_Name_TextBox_6.Name = "Roof_Name_TextBox_6"
        Me.Roof_Name_TextBox_6.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_6.TabIndex = 164
        '
        'Roof_IsR_CheckBox_5
        '
        Me.Roof_IsR_CheckBox_5.AutoSize = True
        Me.Roof_IsR_CheckBox_5.Location = New System.Drawing.Point(433, 198)
        Me.Roof_IsR_CheckBox_5.Name = "Roof_IsR_CheckBox_5"
        Me.Roof_IsR_CheckBox_5.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_5.TabIndex = 163
        Me.Roof_IsR_CheckBox_5.Text = "motstånd"
        Me.Roof_IsR_CheckBox_5.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_5
        '
        Me.Roof_Rvalue_TextBox_5.Location = New System.Drawing.Point(346, 195)
        Me.Roof_Rvalue_TextBox_5.Name = "Roof_Rvalue_TextBox_5"
        Me.Roof_Rvalue_TextBox_5.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_5.TabIndex = 162
        '
        'Roof_Lambda_TextBox_5
        '
        Me.Roof_Lambda_TextBox_5.Location = New System.Drawing.Point(260, 195)
        Me.Roof_Lambda_TextBox_5.Name = "Roof_Lambda_TextBox_5"
        Me.Roof_Lambda_TextBox_5.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_5.TabIndex = 161
        '
        'Roof_Thickness_TextBox_5
        '
        Me.Roof_Thickness_TextBox_5.Location = New System.Drawing.Point(175, 195)
        Me.Roof_Thickness_TextBox_5.Name = "Roof_Thickness_TextBox_5"
        Me.Roof_Thickness_TextBox_5.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_5.TabIndex = 160
        '
        'Roof_Name_TextBox_5
        '
        Me.Roof_Name_TextBox_5.Location = New System.Drawing.Point(25, 195)
        Me.Roof_Name_TextBox_5.Name = "Roof_Name_TextBox_5"
        Me.Roof_Name_TextBox_5.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_5.TabIndex = 159
        '
        'Roof_IsR_CheckBox_4
        '
        Me.Roof_IsR_CheckBox_4.AutoSize = True
        Me.Roof_IsR_CheckBox_4.Location = New System.Drawing.Point(433, 172)
        Me.Roof_IsR_CheckBox_4.Name = "Roof_IsR_CheckBox_4"
        Me.Roof_IsR_CheckBox_4.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_4.TabIndex = 158
        Me.Roof_IsR_CheckBox_4.Text = "motstånd"
        Me.Roof_IsR_CheckBox_4.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_4
        '
        Me.Roof_Rvalue_TextBox_4.Location = New System.Drawing.Point(346, 169)
        Me.Roof_Rvalue_TextBox_4.Name = "Roof_Rvalue_TextBox_4"
        Me.Roof_Rvalue_TextBox_4.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_4.TabIndex = 157
        '
        'Roof_Lambda_TextBox_4
        '
        Me.Roof_Lambda_TextBox_4.Location = New System.Drawing.Point(260, 169)
        Me.Roof_Lambda_TextBox_4.Name = "Roof_Lambda_TextBox_4"
        Me.Roof_Lambda_TextBox_4.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_4.TabIndex = 156
        '
        'Roof_Thickness_TextBox_4
        '
        Me.Roof_Thickness_TextBox_4.Location = New System.Drawing.Point(175, 169)
        Me.Roof_Thickness_TextBox_4.Name = "Roof_Thickness_TextBox_4"
        Me.Roof_Thickness_TextBox_4.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_4.TabIndex = 155
        '
        'Roof_Name_TextBox_4
        '
        Me.Roof_Name_TextBox_4.Location = New System.Drawing.Point(25, 169)
        Me.Roof_Name_TextBox_4.Name = "Roof_Name_TextBox_4"
        Me.Roof_Name_TextBox_4.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_4.TabIndex = 154
        '
        'Roof_IsR_CheckBox_3
        '
        Me.Roof_IsR_CheckBox_3.AutoSize = True
        Me.Roof_IsR_CheckBox_3.Location = New System.Drawing.Point(433, 146)
        Me.Roof_IsR_CheckBox_3.Name = "Roof_IsR_CheckBox_3"
        Me.Roof_IsR_CheckBox_3.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_3.TabIndex = 153
        Me.Roof_IsR_CheckBox_3.Text = "motstånd"
        Me.Roof_IsR_CheckBox_3.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_3
        '
        Me.Roof_Rvalue_TextBox_3.Location = New System.Drawing.Point(346, 143)
        Me.Roof_Rvalue_TextBox_3.Name = "Roof_Rvalue_TextBox_3"
        Me.Roof_Rvalue_TextBox_3.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_3.TabIndex = 152
        '
        'Roof_Lambda_TextBox_3
        '
        Me.Roof_Lambda_TextBox_3.Location = New System.Drawing.Point(260, 143)
        Me.Roof_Lambda_TextBox_3.Name = "Roof_Lambda_TextBox_3"
        Me.Roof_Lambda_TextBox_3.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_3.TabIndex = 151
        '
        'Roof_Thickness_TextBox_3
        '
        Me.Roof_Thickness_TextBox_3.Location = New System.Drawing.Point(175, 143)
        Me.Roof_Thickness_TextBox_3.Name = "Roof_Thickness_TextBox_3"
        Me.Roof_Thickness_TextBox_3.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_3.TabIndex = 150
        '
        'Roof_Name_TextBox_3
        '
        Me.Roof_Name_TextBox_3.Location = New System.Drawing.Point(25, 143)
        Me.Roof_Name_TextBox_3.Name = "Roof_Name_TextBox_3"
        Me.Roof_Name_TextBox_3.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_3.TabIndex = 149
        '
        'Roof_IsR_CheckBox_2
        '
        Me.Roof_IsR_CheckBox_2.AutoSize = True
        Me.Roof_IsR_CheckBox_2.Location = New System.Drawing.Point(433, 120)
        Me.Roof_IsR_CheckBox_2.Name = "Roof_IsR_CheckBox_2"
        Me.Roof_IsR_CheckBox_2.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_2.TabIndex = 148
        Me.Roof_IsR_CheckBox_2.Text = "motstånd"
        Me.Roof_IsR_CheckBox_2.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_2
        '
        Me.Roof_Rvalue_TextBox_2.Location = New System.Drawing.Point(346, 117)
        Me.Roof_Rvalue_TextBox_2.Name = "Roof_Rvalue_TextBox_2"
        Me.Roof_Rvalue_TextBox_2.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_2.TabIndex = 147
        '
        'Roof_Lambda_TextBox_2
        '
        Me.Roof_Lambda_TextBox_2.Location = New System.Drawing.Point(260, 117)
        Me.Roof_Lambda_TextBox_2.Name = "Roof_Lambda_TextBox_2"
        Me.Roof_Lambda_TextBox_2.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_2.TabIndex = 146
        '
        'Roof_Thickness_TextBox_2
        '
        Me.Roof_Thickness_TextBox_2.Location = New System.Drawing.Point(175, 117)
        Me.Roof_Thickness_TextBox_2.Name = "Roof_Thickness_TextBox_2"
        Me.Roof_Thickness_TextBox_2.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_2.TabIndex = 145
        '
        'Roof_Name_TextBox_2
        '
        Me.Roof_Name_TextBox_2.Location = New System.Drawing.Point(25, 117)
        Me.Roof_Name_TextBox_2.Name = "Roof_Name_TextBox_2"
        Me.Roof_Name_TextBox_2.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_2.TabIndex = 144
        '
        'Roof_IsR_CheckBox_1
        '
        Me.Roof_IsR_CheckBox_1.AutoSize = True
        Me.Roof_IsR_CheckBox_1.Location = New System.Drawing.Point(433, 94)
        Me.Roof_IsR_CheckBox_1.Name = "Roof_IsR_CheckBox_1"
        Me.Roof_IsR_CheckBox_1.Size = New System.Drawing.Size(69, 17)
        Me.Roof_IsR_CheckBox_1.TabIndex = 143
        Me.Roof_IsR_CheckBox_1.Text = "motstånd"
        Me.Roof_IsR_CheckBox_1.UseVisualStyleBackColor = True
        '
        'Roof_Rvalue_TextBox_1
        '
        Me.Roof_Rvalue_TextBox_1.Location = New System.Drawing.Point(346, 91)
        Me.Roof_Rvalue_TextBox_1.Name = "Roof_Rvalue_TextBox_1"
        Me.Roof_Rvalue_TextBox_1.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Rvalue_TextBox_1.TabIndex = 142
        '
        'Roof_Lambda_TextBox_1
        '
        Me.Roof_Lambda_TextBox_1.Location = New System.Drawing.Point(260, 91)
        Me.Roof_Lambda_TextBox_1.Name = "Roof_Lambda_TextBox_1"
        Me.Roof_Lambda_TextBox_1.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Lambda_TextBox_1.TabIndex = 141
        '
        'Roof_Thickness_TextBox_1
        '
        Me.Roof_Thickness_TextBox_1.Location = New System.Drawing.Point(175, 91)
        Me.Roof_Thickness_TextBox_1.Name = "Roof_Thickness_TextBox_1"
        Me.Roof_Thickness_TextBox_1.Size = New System.Drawing.Size(80, 20)
        Me.Roof_Thickness_TextBox_1.TabIndex = 140
        '
        'Roof_Name_TextBox_1
        '
        Me.Roof_Name_TextBox_1.BackColor = System.Drawing.Color.White
        Me.Roof_Name_TextBox_1.Location = New System.Drawing.Point(25, 91)
        Me.Roof_Name_TextBox_1.Name = "Roof_Name_TextBox_1"
        Me.Roof_Name_TextBox_1.Size = New System.Drawing.Size(143, 20)
        Me.Roof_Name_TextBox_1.TabIndex = 139
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(343, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 138
        Me.Label7.Text = "R-värde"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(257, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "Lambda"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(171, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 136
        Me.Label9.Text = "Tjocklek [m]"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 135
        Me.Label10.Text = "Skikt"
        '
        'LoadConstr_Button
        '
        Me.LoadConstr_Button.Location = New System.Drawing.Point(695, 632)
        Me.LoadConstr_Button.Name = "LoadConstr_Button"
        Me.LoadConstr_Button.Size = New System.Drawing.Size(191, 21)
        Me.LoadConstr_Button.TabIndex = 215
        Me.LoadConstr_Button.Text = "Hämta konstruktion från fil"
        Me.LoadConstr_Button.UseVisualStyleBackColor = True
        '
        'SaveConstr_Button
        '
        Me.SaveConstr_Button.Location = New System.Drawing.Point(693, 605)
        Me.SaveConstr_Button.Name = "SaveConstr_Button"
        Me.SaveConstr_Button.Size = New System.Drawing.Size(193, 21)
        Me.SaveConstr_Button.TabIndex = 214
        Me.SaveConstr_Button.Text = "Spara konstruktion på fil"
        Me.SaveConstr_Button.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(541, 759)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 13)
        Me.Label11.TabIndex = 209
        Me.Label11.Text = "Importera värden från"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(537, 775)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(237, 21)
        Me.ComboBox1.TabIndex = 208
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(1289, 664)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(476, 108)
        Me.Label32.TabIndex = 185
        Me.Label32.Text = resources.GetString("Label32.Text")
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(236, 389)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(104, 29)
        Me.OK_Button.TabIndex = 54
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(347, 389)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(104, 29)
        Me.Cancel_Button.TabIndex = 53
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'GetMaterial_Panel
        '
        Me.GetMaterial_Panel.Controls.Add(Me.Label43)
        Me.GetMaterial_Panel.Controls.Add(Me.Label21)
        Me.GetMaterial_Panel.Controls.Add(Me.Val_TextBox)
        Me.GetMaterial_Panel.Controls.Add(Me.RadioButton_3)
        Me.GetMaterial_Panel.Controls.Add(Me.RadioButton_2)
        Me.GetMaterial_Panel.Controls.Add(Me.RadioButton_1)
        Me.GetMaterial_Panel.Controls.Add(Me.Sel_stdmatriallist_ListBox)
        Me.GetMaterial_Panel.Controls.Add(Me.Label13)
        Me.GetMaterial_Panel.Controls.Add(Me.GetMaterial_OK_Button)
        Me.GetMaterial_Panel.Controls.Add(Me.GetMaterial_CANCEL_Button)
        Me.GetMaterial_Panel.Location = New System.Drawing.Point(1187, 46)
        Me.GetMaterial_Panel.Name = "GetMaterial_Panel"
        Me.GetMaterial_Panel.Size = New System.Drawing.Size(634, 484)
        Me.GetMaterial_Panel.TabIndex = 55
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(264, 394)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 13)
        Me.Label43.TabIndex = 224
        Me.Label43.Text = "W/m·K"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(64, 394)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 223
        Me.Label21.Text = "Lambda"
        '
        'Val_TextBox
        '
        Me.Val_TextBox.Location = New System.Drawing.Point(115, 391)
        Me.Val_TextBox.Name = "Val_TextBox"
        Me.Val_TextBox.Size = New System.Drawing.Size(143, 20)
        Me.Val_TextBox.TabIndex = 222
        Me.Val_TextBox.Text = "val"
        Me.Val_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton_3
        '
        Me.RadioButton_3.AutoSize = True
        Me.RadioButton_3.Location = New System.Drawing.Point(446, 88)
        Me.RadioButton_3.Name = "RadioButton_3"
        Me.RadioButton_3.Size = New System.Drawing.Size(85, 17)
        Me.RadioButton_3.TabIndex = 221
        Me.RadioButton_3.TabStop = True
        Me.RadioButton_3.Text = "Sämre värde"
        Me.RadioButton_3.UseVisualStyleBackColor = True
        '
        'RadioButton_2
        '
        Me.RadioButton_2.AutoSize = True
        Me.RadioButton_2.Location = New System.Drawing.Point(446, 65)
        Me.RadioButton_2.Name = "RadioButton_2"
        Me.RadioButton_2.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton_2.TabIndex = 220
        Me.RadioButton_2.TabStop = True
        Me.RadioButton_2.Text = "Medel värde"
        Me.RadioButton_2.UseVisualStyleBackColor = True
        '
        'RadioButton_1
        '
        Me.RadioButton_1.AutoSize = True
        Me.RadioButton_1.Location = New System.Drawing.Point(446, 43)
        Me.RadioButton_1.Name = "RadioButton_1"
        Me.RadioButton_1.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton_1.TabIndex = 219
        Me.RadioButton_1.TabStop = True
        Me.RadioButton_1.Text = "Bra värde"
        Me.RadioButton_1.UseVisualStyleBackColor = True
        '
        'Sel_stdmatriallist_ListBox
        '
        Me.Sel_stdmatriallist_ListBox.FormattingEnabled = True
        Me.Sel_stdmatriallist_ListBox.Location = New System.Drawing.Point(67, 133)
        Me.Sel_stdmatriallist_ListBox.Name = "Sel_stdmatriallist_ListBox"
        Me.Sel_stdmatriallist_ListBox.Size = New System.Drawing.Size(456, 238)
        Me.Sel_stdmatriallist_ListBox.TabIndex = 218
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(64, 117)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 217
        Me.Label13.Text = "Material"
        '
        'GetMaterial_OK_Button
        '
        Me.GetMaterial_OK_Button.Location = New System.Drawing.Point(428, 433)
        Me.GetMaterial_OK_Button.Name = "GetMaterial_OK_Button"
        Me.GetMaterial_OK_Button.Size = New System.Drawing.Size(89, 29)
        Me.GetMaterial_OK_Button.TabIndex = 215
        Me.GetMaterial_OK_Button.Text = "OK"
        Me.GetMaterial_OK_Button.UseVisualStyleBackColor = True
        '
        'GetMaterial_CANCEL_Button
        '
        Me.GetMaterial_CANCEL_Button.Location = New System.Drawing.Point(523, 433)
        Me.GetMaterial_CANCEL_Button.Name = "GetMaterial_CANCEL_Button"
        Me.GetMaterial_CANCEL_Button.Size = New System.Drawing.Size(87, 29)
        Me.GetMaterial_CANCEL_Button.TabIndex = 214
        Me.GetMaterial_CANCEL_Button.Text = "Avbryt"
        Me.GetMaterial_CANCEL_Button.UseVisualStyleBackColor = True
        '
        'Feliindata_Label
        '
        Me.Feliindata_Label.ForeColor = System.Drawing.Color.Red
        Me.Feliindata_Label.Location = New System.Drawing.Point(213, 374)
        Me.Feliindata_Label.Name = "Feliindata_Label"
        Me.Feliindata_Label.Size = New System.Drawing.Size(157, 12)
        Me.Feliindata_Label.TabIndex = 56
        Me.Feliindata_Label.Text = "Fel i indata"
        Me.Feliindata_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Feliindata_Label.Visible = False
        '
        'UVal_2_Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1924, 869)
        Me.Controls.Add(Me.Feliindata_Label)
        Me.Controls.Add(Me.GetMaterial_Panel)
        Me.Controls.Add(Me.CalcPanel)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.SaveConstr_Button)
        Me.Controls.Add(Me.LoadConstr_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UVal_2_Form2"
        Me.Text = "UVal_2_Form2"
        Me.TabControl1.ResumeLayout(False)
        Me.Tak_TabPage.ResumeLayout(False)
        Me.Tak_TabPage.PerformLayout()
        Me.Ytterväggar_TabPage.ResumeLayout(False)
        Me.Ytterväggar_TabPage.PerformLayout()
        Me.Golv_TabPage.ResumeLayout(False)
        Me.Golv_TabPage.PerformLayout()
        Me.Fönster_TabPage.ResumeLayout(False)
        Me.Fönster_TabPage.PerformLayout()
        Me.CalcPanel.ResumeLayout(False)
        Me.CalcPanel.PerformLayout()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetMaterial_Panel.ResumeLayout(False)
        Me.GetMaterial_Panel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
