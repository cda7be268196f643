Partial Class Check_Form_2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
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
        Me.Parameter_Label = New System.Windows.Forms.Label()
        Me.Parameter_ComboBox = New System.Windows.Forms.ListBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox_Rapport = New System.Windows.Forms.CheckBox()
        Me.PictureBox_Auction = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Buizy_Panel = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TextBox0_25 = New System.Windows.Forms.TextBox()
        Me.SortLabel_25 = New System.Windows.Forms.Label()
        Me.Month_Label_25 = New System.Windows.Forms.Label()
        Me.TextBox3_25 = New System.Windows.Forms.TextBox()
        Me.TextBox2_25 = New System.Windows.Forms.TextBox()
        Me.TextBox1_25 = New System.Windows.Forms.TextBox()
        Me.SelectYear_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SelectYear_Label = New System.Windows.Forms.Label()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buizy_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox0_24
        '
        Me.TextBox0_24.Location = New System.Drawing.Point(45, 719)
        Me.TextBox0_24.Name = "TextBox0_24"
        Me.TextBox0_24.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_24.TabIndex = 332
        '
        'TextBox0_23
        '
        Me.TextBox0_23.Location = New System.Drawing.Point(45, 693)
        Me.TextBox0_23.Name = "TextBox0_23"
        Me.TextBox0_23.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_23.TabIndex = 331
        '
        'TextBox0_22
        '
        Me.TextBox0_22.Location = New System.Drawing.Point(45, 667)
        Me.TextBox0_22.Name = "TextBox0_22"
        Me.TextBox0_22.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_22.TabIndex = 330
        '
        'TextBox0_21
        '
        Me.TextBox0_21.Location = New System.Drawing.Point(45, 641)
        Me.TextBox0_21.Name = "TextBox0_21"
        Me.TextBox0_21.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_21.TabIndex = 329
        '
        'TextBox0_20
        '
        Me.TextBox0_20.Location = New System.Drawing.Point(45, 615)
        Me.TextBox0_20.Name = "TextBox0_20"
        Me.TextBox0_20.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_20.TabIndex = 328
        '
        'TextBox0_19
        '
        Me.TextBox0_19.Location = New System.Drawing.Point(45, 589)
        Me.TextBox0_19.Name = "TextBox0_19"
        Me.TextBox0_19.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_19.TabIndex = 327
        '
        'TextBox0_18
        '
        Me.TextBox0_18.Location = New System.Drawing.Point(45, 554)
        Me.TextBox0_18.Name = "TextBox0_18"
        Me.TextBox0_18.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_18.TabIndex = 326
        '
        'TextBox0_17
        '
        Me.TextBox0_17.Location = New System.Drawing.Point(45, 528)
        Me.TextBox0_17.Name = "TextBox0_17"
        Me.TextBox0_17.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_17.TabIndex = 325
        '
        'TextBox0_16
        '
        Me.TextBox0_16.Location = New System.Drawing.Point(45, 502)
        Me.TextBox0_16.Name = "TextBox0_16"
        Me.TextBox0_16.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_16.TabIndex = 324
        '
        'TextBox0_15
        '
        Me.TextBox0_15.Location = New System.Drawing.Point(45, 476)
        Me.TextBox0_15.Name = "TextBox0_15"
        Me.TextBox0_15.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_15.TabIndex = 323
        '
        'TextBox0_14
        '
        Me.TextBox0_14.Location = New System.Drawing.Point(45, 450)
        Me.TextBox0_14.Name = "TextBox0_14"
        Me.TextBox0_14.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_14.TabIndex = 322
        '
        'TextBox0_13
        '
        Me.TextBox0_13.Location = New System.Drawing.Point(45, 424)
        Me.TextBox0_13.Name = "TextBox0_13"
        Me.TextBox0_13.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_13.TabIndex = 321
        '
        'TextBox0_12
        '
        Me.TextBox0_12.Location = New System.Drawing.Point(45, 388)
        Me.TextBox0_12.Name = "TextBox0_12"
        Me.TextBox0_12.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_12.TabIndex = 320
        '
        'TextBox0_11
        '
        Me.TextBox0_11.Location = New System.Drawing.Point(45, 362)
        Me.TextBox0_11.Name = "TextBox0_11"
        Me.TextBox0_11.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_11.TabIndex = 319
        '
        'TextBox0_10
        '
        Me.TextBox0_10.Location = New System.Drawing.Point(45, 336)
        Me.TextBox0_10.Name = "TextBox0_10"
        Me.TextBox0_10.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_10.TabIndex = 318
        '
        'TextBox0_9
        '
        Me.TextBox0_9.Location = New System.Drawing.Point(45, 310)
        Me.TextBox0_9.Name = "TextBox0_9"
        Me.TextBox0_9.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_9.TabIndex = 317
        '
        'TextBox0_8
        '
        Me.TextBox0_8.Location = New System.Drawing.Point(45, 284)
        Me.TextBox0_8.Name = "TextBox0_8"
        Me.TextBox0_8.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_8.TabIndex = 316
        '
        'TextBox0_7
        '
        Me.TextBox0_7.Location = New System.Drawing.Point(45, 258)
        Me.TextBox0_7.Name = "TextBox0_7"
        Me.TextBox0_7.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_7.TabIndex = 315
        '
        'TextBox0_6
        '
        Me.TextBox0_6.Location = New System.Drawing.Point(45, 214)
        Me.TextBox0_6.Name = "TextBox0_6"
        Me.TextBox0_6.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_6.TabIndex = 314
        '
        'TextBox0_5
        '
        Me.TextBox0_5.Location = New System.Drawing.Point(45, 188)
        Me.TextBox0_5.Name = "TextBox0_5"
        Me.TextBox0_5.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_5.TabIndex = 313
        '
        'TextBox0_4
        '
        Me.TextBox0_4.Location = New System.Drawing.Point(45, 162)
        Me.TextBox0_4.Name = "TextBox0_4"
        Me.TextBox0_4.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_4.TabIndex = 312
        '
        'TextBox0_3
        '
        Me.TextBox0_3.Location = New System.Drawing.Point(45, 136)
        Me.TextBox0_3.Name = "TextBox0_3"
        Me.TextBox0_3.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_3.TabIndex = 311
        '
        'TextBox0_2
        '
        Me.TextBox0_2.Location = New System.Drawing.Point(45, 110)
        Me.TextBox0_2.Name = "TextBox0_2"
        Me.TextBox0_2.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_2.TabIndex = 310
        '
        'TextBox0_1
        '
        Me.TextBox0_1.Location = New System.Drawing.Point(45, 84)
        Me.TextBox0_1.Name = "TextBox0_1"
        Me.TextBox0_1.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_1.TabIndex = 309
        '
        'SortLabel_24
        '
        Me.SortLabel_24.AutoSize = True
        Me.SortLabel_24.Location = New System.Drawing.Point(568, 719)
        Me.SortLabel_24.Name = "SortLabel_24"
        Me.SortLabel_24.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_24.TabIndex = 308
        Me.SortLabel_24.Text = "Sort"
        '
        'Month_Label_24
        '
        Me.Month_Label_24.Location = New System.Drawing.Point(30, 719)
        Me.Month_Label_24.Name = "Month_Label_24"
        Me.Month_Label_24.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_24.TabIndex = 307
        Me.Month_Label_24.Text = "Sort"
        Me.Month_Label_24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_23
        '
        Me.Month_Label_23.Location = New System.Drawing.Point(30, 693)
        Me.Month_Label_23.Name = "Month_Label_23"
        Me.Month_Label_23.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_23.TabIndex = 306
        Me.Month_Label_23.Text = "Sort"
        Me.Month_Label_23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_22
        '
        Me.Month_Label_22.Location = New System.Drawing.Point(30, 667)
        Me.Month_Label_22.Name = "Month_Label_22"
        Me.Month_Label_22.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_22.TabIndex = 305
        Me.Month_Label_22.Text = "Sort"
        Me.Month_Label_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SortLabel_23
        '
        Me.SortLabel_23.AutoSize = True
        Me.SortLabel_23.Location = New System.Drawing.Point(568, 693)
        Me.SortLabel_23.Name = "SortLabel_23"
        Me.SortLabel_23.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_23.TabIndex = 304
        Me.SortLabel_23.Text = "Sort"
        '
        'SortLabel_22
        '
        Me.SortLabel_22.AutoSize = True
        Me.SortLabel_22.Location = New System.Drawing.Point(568, 667)
        Me.SortLabel_22.Name = "SortLabel_22"
        Me.SortLabel_22.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_22.TabIndex = 303
        Me.SortLabel_22.Text = "Sort"
        '
        'TextBox3_24
        '
        Me.TextBox3_24.Location = New System.Drawing.Point(429, 716)
        Me.TextBox3_24.Name = "TextBox3_24"
        Me.TextBox3_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_24.TabIndex = 302
        '
        'TextBox3_23
        '
        Me.TextBox3_23.Location = New System.Drawing.Point(429, 690)
        Me.TextBox3_23.Name = "TextBox3_23"
        Me.TextBox3_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_23.TabIndex = 301
        '
        'TextBox3_22
        '
        Me.TextBox3_22.Location = New System.Drawing.Point(429, 664)
        Me.TextBox3_22.Name = "TextBox3_22"
        Me.TextBox3_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_22.TabIndex = 300
        '
        'TextBox2_24
        '
        Me.TextBox2_24.Location = New System.Drawing.Point(290, 716)
        Me.TextBox2_24.Name = "TextBox2_24"
        Me.TextBox2_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_24.TabIndex = 299
        '
        'TextBox2_23
        '
        Me.TextBox2_23.Location = New System.Drawing.Point(290, 690)
        Me.TextBox2_23.Name = "TextBox2_23"
        Me.TextBox2_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_23.TabIndex = 298
        '
        'TextBox2_22
        '
        Me.TextBox2_22.Location = New System.Drawing.Point(290, 664)
        Me.TextBox2_22.Name = "TextBox2_22"
        Me.TextBox2_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_22.TabIndex = 297
        '
        'TextBox1_24
        '
        Me.TextBox1_24.Location = New System.Drawing.Point(151, 716)
        Me.TextBox1_24.Name = "TextBox1_24"
        Me.TextBox1_24.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_24.TabIndex = 296
        '
        'TextBox1_23
        '
        Me.TextBox1_23.Location = New System.Drawing.Point(151, 690)
        Me.TextBox1_23.Name = "TextBox1_23"
        Me.TextBox1_23.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_23.TabIndex = 295
        '
        'TextBox1_22
        '
        Me.TextBox1_22.Location = New System.Drawing.Point(151, 664)
        Me.TextBox1_22.Name = "TextBox1_22"
        Me.TextBox1_22.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_22.TabIndex = 294
        '
        'Month_Label_21
        '
        Me.Month_Label_21.Location = New System.Drawing.Point(30, 641)
        Me.Month_Label_21.Name = "Month_Label_21"
        Me.Month_Label_21.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_21.TabIndex = 293
        Me.Month_Label_21.Text = "Sort"
        Me.Month_Label_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_20
        '
        Me.Month_Label_20.Location = New System.Drawing.Point(30, 615)
        Me.Month_Label_20.Name = "Month_Label_20"
        Me.Month_Label_20.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_20.TabIndex = 292
        Me.Month_Label_20.Text = "Sort"
        Me.Month_Label_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_19
        '
        Me.Month_Label_19.Location = New System.Drawing.Point(30, 589)
        Me.Month_Label_19.Name = "Month_Label_19"
        Me.Month_Label_19.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_19.TabIndex = 291
        Me.Month_Label_19.Text = "Sort"
        Me.Month_Label_19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_18
        '
        Me.Month_Label_18.Location = New System.Drawing.Point(30, 554)
        Me.Month_Label_18.Name = "Month_Label_18"
        Me.Month_Label_18.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_18.TabIndex = 290
        Me.Month_Label_18.Text = "Sort"
        Me.Month_Label_18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_17
        '
        Me.Month_Label_17.Location = New System.Drawing.Point(30, 528)
        Me.Month_Label_17.Name = "Month_Label_17"
        Me.Month_Label_17.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_17.TabIndex = 289
        Me.Month_Label_17.Text = "Sort"
        Me.Month_Label_17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_16
        '
        Me.Month_Label_16.Location = New System.Drawing.Point(30, 502)
        Me.Month_Label_16.Name = "Month_Label_16"
        Me.Month_Label_16.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_16.TabIndex = 288
        Me.Month_Label_16.Text = "Sort"
        Me.Month_Label_16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_15
        '
        Me.Month_Label_15.Location = New System.Drawing.Point(30, 476)
        Me.Month_Label_15.Name = "Month_Label_15"
        Me.Month_Label_15.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_15.TabIndex = 287
        Me.Month_Label_15.Text = "Sort"
        Me.Month_Label_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_14
        '
        Me.Month_Label_14.Location = New System.Drawing.Point(30, 450)
        Me.Month_Label_14.Name = "Month_Label_14"
        Me.Month_Label_14.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_14.TabIndex = 286
        Me.Month_Label_14.Text = "Sort"
        Me.Month_Label_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_13
        '
        Me.Month_Label_13.Location = New System.Drawing.Point(30, 424)
        Me.Month_Label_13.Name = "Month_Label_13"
        Me.Month_Label_13.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_13.TabIndex = 285
        Me.Month_Label_13.Text = "Sort"
        Me.Month_Label_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_12
        '
        Me.Month_Label_12.Location = New System.Drawing.Point(30, 388)
        Me.Month_Label_12.Name = "Month_Label_12"
        Me.Month_Label_12.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_12.TabIndex = 284
        Me.Month_Label_12.Text = "Sort"
        Me.Month_Label_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_11
        '
        Me.Month_Label_11.Location = New System.Drawing.Point(30, 362)
        Me.Month_Label_11.Name = "Month_Label_11"
        Me.Month_Label_11.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_11.TabIndex = 283
        Me.Month_Label_11.Text = "Sort"
        Me.Month_Label_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_10
        '
        Me.Month_Label_10.Location = New System.Drawing.Point(30, 335)
        Me.Month_Label_10.Name = "Month_Label_10"
        Me.Month_Label_10.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_10.TabIndex = 282
        Me.Month_Label_10.Text = "Sort"
        Me.Month_Label_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_09
        '
        Me.Month_Label_09.Location = New System.Drawing.Point(30, 309)
        Me.Month_Label_09.Name = "Month_Label_09"
        Me.Month_Label_09.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_09.TabIndex = 281
        Me.Month_Label_09.Text = "Sort"
        Me.Month_Label_09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_08
        '
        Me.Month_Label_08.Location = New System.Drawing.Point(30, 283)
        Me.Month_Label_08.Name = "Month_Label_08"
        Me.Month_Label_08.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_08.TabIndex = 280
        Me.Month_Label_08.Text = "Sort"
        Me.Month_Label_08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_07
        '
        Me.Month_Label_07.Location = New System.Drawing.Point(30, 257)
        Me.Month_Label_07.Name = "Month_Label_07"
        Me.Month_Label_07.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_07.TabIndex = 279
        Me.Month_Label_07.Text = "Sort"
        Me.Month_Label_07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_06
        '
        Me.Month_Label_06.Location = New System.Drawing.Point(30, 217)
        Me.Month_Label_06.Name = "Month_Label_06"
        Me.Month_Label_06.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_06.TabIndex = 278
        Me.Month_Label_06.Text = "Sort"
        Me.Month_Label_06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_05
        '
        Me.Month_Label_05.Location = New System.Drawing.Point(30, 191)
        Me.Month_Label_05.Name = "Month_Label_05"
        Me.Month_Label_05.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_05.TabIndex = 277
        Me.Month_Label_05.Text = "Sort"
        Me.Month_Label_05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_04
        '
        Me.Month_Label_04.Location = New System.Drawing.Point(30, 165)
        Me.Month_Label_04.Name = "Month_Label_04"
        Me.Month_Label_04.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_04.TabIndex = 276
        Me.Month_Label_04.Text = "Sort"
        Me.Month_Label_04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_03
        '
        Me.Month_Label_03.Location = New System.Drawing.Point(30, 139)
        Me.Month_Label_03.Name = "Month_Label_03"
        Me.Month_Label_03.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_03.TabIndex = 275
        Me.Month_Label_03.Text = "Sort"
        Me.Month_Label_03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_02
        '
        Me.Month_Label_02.Location = New System.Drawing.Point(30, 113)
        Me.Month_Label_02.Name = "Month_Label_02"
        Me.Month_Label_02.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_02.TabIndex = 274
        Me.Month_Label_02.Text = "Sort"
        Me.Month_Label_02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_01
        '
        Me.Month_Label_01.Location = New System.Drawing.Point(30, 87)
        Me.Month_Label_01.Name = "Month_Label_01"
        Me.Month_Label_01.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_01.TabIndex = 273
        Me.Month_Label_01.Text = "Sort"
        Me.Month_Label_01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SortLabel_21
        '
        Me.SortLabel_21.AutoSize = True
        Me.SortLabel_21.Location = New System.Drawing.Point(568, 641)
        Me.SortLabel_21.Name = "SortLabel_21"
        Me.SortLabel_21.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_21.TabIndex = 272
        Me.SortLabel_21.Text = "Sort"
        '
        'SortLabel_20
        '
        Me.SortLabel_20.AutoSize = True
        Me.SortLabel_20.Location = New System.Drawing.Point(568, 615)
        Me.SortLabel_20.Name = "SortLabel_20"
        Me.SortLabel_20.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_20.TabIndex = 271
        Me.SortLabel_20.Text = "Sort"
        '
        'SortLabel_19
        '
        Me.SortLabel_19.AutoSize = True
        Me.SortLabel_19.Location = New System.Drawing.Point(568, 589)
        Me.SortLabel_19.Name = "SortLabel_19"
        Me.SortLabel_19.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_19.TabIndex = 270
        Me.SortLabel_19.Text = "Sort"
        '
        'TextBox3_21
        '
        Me.TextBox3_21.Location = New System.Drawing.Point(429, 638)
        Me.TextBox3_21.Name = "TextBox3_21"
        Me.TextBox3_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_21.TabIndex = 269
        '
        'TextBox3_20
        '
        Me.TextBox3_20.Location = New System.Drawing.Point(429, 612)
        Me.TextBox3_20.Name = "TextBox3_20"
        Me.TextBox3_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_20.TabIndex = 268
        '
        'TextBox3_19
        '
        Me.TextBox3_19.Location = New System.Drawing.Point(429, 586)
        Me.TextBox3_19.Name = "TextBox3_19"
        Me.TextBox3_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_19.TabIndex = 267
        '
        'TextBox2_21
        '
        Me.TextBox2_21.Location = New System.Drawing.Point(290, 638)
        Me.TextBox2_21.Name = "TextBox2_21"
        Me.TextBox2_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_21.TabIndex = 266
        '
        'TextBox2_20
        '
        Me.TextBox2_20.Location = New System.Drawing.Point(290, 612)
        Me.TextBox2_20.Name = "TextBox2_20"
        Me.TextBox2_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_20.TabIndex = 265
        '
        'TextBox2_19
        '
        Me.TextBox2_19.Location = New System.Drawing.Point(290, 586)
        Me.TextBox2_19.Name = "TextBox2_19"
        Me.TextBox2_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_19.TabIndex = 264
        '
        'TextBox1_21
        '
        Me.TextBox1_21.Location = New System.Drawing.Point(151, 638)
        Me.TextBox1_21.Name = "TextBox1_21"
        Me.TextBox1_21.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_21.TabIndex = 263
        '
        'TextBox1_20
        '
        Me.TextBox1_20.Location = New System.Drawing.Point(151, 612)
        Me.TextBox1_20.Name = "TextBox1_20"
        Me.TextBox1_20.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_20.TabIndex = 262
        '
        'TextBox1_19
        '
        Me.TextBox1_19.Location = New System.Drawing.Point(151, 586)
        Me.TextBox1_19.Name = "TextBox1_19"
        Me.TextBox1_19.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_19.TabIndex = 261
        '
        'SortLabel_18
        '
        Me.SortLabel_18.AutoSize = True
        Me.SortLabel_18.Location = New System.Drawing.Point(568, 554)
        Me.SortLabel_18.Name = "SortLabel_18"
        Me.SortLabel_18.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_18.TabIndex = 260
        Me.SortLabel_18.Text = "Sort"
        '
        'SortLabel_17
        '
        Me.SortLabel_17.AutoSize = True
        Me.SortLabel_17.Location = New System.Drawing.Point(568, 528)
        Me.SortLabel_17.Name = "SortLabel_17"
        Me.SortLabel_17.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_17.TabIndex = 259
        Me.SortLabel_17.Text = "Sort"
        '
        'SortLabel_16
        '
        Me.SortLabel_16.AutoSize = True
        Me.SortLabel_16.Location = New System.Drawing.Point(568, 502)
        Me.SortLabel_16.Name = "SortLabel_16"
        Me.SortLabel_16.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_16.TabIndex = 258
        Me.SortLabel_16.Text = "Sort"
        '
        'TextBox3_18
        '
        Me.TextBox3_18.Location = New System.Drawing.Point(429, 551)
        Me.TextBox3_18.Name = "TextBox3_18"
        Me.TextBox3_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_18.TabIndex = 257
        '
        'TextBox3_17
        '
        Me.TextBox3_17.Location = New System.Drawing.Point(429, 525)
        Me.TextBox3_17.Name = "TextBox3_17"
        Me.TextBox3_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_17.TabIndex = 256
        '
        'TextBox3_16
        '
        Me.TextBox3_16.Location = New System.Drawing.Point(429, 499)
        Me.TextBox3_16.Name = "TextBox3_16"
        Me.TextBox3_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_16.TabIndex = 255
        '
        'TextBox2_18
        '
        Me.TextBox2_18.Location = New System.Drawing.Point(290, 551)
        Me.TextBox2_18.Name = "TextBox2_18"
        Me.TextBox2_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_18.TabIndex = 254
        '
        'TextBox2_17
        '
        Me.TextBox2_17.Location = New System.Drawing.Point(290, 525)
        Me.TextBox2_17.Name = "TextBox2_17"
        Me.TextBox2_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_17.TabIndex = 253
        '
        'TextBox2_16
        '
        Me.TextBox2_16.Location = New System.Drawing.Point(290, 499)
        Me.TextBox2_16.Name = "TextBox2_16"
        Me.TextBox2_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_16.TabIndex = 252
        '
        'TextBox1_18
        '
        Me.TextBox1_18.Location = New System.Drawing.Point(151, 551)
        Me.TextBox1_18.Name = "TextBox1_18"
        Me.TextBox1_18.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_18.TabIndex = 251
        '
        'TextBox1_17
        '
        Me.TextBox1_17.Location = New System.Drawing.Point(151, 525)
        Me.TextBox1_17.Name = "TextBox1_17"
        Me.TextBox1_17.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_17.TabIndex = 250
        '
        'TextBox1_16
        '
        Me.TextBox1_16.Location = New System.Drawing.Point(151, 499)
        Me.TextBox1_16.Name = "TextBox1_16"
        Me.TextBox1_16.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_16.TabIndex = 249
        '
        'SortLabel_15
        '
        Me.SortLabel_15.AutoSize = True
        Me.SortLabel_15.Location = New System.Drawing.Point(568, 476)
        Me.SortLabel_15.Name = "SortLabel_15"
        Me.SortLabel_15.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_15.TabIndex = 248
        Me.SortLabel_15.Text = "Sort"
        '
        'SortLabel_14
        '
        Me.SortLabel_14.AutoSize = True
        Me.SortLabel_14.Location = New System.Drawing.Point(568, 450)
        Me.SortLabel_14.Name = "SortLabel_14"
        Me.SortLabel_14.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_14.TabIndex = 247
        Me.SortLabel_14.Text = "Sort"
        '
        'SortLabel_13
        '
        Me.SortLabel_13.AutoSize = True
        Me.SortLabel_13.Location = New System.Drawing.Point(568, 424)
        Me.SortLabel_13.Name = "SortLabel_13"
        Me.SortLabel_13.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_13.TabIndex = 246
        Me.SortLabel_13.Text = "Sort"
        '
        'TextBox3_15
        '
        Me.TextBox3_15.Location = New System.Drawing.Point(429, 473)
        Me.TextBox3_15.Name = "TextBox3_15"
        Me.TextBox3_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_15.TabIndex = 245
        '
        'TextBox3_14
        '
        Me.TextBox3_14.Location = New System.Drawing.Point(429, 447)
        Me.TextBox3_14.Name = "TextBox3_14"
        Me.TextBox3_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_14.TabIndex = 244
        '
        'TextBox3_13
        '
        Me.TextBox3_13.Location = New System.Drawing.Point(429, 421)
        Me.TextBox3_13.Name = "TextBox3_13"
        Me.TextBox3_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_13.TabIndex = 243
        '
        'TextBox2_15
        '
        Me.TextBox2_15.Location = New System.Drawing.Point(290, 473)
        Me.TextBox2_15.Name = "TextBox2_15"
        Me.TextBox2_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_15.TabIndex = 242
        '
        'TextBox2_14
        '
        Me.TextBox2_14.Location = New System.Drawing.Point(290, 447)
        Me.TextBox2_14.Name = "TextBox2_14"
        Me.TextBox2_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_14.TabIndex = 241
        '
        'TextBox2_13
        '
        Me.TextBox2_13.Location = New System.Drawing.Point(290, 421)
        Me.TextBox2_13.Name = "TextBox2_13"
        Me.TextBox2_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_13.TabIndex = 240
        '
        'TextBox1_15
        '
        Me.TextBox1_15.Location = New System.Drawing.Point(151, 473)
        Me.TextBox1_15.Name = "TextBox1_15"
        Me.TextBox1_15.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_15.TabIndex = 239
        '
        'TextBox1_14
        '
        Me.TextBox1_14.Location = New System.Drawing.Point(151, 447)
        Me.TextBox1_14.Name = "TextBox1_14"
        Me.TextBox1_14.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_14.TabIndex = 238
        '
        'TextBox1_13
        '
        Me.TextBox1_13.Location = New System.Drawing.Point(151, 421)
        Me.TextBox1_13.Name = "TextBox1_13"
        Me.TextBox1_13.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_13.TabIndex = 237
        '
        'SortLabel_12
        '
        Me.SortLabel_12.AutoSize = True
        Me.SortLabel_12.Location = New System.Drawing.Point(568, 388)
        Me.SortLabel_12.Name = "SortLabel_12"
        Me.SortLabel_12.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_12.TabIndex = 236
        Me.SortLabel_12.Text = "Sort"
        '
        'SortLabel_11
        '
        Me.SortLabel_11.AutoSize = True
        Me.SortLabel_11.Location = New System.Drawing.Point(568, 362)
        Me.SortLabel_11.Name = "SortLabel_11"
        Me.SortLabel_11.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_11.TabIndex = 235
        Me.SortLabel_11.Text = "Sort"
        '
        'SortLabel_10
        '
        Me.SortLabel_10.AutoSize = True
        Me.SortLabel_10.Location = New System.Drawing.Point(568, 336)
        Me.SortLabel_10.Name = "SortLabel_10"
        Me.SortLabel_10.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_10.TabIndex = 234
        Me.SortLabel_10.Text = "Sort"
        '
        'SortLabel_9
        '
        Me.SortLabel_9.AutoSize = True
        Me.SortLabel_9.Location = New System.Drawing.Point(568, 309)
        Me.SortLabel_9.Name = "SortLabel_9"
        Me.SortLabel_9.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_9.TabIndex = 233
        Me.SortLabel_9.Text = "Sort"
        '
        'SortLabel_8
        '
        Me.SortLabel_8.AutoSize = True
        Me.SortLabel_8.Location = New System.Drawing.Point(568, 283)
        Me.SortLabel_8.Name = "SortLabel_8"
        Me.SortLabel_8.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_8.TabIndex = 232
        Me.SortLabel_8.Text = "Sort"
        '
        'SortLabel_7
        '
        Me.SortLabel_7.AutoSize = True
        Me.SortLabel_7.Location = New System.Drawing.Point(568, 257)
        Me.SortLabel_7.Name = "SortLabel_7"
        Me.SortLabel_7.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_7.TabIndex = 231
        Me.SortLabel_7.Text = "Sort"
        '
        'SortLabel_6
        '
        Me.SortLabel_6.AutoSize = True
        Me.SortLabel_6.Location = New System.Drawing.Point(568, 217)
        Me.SortLabel_6.Name = "SortLabel_6"
        Me.SortLabel_6.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_6.TabIndex = 230
        Me.SortLabel_6.Text = "Sort"
        '
        'SortLabel_5
        '
        Me.SortLabel_5.AutoSize = True
        Me.SortLabel_5.Location = New System.Drawing.Point(568, 191)
        Me.SortLabel_5.Name = "SortLabel_5"
        Me.SortLabel_5.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_5.TabIndex = 229
        Me.SortLabel_5.Text = "Sort"
        '
        'SortLabel_4
        '
        Me.SortLabel_4.AutoSize = True
        Me.SortLabel_4.Location = New System.Drawing.Point(568, 165)
        Me.SortLabel_4.Name = "SortLabel_4"
        Me.SortLabel_4.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_4.TabIndex = 228
        Me.SortLabel_4.Text = "Sort"
        '
        'SortLabel_3
        '
        Me.SortLabel_3.AutoSize = True
        Me.SortLabel_3.Location = New System.Drawing.Point(568, 139)
        Me.SortLabel_3.Name = "SortLabel_3"
        Me.SortLabel_3.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_3.TabIndex = 227
        Me.SortLabel_3.Text = "Sort"
        '
        'SortLabel_2
        '
        Me.SortLabel_2.AutoSize = True
        Me.SortLabel_2.Location = New System.Drawing.Point(568, 113)
        Me.SortLabel_2.Name = "SortLabel_2"
        Me.SortLabel_2.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_2.TabIndex = 226
        Me.SortLabel_2.Text = "Sort"
        '
        'SortLabel_1
        '
        Me.SortLabel_1.AutoSize = True
        Me.SortLabel_1.Location = New System.Drawing.Point(568, 87)
        Me.SortLabel_1.Name = "SortLabel_1"
        Me.SortLabel_1.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_1.TabIndex = 225
        Me.SortLabel_1.Text = "Sort"
        '
        'TextBox3_12
        '
        Me.TextBox3_12.Location = New System.Drawing.Point(429, 385)
        Me.TextBox3_12.Name = "TextBox3_12"
        Me.TextBox3_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_12.TabIndex = 224
        '
        'TextBox3_11
        '
        Me.TextBox3_11.Location = New System.Drawing.Point(429, 359)
        Me.TextBox3_11.Name = "TextBox3_11"
        Me.TextBox3_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_11.TabIndex = 223
        '
        'TextBox3_10
        '
        Me.TextBox3_10.Location = New System.Drawing.Point(429, 333)
        Me.TextBox3_10.Name = "TextBox3_10"
        Me.TextBox3_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_10.TabIndex = 222
        '
        'TextBox2_12
        '
        Me.TextBox2_12.Location = New System.Drawing.Point(290, 385)
        Me.TextBox2_12.Name = "TextBox2_12"
        Me.TextBox2_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_12.TabIndex = 221
        '
        'TextBox2_11
        '
        Me.TextBox2_11.Location = New System.Drawing.Point(290, 359)
        Me.TextBox2_11.Name = "TextBox2_11"
        Me.TextBox2_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_11.TabIndex = 220
        '
        'TextBox2_10
        '
        Me.TextBox2_10.Location = New System.Drawing.Point(290, 333)
        Me.TextBox2_10.Name = "TextBox2_10"
        Me.TextBox2_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_10.TabIndex = 219
        '
        'TextBox1_12
        '
        Me.TextBox1_12.Location = New System.Drawing.Point(151, 385)
        Me.TextBox1_12.Name = "TextBox1_12"
        Me.TextBox1_12.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_12.TabIndex = 218
        '
        'TextBox1_11
        '
        Me.TextBox1_11.Location = New System.Drawing.Point(151, 359)
        Me.TextBox1_11.Name = "TextBox1_11"
        Me.TextBox1_11.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_11.TabIndex = 217
        '
        'TextBox1_10
        '
        Me.TextBox1_10.Location = New System.Drawing.Point(151, 333)
        Me.TextBox1_10.Name = "TextBox1_10"
        Me.TextBox1_10.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_10.TabIndex = 216
        '
        'TextBox3_9
        '
        Me.TextBox3_9.Location = New System.Drawing.Point(429, 306)
        Me.TextBox3_9.Name = "TextBox3_9"
        Me.TextBox3_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_9.TabIndex = 215
        '
        'TextBox3_8
        '
        Me.TextBox3_8.Location = New System.Drawing.Point(429, 280)
        Me.TextBox3_8.Name = "TextBox3_8"
        Me.TextBox3_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_8.TabIndex = 214
        '
        'TextBox3_7
        '
        Me.TextBox3_7.Location = New System.Drawing.Point(429, 254)
        Me.TextBox3_7.Name = "TextBox3_7"
        Me.TextBox3_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_7.TabIndex = 213
        '
        'TextBox2_9
        '
        Me.TextBox2_9.Location = New System.Drawing.Point(290, 306)
        Me.TextBox2_9.Name = "TextBox2_9"
        Me.TextBox2_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_9.TabIndex = 212
        '
        'TextBox2_8
        '
        Me.TextBox2_8.Location = New System.Drawing.Point(290, 280)
        Me.TextBox2_8.Name = "TextBox2_8"
        Me.TextBox2_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_8.TabIndex = 211
        '
        'TextBox2_7
        '
        Me.TextBox2_7.Location = New System.Drawing.Point(290, 254)
        Me.TextBox2_7.Name = "TextBox2_7"
        Me.TextBox2_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_7.TabIndex = 210
        '
        'TextBox1_9
        '
        Me.TextBox1_9.Location = New System.Drawing.Point(151, 306)
        Me.TextBox1_9.Name = "TextBox1_9"
        Me.TextBox1_9.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_9.TabIndex = 209
        '
        'TextBox1_8
        '
        Me.TextBox1_8.Location = New System.Drawing.Point(151, 280)
        Me.TextBox1_8.Name = "TextBox1_8"
        Me.TextBox1_8.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_8.TabIndex = 208
        '
        'TextBox1_7
        '
        Me.TextBox1_7.Location = New System.Drawing.Point(151, 254)
        Me.TextBox1_7.Name = "TextBox1_7"
        Me.TextBox1_7.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_7.TabIndex = 207
        '
        'TextBox3_6
        '
        Me.TextBox3_6.Location = New System.Drawing.Point(429, 214)
        Me.TextBox3_6.Name = "TextBox3_6"
        Me.TextBox3_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_6.TabIndex = 206
        '
        'TextBox3_5
        '
        Me.TextBox3_5.Location = New System.Drawing.Point(429, 188)
        Me.TextBox3_5.Name = "TextBox3_5"
        Me.TextBox3_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_5.TabIndex = 205
        '
        'TextBox3_4
        '
        Me.TextBox3_4.Location = New System.Drawing.Point(429, 162)
        Me.TextBox3_4.Name = "TextBox3_4"
        Me.TextBox3_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_4.TabIndex = 204
        '
        'TextBox2_6
        '
        Me.TextBox2_6.Location = New System.Drawing.Point(290, 214)
        Me.TextBox2_6.Name = "TextBox2_6"
        Me.TextBox2_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_6.TabIndex = 203
        '
        'TextBox2_5
        '
        Me.TextBox2_5.Location = New System.Drawing.Point(290, 188)
        Me.TextBox2_5.Name = "TextBox2_5"
        Me.TextBox2_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_5.TabIndex = 202
        '
        'TextBox2_4
        '
        Me.TextBox2_4.Location = New System.Drawing.Point(290, 162)
        Me.TextBox2_4.Name = "TextBox2_4"
        Me.TextBox2_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_4.TabIndex = 201
        '
        'TextBox1_6
        '
        Me.TextBox1_6.Location = New System.Drawing.Point(151, 214)
        Me.TextBox1_6.Name = "TextBox1_6"
        Me.TextBox1_6.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_6.TabIndex = 200
        '
        'TextBox1_5
        '
        Me.TextBox1_5.Location = New System.Drawing.Point(151, 188)
        Me.TextBox1_5.Name = "TextBox1_5"
        Me.TextBox1_5.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_5.TabIndex = 199
        '
        'TextBox1_4
        '
        Me.TextBox1_4.Location = New System.Drawing.Point(151, 162)
        Me.TextBox1_4.Name = "TextBox1_4"
        Me.TextBox1_4.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_4.TabIndex = 198
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(426, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 197
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(287, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 196
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(148, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 195
        Me.Label1.Text = "Label1"
        '
        'TextBox3_3
        '
        Me.TextBox3_3.Location = New System.Drawing.Point(429, 136)
        Me.TextBox3_3.Name = "TextBox3_3"
        Me.TextBox3_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_3.TabIndex = 194
        '
        'TextBox3_2
        '
        Me.TextBox3_2.Location = New System.Drawing.Point(429, 110)
        Me.TextBox3_2.Name = "TextBox3_2"
        Me.TextBox3_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_2.TabIndex = 193
        '
        'TextBox3_1
        '
        Me.TextBox3_1.Location = New System.Drawing.Point(429, 84)
        Me.TextBox3_1.Name = "TextBox3_1"
        Me.TextBox3_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_1.TabIndex = 192
        '
        'TextBox2_3
        '
        Me.TextBox2_3.Location = New System.Drawing.Point(290, 136)
        Me.TextBox2_3.Name = "TextBox2_3"
        Me.TextBox2_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_3.TabIndex = 191
        '
        'TextBox2_2
        '
        Me.TextBox2_2.Location = New System.Drawing.Point(290, 110)
        Me.TextBox2_2.Name = "TextBox2_2"
        Me.TextBox2_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_2.TabIndex = 190
        '
        'TextBox2_1
        '
        Me.TextBox2_1.Location = New System.Drawing.Point(290, 84)
        Me.TextBox2_1.Name = "TextBox2_1"
        Me.TextBox2_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_1.TabIndex = 189
        '
        'TextBox1_3
        '
        Me.TextBox1_3.Location = New System.Drawing.Point(151, 136)
        Me.TextBox1_3.Name = "TextBox1_3"
        Me.TextBox1_3.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_3.TabIndex = 188
        '
        'TextBox1_2
        '
        Me.TextBox1_2.Location = New System.Drawing.Point(151, 110)
        Me.TextBox1_2.Name = "TextBox1_2"
        Me.TextBox1_2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_2.TabIndex = 187
        '
        'TextBox1_1
        '
        Me.TextBox1_1.Location = New System.Drawing.Point(151, 84)
        Me.TextBox1_1.Name = "TextBox1_1"
        Me.TextBox1_1.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_1.TabIndex = 186
        '
        'Parameter_Label
        '
        Me.Parameter_Label.AutoSize = True
        Me.Parameter_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Parameter_Label.Location = New System.Drawing.Point(153, 9)
        Me.Parameter_Label.Name = "Parameter_Label"
        Me.Parameter_Label.Size = New System.Drawing.Size(131, 20)
        Me.Parameter_Label.TabIndex = 335
        Me.Parameter_Label.Text = "Parameter_Label"
        '
        'Parameter_ComboBox
        '
        Me.Parameter_ComboBox.FormattingEnabled = True
        Me.Parameter_ComboBox.Location = New System.Drawing.Point(644, 82)
        Me.Parameter_ComboBox.Name = "Parameter_ComboBox"
        Me.Parameter_ComboBox.Size = New System.Drawing.Size(283, 277)
        Me.Parameter_ComboBox.TabIndex = 337
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(641, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 336
        Me.Label13.Text = "Parametrar"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1038, 189)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 21)
        Me.Button1.TabIndex = 338
        Me.Button1.Text = "Skapa excel ark av detta val"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox_Rapport
        '
        Me.CheckBox_Rapport.AutoSize = True
        Me.CheckBox_Rapport.Checked = True
        Me.CheckBox_Rapport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Rapport.Location = New System.Drawing.Point(1071, 166)
        Me.CheckBox_Rapport.Name = "CheckBox_Rapport"
        Me.CheckBox_Rapport.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox_Rapport.TabIndex = 339
        Me.CheckBox_Rapport.Text = "Använd rapport"
        Me.CheckBox_Rapport.UseVisualStyleBackColor = True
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
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(644, 35)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(178, 28)
        Me.Button2.TabIndex = 341
        Me.Button2.Text = "Skapa excel ark med alla val"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Buizy_Panel
        '
        Me.Buizy_Panel.Controls.Add(Me.ProgressBar1)
        Me.Buizy_Panel.Controls.Add(Me.PictureBox_Auction)
        Me.Buizy_Panel.Location = New System.Drawing.Point(661, 86)
        Me.Buizy_Panel.Name = "Buizy_Panel"
        Me.Buizy_Panel.Size = New System.Drawing.Size(250, 269)
        Me.Buizy_Panel.TabIndex = 342
        Me.Buizy_Panel.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(33, 215)
        Me.ProgressBar1.Maximum = 17
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 36)
        Me.ProgressBar1.TabIndex = 341
        '
        'TextBox0_25
        '
        Me.TextBox0_25.Location = New System.Drawing.Point(45, 745)
        Me.TextBox0_25.Name = "TextBox0_25"
        Me.TextBox0_25.Size = New System.Drawing.Size(16, 20)
        Me.TextBox0_25.TabIndex = 348
        '
        'SortLabel_25
        '
        Me.SortLabel_25.AutoSize = True
        Me.SortLabel_25.Location = New System.Drawing.Point(568, 745)
        Me.SortLabel_25.Name = "SortLabel_25"
        Me.SortLabel_25.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_25.TabIndex = 347
        Me.SortLabel_25.Text = "Sort"
        '
        'Month_Label_25
        '
        Me.Month_Label_25.Location = New System.Drawing.Point(30, 745)
        Me.Month_Label_25.Name = "Month_Label_25"
        Me.Month_Label_25.Size = New System.Drawing.Size(100, 13)
        Me.Month_Label_25.TabIndex = 346
        Me.Month_Label_25.Text = "Sort"
        Me.Month_Label_25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3_25
        '
        Me.TextBox3_25.Location = New System.Drawing.Point(429, 742)
        Me.TextBox3_25.Name = "TextBox3_25"
        Me.TextBox3_25.Size = New System.Drawing.Size(133, 20)
        Me.TextBox3_25.TabIndex = 345
        '
        'TextBox2_25
        '
        Me.TextBox2_25.Location = New System.Drawing.Point(290, 742)
        Me.TextBox2_25.Name = "TextBox2_25"
        Me.TextBox2_25.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2_25.TabIndex = 344
        '
        'TextBox1_25
        '
        Me.TextBox1_25.Location = New System.Drawing.Point(151, 742)
        Me.TextBox1_25.Name = "TextBox1_25"
        Me.TextBox1_25.Size = New System.Drawing.Size(133, 20)
        Me.TextBox1_25.TabIndex = 343
        '
        'SelectYear_ComboBox
        '
        Me.SelectYear_ComboBox.FormattingEnabled = True
        Me.SelectYear_ComboBox.Location = New System.Drawing.Point(747, 11)
        Me.SelectYear_ComboBox.Name = "SelectYear_ComboBox"
        Me.SelectYear_ComboBox.Size = New System.Drawing.Size(180, 21)
        Me.SelectYear_ComboBox.TabIndex = 349
        Me.SelectYear_ComboBox.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(828, 35)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(99, 28)
        Me.Button3.TabIndex = 350
        Me.Button3.Text = "Avbryt"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'SelectYear_Label
        '
        Me.SelectYear_Label.AutoSize = True
        Me.SelectYear_Label.Location = New System.Drawing.Point(658, 14)
        Me.SelectYear_Label.Name = "SelectYear_Label"
        Me.SelectYear_Label.Size = New System.Drawing.Size(74, 13)
        Me.SelectYear_Label.TabIndex = 351
        Me.SelectYear_Label.Text = "Valt år att visa"
        Me.SelectYear_Label.Visible = False
        '
        'Check_Form_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(946, 785)
        Me.Controls.Add(Me.SelectYear_Label)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.SelectYear_ComboBox)
        Me.Controls.Add(Me.TextBox0_25)
        Me.Controls.Add(Me.SortLabel_25)
        Me.Controls.Add(Me.Month_Label_25)
        Me.Controls.Add(Me.TextBox3_25)
        Me.Controls.Add(Me.TextBox2_25)
        Me.Controls.Add(Me.TextBox1_25)
        Me.Controls.Add(Me.Buizy_Panel)
        Me.Controls.Add(Me.Button2)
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
        Me.Name = "Check_Form_2"
        Me.Text = "RESULTAT I SIFFROR"
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Buizy_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
