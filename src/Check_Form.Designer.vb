Partial Class Check_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1_1 = New System.Windows.Forms.TextBox()
        Me.TextBox1_2 = New System.Windows.Forms.TextBox()
        Me.TextBox1_3 = New System.Windows.Forms.TextBox()
        Me.TextBox2_3 = New System.Windows.Forms.TextBox()
        Me.TextBox2_2 = New System.Windows.Forms.TextBox()
        Me.TextBox2_1 = New System.Windows.Forms.TextBox()
        Me.TextBox3_3 = New System.Windows.Forms.TextBox()
        Me.TextBox3_2 = New System.Windows.Forms.TextBox()
        Me.TextBox3_1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3_6 = New System.Windows.Forms.TextBox()
        Me.TextBox3_5 = New System.Windows.Forms.TextBox()
        Me.TextBox3_4 = New System.Windows.Forms.TextBox()
        Me.TextBox2_6 = New System.Windows.Forms.TextBox()
        Me.TextBox2_5 = New System.Windows.Forms.TextBox()
        Me.TextBox2_4 = New System.Windows.Forms.TextBox()
        Me.TextBox1_6 = New System.Windows.Forms.TextBox()
        Me.TextBox1_5 = New System.Windows.Forms.TextBox()
        Me.TextBox1_4 = New System.Windows.Forms.TextBox()
        Me.TextBox3_9 = New System.Windows.Forms.TextBox()
        Me.TextBox3_8 = New System.Windows.Forms.TextBox()
        Me.TextBox3_7 = New System.Windows.Forms.TextBox()
        Me.TextBox2_9 = New System.Windows.Forms.TextBox()
        Me.TextBox2_8 = New System.Windows.Forms.TextBox()
        Me.TextBox2_7 = New System.Windows.Forms.TextBox()
        Me.TextBox1_9 = New System.Windows.Forms.TextBox()
        Me.TextBox1_8 = New System.Windows.Forms.TextBox()
        Me.TextBox1_7 = New System.Windows.Forms.TextBox()
        Me.TextBox3_12 = New System.Windows.Forms.TextBox()
        Me.TextBox3_11 = New System.Windows.Forms.TextBox()
        Me.TextBox3_10 = New System.Windows.Forms.TextBox()
        Me.TextBox2_12 = New System.Windows.Forms.TextBox()
        Me.TextBox2_11 = New System.Windows.Forms.TextBox()
        Me.TextBox2_10 = New System.Windows.Forms.TextBox()
        Me.TextBox1_12 = New System.Windows.Forms.TextBox()
        Me.TextBox1_11 = New System.Windows.Forms.TextBox()
        Me.TextBox1_10 = New System.Windows.Forms.TextBox()
        Me.Visa_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Prop_Label = New System.Windows.Forms.Label()
        Me.Prop_ComboBox = New System.Windows.Forms.ComboBox()
        Me.SortLabel_1 = New System.Windows.Forms.Label()
        Me.SortLabel_2 = New System.Windows.Forms.Label()
        Me.SortLabel_3 = New System.Windows.Forms.Label()
        Me.SortLabel_6 = New System.Windows.Forms.Label()
        Me.SortLabel_5 = New System.Windows.Forms.Label()
        Me.SortLabel_4 = New System.Windows.Forms.Label()
        Me.SortLabel_9 = New System.Windows.Forms.Label()
        Me.SortLabel_8 = New System.Windows.Forms.Label()
        Me.SortLabel_7 = New System.Windows.Forms.Label()
        Me.SortLabel_12 = New System.Windows.Forms.Label()
        Me.SortLabel_11 = New System.Windows.Forms.Label()
        Me.SortLabel_10 = New System.Windows.Forms.Label()
        Me.Våning_Label = New System.Windows.Forms.Label()
        Me.Våning_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_Label = New System.Windows.Forms.Label()
        Me.Fasad_Label = New System.Windows.Forms.Label()
        Me.Fasad_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Parameter_Label = New System.Windows.Forms.Label()
        Me.Show_Year_Label = New System.Windows.Forms.Label()
        Me.Show_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.SortLabel_15 = New System.Windows.Forms.Label()
        Me.SortLabel_14 = New System.Windows.Forms.Label()
        Me.SortLabel_13 = New System.Windows.Forms.Label()
        Me.TextBox3_15 = New System.Windows.Forms.TextBox()
        Me.TextBox3_14 = New System.Windows.Forms.TextBox()
        Me.TextBox3_13 = New System.Windows.Forms.TextBox()
        Me.TextBox2_15 = New System.Windows.Forms.TextBox()
        Me.TextBox2_14 = New System.Windows.Forms.TextBox()
        Me.TextBox2_13 = New System.Windows.Forms.TextBox()
        Me.TextBox1_15 = New System.Windows.Forms.TextBox()
        Me.TextBox1_14 = New System.Windows.Forms.TextBox()
        Me.TextBox1_13 = New System.Windows.Forms.TextBox()
        Me.SortLabel_18 = New System.Windows.Forms.Label()
        Me.SortLabel_17 = New System.Windows.Forms.Label()
        Me.SortLabel_16 = New System.Windows.Forms.Label()
        Me.TextBox3_18 = New System.Windows.Forms.TextBox()
        Me.TextBox3_17 = New System.Windows.Forms.TextBox()
        Me.TextBox3_16 = New System.Windows.Forms.TextBox()
        Me.TextBox2_18 = New System.Windows.Forms.TextBox()
        Me.TextBox2_17 = New System.Windows.Forms.TextBox()
        Me.TextBox2_16 = New System.Windows.Forms.TextBox()
        Me.TextBox1_18 = New System.Windows.Forms.TextBox()
        Me.TextBox1_17 = New System.Windows.Forms.TextBox()
        Me.TextBox1_16 = New System.Windows.Forms.TextBox()
        Me.SortLabel_21 = New System.Windows.Forms.Label()
        Me.SortLabel_20 = New System.Windows.Forms.Label()
        Me.SortLabel_19 = New System.Windows.Forms.Label()
        Me.TextBox3_21 = New System.Windows.Forms.TextBox()
        Me.TextBox3_20 = New System.Windows.Forms.TextBox()
        Me.TextBox3_19 = New System.Windows.Forms.TextBox()
        Me.TextBox2_21 = New System.Windows.Forms.TextBox()
        Me.TextBox2_20 = New System.Windows.Forms.TextBox()
        Me.TextBox2_19 = New System.Windows.Forms.TextBox()
        Me.TextBox1_21 = New System.Windows.Forms.TextBox()
        Me.TextBox1_20 = New System.Windows.Forms.TextBox()
        Me.TextBox1_19 = New System.Windows.Forms.TextBox()
        Me.Month_Label_01 = New System.Windows.Forms.Label()
        Me.Month_Label_02 = New System.Windows.Forms.Label()
        Me.Month_Label_03 = New System.Windows.Forms.Label()
        Me.Month_Label_04 = New System.Windows.Forms.Label()
        Me.Month_Label_05 = New System.Windows.Forms.Label()
        Me.Month_Label_10 = New System.Windows.Forms.Label()
        Me.Month_Label_09 = New System.Windows.Forms.Label()
        Me.Month_Label_08 = New System.Windows.Forms.Label()
        Me.Month_Label_07 = New System.Windows.Forms.Label()
        Me.Month_Label_06 = New System.Windows.Forms.Label()
        Me.Month_Label_15 = New System.Windows.Forms.Label()
        Me.Month_Label_14 = New System.Windows.Forms.Label()
        Me.Month_Label_13 = New System.Windows.Forms.Label()
        Me.Month_Label_12 = New System.Windows.Forms.Label()
        Me.Month_Label_11 = New System.Windows.Forms.Label()
        Me.Month_Label_20 = New System.Windows.Forms.Label()
        Me.Month_Label_19 = New System.Windows.Forms.Label()
        Me.Month_Label_18 = New System.Windows.Forms.Label()
        Me.Month_Label_17 = New System.Windows.Forms.Label()
        Me.Month_Label_16 = New System.Windows.Forms.Label()
        Me.Month_Label_21 = New System.Windows.Forms.Label()
        Me.Month_Label_23 = New System.Windows.Forms.Label()
        Me.Month_Label_22 = New System.Windows.Forms.Label()
        Me.SortLabel_23 = New System.Windows.Forms.Label()
        Me.SortLabel_22 = New System.Windows.Forms.Label()
        Me.TextBox3_24 = New System.Windows.Forms.TextBox()
        Me.TextBox3_23 = New System.Windows.Forms.TextBox()
        Me.TextBox3_22 = New System.Windows.Forms.TextBox()
        Me.TextBox2_24 = New System.Windows.Forms.TextBox()
        Me.TextBox2_23 = New System.Windows.Forms.TextBox()
        Me.TextBox2_22 = New System.Windows.Forms.TextBox()
        Me.TextBox1_24 = New System.Windows.Forms.TextBox()
        Me.TextBox1_23 = New System.Windows.Forms.TextBox()
        Me.TextBox1_22 = New System.Windows.Forms.TextBox()
        Me.Month_Label_24 = New System.Windows.Forms.Label()
        Me.SortLabel_24 = New System.Windows.Forms.Label()
        Me.TextBox0_1 = New System.Windows.Forms.TextBox()
        Me.TextBox0_2 = New System.Windows.Forms.TextBox()
        Me.TextBox0_3 = New System.Windows.Forms.TextBox()
        Me.TextBox0_4 = New System.Windows.Forms.TextBox()
        Me.TextBox0_5 = New System.Windows.Forms.TextBox()
        Me.TextBox0_6 = New System.Windows.Forms.TextBox()
        Me.TextBox0_12 = New System.Windows.Forms.TextBox()
        Me.TextBox0_11 = New System.Windows.Forms.TextBox()
        Me.TextBox0_10 = New System.Windows.Forms.TextBox()
        Me.TextBox0_9 = New System.Windows.Forms.TextBox()
        Me.TextBox0_8 = New System.Windows.Forms.TextBox()
        Me.TextBox0_7 = New System.Windows.Forms.TextBox()
        Me.TextBox0_18 = New System.Windows.Forms.TextBox()
        Me.TextBox0_17 = New System.Windows.Forms.TextBox()
        Me.TextBox0_16 = New System.Windows.Forms.TextBox()
        Me.TextBox0_15 = New System.Windows.Forms.TextBox()
        Me.TextBox0_14 = New System.Windows.Forms.TextBox()
        Me.TextBox0_13 = New System.Windows.Forms.TextBox()
        Me.TextBox0_24 = New System.Windows.Forms.TextBox()
        Me.TextBox0_23 = New System.Windows.Forms.TextBox()
        Me.TextBox0_22 = New System.Windows.Forms.TextBox()
        Me.TextBox0_21 = New System.Windows.Forms.TextBox()
        Me.TextBox0_20 = New System.Windows.Forms.TextBox()
        Me.TextBox0_19 = New System.Windows.Forms.TextBox()
        Me.FasadVal_Label = New System.Windows.Forms.Label()
        Me.VånVal_Label = New System.Windows.Forms.Label()
        Me.Våning_Panel = New System.Windows.Forms.Panel()
        Me.Fasd_Panel = New System.Windows.Forms.Panel()
        Me.Vån_Lock_Label = New System.Windows.Forms.Label()
        Me.Fas_Lock_Label = New System.Windows.Forms.Label()
        Me.Hole_Lock_Label = New System.Windows.Forms.Label()
        Me.Fas_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Specific_Panel = New System.Windows.Forms.Panel()
        Me.WallSpecific_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Specific_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Totalt_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Exstra_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Pres_1_Label = New System.Windows.Forms.Label()
        Me.SortLabel_år_1 = New System.Windows.Forms.Label()
        Me.TextBox_år_3 = New System.Windows.Forms.TextBox()
        Me.TextBox_år_2 = New System.Windows.Forms.TextBox()
        Me.TextBox_år_1 = New System.Windows.Forms.TextBox()
        Me.Pres_2_Label = New System.Windows.Forms.Label()
        Me.Pres_3_Label = New System.Windows.Forms.Label()
        Me.SortLabel_år_2 = New System.Windows.Forms.Label()
        Me.SortLabel_år_3 = New System.Windows.Forms.Label()
        Me.Parameter_år_Label = New System.Windows.Forms.Label()
        Me.ShowAllYear_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Type_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Parameter_ComboBox = New System.Windows.Forms.ListBox()
        Me.Våning_Panel.SuspendLayout()
        Me.Fasd_Panel.SuspendLayout()
        Me.Specific_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1_1
        '
        Me.TextBox1_1.Location = New System.Drawing.Point(121, 78)
        Me.TextBox1_1.Name = "TextBox1_1"
        Me.TextBox1_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_1.TabIndex = 0
        '
        'TextBox1_2
        '
        Me.TextBox1_2.Location = New System.Drawing.Point(121, 104)
        Me.TextBox1_2.Name = "TextBox1_2"
        Me.TextBox1_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_2.TabIndex = 1
        '
        'TextBox1_3
        '
        Me.TextBox1_3.Location = New System.Drawing.Point(121, 130)
        Me.TextBox1_3.Name = "TextBox1_3"
        Me.TextBox1_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_3.TabIndex = 2
        '
        'TextBox2_3
        '
        Me.TextBox2_3.Location = New System.Drawing.Point(260, 130)
        Me.TextBox2_3.Name = "TextBox2_3"
        Me.TextBox2_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_3.TabIndex = 5
        '
        'TextBox2_2
        '
        Me.TextBox2_2.Location = New System.Drawing.Point(260, 104)
        Me.TextBox2_2.Name = "TextBox2_2"
        Me.TextBox2_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_2.TabIndex = 4
        '
        'TextBox2_1
        '
        Me.TextBox2_1.Location = New System.Drawing.Point(260, 78)
        Me.TextBox2_1.Name = "TextBox2_1"
        Me.TextBox2_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_1.TabIndex = 3
        '
        'TextBox3_3
        '
        Me.TextBox3_3.Location = New System.Drawing.Point(399, 130)
        Me.TextBox3_3.Name = "TextBox3_3"
        Me.TextBox3_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_3.TabIndex = 8
        '
        'TextBox3_2
        '
        Me.TextBox3_2.Location = New System.Drawing.Point(399, 104)
        Me.TextBox3_2.Name = "TextBox3_2"
        Me.TextBox3_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_2.TabIndex = 7
        '
        'TextBox3_1
        '
        Me.TextBox3_1.Location = New System.Drawing.Point(399, 78)
        Me.TextBox3_1.Name = "TextBox3_1"
        Me.TextBox3_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(118, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(257, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(396, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Label3"
        '
        'TextBox3_6
        '
        Me.TextBox3_6.Location = New System.Drawing.Point(399, 208)
        Me.TextBox3_6.Name = "TextBox3_6"
        Me.TextBox3_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_6.TabIndex = 20
        '
        'TextBox3_5
        '
        Me.TextBox3_5.Location = New System.Drawing.Point(399, 182)
        Me.TextBox3_5.Name = "TextBox3_5"
        Me.TextBox3_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_5.TabIndex = 19
        '
        'TextBox3_4
        '
        Me.TextBox3_4.Location = New System.Drawing.Point(399, 156)
        Me.TextBox3_4.Name = "TextBox3_4"
        Me.TextBox3_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_4.TabIndex = 18
        '
        'TextBox2_6
        '
        Me.TextBox2_6.Location = New System.Drawing.Point(260, 208)
        Me.TextBox2_6.Name = "TextBox2_6"
        Me.TextBox2_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_6.TabIndex = 17
        '
        'TextBox2_5
        '
        Me.TextBox2_5.Location = New System.Drawing.Point(260, 182)
        Me.TextBox2_5.Name = "TextBox2_5"
        Me.TextBox2_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_5.TabIndex = 16
        '
        'TextBox2_4
        '
        Me.TextBox2_4.Location = New System.Drawing.Point(260, 156)
        Me.TextBox2_4.Name = "TextBox2_4"
        Me.TextBox2_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_4.TabIndex = 15
        '
        'TextBox1_6
        '
        Me.TextBox1_6.Location = New System.Drawing.Point(121, 208)
        Me.TextBox1_6.Name = "TextBox1_6"
        Me.TextBox1_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_6.TabIndex = 14
        '
        'TextBox1_5
        '
        Me.TextBox1_5.Location = New System.Drawing.Point(121, 182)
        Me.TextBox1_5.Name = "TextBox1_5"
        Me.TextBox1_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_5.TabIndex = 13
        '
        'TextBox1_4
        '
        Me.TextBox1_4.Location = New System.Drawing.Point(121, 156)
        Me.TextBox1_4.Name = "TextBox1_4"
        Me.TextBox1_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_4.TabIndex = 12
        '
        'TextBox3_9
        '
        Me.TextBox3_9.Location = New System.Drawing.Point(399, 300)
        Me.TextBox3_9.Name = "TextBox3_9"
        Me.TextBox3_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_9.TabIndex = 32
        '
        'TextBox3_8
        '
        Me.TextBox3_8.Location = New System.Drawing.Point(399, 274)
        Me.TextBox3_8.Name = "TextBox3_8"
        Me.TextBox3_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_8.TabIndex = 31
        '
        'TextBox3_7
        '
        Me.TextBox3_7.Location = New System.Drawing.Point(399, 248)
        Me.TextBox3_7.Name = "TextBox3_7"
        Me.TextBox3_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_7.TabIndex = 30
        '
        'TextBox2_9
        '
        Me.TextBox2_9.Location = New System.Drawing.Point(260, 300)
        Me.TextBox2_9.Name = "TextBox2_9"
        Me.TextBox2_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_9.TabIndex = 29
        '
        'TextBox2_8
        '
        Me.TextBox2_8.Location = New System.Drawing.Point(260, 274)
        Me.TextBox2_8.Name = "TextBox2_8"
        Me.TextBox2_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_8.TabIndex = 28
        '
        'TextBox2_7
        '
        Me.TextBox2_7.Location = New System.Drawing.Point(260, 248)
        Me.TextBox2_7.Name = "TextBox2_7"
        Me.TextBox2_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_7.TabIndex = 27
        '
        'TextBox1_9
        '
        Me.TextBox1_9.Location = New System.Drawing.Point(121, 300)
        Me.TextBox1_9.Name = "TextBox1_9"
        Me.TextBox1_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_9.TabIndex = 26
        '
        'TextBox1_8
        '
        Me.TextBox1_8.Location = New System.Drawing.Point(121, 274)
        Me.TextBox1_8.Name = "TextBox1_8"
        Me.TextBox1_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_8.TabIndex = 25
        '
        'TextBox1_7
        '
        Me.TextBox1_7.Location = New System.Drawing.Point(121, 248)
        Me.TextBox1_7.Name = "TextBox1_7"
        Me.TextBox1_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_7.TabIndex = 24
        '
        'TextBox3_12
        '
        Me.TextBox3_12.Location = New System.Drawing.Point(399, 379)
        Me.TextBox3_12.Name = "TextBox3_12"
        Me.TextBox3_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_12.TabIndex = 44
        '
        'TextBox3_11
        '
        Me.TextBox3_11.Location = New System.Drawing.Point(399, 353)
        Me.TextBox3_11.Name = "TextBox3_11"
        Me.TextBox3_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_11.TabIndex = 43
        '
        'TextBox3_10
        '
        Me.TextBox3_10.Location = New System.Drawing.Point(399, 327)
        Me.TextBox3_10.Name = "TextBox3_10"
        Me.TextBox3_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_10.TabIndex = 42
        '
        'TextBox2_12
        '
        Me.TextBox2_12.Location = New System.Drawing.Point(260, 379)
        Me.TextBox2_12.Name = "TextBox2_12"
        Me.TextBox2_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_12.TabIndex = 41
        '
        'TextBox2_11
        '
        Me.TextBox2_11.Location = New System.Drawing.Point(260, 353)
        Me.TextBox2_11.Name = "TextBox2_11"
        Me.TextBox2_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_11.TabIndex = 40
        '
        'TextBox2_10
        '
        Me.TextBox2_10.Location = New System.Drawing.Point(260, 327)
        Me.TextBox2_10.Name = "TextBox2_10"
        Me.TextBox2_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_10.TabIndex = 39
        '
        'TextBox1_12
        '
        Me.TextBox1_12.Location = New System.Drawing.Point(121, 379)
        Me.TextBox1_12.Name = "TextBox1_12"
        Me.TextBox1_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_12.TabIndex = 38
        '
        'TextBox1_11
        '
        Me.TextBox1_11.Location = New System.Drawing.Point(121, 353)
        Me.TextBox1_11.Name = "TextBox1_11"
        Me.TextBox1_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_11.TabIndex = 37
        '
        'TextBox1_10
        '
        Me.TextBox1_10.Location = New System.Drawing.Point(121, 327)
        Me.TextBox1_10.Name = "TextBox1_10"
        Me.TextBox1_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_10.TabIndex = 36
        '
        'Visa_ComboBox
        '
        Me.Visa_ComboBox.FormattingEnabled = True
        Me.Visa_ComboBox.Location = New System.Drawing.Point(1225, 49)
        Me.Visa_ComboBox.Name = "Visa_ComboBox"
        Me.Visa_ComboBox.Size = New System.Drawing.Size(121, 21)
        Me.Visa_ComboBox.TabIndex = 60
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(1222, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "Visa"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(620, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Parametrar"
        '
        'Prop_Label
        '
        Me.Prop_Label.AutoSize = True
        Me.Prop_Label.Location = New System.Drawing.Point(1235, 216)
        Me.Prop_Label.Name = "Prop_Label"
        Me.Prop_Label.Size = New System.Drawing.Size(63, 13)
        Me.Prop_Label.TabIndex = 65
        Me.Prop_Label.Text = "Sannolikhet"
        '
        'Prop_ComboBox
        '
        Me.Prop_ComboBox.FormattingEnabled = True
        Me.Prop_ComboBox.Location = New System.Drawing.Point(1228, 236)
        Me.Prop_ComboBox.Name = "Prop_ComboBox"
        Me.Prop_ComboBox.Size = New System.Drawing.Size(121, 21)
        Me.Prop_ComboBox.TabIndex = 64
        '
        'SortLabel_1
        '
        Me.SortLabel_1.AutoSize = True
        Me.SortLabel_1.Location = New System.Drawing.Point(538, 81)
        Me.SortLabel_1.Name = "SortLabel_1"
        Me.SortLabel_1.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_1.TabIndex = 66
        Me.SortLabel_1.Text = "Sort"
        '
        'SortLabel_2
        '
        Me.SortLabel_2.AutoSize = True
        Me.SortLabel_2.Location = New System.Drawing.Point(538, 107)
        Me.SortLabel_2.Name = "SortLabel_2"
        Me.SortLabel_2.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_2.TabIndex = 67
        Me.SortLabel_2.Text = "Sort"
        '
        'SortLabel_3
        '
        Me.SortLabel_3.AutoSize = True
        Me.SortLabel_3.Location = New System.Drawing.Point(538, 133)
        Me.SortLabel_3.Name = "SortLabel_3"
        Me.SortLabel_3.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_3.TabIndex = 68
        Me.SortLabel_3.Text = "Sort"
        '
        'SortLabel_6
        '
        Me.SortLabel_6.AutoSize = True
        Me.SortLabel_6.Location = New System.Drawing.Point(538, 211)
        Me.SortLabel_6.Name = "SortLabel_6"
        Me.SortLabel_6.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_6.TabIndex = 71
        Me.SortLabel_6.Text = "Sort"
        '
        'SortLabel_5
        '
        Me.SortLabel_5.AutoSize = True
        Me.SortLabel_5.Location = New System.Drawing.Point(538, 185)
        Me.SortLabel_5.Name = "SortLabel_5"
        Me.SortLabel_5.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_5.TabIndex = 70
        Me.SortLabel_5.Text = "Sort"
        '
        'SortLabel_4
        '
        Me.SortLabel_4.AutoSize = True
        Me.SortLabel_4.Location = New System.Drawing.Point(538, 159)
        Me.SortLabel_4.Name = "SortLabel_4"
        Me.SortLabel_4.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_4.TabIndex = 69
        Me.SortLabel_4.Text = "Sort"
        '
        'SortLabel_9
        '
        Me.SortLabel_9.AutoSize = True
        Me.SortLabel_9.Location = New System.Drawing.Point(538, 303)
        Me.SortLabel_9.Name = "SortLabel_9"
        Me.SortLabel_9.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_9.TabIndex = 74
        Me.SortLabel_9.Text = "Sort"
        '
        'SortLabel_8
        '
        Me.SortLabel_8.AutoSize = True
        Me.SortLabel_8.Location = New System.Drawing.Point(538, 277)
        Me.SortLabel_8.Name = "SortLabel_8"
        Me.SortLabel_8.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_8.TabIndex = 73
        Me.SortLabel_8.Text = "Sort"
        '
        'SortLabel_7
        '
        Me.SortLabel_7.AutoSize = True
        Me.SortLabel_7.Location = New System.Drawing.Point(538, 251)
        Me.SortLabel_7.Name = "SortLabel_7"
        Me.SortLabel_7.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_7.TabIndex = 72
        Me.SortLabel_7.Text = "Sort"
        '
        'SortLabel_12
        '
        Me.SortLabel_12.AutoSize = True
        Me.SortLabel_12.Location = New System.Drawing.Point(538, 382)
        Me.SortLabel_12.Name = "SortLabel_12"
        Me.SortLabel_12.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_12.TabIndex = 77
        Me.SortLabel_12.Text = "Sort"
        '
        'SortLabel_11
        '
        Me.SortLabel_11.AutoSize = True
        Me.SortLabel_11.Location = New System.Drawing.Point(538, 356)
        Me.SortLabel_11.Name = "SortLabel_11"
        Me.SortLabel_11.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_11.TabIndex = 76
        Me.SortLabel_11.Text = "Sort"
        '
        'SortLabel_10
        '
        Me.SortLabel_10.AutoSize = True
        Me.SortLabel_10.Location = New System.Drawing.Point(538, 330)
        Me.SortLabel_10.Name = "SortLabel_10"
        Me.SortLabel_10.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_10.TabIndex = 75
        Me.SortLabel_10.Text = "Sort"
        '
        'Våning_Label
        '
        Me.Våning_Label.AutoSize = True
        Me.Våning_Label.Location = New System.Drawing.Point(10, 3)
        Me.Våning_Label.Name = "Våning_Label"
        Me.Våning_Label.Size = New System.Drawing.Size(40, 13)
        Me.Våning_Label.TabIndex = 79
        Me.Våning_Label.Text = "Våning"
        '
        'Våning_ComboBox
        '
        Me.Våning_ComboBox.FormattingEnabled = True
        Me.Våning_ComboBox.Location = New System.Drawing.Point(9, 19)
        Me.Våning_ComboBox.Name = "Våning_ComboBox"
        Me.Våning_ComboBox.Size = New System.Drawing.Size(121, 21)
        Me.Våning_ComboBox.TabIndex = 78
        '
        'Fas_Label
        '
        Me.Fas_Label.AutoSize = True
        Me.Fas_Label.Location = New System.Drawing.Point(1225, 157)
        Me.Fas_Label.Name = "Fas_Label"
        Me.Fas_Label.Size = New System.Drawing.Size(24, 13)
        Me.Fas_Label.TabIndex = 81
        Me.Fas_Label.Text = "Fas"
        '
        'Fasad_Label
        '
        Me.Fasad_Label.AutoSize = True
        Me.Fasad_Label.Location = New System.Drawing.Point(11, 4)
        Me.Fasad_Label.Name = "Fasad_Label"
        Me.Fasad_Label.Size = New System.Drawing.Size(36, 13)
        Me.Fasad_Label.TabIndex = 83
        Me.Fasad_Label.Text = "Fasad"
        '
        'Fasad_ComboBox
        '
        Me.Fasad_ComboBox.FormattingEnabled = True
        Me.Fasad_ComboBox.Location = New System.Drawing.Point(10, 18)
        Me.Fasad_ComboBox.Name = "Fasad_ComboBox"
        Me.Fasad_ComboBox.Size = New System.Drawing.Size(121, 21)
        Me.Fasad_ComboBox.TabIndex = 82
        '
        'Parameter_Label
        '
        Me.Parameter_Label.AutoSize = True
        Me.Parameter_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Parameter_Label.Location = New System.Drawing.Point(118, 10)
        Me.Parameter_Label.Name = "Parameter_Label"
        Me.Parameter_Label.Size = New System.Drawing.Size(131, 20)
        Me.Parameter_Label.TabIndex = 84
        Me.Parameter_Label.Text = "Parameter_Label"
        '
        'Show_Year_Label
        '
        Me.Show_Year_Label.AutoSize = True
        Me.Show_Year_Label.Location = New System.Drawing.Point(620, 338)
        Me.Show_Year_Label.Name = "Show_Year_Label"
        Me.Show_Year_Label.Size = New System.Drawing.Size(39, 13)
        Me.Show_Year_Label.TabIndex = 86
        Me.Show_Year_Label.Text = "Visa år"
        '
        'Show_Year_ComboBox
        '
        Me.Show_Year_ComboBox.FormattingEnabled = True
        Me.Show_Year_ComboBox.Location = New System.Drawing.Point(665, 330)
        Me.Show_Year_ComboBox.Name = "Show_Year_ComboBox"
        Me.Show_Year_ComboBox.Size = New System.Drawing.Size(133, 21)
        Me.Show_Year_ComboBox.TabIndex = 85
        '
        'SortLabel_15
        '
        Me.SortLabel_15.AutoSize = True
        Me.SortLabel_15.Location = New System.Drawing.Point(538, 470)
        Me.SortLabel_15.Name = "SortLabel_15"
        Me.SortLabel_15.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_15.TabIndex = 98
        Me.SortLabel_15.Text = "Sort"
        '
        'SortLabel_14
        '
        Me.SortLabel_14.AutoSize = True
        Me.SortLabel_14.Location = New System.Drawing.Point(538, 444)
        Me.SortLabel_14.Name = "SortLabel_14"
        Me.SortLabel_14.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_14.TabIndex = 97
        Me.SortLabel_14.Text = "Sort"
        '
        'SortLabel_13
        '
        Me.SortLabel_13.AutoSize = True
        Me.SortLabel_13.Location = New System.Drawing.Point(538, 418)
        Me.SortLabel_13.Name = "SortLabel_13"
        Me.SortLabel_13.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_13.TabIndex = 96
        Me.SortLabel_13.Text = "Sort"
        '
        'TextBox3_15
        '
        Me.TextBox3_15.Location = New System.Drawing.Point(399, 467)
        Me.TextBox3_15.Name = "TextBox3_15"
        Me.TextBox3_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_15.TabIndex = 95
        '
        'TextBox3_14
        '
        Me.TextBox3_14.Location = New System.Drawing.Point(399, 441)
        Me.TextBox3_14.Name = "TextBox3_14"
        Me.TextBox3_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_14.TabIndex = 94
        '
        'TextBox3_13
        '
        Me.TextBox3_13.Location = New System.Drawing.Point(399, 415)
        Me.TextBox3_13.Name = "TextBox3_13"
        Me.TextBox3_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_13.TabIndex = 93
        '
        'TextBox2_15
        '
        Me.TextBox2_15.Location = New System.Drawing.Point(260, 467)
        Me.TextBox2_15.Name = "TextBox2_15"
        Me.TextBox2_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_15.TabIndex = 92
        '
        'TextBox2_14
        '
        Me.TextBox2_14.Location = New System.Drawing.Point(260, 441)
        Me.TextBox2_14.Name = "TextBox2_14"
        Me.TextBox2_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_14.TabIndex = 91
        '
        'TextBox2_13
        '
        Me.TextBox2_13.Location = New System.Drawing.Point(260, 415)
        Me.TextBox2_13.Name = "TextBox2_13"
        Me.TextBox2_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_13.TabIndex = 90
        '
        'TextBox1_15
        '
        Me.TextBox1_15.Location = New System.Drawing.Point(121, 467)
        Me.TextBox1_15.Name = "TextBox1_15"
        Me.TextBox1_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_15.TabIndex = 89
        '
        'TextBox1_14
        '
        Me.TextBox1_14.Location = New System.Drawing.Point(121, 441)
        Me.TextBox1_14.Name = "TextBox1_14"
        Me.TextBox1_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_14.TabIndex = 88
        '
        'TextBox1_13
        '
        Me.TextBox1_13.Location = New System.Drawing.Point(121, 415)
        Me.TextBox1_13.Name = "TextBox1_13"
        Me.TextBox1_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_13.TabIndex = 87
        '
        'SortLabel_18
        '
        Me.SortLabel_18.AutoSize = True
        Me.SortLabel_18.Location = New System.Drawing.Point(538, 548)
        Me.SortLabel_18.Name = "SortLabel_18"
        Me.SortLabel_18.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_18.TabIndex = 110
        Me.SortLabel_18.Text = "Sort"
        '
        'SortLabel_17
        '
        Me.SortLabel_17.AutoSize = True
        Me.SortLabel_17.Location = New System.Drawing.Point(538, 522)
        Me.SortLabel_17.Name = "SortLabel_17"
        Me.SortLabel_17.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_17.TabIndex = 109
        Me.SortLabel_17.Text = "Sort"
        '
        'SortLabel_16
        '
        Me.SortLabel_16.AutoSize = True
        Me.SortLabel_16.Location = New System.Drawing.Point(538, 496)
        Me.SortLabel_16.Name = "SortLabel_16"
        Me.SortLabel_16.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_16.TabIndex = 108
        Me.SortLabel_16.Text = "Sort"
        '
        'TextBox3_18
        '
        Me.TextBox3_18.Location = New System.Drawing.Point(399, 545)
        Me.TextBox3_18.Name = "TextBox3_18"
        Me.TextBox3_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_18.TabIndex = 107
        '
        'TextBox3_17
        '
        Me.TextBox3_17.Location = New System.Drawing.Point(399, 519)
        Me.TextBox3_17.Name = "TextBox3_17"
        Me.TextBox3_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_17.TabIndex = 106
        '
        'TextBox3_16
        '
        Me.TextBox3_16.Location = New System.Drawing.Point(399, 493)
        Me.TextBox3_16.Name = "TextBox3_16"
        Me.TextBox3_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_16.TabIndex = 105
        '
        'TextBox2_18
        '
        Me.TextBox2_18.Location = New System.Drawing.Point(260, 545)
        Me.TextBox2_18.Name = "TextBox2_18"
        Me.TextBox2_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_18.TabIndex = 104
        '
        'TextBox2_17
        '
        Me.TextBox2_17.Location = New System.Drawing.Point(260, 519)
        Me.TextBox2_17.Name = "TextBox2_17"
        Me.TextBox2_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_17.TabIndex = 103
        '
        'TextBox2_16
        '
        Me.TextBox2_16.Location = New System.Drawing.Point(260, 493)
        Me.TextBox2_16.Name = "TextBox2_16"
        Me.TextBox2_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_16.TabIndex = 102
        '
        'TextBox1_18
        '
        Me.TextBox1_18.Location = New System.Drawing.Point(121, 545)
        Me.TextBox1_18.Name = "TextBox1_18"
        Me.TextBox1_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_18.TabIndex = 101
        '
        'TextBox1_17
        '
        Me.TextBox1_17.Location = New System.Drawing.Point(121, 519)
        Me.TextBox1_17.Name = "TextBox1_17"
        Me.TextBox1_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_17.TabIndex = 100
        '
        'TextBox1_16
        '
        Me.TextBox1_16.Location = New System.Drawing.Point(121, 493)
        Me.TextBox1_16.Name = "TextBox1_16"
        Me.TextBox1_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_16.TabIndex = 99
        '
        'SortLabel_21
        '
        Me.SortLabel_21.AutoSize = True
        Me.SortLabel_21.Location = New System.Drawing.Point(538, 635)
        Me.SortLabel_21.Name = "SortLabel_21"
        Me.SortLabel_21.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_21.TabIndex = 122
        Me.SortLabel_21.Text = "Sort"
        '
        'SortLabel_20
        '
        Me.SortLabel_20.AutoSize = True
        Me.SortLabel_20.Location = New System.Drawing.Point(538, 609)
        Me.SortLabel_20.Name = "SortLabel_20"
        Me.SortLabel_20.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_20.TabIndex = 121
        Me.SortLabel_20.Text = "Sort"
        '
        'SortLabel_19
        '
        Me.SortLabel_19.AutoSize = True
        Me.SortLabel_19.Location = New System.Drawing.Point(538, 583)
        Me.SortLabel_19.Name = "SortLabel_19"
        Me.SortLabel_19.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_19.TabIndex = 120
        Me.SortLabel_19.Text = "Sort"
        '
        'TextBox3_21
        '
        Me.TextBox3_21.Location = New System.Drawing.Point(399, 632)
        Me.TextBox3_21.Name = "TextBox3_21"
        Me.TextBox3_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_21.TabIndex = 119
        '
        'TextBox3_20
        '
        Me.TextBox3_20.Location = New System.Drawing.Point(399, 606)
        Me.TextBox3_20.Name = "TextBox3_20"
        Me.TextBox3_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_20.TabIndex = 118
        '
        'TextBox3_19
        '
        Me.TextBox3_19.Location = New System.Drawing.Point(399, 580)
        Me.TextBox3_19.Name = "TextBox3_19"
        Me.TextBox3_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_19.TabIndex = 117
        '
        'TextBox2_21
        '
        Me.TextBox2_21.Location = New System.Drawing.Point(260, 632)
        Me.TextBox2_21.Name = "TextBox2_21"
        Me.TextBox2_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_21.TabIndex = 116
        '
        'TextBox2_20
        '
        Me.TextBox2_20.Location = New System.Drawing.Point(260, 606)
        Me.TextBox2_20.Name = "TextBox2_20"
        Me.TextBox2_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_20.TabIndex = 115
        '
        'TextBox2_19
        '
        Me.TextBox2_19.Location = New System.Drawing.Point(260, 580)
        Me.TextBox2_19.Name = "TextBox2_19"
        Me.TextBox2_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_19.TabIndex = 114
        '
        'TextBox1_21
        '
        Me.TextBox1_21.Location = New System.Drawing.Point(121, 632)
        Me.TextBox1_21.Name = "TextBox1_21"
        Me.TextBox1_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_21.TabIndex = 113
        '
        'TextBox1_20
        '
        Me.TextBox1_20.Location = New System.Drawing.Point(121, 606)
        Me.TextBox1_20.Name = "TextBox1_20"
        Me.TextBox1_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_20.TabIndex = 112
        '
        'TextBox1_19
        '
        Me.TextBox1_19.Location = New System.Drawing.Point(121, 580)
        Me.TextBox1_19.Name = "TextBox1_19"
        Me.TextBox1_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_19.TabIndex = 111
        '
        'Month_Label_01
        '
        Me.Month_Label_01.Location = New System.Drawing.Point(0, 81)
        Me.Month_Label_01.Name = "Month_Label_01"
        Me.Month_Label_01.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_01.TabIndex = 123
        Me.Month_Label_01.Text = "Sort"
        Me.Month_Label_01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_02
        '
        Me.Month_Label_02.Location = New System.Drawing.Point(0, 107)
        Me.Month_Label_02.Name = "Month_Label_02"
        Me.Month_Label_02.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_02.TabIndex = 124
        Me.Month_Label_02.Text = "Sort"
        Me.Month_Label_02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_03
        '
        Me.Month_Label_03.Location = New System.Drawing.Point(0, 133)
        Me.Month_Label_03.Name = "Month_Label_03"
        Me.Month_Label_03.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_03.TabIndex = 125
        Me.Month_Label_03.Text = "Sort"
        Me.Month_Label_03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_04
        '
        Me.Month_Label_04.Location = New System.Drawing.Point(0, 159)
        Me.Month_Label_04.Name = "Month_Label_04"
        Me.Month_Label_04.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_04.TabIndex = 126
        Me.Month_Label_04.Text = "Sort"
        Me.Month_Label_04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_05
        '
        Me.Month_Label_05.Location = New System.Drawing.Point(0, 185)
        Me.Month_Label_05.Name = "Month_Label_05"
        Me.Month_Label_05.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_05.TabIndex = 127
        Me.Month_Label_05.Text = "Sort"
        Me.Month_Label_05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_10
        '
        Me.Month_Label_10.Location = New System.Drawing.Point(0, 329)
        Me.Month_Label_10.Name = "Month_Label_10"
        Me.Month_Label_10.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_10.TabIndex = 132
        Me.Month_Label_10.Text = "Sort"
        Me.Month_Label_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_09
        '
        Me.Month_Label_09.Location = New System.Drawing.Point(0, 303)
        Me.Month_Label_09.Name = "Month_Label_09"
        Me.Month_Label_09.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_09.TabIndex = 131
        Me.Month_Label_09.Text = "Sort"
        Me.Month_Label_09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_08
        '
        Me.Month_Label_08.Location = New System.Drawing.Point(0, 277)
        Me.Month_Label_08.Name = "Month_Label_08"
        Me.Month_Label_08.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_08.TabIndex = 130
        Me.Month_Label_08.Text = "Sort"
        Me.Month_Label_08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_07
        '
        Me.Month_Label_07.Location = New System.Drawing.Point(0, 251)
        Me.Month_Label_07.Name = "Month_Label_07"
        Me.Month_Label_07.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_07.TabIndex = 129
        Me.Month_Label_07.Text = "Sort"
        Me.Month_Label_07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_06
        '
        Me.Month_Label_06.Location = New System.Drawing.Point(0, 211)
        Me.Month_Label_06.Name = "Month_Label_06"
        Me.Month_Label_06.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_06.TabIndex = 128
        Me.Month_Label_06.Text = "Sort"
        Me.Month_Label_06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_15
        '
        Me.Month_Label_15.Location = New System.Drawing.Point(0, 470)
        Me.Month_Label_15.Name = "Month_Label_15"
        Me.Month_Label_15.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_15.TabIndex = 137
        Me.Month_Label_15.Text = "Sort"
        Me.Month_Label_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_14
        '
        Me.Month_Label_14.Location = New System.Drawing.Point(0, 444)
        Me.Month_Label_14.Name = "Month_Label_14"
        Me.Month_Label_14.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_14.TabIndex = 136
        Me.Month_Label_14.Text = "Sort"
        Me.Month_Label_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_13
        '
        Me.Month_Label_13.Location = New System.Drawing.Point(0, 418)
        Me.Month_Label_13.Name = "Month_Label_13"
        Me.Month_Label_13.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_13.TabIndex = 135
        Me.Month_Label_13.Text = "Sort"
        Me.Month_Label_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_12
        '
        Me.Month_Label_12.Location = New System.Drawing.Point(0, 382)
        Me.Month_Label_12.Name = "Month_Label_12"
        Me.Month_Label_12.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_12.TabIndex = 134
        Me.Month_Label_12.Text = "Sort"
        Me.Month_Label_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_11
        '
        Me.Month_Label_11.Location = New System.Drawing.Point(0, 356)
        Me.Month_Label_11.Name = "Month_Label_11"
        Me.Month_Label_11.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_11.TabIndex = 133
        Me.Month_Label_11.Text = "Sort"
        Me.Month_Label_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_20
        '
        Me.Month_Label_20.Location = New System.Drawing.Point(0, 609)
        Me.Month_Label_20.Name = "Month_Label_20"
        Me.Month_Label_20.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_20.TabIndex = 142
        Me.Month_Label_20.Text = "Sort"
        Me.Month_Label_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_19
        '
        Me.Month_Label_19.Location = New System.Drawing.Point(0, 583)
        Me.Month_Label_19.Name = "Month_Label_19"
        Me.Month_Label_19.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_19.TabIndex = 141
        Me.Month_Label_19.Text = "Sort"
        Me.Month_Label_19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_18
        '
        Me.Month_Label_18.Location = New System.Drawing.Point(0, 548)
        Me.Month_Label_18.Name = "Month_Label_18"
        Me.Month_Label_18.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_18.TabIndex = 140
        Me.Month_Label_18.Text = "Sort"
        Me.Month_Label_18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_17
        '
        Me.Month_Label_17.Location = New System.Drawing.Point(0, 522)
        Me.Month_Label_17.Name = "Month_Label_17"
        Me.Month_Label_17.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_17.TabIndex = 139
        Me.Month_Label_17.Text = "Sort"
        Me.Month_Label_17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_16
        '
        Me.Month_Label_16.Location = New System.Drawing.Point(0, 496)
        Me.Month_Label_16.Name = "Month_Label_16"
        Me.Month_Label_16.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_16.TabIndex = 138
        Me.Month_Label_16.Text = "Sort"
        Me.Month_Label_16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_21
        '
        Me.Month_Label_21.Location = New System.Drawing.Point(0, 635)
        Me.Month_Label_21.Name = "Month_Label_21"
        Me.Month_Label_21.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_21.TabIndex = 143
        Me.Month_Label_21.Text = "Sort"
        Me.Month_Label_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_23
        '
        Me.Month_Label_23.Location = New System.Drawing.Point(0, 687)
        Me.Month_Label_23.Name = "Month_Label_23"
        Me.Month_Label_23.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_23.TabIndex = 156
        Me.Month_Label_23.Text = "Sort"
        Me.Month_Label_23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_22
        '
        Me.Month_Label_22.Location = New System.Drawing.Point(0, 661)
        Me.Month_Label_22.Name = "Month_Label_22"
        Me.Month_Label_22.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_22.TabIndex = 155
        Me.Month_Label_22.Text = "Sort"
        Me.Month_Label_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SortLabel_23
        '
        Me.SortLabel_23.AutoSize = True
        Me.SortLabel_23.Location = New System.Drawing.Point(538, 687)
        Me.SortLabel_23.Name = "SortLabel_23"
        Me.SortLabel_23.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_23.TabIndex = 154
        Me.SortLabel_23.Text = "Sort"
        '
        'SortLabel_22
        '
        Me.SortLabel_22.AutoSize = True
        Me.SortLabel_22.Location = New System.Drawing.Point(538, 661)
        Me.SortLabel_22.Name = "SortLabel_22"
        Me.SortLabel_22.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_22.TabIndex = 153
        Me.SortLabel_22.Text = "Sort"
        '
        'TextBox3_24
        '
        Me.TextBox3_24.Location = New System.Drawing.Point(399, 710)
        Me.TextBox3_24.Name = "TextBox3_24"
        Me.TextBox3_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_24.TabIndex = 152
        '
        'TextBox3_23
        '
        Me.TextBox3_23.Location = New System.Drawing.Point(399, 684)
        Me.TextBox3_23.Name = "TextBox3_23"
        Me.TextBox3_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_23.TabIndex = 151
        '
        'TextBox3_22
        '
        Me.TextBox3_22.Location = New System.Drawing.Point(399, 658)
        Me.TextBox3_22.Name = "TextBox3_22"
        Me.TextBox3_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_22.TabIndex = 150
        '
        'TextBox2_24
        '
        Me.TextBox2_24.Location = New System.Drawing.Point(260, 710)
        Me.TextBox2_24.Name = "TextBox2_24"
        Me.TextBox2_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_24.TabIndex = 149
        '
        'TextBox2_23
        '
        Me.TextBox2_23.Location = New System.Drawing.Point(260, 684)
        Me.TextBox2_23.Name = "TextBox2_23"
        Me.TextBox2_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_23.TabIndex = 148
        '
        'TextBox2_22
        '
        Me.TextBox2_22.Location = New System.Drawing.Point(260, 658)
        Me.TextBox2_22.Name = "TextBox2_22"
        Me.TextBox2_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_22.TabIndex = 147
        '
        'TextBox1_24
        '
        Me.TextBox1_24.Location = New System.Drawing.Point(121, 710)
        Me.TextBox1_24.Name = "TextBox1_24"
        Me.TextBox1_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_24.TabIndex = 146
        '
        'TextBox1_23
        '
        Me.TextBox1_23.Location = New System.Drawing.Point(121, 684)
        Me.TextBox1_23.Name = "TextBox1_23"
        Me.TextBox1_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_23.TabIndex = 145
        '
        'TextBox1_22
        '
        Me.TextBox1_22.Location = New System.Drawing.Point(121, 658)
        Me.TextBox1_22.Name = "TextBox1_22"
        Me.TextBox1_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_22.TabIndex = 144
        '
        'Month_Label_24
        '
        Me.Month_Label_24.Location = New System.Drawing.Point(0, 713)
        Me.Month_Label_24.Name = "Month_Label_24"
        Me.Month_Label_24.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_24.TabIndex = 157
        Me.Month_Label_24.Text = "Sort"
        Me.Month_Label_24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SortLabel_24
        '
        Me.SortLabel_24.AutoSize = True
        Me.SortLabel_24.Location = New System.Drawing.Point(538, 713)
        Me.SortLabel_24.Name = "SortLabel_24"
        Me.SortLabel_24.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_24.TabIndex = 158
        Me.SortLabel_24.Text = "Sort"
        '
        'TextBox0_1
        '
        Me.TextBox0_1.Location = New System.Drawing.Point(15, 78)
        Me.TextBox0_1.Name = "TextBox0_1"
        Me.TextBox0_1.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_1.TabIndex = 159
        '
        'TextBox0_2
        '
        Me.TextBox0_2.Location = New System.Drawing.Point(15, 104)
        Me.TextBox0_2.Name = "TextBox0_2"
        Me.TextBox0_2.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_2.TabIndex = 160
        '
        'TextBox0_3
        '
        Me.TextBox0_3.Location = New System.Drawing.Point(15, 130)
        Me.TextBox0_3.Name = "TextBox0_3"
        Me.TextBox0_3.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_3.TabIndex = 161
        '
        'TextBox0_4
        '
        Me.TextBox0_4.Location = New System.Drawing.Point(15, 156)
        Me.TextBox0_4.Name = "TextBox0_4"
        Me.TextBox0_4.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_4.TabIndex = 162
        '
        'TextBox0_5
        '
        Me.TextBox0_5.Location = New System.Drawing.Point(15, 182)
        Me.TextBox0_5.Name = "TextBox0_5"
        Me.TextBox0_5.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_5.TabIndex = 163
        '
        'TextBox0_6
        '
        Me.TextBox0_6.Location = New System.Drawing.Point(15, 208)
        Me.TextBox0_6.Name = "TextBox0_6"
        Me.TextBox0_6.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_6.TabIndex = 164
        '
        'TextBox0_12
        '
        Me.TextBox0_12.Location = New System.Drawing.Point(15, 382)
        Me.TextBox0_12.Name = "TextBox0_12"
        Me.TextBox0_12.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_12.TabIndex = 170
        '
        'TextBox0_11
        '
        Me.TextBox0_11.Location = New System.Drawing.Point(15, 356)
        Me.TextBox0_11.Name = "TextBox0_11"
        Me.TextBox0_11.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_11.TabIndex = 169
        '
        'TextBox0_10
        '
        Me.TextBox0_10.Location = New System.Drawing.Point(15, 330)
        Me.TextBox0_10.Name = "TextBox0_10"
        Me.TextBox0_10.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_10.TabIndex = 168
        '
        'TextBox0_9
        '
        Me.TextBox0_9.Location = New System.Drawing.Point(15, 304)
        Me.TextBox0_9.Name = "TextBox0_9"
        Me.TextBox0_9.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_9.TabIndex = 167
        '
        'TextBox0_8
        '
        Me.TextBox0_8.Location = New System.Drawing.Point(15, 278)
        Me.TextBox0_8.Name = "TextBox0_8"
        Me.TextBox0_8.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_8.TabIndex = 166
        '
        'TextBox0_7
        '
        Me.TextBox0_7.Location = New System.Drawing.Point(15, 252)
        Me.TextBox0_7.Name = "TextBox0_7"
        Me.TextBox0_7.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_7.TabIndex = 165
        '
        'TextBox0_18
        '
        Me.TextBox0_18.Location = New System.Drawing.Point(15, 548)
        Me.TextBox0_18.Name = "TextBox0_18"
        Me.TextBox0_18.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_18.TabIndex = 176
        '
        'TextBox0_17
        '
        Me.TextBox0_17.Location = New System.Drawing.Point(15, 522)
        Me.TextBox0_17.Name = "TextBox0_17"
        Me.TextBox0_17.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_17.TabIndex = 175
        '
        'TextBox0_16
        '
        Me.TextBox0_16.Location = New System.Drawing.Point(15, 496)
        Me.TextBox0_16.Name = "TextBox0_16"
        Me.TextBox0_16.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_16.TabIndex = 174
        '
        'TextBox0_15
        '
        Me.TextBox0_15.Location = New System.Drawing.Point(15, 470)
        Me.TextBox0_15.Name = "TextBox0_15"
        Me.TextBox0_15.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_15.TabIndex = 173
        '
        'TextBox0_14
        '
        Me.TextBox0_14.Location = New System.Drawing.Point(15, 444)
        Me.TextBox0_14.Name = "TextBox0_14"
        Me.TextBox0_14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_14.TabIndex = 172
        '
        'TextBox0_13
        '
        Me.TextBox0_13.Location = New System.Drawing.Point(15, 418)
        Me.TextBox0_13.Name = "TextBox0_13"
        Me.TextBox0_13.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_13.TabIndex = 171
        '
        'TextBox0_24
        '
        Me.TextBox0_24.Location = New System.Drawing.Point(15, 713)
        Me.TextBox0_24.Name = "TextBox0_24"
        Me.TextBox0_24.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_24.TabIndex = 182
        '
        'TextBox0_23
        '
        Me.TextBox0_23.Location = New System.Drawing.Point(15, 687)
        Me.TextBox0_23.Name = "TextBox0_23"
        Me.TextBox0_23.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_23.TabIndex = 181
        '
        'TextBox0_22
        '
        Me.TextBox0_22.Location = New System.Drawing.Point(15, 661)
        Me.TextBox0_22.Name = "TextBox0_22"
        Me.TextBox0_22.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_22.TabIndex = 180
        '
        'TextBox0_21
        '
        Me.TextBox0_21.Location = New System.Drawing.Point(15, 635)
        Me.TextBox0_21.Name = "TextBox0_21"
        Me.TextBox0_21.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_21.TabIndex = 179
        '
        'TextBox0_20
        '
        Me.TextBox0_20.Location = New System.Drawing.Point(15, 609)
        Me.TextBox0_20.Name = "TextBox0_20"
        Me.TextBox0_20.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_20.TabIndex = 178
        '
        'TextBox0_19
        '
        Me.TextBox0_19.Location = New System.Drawing.Point(15, 583)
        Me.TextBox0_19.Name = "TextBox0_19"
        Me.TextBox0_19.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_19.TabIndex = 177
        '
        'FasadVal_Label
        '
        Me.FasadVal_Label.AutoSize = True
        Me.FasadVal_Label.Location = New System.Drawing.Point(302, 40)
        Me.FasadVal_Label.Name = "FasadVal_Label"
        Me.FasadVal_Label.Size = New System.Drawing.Size(83, 13)
        Me.FasadVal_Label.TabIndex = 184
        Me.FasadVal_Label.Text = "FasadVal_Label"
        '
        'VånVal_Label
        '
        Me.VånVal_Label.AutoSize = True
        Me.VånVal_Label.Location = New System.Drawing.Point(118, 40)
        Me.VånVal_Label.Name = "VånVal_Label"
        Me.VånVal_Label.Size = New System.Drawing.Size(73, 13)
        Me.VånVal_Label.TabIndex = 185
        Me.VånVal_Label.Text = "VånVal_Label"
        '
        'Våning_Panel
        '
        Me.Våning_Panel.Controls.Add(Me.Våning_Label)
        Me.Våning_Panel.Controls.Add(Me.Våning_ComboBox)
        Me.Våning_Panel.Location = New System.Drawing.Point(910, 114)
        Me.Våning_Panel.Name = "Våning_Panel"
        Me.Våning_Panel.Size = New System.Drawing.Size(168, 49)
        Me.Våning_Panel.TabIndex = 186
        '
        'Fasd_Panel
        '
        Me.Fasd_Panel.Controls.Add(Me.Fasad_Label)
        Me.Fasd_Panel.Controls.Add(Me.Fasad_ComboBox)
        Me.Fasd_Panel.Location = New System.Drawing.Point(910, 160)
        Me.Fasd_Panel.Name = "Fasd_Panel"
        Me.Fasd_Panel.Size = New System.Drawing.Size(168, 45)
        Me.Fasd_Panel.TabIndex = 187
        '
        'Vån_Lock_Label
        '
        Me.Vån_Lock_Label.Location = New System.Drawing.Point(924, 124)
        Me.Vån_Lock_Label.Name = "Vån_Lock_Label"
        Me.Vån_Lock_Label.Size = New System.Drawing.Size(154, 33)
        Me.Vån_Lock_Label.TabIndex = 188
        Me.Vån_Lock_Label.Text = "Denna parameter går bara att visa för summa våningar"
        '
        'Fas_Lock_Label
        '
        Me.Fas_Lock_Label.Location = New System.Drawing.Point(916, 177)
        Me.Fas_Lock_Label.Name = "Fas_Lock_Label"
        Me.Fas_Lock_Label.Size = New System.Drawing.Size(150, 39)
        Me.Fas_Lock_Label.TabIndex = 189
        Me.Fas_Lock_Label.Text = "Denna parameter går bara att visa för summa fasadr"
        '
        'Hole_Lock_Label
        '
        Me.Hole_Lock_Label.Location = New System.Drawing.Point(916, 124)
        Me.Hole_Lock_Label.Name = "Hole_Lock_Label"
        Me.Hole_Lock_Label.Size = New System.Drawing.Size(154, 29)
        Me.Hole_Lock_Label.TabIndex = 190
        Me.Hole_Lock_Label.Text = "Denna parameter går bara att visa för hela byggnaden"
        '
        'Fas_ComboBox
        '
        Me.Fas_ComboBox.FormattingEnabled = True
        Me.Fas_ComboBox.Location = New System.Drawing.Point(1225, 171)
        Me.Fas_ComboBox.Name = "Fas_ComboBox"
        Me.Fas_ComboBox.Size = New System.Drawing.Size(121, 21)
        Me.Fas_ComboBox.TabIndex = 80
        '
        'Specific_Panel
        '
        Me.Specific_Panel.Controls.Add(Me.WallSpecific_RadioButton)
        Me.Specific_Panel.Controls.Add(Me.Specific_RadioButton)
        Me.Specific_Panel.Controls.Add(Me.Totalt_RadioButton)
        Me.Specific_Panel.Location = New System.Drawing.Point(619, 358)
        Me.Specific_Panel.Name = "Specific_Panel"
        Me.Specific_Panel.Size = New System.Drawing.Size(304, 86)
        Me.Specific_Panel.TabIndex = 191
        '
        'WallSpecific_RadioButton
        '
        Me.WallSpecific_RadioButton.AutoSize = True
        Me.WallSpecific_RadioButton.Location = New System.Drawing.Point(38, 59)
        Me.WallSpecific_RadioButton.Name = "WallSpecific_RadioButton"
        Me.WallSpecific_RadioButton.Size = New System.Drawing.Size(149, 17)
        Me.WallSpecific_RadioButton.TabIndex = 2
        Me.WallSpecific_RadioButton.TabStop = True
        Me.WallSpecific_RadioButton.Text = "WallSpecific_RadioButton"
        Me.WallSpecific_RadioButton.UseVisualStyleBackColor = True
        '
        'Specific_RadioButton
        '
        Me.Specific_RadioButton.AutoSize = True
        Me.Specific_RadioButton.Location = New System.Drawing.Point(38, 36)
        Me.Specific_RadioButton.Name = "Specific_RadioButton"
        Me.Specific_RadioButton.Size = New System.Drawing.Size(96, 17)
        Me.Specific_RadioButton.TabIndex = 1
        Me.Specific_RadioButton.Text = "Specifikt värde"
        Me.Specific_RadioButton.UseVisualStyleBackColor = True
        '
        'Totalt_RadioButton
        '
        Me.Totalt_RadioButton.AutoSize = True
        Me.Totalt_RadioButton.Checked = True
        Me.Totalt_RadioButton.Location = New System.Drawing.Point(38, 12)
        Me.Totalt_RadioButton.Name = "Totalt_RadioButton"
        Me.Totalt_RadioButton.Size = New System.Drawing.Size(146, 17)
        Me.Totalt_RadioButton.TabIndex = 0
        Me.Totalt_RadioButton.TabStop = True
        Me.Totalt_RadioButton.Text = "Totalt för hela byggnaden"
        Me.Totalt_RadioButton.UseVisualStyleBackColor = True
        '
        'Exstra_CheckBox
        '
        Me.Exstra_CheckBox.AutoSize = True
        Me.Exstra_CheckBox.Location = New System.Drawing.Point(927, 69)
        Me.Exstra_CheckBox.Name = "Exstra_CheckBox"
        Me.Exstra_CheckBox.Size = New System.Drawing.Size(110, 17)
        Me.Exstra_CheckBox.TabIndex = 192
        Me.Exstra_CheckBox.Text = "Exstra_CheckBox"
        Me.Exstra_CheckBox.UseVisualStyleBackColor = True
        Me.Exstra_CheckBox.Visible = False
        '
        'Pres_1_Label
        '
        Me.Pres_1_Label.Location = New System.Drawing.Point(611, 478)
        Me.Pres_1_Label.Name = "Pres_1_Label"
        Me.Pres_1_Label.Size = New System.Drawing.Size(80, 13)
        Me.Pres_1_Label.TabIndex = 197
        Me.Pres_1_Label.Text = "Pres_1_Label"
        Me.Pres_1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SortLabel_år_1
        '
        Me.SortLabel_år_1.AutoSize = True
        Me.SortLabel_år_1.Location = New System.Drawing.Point(881, 478)
        Me.SortLabel_år_1.Name = "SortLabel_år_1"
        Me.SortLabel_år_1.Size = New System.Drawing.Size(79, 13)
        Me.SortLabel_år_1.TabIndex = 196
        Me.SortLabel_år_1.Text = "SortLabel_år_1"
        '
        'TextBox_år_3
        '
        Me.TextBox_år_3.Location = New System.Drawing.Point(717, 527)
        Me.TextBox_år_3.Name = "TextBox_år_3"
        Me.TextBox_år_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_år_3.TabIndex = 195
        '
        'TextBox_år_2
        '
        Me.TextBox_år_2.Location = New System.Drawing.Point(717, 501)
        Me.TextBox_år_2.Name = "TextBox_år_2"
        Me.TextBox_år_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_år_2.TabIndex = 194
        '
        'TextBox_år_1
        '
        Me.TextBox_år_1.Location = New System.Drawing.Point(717, 475)
        Me.TextBox_år_1.Name = "TextBox_år_1"
        Me.TextBox_år_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_år_1.TabIndex = 193
        '
        'Pres_2_Label
        '
        Me.Pres_2_Label.Location = New System.Drawing.Point(610, 504)
        Me.Pres_2_Label.Name = "Pres_2_Label"
        Me.Pres_2_Label.Size = New System.Drawing.Size(80, 13)
        Me.Pres_2_Label.TabIndex = 198
        Me.Pres_2_Label.Text = "Pres_2_Label"
        Me.Pres_2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pres_3_Label
        '
        Me.Pres_3_Label.Location = New System.Drawing.Point(610, 530)
        Me.Pres_3_Label.Name = "Pres_3_Label"
        Me.Pres_3_Label.Size = New System.Drawing.Size(80, 13)
        Me.Pres_3_Label.TabIndex = 199
        Me.Pres_3_Label.Text = "Pres_3_Label"
        Me.Pres_3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SortLabel_år_2
        '
        Me.SortLabel_år_2.AutoSize = True
        Me.SortLabel_år_2.Location = New System.Drawing.Point(881, 504)
        Me.SortLabel_år_2.Name = "SortLabel_år_2"
        Me.SortLabel_år_2.Size = New System.Drawing.Size(79, 13)
        Me.SortLabel_år_2.TabIndex = 200
        Me.SortLabel_år_2.Text = "SortLabel_år_2"
        '
        'SortLabel_år_3
        '
        Me.SortLabel_år_3.AutoSize = True
        Me.SortLabel_år_3.Location = New System.Drawing.Point(881, 530)
        Me.SortLabel_år_3.Name = "SortLabel_år_3"
        Me.SortLabel_år_3.Size = New System.Drawing.Size(79, 13)
        Me.SortLabel_år_3.TabIndex = 201
        Me.SortLabel_år_3.Text = "SortLabel_år_3"
        '
        'Parameter_år_Label
        '
        Me.Parameter_år_Label.AutoSize = True
        Me.Parameter_år_Label.Location = New System.Drawing.Point(666, 453)
        Me.Parameter_år_Label.Name = "Parameter_år_Label"
        Me.Parameter_år_Label.Size = New System.Drawing.Size(102, 13)
        Me.Parameter_år_Label.TabIndex = 202
        Me.Parameter_år_Label.Text = "Parameter_år_Label"
        '
        'ShowAllYear_CheckBox
        '
        Me.ShowAllYear_CheckBox.AutoSize = True
        Me.ShowAllYear_CheckBox.Location = New System.Drawing.Point(916, 12)
        Me.ShowAllYear_CheckBox.Name = "ShowAllYear_CheckBox"
        Me.ShowAllYear_CheckBox.Size = New System.Drawing.Size(150, 17)
        Me.ShowAllYear_CheckBox.TabIndex = 203
        Me.ShowAllYear_CheckBox.Text = "Visa alla kalendermånader"
        Me.ShowAllYear_CheckBox.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(910, 87)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(168, 21)
        Me.ComboBox1.TabIndex = 204
        Me.ComboBox1.Visible = False
        '
        'Type_ComboBox
        '
        Me.Type_ComboBox.FormattingEnabled = True
        Me.Type_ComboBox.Location = New System.Drawing.Point(910, 46)
        Me.Type_ComboBox.Name = "Type_ComboBox"
        Me.Type_ComboBox.Size = New System.Drawing.Size(168, 21)
        Me.Type_ComboBox.TabIndex = 205
        '
        'Parameter_ComboBox
        '
        Me.Parameter_ComboBox.FormattingEnabled = True
        Me.Parameter_ComboBox.Location = New System.Drawing.Point(619, 21)
        Me.Parameter_ComboBox.Name = "Parameter_ComboBox"
        Me.Parameter_ComboBox.Size = New System.Drawing.Size(283, 303)
        Me.Parameter_ComboBox.TabIndex = 206
        '
        'Check_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1086, 771)
        Me.Controls.Add(Me.Parameter_ComboBox)
        Me.Controls.Add(Me.Våning_Panel)
        Me.Controls.Add(Me.Type_ComboBox)
        Me.Controls.Add(Me.Hole_Lock_Label)
        Me.Controls.Add(Me.Vån_Lock_Label)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ShowAllYear_CheckBox)
        Me.Controls.Add(Me.Parameter_år_Label)
        Me.Controls.Add(Me.SortLabel_år_3)
        Me.Controls.Add(Me.SortLabel_år_2)
        Me.Controls.Add(Me.Pres_3_Label)
        Me.Controls.Add(Me.Pres_2_Label)
        Me.Controls.Add(Me.Pres_1_Label)
        Me.Controls.Add(Me.SortLabel_år_1)
        Me.Controls.Add(Me.TextBox_år_3)
        Me.Controls.Add(Me.TextBox_år_2)
        Me.Controls.Add(Me.TextBox_år_1)
        Me.Controls.Add(Me.Exstra_CheckBox)
        Me.Controls.Add(Me.Specific_Panel)
        Me.Controls.Add(Me.Fasd_Panel)
        Me.Controls.Add(Me.VånVal_Label)
        Me.Controls.Add(Me.FasadVal_Label)
        Me.Controls.Add(Me.TextBox0_24)
        Me.Controls.Add(Me.TextBox0_23)
        Me.Controls.Add(Me.TextBox0_22)
        Me.Controls.Add(Me.TextBox0_21)
        Me.Controls.Add(Me.TextBox0_20)
        Me.Controls.Add(Me.TextBox0_19)
        Me.Controls.Add(Me.TextBox0_18)
        Me.Controls.Add(Me.TextBox0_17)
        Me.Controls.Add(Me.TextBox0_16)
        Me.Controls.Add(Me.TextBox0_15)
        Me.Controls.Add(Me.TextBox0_14)
        Me.Controls.Add(Me.TextBox0_13)
        Me.Controls.Add(Me.TextBox0_12)
        Me.Controls.Add(Me.TextBox0_11)
        Me.Controls.Add(Me.TextBox0_10)
        Me.Controls.Add(Me.TextBox0_9)
        Me.Controls.Add(Me.TextBox0_8)
        Me.Controls.Add(Me.TextBox0_7)
        Me.Controls.Add(Me.TextBox0_6)
        Me.Controls.Add(Me.TextBox0_5)
        Me.Controls.Add(Me.TextBox0_4)
        Me.Controls.Add(Me.TextBox0_3)
        Me.Controls.Add(Me.TextBox0_2)
        Me.Controls.Add(Me.TextBox0_1)
        Me.Controls.Add(Me.SortLabel_24)
        Me.Controls.Add(Me.Month_Label_24)
        Me.Controls.Add(Me.Month_Label_23)
        Me.Controls.Add(Me.Month_Label_22)
        Me.Controls.Add(Me.SortLabel_23)
        Me.Controls.Add(Me.SortLabel_22)
        Me.Controls.Add(Me.TextBox3_24)
        Me.Controls.Add(Me.TextBox3_23)
        Me.Controls.Add(Me.TextBox3_22)
        Me.Controls.Add(Me.TextBox2_24)
        Me.Controls.Add(Me.TextBox2_23)
        Me.Controls.Add(Me.TextBox2_22)
        Me.Controls.Add(Me.TextBox1_24)
        Me.Controls.Add(Me.TextBox1_23)
        Me.Controls.Add(Me.TextBox1_22)
        Me.Controls.Add(Me.Month_Label_21)
        Me.Controls.Add(Me.Month_Label_20)
        Me.Controls.Add(Me.Month_Label_19)
        Me.Controls.Add(Me.Month_Label_18)
        Me.Controls.Add(Me.Month_Label_17)
        Me.Controls.Add(Me.Month_Label_16)
        Me.Controls.Add(Me.Month_Label_15)
        Me.Controls.Add(Me.Month_Label_14)
        Me.Controls.Add(Me.Month_Label_13)
        Me.Controls.Add(Me.Month_Label_12)
        Me.Controls.Add(Me.Month_Label_11)
        Me.Controls.Add(Me.Month_Label_10)
        Me.Controls.Add(Me.Month_Label_09)
        Me.Controls.Add(Me.Month_Label_08)
        Me.Controls.Add(Me.Month_Label_07)
        Me.Controls.Add(Me.Month_Label_06)
        Me.Controls.Add(Me.Month_Label_05)
        Me.Controls.Add(Me.Month_Label_04)
        Me.Controls.Add(Me.Month_Label_03)
        Me.Controls.Add(Me.Month_Label_02)
        Me.Controls.Add(Me.Month_Label_01)
        Me.Controls.Add(Me.SortLabel_21)
        Me.Controls.Add(Me.SortLabel_20)
        Me.Controls.Add(Me.SortLabel_19)
        Me.Controls.Add(Me.TextBox3_21)
        Me.Controls.Add(Me.TextBox3_20)
        Me.Controls.Add(Me.TextBox3_19)
        Me.Controls.Add(Me.TextBox2_21)
        Me.Controls.Add(Me.TextBox2_20)
        Me.Controls.Add(Me.TextBox2_19)
        Me.Controls.Add(Me.TextBox1_21)
        Me.Controls.Add(Me.TextBox1_20)
        Me.Controls.Add(Me.TextBox1_19)
        Me.Controls.Add(Me.SortLabel_18)
        Me.Controls.Add(Me.SortLabel_17)
        Me.Controls.Add(Me.SortLabel_16)
        Me.Controls.Add(Me.TextBox3_18)
        Me.Controls.Add(Me.TextBox3_17)
        Me.Controls.Add(Me.TextBox3_16)
        Me.Controls.Add(Me.TextBox2_18)
        Me.Controls.Add(Me.TextBox2_17)
        Me.Controls.Add(Me.TextBox2_16)
        Me.Controls.Add(Me.TextBox1_18)
        Me.Controls.Add(Me.TextBox1_17)
        Me.Controls.Add(Me.TextBox1_16)
        Me.Controls.Add(Me.SortLabel_15)
        Me.Controls.Add(Me.SortLabel_14)
        Me.Controls.Add(Me.SortLabel_13)
        Me.Controls.Add(Me.TextBox3_15)
        Me.Controls.Add(Me.TextBox3_14)
        Me.Controls.Add(Me.TextBox3_13)
        Me.Controls.Add(Me.TextBox2_15)
        Me.Controls.Add(Me.TextBox2_14)
        Me.Controls.Add(Me.TextBox2_13)
        Me.Controls.Add(Me.TextBox1_15)
        Me.Controls.Add(Me.TextBox1_14)
        Me.Controls.Add(Me.TextBox1_13)
        Me.Controls.Add(Me.Show_Year_Label)
        Me.Controls.Add(Me.Show_Year_ComboBox)
        Me.Controls.Add(Me.Parameter_Label)
        Me.Controls.Add(Me.Fas_Label)
        Me.Controls.Add(Me.Fas_ComboBox)
        Me.Controls.Add(Me.SortLabel_12)
        Me.Controls.Add(Me.SortLabel_11)
        Me.Controls.Add(Me.SortLabel_10)
        Me.Controls.Add(Me.SortLabel_9)
        Me.Controls.Add(Me.SortLabel_8)
        Me.Controls.Add(Me.SortLabel_7)
        Me.Controls.Add(Me.SortLabel_6)
        Me.Controls.Add(Me.SortLabel_5)
        Me.Controls.Add(Me.SortLabel_4)
        Me.Controls.Add(Me.SortLabel_3)
        Me.Controls.Add(Me.SortLabel_2)
        Me.Controls.Add(Me.SortLabel_1)
        Me.Controls.Add(Me.Prop_Label)
        Me.Controls.Add(Me.Prop_ComboBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Visa_ComboBox)
        Me.Controls.Add(Me.TextBox3_12)
        Me.Controls.Add(Me.TextBox3_11)
        Me.Controls.Add(Me.TextBox3_10)
        Me.Controls.Add(Me.TextBox2_12)
        Me.Controls.Add(Me.TextBox2_11)
        Me.Controls.Add(Me.TextBox2_10)
        Me.Controls.Add(Me.TextBox1_12)
        Me.Controls.Add(Me.TextBox1_11)
        Me.Controls.Add(Me.TextBox1_10)
        Me.Controls.Add(Me.TextBox3_9)
        Me.Controls.Add(Me.TextBox3_8)
        Me.Controls.Add(Me.TextBox3_7)
        Me.Controls.Add(Me.TextBox2_9)
        Me.Controls.Add(Me.TextBox2_8)
        Me.Controls.Add(Me.TextBox2_7)
        Me.Controls.Add(Me.TextBox1_9)
        Me.Controls.Add(Me.TextBox1_8)
        Me.Controls.Add(Me.TextBox1_7)
        Me.Controls.Add(Me.TextBox3_6)
        Me.Controls.Add(Me.TextBox3_5)
        Me.Controls.Add(Me.TextBox3_4)
        Me.Controls.Add(Me.TextBox2_6)
        Me.Controls.Add(Me.TextBox2_5)
        Me.Controls.Add(Me.TextBox2_4)
        Me.Controls.Add(Me.TextBox1_6)
        Me.Controls.Add(Me.TextBox1_5)
        Me.Controls.Add(Me.TextBox1_4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox3_3)
        Me.Controls.Add(Me.TextBox3_2)
        Me.Controls.Add(Me.TextBox3_1)
        Me.Controls.Add(Me.TextBox2_3)
        Me.Controls.Add(Me.TextBox2_2)
        Me.Controls.Add(Me.TextBox2_1)
        Me.Controls.Add(Me.TextBox1_3)
        Me.Controls.Add(Me.TextBox1_2)
        Me.Controls.Add(Me.TextBox1_1)
        Me.Controls.Add(Me.Fas_Lock_Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Check_Form"
        Me.Text = "Check_Form"
        Me.Våning_Panel.ResumeLayout(False)
        Me.Våning_Panel.PerformLayout()
        Me.Fasd_Panel.ResumeLayout(False)
        Me.Fasd_Panel.PerformLayout()
        Me.Specific_Panel.ResumeLayout(False)
        Me.Specific_Panel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
