Partial Class Schedule_Form
    Inherits System.Windows.Forms.Form

    'Obs! följande procedur krävs av Windows Form Designer
    'Den kan ändras med Windows Form Designer.  
    'Ändra den inte i kodredigeraren. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Schedule_Form))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Head_PictureBox = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.H_Label = New System.Windows.Forms.Label()
        Me.Fas3_Label = New System.Windows.Forms.Label()
        Me.Fas2_Label = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Fas1_Label = New System.Windows.Forms.Label()
        Me.Fas_1_Start_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_1_Start_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_1_Stop_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_1_Stop_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_2_Stop_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_2_Stop_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_2_Start_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_2_Start_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_3_Stop_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_3_Stop_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_3_Start_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Fas_3_Start_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NrOfYear_Label = New System.Windows.Forms.Label()
        Me.StartÅr_TextBox = New System.Windows.Forms.TextBox()
        Me.StartÅr_Label = New System.Windows.Forms.Label()
        Me.Fas_1_TextBox = New System.Windows.Forms.TextBox()
        Me.Fas_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Fas_3_TextBox = New System.Windows.Forms.TextBox()
        Me.Debug_Panel = New System.Windows.Forms.Panel()
        Me.Min_TextBox_X1 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_X2 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_X3 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_4Noll00 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_4Noll0 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_5Noll5 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_4Noll5 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_5Noll1 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_4Noll1 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_5Noll4 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_4Noll4 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_5Noll3 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_4Noll3 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_5Noll2 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_4Noll2 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_00000 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_0000 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_000 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_00 = New System.Windows.Forms.TextBox()
        Me.Min_TextBox_0 = New System.Windows.Forms.TextBox()
        Me.D0_TextBox = New System.Windows.Forms.TextBox()
        Me.D4_TextBox = New System.Windows.Forms.TextBox()
        Me.D3_TextBox = New System.Windows.Forms.TextBox()
        Me.D2_TextBox = New System.Windows.Forms.TextBox()
        Me.D1_TextBox = New System.Windows.Forms.TextBox()
        Me.Min_TextBox = New System.Windows.Forms.TextBox()
        Me.Max_TextBox = New System.Windows.Forms.TextBox()
        Me.Fas_1_Dataval_TextBox = New System.Windows.Forms.TextBox()
        Me.Fas_2_Dataval_TextBox = New System.Windows.Forms.TextBox()
        Me.Fas_3_Dataval_TextBox = New System.Windows.Forms.TextBox()
        Me.Ok_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.DebugView_CheckBox = New System.Windows.Forms.CheckBox()
        Me.FelOrdning_1_Label = New System.Windows.Forms.Label()
        Me.FelOrdning_2_Label = New System.Windows.Forms.Label()
        Me.FelOrdning_3_Label = New System.Windows.Forms.Label()
        Me.Default_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Autostart_CheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoDatum_2_Label = New System.Windows.Forms.Label()
        Me.AutoDatum_3_Label = New System.Windows.Forms.Label()
        Me.NrOfYear_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_Fan_3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_Fan_2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_Fan_1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Sammatemp_CheckBox_3 = New System.Windows.Forms.CheckBox()
        Me.Sammatemp_CheckBox_2 = New System.Windows.Forms.CheckBox()
        Me.Sammatemp_CheckBox_1 = New System.Windows.Forms.CheckBox()
        Me.Row_Label_3 = New System.Windows.Forms.Label()
        Me.Row_Label_2 = New System.Windows.Forms.Label()
        Me.Row_Label_1 = New System.Windows.Forms.Label()
        Me.Fas3_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.M_Label_12 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.M_Label_11 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.M_Label_10 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.M_Label_9 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.M_Label_8 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.M_Label_7 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.M_Label_6 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.M_Label_5 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.M_Label_4 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.M_Label_3 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.M_Label_2 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.M_Label_1 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Label_Descr_T1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox_KritiskRH = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Fas3_totheend_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Fas3_totheend_Label = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Diagram_Stop_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Diagram_Stop_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Diagram_Start_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Diagram_Start_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.FelOrdning_4_Label = New System.Windows.Forms.Label()
        Me.UseSpecificYear_CheckBox = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        CType(Me.Head_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Debug_Panel.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(356, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 61
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(41, 720)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(615, 23)
        Me.Label2.TabIndex = 54
        '
        'Head_PictureBox
        '
        Me.Head_PictureBox.Location = New System.Drawing.Point(447, 68)
        Me.Head_PictureBox.Name = "Head_PictureBox"
        Me.Head_PictureBox.Size = New System.Drawing.Size(300, 57)
        Me.Head_PictureBox.TabIndex = 53
        Me.Head_PictureBox.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(447, 197)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(300, 15)
        Me.PictureBox3.TabIndex = 52
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(447, 166)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(300, 15)
        Me.PictureBox2.TabIndex = 51
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(447, 134)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 15)
        Me.PictureBox1.TabIndex = 50
        Me.PictureBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(25, 382)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(778, 31)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 336)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(532, 43)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 294)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(544, 42)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'H_Label
        '
        Me.H_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Label.Location = New System.Drawing.Point(12, 9)
        Me.H_Label.Name = "H_Label"
        Me.H_Label.Size = New System.Drawing.Size(186, 42)
        Me.H_Label.TabIndex = 46
        Me.H_Label.Text = "Tidplan"
        Me.H_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fas3_Label
        '
        Me.Fas3_Label.AutoSize = True
        Me.Fas3_Label.Location = New System.Drawing.Point(24, 198)
        Me.Fas3_Label.Name = "Fas3_Label"
        Me.Fas3_Label.Size = New System.Drawing.Size(33, 13)
        Me.Fas3_Label.TabIndex = 43
        Me.Fas3_Label.Text = "Fas 3"
        '
        'Fas2_Label
        '
        Me.Fas2_Label.AutoSize = True
        Me.Fas2_Label.Location = New System.Drawing.Point(24, 166)
        Me.Fas2_Label.Name = "Fas2_Label"
        Me.Fas2_Label.Size = New System.Drawing.Size(33, 13)
        Me.Fas2_Label.TabIndex = 40
        Me.Fas2_Label.Text = "Fas 2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(255, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Slut"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Start"
        '
        'Fas1_Label
        '
        Me.Fas1_Label.AutoSize = True
        Me.Fas1_Label.Location = New System.Drawing.Point(24, 134)
        Me.Fas1_Label.Name = "Fas1_Label"
        Me.Fas1_Label.Size = New System.Drawing.Size(33, 13)
        Me.Fas1_Label.TabIndex = 35
        Me.Fas1_Label.Text = "Fas 1"
        '
        'Fas_1_Start_Year_ComboBox
        '
        Me.Fas_1_Start_Year_ComboBox.FormattingEnabled = True
        Me.Fas_1_Start_Year_ComboBox.Location = New System.Drawing.Point(63, 132)
        Me.Fas_1_Start_Year_ComboBox.Name = "Fas_1_Start_Year_ComboBox"
        Me.Fas_1_Start_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Fas_1_Start_Year_ComboBox.TabIndex = 62
        '
        'Fas_1_Start_Month_ComboBox
        '
        Me.Fas_1_Start_Month_ComboBox.FormattingEnabled = True
        Me.Fas_1_Start_Month_ComboBox.Location = New System.Drawing.Point(130, 132)
        Me.Fas_1_Start_Month_ComboBox.Name = "Fas_1_Start_Month_ComboBox"
        Me.Fas_1_Start_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Fas_1_Start_Month_ComboBox.TabIndex = 63
        '
        'Fas_1_Stop_Month_ComboBox
        '
        Me.Fas_1_Stop_Month_ComboBox.FormattingEnabled = True
        Me.Fas_1_Stop_Month_ComboBox.Location = New System.Drawing.Point(326, 132)
        Me.Fas_1_Stop_Month_ComboBox.Name = "Fas_1_Stop_Month_ComboBox"
        Me.Fas_1_Stop_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Fas_1_Stop_Month_ComboBox.TabIndex = 65
        '
        'Fas_1_Stop_Year_ComboBox
        '
        Me.Fas_1_Stop_Year_ComboBox.FormattingEnabled = True
        Me.Fas_1_Stop_Year_ComboBox.Location = New System.Drawing.Point(258, 132)
        Me.Fas_1_Stop_Year_ComboBox.Name = "Fas_1_Stop_Year_ComboBox"
        Me.Fas_1_Stop_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Fas_1_Stop_Year_ComboBox.TabIndex = 64
        '
        'Fas_2_Stop_Month_ComboBox
        '
        Me.Fas_2_Stop_Month_ComboBox.FormattingEnabled = True
        Me.Fas_2_Stop_Month_ComboBox.Location = New System.Drawing.Point(326, 162)
        Me.Fas_2_Stop_Month_ComboBox.Name = "Fas_2_Stop_Month_ComboBox"
        Me.Fas_2_Stop_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Fas_2_Stop_Month_ComboBox.TabIndex = 69
        '
        'Fas_2_Stop_Year_ComboBox
        '
        Me.Fas_2_Stop_Year_ComboBox.FormattingEnabled = True
        Me.Fas_2_Stop_Year_ComboBox.Location = New System.Drawing.Point(258, 162)
        Me.Fas_2_Stop_Year_ComboBox.Name = "Fas_2_Stop_Year_ComboBox"
        Me.Fas_2_Stop_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Fas_2_Stop_Year_ComboBox.TabIndex = 68
        '
        'Fas_2_Start_Month_ComboBox
        '
        Me.Fas_2_Start_Month_ComboBox.FormattingEnabled = True
        Me.Fas_2_Start_Month_ComboBox.Location = New System.Drawing.Point(130, 162)
        Me.Fas_2_Start_Month_ComboBox.Name = "Fas_2_Start_Month_ComboBox"
        Me.Fas_2_Start_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Fas_2_Start_Month_ComboBox.TabIndex = 67
        '
        'Fas_2_Start_Year_ComboBox
        '
        Me.Fas_2_Start_Year_ComboBox.FormattingEnabled = True
        Me.Fas_2_Start_Year_ComboBox.Location = New System.Drawing.Point(63, 162)
        Me.Fas_2_Start_Year_ComboBox.Name = "Fas_2_Start_Year_ComboBox"
        Me.Fas_2_Start_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Fas_2_Start_Year_ComboBox.TabIndex = 66
        '
        'Fas_3_Stop_Month_ComboBox
        '
        Me.Fas_3_Stop_Month_ComboBox.FormattingEnabled = True
        Me.Fas_3_Stop_Month_ComboBox.Location = New System.Drawing.Point(326, 195)
        Me.Fas_3_Stop_Month_ComboBox.Name = "Fas_3_Stop_Month_ComboBox"
        Me.Fas_3_Stop_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Fas_3_Stop_Month_ComboBox.TabIndex = 73
        '
        'Fas_3_Stop_Year_ComboBox
        '
        Me.Fas_3_Stop_Year_ComboBox.FormattingEnabled = True
        Me.Fas_3_Stop_Year_ComboBox.Location = New System.Drawing.Point(258, 195)
        Me.Fas_3_Stop_Year_ComboBox.Name = "Fas_3_Stop_Year_ComboBox"
        Me.Fas_3_Stop_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Fas_3_Stop_Year_ComboBox.TabIndex = 72
        '
        'Fas_3_Start_Month_ComboBox
        '
        Me.Fas_3_Start_Month_ComboBox.FormattingEnabled = True
        Me.Fas_3_Start_Month_ComboBox.Location = New System.Drawing.Point(130, 195)
        Me.Fas_3_Start_Month_ComboBox.Name = "Fas_3_Start_Month_ComboBox"
        Me.Fas_3_Start_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Fas_3_Start_Month_ComboBox.TabIndex = 71
        '
        'Fas_3_Start_Year_ComboBox
        '
        Me.Fas_3_Start_Year_ComboBox.FormattingEnabled = True
        Me.Fas_3_Start_Year_ComboBox.Location = New System.Drawing.Point(63, 195)
        Me.Fas_3_Start_Year_ComboBox.Name = "Fas_3_Start_Year_ComboBox"
        Me.Fas_3_Start_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Fas_3_Start_Year_ComboBox.TabIndex = 70
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(224, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 20)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "=>"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(224, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 20)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "=>"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(224, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 20)
        Me.Label8.TabIndex = 76
        Me.Label8.Text = "=>"
        '
        'NrOfYear_Label
        '
        Me.NrOfYear_Label.AutoSize = True
        Me.NrOfYear_Label.Location = New System.Drawing.Point(24, 65)
        Me.NrOfYear_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.NrOfYear_Label.Name = "NrOfYear_Label"
        Me.NrOfYear_Label.Size = New System.Drawing.Size(43, 13)
        Me.NrOfYear_Label.TabIndex = 78
        Me.NrOfYear_Label.Text = "Antal år"
        '
        'StartÅr_TextBox
        '
        Me.StartÅr_TextBox.Location = New System.Drawing.Point(375, 64)
        Me.StartÅr_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.StartÅr_TextBox.Name = "StartÅr_TextBox"
        Me.StartÅr_TextBox.Size = New System.Drawing.Size(38, 20)
        Me.StartÅr_TextBox.TabIndex = 81
        Me.StartÅr_TextBox.Text = "2024"
        Me.StartÅr_TextBox.Visible = False
        '
        'StartÅr_Label
        '
        Me.StartÅr_Label.Location = New System.Drawing.Point(265, 66)
        Me.StartÅr_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.StartÅr_Label.Name = "StartÅr_Label"
        Me.StartÅr_Label.Size = New System.Drawing.Size(99, 16)
        Me.StartÅr_Label.TabIndex = 80
        Me.StartÅr_Label.Text = "Namn/Nr på första året"
        Me.StartÅr_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.StartÅr_Label.Visible = False
        '
        'Fas_1_TextBox
        '
        Me.Fas_1_TextBox.Location = New System.Drawing.Point(8, 2)
        Me.Fas_1_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Fas_1_TextBox.Name = "Fas_1_TextBox"
        Me.Fas_1_TextBox.Size = New System.Drawing.Size(414, 20)
        Me.Fas_1_TextBox.TabIndex = 82
        '
        'Fas_2_TextBox
        '
        Me.Fas_2_TextBox.Location = New System.Drawing.Point(8, 24)
        Me.Fas_2_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Fas_2_TextBox.Name = "Fas_2_TextBox"
        Me.Fas_2_TextBox.Size = New System.Drawing.Size(414, 20)
        Me.Fas_2_TextBox.TabIndex = 83
        '
        'Fas_3_TextBox
        '
        Me.Fas_3_TextBox.Location = New System.Drawing.Point(8, 47)
        Me.Fas_3_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Fas_3_TextBox.Name = "Fas_3_TextBox"
        Me.Fas_3_TextBox.Size = New System.Drawing.Size(414, 20)
        Me.Fas_3_TextBox.TabIndex = 84
        '
        'Debug_Panel
        '
        Me.Debug_Panel.BackColor = System.Drawing.Color.LightSalmon
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_X1)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_X2)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_X3)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_4Noll00)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_4Noll0)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_5Noll5)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_4Noll5)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_5Noll1)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_4Noll1)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_5Noll4)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_4Noll4)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_5Noll3)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_4Noll3)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_5Noll2)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_4Noll2)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_00000)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_0000)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_000)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_00)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox_0)
        Me.Debug_Panel.Controls.Add(Me.D0_TextBox)
        Me.Debug_Panel.Controls.Add(Me.D4_TextBox)
        Me.Debug_Panel.Controls.Add(Me.D3_TextBox)
        Me.Debug_Panel.Controls.Add(Me.D2_TextBox)
        Me.Debug_Panel.Controls.Add(Me.D1_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Min_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Max_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Fas_1_Dataval_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Fas_2_Dataval_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Fas_3_Dataval_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Fas_3_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Fas_2_TextBox)
        Me.Debug_Panel.Controls.Add(Me.Fas_1_TextBox)
        Me.Debug_Panel.Location = New System.Drawing.Point(1108, 28)
        Me.Debug_Panel.Margin = New System.Windows.Forms.Padding(2)
        Me.Debug_Panel.Name = "Debug_Panel"
        Me.Debug_Panel.Size = New System.Drawing.Size(449, 449)
        Me.Debug_Panel.TabIndex = 85
        '
        'Min_TextBox_X1
        '
        Me.Min_TextBox_X1.Location = New System.Drawing.Point(8, 93)
        Me.Min_TextBox_X1.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_X1.Name = "Min_TextBox_X1"
        Me.Min_TextBox_X1.Size = New System.Drawing.Size(141, 20)
        Me.Min_TextBox_X1.TabIndex = 114
        '
        'Min_TextBox_X2
        '
        Me.Min_TextBox_X2.Location = New System.Drawing.Point(153, 93)
        Me.Min_TextBox_X2.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_X2.Name = "Min_TextBox_X2"
        Me.Min_TextBox_X2.Size = New System.Drawing.Size(144, 20)
        Me.Min_TextBox_X2.TabIndex = 113
        '
        'Min_TextBox_X3
        '
        Me.Min_TextBox_X3.Location = New System.Drawing.Point(300, 93)
        Me.Min_TextBox_X3.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_X3.Name = "Min_TextBox_X3"
        Me.Min_TextBox_X3.Size = New System.Drawing.Size(139, 20)
        Me.Min_TextBox_X3.TabIndex = 112
        '
        'Min_TextBox_4Noll00
        '
        Me.Min_TextBox_4Noll00.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_4Noll00.Location = New System.Drawing.Point(8, 121)
        Me.Min_TextBox_4Noll00.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_4Noll00.Name = "Min_TextBox_4Noll00"
        Me.Min_TextBox_4Noll00.Size = New System.Drawing.Size(266, 20)
        Me.Min_TextBox_4Noll00.TabIndex = 111
        '
        'Min_TextBox_4Noll0
        '
        Me.Min_TextBox_4Noll0.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_4Noll0.Location = New System.Drawing.Point(8, 144)
        Me.Min_TextBox_4Noll0.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_4Noll0.Name = "Min_TextBox_4Noll0"
        Me.Min_TextBox_4Noll0.Size = New System.Drawing.Size(266, 20)
        Me.Min_TextBox_4Noll0.TabIndex = 110
        '
        'Min_TextBox_5Noll5
        '
        Me.Min_TextBox_5Noll5.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_5Noll5.Location = New System.Drawing.Point(300, 258)
        Me.Min_TextBox_5Noll5.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_5Noll5.Name = "Min_TextBox_5Noll5"
        Me.Min_TextBox_5Noll5.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_5Noll5.TabIndex = 109
        '
        'Min_TextBox_4Noll5
        '
        Me.Min_TextBox_4Noll5.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_4Noll5.Location = New System.Drawing.Point(153, 258)
        Me.Min_TextBox_4Noll5.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_4Noll5.Name = "Min_TextBox_4Noll5"
        Me.Min_TextBox_4Noll5.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_4Noll5.TabIndex = 108
        '
        'Min_TextBox_5Noll1
        '
        Me.Min_TextBox_5Noll1.Location = New System.Drawing.Point(300, 167)
        Me.Min_TextBox_5Noll1.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_5Noll1.Name = "Min_TextBox_5Noll1"
        Me.Min_TextBox_5Noll1.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_5Noll1.TabIndex = 107
        '
        'Min_TextBox_4Noll1
        '
        Me.Min_TextBox_4Noll1.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_4Noll1.Location = New System.Drawing.Point(8, 167)
        Me.Min_TextBox_4Noll1.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_4Noll1.Name = "Min_TextBox_4Noll1"
        Me.Min_TextBox_4Noll1.Size = New System.Drawing.Size(266, 20)
        Me.Min_TextBox_4Noll1.TabIndex = 106
        '
        'Min_TextBox_5Noll4
        '
        Me.Min_TextBox_5Noll4.Location = New System.Drawing.Point(300, 233)
        Me.Min_TextBox_5Noll4.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_5Noll4.Name = "Min_TextBox_5Noll4"
        Me.Min_TextBox_5Noll4.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_5Noll4.TabIndex = 105
        '
        'Min_TextBox_4Noll4
        '
        Me.Min_TextBox_4Noll4.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_4Noll4.Location = New System.Drawing.Point(153, 233)
        Me.Min_TextBox_4Noll4.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_4Noll4.Name = "Min_TextBox_4Noll4"
        Me.Min_TextBox_4Noll4.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_4Noll4.TabIndex = 104
        '
        'Min_TextBox_5Noll3
        '
        Me.Min_TextBox_5Noll3.Location = New System.Drawing.Point(300, 210)
        Me.Min_TextBox_5Noll3.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_5Noll3.Name = "Min_TextBox_5Noll3"
        Me.Min_TextBox_5Noll3.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_5Noll3.TabIndex = 103
        '
        'Min_TextBox_4Noll3
        '
        Me.Min_TextBox_4Noll3.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_4Noll3.Location = New System.Drawing.Point(153, 210)
        Me.Min_TextBox_4Noll3.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_4Noll3.Name = "Min_TextBox_4Noll3"
        Me.Min_TextBox_4Noll3.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_4Noll3.TabIndex = 102
        '
        'Min_TextBox_5Noll2
        '
        Me.Min_TextBox_5Noll2.Location = New System.Drawing.Point(300, 188)
        Me.Min_TextBox_5Noll2.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_5Noll2.Name = "Min_TextBox_5Noll2"
        Me.Min_TextBox_5Noll2.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_5Noll2.TabIndex = 101
        '
        'Min_TextBox_4Noll2
        '
        Me.Min_TextBox_4Noll2.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_4Noll2.Location = New System.Drawing.Point(153, 188)
        Me.Min_TextBox_4Noll2.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_4Noll2.Name = "Min_TextBox_4Noll2"
        Me.Min_TextBox_4Noll2.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_4Noll2.TabIndex = 100
        '
        'Min_TextBox_00000
        '
        Me.Min_TextBox_00000.Location = New System.Drawing.Point(300, 288)
        Me.Min_TextBox_00000.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_00000.Name = "Min_TextBox_00000"
        Me.Min_TextBox_00000.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_00000.TabIndex = 99
        '
        'Min_TextBox_0000
        '
        Me.Min_TextBox_0000.BackColor = System.Drawing.SystemColors.Info
        Me.Min_TextBox_0000.Location = New System.Drawing.Point(153, 288)
        Me.Min_TextBox_0000.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_0000.Name = "Min_TextBox_0000"
        Me.Min_TextBox_0000.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_0000.TabIndex = 98
        '
        'Min_TextBox_000
        '
        Me.Min_TextBox_000.Location = New System.Drawing.Point(8, 311)
        Me.Min_TextBox_000.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_000.Name = "Min_TextBox_000"
        Me.Min_TextBox_000.Size = New System.Drawing.Size(372, 20)
        Me.Min_TextBox_000.TabIndex = 97
        '
        'Min_TextBox_00
        '
        Me.Min_TextBox_00.Location = New System.Drawing.Point(259, 333)
        Me.Min_TextBox_00.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_00.Name = "Min_TextBox_00"
        Me.Min_TextBox_00.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_00.TabIndex = 96
        '
        'Min_TextBox_0
        '
        Me.Min_TextBox_0.Location = New System.Drawing.Point(134, 333)
        Me.Min_TextBox_0.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox_0.Name = "Min_TextBox_0"
        Me.Min_TextBox_0.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox_0.TabIndex = 95
        '
        'D0_TextBox
        '
        Me.D0_TextBox.Location = New System.Drawing.Point(12, 388)
        Me.D0_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.D0_TextBox.Name = "D0_TextBox"
        Me.D0_TextBox.Size = New System.Drawing.Size(71, 20)
        Me.D0_TextBox.TabIndex = 94
        '
        'D4_TextBox
        '
        Me.D4_TextBox.Location = New System.Drawing.Point(309, 388)
        Me.D4_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.D4_TextBox.Name = "D4_TextBox"
        Me.D4_TextBox.Size = New System.Drawing.Size(71, 20)
        Me.D4_TextBox.TabIndex = 93
        '
        'D3_TextBox
        '
        Me.D3_TextBox.Location = New System.Drawing.Point(235, 388)
        Me.D3_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.D3_TextBox.Name = "D3_TextBox"
        Me.D3_TextBox.Size = New System.Drawing.Size(71, 20)
        Me.D3_TextBox.TabIndex = 92
        '
        'D2_TextBox
        '
        Me.D2_TextBox.Location = New System.Drawing.Point(160, 388)
        Me.D2_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.D2_TextBox.Name = "D2_TextBox"
        Me.D2_TextBox.Size = New System.Drawing.Size(71, 20)
        Me.D2_TextBox.TabIndex = 91
        '
        'D1_TextBox
        '
        Me.D1_TextBox.Location = New System.Drawing.Point(86, 388)
        Me.D1_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.D1_TextBox.Name = "D1_TextBox"
        Me.D1_TextBox.Size = New System.Drawing.Size(71, 20)
        Me.D1_TextBox.TabIndex = 90
        '
        'Min_TextBox
        '
        Me.Min_TextBox.Location = New System.Drawing.Point(8, 333)
        Me.Min_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Min_TextBox.Name = "Min_TextBox"
        Me.Min_TextBox.Size = New System.Drawing.Size(122, 20)
        Me.Min_TextBox.TabIndex = 89
        '
        'Max_TextBox
        '
        Me.Max_TextBox.Location = New System.Drawing.Point(8, 356)
        Me.Max_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Max_TextBox.Name = "Max_TextBox"
        Me.Max_TextBox.Size = New System.Drawing.Size(122, 20)
        Me.Max_TextBox.TabIndex = 88
        '
        'Fas_1_Dataval_TextBox
        '
        Me.Fas_1_Dataval_TextBox.Location = New System.Drawing.Point(8, 70)
        Me.Fas_1_Dataval_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Fas_1_Dataval_TextBox.Name = "Fas_1_Dataval_TextBox"
        Me.Fas_1_Dataval_TextBox.Size = New System.Drawing.Size(122, 20)
        Me.Fas_1_Dataval_TextBox.TabIndex = 87
        '
        'Fas_2_Dataval_TextBox
        '
        Me.Fas_2_Dataval_TextBox.Location = New System.Drawing.Point(153, 70)
        Me.Fas_2_Dataval_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Fas_2_Dataval_TextBox.Name = "Fas_2_Dataval_TextBox"
        Me.Fas_2_Dataval_TextBox.Size = New System.Drawing.Size(122, 20)
        Me.Fas_2_Dataval_TextBox.TabIndex = 86
        '
        'Fas_3_Dataval_TextBox
        '
        Me.Fas_3_Dataval_TextBox.Location = New System.Drawing.Point(300, 70)
        Me.Fas_3_Dataval_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Fas_3_Dataval_TextBox.Name = "Fas_3_Dataval_TextBox"
        Me.Fas_3_Dataval_TextBox.Size = New System.Drawing.Size(122, 20)
        Me.Fas_3_Dataval_TextBox.TabIndex = 85
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(629, 622)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(77, 31)
        Me.Ok_Button.TabIndex = 86
        Me.Ok_Button.Text = "Ok"
        Me.Ok_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(710, 622)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(77, 31)
        Me.Cancel_Button.TabIndex = 87
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'DebugView_CheckBox
        '
        Me.DebugView_CheckBox.AutoSize = True
        Me.DebugView_CheckBox.Checked = True
        Me.DebugView_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DebugView_CheckBox.Location = New System.Drawing.Point(710, 659)
        Me.DebugView_CheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.DebugView_CheckBox.Name = "DebugView_CheckBox"
        Me.DebugView_CheckBox.Size = New System.Drawing.Size(58, 17)
        Me.DebugView_CheckBox.TabIndex = 88
        Me.DebugView_CheckBox.Text = "Debug"
        Me.DebugView_CheckBox.UseVisualStyleBackColor = True
        '
        'FelOrdning_1_Label
        '
        Me.FelOrdning_1_Label.AutoSize = True
        Me.FelOrdning_1_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FelOrdning_1_Label.ForeColor = System.Drawing.Color.Sienna
        Me.FelOrdning_1_Label.Location = New System.Drawing.Point(444, 132)
        Me.FelOrdning_1_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FelOrdning_1_Label.Name = "FelOrdning_1_Label"
        Me.FelOrdning_1_Label.Size = New System.Drawing.Size(211, 17)
        Me.FelOrdning_1_Label.TabIndex = 89
        Me.FelOrdning_1_Label.Text = "Start och stopp i fel ordning"
        '
        'FelOrdning_2_Label
        '
        Me.FelOrdning_2_Label.AutoSize = True
        Me.FelOrdning_2_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FelOrdning_2_Label.ForeColor = System.Drawing.Color.Sienna
        Me.FelOrdning_2_Label.Location = New System.Drawing.Point(444, 162)
        Me.FelOrdning_2_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FelOrdning_2_Label.Name = "FelOrdning_2_Label"
        Me.FelOrdning_2_Label.Size = New System.Drawing.Size(211, 17)
        Me.FelOrdning_2_Label.TabIndex = 90
        Me.FelOrdning_2_Label.Text = "Start och stopp i fel ordning"
        '
        'FelOrdning_3_Label
        '
        Me.FelOrdning_3_Label.AutoSize = True
        Me.FelOrdning_3_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FelOrdning_3_Label.ForeColor = System.Drawing.Color.Sienna
        Me.FelOrdning_3_Label.Location = New System.Drawing.Point(444, 195)
        Me.FelOrdning_3_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FelOrdning_3_Label.Name = "FelOrdning_3_Label"
        Me.FelOrdning_3_Label.Size = New System.Drawing.Size(211, 17)
        Me.FelOrdning_3_Label.TabIndex = 91
        Me.FelOrdning_3_Label.Text = "Start och stopp i fel ordning"
        '
        'Default_CheckBox
        '
        Me.Default_CheckBox.AutoSize = True
        Me.Default_CheckBox.Location = New System.Drawing.Point(585, 348)
        Me.Default_CheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Default_CheckBox.Name = "Default_CheckBox"
        Me.Default_CheckBox.Size = New System.Drawing.Size(140, 17)
        Me.Default_CheckBox.TabIndex = 92
        Me.Default_CheckBox.Text = "Använd standardvärden"
        Me.Default_CheckBox.UseVisualStyleBackColor = True
        Me.Default_CheckBox.Visible = False
        '
        'Autostart_CheckBox
        '
        Me.Autostart_CheckBox.AutoSize = True
        Me.Autostart_CheckBox.Location = New System.Drawing.Point(585, 327)
        Me.Autostart_CheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Autostart_CheckBox.Name = "Autostart_CheckBox"
        Me.Autostart_CheckBox.Size = New System.Drawing.Size(162, 17)
        Me.Autostart_CheckBox.TabIndex = 93
        Me.Autostart_CheckBox.Text = "Faser tar vid efter tidigare fas"
        Me.Autostart_CheckBox.UseVisualStyleBackColor = True
        Me.Autostart_CheckBox.Visible = False
        '
        'AutoDatum_2_Label
        '
        Me.AutoDatum_2_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoDatum_2_Label.ForeColor = System.Drawing.Color.Sienna
        Me.AutoDatum_2_Label.Location = New System.Drawing.Point(62, 163)
        Me.AutoDatum_2_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.AutoDatum_2_Label.Name = "AutoDatum_2_Label"
        Me.AutoDatum_2_Label.Size = New System.Drawing.Size(156, 16)
        Me.AutoDatum_2_Label.TabIndex = 94
        Me.AutoDatum_2_Label.Text = "AutoDatum_2"
        Me.AutoDatum_2_Label.Visible = False
        '
        'AutoDatum_3_Label
        '
        Me.AutoDatum_3_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoDatum_3_Label.ForeColor = System.Drawing.Color.Sienna
        Me.AutoDatum_3_Label.Location = New System.Drawing.Point(63, 197)
        Me.AutoDatum_3_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.AutoDatum_3_Label.Name = "AutoDatum_3_Label"
        Me.AutoDatum_3_Label.Size = New System.Drawing.Size(158, 16)
        Me.AutoDatum_3_Label.TabIndex = 95
        Me.AutoDatum_3_Label.Text = "AutoDatum_3"
        Me.AutoDatum_3_Label.Visible = False
        '
        'NrOfYear_ComboBox
        '
        Me.NrOfYear_ComboBox.FormattingEnabled = True
        Me.NrOfYear_ComboBox.Location = New System.Drawing.Point(71, 63)
        Me.NrOfYear_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.NrOfYear_ComboBox.Name = "NrOfYear_ComboBox"
        Me.NrOfYear_ComboBox.Size = New System.Drawing.Size(36, 21)
        Me.NrOfYear_ComboBox.TabIndex = 96
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(27, 675)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(272, 22)
        Me.Button_Load.TabIndex = 98
        Me.Button_Load.Text = "Hämta information från fil"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(28, 654)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(272, 22)
        Me.Button_Save.TabIndex = 97
        Me.Button_Save.Text = "Spara information på fil"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(989, 507)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 231
        Me.Label9.Text = "oms/timma"
        '
        'TextBox_Fan_3
        '
        Me.TextBox_Fan_3.Location = New System.Drawing.Point(1218, 504)
        Me.TextBox_Fan_3.Name = "TextBox_Fan_3"
        Me.TextBox_Fan_3.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_3.TabIndex = 230
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1206, 488)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 229
        Me.Label14.Text = "Fas 3"
        '
        'TextBox_Fan_2
        '
        Me.TextBox_Fan_2.Location = New System.Drawing.Point(1147, 504)
        Me.TextBox_Fan_2.Name = "TextBox_Fan_2"
        Me.TextBox_Fan_2.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_2.TabIndex = 228
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1144, 488)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 13)
        Me.Label15.TabIndex = 227
        Me.Label15.Text = "Fas 2"
        '
        'TextBox_Fan_1
        '
        Me.TextBox_Fan_1.Location = New System.Drawing.Point(1081, 504)
        Me.TextBox_Fan_1.Name = "TextBox_Fan_1"
        Me.TextBox_Fan_1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_1.TabIndex = 226
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1078, 488)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 225
        Me.Label16.Text = "Fas 1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(979, 488)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 13)
        Me.Label17.TabIndex = 224
        Me.Label17.Text = "Fläktventilation"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1102, 563)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(155, 22)
        Me.Button1.TabIndex = 223
        Me.Button1.Text = "Hämta information från fil"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1116, 600)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(155, 22)
        Me.Button2.TabIndex = 222
        Me.Button2.Text = "Spara information på fil"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1102, 534)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 23)
        Me.Button3.TabIndex = 220
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1195, 534)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 23)
        Me.Button4.TabIndex = 219
        Me.Button4.Text = "Avbryt"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Sammatemp_CheckBox_3
        '
        Me.Sammatemp_CheckBox_3.AutoSize = True
        Me.Sammatemp_CheckBox_3.Location = New System.Drawing.Point(711, 571)
        Me.Sammatemp_CheckBox_3.Name = "Sammatemp_CheckBox_3"
        Me.Sammatemp_CheckBox_3.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_3.TabIndex = 218
        Me.Sammatemp_CheckBox_3.Text = "Samma temp"
        Me.Sammatemp_CheckBox_3.UseVisualStyleBackColor = True
        '
        'Sammatemp_CheckBox_2
        '
        Me.Sammatemp_CheckBox_2.AutoSize = True
        Me.Sammatemp_CheckBox_2.Location = New System.Drawing.Point(711, 546)
        Me.Sammatemp_CheckBox_2.Name = "Sammatemp_CheckBox_2"
        Me.Sammatemp_CheckBox_2.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_2.TabIndex = 217
        Me.Sammatemp_CheckBox_2.Text = "Samma temp"
        Me.Sammatemp_CheckBox_2.UseVisualStyleBackColor = True
        '
        'Sammatemp_CheckBox_1
        '
        Me.Sammatemp_CheckBox_1.AutoSize = True
        Me.Sammatemp_CheckBox_1.Location = New System.Drawing.Point(711, 519)
        Me.Sammatemp_CheckBox_1.Name = "Sammatemp_CheckBox_1"
        Me.Sammatemp_CheckBox_1.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_1.TabIndex = 216
        Me.Sammatemp_CheckBox_1.Text = "Samma temp"
        Me.Sammatemp_CheckBox_1.UseVisualStyleBackColor = True
        '
        'Row_Label_3
        '
        Me.Row_Label_3.AutoSize = True
        Me.Row_Label_3.Location = New System.Drawing.Point(25, 572)
        Me.Row_Label_3.Name = "Row_Label_3"
        Me.Row_Label_3.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_3.TabIndex = 215
        Me.Row_Label_3.Text = "Fas 3"
        '
        'Row_Label_2
        '
        Me.Row_Label_2.AutoSize = True
        Me.Row_Label_2.Location = New System.Drawing.Point(25, 546)
        Me.Row_Label_2.Name = "Row_Label_2"
        Me.Row_Label_2.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_2.TabIndex = 214
        Me.Row_Label_2.Text = "Fas 2"
        '
        'Row_Label_1
        '
        Me.Row_Label_1.AutoSize = True
        Me.Row_Label_1.Location = New System.Drawing.Point(25, 520)
        Me.Row_Label_1.Name = "Row_Label_1"
        Me.Row_Label_1.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_1.TabIndex = 213
        Me.Row_Label_1.Text = "Fas 1"
        '
        'Fas3_TextBox_12
        '
        Me.Fas3_TextBox_12.Location = New System.Drawing.Point(645, 569)
        Me.Fas3_TextBox_12.Name = "Fas3_TextBox_12"
        Me.Fas3_TextBox_12.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_12.TabIndex = 212
        '
        'Fas2_TextBox_12
        '
        Me.Fas2_TextBox_12.Location = New System.Drawing.Point(645, 543)
        Me.Fas2_TextBox_12.Name = "Fas2_TextBox_12"
        Me.Fas2_TextBox_12.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_12.TabIndex = 211
        '
        'M_Label_12
        '
        Me.M_Label_12.AutoSize = True
        Me.M_Label_12.Location = New System.Drawing.Point(657, 501)
        Me.M_Label_12.Name = "M_Label_12"
        Me.M_Label_12.Size = New System.Drawing.Size(27, 13)
        Me.M_Label_12.TabIndex = 210
        Me.M_Label_12.Text = "Dec"
        '
        'Fas1_TextBox_12
        '
        Me.Fas1_TextBox_12.Location = New System.Drawing.Point(645, 517)
        Me.Fas1_TextBox_12.Name = "Fas1_TextBox_12"
        Me.Fas1_TextBox_12.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_12.TabIndex = 209
        '
        'Fas3_TextBox_11
        '
        Me.Fas3_TextBox_11.Location = New System.Drawing.Point(595, 569)
        Me.Fas3_TextBox_11.Name = "Fas3_TextBox_11"
        Me.Fas3_TextBox_11.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_11.TabIndex = 208
        '
        'Fas2_TextBox_11
        '
        Me.Fas2_TextBox_11.Location = New System.Drawing.Point(595, 543)
        Me.Fas2_TextBox_11.Name = "Fas2_TextBox_11"
        Me.Fas2_TextBox_11.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_11.TabIndex = 207
        '
        'M_Label_11
        '
        Me.M_Label_11.AutoSize = True
        Me.M_Label_11.Location = New System.Drawing.Point(607, 501)
        Me.M_Label_11.Name = "M_Label_11"
        Me.M_Label_11.Size = New System.Drawing.Size(27, 13)
        Me.M_Label_11.TabIndex = 206
        Me.M_Label_11.Text = "Nov"
        '
        'Fas1_TextBox_11
        '
        Me.Fas1_TextBox_11.Location = New System.Drawing.Point(595, 517)
        Me.Fas1_TextBox_11.Name = "Fas1_TextBox_11"
        Me.Fas1_TextBox_11.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_11.TabIndex = 205
        '
        'Fas3_TextBox_10
        '
        Me.Fas3_TextBox_10.Location = New System.Drawing.Point(545, 569)
        Me.Fas3_TextBox_10.Name = "Fas3_TextBox_10"
        Me.Fas3_TextBox_10.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_10.TabIndex = 204
        '
        'Fas2_TextBox_10
        '
        Me.Fas2_TextBox_10.Location = New System.Drawing.Point(545, 543)
        Me.Fas2_TextBox_10.Name = "Fas2_TextBox_10"
        Me.Fas2_TextBox_10.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_10.TabIndex = 203
        '
        'M_Label_10
        '
        Me.M_Label_10.AutoSize = True
        Me.M_Label_10.Location = New System.Drawing.Point(557, 501)
        Me.M_Label_10.Name = "M_Label_10"
        Me.M_Label_10.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_10.TabIndex = 202
        Me.M_Label_10.Text = "Okt"
        '
        'Fas1_TextBox_10
        '
        Me.Fas1_TextBox_10.Location = New System.Drawing.Point(545, 517)
        Me.Fas1_TextBox_10.Name = "Fas1_TextBox_10"
        Me.Fas1_TextBox_10.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_10.TabIndex = 201
        '
        'Fas3_TextBox_9
        '
        Me.Fas3_TextBox_9.Location = New System.Drawing.Point(485, 569)
        Me.Fas3_TextBox_9.Name = "Fas3_TextBox_9"
        Me.Fas3_TextBox_9.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_9.TabIndex = 200
        '
        'Fas2_TextBox_9
        '
        Me.Fas2_TextBox_9.Location = New System.Drawing.Point(485, 543)
        Me.Fas2_TextBox_9.Name = "Fas2_TextBox_9"
        Me.Fas2_TextBox_9.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_9.TabIndex = 199
        '
        'M_Label_9
        '
        Me.M_Label_9.AutoSize = True
        Me.M_Label_9.Location = New System.Drawing.Point(497, 501)
        Me.M_Label_9.Name = "M_Label_9"
        Me.M_Label_9.Size = New System.Drawing.Size(26, 13)
        Me.M_Label_9.TabIndex = 198
        Me.M_Label_9.Text = "Sep"
        '
        'Fas1_TextBox_9
        '
        Me.Fas1_TextBox_9.Location = New System.Drawing.Point(485, 517)
        Me.Fas1_TextBox_9.Name = "Fas1_TextBox_9"
        Me.Fas1_TextBox_9.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_9.TabIndex = 197
        '
        'Fas3_TextBox_8
        '
        Me.Fas3_TextBox_8.Location = New System.Drawing.Point(435, 569)
        Me.Fas3_TextBox_8.Name = "Fas3_TextBox_8"
        Me.Fas3_TextBox_8.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_8.TabIndex = 196
        '
        'Fas2_TextBox_8
        '
        Me.Fas2_TextBox_8.Location = New System.Drawing.Point(435, 543)
        Me.Fas2_TextBox_8.Name = "Fas2_TextBox_8"
        Me.Fas2_TextBox_8.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_8.TabIndex = 195
        '
        'M_Label_8
        '
        Me.M_Label_8.AutoSize = True
        Me.M_Label_8.Location = New System.Drawing.Point(447, 501)
        Me.M_Label_8.Name = "M_Label_8"
        Me.M_Label_8.Size = New System.Drawing.Size(26, 13)
        Me.M_Label_8.TabIndex = 194
        Me.M_Label_8.Text = "Aug"
        '
        'Fas1_TextBox_8
        '
        Me.Fas1_TextBox_8.Location = New System.Drawing.Point(435, 517)
        Me.Fas1_TextBox_8.Name = "Fas1_TextBox_8"
        Me.Fas1_TextBox_8.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_8.TabIndex = 193
        '
        'Fas3_TextBox_7
        '
        Me.Fas3_TextBox_7.Location = New System.Drawing.Point(385, 569)
        Me.Fas3_TextBox_7.Name = "Fas3_TextBox_7"
        Me.Fas3_TextBox_7.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_7.TabIndex = 192
        '
        'Fas2_TextBox_7
        '
        Me.Fas2_TextBox_7.Location = New System.Drawing.Point(385, 543)
        Me.Fas2_TextBox_7.Name = "Fas2_TextBox_7"
        Me.Fas2_TextBox_7.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_7.TabIndex = 191
        '
        'M_Label_7
        '
        Me.M_Label_7.AutoSize = True
        Me.M_Label_7.Location = New System.Drawing.Point(397, 501)
        Me.M_Label_7.Name = "M_Label_7"
        Me.M_Label_7.Size = New System.Drawing.Size(20, 13)
        Me.M_Label_7.TabIndex = 190
        Me.M_Label_7.Text = "Jul"
        '
        'Fas1_TextBox_7
        '
        Me.Fas1_TextBox_7.Location = New System.Drawing.Point(385, 517)
        Me.Fas1_TextBox_7.Name = "Fas1_TextBox_7"
        Me.Fas1_TextBox_7.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_7.TabIndex = 189
        '
        'Fas3_TextBox_6
        '
        Me.Fas3_TextBox_6.Location = New System.Drawing.Point(325, 569)
        Me.Fas3_TextBox_6.Name = "Fas3_TextBox_6"
        Me.Fas3_TextBox_6.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_6.TabIndex = 188
        '
        'Fas2_TextBox_6
        '
        Me.Fas2_TextBox_6.Location = New System.Drawing.Point(325, 543)
        Me.Fas2_TextBox_6.Name = "Fas2_TextBox_6"
        Me.Fas2_TextBox_6.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_6.TabIndex = 187
        '
        'M_Label_6
        '
        Me.M_Label_6.AutoSize = True
        Me.M_Label_6.Location = New System.Drawing.Point(337, 501)
        Me.M_Label_6.Name = "M_Label_6"
        Me.M_Label_6.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_6.TabIndex = 186
        Me.M_Label_6.Text = "Jun"
        '
        'Fas1_TextBox_6
        '
        Me.Fas1_TextBox_6.Location = New System.Drawing.Point(325, 517)
        Me.Fas1_TextBox_6.Name = "Fas1_TextBox_6"
        Me.Fas1_TextBox_6.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_6.TabIndex = 185
        '
        'Fas3_TextBox_5
        '
        Me.Fas3_TextBox_5.Location = New System.Drawing.Point(275, 569)
        Me.Fas3_TextBox_5.Name = "Fas3_TextBox_5"
        Me.Fas3_TextBox_5.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_5.TabIndex = 184
        '
        'Fas2_TextBox_5
        '
        Me.Fas2_TextBox_5.Location = New System.Drawing.Point(275, 543)
        Me.Fas2_TextBox_5.Name = "Fas2_TextBox_5"
        Me.Fas2_TextBox_5.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_5.TabIndex = 183
        '
        'M_Label_5
        '
        Me.M_Label_5.AutoSize = True
        Me.M_Label_5.Location = New System.Drawing.Point(287, 501)
        Me.M_Label_5.Name = "M_Label_5"
        Me.M_Label_5.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_5.TabIndex = 182
        Me.M_Label_5.Text = "Maj"
        '
        'Fas1_TextBox_5
        '
        Me.Fas1_TextBox_5.Location = New System.Drawing.Point(275, 517)
        Me.Fas1_TextBox_5.Name = "Fas1_TextBox_5"
        Me.Fas1_TextBox_5.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_5.TabIndex = 181
        '
        'Fas3_TextBox_4
        '
        Me.Fas3_TextBox_4.Location = New System.Drawing.Point(225, 569)
        Me.Fas3_TextBox_4.Name = "Fas3_TextBox_4"
        Me.Fas3_TextBox_4.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_4.TabIndex = 180
        '
        'Fas2_TextBox_4
        '
        Me.Fas2_TextBox_4.Location = New System.Drawing.Point(225, 543)
        Me.Fas2_TextBox_4.Name = "Fas2_TextBox_4"
        Me.Fas2_TextBox_4.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_4.TabIndex = 179
        '
        'M_Label_4
        '
        Me.M_Label_4.AutoSize = True
        Me.M_Label_4.Location = New System.Drawing.Point(237, 501)
        Me.M_Label_4.Name = "M_Label_4"
        Me.M_Label_4.Size = New System.Drawing.Size(23, 13)
        Me.M_Label_4.TabIndex = 178
        Me.M_Label_4.Text = "Apr"
        '
        'Fas1_TextBox_4
        '
        Me.Fas1_TextBox_4.Location = New System.Drawing.Point(225, 517)
        Me.Fas1_TextBox_4.Name = "Fas1_TextBox_4"
        Me.Fas1_TextBox_4.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_4.TabIndex = 177
        '
        'Fas3_TextBox_3
        '
        Me.Fas3_TextBox_3.Location = New System.Drawing.Point(165, 569)
        Me.Fas3_TextBox_3.Name = "Fas3_TextBox_3"
        Me.Fas3_TextBox_3.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_3.TabIndex = 176
        '
        'Fas2_TextBox_3
        '
        Me.Fas2_TextBox_3.Location = New System.Drawing.Point(165, 543)
        Me.Fas2_TextBox_3.Name = "Fas2_TextBox_3"
        Me.Fas2_TextBox_3.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_3.TabIndex = 175
        '
        'M_Label_3
        '
        Me.M_Label_3.AutoSize = True
        Me.M_Label_3.Location = New System.Drawing.Point(177, 501)
        Me.M_Label_3.Name = "M_Label_3"
        Me.M_Label_3.Size = New System.Drawing.Size(25, 13)
        Me.M_Label_3.TabIndex = 174
        Me.M_Label_3.Text = "Mar"
        '
        'Fas1_TextBox_3
        '
        Me.Fas1_TextBox_3.Location = New System.Drawing.Point(165, 517)
        Me.Fas1_TextBox_3.Name = "Fas1_TextBox_3"
        Me.Fas1_TextBox_3.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_3.TabIndex = 173
        '
        'Fas3_TextBox_2
        '
        Me.Fas3_TextBox_2.Location = New System.Drawing.Point(115, 569)
        Me.Fas3_TextBox_2.Name = "Fas3_TextBox_2"
        Me.Fas3_TextBox_2.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_2.TabIndex = 172
        '
        'Fas2_TextBox_2
        '
        Me.Fas2_TextBox_2.Location = New System.Drawing.Point(115, 543)
        Me.Fas2_TextBox_2.Name = "Fas2_TextBox_2"
        Me.Fas2_TextBox_2.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_2.TabIndex = 171
        '
        'M_Label_2
        '
        Me.M_Label_2.AutoSize = True
        Me.M_Label_2.Location = New System.Drawing.Point(127, 501)
        Me.M_Label_2.Name = "M_Label_2"
        Me.M_Label_2.Size = New System.Drawing.Size(25, 13)
        Me.M_Label_2.TabIndex = 170
        Me.M_Label_2.Text = "Feb"
        '
        'Fas1_TextBox_2
        '
        Me.Fas1_TextBox_2.Location = New System.Drawing.Point(115, 517)
        Me.Fas1_TextBox_2.Name = "Fas1_TextBox_2"
        Me.Fas1_TextBox_2.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_2.TabIndex = 169
        '
        'Fas3_TextBox_1
        '
        Me.Fas3_TextBox_1.Location = New System.Drawing.Point(65, 569)
        Me.Fas3_TextBox_1.Name = "Fas3_TextBox_1"
        Me.Fas3_TextBox_1.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_1.TabIndex = 168
        '
        'Fas2_TextBox_1
        '
        Me.Fas2_TextBox_1.Location = New System.Drawing.Point(65, 543)
        Me.Fas2_TextBox_1.Name = "Fas2_TextBox_1"
        Me.Fas2_TextBox_1.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_1.TabIndex = 167
        '
        'M_Label_1
        '
        Me.M_Label_1.AutoSize = True
        Me.M_Label_1.Location = New System.Drawing.Point(77, 501)
        Me.M_Label_1.Name = "M_Label_1"
        Me.M_Label_1.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_1.TabIndex = 166
        Me.M_Label_1.Text = "Jan"
        '
        'Fas1_TextBox_1
        '
        Me.Fas1_TextBox_1.Location = New System.Drawing.Point(65, 517)
        Me.Fas1_TextBox_1.Name = "Fas1_TextBox_1"
        Me.Fas1_TextBox_1.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_1.TabIndex = 165
        '
        'Label_Descr_T1
        '
        Me.Label_Descr_T1.Location = New System.Drawing.Point(21, 446)
        Me.Label_Descr_T1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_Descr_T1.Name = "Label_Descr_T1"
        Me.Label_Descr_T1.Size = New System.Drawing.Size(777, 43)
        Me.Label_Descr_T1.TabIndex = 221
        Me.Label_Descr_T1.Text = resources.GetString("Label_Descr_T1.Text")
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 414)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(321, 32)
        Me.Label18.TabIndex = 232
        Me.Label18.Text = "Inomhus-temperaturer"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(315, 613)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 235
        Me.Label23.Text = "%"
        '
        'TextBox_KritiskRH
        '
        Me.TextBox_KritiskRH.Location = New System.Drawing.Point(225, 610)
        Me.TextBox_KritiskRH.Name = "TextBox_KritiskRH"
        Me.TextBox_KritiskRH.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_KritiskRH.TabIndex = 234
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label22.Location = New System.Drawing.Point(25, 611)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(196, 17)
        Me.Label22.TabIndex = 233
        Me.Label22.Text = "Kritisk nivå på relativ fuktighet"
        '
        'Fas3_totheend_CheckBox
        '
        Me.Fas3_totheend_CheckBox.AutoSize = True
        Me.Fas3_totheend_CheckBox.Location = New System.Drawing.Point(585, 303)
        Me.Fas3_totheend_CheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Fas3_totheend_CheckBox.Name = "Fas3_totheend_CheckBox"
        Me.Fas3_totheend_CheckBox.Size = New System.Drawing.Size(173, 17)
        Me.Fas3_totheend_CheckBox.TabIndex = 236
        Me.Fas3_totheend_CheckBox.Text = "Faser 3 är det slutliga tillståndet"
        Me.Fas3_totheend_CheckBox.UseVisualStyleBackColor = True
        '
        'Fas3_totheend_Label
        '
        Me.Fas3_totheend_Label.AutoSize = True
        Me.Fas3_totheend_Label.Location = New System.Drawing.Point(265, 199)
        Me.Fas3_totheend_Label.Name = "Fas3_totheend_Label"
        Me.Fas3_totheend_Label.Size = New System.Drawing.Size(110, 13)
        Me.Fas3_totheend_Label.TabIndex = 237
        Me.Fas3_totheend_Label.Text = "Fas3_totheend_Label"
        Me.Fas3_totheend_Label.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(223, 238)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 20)
        Me.Label19.TabIndex = 243
        Me.Label19.Text = "=>"
        '
        'Diagram_Stop_Month_ComboBox
        '
        Me.Diagram_Stop_Month_ComboBox.FormattingEnabled = True
        Me.Diagram_Stop_Month_ComboBox.Location = New System.Drawing.Point(325, 238)
        Me.Diagram_Stop_Month_ComboBox.Name = "Diagram_Stop_Month_ComboBox"
        Me.Diagram_Stop_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Diagram_Stop_Month_ComboBox.TabIndex = 242
        '
        'Diagram_Stop_Year_ComboBox
        '
        Me.Diagram_Stop_Year_ComboBox.FormattingEnabled = True
        Me.Diagram_Stop_Year_ComboBox.Location = New System.Drawing.Point(257, 238)
        Me.Diagram_Stop_Year_ComboBox.Name = "Diagram_Stop_Year_ComboBox"
        Me.Diagram_Stop_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Diagram_Stop_Year_ComboBox.TabIndex = 241
        '
        'Diagram_Start_Month_ComboBox
        '
        Me.Diagram_Start_Month_ComboBox.FormattingEnabled = True
        Me.Diagram_Start_Month_ComboBox.Location = New System.Drawing.Point(129, 238)
        Me.Diagram_Start_Month_ComboBox.Name = "Diagram_Start_Month_ComboBox"
        Me.Diagram_Start_Month_ComboBox.Size = New System.Drawing.Size(88, 21)
        Me.Diagram_Start_Month_ComboBox.TabIndex = 240
        '
        'Diagram_Start_Year_ComboBox
        '
        Me.Diagram_Start_Year_ComboBox.FormattingEnabled = True
        Me.Diagram_Start_Year_ComboBox.Location = New System.Drawing.Point(62, 238)
        Me.Diagram_Start_Year_ComboBox.Name = "Diagram_Start_Year_ComboBox"
        Me.Diagram_Start_Year_ComboBox.Size = New System.Drawing.Size(61, 21)
        Me.Diagram_Start_Year_ComboBox.TabIndex = 239
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(62, 222)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 238
        Me.Label20.Text = "Diagram start"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(254, 223)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 13)
        Me.Label21.TabIndex = 244
        Me.Label21.Text = "Diagram slut"
        '
        'FelOrdning_4_Label
        '
        Me.FelOrdning_4_Label.AutoSize = True
        Me.FelOrdning_4_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FelOrdning_4_Label.ForeColor = System.Drawing.Color.Sienna
        Me.FelOrdning_4_Label.Location = New System.Drawing.Point(447, 240)
        Me.FelOrdning_4_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FelOrdning_4_Label.Name = "FelOrdning_4_Label"
        Me.FelOrdning_4_Label.Size = New System.Drawing.Size(211, 17)
        Me.FelOrdning_4_Label.TabIndex = 245
        Me.FelOrdning_4_Label.Text = "Start och stopp i fel ordning"
        '
        'UseSpecificYear_CheckBox
        '
        Me.UseSpecificYear_CheckBox.AutoSize = True
        Me.UseSpecificYear_CheckBox.Location = New System.Drawing.Point(133, 64)
        Me.UseSpecificYear_CheckBox.Name = "UseSpecificYear_CheckBox"
        Me.UseSpecificYear_CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.UseSpecificYear_CheckBox.TabIndex = 246
        Me.UseSpecificYear_CheckBox.Text = "Använd specifika år"
        Me.UseSpecificYear_CheckBox.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(447, 242)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(300, 15)
        Me.PictureBox4.TabIndex = 247
        Me.PictureBox4.TabStop = False
        '
        'Schedule_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 767)
        Me.Controls.Add(Me.UseSpecificYear_CheckBox)
        Me.Controls.Add(Me.FelOrdning_4_Label)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Diagram_Stop_Month_ComboBox)
        Me.Controls.Add(Me.Diagram_Stop_Year_ComboBox)
        Me.Controls.Add(Me.Diagram_Start_Month_ComboBox)
        Me.Controls.Add(Me.Diagram_Start_Year_ComboBox)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Fas3_totheend_Label)
        Me.Controls.Add(Me.Fas3_totheend_CheckBox)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox_KritiskRH)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox_Fan_3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox_Fan_2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox_Fan_1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Sammatemp_CheckBox_3)
        Me.Controls.Add(Me.Sammatemp_CheckBox_2)
        Me.Controls.Add(Me.Sammatemp_CheckBox_1)
        Me.Controls.Add(Me.Row_Label_3)
        Me.Controls.Add(Me.Row_Label_2)
        Me.Controls.Add(Me.Row_Label_1)
        Me.Controls.Add(Me.Fas3_TextBox_12)
        Me.Controls.Add(Me.Fas2_TextBox_12)
        Me.Controls.Add(Me.M_Label_12)
        Me.Controls.Add(Me.Fas1_TextBox_12)
        Me.Controls.Add(Me.Fas3_TextBox_11)
        Me.Controls.Add(Me.Fas2_TextBox_11)
        Me.Controls.Add(Me.M_Label_11)
        Me.Controls.Add(Me.Fas1_TextBox_11)
        Me.Controls.Add(Me.Fas3_TextBox_10)
        Me.Controls.Add(Me.Fas2_TextBox_10)
        Me.Controls.Add(Me.M_Label_10)
        Me.Controls.Add(Me.Fas1_TextBox_10)
        Me.Controls.Add(Me.Fas3_TextBox_9)
        Me.Controls.Add(Me.Fas2_TextBox_9)
        Me.Controls.Add(Me.M_Label_9)
        Me.Controls.Add(Me.Fas1_TextBox_9)
        Me.Controls.Add(Me.Fas3_TextBox_8)
        Me.Controls.Add(Me.Fas2_TextBox_8)
        Me.Controls.Add(Me.M_Label_8)
        Me.Controls.Add(Me.Fas1_TextBox_8)
        Me.Controls.Add(Me.Fas3_TextBox_7)
        Me.Controls.Add(Me.Fas2_TextBox_7)
        Me.Controls.Add(Me.M_Label_7)
        Me.Controls.Add(Me.Fas1_TextBox_7)
        Me.Controls.Add(Me.Fas3_TextBox_6)
        Me.Controls.Add(Me.Fas2_TextBox_6)
        Me.Controls.Add(Me.M_Label_6)
        Me.Controls.Add(Me.Fas1_TextBox_6)
        Me.Controls.Add(Me.Fas3_TextBox_5)
        Me.Controls.Add(Me.Fas2_TextBox_5)
        Me.Controls.Add(Me.M_Label_5)
        Me.Controls.Add(Me.Fas1_TextBox_5)
        Me.Controls.Add(Me.Fas3_TextBox_4)
        Me.Controls.Add(Me.Fas2_TextBox_4)
        Me.Controls.Add(Me.M_Label_4)
        Me.Controls.Add(Me.Fas1_TextBox_4)
        Me.Controls.Add(Me.Fas3_TextBox_3)
        Me.Controls.Add(Me.Fas2_TextBox_3)
        Me.Controls.Add(Me.M_Label_3)
        Me.Controls.Add(Me.Fas1_TextBox_3)
        Me.Controls.Add(Me.Fas3_TextBox_2)
        Me.Controls.Add(Me.Fas2_TextBox_2)
        Me.Controls.Add(Me.M_Label_2)
        Me.Controls.Add(Me.Fas1_TextBox_2)
        Me.Controls.Add(Me.Fas3_TextBox_1)
        Me.Controls.Add(Me.Fas2_TextBox_1)
        Me.Controls.Add(Me.M_Label_1)
        Me.Controls.Add(Me.Fas1_TextBox_1)
        Me.Controls.Add(Me.Label_Descr_T1)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.NrOfYear_ComboBox)
        Me.Controls.Add(Me.AutoDatum_3_Label)
        Me.Controls.Add(Me.AutoDatum_2_Label)
        Me.Controls.Add(Me.Autostart_CheckBox)
        Me.Controls.Add(Me.Default_CheckBox)
        Me.Controls.Add(Me.FelOrdning_3_Label)
        Me.Controls.Add(Me.FelOrdning_2_Label)
        Me.Controls.Add(Me.FelOrdning_1_Label)
        Me.Controls.Add(Me.DebugView_CheckBox)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Debug_Panel)
        Me.Controls.Add(Me.StartÅr_TextBox)
        Me.Controls.Add(Me.StartÅr_Label)
        Me.Controls.Add(Me.NrOfYear_Label)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Fas_3_Stop_Month_ComboBox)
        Me.Controls.Add(Me.Fas_3_Stop_Year_ComboBox)
        Me.Controls.Add(Me.Fas_3_Start_Month_ComboBox)
        Me.Controls.Add(Me.Fas_3_Start_Year_ComboBox)
        Me.Controls.Add(Me.Fas_2_Stop_Month_ComboBox)
        Me.Controls.Add(Me.Fas_2_Stop_Year_ComboBox)
        Me.Controls.Add(Me.Fas_2_Start_Month_ComboBox)
        Me.Controls.Add(Me.Fas_2_Start_Year_ComboBox)
        Me.Controls.Add(Me.Fas_1_Stop_Month_ComboBox)
        Me.Controls.Add(Me.Fas_1_Stop_Year_ComboBox)
        Me.Controls.Add(Me.Fas_1_Start_Month_ComboBox)
        Me.Controls.Add(Me.Fas_1_Start_Year_ComboBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Head_PictureBox)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.H_Label)
        Me.Controls.Add(Me.Fas3_Label)
        Me.Controls.Add(Me.Fas2_Label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Fas1_Label)
        Me.Controls.Add(Me.PictureBox4)
        Me.Name = "Schedule_Form"
        Me.Text = "Tidplan"
        CType(Me.Head_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Debug_Panel.ResumeLayout(False)
        Me.Debug_Panel.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
