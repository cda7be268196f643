Partial Class FuktCheck
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Buizy_Panel = New System.Windows.Forms.Panel()
        Me.ActivityLabel = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.PictureBox_Auction = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Rapport = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Parameter_ComboBox = New System.Windows.Forms.ListBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Parameter_Label = New System.Windows.Forms.Label()
        Me.TextBox0_24 = New System.Windows.Forms.TextBox()
        Me.TextBox0_23 = New System.Windows.Forms.TextBox()
        Me.TextBox0_22 = New System.Windows.Forms.TextBox()
        Me.TextBox0_21 = New System.Windows.Forms.TextBox()
        Me.TextBox0_20 = New System.Windows.Forms.TextBox()
        Me.TextBox0_19 = New System.Windows.Forms.TextBox()
        Me.TextBox0_18 = New System.Windows.Forms.TextBox()
        Me.TextBox0_17 = New System.Windows.Forms.TextBox()
        Me.TextBox0_16 = New System.Windows.Forms.TextBox()
        Me.TextBox0_15 = New System.Windows.Forms.TextBox()
        Me.TextBox0_14 = New System.Windows.Forms.TextBox()
        Me.TextBox0_13 = New System.Windows.Forms.TextBox()
        Me.TextBox0_12 = New System.Windows.Forms.TextBox()
        Me.TextBox0_11 = New System.Windows.Forms.TextBox()
        Me.TextBox0_10 = New System.Windows.Forms.TextBox()
        Me.TextBox0_9 = New System.Windows.Forms.TextBox()
        Me.TextBox0_8 = New System.Windows.Forms.TextBox()
        Me.TextBox0_7 = New System.Windows.Forms.TextBox()
        Me.TextBox0_6 = New System.Windows.Forms.TextBox()
        Me.TextBox0_5 = New System.Windows.Forms.TextBox()
        Me.TextBox0_4 = New System.Windows.Forms.TextBox()
        Me.TextBox0_3 = New System.Windows.Forms.TextBox()
        Me.TextBox0_2 = New System.Windows.Forms.TextBox()
        Me.TextBox0_1 = New System.Windows.Forms.TextBox()
        Me.SortLabel_24 = New System.Windows.Forms.Label()
        Me.Month_Label_24 = New System.Windows.Forms.Label()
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
        Me.Month_Label_21 = New System.Windows.Forms.Label()
        Me.Month_Label_20 = New System.Windows.Forms.Label()
        Me.Month_Label_19 = New System.Windows.Forms.Label()
        Me.Month_Label_18 = New System.Windows.Forms.Label()
        Me.Month_Label_17 = New System.Windows.Forms.Label()
        Me.Month_Label_16 = New System.Windows.Forms.Label()
        Me.Month_Label_15 = New System.Windows.Forms.Label()
        Me.Month_Label_14 = New System.Windows.Forms.Label()
        Me.Month_Label_13 = New System.Windows.Forms.Label()
        Me.Month_Label_12 = New System.Windows.Forms.Label()
        Me.Month_Label_11 = New System.Windows.Forms.Label()
        Me.Month_Label_10 = New System.Windows.Forms.Label()
        Me.Month_Label_09 = New System.Windows.Forms.Label()
        Me.Month_Label_08 = New System.Windows.Forms.Label()
        Me.Month_Label_07 = New System.Windows.Forms.Label()
        Me.Month_Label_06 = New System.Windows.Forms.Label()
        Me.Month_Label_05 = New System.Windows.Forms.Label()
        Me.Month_Label_04 = New System.Windows.Forms.Label()
        Me.Month_Label_03 = New System.Windows.Forms.Label()
        Me.Month_Label_02 = New System.Windows.Forms.Label()
        Me.Month_Label_01 = New System.Windows.Forms.Label()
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
        Me.SortLabel_12 = New System.Windows.Forms.Label()
        Me.SortLabel_11 = New System.Windows.Forms.Label()
        Me.SortLabel_10 = New System.Windows.Forms.Label()
        Me.SortLabel_9 = New System.Windows.Forms.Label()
        Me.SortLabel_8 = New System.Windows.Forms.Label()
        Me.SortLabel_7 = New System.Windows.Forms.Label()
        Me.SortLabel_6 = New System.Windows.Forms.Label()
        Me.SortLabel_5 = New System.Windows.Forms.Label()
        Me.SortLabel_4 = New System.Windows.Forms.Label()
        Me.SortLabel_3 = New System.Windows.Forms.Label()
        Me.SortLabel_2 = New System.Windows.Forms.Label()
        Me.SortLabel_1 = New System.Windows.Forms.Label()
        Me.TextBox3_12 = New System.Windows.Forms.TextBox()
        Me.TextBox3_11 = New System.Windows.Forms.TextBox()
        Me.TextBox3_10 = New System.Windows.Forms.TextBox()
        Me.TextBox2_12 = New System.Windows.Forms.TextBox()
        Me.TextBox2_11 = New System.Windows.Forms.TextBox()
        Me.TextBox2_10 = New System.Windows.Forms.TextBox()
        Me.TextBox1_12 = New System.Windows.Forms.TextBox()
        Me.TextBox1_11 = New System.Windows.Forms.TextBox()
        Me.TextBox1_10 = New System.Windows.Forms.TextBox()
        Me.TextBox3_9 = New System.Windows.Forms.TextBox()
        Me.TextBox3_8 = New System.Windows.Forms.TextBox()
        Me.TextBox3_7 = New System.Windows.Forms.TextBox()
        Me.TextBox2_9 = New System.Windows.Forms.TextBox()
        Me.TextBox2_8 = New System.Windows.Forms.TextBox()
        Me.TextBox2_7 = New System.Windows.Forms.TextBox()
        Me.TextBox1_9 = New System.Windows.Forms.TextBox()
        Me.TextBox1_8 = New System.Windows.Forms.TextBox()
        Me.TextBox1_7 = New System.Windows.Forms.TextBox()
        Me.TextBox3_6 = New System.Windows.Forms.TextBox()
        Me.TextBox3_5 = New System.Windows.Forms.TextBox()
        Me.TextBox3_4 = New System.Windows.Forms.TextBox()
        Me.TextBox2_6 = New System.Windows.Forms.TextBox()
        Me.TextBox2_5 = New System.Windows.Forms.TextBox()
        Me.TextBox2_4 = New System.Windows.Forms.TextBox()
        Me.TextBox1_6 = New System.Windows.Forms.TextBox()
        Me.TextBox1_5 = New System.Windows.Forms.TextBox()
        Me.TextBox1_4 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox3_3 = New System.Windows.Forms.TextBox()
        Me.TextBox3_2 = New System.Windows.Forms.TextBox()
        Me.TextBox3_1 = New System.Windows.Forms.TextBox()
        Me.TextBox2_3 = New System.Windows.Forms.TextBox()
        Me.TextBox2_2 = New System.Windows.Forms.TextBox()
        Me.TextBox2_1 = New System.Windows.Forms.TextBox()
        Me.TextBox1_3 = New System.Windows.Forms.TextBox()
        Me.TextBox1_2 = New System.Windows.Forms.TextBox()
        Me.TextBox1_1 = New System.Windows.Forms.TextBox()
        Me.ComboBox_climate_sensitivity = New System.Windows.Forms.ComboBox()
        Me.ComboBox_climate_totalmonth = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Fasade = New System.Windows.Forms.ComboBox()
        Me.ComboBox_BuildingPart = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox0_25 = New System.Windows.Forms.TextBox()
        Me.SortLabel_25 = New System.Windows.Forms.Label()
        Me.Month_Label_25 = New System.Windows.Forms.Label()
        Me.TextBox3_25 = New System.Windows.Forms.TextBox()
        Me.TextBox2_25 = New System.Windows.Forms.TextBox()
        Me.TextBox1_25 = New System.Windows.Forms.TextBox()
        Me.LimiterLabel_Label = New System.Windows.Forms.Label()
        Me.Buizy_Panel.SuspendLayout()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Buizy_Panel
        '
        Me.Buizy_Panel.Controls.Add(Me.ActivityLabel)
        Me.Buizy_Panel.Controls.Add(Me.ProgressBar1)
        Me.Buizy_Panel.Controls.Add(Me.PictureBox_Auction)
        Me.Buizy_Panel.Location = New System.Drawing.Point(621, 97)
        Me.Buizy_Panel.Name = "Buizy_Panel"
        Me.Buizy_Panel.Size = New System.Drawing.Size(250, 356)
        Me.Buizy_Panel.TabIndex = 496
        Me.Buizy_Panel.Visible = False
        '
        'ActivityLabel
        '
        Me.ActivityLabel.AutoSize = True
        Me.ActivityLabel.Location = New System.Drawing.Point(30, 245)
        Me.ActivityLabel.Name = "ActivityLabel"
        Me.ActivityLabel.Size = New System.Drawing.Size(101, 13)
        Me.ActivityLabel.TabIndex = 342
        Me.ActivityLabel.Text = "Start av excelexport"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(33, 215)
        Me.ProgressBar1.Maximum = 17
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 19)
        Me.ProgressBar1.TabIndex = 341
        '
        'PictureBox_Auction
        '
        Me.PictureBox_Auction.Image = My.Resources.Resources.Action
        Me.PictureBox_Auction.Location = New System.Drawing.Point(31, 20)
        Me.PictureBox_Auction.Name = "PictureBox_Auction"
        Me.PictureBox_Auction.Size = New System.Drawing.Size(195, 180)
        Me.PictureBox_Auction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Auction.TabIndex = 340
        Me.PictureBox_Auction.TabStop = False
        '
        'CheckBox_Rapport
        '
        Me.CheckBox_Rapport.AutoSize = True
        Me.CheckBox_Rapport.Location = New System.Drawing.Point(1031, 177)
        Me.CheckBox_Rapport.Name = "CheckBox_Rapport"
        Me.CheckBox_Rapport.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox_Rapport.TabIndex = 494
        Me.CheckBox_Rapport.Text = "Använd rapport"
        Me.CheckBox_Rapport.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(998, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 21)
        Me.Button1.TabIndex = 493
        Me.Button1.Text = "Skapa excel ark av detta val"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Parameter_ComboBox
        '
        Me.Parameter_ComboBox.FormattingEnabled = True
        Me.Parameter_ComboBox.Location = New System.Drawing.Point(604, 93)
        Me.Parameter_ComboBox.Name = "Parameter_ComboBox"
        Me.Parameter_ComboBox.Size = New System.Drawing.Size(283, 238)
        Me.Parameter_ComboBox.TabIndex = 492
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(601, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 491
        Me.Label13.Text = "Parametrar"
        '
        'Parameter_Label
        '
        Me.Parameter_Label.AutoSize = True
        Me.Parameter_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Parameter_Label.Location = New System.Drawing.Point(142, 18)
        Me.Parameter_Label.Name = "Parameter_Label"
        Me.Parameter_Label.Size = New System.Drawing.Size(131, 20)
        Me.Parameter_Label.TabIndex = 490
        Me.Parameter_Label.Text = "Parameter_Label"
        '
        'TextBox0_24
        '
        Me.TextBox0_24.Location = New System.Drawing.Point(34, 728)
        Me.TextBox0_24.Name = "TextBox0_24"
        Me.TextBox0_24.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_24.TabIndex = 489
        '
        'TextBox0_23
        '
        Me.TextBox0_23.Location = New System.Drawing.Point(34, 702)
        Me.TextBox0_23.Name = "TextBox0_23"
        Me.TextBox0_23.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_23.TabIndex = 488
        '
        'TextBox0_22
        '
        Me.TextBox0_22.Location = New System.Drawing.Point(34, 676)
        Me.TextBox0_22.Name = "TextBox0_22"
        Me.TextBox0_22.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_22.TabIndex = 487
        '
        'TextBox0_21
        '
        Me.TextBox0_21.Location = New System.Drawing.Point(34, 650)
        Me.TextBox0_21.Name = "TextBox0_21"
        Me.TextBox0_21.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_21.TabIndex = 486
        '
        'TextBox0_20
        '
        Me.TextBox0_20.Location = New System.Drawing.Point(34, 624)
        Me.TextBox0_20.Name = "TextBox0_20"
        Me.TextBox0_20.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_20.TabIndex = 485
        '
        'TextBox0_19
        '
        Me.TextBox0_19.Location = New System.Drawing.Point(34, 598)
        Me.TextBox0_19.Name = "TextBox0_19"
        Me.TextBox0_19.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_19.TabIndex = 484
        '
        'TextBox0_18
        '
        Me.TextBox0_18.Location = New System.Drawing.Point(34, 563)
        Me.TextBox0_18.Name = "TextBox0_18"
        Me.TextBox0_18.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_18.TabIndex = 483
        '
        'TextBox0_17
        '
        Me.TextBox0_17.Location = New System.Drawing.Point(34, 537)
        Me.TextBox0_17.Name = "TextBox0_17"
        Me.TextBox0_17.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_17.TabIndex = 482
        '
        'TextBox0_16
        '
        Me.TextBox0_16.Location = New System.Drawing.Point(34, 511)
        Me.TextBox0_16.Name = "TextBox0_16"
        Me.TextBox0_16.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_16.TabIndex = 481
        '
        'TextBox0_15
        '
        Me.TextBox0_15.Location = New System.Drawing.Point(34, 485)
        Me.TextBox0_15.Name = "TextBox0_15"
        Me.TextBox0_15.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_15.TabIndex = 480
        '
        'TextBox0_14
        '
        Me.TextBox0_14.Location = New System.Drawing.Point(34, 459)
        Me.TextBox0_14.Name = "TextBox0_14"
        Me.TextBox0_14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_14.TabIndex = 479
        '
        'TextBox0_13
        '
        Me.TextBox0_13.Location = New System.Drawing.Point(34, 433)
        Me.TextBox0_13.Name = "TextBox0_13"
        Me.TextBox0_13.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_13.TabIndex = 478
        '
        'TextBox0_12
        '
        Me.TextBox0_12.Location = New System.Drawing.Point(34, 397)
        Me.TextBox0_12.Name = "TextBox0_12"
        Me.TextBox0_12.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_12.TabIndex = 477
        '
        'TextBox0_11
        '
        Me.TextBox0_11.Location = New System.Drawing.Point(34, 371)
        Me.TextBox0_11.Name = "TextBox0_11"
        Me.TextBox0_11.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_11.TabIndex = 476
        '
        'TextBox0_10
        '
        Me.TextBox0_10.Location = New System.Drawing.Point(34, 345)
        Me.TextBox0_10.Name = "TextBox0_10"
        Me.TextBox0_10.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_10.TabIndex = 475
        '
        'TextBox0_9
        '
        Me.TextBox0_9.Location = New System.Drawing.Point(34, 319)
        Me.TextBox0_9.Name = "TextBox0_9"
        Me.TextBox0_9.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_9.TabIndex = 474
        '
        'TextBox0_8
        '
        Me.TextBox0_8.Location = New System.Drawing.Point(34, 293)
        Me.TextBox0_8.Name = "TextBox0_8"
        Me.TextBox0_8.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_8.TabIndex = 473
        '
        'TextBox0_7
        '
        Me.TextBox0_7.Location = New System.Drawing.Point(34, 267)
        Me.TextBox0_7.Name = "TextBox0_7"
        Me.TextBox0_7.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_7.TabIndex = 472
        '
        'TextBox0_6
        '
        Me.TextBox0_6.Location = New System.Drawing.Point(34, 223)
        Me.TextBox0_6.Name = "TextBox0_6"
        Me.TextBox0_6.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_6.TabIndex = 471
        '
        'TextBox0_5
        '
        Me.TextBox0_5.Location = New System.Drawing.Point(34, 197)
        Me.TextBox0_5.Name = "TextBox0_5"
        Me.TextBox0_5.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_5.TabIndex = 470
        '
        'TextBox0_4
        '
        Me.TextBox0_4.Location = New System.Drawing.Point(34, 171)
        Me.TextBox0_4.Name = "TextBox0_4"
        Me.TextBox0_4.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_4.TabIndex = 469
        '
        'TextBox0_3
        '
        Me.TextBox0_3.Location = New System.Drawing.Point(34, 145)
        Me.TextBox0_3.Name = "TextBox0_3"
        Me.TextBox0_3.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_3.TabIndex = 468
        '
        'TextBox0_2
        '
        Me.TextBox0_2.Location = New System.Drawing.Point(34, 119)
        Me.TextBox0_2.Name = "TextBox0_2"
        Me.TextBox0_2.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_2.TabIndex = 467
        '
        'TextBox0_1
        '
        Me.TextBox0_1.Location = New System.Drawing.Point(34, 93)
        Me.TextBox0_1.Name = "TextBox0_1"
        Me.TextBox0_1.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_1.TabIndex = 466
        '
        'SortLabel_24
        '
        Me.SortLabel_24.AutoSize = True
        Me.SortLabel_24.Location = New System.Drawing.Point(557, 728)
        Me.SortLabel_24.Name = "SortLabel_24"
        Me.SortLabel_24.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_24.TabIndex = 465
        Me.SortLabel_24.Text = "Sort"
        '
        'Month_Label_24
        '
        Me.Month_Label_24.Location = New System.Drawing.Point(19, 728)
        Me.Month_Label_24.Name = "Month_Label_24"
        Me.Month_Label_24.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_24.TabIndex = 464
        Me.Month_Label_24.Text = "Sort"
        Me.Month_Label_24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_23
        '
        Me.Month_Label_23.Location = New System.Drawing.Point(19, 702)
        Me.Month_Label_23.Name = "Month_Label_23"
        Me.Month_Label_23.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_23.TabIndex = 463
        Me.Month_Label_23.Text = "Sort"
        Me.Month_Label_23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_22
        '
        Me.Month_Label_22.Location = New System.Drawing.Point(19, 676)
        Me.Month_Label_22.Name = "Month_Label_22"
        Me.Month_Label_22.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_22.TabIndex = 462
        Me.Month_Label_22.Text = "Sort"
        Me.Month_Label_22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SortLabel_23
        '
        Me.SortLabel_23.AutoSize = True
        Me.SortLabel_23.Location = New System.Drawing.Point(557, 702)
        Me.SortLabel_23.Name = "SortLabel_23"
        Me.SortLabel_23.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_23.TabIndex = 461
        Me.SortLabel_23.Text = "Sort"
        '
        'SortLabel_22
        '
        Me.SortLabel_22.AutoSize = True
        Me.SortLabel_22.Location = New System.Drawing.Point(557, 676)
        Me.SortLabel_22.Name = "SortLabel_22"
        Me.SortLabel_22.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_22.TabIndex = 460
        Me.SortLabel_22.Text = "Sort"
        '
        'TextBox3_24
        '
        Me.TextBox3_24.Location = New System.Drawing.Point(418, 725)
        Me.TextBox3_24.Name = "TextBox3_24"
        Me.TextBox3_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_24.TabIndex = 459
        '
        'TextBox3_23
        '
        Me.TextBox3_23.Location = New System.Drawing.Point(418, 699)
        Me.TextBox3_23.Name = "TextBox3_23"
        Me.TextBox3_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_23.TabIndex = 458
        '
        'TextBox3_22
        '
        Me.TextBox3_22.Location = New System.Drawing.Point(418, 673)
        Me.TextBox3_22.Name = "TextBox3_22"
        Me.TextBox3_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_22.TabIndex = 457
        '
        'TextBox2_24
        '
        Me.TextBox2_24.Location = New System.Drawing.Point(279, 725)
        Me.TextBox2_24.Name = "TextBox2_24"
        Me.TextBox2_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_24.TabIndex = 456
        '
        'TextBox2_23
        '
        Me.TextBox2_23.Location = New System.Drawing.Point(279, 699)
        Me.TextBox2_23.Name = "TextBox2_23"
        Me.TextBox2_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_23.TabIndex = 455
        '
        'TextBox2_22
        '
        Me.TextBox2_22.Location = New System.Drawing.Point(279, 673)
        Me.TextBox2_22.Name = "TextBox2_22"
        Me.TextBox2_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_22.TabIndex = 454
        '
        'TextBox1_24
        '
        Me.TextBox1_24.Location = New System.Drawing.Point(140, 725)
        Me.TextBox1_24.Name = "TextBox1_24"
        Me.TextBox1_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_24.TabIndex = 453
        '
        'TextBox1_23
        '
        Me.TextBox1_23.Location = New System.Drawing.Point(140, 699)
        Me.TextBox1_23.Name = "TextBox1_23"
        Me.TextBox1_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_23.TabIndex = 452
        '
        'TextBox1_22
        '
        Me.TextBox1_22.Location = New System.Drawing.Point(140, 673)
        Me.TextBox1_22.Name = "TextBox1_22"
        Me.TextBox1_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_22.TabIndex = 451
        '
        'Month_Label_21
        '
        Me.Month_Label_21.Location = New System.Drawing.Point(19, 650)
        Me.Month_Label_21.Name = "Month_Label_21"
        Me.Month_Label_21.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_21.TabIndex = 450
        Me.Month_Label_21.Text = "Sort"
        Me.Month_Label_21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_20
        '
        Me.Month_Label_20.Location = New System.Drawing.Point(19, 624)
        Me.Month_Label_20.Name = "Month_Label_20"
        Me.Month_Label_20.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_20.TabIndex = 449
        Me.Month_Label_20.Text = "Sort"
        Me.Month_Label_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_19
        '
        Me.Month_Label_19.Location = New System.Drawing.Point(19, 598)
        Me.Month_Label_19.Name = "Month_Label_19"
        Me.Month_Label_19.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_19.TabIndex = 448
        Me.Month_Label_19.Text = "Sort"
        Me.Month_Label_19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_18
        '
        Me.Month_Label_18.Location = New System.Drawing.Point(19, 563)
        Me.Month_Label_18.Name = "Month_Label_18"
        Me.Month_Label_18.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_18.TabIndex = 447
        Me.Month_Label_18.Text = "Sort"
        Me.Month_Label_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_17
        '
        Me.Month_Label_17.Location = New System.Drawing.Point(19, 537)
        Me.Month_Label_17.Name = "Month_Label_17"
        Me.Month_Label_17.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_17.TabIndex = 446
        Me.Month_Label_17.Text = "Sort"
        Me.Month_Label_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_16
        '
        Me.Month_Label_16.Location = New System.Drawing.Point(19, 511)
        Me.Month_Label_16.Name = "Month_Label_16"
        Me.Month_Label_16.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_16.TabIndex = 445
        Me.Month_Label_16.Text = "Sort"
        Me.Month_Label_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_15
        '
        Me.Month_Label_15.Location = New System.Drawing.Point(19, 485)
        Me.Month_Label_15.Name = "Month_Label_15"
        Me.Month_Label_15.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_15.TabIndex = 444
        Me.Month_Label_15.Text = "Sort"
        Me.Month_Label_15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_14
        '
        Me.Month_Label_14.Location = New System.Drawing.Point(19, 459)
        Me.Month_Label_14.Name = "Month_Label_14"
        Me.Month_Label_14.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_14.TabIndex = 443
        Me.Month_Label_14.Text = "Sort"
        Me.Month_Label_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_13
        '
        Me.Month_Label_13.Location = New System.Drawing.Point(19, 433)
        Me.Month_Label_13.Name = "Month_Label_13"
        Me.Month_Label_13.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_13.TabIndex = 442
        Me.Month_Label_13.Text = "Sort"
        Me.Month_Label_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_12
        '
        Me.Month_Label_12.Location = New System.Drawing.Point(19, 397)
        Me.Month_Label_12.Name = "Month_Label_12"
        Me.Month_Label_12.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_12.TabIndex = 441
        Me.Month_Label_12.Text = "Sort"
        Me.Month_Label_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_11
        '
        Me.Month_Label_11.Location = New System.Drawing.Point(19, 371)
        Me.Month_Label_11.Name = "Month_Label_11"
        Me.Month_Label_11.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_11.TabIndex = 440
        Me.Month_Label_11.Text = "Sort"
        Me.Month_Label_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_10
        '
        Me.Month_Label_10.Location = New System.Drawing.Point(19, 344)
        Me.Month_Label_10.Name = "Month_Label_10"
        Me.Month_Label_10.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_10.TabIndex = 439
        Me.Month_Label_10.Text = "Sort"
        Me.Month_Label_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_09
        '
        Me.Month_Label_09.Location = New System.Drawing.Point(19, 318)
        Me.Month_Label_09.Name = "Month_Label_09"
        Me.Month_Label_09.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_09.TabIndex = 438
        Me.Month_Label_09.Text = "Sort"
        Me.Month_Label_09.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_08
        '
        Me.Month_Label_08.Location = New System.Drawing.Point(19, 292)
        Me.Month_Label_08.Name = "Month_Label_08"
        Me.Month_Label_08.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_08.TabIndex = 437
        Me.Month_Label_08.Text = "Sort"
        Me.Month_Label_08.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_07
        '
        Me.Month_Label_07.Location = New System.Drawing.Point(19, 266)
        Me.Month_Label_07.Name = "Month_Label_07"
        Me.Month_Label_07.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_07.TabIndex = 436
        Me.Month_Label_07.Text = "Sort"
        Me.Month_Label_07.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_06
        '
        Me.Month_Label_06.Location = New System.Drawing.Point(19, 226)
        Me.Month_Label_06.Name = "Month_Label_06"
        Me.Month_Label_06.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_06.TabIndex = 435
        Me.Month_Label_06.Text = "Sort"
        Me.Month_Label_06.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_05
        '
        Me.Month_Label_05.Location = New System.Drawing.Point(19, 200)
        Me.Month_Label_05.Name = "Month_Label_05"
        Me.Month_Label_05.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_05.TabIndex = 434
        Me.Month_Label_05.Text = "Sort"
        Me.Month_Label_05.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_04
        '
        Me.Month_Label_04.Location = New System.Drawing.Point(19, 174)
        Me.Month_Label_04.Name = "Month_Label_04"
        Me.Month_Label_04.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_04.TabIndex = 433
        Me.Month_Label_04.Text = "Sort"
        Me.Month_Label_04.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_03
        '
        Me.Month_Label_03.Location = New System.Drawing.Point(19, 148)
        Me.Month_Label_03.Name = "Month_Label_03"
        Me.Month_Label_03.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_03.TabIndex = 432
        Me.Month_Label_03.Text = "Sort"
        Me.Month_Label_03.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_02
        '
        Me.Month_Label_02.Location = New System.Drawing.Point(19, 122)
        Me.Month_Label_02.Name = "Month_Label_02"
        Me.Month_Label_02.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_02.TabIndex = 431
        Me.Month_Label_02.Text = "Sort"
        Me.Month_Label_02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Month_Label_01
        '
        Me.Month_Label_01.Location = New System.Drawing.Point(19, 96)
        Me.Month_Label_01.Name = "Month_Label_01"
        Me.Month_Label_01.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_01.TabIndex = 430
        Me.Month_Label_01.Text = "Sort"
        Me.Month_Label_01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SortLabel_21
        '
        Me.SortLabel_21.AutoSize = True
        Me.SortLabel_21.Location = New System.Drawing.Point(557, 650)
        Me.SortLabel_21.Name = "SortLabel_21"
        Me.SortLabel_21.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_21.TabIndex = 429
        Me.SortLabel_21.Text = "Sort"
        '
        'SortLabel_20
        '
        Me.SortLabel_20.AutoSize = True
        Me.SortLabel_20.Location = New System.Drawing.Point(557, 624)
        Me.SortLabel_20.Name = "SortLabel_20"
        Me.SortLabel_20.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_20.TabIndex = 428
        Me.SortLabel_20.Text = "Sort"
        '
        'SortLabel_19
        '
        Me.SortLabel_19.AutoSize = True
        Me.SortLabel_19.Location = New System.Drawing.Point(557, 598)
        Me.SortLabel_19.Name = "SortLabel_19"
        Me.SortLabel_19.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_19.TabIndex = 427
        Me.SortLabel_19.Text = "Sort"
        '
        'TextBox3_21
        '
        Me.TextBox3_21.Location = New System.Drawing.Point(418, 647)
        Me.TextBox3_21.Name = "TextBox3_21"
        Me.TextBox3_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_21.TabIndex = 426
        '
        'TextBox3_20
        '
        Me.TextBox3_20.Location = New System.Drawing.Point(418, 621)
        Me.TextBox3_20.Name = "TextBox3_20"
        Me.TextBox3_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_20.TabIndex = 425
        '
        'TextBox3_19
        '
        Me.TextBox3_19.Location = New System.Drawing.Point(418, 595)
        Me.TextBox3_19.Name = "TextBox3_19"
        Me.TextBox3_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_19.TabIndex = 424
        '
        'TextBox2_21
        '
        Me.TextBox2_21.Location = New System.Drawing.Point(279, 647)
        Me.TextBox2_21.Name = "TextBox2_21"
        Me.TextBox2_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_21.TabIndex = 423
        '
        'TextBox2_20
        '
        Me.TextBox2_20.Location = New System.Drawing.Point(279, 621)
        Me.TextBox2_20.Name = "TextBox2_20"
        Me.TextBox2_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_20.TabIndex = 422
        '
        'TextBox2_19
        '
        Me.TextBox2_19.Location = New System.Drawing.Point(279, 595)
        Me.TextBox2_19.Name = "TextBox2_19"
        Me.TextBox2_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_19.TabIndex = 421
        '
        'TextBox1_21
        '
        Me.TextBox1_21.Location = New System.Drawing.Point(140, 647)
        Me.TextBox1_21.Name = "TextBox1_21"
        Me.TextBox1_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_21.TabIndex = 420
        '
        'TextBox1_20
        '
        Me.TextBox1_20.Location = New System.Drawing.Point(140, 621)
        Me.TextBox1_20.Name = "TextBox1_20"
        Me.TextBox1_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_20.TabIndex = 419
        '
        'TextBox1_19
        '
        Me.TextBox1_19.Location = New System.Drawing.Point(140, 595)
        Me.TextBox1_19.Name = "TextBox1_19"
        Me.TextBox1_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_19.TabIndex = 418
        '
        'SortLabel_18
        '
        Me.SortLabel_18.AutoSize = True
        Me.SortLabel_18.Location = New System.Drawing.Point(557, 563)
        Me.SortLabel_18.Name = "SortLabel_18"
        Me.SortLabel_18.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_18.TabIndex = 417
        Me.SortLabel_18.Text = "Sort"
        '
        'SortLabel_17
        '
        Me.SortLabel_17.AutoSize = True
        Me.SortLabel_17.Location = New System.Drawing.Point(557, 537)
        Me.SortLabel_17.Name = "SortLabel_17"
        Me.SortLabel_17.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_17.TabIndex = 416
        Me.SortLabel_17.Text = "Sort"
        '
        'SortLabel_16
        '
        Me.SortLabel_16.AutoSize = True
        Me.SortLabel_16.Location = New System.Drawing.Point(557, 511)
        Me.SortLabel_16.Name = "SortLabel_16"
        Me.SortLabel_16.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_16.TabIndex = 415
        Me.SortLabel_16.Text = "Sort"
        '
        'TextBox3_18
        '
        Me.TextBox3_18.Location = New System.Drawing.Point(418, 560)
        Me.TextBox3_18.Name = "TextBox3_18"
        Me.TextBox3_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_18.TabIndex = 414
        '
        'TextBox3_17
        '
        Me.TextBox3_17.Location = New System.Drawing.Point(418, 534)
        Me.TextBox3_17.Name = "TextBox3_17"
        Me.TextBox3_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_17.TabIndex = 413
        '
        'TextBox3_16
        '
        Me.TextBox3_16.Location = New System.Drawing.Point(418, 508)
        Me.TextBox3_16.Name = "TextBox3_16"
        Me.TextBox3_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_16.TabIndex = 412
        '
        'TextBox2_18
        '
        Me.TextBox2_18.Location = New System.Drawing.Point(279, 560)
        Me.TextBox2_18.Name = "TextBox2_18"
        Me.TextBox2_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_18.TabIndex = 411
        '
        'TextBox2_17
        '
        Me.TextBox2_17.Location = New System.Drawing.Point(279, 534)
        Me.TextBox2_17.Name = "TextBox2_17"
        Me.TextBox2_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_17.TabIndex = 410
        '
        'TextBox2_16
        '
        Me.TextBox2_16.Location = New System.Drawing.Point(279, 508)
        Me.TextBox2_16.Name = "TextBox2_16"
        Me.TextBox2_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_16.TabIndex = 409
        '
        'TextBox1_18
        '
        Me.TextBox1_18.Location = New System.Drawing.Point(140, 560)
        Me.TextBox1_18.Name = "TextBox1_18"
        Me.TextBox1_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_18.TabIndex = 408
        '
        'TextBox1_17
        '
        Me.TextBox1_17.Location = New System.Drawing.Point(140, 534)
        Me.TextBox1_17.Name = "TextBox1_17"
        Me.TextBox1_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_17.TabIndex = 407
        '
        'TextBox1_16
        '
        Me.TextBox1_16.Location = New System.Drawing.Point(140, 508)
        Me.TextBox1_16.Name = "TextBox1_16"
        Me.TextBox1_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_16.TabIndex = 406
        '
        'SortLabel_15
        '
        Me.SortLabel_15.AutoSize = True
        Me.SortLabel_15.Location = New System.Drawing.Point(557, 485)
        Me.SortLabel_15.Name = "SortLabel_15"
        Me.SortLabel_15.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_15.TabIndex = 405
        Me.SortLabel_15.Text = "Sort"
        '
        'SortLabel_14
        '
        Me.SortLabel_14.AutoSize = True
        Me.SortLabel_14.Location = New System.Drawing.Point(557, 459)
        Me.SortLabel_14.Name = "SortLabel_14"
        Me.SortLabel_14.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_14.TabIndex = 404
        Me.SortLabel_14.Text = "Sort"
        '
        'SortLabel_13
        '
        Me.SortLabel_13.AutoSize = True
        Me.SortLabel_13.Location = New System.Drawing.Point(557, 433)
        Me.SortLabel_13.Name = "SortLabel_13"
        Me.SortLabel_13.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_13.TabIndex = 403
        Me.SortLabel_13.Text = "Sort"
        '
        'TextBox3_15
        '
        Me.TextBox3_15.Location = New System.Drawing.Point(418, 482)
        Me.TextBox3_15.Name = "TextBox3_15"
        Me.TextBox3_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_15.TabIndex = 402
        '
        'TextBox3_14
        '
        Me.TextBox3_14.Location = New System.Drawing.Point(418, 456)
        Me.TextBox3_14.Name = "TextBox3_14"
        Me.TextBox3_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_14.TabIndex = 401
        '
        'TextBox3_13
        '
        Me.TextBox3_13.Location = New System.Drawing.Point(418, 430)
        Me.TextBox3_13.Name = "TextBox3_13"
        Me.TextBox3_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_13.TabIndex = 400
        '
        'TextBox2_15
        '
        Me.TextBox2_15.Location = New System.Drawing.Point(279, 482)
        Me.TextBox2_15.Name = "TextBox2_15"
        Me.TextBox2_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_15.TabIndex = 399
        '
        'TextBox2_14
        '
        Me.TextBox2_14.Location = New System.Drawing.Point(279, 456)
        Me.TextBox2_14.Name = "TextBox2_14"
        Me.TextBox2_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_14.TabIndex = 398
        '
        'TextBox2_13
        '
        Me.TextBox2_13.Location = New System.Drawing.Point(279, 430)
        Me.TextBox2_13.Name = "TextBox2_13"
        Me.TextBox2_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_13.TabIndex = 397
        '
        'TextBox1_15
        '
        Me.TextBox1_15.Location = New System.Drawing.Point(140, 482)
        Me.TextBox1_15.Name = "TextBox1_15"
        Me.TextBox1_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_15.TabIndex = 396
        '
        'TextBox1_14
        '
        Me.TextBox1_14.Location = New System.Drawing.Point(140, 456)
        Me.TextBox1_14.Name = "TextBox1_14"
        Me.TextBox1_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_14.TabIndex = 395
        '
        'TextBox1_13
        '
        Me.TextBox1_13.Location = New System.Drawing.Point(140, 430)
        Me.TextBox1_13.Name = "TextBox1_13"
        Me.TextBox1_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_13.TabIndex = 394
        '
        'SortLabel_12
        '
        Me.SortLabel_12.AutoSize = True
        Me.SortLabel_12.Location = New System.Drawing.Point(557, 397)
        Me.SortLabel_12.Name = "SortLabel_12"
        Me.SortLabel_12.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_12.TabIndex = 393
        Me.SortLabel_12.Text = "Sort"
        '
        'SortLabel_11
        '
        Me.SortLabel_11.AutoSize = True
        Me.SortLabel_11.Location = New System.Drawing.Point(557, 371)
        Me.SortLabel_11.Name = "SortLabel_11"
        Me.SortLabel_11.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_11.TabIndex = 392
        Me.SortLabel_11.Text = "Sort"
        '
        'SortLabel_10
        '
        Me.SortLabel_10.AutoSize = True
        Me.SortLabel_10.Location = New System.Drawing.Point(557, 345)
        Me.SortLabel_10.Name = "SortLabel_10"
        Me.SortLabel_10.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_10.TabIndex = 391
        Me.SortLabel_10.Text = "Sort"
        '
        'SortLabel_9
        '
        Me.SortLabel_9.AutoSize = True
        Me.SortLabel_9.Location = New System.Drawing.Point(557, 318)
        Me.SortLabel_9.Name = "SortLabel_9"
        Me.SortLabel_9.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_9.TabIndex = 390
        Me.SortLabel_9.Text = "Sort"
        '
        'SortLabel_8
        '
        Me.SortLabel_8.AutoSize = True
        Me.SortLabel_8.Location = New System.Drawing.Point(557, 292)
        Me.SortLabel_8.Name = "SortLabel_8"
        Me.SortLabel_8.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_8.TabIndex = 389
        Me.SortLabel_8.Text = "Sort"
        '
        'SortLabel_7
        '
        Me.SortLabel_7.AutoSize = True
        Me.SortLabel_7.Location = New System.Drawing.Point(557, 266)
        Me.SortLabel_7.Name = "SortLabel_7"
        Me.SortLabel_7.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_7.TabIndex = 388
        Me.SortLabel_7.Text = "Sort"
        '
        'SortLabel_6
        '
        Me.SortLabel_6.AutoSize = True
        Me.SortLabel_6.Location = New System.Drawing.Point(557, 226)
        Me.SortLabel_6.Name = "SortLabel_6"
        Me.SortLabel_6.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_6.TabIndex = 387
        Me.SortLabel_6.Text = "Sort"
        '
        'SortLabel_5
        '
        Me.SortLabel_5.AutoSize = True
        Me.SortLabel_5.Location = New System.Drawing.Point(557, 200)
        Me.SortLabel_5.Name = "SortLabel_5"
        Me.SortLabel_5.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_5.TabIndex = 386
        Me.SortLabel_5.Text = "Sort"
        '
        'SortLabel_4
        '
        Me.SortLabel_4.AutoSize = True
        Me.SortLabel_4.Location = New System.Drawing.Point(557, 174)
        Me.SortLabel_4.Name = "SortLabel_4"
        Me.SortLabel_4.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_4.TabIndex = 385
        Me.SortLabel_4.Text = "Sort"
        '
        'SortLabel_3
        '
        Me.SortLabel_3.AutoSize = True
        Me.SortLabel_3.Location = New System.Drawing.Point(557, 148)
        Me.SortLabel_3.Name = "SortLabel_3"
        Me.SortLabel_3.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_3.TabIndex = 384
        Me.SortLabel_3.Text = "Sort"
        '
        'SortLabel_2
        '
        Me.SortLabel_2.AutoSize = True
        Me.SortLabel_2.Location = New System.Drawing.Point(557, 122)
        Me.SortLabel_2.Name = "SortLabel_2"
        Me.SortLabel_2.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_2.TabIndex = 383
        Me.SortLabel_2.Text = "Sort"
        '
        'SortLabel_1
        '
        Me.SortLabel_1.AutoSize = True
        Me.SortLabel_1.Location = New System.Drawing.Point(557, 96)
        Me.SortLabel_1.Name = "SortLabel_1"
        Me.SortLabel_1.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_1.TabIndex = 382
        Me.SortLabel_1.Text = "Sort"
        '
        'TextBox3_12
        '
        Me.TextBox3_12.Location = New System.Drawing.Point(418, 394)
        Me.TextBox3_12.Name = "TextBox3_12"
        Me.TextBox3_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_12.TabIndex = 381
        '
        'TextBox3_11
        '
        Me.TextBox3_11.Location = New System.Drawing.Point(418, 368)
        Me.TextBox3_11.Name = "TextBox3_11"
        Me.TextBox3_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_11.TabIndex = 380
        '
        'TextBox3_10
        '
        Me.TextBox3_10.Location = New System.Drawing.Point(418, 342)
        Me.TextBox3_10.Name = "TextBox3_10"
        Me.TextBox3_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_10.TabIndex = 379
        '
        'TextBox2_12
        '
        Me.TextBox2_12.Location = New System.Drawing.Point(279, 394)
        Me.TextBox2_12.Name = "TextBox2_12"
        Me.TextBox2_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_12.TabIndex = 378
        '
        'TextBox2_11
        '
        Me.TextBox2_11.Location = New System.Drawing.Point(279, 368)
        Me.TextBox2_11.Name = "TextBox2_11"
        Me.TextBox2_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_11.TabIndex = 377
        '
        'TextBox2_10
        '
        Me.TextBox2_10.Location = New System.Drawing.Point(279, 342)
        Me.TextBox2_10.Name = "TextBox2_10"
        Me.TextBox2_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_10.TabIndex = 376
        '
        'TextBox1_12
        '
        Me.TextBox1_12.Location = New System.Drawing.Point(140, 394)
        Me.TextBox1_12.Name = "TextBox1_12"
        Me.TextBox1_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_12.TabIndex = 375
        '
        'TextBox1_11
        '
        Me.TextBox1_11.Location = New System.Drawing.Point(140, 368)
        Me.TextBox1_11.Name = "TextBox1_11"
        Me.TextBox1_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_11.TabIndex = 374
        '
        'TextBox1_10
        '
        Me.TextBox1_10.Location = New System.Drawing.Point(140, 342)
        Me.TextBox1_10.Name = "TextBox1_10"
        Me.TextBox1_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_10.TabIndex = 373
        '
        'TextBox3_9
        '
        Me.TextBox3_9.Location = New System.Drawing.Point(418, 315)
        Me.TextBox3_9.Name = "TextBox3_9"
        Me.TextBox3_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_9.TabIndex = 372
        '
        'TextBox3_8
        '
        Me.TextBox3_8.Location = New System.Drawing.Point(418, 289)
        Me.TextBox3_8.Name = "TextBox3_8"
        Me.TextBox3_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_8.TabIndex = 371
        '
        'TextBox3_7
        '
        Me.TextBox3_7.Location = New System.Drawing.Point(418, 263)
        Me.TextBox3_7.Name = "TextBox3_7"
        Me.TextBox3_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_7.TabIndex = 370
        '
        'TextBox2_9
        '
        Me.TextBox2_9.Location = New System.Drawing.Point(279, 315)
        Me.TextBox2_9.Name = "TextBox2_9"
        Me.TextBox2_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_9.TabIndex = 369
        '
        'TextBox2_8
        '
        Me.TextBox2_8.Location = New System.Drawing.Point(279, 289)
        Me.TextBox2_8.Name = "TextBox2_8"
        Me.TextBox2_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_8.TabIndex = 368
        '
        'TextBox2_7
        '
        Me.TextBox2_7.Location = New System.Drawing.Point(279, 263)
        Me.TextBox2_7.Name = "TextBox2_7"
        Me.TextBox2_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_7.TabIndex = 367
        '
        'TextBox1_9
        '
        Me.TextBox1_9.Location = New System.Drawing.Point(140, 315)
        Me.TextBox1_9.Name = "TextBox1_9"
        Me.TextBox1_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_9.TabIndex = 366
        '
        'TextBox1_8
        '
        Me.TextBox1_8.Location = New System.Drawing.Point(140, 289)
        Me.TextBox1_8.Name = "TextBox1_8"
        Me.TextBox1_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_8.TabIndex = 365
        '
        'TextBox1_7
        '
        Me.TextBox1_7.Location = New System.Drawing.Point(140, 263)
        Me.TextBox1_7.Name = "TextBox1_7"
        Me.TextBox1_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_7.TabIndex = 364
        '
        'TextBox3_6
        '
        Me.TextBox3_6.Location = New System.Drawing.Point(418, 223)
        Me.TextBox3_6.Name = "TextBox3_6"
        Me.TextBox3_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_6.TabIndex = 363
        '
        'TextBox3_5
        '
        Me.TextBox3_5.Location = New System.Drawing.Point(418, 197)
        Me.TextBox3_5.Name = "TextBox3_5"
        Me.TextBox3_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_5.TabIndex = 362
        '
        'TextBox3_4
        '
        Me.TextBox3_4.Location = New System.Drawing.Point(418, 171)
        Me.TextBox3_4.Name = "TextBox3_4"
        Me.TextBox3_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_4.TabIndex = 361
        '
        'TextBox2_6
        '
        Me.TextBox2_6.Location = New System.Drawing.Point(279, 223)
        Me.TextBox2_6.Name = "TextBox2_6"
        Me.TextBox2_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_6.TabIndex = 360
        '
        'TextBox2_5
        '
        Me.TextBox2_5.Location = New System.Drawing.Point(279, 197)
        Me.TextBox2_5.Name = "TextBox2_5"
        Me.TextBox2_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_5.TabIndex = 359
        '
        'TextBox2_4
        '
        Me.TextBox2_4.Location = New System.Drawing.Point(279, 171)
        Me.TextBox2_4.Name = "TextBox2_4"
        Me.TextBox2_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_4.TabIndex = 358
        '
        'TextBox1_6
        '
        Me.TextBox1_6.Location = New System.Drawing.Point(140, 223)
        Me.TextBox1_6.Name = "TextBox1_6"
        Me.TextBox1_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_6.TabIndex = 357
        '
        'TextBox1_5
        '
        Me.TextBox1_5.Location = New System.Drawing.Point(140, 197)
        Me.TextBox1_5.Name = "TextBox1_5"
        Me.TextBox1_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_5.TabIndex = 356
        '
        'TextBox1_4
        '
        Me.TextBox1_4.Location = New System.Drawing.Point(140, 171)
        Me.TextBox1_4.Name = "TextBox1_4"
        Me.TextBox1_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_4.TabIndex = 355
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(415, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 354
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(276, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 353
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(137, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 352
        Me.Label1.Text = "Label1"
        '
        'TextBox3_3
        '
        Me.TextBox3_3.Location = New System.Drawing.Point(418, 145)
        Me.TextBox3_3.Name = "TextBox3_3"
        Me.TextBox3_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_3.TabIndex = 351
        '
        'TextBox3_2
        '
        Me.TextBox3_2.Location = New System.Drawing.Point(418, 119)
        Me.TextBox3_2.Name = "TextBox3_2"
        Me.TextBox3_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_2.TabIndex = 350
        '
        'TextBox3_1
        '
        Me.TextBox3_1.Location = New System.Drawing.Point(418, 93)
        Me.TextBox3_1.Name = "TextBox3_1"
        Me.TextBox3_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_1.TabIndex = 349
        '
        'TextBox2_3
        '
        Me.TextBox2_3.Location = New System.Drawing.Point(279, 145)
        Me.TextBox2_3.Name = "TextBox2_3"
        Me.TextBox2_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_3.TabIndex = 348
        '
        'TextBox2_2
        '
        Me.TextBox2_2.Location = New System.Drawing.Point(279, 119)
        Me.TextBox2_2.Name = "TextBox2_2"
        Me.TextBox2_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_2.TabIndex = 347
        '
        'TextBox2_1
        '
        Me.TextBox2_1.Location = New System.Drawing.Point(279, 93)
        Me.TextBox2_1.Name = "TextBox2_1"
        Me.TextBox2_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_1.TabIndex = 346
        '
        'TextBox1_3
        '
        Me.TextBox1_3.Location = New System.Drawing.Point(140, 145)
        Me.TextBox1_3.Name = "TextBox1_3"
        Me.TextBox1_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_3.TabIndex = 345
        '
        'TextBox1_2
        '
        Me.TextBox1_2.Location = New System.Drawing.Point(140, 119)
        Me.TextBox1_2.Name = "TextBox1_2"
        Me.TextBox1_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_2.TabIndex = 344
        '
        'TextBox1_1
        '
        Me.TextBox1_1.Location = New System.Drawing.Point(140, 93)
        Me.TextBox1_1.Name = "TextBox1_1"
        Me.TextBox1_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_1.TabIndex = 343
        '
        'ComboBox_climate_sensitivity
        '
        Me.ComboBox_climate_sensitivity.FormattingEnabled = True
        Me.ComboBox_climate_sensitivity.Location = New System.Drawing.Point(604, 345)
        Me.ComboBox_climate_sensitivity.Name = "ComboBox_climate_sensitivity"
        Me.ComboBox_climate_sensitivity.Size = New System.Drawing.Size(280, 21)
        Me.ComboBox_climate_sensitivity.TabIndex = 497
        '
        'ComboBox_climate_totalmonth
        '
        Me.ComboBox_climate_totalmonth.FormattingEnabled = True
        Me.ComboBox_climate_totalmonth.Location = New System.Drawing.Point(604, 372)
        Me.ComboBox_climate_totalmonth.Name = "ComboBox_climate_totalmonth"
        Me.ComboBox_climate_totalmonth.Size = New System.Drawing.Size(280, 21)
        Me.ComboBox_climate_totalmonth.TabIndex = 498
        '
        'ComboBox_Fasade
        '
        Me.ComboBox_Fasade.FormattingEnabled = True
        Me.ComboBox_Fasade.Location = New System.Drawing.Point(604, 401)
        Me.ComboBox_Fasade.Name = "ComboBox_Fasade"
        Me.ComboBox_Fasade.Size = New System.Drawing.Size(280, 21)
        Me.ComboBox_Fasade.TabIndex = 499
        '
        'ComboBox_BuildingPart
        '
        Me.ComboBox_BuildingPart.FormattingEnabled = True
        Me.ComboBox_BuildingPart.Location = New System.Drawing.Point(604, 428)
        Me.ComboBox_BuildingPart.Name = "ComboBox_BuildingPart"
        Me.ComboBox_BuildingPart.Size = New System.Drawing.Size(280, 21)
        Me.ComboBox_BuildingPart.TabIndex = 500
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(604, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(127, 40)
        Me.Button2.TabIndex = 501
        Me.Button2.Text = "Exportera data till MS.EXCEL"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(760, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(127, 40)
        Me.Button3.TabIndex = 502
        Me.Button3.Text = "Avbryt"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBox0_25
        '
        Me.TextBox0_25.Location = New System.Drawing.Point(34, 754)
        Me.TextBox0_25.Name = "TextBox0_25"
        Me.TextBox0_25.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_25.TabIndex = 508
        '
        'SortLabel_25
        '
        Me.SortLabel_25.AutoSize = True
        Me.SortLabel_25.Location = New System.Drawing.Point(557, 754)
        Me.SortLabel_25.Name = "SortLabel_25"
        Me.SortLabel_25.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_25.TabIndex = 507
        Me.SortLabel_25.Text = "Sort"
        '
        'Month_Label_25
        '
        Me.Month_Label_25.Location = New System.Drawing.Point(19, 754)
        Me.Month_Label_25.Name = "Month_Label_25"
        Me.Month_Label_25.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_25.TabIndex = 506
        Me.Month_Label_25.Text = "Sort"
        Me.Month_Label_25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox3_25
        '
        Me.TextBox3_25.Location = New System.Drawing.Point(418, 751)
        Me.TextBox3_25.Name = "TextBox3_25"
        Me.TextBox3_25.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_25.TabIndex = 505
        '
        'TextBox2_25
        '
        Me.TextBox2_25.Location = New System.Drawing.Point(279, 751)
        Me.TextBox2_25.Name = "TextBox2_25"
        Me.TextBox2_25.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_25.TabIndex = 504
        '
        'TextBox1_25
        '
        Me.TextBox1_25.Location = New System.Drawing.Point(140, 751)
        Me.TextBox1_25.Name = "TextBox1_25"
        Me.TextBox1_25.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_25.TabIndex = 503
        '
        'LimiterLabel_Label
        '
        Me.LimiterLabel_Label.AutoSize = True
        Me.LimiterLabel_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimiterLabel_Label.Location = New System.Drawing.Point(142, 47)
        Me.LimiterLabel_Label.Name = "LimiterLabel_Label"
        Me.LimiterLabel_Label.Size = New System.Drawing.Size(14, 20)
        Me.LimiterLabel_Label.TabIndex = 509
        Me.LimiterLabel_Label.Text = "-"
        Me.LimiterLabel_Label.Visible = False
        '
        'FuktCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(935, 817)
        Me.Controls.Add(Me.LimiterLabel_Label)
        Me.Controls.Add(Me.TextBox0_25)
        Me.Controls.Add(Me.SortLabel_25)
        Me.Controls.Add(Me.Month_Label_25)
        Me.Controls.Add(Me.TextBox3_25)
        Me.Controls.Add(Me.TextBox2_25)
        Me.Controls.Add(Me.TextBox1_25)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Buizy_Panel)
        Me.Controls.Add(Me.ComboBox_BuildingPart)
        Me.Controls.Add(Me.ComboBox_Fasade)
        Me.Controls.Add(Me.ComboBox_climate_totalmonth)
        Me.Controls.Add(Me.ComboBox_climate_sensitivity)
        Me.Controls.Add(Me.CheckBox_Rapport)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Parameter_ComboBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Parameter_Label)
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
        Me.Name = "FuktCheck"
        Me.Text = "Delresultat"
        Me.Buizy_Panel.ResumeLayout(False)
        Me.Buizy_Panel.PerformLayout()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
