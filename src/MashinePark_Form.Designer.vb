Partial Class MashinePark_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.RowLabel_1 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.RowLabel_2 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.RowLabel_3 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.RowLabel_4 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.RowLabel_5 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.RowLabel_10 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.RowLabel_9 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.RowLabel_8 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.RowLabel_7 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.RowLabel_6 = New System.Windows.Forms.Label()
        Me.RowLabel_13 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.RowLabel_12 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.RowLabel_11 = New System.Windows.Forms.Label()
        Me.Data_2_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_13 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.CheckBox_1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_5 = New System.Windows.Forms.CheckBox()
        Me.Sort_Label_1 = New System.Windows.Forms.Label()
        Me.Sort_Label_2 = New System.Windows.Forms.Label()
        Me.Sort_Label_3 = New System.Windows.Forms.Label()
        Me.Sort_Label_4 = New System.Windows.Forms.Label()
        Me.Sort_Label_6 = New System.Windows.Forms.Label()
        Me.Sort_Label_7 = New System.Windows.Forms.Label()
        Me.Sort_Label_8 = New System.Windows.Forms.Label()
        Me.Sort_Label_9 = New System.Windows.Forms.Label()
        Me.Sort_Label_10 = New System.Windows.Forms.Label()
        Me.Sort_Label_11 = New System.Windows.Forms.Label()
        Me.Sort_Label_12 = New System.Windows.Forms.Label()
        Me.Sort_Label_13 = New System.Windows.Forms.Label()
        Me.Sort_Label_5 = New System.Windows.Forms.Label()
        Me.Head_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Head_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Head_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Head_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Head_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Head_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Head_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Head_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Sort_Label_14 = New System.Windows.Forms.Label()
        Me.Data_8_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.RowLabel_14 = New System.Windows.Forms.Label()
        Me.Data_1_TextBox_14 = New System.Windows.Forms.TextBox()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.MonthInputHeader_Label = New System.Windows.Forms.Label()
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
        Me.MontInput_Panel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ViaÅr_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Set_PictureBox = New System.Windows.Forms.PictureBox()
        Me.MonthPanelCancel_Button = New System.Windows.Forms.Button()
        Me.MonthPanelOK_Button = New System.Windows.Forms.Button()
        Me.Base_Panel = New System.Windows.Forms.Panel()
        Me.KlimatPåverkan_Button = New System.Windows.Forms.Button()
        Me.Data_PictureBox_8 = New System.Windows.Forms.PictureBox()
        Me.Data_PictureBox_7 = New System.Windows.Forms.PictureBox()
        Me.Data_PictureBox_6 = New System.Windows.Forms.PictureBox()
        Me.Data_PictureBox_5 = New System.Windows.Forms.PictureBox()
        Me.Data_PictureBox_4 = New System.Windows.Forms.PictureBox()
        Me.Data_PictureBox_3 = New System.Windows.Forms.PictureBox()
        Me.Data_PictureBox_2 = New System.Windows.Forms.PictureBox()
        Me.Data_Button_8 = New System.Windows.Forms.Button()
        Me.Data_Button_7 = New System.Windows.Forms.Button()
        Me.Data_Button_6 = New System.Windows.Forms.Button()
        Me.Data_Button_5 = New System.Windows.Forms.Button()
        Me.Data_Button_4 = New System.Windows.Forms.Button()
        Me.Data_Button_3 = New System.Windows.Forms.Button()
        Me.Data_Button_2 = New System.Windows.Forms.Button()
        Me.Data_PictureBox_1 = New System.Windows.Forms.PictureBox()
        Me.Data_Button_1 = New System.Windows.Forms.Button()
        Me.Data_8_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Data_8_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Data_7_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Data_6_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Data_5_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Data_4_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Data_3_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Data_2_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.NrOf_Mashine_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox_M8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_M1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.KlimatPåverkan_Panel = New System.Windows.Forms.Panel()
        Me.ReadMore_Button = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.KlimatPåverkan_Caqncel_Button = New System.Windows.Forms.Button()
        Me.KlimatPåverkan_OK_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.KlimatPåverkan__Annat_TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.KlimatPåverkan__Gas_TextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.KlimatPåverkan__Olja_TextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.KlimatPåverkan__Fjärrvärme_TextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.KlimatPåverkan__El_TextBox = New System.Windows.Forms.TextBox()
        Me.MontInput_Panel.SuspendLayout()
        CType(Me.Set_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Base_Panel.SuspendLayout()
        CType(Me.Data_PictureBox_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_PictureBox_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_PictureBox_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_PictureBox_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_PictureBox_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_PictureBox_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_PictureBox_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Data_PictureBox_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KlimatPåverkan_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(58, 755)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(260, 20)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Läs in standardvärden"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 53)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Antal maskintyper"
        '
        'Data_1_TextBox_1
        '
        Me.Data_1_TextBox_1.Location = New System.Drawing.Point(278, 39)
        Me.Data_1_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_1.Name = "Data_1_TextBox_1"
        Me.Data_1_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_1.TabIndex = 10
        Me.Data_1_TextBox_1.Text = "0"
        Me.Data_1_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_1
        '
        Me.RowLabel_1.AutoSize = True
        Me.RowLabel_1.Location = New System.Drawing.Point(249, 42)
        Me.RowLabel_1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_1.Name = "RowLabel_1"
        Me.RowLabel_1.Size = New System.Drawing.Size(16, 13)
        Me.RowLabel_1.TabIndex = 9
        Me.RowLabel_1.Text = "Id"
        Me.RowLabel_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_2
        '
        Me.Data_1_TextBox_2.Location = New System.Drawing.Point(278, 64)
        Me.Data_1_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_2.Name = "Data_1_TextBox_2"
        Me.Data_1_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_2.TabIndex = 12
        Me.Data_1_TextBox_2.Text = "0"
        Me.Data_1_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_2
        '
        Me.RowLabel_2.AutoSize = True
        Me.RowLabel_2.Location = New System.Drawing.Point(215, 64)
        Me.RowLabel_2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_2.Name = "RowLabel_2"
        Me.RowLabel_2.Size = New System.Drawing.Size(57, 13)
        Me.RowLabel_2.TabIndex = 11
        Me.RowLabel_2.Text = "Antal fas 1"
        Me.RowLabel_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_3
        '
        Me.Data_1_TextBox_3.Location = New System.Drawing.Point(279, 87)
        Me.Data_1_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_3.Name = "Data_1_TextBox_3"
        Me.Data_1_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_3.TabIndex = 14
        Me.Data_1_TextBox_3.Text = "0"
        Me.Data_1_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_3
        '
        Me.RowLabel_3.AutoSize = True
        Me.RowLabel_3.Location = New System.Drawing.Point(215, 90)
        Me.RowLabel_3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_3.Name = "RowLabel_3"
        Me.RowLabel_3.Size = New System.Drawing.Size(57, 13)
        Me.RowLabel_3.TabIndex = 13
        Me.RowLabel_3.Text = "Antal fas 2"
        Me.RowLabel_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_4
        '
        Me.Data_1_TextBox_4.Location = New System.Drawing.Point(277, 112)
        Me.Data_1_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_4.Name = "Data_1_TextBox_4"
        Me.Data_1_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_4.TabIndex = 16
        Me.Data_1_TextBox_4.Text = "0"
        Me.Data_1_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_4
        '
        Me.RowLabel_4.AutoSize = True
        Me.RowLabel_4.Location = New System.Drawing.Point(215, 115)
        Me.RowLabel_4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_4.Name = "RowLabel_4"
        Me.RowLabel_4.Size = New System.Drawing.Size(57, 13)
        Me.RowLabel_4.TabIndex = 15
        Me.RowLabel_4.Text = "Antal fas 3"
        Me.RowLabel_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_6
        '
        Me.Data_1_TextBox_6.Location = New System.Drawing.Point(279, 188)
        Me.Data_1_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_6.Name = "Data_1_TextBox_6"
        Me.Data_1_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_6.TabIndex = 18
        Me.Data_1_TextBox_6.Text = "0"
        Me.Data_1_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_5
        '
        Me.RowLabel_5.AutoSize = True
        Me.RowLabel_5.Location = New System.Drawing.Point(198, 164)
        Me.RowLabel_5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_5.Name = "RowLabel_5"
        Me.RowLabel_5.Size = New System.Drawing.Size(76, 13)
        Me.RowLabel_5.TabIndex = 17
        Me.RowLabel_5.Text = "Termostatstyrd"
        Me.RowLabel_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_11
        '
        Me.Data_1_TextBox_11.Location = New System.Drawing.Point(279, 308)
        Me.Data_1_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_11.Name = "Data_1_TextBox_11"
        Me.Data_1_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_11.TabIndex = 28
        Me.Data_1_TextBox_11.Text = "0"
        Me.Data_1_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_10
        '
        Me.RowLabel_10.AutoSize = True
        Me.RowLabel_10.Location = New System.Drawing.Point(189, 287)
        Me.RowLabel_10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_10.Name = "RowLabel_10"
        Me.RowLabel_10.Size = New System.Drawing.Size(84, 13)
        Me.RowLabel_10.TabIndex = 27
        Me.RowLabel_10.Text = "Värmeeffekt gas"
        Me.RowLabel_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_10
        '
        Me.Data_1_TextBox_10.Location = New System.Drawing.Point(279, 284)
        Me.Data_1_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_10.Name = "Data_1_TextBox_10"
        Me.Data_1_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_10.TabIndex = 26
        Me.Data_1_TextBox_10.Text = "0"
        Me.Data_1_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_9
        '
        Me.RowLabel_9.AutoSize = True
        Me.RowLabel_9.Location = New System.Drawing.Point(190, 260)
        Me.RowLabel_9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_9.Name = "RowLabel_9"
        Me.RowLabel_9.Size = New System.Drawing.Size(83, 13)
        Me.RowLabel_9.TabIndex = 25
        Me.RowLabel_9.Text = "Värmeeffekt olja"
        Me.RowLabel_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_9
        '
        Me.Data_1_TextBox_9.Location = New System.Drawing.Point(279, 260)
        Me.Data_1_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_9.Name = "Data_1_TextBox_9"
        Me.Data_1_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_9.TabIndex = 24
        Me.Data_1_TextBox_9.Text = "0"
        Me.Data_1_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_8
        '
        Me.RowLabel_8.AutoSize = True
        Me.RowLabel_8.Location = New System.Drawing.Point(160, 236)
        Me.RowLabel_8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_8.Name = "RowLabel_8"
        Me.RowLabel_8.Size = New System.Drawing.Size(113, 13)
        Me.RowLabel_8.TabIndex = 23
        Me.RowLabel_8.Text = "Värmeeffekt fjärrvärme"
        Me.RowLabel_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_8
        '
        Me.Data_1_TextBox_8.Location = New System.Drawing.Point(279, 236)
        Me.Data_1_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_8.Name = "Data_1_TextBox_8"
        Me.Data_1_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_8.TabIndex = 22
        Me.Data_1_TextBox_8.Text = "0"
        Me.Data_1_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_7
        '
        Me.RowLabel_7.AutoSize = True
        Me.RowLabel_7.Location = New System.Drawing.Point(198, 212)
        Me.RowLabel_7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_7.Name = "RowLabel_7"
        Me.RowLabel_7.Size = New System.Drawing.Size(75, 13)
        Me.RowLabel_7.TabIndex = 21
        Me.RowLabel_7.Text = "Värmeeffekt el"
        Me.RowLabel_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_7
        '
        Me.Data_1_TextBox_7.Location = New System.Drawing.Point(279, 212)
        Me.Data_1_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_7.Name = "Data_1_TextBox_7"
        Me.Data_1_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_7.TabIndex = 20
        Me.Data_1_TextBox_7.Text = "0"
        Me.Data_1_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_6
        '
        Me.RowLabel_6.AutoSize = True
        Me.RowLabel_6.Location = New System.Drawing.Point(209, 188)
        Me.RowLabel_6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_6.Name = "RowLabel_6"
        Me.RowLabel_6.Size = New System.Drawing.Size(64, 13)
        Me.RowLabel_6.TabIndex = 19
        Me.RowLabel_6.Text = "Drifteffekt el"
        Me.RowLabel_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RowLabel_13
        '
        Me.RowLabel_13.AutoSize = True
        Me.RowLabel_13.Location = New System.Drawing.Point(178, 359)
        Me.RowLabel_13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_13.Name = "RowLabel_13"
        Me.RowLabel_13.Size = New System.Drawing.Size(95, 13)
        Me.RowLabel_13.TabIndex = 33
        Me.RowLabel_13.Text = "Hyreskostnad/dag"
        Me.RowLabel_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_13
        '
        Me.Data_1_TextBox_13.Location = New System.Drawing.Point(279, 356)
        Me.Data_1_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_13.Name = "Data_1_TextBox_13"
        Me.Data_1_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_13.TabIndex = 32
        Me.Data_1_TextBox_13.Text = "0"
        Me.Data_1_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_12
        '
        Me.RowLabel_12.AutoSize = True
        Me.RowLabel_12.Location = New System.Drawing.Point(171, 335)
        Me.RowLabel_12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_12.Name = "RowLabel_12"
        Me.RowLabel_12.Size = New System.Drawing.Size(104, 13)
        Me.RowLabel_12.TabIndex = 31
        Me.RowLabel_12.Text = "Servicekostnad/dag"
        Me.RowLabel_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_12
        '
        Me.Data_1_TextBox_12.Location = New System.Drawing.Point(279, 332)
        Me.Data_1_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_12.Name = "Data_1_TextBox_12"
        Me.Data_1_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_12.TabIndex = 30
        Me.Data_1_TextBox_12.Text = "0"
        Me.Data_1_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_11
        '
        Me.RowLabel_11.AutoSize = True
        Me.RowLabel_11.Location = New System.Drawing.Point(179, 311)
        Me.RowLabel_11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_11.Name = "RowLabel_11"
        Me.RowLabel_11.Size = New System.Drawing.Size(94, 13)
        Me.RowLabel_11.TabIndex = 29
        Me.RowLabel_11.Text = "Värmeeffekt annat"
        Me.RowLabel_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_2_TextBox_13
        '
        Me.Data_2_TextBox_13.Location = New System.Drawing.Point(339, 356)
        Me.Data_2_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_13.Name = "Data_2_TextBox_13"
        Me.Data_2_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_13.TabIndex = 49
        Me.Data_2_TextBox_13.Text = "0"
        Me.Data_2_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_12
        '
        Me.Data_2_TextBox_12.Location = New System.Drawing.Point(339, 332)
        Me.Data_2_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_12.Name = "Data_2_TextBox_12"
        Me.Data_2_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_12.TabIndex = 48
        Me.Data_2_TextBox_12.Text = "0"
        Me.Data_2_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_11
        '
        Me.Data_2_TextBox_11.Location = New System.Drawing.Point(339, 308)
        Me.Data_2_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_11.Name = "Data_2_TextBox_11"
        Me.Data_2_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_11.TabIndex = 47
        Me.Data_2_TextBox_11.Text = "0"
        Me.Data_2_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_10
        '
        Me.Data_2_TextBox_10.Location = New System.Drawing.Point(339, 284)
        Me.Data_2_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_10.Name = "Data_2_TextBox_10"
        Me.Data_2_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_10.TabIndex = 46
        Me.Data_2_TextBox_10.Text = "0"
        Me.Data_2_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_9
        '
        Me.Data_2_TextBox_9.Location = New System.Drawing.Point(339, 260)
        Me.Data_2_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_9.Name = "Data_2_TextBox_9"
        Me.Data_2_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_9.TabIndex = 45
        Me.Data_2_TextBox_9.Text = "0"
        Me.Data_2_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_8
        '
        Me.Data_2_TextBox_8.Location = New System.Drawing.Point(339, 236)
        Me.Data_2_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_8.Name = "Data_2_TextBox_8"
        Me.Data_2_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_8.TabIndex = 44
        Me.Data_2_TextBox_8.Text = "0"
        Me.Data_2_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_7
        '
        Me.Data_2_TextBox_7.Location = New System.Drawing.Point(339, 212)
        Me.Data_2_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_7.Name = "Data_2_TextBox_7"
        Me.Data_2_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_7.TabIndex = 43
        Me.Data_2_TextBox_7.Text = "0"
        Me.Data_2_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_6
        '
        Me.Data_2_TextBox_6.Location = New System.Drawing.Point(339, 188)
        Me.Data_2_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_6.Name = "Data_2_TextBox_6"
        Me.Data_2_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_6.TabIndex = 42
        Me.Data_2_TextBox_6.Text = "0"
        Me.Data_2_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_1
        '
        Me.Data_2_TextBox_1.Location = New System.Drawing.Point(338, 39)
        Me.Data_2_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_1.Name = "Data_2_TextBox_1"
        Me.Data_2_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_1.TabIndex = 38
        Me.Data_2_TextBox_1.Text = "0"
        Me.Data_2_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_13
        '
        Me.Data_3_TextBox_13.Location = New System.Drawing.Point(399, 356)
        Me.Data_3_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_13.Name = "Data_3_TextBox_13"
        Me.Data_3_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_13.TabIndex = 63
        Me.Data_3_TextBox_13.Text = "0"
        Me.Data_3_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_12
        '
        Me.Data_3_TextBox_12.Location = New System.Drawing.Point(399, 332)
        Me.Data_3_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_12.Name = "Data_3_TextBox_12"
        Me.Data_3_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_12.TabIndex = 62
        Me.Data_3_TextBox_12.Text = "0"
        Me.Data_3_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_11
        '
        Me.Data_3_TextBox_11.Location = New System.Drawing.Point(399, 308)
        Me.Data_3_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_11.Name = "Data_3_TextBox_11"
        Me.Data_3_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_11.TabIndex = 61
        Me.Data_3_TextBox_11.Text = "0"
        Me.Data_3_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_10
        '
        Me.Data_3_TextBox_10.Location = New System.Drawing.Point(399, 284)
        Me.Data_3_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_10.Name = "Data_3_TextBox_10"
        Me.Data_3_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_10.TabIndex = 60
        Me.Data_3_TextBox_10.Text = "0"
        Me.Data_3_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_9
        '
        Me.Data_3_TextBox_9.Location = New System.Drawing.Point(399, 260)
        Me.Data_3_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_9.Name = "Data_3_TextBox_9"
        Me.Data_3_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_9.TabIndex = 59
        Me.Data_3_TextBox_9.Text = "0"
        Me.Data_3_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_8
        '
        Me.Data_3_TextBox_8.Location = New System.Drawing.Point(399, 236)
        Me.Data_3_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_8.Name = "Data_3_TextBox_8"
        Me.Data_3_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_8.TabIndex = 58
        Me.Data_3_TextBox_8.Text = "0"
        Me.Data_3_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_7
        '
        Me.Data_3_TextBox_7.Location = New System.Drawing.Point(399, 212)
        Me.Data_3_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_7.Name = "Data_3_TextBox_7"
        Me.Data_3_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_7.TabIndex = 57
        Me.Data_3_TextBox_7.Text = "0"
        Me.Data_3_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_6
        '
        Me.Data_3_TextBox_6.Location = New System.Drawing.Point(399, 188)
        Me.Data_3_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_6.Name = "Data_3_TextBox_6"
        Me.Data_3_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_6.TabIndex = 56
        Me.Data_3_TextBox_6.Text = "0"
        Me.Data_3_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_1
        '
        Me.Data_3_TextBox_1.Location = New System.Drawing.Point(398, 39)
        Me.Data_3_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_1.Name = "Data_3_TextBox_1"
        Me.Data_3_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_1.TabIndex = 52
        Me.Data_3_TextBox_1.Text = "0"
        Me.Data_3_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_13
        '
        Me.Data_4_TextBox_13.Location = New System.Drawing.Point(459, 356)
        Me.Data_4_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_13.Name = "Data_4_TextBox_13"
        Me.Data_4_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_13.TabIndex = 77
        Me.Data_4_TextBox_13.Text = "0"
        Me.Data_4_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_12
        '
        Me.Data_4_TextBox_12.Location = New System.Drawing.Point(459, 332)
        Me.Data_4_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_12.Name = "Data_4_TextBox_12"
        Me.Data_4_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_12.TabIndex = 76
        Me.Data_4_TextBox_12.Text = "0"
        Me.Data_4_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_11
        '
        Me.Data_4_TextBox_11.Location = New System.Drawing.Point(459, 308)
        Me.Data_4_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_11.Name = "Data_4_TextBox_11"
        Me.Data_4_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_11.TabIndex = 75
        Me.Data_4_TextBox_11.Text = "0"
        Me.Data_4_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_10
        '
        Me.Data_4_TextBox_10.Location = New System.Drawing.Point(459, 284)
        Me.Data_4_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_10.Name = "Data_4_TextBox_10"
        Me.Data_4_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_10.TabIndex = 74
        Me.Data_4_TextBox_10.Text = "0"
        Me.Data_4_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_9
        '
        Me.Data_4_TextBox_9.Location = New System.Drawing.Point(459, 260)
        Me.Data_4_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_9.Name = "Data_4_TextBox_9"
        Me.Data_4_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_9.TabIndex = 73
        Me.Data_4_TextBox_9.Text = "0"
        Me.Data_4_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_8
        '
        Me.Data_4_TextBox_8.Location = New System.Drawing.Point(459, 236)
        Me.Data_4_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_8.Name = "Data_4_TextBox_8"
        Me.Data_4_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_8.TabIndex = 72
        Me.Data_4_TextBox_8.Text = "0"
        Me.Data_4_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_7
        '
        Me.Data_4_TextBox_7.Location = New System.Drawing.Point(459, 212)
        Me.Data_4_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_7.Name = "Data_4_TextBox_7"
        Me.Data_4_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_7.TabIndex = 71
        Me.Data_4_TextBox_7.Text = "0"
        Me.Data_4_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_6
        '
        Me.Data_4_TextBox_6.Location = New System.Drawing.Point(459, 188)
        Me.Data_4_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_6.Name = "Data_4_TextBox_6"
        Me.Data_4_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_6.TabIndex = 70
        Me.Data_4_TextBox_6.Text = "0"
        Me.Data_4_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_1
        '
        Me.Data_4_TextBox_1.Location = New System.Drawing.Point(458, 39)
        Me.Data_4_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_1.Name = "Data_4_TextBox_1"
        Me.Data_4_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_1.TabIndex = 66
        Me.Data_4_TextBox_1.Text = "0"
        Me.Data_4_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_13
        '
        Me.Data_8_TextBox_13.Location = New System.Drawing.Point(699, 356)
        Me.Data_8_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_13.Name = "Data_8_TextBox_13"
        Me.Data_8_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_13.TabIndex = 133
        Me.Data_8_TextBox_13.Text = "0"
        Me.Data_8_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_12
        '
        Me.Data_8_TextBox_12.Location = New System.Drawing.Point(699, 332)
        Me.Data_8_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_12.Name = "Data_8_TextBox_12"
        Me.Data_8_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_12.TabIndex = 132
        Me.Data_8_TextBox_12.Text = "0"
        Me.Data_8_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_11
        '
        Me.Data_8_TextBox_11.Location = New System.Drawing.Point(699, 308)
        Me.Data_8_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_11.Name = "Data_8_TextBox_11"
        Me.Data_8_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_11.TabIndex = 131
        Me.Data_8_TextBox_11.Text = "0"
        Me.Data_8_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_10
        '
        Me.Data_8_TextBox_10.Location = New System.Drawing.Point(699, 284)
        Me.Data_8_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_10.Name = "Data_8_TextBox_10"
        Me.Data_8_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_10.TabIndex = 130
        Me.Data_8_TextBox_10.Text = "0"
        Me.Data_8_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_9
        '
        Me.Data_8_TextBox_9.Location = New System.Drawing.Point(699, 260)
        Me.Data_8_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_9.Name = "Data_8_TextBox_9"
        Me.Data_8_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_9.TabIndex = 129
        Me.Data_8_TextBox_9.Text = "0"
        Me.Data_8_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_8
        '
        Me.Data_8_TextBox_8.Location = New System.Drawing.Point(699, 236)
        Me.Data_8_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_8.Name = "Data_8_TextBox_8"
        Me.Data_8_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_8.TabIndex = 128
        Me.Data_8_TextBox_8.Text = "0"
        Me.Data_8_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_7
        '
        Me.Data_8_TextBox_7.Location = New System.Drawing.Point(699, 212)
        Me.Data_8_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_7.Name = "Data_8_TextBox_7"
        Me.Data_8_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_7.TabIndex = 127
        Me.Data_8_TextBox_7.Text = "0"
        Me.Data_8_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_6
        '
        Me.Data_8_TextBox_6.Location = New System.Drawing.Point(699, 188)
        Me.Data_8_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_6.Name = "Data_8_TextBox_6"
        Me.Data_8_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_6.TabIndex = 126
        Me.Data_8_TextBox_6.Text = "0"
        Me.Data_8_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_1
        '
        Me.Data_8_TextBox_1.Location = New System.Drawing.Point(698, 39)
        Me.Data_8_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_1.Name = "Data_8_TextBox_1"
        Me.Data_8_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_1.TabIndex = 122
        Me.Data_8_TextBox_1.Text = "0"
        Me.Data_8_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_13
        '
        Me.Data_7_TextBox_13.Location = New System.Drawing.Point(639, 356)
        Me.Data_7_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_13.Name = "Data_7_TextBox_13"
        Me.Data_7_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_13.TabIndex = 119
        Me.Data_7_TextBox_13.Text = "0"
        Me.Data_7_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_12
        '
        Me.Data_7_TextBox_12.Location = New System.Drawing.Point(639, 332)
        Me.Data_7_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_12.Name = "Data_7_TextBox_12"
        Me.Data_7_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_12.TabIndex = 118
        Me.Data_7_TextBox_12.Text = "0"
        Me.Data_7_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_11
        '
        Me.Data_7_TextBox_11.Location = New System.Drawing.Point(639, 308)
        Me.Data_7_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_11.Name = "Data_7_TextBox_11"
        Me.Data_7_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_11.TabIndex = 117
        Me.Data_7_TextBox_11.Text = "0"
        Me.Data_7_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_10
        '
        Me.Data_7_TextBox_10.Location = New System.Drawing.Point(639, 284)
        Me.Data_7_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_10.Name = "Data_7_TextBox_10"
        Me.Data_7_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_10.TabIndex = 116
        Me.Data_7_TextBox_10.Text = "0"
        Me.Data_7_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_9
        '
        Me.Data_7_TextBox_9.Location = New System.Drawing.Point(639, 260)
        Me.Data_7_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_9.Name = "Data_7_TextBox_9"
        Me.Data_7_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_9.TabIndex = 115
        Me.Data_7_TextBox_9.Text = "0"
        Me.Data_7_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_8
        '
        Me.Data_7_TextBox_8.Location = New System.Drawing.Point(639, 236)
        Me.Data_7_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_8.Name = "Data_7_TextBox_8"
        Me.Data_7_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_8.TabIndex = 114
        Me.Data_7_TextBox_8.Text = "0"
        Me.Data_7_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_7
        '
        Me.Data_7_TextBox_7.Location = New System.Drawing.Point(639, 212)
        Me.Data_7_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_7.Name = "Data_7_TextBox_7"
        Me.Data_7_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_7.TabIndex = 113
        Me.Data_7_TextBox_7.Text = "0"
        Me.Data_7_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_6
        '
        Me.Data_7_TextBox_6.Location = New System.Drawing.Point(639, 188)
        Me.Data_7_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_6.Name = "Data_7_TextBox_6"
        Me.Data_7_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_6.TabIndex = 112
        Me.Data_7_TextBox_6.Text = "0"
        Me.Data_7_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_1
        '
        Me.Data_7_TextBox_1.Location = New System.Drawing.Point(638, 39)
        Me.Data_7_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_1.Name = "Data_7_TextBox_1"
        Me.Data_7_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_1.TabIndex = 108
        Me.Data_7_TextBox_1.Text = "0"
        Me.Data_7_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_13
        '
        Me.Data_6_TextBox_13.Location = New System.Drawing.Point(579, 356)
        Me.Data_6_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_13.Name = "Data_6_TextBox_13"
        Me.Data_6_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_13.TabIndex = 105
        Me.Data_6_TextBox_13.Text = "0"
        Me.Data_6_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_12
        '
        Me.Data_6_TextBox_12.Location = New System.Drawing.Point(579, 332)
        Me.Data_6_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_12.Name = "Data_6_TextBox_12"
        Me.Data_6_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_12.TabIndex = 104
        Me.Data_6_TextBox_12.Text = "0"
        Me.Data_6_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_11
        '
        Me.Data_6_TextBox_11.Location = New System.Drawing.Point(579, 308)
        Me.Data_6_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_11.Name = "Data_6_TextBox_11"
        Me.Data_6_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_11.TabIndex = 103
        Me.Data_6_TextBox_11.Text = "0"
        Me.Data_6_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_10
        '
        Me.Data_6_TextBox_10.Location = New System.Drawing.Point(579, 284)
        Me.Data_6_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_10.Name = "Data_6_TextBox_10"
        Me.Data_6_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_10.TabIndex = 102
        Me.Data_6_TextBox_10.Text = "0"
        Me.Data_6_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_9
        '
        Me.Data_6_TextBox_9.Location = New System.Drawing.Point(579, 260)
        Me.Data_6_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_9.Name = "Data_6_TextBox_9"
        Me.Data_6_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_9.TabIndex = 101
        Me.Data_6_TextBox_9.Text = "0"
        Me.Data_6_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_8
        '
        Me.Data_6_TextBox_8.Location = New System.Drawing.Point(579, 236)
        Me.Data_6_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_8.Name = "Data_6_TextBox_8"
        Me.Data_6_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_8.TabIndex = 100
        Me.Data_6_TextBox_8.Text = "0"
        Me.Data_6_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_7
        '
        Me.Data_6_TextBox_7.Location = New System.Drawing.Point(579, 212)
        Me.Data_6_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_7.Name = "Data_6_TextBox_7"
        Me.Data_6_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_7.TabIndex = 99
        Me.Data_6_TextBox_7.Text = "0"
        Me.Data_6_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_6
        '
        Me.Data_6_TextBox_6.Location = New System.Drawing.Point(579, 188)
        Me.Data_6_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_6.Name = "Data_6_TextBox_6"
        Me.Data_6_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_6.TabIndex = 98
        Me.Data_6_TextBox_6.Text = "0"
        Me.Data_6_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_1
        '
        Me.Data_6_TextBox_1.Location = New System.Drawing.Point(578, 39)
        Me.Data_6_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_1.Name = "Data_6_TextBox_1"
        Me.Data_6_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_1.TabIndex = 94
        Me.Data_6_TextBox_1.Text = "0"
        Me.Data_6_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_13
        '
        Me.Data_5_TextBox_13.Location = New System.Drawing.Point(519, 356)
        Me.Data_5_TextBox_13.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_13.Name = "Data_5_TextBox_13"
        Me.Data_5_TextBox_13.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_13.TabIndex = 91
        Me.Data_5_TextBox_13.Text = "0"
        Me.Data_5_TextBox_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_12
        '
        Me.Data_5_TextBox_12.Location = New System.Drawing.Point(519, 332)
        Me.Data_5_TextBox_12.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_12.Name = "Data_5_TextBox_12"
        Me.Data_5_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_12.TabIndex = 90
        Me.Data_5_TextBox_12.Text = "0"
        Me.Data_5_TextBox_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_11
        '
        Me.Data_5_TextBox_11.Location = New System.Drawing.Point(519, 308)
        Me.Data_5_TextBox_11.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_11.Name = "Data_5_TextBox_11"
        Me.Data_5_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_11.TabIndex = 89
        Me.Data_5_TextBox_11.Text = "0"
        Me.Data_5_TextBox_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_10
        '
        Me.Data_5_TextBox_10.Location = New System.Drawing.Point(519, 284)
        Me.Data_5_TextBox_10.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_10.Name = "Data_5_TextBox_10"
        Me.Data_5_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_10.TabIndex = 88
        Me.Data_5_TextBox_10.Text = "0"
        Me.Data_5_TextBox_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_9
        '
        Me.Data_5_TextBox_9.Location = New System.Drawing.Point(519, 260)
        Me.Data_5_TextBox_9.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_9.Name = "Data_5_TextBox_9"
        Me.Data_5_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_9.TabIndex = 87
        Me.Data_5_TextBox_9.Text = "0"
        Me.Data_5_TextBox_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_8
        '
        Me.Data_5_TextBox_8.Location = New System.Drawing.Point(519, 236)
        Me.Data_5_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_8.Name = "Data_5_TextBox_8"
        Me.Data_5_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_8.TabIndex = 86
        Me.Data_5_TextBox_8.Text = "0"
        Me.Data_5_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_7
        '
        Me.Data_5_TextBox_7.Location = New System.Drawing.Point(519, 212)
        Me.Data_5_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_7.Name = "Data_5_TextBox_7"
        Me.Data_5_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_7.TabIndex = 85
        Me.Data_5_TextBox_7.Text = "0"
        Me.Data_5_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_6
        '
        Me.Data_5_TextBox_6.Location = New System.Drawing.Point(519, 188)
        Me.Data_5_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_6.Name = "Data_5_TextBox_6"
        Me.Data_5_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_6.TabIndex = 84
        Me.Data_5_TextBox_6.Text = "0"
        Me.Data_5_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_1
        '
        Me.Data_5_TextBox_1.Location = New System.Drawing.Point(518, 39)
        Me.Data_5_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_1.Name = "Data_5_TextBox_1"
        Me.Data_5_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_1.TabIndex = 80
        Me.Data_5_TextBox_1.Text = "0"
        Me.Data_5_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox_1
        '
        Me.CheckBox_1.AutoSize = True
        Me.CheckBox_1.Location = New System.Drawing.Point(302, 164)
        Me.CheckBox_1.Name = "CheckBox_1"
        Me.CheckBox_1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_1.TabIndex = 144
        Me.CheckBox_1.UseVisualStyleBackColor = True
        '
        'CheckBox_2
        '
        Me.CheckBox_2.AutoSize = True
        Me.CheckBox_2.Location = New System.Drawing.Point(362, 164)
        Me.CheckBox_2.Name = "CheckBox_2"
        Me.CheckBox_2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_2.TabIndex = 145
        Me.CheckBox_2.UseVisualStyleBackColor = True
        '
        'CheckBox_3
        '
        Me.CheckBox_3.AutoSize = True
        Me.CheckBox_3.Location = New System.Drawing.Point(422, 164)
        Me.CheckBox_3.Name = "CheckBox_3"
        Me.CheckBox_3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_3.TabIndex = 146
        Me.CheckBox_3.UseVisualStyleBackColor = True
        '
        'CheckBox_4
        '
        Me.CheckBox_4.AutoSize = True
        Me.CheckBox_4.Location = New System.Drawing.Point(482, 164)
        Me.CheckBox_4.Name = "CheckBox_4"
        Me.CheckBox_4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_4.TabIndex = 147
        Me.CheckBox_4.UseVisualStyleBackColor = True
        '
        'CheckBox_8
        '
        Me.CheckBox_8.AutoSize = True
        Me.CheckBox_8.Location = New System.Drawing.Point(722, 164)
        Me.CheckBox_8.Name = "CheckBox_8"
        Me.CheckBox_8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_8.TabIndex = 151
        Me.CheckBox_8.UseVisualStyleBackColor = True
        '
        'CheckBox_7
        '
        Me.CheckBox_7.AutoSize = True
        Me.CheckBox_7.Location = New System.Drawing.Point(662, 164)
        Me.CheckBox_7.Name = "CheckBox_7"
        Me.CheckBox_7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_7.TabIndex = 150
        Me.CheckBox_7.UseVisualStyleBackColor = True
        '
        'CheckBox_6
        '
        Me.CheckBox_6.AutoSize = True
        Me.CheckBox_6.Location = New System.Drawing.Point(602, 164)
        Me.CheckBox_6.Name = "CheckBox_6"
        Me.CheckBox_6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_6.TabIndex = 149
        Me.CheckBox_6.UseVisualStyleBackColor = True
        '
        'CheckBox_5
        '
        Me.CheckBox_5.AutoSize = True
        Me.CheckBox_5.Location = New System.Drawing.Point(542, 164)
        Me.CheckBox_5.Name = "CheckBox_5"
        Me.CheckBox_5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_5.TabIndex = 148
        Me.CheckBox_5.UseVisualStyleBackColor = True
        '
        'Sort_Label_1
        '
        Me.Sort_Label_1.AutoSize = True
        Me.Sort_Label_1.Location = New System.Drawing.Point(758, 42)
        Me.Sort_Label_1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_1.Name = "Sort_Label_1"
        Me.Sort_Label_1.Size = New System.Drawing.Size(16, 13)
        Me.Sort_Label_1.TabIndex = 152
        Me.Sort_Label_1.Text = "[-]"
        '
        'Sort_Label_2
        '
        Me.Sort_Label_2.AutoSize = True
        Me.Sort_Label_2.Location = New System.Drawing.Point(760, 64)
        Me.Sort_Label_2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_2.Name = "Sort_Label_2"
        Me.Sort_Label_2.Size = New System.Drawing.Size(21, 13)
        Me.Sort_Label_2.TabIndex = 153
        Me.Sort_Label_2.Text = "[st]"
        '
        'Sort_Label_3
        '
        Me.Sort_Label_3.AutoSize = True
        Me.Sort_Label_3.Location = New System.Drawing.Point(760, 88)
        Me.Sort_Label_3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_3.Name = "Sort_Label_3"
        Me.Sort_Label_3.Size = New System.Drawing.Size(21, 13)
        Me.Sort_Label_3.TabIndex = 154
        Me.Sort_Label_3.Text = "[st]"
        '
        'Sort_Label_4
        '
        Me.Sort_Label_4.AutoSize = True
        Me.Sort_Label_4.Location = New System.Drawing.Point(760, 112)
        Me.Sort_Label_4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_4.Name = "Sort_Label_4"
        Me.Sort_Label_4.Size = New System.Drawing.Size(21, 13)
        Me.Sort_Label_4.TabIndex = 155
        Me.Sort_Label_4.Text = "[st]"
        '
        'Sort_Label_6
        '
        Me.Sort_Label_6.AutoSize = True
        Me.Sort_Label_6.Location = New System.Drawing.Point(759, 191)
        Me.Sort_Label_6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_6.Name = "Sort_Label_6"
        Me.Sort_Label_6.Size = New System.Drawing.Size(30, 13)
        Me.Sort_Label_6.TabIndex = 156
        Me.Sort_Label_6.Text = "[kW]"
        '
        'Sort_Label_7
        '
        Me.Sort_Label_7.AutoSize = True
        Me.Sort_Label_7.Location = New System.Drawing.Point(759, 215)
        Me.Sort_Label_7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_7.Name = "Sort_Label_7"
        Me.Sort_Label_7.Size = New System.Drawing.Size(30, 13)
        Me.Sort_Label_7.TabIndex = 157
        Me.Sort_Label_7.Text = "[kW]"
        '
        'Sort_Label_8
        '
        Me.Sort_Label_8.AutoSize = True
        Me.Sort_Label_8.Location = New System.Drawing.Point(759, 239)
        Me.Sort_Label_8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_8.Name = "Sort_Label_8"
        Me.Sort_Label_8.Size = New System.Drawing.Size(30, 13)
        Me.Sort_Label_8.TabIndex = 158
        Me.Sort_Label_8.Text = "[kW]"
        '
        'Sort_Label_9
        '
        Me.Sort_Label_9.AutoSize = True
        Me.Sort_Label_9.Location = New System.Drawing.Point(759, 263)
        Me.Sort_Label_9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_9.Name = "Sort_Label_9"
        Me.Sort_Label_9.Size = New System.Drawing.Size(30, 13)
        Me.Sort_Label_9.TabIndex = 159
        Me.Sort_Label_9.Text = "[kW]"
        '
        'Sort_Label_10
        '
        Me.Sort_Label_10.AutoSize = True
        Me.Sort_Label_10.Location = New System.Drawing.Point(759, 287)
        Me.Sort_Label_10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_10.Name = "Sort_Label_10"
        Me.Sort_Label_10.Size = New System.Drawing.Size(30, 13)
        Me.Sort_Label_10.TabIndex = 160
        Me.Sort_Label_10.Text = "[kW]"
        '
        'Sort_Label_11
        '
        Me.Sort_Label_11.AutoSize = True
        Me.Sort_Label_11.Location = New System.Drawing.Point(759, 311)
        Me.Sort_Label_11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_11.Name = "Sort_Label_11"
        Me.Sort_Label_11.Size = New System.Drawing.Size(30, 13)
        Me.Sort_Label_11.TabIndex = 161
        Me.Sort_Label_11.Text = "[kW]"
        '
        'Sort_Label_12
        '
        Me.Sort_Label_12.AutoSize = True
        Me.Sort_Label_12.Location = New System.Drawing.Point(759, 335)
        Me.Sort_Label_12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_12.Name = "Sort_Label_12"
        Me.Sort_Label_12.Size = New System.Drawing.Size(45, 13)
        Me.Sort_Label_12.TabIndex = 162
        Me.Sort_Label_12.Text = "[kr/dag]"
        '
        'Sort_Label_13
        '
        Me.Sort_Label_13.AutoSize = True
        Me.Sort_Label_13.Location = New System.Drawing.Point(759, 359)
        Me.Sort_Label_13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_13.Name = "Sort_Label_13"
        Me.Sort_Label_13.Size = New System.Drawing.Size(45, 13)
        Me.Sort_Label_13.TabIndex = 163
        Me.Sort_Label_13.Text = "[kr/dag]"
        '
        'Sort_Label_5
        '
        Me.Sort_Label_5.AutoSize = True
        Me.Sort_Label_5.Location = New System.Drawing.Point(759, 165)
        Me.Sort_Label_5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_5.Name = "Sort_Label_5"
        Me.Sort_Label_5.Size = New System.Drawing.Size(16, 13)
        Me.Sort_Label_5.TabIndex = 164
        Me.Sort_Label_5.Text = "[-]"
        Me.Sort_Label_5.Visible = False
        '
        'Head_TextBox_1
        '
        Me.Head_TextBox_1.Location = New System.Drawing.Point(278, 11)
        Me.Head_TextBox_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_1.Name = "Head_TextBox_1"
        Me.Head_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_1.TabIndex = 165
        Me.Head_TextBox_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Head_TextBox_2
        '
        Me.Head_TextBox_2.Location = New System.Drawing.Point(338, 11)
        Me.Head_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_2.Name = "Head_TextBox_2"
        Me.Head_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_2.TabIndex = 166
        Me.Head_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Head_TextBox_3
        '
        Me.Head_TextBox_3.Location = New System.Drawing.Point(398, 11)
        Me.Head_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_3.Name = "Head_TextBox_3"
        Me.Head_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_3.TabIndex = 167
        Me.Head_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Head_TextBox_4
        '
        Me.Head_TextBox_4.Location = New System.Drawing.Point(458, 11)
        Me.Head_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_4.Name = "Head_TextBox_4"
        Me.Head_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_4.TabIndex = 168
        Me.Head_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Head_TextBox_5
        '
        Me.Head_TextBox_5.Location = New System.Drawing.Point(518, 11)
        Me.Head_TextBox_5.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_5.Name = "Head_TextBox_5"
        Me.Head_TextBox_5.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_5.TabIndex = 169
        Me.Head_TextBox_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Head_TextBox_6
        '
        Me.Head_TextBox_6.Location = New System.Drawing.Point(578, 11)
        Me.Head_TextBox_6.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_6.Name = "Head_TextBox_6"
        Me.Head_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_6.TabIndex = 170
        Me.Head_TextBox_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Head_TextBox_7
        '
        Me.Head_TextBox_7.Location = New System.Drawing.Point(638, 11)
        Me.Head_TextBox_7.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_7.Name = "Head_TextBox_7"
        Me.Head_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_7.TabIndex = 171
        Me.Head_TextBox_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Head_TextBox_8
        '
        Me.Head_TextBox_8.Location = New System.Drawing.Point(698, 11)
        Me.Head_TextBox_8.Margin = New System.Windows.Forms.Padding(2)
        Me.Head_TextBox_8.Name = "Head_TextBox_8"
        Me.Head_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Head_TextBox_8.TabIndex = 172
        Me.Head_TextBox_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(639, 431)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(77, 37)
        Me.OK_Button.TabIndex = 173
        Me.OK_Button.Text = "Ok"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(722, 431)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.Cancel_Button.TabIndex = 174
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Sort_Label_14
        '
        Me.Sort_Label_14.AutoSize = True
        Me.Sort_Label_14.Location = New System.Drawing.Point(759, 383)
        Me.Sort_Label_14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Sort_Label_14.Name = "Sort_Label_14"
        Me.Sort_Label_14.Size = New System.Drawing.Size(33, 13)
        Me.Sort_Label_14.TabIndex = 184
        Me.Sort_Label_14.Text = "[l/tim]"
        '
        'Data_8_TextBox_14
        '
        Me.Data_8_TextBox_14.Location = New System.Drawing.Point(699, 380)
        Me.Data_8_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_14.Name = "Data_8_TextBox_14"
        Me.Data_8_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_14.TabIndex = 183
        Me.Data_8_TextBox_14.Text = "0"
        Me.Data_8_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_14
        '
        Me.Data_7_TextBox_14.Location = New System.Drawing.Point(639, 380)
        Me.Data_7_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_14.Name = "Data_7_TextBox_14"
        Me.Data_7_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_14.TabIndex = 182
        Me.Data_7_TextBox_14.Text = "0"
        Me.Data_7_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_14
        '
        Me.Data_6_TextBox_14.Location = New System.Drawing.Point(579, 380)
        Me.Data_6_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_14.Name = "Data_6_TextBox_14"
        Me.Data_6_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_14.TabIndex = 181
        Me.Data_6_TextBox_14.Text = "0"
        Me.Data_6_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_14
        '
        Me.Data_5_TextBox_14.Location = New System.Drawing.Point(519, 380)
        Me.Data_5_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_14.Name = "Data_5_TextBox_14"
        Me.Data_5_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_14.TabIndex = 180
        Me.Data_5_TextBox_14.Text = "0"
        Me.Data_5_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_14
        '
        Me.Data_4_TextBox_14.Location = New System.Drawing.Point(459, 380)
        Me.Data_4_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_14.Name = "Data_4_TextBox_14"
        Me.Data_4_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_14.TabIndex = 179
        Me.Data_4_TextBox_14.Text = "0"
        Me.Data_4_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_14
        '
        Me.Data_3_TextBox_14.Location = New System.Drawing.Point(399, 380)
        Me.Data_3_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_14.Name = "Data_3_TextBox_14"
        Me.Data_3_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_14.TabIndex = 178
        Me.Data_3_TextBox_14.Text = "0"
        Me.Data_3_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_14
        '
        Me.Data_2_TextBox_14.Location = New System.Drawing.Point(339, 380)
        Me.Data_2_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_14.Name = "Data_2_TextBox_14"
        Me.Data_2_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_14.TabIndex = 177
        Me.Data_2_TextBox_14.Text = "0"
        Me.Data_2_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RowLabel_14
        '
        Me.RowLabel_14.AutoSize = True
        Me.RowLabel_14.Location = New System.Drawing.Point(108, 383)
        Me.RowLabel_14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.RowLabel_14.Name = "RowLabel_14"
        Me.RowLabel_14.Size = New System.Drawing.Size(166, 13)
        Me.RowLabel_14.TabIndex = 176
        Me.RowLabel_14.Text = "Avfuktad mängd vatten per timme"
        Me.RowLabel_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_1_TextBox_14
        '
        Me.Data_1_TextBox_14.Location = New System.Drawing.Point(279, 380)
        Me.Data_1_TextBox_14.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_1_TextBox_14.Name = "Data_1_TextBox_14"
        Me.Data_1_TextBox_14.Size = New System.Drawing.Size(56, 20)
        Me.Data_1_TextBox_14.TabIndex = 175
        Me.Data_1_TextBox_14.Text = "0"
        Me.Data_1_TextBox_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(58, 728)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(260, 22)
        Me.Button_Load.TabIndex = 186
        Me.Button_Load.Text = "Hämta information från fil"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(58, 687)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(260, 22)
        Me.Button_Save.TabIndex = 185
        Me.Button_Save.Text = "Spara information på fil"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'MonthInputHeader_Label
        '
        Me.MonthInputHeader_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthInputHeader_Label.Location = New System.Drawing.Point(32, 21)
        Me.MonthInputHeader_Label.Name = "MonthInputHeader_Label"
        Me.MonthInputHeader_Label.Size = New System.Drawing.Size(682, 32)
        Me.MonthInputHeader_Label.TabIndex = 288
        Me.MonthInputHeader_Label.Text = "Antal av xxx som är igång under månad"
        Me.MonthInputHeader_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sammatemp_CheckBox_3
        '
        Me.Sammatemp_CheckBox_3.AutoSize = True
        Me.Sammatemp_CheckBox_3.Location = New System.Drawing.Point(723, 300)
        Me.Sammatemp_CheckBox_3.Name = "Sammatemp_CheckBox_3"
        Me.Sammatemp_CheckBox_3.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_3.TabIndex = 286
        Me.Sammatemp_CheckBox_3.Text = "Samma antal"
        Me.Sammatemp_CheckBox_3.UseVisualStyleBackColor = True
        '
        'Sammatemp_CheckBox_2
        '
        Me.Sammatemp_CheckBox_2.AutoSize = True
        Me.Sammatemp_CheckBox_2.Location = New System.Drawing.Point(723, 275)
        Me.Sammatemp_CheckBox_2.Name = "Sammatemp_CheckBox_2"
        Me.Sammatemp_CheckBox_2.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_2.TabIndex = 285
        Me.Sammatemp_CheckBox_2.Text = "Samma antal"
        Me.Sammatemp_CheckBox_2.UseVisualStyleBackColor = True
        '
        'Sammatemp_CheckBox_1
        '
        Me.Sammatemp_CheckBox_1.AutoSize = True
        Me.Sammatemp_CheckBox_1.Location = New System.Drawing.Point(723, 248)
        Me.Sammatemp_CheckBox_1.Name = "Sammatemp_CheckBox_1"
        Me.Sammatemp_CheckBox_1.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_1.TabIndex = 284
        Me.Sammatemp_CheckBox_1.Text = "Samma antal"
        Me.Sammatemp_CheckBox_1.UseVisualStyleBackColor = True
        '
        'Row_Label_3
        '
        Me.Row_Label_3.AutoSize = True
        Me.Row_Label_3.BackColor = System.Drawing.Color.Blue
        Me.Row_Label_3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Row_Label_3.Location = New System.Drawing.Point(37, 301)
        Me.Row_Label_3.Name = "Row_Label_3"
        Me.Row_Label_3.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_3.TabIndex = 283
        Me.Row_Label_3.Text = "Fas 3"
        '
        'Row_Label_2
        '
        Me.Row_Label_2.AutoSize = True
        Me.Row_Label_2.BackColor = System.Drawing.Color.Green
        Me.Row_Label_2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Row_Label_2.Location = New System.Drawing.Point(37, 275)
        Me.Row_Label_2.Name = "Row_Label_2"
        Me.Row_Label_2.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_2.TabIndex = 282
        Me.Row_Label_2.Text = "Fas 2"
        '
        'Row_Label_1
        '
        Me.Row_Label_1.AutoSize = True
        Me.Row_Label_1.BackColor = System.Drawing.Color.Red
        Me.Row_Label_1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Row_Label_1.Location = New System.Drawing.Point(37, 249)
        Me.Row_Label_1.Name = "Row_Label_1"
        Me.Row_Label_1.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_1.TabIndex = 281
        Me.Row_Label_1.Text = "Fas 1"
        '
        'Fas3_TextBox_12
        '
        Me.Fas3_TextBox_12.Location = New System.Drawing.Point(657, 298)
        Me.Fas3_TextBox_12.Name = "Fas3_TextBox_12"
        Me.Fas3_TextBox_12.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_12.TabIndex = 280
        '
        'Fas2_TextBox_12
        '
        Me.Fas2_TextBox_12.Location = New System.Drawing.Point(657, 272)
        Me.Fas2_TextBox_12.Name = "Fas2_TextBox_12"
        Me.Fas2_TextBox_12.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_12.TabIndex = 279
        '
        'M_Label_12
        '
        Me.M_Label_12.AutoSize = True
        Me.M_Label_12.Location = New System.Drawing.Point(669, 230)
        Me.M_Label_12.Name = "M_Label_12"
        Me.M_Label_12.Size = New System.Drawing.Size(27, 13)
        Me.M_Label_12.TabIndex = 278
        Me.M_Label_12.Text = "Dec"
        '
        'Fas1_TextBox_12
        '
        Me.Fas1_TextBox_12.Location = New System.Drawing.Point(657, 246)
        Me.Fas1_TextBox_12.Name = "Fas1_TextBox_12"
        Me.Fas1_TextBox_12.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_12.TabIndex = 277
        '
        'Fas3_TextBox_11
        '
        Me.Fas3_TextBox_11.Location = New System.Drawing.Point(607, 298)
        Me.Fas3_TextBox_11.Name = "Fas3_TextBox_11"
        Me.Fas3_TextBox_11.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_11.TabIndex = 276
        '
        'Fas2_TextBox_11
        '
        Me.Fas2_TextBox_11.Location = New System.Drawing.Point(607, 272)
        Me.Fas2_TextBox_11.Name = "Fas2_TextBox_11"
        Me.Fas2_TextBox_11.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_11.TabIndex = 275
        '
        'M_Label_11
        '
        Me.M_Label_11.AutoSize = True
        Me.M_Label_11.Location = New System.Drawing.Point(619, 230)
        Me.M_Label_11.Name = "M_Label_11"
        Me.M_Label_11.Size = New System.Drawing.Size(27, 13)
        Me.M_Label_11.TabIndex = 274
        Me.M_Label_11.Text = "Nov"
        '
        'Fas1_TextBox_11
        '
        Me.Fas1_TextBox_11.Location = New System.Drawing.Point(607, 246)
        Me.Fas1_TextBox_11.Name = "Fas1_TextBox_11"
        Me.Fas1_TextBox_11.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_11.TabIndex = 273
        '
        'Fas3_TextBox_10
        '
        Me.Fas3_TextBox_10.Location = New System.Drawing.Point(557, 298)
        Me.Fas3_TextBox_10.Name = "Fas3_TextBox_10"
        Me.Fas3_TextBox_10.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_10.TabIndex = 272
        '
        'Fas2_TextBox_10
        '
        Me.Fas2_TextBox_10.Location = New System.Drawing.Point(557, 272)
        Me.Fas2_TextBox_10.Name = "Fas2_TextBox_10"
        Me.Fas2_TextBox_10.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_10.TabIndex = 271
        '
        'M_Label_10
        '
        Me.M_Label_10.AutoSize = True
        Me.M_Label_10.Location = New System.Drawing.Point(569, 230)
        Me.M_Label_10.Name = "M_Label_10"
        Me.M_Label_10.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_10.TabIndex = 270
        Me.M_Label_10.Text = "Okt"
        '
        'Fas1_TextBox_10
        '
        Me.Fas1_TextBox_10.Location = New System.Drawing.Point(557, 246)
        Me.Fas1_TextBox_10.Name = "Fas1_TextBox_10"
        Me.Fas1_TextBox_10.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_10.TabIndex = 269
        '
        'Fas3_TextBox_9
        '
        Me.Fas3_TextBox_9.Location = New System.Drawing.Point(497, 298)
        Me.Fas3_TextBox_9.Name = "Fas3_TextBox_9"
        Me.Fas3_TextBox_9.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_9.TabIndex = 268
        '
        'Fas2_TextBox_9
        '
        Me.Fas2_TextBox_9.Location = New System.Drawing.Point(497, 272)
        Me.Fas2_TextBox_9.Name = "Fas2_TextBox_9"
        Me.Fas2_TextBox_9.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_9.TabIndex = 267
        '
        'M_Label_9
        '
        Me.M_Label_9.AutoSize = True
        Me.M_Label_9.Location = New System.Drawing.Point(509, 230)
        Me.M_Label_9.Name = "M_Label_9"
        Me.M_Label_9.Size = New System.Drawing.Size(26, 13)
        Me.M_Label_9.TabIndex = 266
        Me.M_Label_9.Text = "Sep"
        '
        'Fas1_TextBox_9
        '
        Me.Fas1_TextBox_9.Location = New System.Drawing.Point(497, 246)
        Me.Fas1_TextBox_9.Name = "Fas1_TextBox_9"
        Me.Fas1_TextBox_9.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_9.TabIndex = 265
        '
        'Fas3_TextBox_8
        '
        Me.Fas3_TextBox_8.Location = New System.Drawing.Point(447, 298)
        Me.Fas3_TextBox_8.Name = "Fas3_TextBox_8"
        Me.Fas3_TextBox_8.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_8.TabIndex = 264
        '
        'Fas2_TextBox_8
        '
        Me.Fas2_TextBox_8.Location = New System.Drawing.Point(447, 272)
        Me.Fas2_TextBox_8.Name = "Fas2_TextBox_8"
        Me.Fas2_TextBox_8.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_8.TabIndex = 263
        '
        'M_Label_8
        '
        Me.M_Label_8.AutoSize = True
        Me.M_Label_8.Location = New System.Drawing.Point(459, 230)
        Me.M_Label_8.Name = "M_Label_8"
        Me.M_Label_8.Size = New System.Drawing.Size(26, 13)
        Me.M_Label_8.TabIndex = 262
        Me.M_Label_8.Text = "Aug"
        '
        'Fas1_TextBox_8
        '
        Me.Fas1_TextBox_8.Location = New System.Drawing.Point(447, 246)
        Me.Fas1_TextBox_8.Name = "Fas1_TextBox_8"
        Me.Fas1_TextBox_8.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_8.TabIndex = 261
        '
        'Fas3_TextBox_7
        '
        Me.Fas3_TextBox_7.Location = New System.Drawing.Point(397, 298)
        Me.Fas3_TextBox_7.Name = "Fas3_TextBox_7"
        Me.Fas3_TextBox_7.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_7.TabIndex = 260
        '
        'Fas2_TextBox_7
        '
        Me.Fas2_TextBox_7.Location = New System.Drawing.Point(397, 272)
        Me.Fas2_TextBox_7.Name = "Fas2_TextBox_7"
        Me.Fas2_TextBox_7.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_7.TabIndex = 259
        '
        'M_Label_7
        '
        Me.M_Label_7.AutoSize = True
        Me.M_Label_7.Location = New System.Drawing.Point(409, 230)
        Me.M_Label_7.Name = "M_Label_7"
        Me.M_Label_7.Size = New System.Drawing.Size(20, 13)
        Me.M_Label_7.TabIndex = 258
        Me.M_Label_7.Text = "Jul"
        '
        'Fas1_TextBox_7
        '
        Me.Fas1_TextBox_7.Location = New System.Drawing.Point(397, 246)
        Me.Fas1_TextBox_7.Name = "Fas1_TextBox_7"
        Me.Fas1_TextBox_7.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_7.TabIndex = 257
        '
        'Fas3_TextBox_6
        '
        Me.Fas3_TextBox_6.Location = New System.Drawing.Point(337, 298)
        Me.Fas3_TextBox_6.Name = "Fas3_TextBox_6"
        Me.Fas3_TextBox_6.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_6.TabIndex = 256
        '
        'Fas2_TextBox_6
        '
        Me.Fas2_TextBox_6.Location = New System.Drawing.Point(337, 272)
        Me.Fas2_TextBox_6.Name = "Fas2_TextBox_6"
        Me.Fas2_TextBox_6.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_6.TabIndex = 255
        '
        'M_Label_6
        '
        Me.M_Label_6.AutoSize = True
        Me.M_Label_6.Location = New System.Drawing.Point(349, 230)
        Me.M_Label_6.Name = "M_Label_6"
        Me.M_Label_6.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_6.TabIndex = 254
        Me.M_Label_6.Text = "Jun"
        '
        'Fas1_TextBox_6
        '
        Me.Fas1_TextBox_6.Location = New System.Drawing.Point(337, 246)
        Me.Fas1_TextBox_6.Name = "Fas1_TextBox_6"
        Me.Fas1_TextBox_6.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_6.TabIndex = 253
        '
        'Fas3_TextBox_5
        '
        Me.Fas3_TextBox_5.Location = New System.Drawing.Point(287, 298)
        Me.Fas3_TextBox_5.Name = "Fas3_TextBox_5"
        Me.Fas3_TextBox_5.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_5.TabIndex = 252
        '
        'Fas2_TextBox_5
        '
        Me.Fas2_TextBox_5.Location = New System.Drawing.Point(287, 272)
        Me.Fas2_TextBox_5.Name = "Fas2_TextBox_5"
        Me.Fas2_TextBox_5.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_5.TabIndex = 251
        '
        'M_Label_5
        '
        Me.M_Label_5.AutoSize = True
        Me.M_Label_5.Location = New System.Drawing.Point(299, 230)
        Me.M_Label_5.Name = "M_Label_5"
        Me.M_Label_5.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_5.TabIndex = 250
        Me.M_Label_5.Text = "Maj"
        '
        'Fas1_TextBox_5
        '
        Me.Fas1_TextBox_5.Location = New System.Drawing.Point(287, 246)
        Me.Fas1_TextBox_5.Name = "Fas1_TextBox_5"
        Me.Fas1_TextBox_5.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_5.TabIndex = 249
        '
        'Fas3_TextBox_4
        '
        Me.Fas3_TextBox_4.Location = New System.Drawing.Point(237, 298)
        Me.Fas3_TextBox_4.Name = "Fas3_TextBox_4"
        Me.Fas3_TextBox_4.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_4.TabIndex = 248
        '
        'Fas2_TextBox_4
        '
        Me.Fas2_TextBox_4.Location = New System.Drawing.Point(237, 272)
        Me.Fas2_TextBox_4.Name = "Fas2_TextBox_4"
        Me.Fas2_TextBox_4.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_4.TabIndex = 247
        '
        'M_Label_4
        '
        Me.M_Label_4.AutoSize = True
        Me.M_Label_4.Location = New System.Drawing.Point(249, 230)
        Me.M_Label_4.Name = "M_Label_4"
        Me.M_Label_4.Size = New System.Drawing.Size(23, 13)
        Me.M_Label_4.TabIndex = 246
        Me.M_Label_4.Text = "Apr"
        '
        'Fas1_TextBox_4
        '
        Me.Fas1_TextBox_4.Location = New System.Drawing.Point(237, 246)
        Me.Fas1_TextBox_4.Name = "Fas1_TextBox_4"
        Me.Fas1_TextBox_4.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_4.TabIndex = 245
        '
        'Fas3_TextBox_3
        '
        Me.Fas3_TextBox_3.Location = New System.Drawing.Point(177, 298)
        Me.Fas3_TextBox_3.Name = "Fas3_TextBox_3"
        Me.Fas3_TextBox_3.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_3.TabIndex = 244
        '
        'Fas2_TextBox_3
        '
        Me.Fas2_TextBox_3.Location = New System.Drawing.Point(177, 272)
        Me.Fas2_TextBox_3.Name = "Fas2_TextBox_3"
        Me.Fas2_TextBox_3.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_3.TabIndex = 243
        '
        'M_Label_3
        '
        Me.M_Label_3.AutoSize = True
        Me.M_Label_3.Location = New System.Drawing.Point(189, 230)
        Me.M_Label_3.Name = "M_Label_3"
        Me.M_Label_3.Size = New System.Drawing.Size(25, 13)
        Me.M_Label_3.TabIndex = 242
        Me.M_Label_3.Text = "Mar"
        '
        'Fas1_TextBox_3
        '
        Me.Fas1_TextBox_3.Location = New System.Drawing.Point(177, 246)
        Me.Fas1_TextBox_3.Name = "Fas1_TextBox_3"
        Me.Fas1_TextBox_3.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_3.TabIndex = 241
        '
        'Fas3_TextBox_2
        '
        Me.Fas3_TextBox_2.Location = New System.Drawing.Point(127, 298)
        Me.Fas3_TextBox_2.Name = "Fas3_TextBox_2"
        Me.Fas3_TextBox_2.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_2.TabIndex = 240
        '
        'Fas2_TextBox_2
        '
        Me.Fas2_TextBox_2.Location = New System.Drawing.Point(127, 272)
        Me.Fas2_TextBox_2.Name = "Fas2_TextBox_2"
        Me.Fas2_TextBox_2.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_2.TabIndex = 239
        '
        'M_Label_2
        '
        Me.M_Label_2.AutoSize = True
        Me.M_Label_2.Location = New System.Drawing.Point(139, 230)
        Me.M_Label_2.Name = "M_Label_2"
        Me.M_Label_2.Size = New System.Drawing.Size(25, 13)
        Me.M_Label_2.TabIndex = 238
        Me.M_Label_2.Text = "Feb"
        '
        'Fas1_TextBox_2
        '
        Me.Fas1_TextBox_2.Location = New System.Drawing.Point(127, 246)
        Me.Fas1_TextBox_2.Name = "Fas1_TextBox_2"
        Me.Fas1_TextBox_2.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_2.TabIndex = 237
        '
        'Fas3_TextBox_1
        '
        Me.Fas3_TextBox_1.Location = New System.Drawing.Point(77, 298)
        Me.Fas3_TextBox_1.Name = "Fas3_TextBox_1"
        Me.Fas3_TextBox_1.Size = New System.Drawing.Size(50, 20)
        Me.Fas3_TextBox_1.TabIndex = 236
        '
        'Fas2_TextBox_1
        '
        Me.Fas2_TextBox_1.Location = New System.Drawing.Point(77, 272)
        Me.Fas2_TextBox_1.Name = "Fas2_TextBox_1"
        Me.Fas2_TextBox_1.Size = New System.Drawing.Size(50, 20)
        Me.Fas2_TextBox_1.TabIndex = 235
        '
        'M_Label_1
        '
        Me.M_Label_1.AutoSize = True
        Me.M_Label_1.Location = New System.Drawing.Point(89, 230)
        Me.M_Label_1.Name = "M_Label_1"
        Me.M_Label_1.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_1.TabIndex = 234
        Me.M_Label_1.Text = "Jan"
        '
        'Fas1_TextBox_1
        '
        Me.Fas1_TextBox_1.Location = New System.Drawing.Point(77, 246)
        Me.Fas1_TextBox_1.Name = "Fas1_TextBox_1"
        Me.Fas1_TextBox_1.Size = New System.Drawing.Size(50, 20)
        Me.Fas1_TextBox_1.TabIndex = 233
        '
        'MontInput_Panel
        '
        Me.MontInput_Panel.BackColor = System.Drawing.Color.PapayaWhip
        Me.MontInput_Panel.Controls.Add(Me.Label1)
        Me.MontInput_Panel.Controls.Add(Me.ViaÅr_ComboBox)
        Me.MontInput_Panel.Controls.Add(Me.Set_PictureBox)
        Me.MontInput_Panel.Controls.Add(Me.MonthPanelCancel_Button)
        Me.MontInput_Panel.Controls.Add(Me.MonthPanelOK_Button)
        Me.MontInput_Panel.Controls.Add(Me.MonthInputHeader_Label)
        Me.MontInput_Panel.Controls.Add(Me.Sammatemp_CheckBox_3)
        Me.MontInput_Panel.Controls.Add(Me.Sammatemp_CheckBox_2)
        Me.MontInput_Panel.Controls.Add(Me.Sammatemp_CheckBox_1)
        Me.MontInput_Panel.Controls.Add(Me.Row_Label_3)
        Me.MontInput_Panel.Controls.Add(Me.Row_Label_2)
        Me.MontInput_Panel.Controls.Add(Me.Row_Label_1)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_12)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_12)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_12)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_12)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_11)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_11)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_11)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_11)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_10)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_10)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_10)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_10)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_9)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_9)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_9)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_9)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_8)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_8)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_8)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_8)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_7)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_7)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_7)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_7)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_6)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_6)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_6)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_6)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_5)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_5)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_5)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_5)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_4)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_4)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_4)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_4)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_3)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_3)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_3)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_3)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_2)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_2)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_2)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_2)
        Me.MontInput_Panel.Controls.Add(Me.Fas3_TextBox_1)
        Me.MontInput_Panel.Controls.Add(Me.Fas2_TextBox_1)
        Me.MontInput_Panel.Controls.Add(Me.M_Label_1)
        Me.MontInput_Panel.Controls.Add(Me.Fas1_TextBox_1)
        Me.MontInput_Panel.Location = New System.Drawing.Point(843, 47)
        Me.MontInput_Panel.Name = "MontInput_Panel"
        Me.MontInput_Panel.Size = New System.Drawing.Size(848, 448)
        Me.MontInput_Panel.TabIndex = 289
        Me.MontInput_Panel.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 341)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 293
        Me.Label1.Text = "Välj år"
        '
        'ViaÅr_ComboBox
        '
        Me.ViaÅr_ComboBox.FormattingEnabled = True
        Me.ViaÅr_ComboBox.Location = New System.Drawing.Point(77, 357)
        Me.ViaÅr_ComboBox.Name = "ViaÅr_ComboBox"
        Me.ViaÅr_ComboBox.Size = New System.Drawing.Size(100, 21)
        Me.ViaÅr_ComboBox.TabIndex = 292
        '
        'Set_PictureBox
        '
        Me.Set_PictureBox.Location = New System.Drawing.Point(77, 80)
        Me.Set_PictureBox.Name = "Set_PictureBox"
        Me.Set_PictureBox.Size = New System.Drawing.Size(630, 124)
        Me.Set_PictureBox.TabIndex = 291
        Me.Set_PictureBox.TabStop = False
        '
        'MonthPanelCancel_Button
        '
        Me.MonthPanelCancel_Button.Location = New System.Drawing.Point(630, 357)
        Me.MonthPanelCancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.MonthPanelCancel_Button.Name = "MonthPanelCancel_Button"
        Me.MonthPanelCancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.MonthPanelCancel_Button.TabIndex = 290
        Me.MonthPanelCancel_Button.Text = "Avbryt"
        Me.MonthPanelCancel_Button.UseVisualStyleBackColor = True
        '
        'MonthPanelOK_Button
        '
        Me.MonthPanelOK_Button.Location = New System.Drawing.Point(547, 357)
        Me.MonthPanelOK_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.MonthPanelOK_Button.Name = "MonthPanelOK_Button"
        Me.MonthPanelOK_Button.Size = New System.Drawing.Size(77, 37)
        Me.MonthPanelOK_Button.TabIndex = 289
        Me.MonthPanelOK_Button.Text = "Ok"
        Me.MonthPanelOK_Button.UseVisualStyleBackColor = True
        '
        'Base_Panel
        '
        Me.Base_Panel.Controls.Add(Me.KlimatPåverkan_Button)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_4)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_8)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_3)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_2)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_6)
        Me.Base_Panel.Controls.Add(Me.RowLabel_4)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_5)
        Me.Base_Panel.Controls.Add(Me.RowLabel_3)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_4)
        Me.Base_Panel.Controls.Add(Me.RowLabel_2)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_2)
        Me.Base_Panel.Controls.Add(Me.Data_Button_8)
        Me.Base_Panel.Controls.Add(Me.Data_Button_7)
        Me.Base_Panel.Controls.Add(Me.Data_Button_6)
        Me.Base_Panel.Controls.Add(Me.Data_Button_5)
        Me.Base_Panel.Controls.Add(Me.Data_Button_4)
        Me.Base_Panel.Controls.Add(Me.Data_Button_3)
        Me.Base_Panel.Controls.Add(Me.Data_Button_2)
        Me.Base_Panel.Controls.Add(Me.Data_PictureBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_Button_1)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.NrOf_Mashine_ComboBox)
        Me.Base_Panel.Controls.Add(Me.Label3)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M8)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M7)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M6)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M5)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M4)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M3)
        Me.Base_Panel.Controls.Add(Me.Label4)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M2)
        Me.Base_Panel.Controls.Add(Me.CheckBox_M1)
        Me.Base_Panel.Controls.Add(Me.Label6)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_14)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.RowLabel_14)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_14)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Cancel_Button)
        Me.Base_Panel.Controls.Add(Me.OK_Button)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_5)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_4)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_3)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_2)
        Me.Base_Panel.Controls.Add(Me.Head_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_5)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_13)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_12)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_11)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_10)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_9)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_8)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_7)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_6)
        Me.Base_Panel.Controls.Add(Me.Sort_Label_1)
        Me.Base_Panel.Controls.Add(Me.CheckBox_8)
        Me.Base_Panel.Controls.Add(Me.CheckBox_7)
        Me.Base_Panel.Controls.Add(Me.CheckBox_6)
        Me.Base_Panel.Controls.Add(Me.CheckBox_5)
        Me.Base_Panel.Controls.Add(Me.CheckBox_4)
        Me.Base_Panel.Controls.Add(Me.CheckBox_3)
        Me.Base_Panel.Controls.Add(Me.CheckBox_2)
        Me.Base_Panel.Controls.Add(Me.CheckBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Data_8_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Data_7_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Data_6_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Data_5_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Data_4_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Data_3_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.Data_2_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.RowLabel_13)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_13)
        Me.Base_Panel.Controls.Add(Me.RowLabel_12)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_12)
        Me.Base_Panel.Controls.Add(Me.RowLabel_11)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_11)
        Me.Base_Panel.Controls.Add(Me.RowLabel_10)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_10)
        Me.Base_Panel.Controls.Add(Me.RowLabel_9)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_9)
        Me.Base_Panel.Controls.Add(Me.RowLabel_8)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_8)
        Me.Base_Panel.Controls.Add(Me.RowLabel_7)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_7)
        Me.Base_Panel.Controls.Add(Me.RowLabel_6)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_6)
        Me.Base_Panel.Controls.Add(Me.RowLabel_5)
        Me.Base_Panel.Controls.Add(Me.Data_1_TextBox_1)
        Me.Base_Panel.Controls.Add(Me.RowLabel_1)
        Me.Base_Panel.Location = New System.Drawing.Point(1, 0)
        Me.Base_Panel.Name = "Base_Panel"
        Me.Base_Panel.Size = New System.Drawing.Size(812, 489)
        Me.Base_Panel.TabIndex = 290
        '
        'KlimatPåverkan_Button
        '
        Me.KlimatPåverkan_Button.Location = New System.Drawing.Point(47, 422)
        Me.KlimatPåverkan_Button.Name = "KlimatPåverkan_Button"
        Me.KlimatPåverkan_Button.Size = New System.Drawing.Size(207, 29)
        Me.KlimatPåverkan_Button.TabIndex = 330
        Me.KlimatPåverkan_Button.Text = "Klimatpåverkan"
        Me.KlimatPåverkan_Button.UseVisualStyleBackColor = True
        '
        'Data_PictureBox_8
        '
        Me.Data_PictureBox_8.Location = New System.Drawing.Point(699, 64)
        Me.Data_PictureBox_8.Name = "Data_PictureBox_8"
        Me.Data_PictureBox_8.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_8.TabIndex = 329
        Me.Data_PictureBox_8.TabStop = False
        '
        'Data_PictureBox_7
        '
        Me.Data_PictureBox_7.Location = New System.Drawing.Point(639, 64)
        Me.Data_PictureBox_7.Name = "Data_PictureBox_7"
        Me.Data_PictureBox_7.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_7.TabIndex = 328
        Me.Data_PictureBox_7.TabStop = False
        '
        'Data_PictureBox_6
        '
        Me.Data_PictureBox_6.Location = New System.Drawing.Point(580, 64)
        Me.Data_PictureBox_6.Name = "Data_PictureBox_6"
        Me.Data_PictureBox_6.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_6.TabIndex = 327
        Me.Data_PictureBox_6.TabStop = False
        '
        'Data_PictureBox_5
        '
        Me.Data_PictureBox_5.Location = New System.Drawing.Point(519, 64)
        Me.Data_PictureBox_5.Name = "Data_PictureBox_5"
        Me.Data_PictureBox_5.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_5.TabIndex = 326
        Me.Data_PictureBox_5.TabStop = False
        '
        'Data_PictureBox_4
        '
        Me.Data_PictureBox_4.Location = New System.Drawing.Point(459, 64)
        Me.Data_PictureBox_4.Name = "Data_PictureBox_4"
        Me.Data_PictureBox_4.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_4.TabIndex = 325
        Me.Data_PictureBox_4.TabStop = False
        '
        'Data_PictureBox_3
        '
        Me.Data_PictureBox_3.Location = New System.Drawing.Point(399, 64)
        Me.Data_PictureBox_3.Name = "Data_PictureBox_3"
        Me.Data_PictureBox_3.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_3.TabIndex = 324
        Me.Data_PictureBox_3.TabStop = False
        '
        'Data_PictureBox_2
        '
        Me.Data_PictureBox_2.Location = New System.Drawing.Point(341, 64)
        Me.Data_PictureBox_2.Name = "Data_PictureBox_2"
        Me.Data_PictureBox_2.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_2.TabIndex = 323
        Me.Data_PictureBox_2.TabStop = False
        '
        'Data_Button_8
        '
        Me.Data_Button_8.Location = New System.Drawing.Point(699, 112)
        Me.Data_Button_8.Name = "Data_Button_8"
        Me.Data_Button_8.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_8.TabIndex = 321
        Me.Data_Button_8.Text = "ändra"
        Me.Data_Button_8.UseVisualStyleBackColor = True
        '
        'Data_Button_7
        '
        Me.Data_Button_7.Location = New System.Drawing.Point(639, 112)
        Me.Data_Button_7.Name = "Data_Button_7"
        Me.Data_Button_7.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_7.TabIndex = 320
        Me.Data_Button_7.Text = "ändra"
        Me.Data_Button_7.UseVisualStyleBackColor = True
        '
        'Data_Button_6
        '
        Me.Data_Button_6.Location = New System.Drawing.Point(581, 112)
        Me.Data_Button_6.Name = "Data_Button_6"
        Me.Data_Button_6.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_6.TabIndex = 319
        Me.Data_Button_6.Text = "ändra"
        Me.Data_Button_6.UseVisualStyleBackColor = True
        '
        'Data_Button_5
        '
        Me.Data_Button_5.Location = New System.Drawing.Point(519, 112)
        Me.Data_Button_5.Name = "Data_Button_5"
        Me.Data_Button_5.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_5.TabIndex = 318
        Me.Data_Button_5.Text = "ändra"
        Me.Data_Button_5.UseVisualStyleBackColor = True
        '
        'Data_Button_4
        '
        Me.Data_Button_4.Location = New System.Drawing.Point(461, 112)
        Me.Data_Button_4.Name = "Data_Button_4"
        Me.Data_Button_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_4.TabIndex = 317
        Me.Data_Button_4.Text = "ändra"
        Me.Data_Button_4.UseVisualStyleBackColor = True
        '
        'Data_Button_3
        '
        Me.Data_Button_3.Location = New System.Drawing.Point(399, 112)
        Me.Data_Button_3.Name = "Data_Button_3"
        Me.Data_Button_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_3.TabIndex = 316
        Me.Data_Button_3.Text = "ändra"
        Me.Data_Button_3.UseVisualStyleBackColor = True
        '
        'Data_Button_2
        '
        Me.Data_Button_2.Location = New System.Drawing.Point(337, 112)
        Me.Data_Button_2.Name = "Data_Button_2"
        Me.Data_Button_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_2.TabIndex = 315
        Me.Data_Button_2.Text = "ändra"
        Me.Data_Button_2.UseVisualStyleBackColor = True
        '
        'Data_PictureBox_1
        '
        Me.Data_PictureBox_1.Location = New System.Drawing.Point(279, 64)
        Me.Data_PictureBox_1.Name = "Data_PictureBox_1"
        Me.Data_PictureBox_1.Size = New System.Drawing.Size(56, 43)
        Me.Data_PictureBox_1.TabIndex = 322
        Me.Data_PictureBox_1.TabStop = False
        '
        'Data_Button_1
        '
        Me.Data_Button_1.Location = New System.Drawing.Point(279, 112)
        Me.Data_Button_1.Name = "Data_Button_1"
        Me.Data_Button_1.Size = New System.Drawing.Size(56, 20)
        Me.Data_Button_1.TabIndex = 314
        Me.Data_Button_1.Text = "ändra"
        Me.Data_Button_1.UseVisualStyleBackColor = True
        '
        'Data_8_TextBox_4
        '
        Me.Data_8_TextBox_4.Location = New System.Drawing.Point(698, 112)
        Me.Data_8_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_4.Name = "Data_8_TextBox_4"
        Me.Data_8_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_4.TabIndex = 313
        Me.Data_8_TextBox_4.Text = "0"
        Me.Data_8_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_3
        '
        Me.Data_8_TextBox_3.Location = New System.Drawing.Point(698, 88)
        Me.Data_8_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_3.Name = "Data_8_TextBox_3"
        Me.Data_8_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_3.TabIndex = 312
        Me.Data_8_TextBox_3.Text = "0"
        Me.Data_8_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_8_TextBox_2
        '
        Me.Data_8_TextBox_2.Location = New System.Drawing.Point(698, 64)
        Me.Data_8_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_8_TextBox_2.Name = "Data_8_TextBox_2"
        Me.Data_8_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_8_TextBox_2.TabIndex = 311
        Me.Data_8_TextBox_2.Text = "0"
        Me.Data_8_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_4
        '
        Me.Data_7_TextBox_4.Location = New System.Drawing.Point(638, 112)
        Me.Data_7_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_4.Name = "Data_7_TextBox_4"
        Me.Data_7_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_4.TabIndex = 310
        Me.Data_7_TextBox_4.Text = "0"
        Me.Data_7_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_3
        '
        Me.Data_7_TextBox_3.Location = New System.Drawing.Point(638, 88)
        Me.Data_7_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_3.Name = "Data_7_TextBox_3"
        Me.Data_7_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_3.TabIndex = 309
        Me.Data_7_TextBox_3.Text = "0"
        Me.Data_7_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_7_TextBox_2
        '
        Me.Data_7_TextBox_2.Location = New System.Drawing.Point(638, 64)
        Me.Data_7_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_7_TextBox_2.Name = "Data_7_TextBox_2"
        Me.Data_7_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_7_TextBox_2.TabIndex = 308
        Me.Data_7_TextBox_2.Text = "0"
        Me.Data_7_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_4
        '
        Me.Data_6_TextBox_4.Location = New System.Drawing.Point(578, 112)
        Me.Data_6_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_4.Name = "Data_6_TextBox_4"
        Me.Data_6_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_4.TabIndex = 307
        Me.Data_6_TextBox_4.Text = "0"
        Me.Data_6_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_3
        '
        Me.Data_6_TextBox_3.Location = New System.Drawing.Point(578, 88)
        Me.Data_6_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_3.Name = "Data_6_TextBox_3"
        Me.Data_6_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_3.TabIndex = 306
        Me.Data_6_TextBox_3.Text = "0"
        Me.Data_6_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_6_TextBox_2
        '
        Me.Data_6_TextBox_2.Location = New System.Drawing.Point(578, 64)
        Me.Data_6_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_6_TextBox_2.Name = "Data_6_TextBox_2"
        Me.Data_6_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_6_TextBox_2.TabIndex = 305
        Me.Data_6_TextBox_2.Text = "0"
        Me.Data_6_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_4
        '
        Me.Data_5_TextBox_4.Location = New System.Drawing.Point(518, 112)
        Me.Data_5_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_4.Name = "Data_5_TextBox_4"
        Me.Data_5_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_4.TabIndex = 304
        Me.Data_5_TextBox_4.Text = "0"
        Me.Data_5_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_3
        '
        Me.Data_5_TextBox_3.Location = New System.Drawing.Point(518, 88)
        Me.Data_5_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_3.Name = "Data_5_TextBox_3"
        Me.Data_5_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_3.TabIndex = 303
        Me.Data_5_TextBox_3.Text = "0"
        Me.Data_5_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_5_TextBox_2
        '
        Me.Data_5_TextBox_2.Location = New System.Drawing.Point(518, 64)
        Me.Data_5_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_5_TextBox_2.Name = "Data_5_TextBox_2"
        Me.Data_5_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_5_TextBox_2.TabIndex = 302
        Me.Data_5_TextBox_2.Text = "0"
        Me.Data_5_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_4
        '
        Me.Data_4_TextBox_4.Location = New System.Drawing.Point(458, 112)
        Me.Data_4_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_4.Name = "Data_4_TextBox_4"
        Me.Data_4_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_4.TabIndex = 301
        Me.Data_4_TextBox_4.Text = "0"
        Me.Data_4_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_3
        '
        Me.Data_4_TextBox_3.Location = New System.Drawing.Point(458, 88)
        Me.Data_4_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_3.Name = "Data_4_TextBox_3"
        Me.Data_4_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_3.TabIndex = 300
        Me.Data_4_TextBox_3.Text = "0"
        Me.Data_4_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_4_TextBox_2
        '
        Me.Data_4_TextBox_2.Location = New System.Drawing.Point(458, 64)
        Me.Data_4_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_4_TextBox_2.Name = "Data_4_TextBox_2"
        Me.Data_4_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_4_TextBox_2.TabIndex = 299
        Me.Data_4_TextBox_2.Text = "0"
        Me.Data_4_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_4
        '
        Me.Data_3_TextBox_4.Location = New System.Drawing.Point(398, 112)
        Me.Data_3_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_4.Name = "Data_3_TextBox_4"
        Me.Data_3_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_4.TabIndex = 298
        Me.Data_3_TextBox_4.Text = "0"
        Me.Data_3_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_3
        '
        Me.Data_3_TextBox_3.Location = New System.Drawing.Point(398, 88)
        Me.Data_3_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_3.Name = "Data_3_TextBox_3"
        Me.Data_3_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_3.TabIndex = 297
        Me.Data_3_TextBox_3.Text = "0"
        Me.Data_3_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_3_TextBox_2
        '
        Me.Data_3_TextBox_2.Location = New System.Drawing.Point(398, 64)
        Me.Data_3_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_3_TextBox_2.Name = "Data_3_TextBox_2"
        Me.Data_3_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_3_TextBox_2.TabIndex = 296
        Me.Data_3_TextBox_2.Text = "0"
        Me.Data_3_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_4
        '
        Me.Data_2_TextBox_4.Location = New System.Drawing.Point(338, 112)
        Me.Data_2_TextBox_4.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_4.Name = "Data_2_TextBox_4"
        Me.Data_2_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_4.TabIndex = 295
        Me.Data_2_TextBox_4.Text = "0"
        Me.Data_2_TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_3
        '
        Me.Data_2_TextBox_3.Location = New System.Drawing.Point(338, 88)
        Me.Data_2_TextBox_3.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_3.Name = "Data_2_TextBox_3"
        Me.Data_2_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_3.TabIndex = 294
        Me.Data_2_TextBox_3.Text = "0"
        Me.Data_2_TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data_2_TextBox_2
        '
        Me.Data_2_TextBox_2.Location = New System.Drawing.Point(338, 64)
        Me.Data_2_TextBox_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_2_TextBox_2.Name = "Data_2_TextBox_2"
        Me.Data_2_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Data_2_TextBox_2.TabIndex = 293
        Me.Data_2_TextBox_2.Text = "0"
        Me.Data_2_TextBox_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NrOf_Mashine_ComboBox
        '
        Me.NrOf_Mashine_ComboBox.FormattingEnabled = True
        Me.NrOf_Mashine_ComboBox.Location = New System.Drawing.Point(14, 69)
        Me.NrOf_Mashine_ComboBox.Name = "NrOf_Mashine_ComboBox"
        Me.NrOf_Mashine_ComboBox.Size = New System.Drawing.Size(96, 21)
        Me.NrOf_Mashine_ComboBox.TabIndex = 292
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(759, 142)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 197
        Me.Label3.Text = "[-]"
        Me.Label3.Visible = False
        '
        'CheckBox_M8
        '
        Me.CheckBox_M8.AutoSize = True
        Me.CheckBox_M8.Location = New System.Drawing.Point(722, 141)
        Me.CheckBox_M8.Name = "CheckBox_M8"
        Me.CheckBox_M8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M8.TabIndex = 196
        Me.CheckBox_M8.UseVisualStyleBackColor = True
        '
        'CheckBox_M7
        '
        Me.CheckBox_M7.AutoSize = True
        Me.CheckBox_M7.Location = New System.Drawing.Point(662, 141)
        Me.CheckBox_M7.Name = "CheckBox_M7"
        Me.CheckBox_M7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M7.TabIndex = 195
        Me.CheckBox_M7.UseVisualStyleBackColor = True
        '
        'CheckBox_M6
        '
        Me.CheckBox_M6.AutoSize = True
        Me.CheckBox_M6.Location = New System.Drawing.Point(602, 141)
        Me.CheckBox_M6.Name = "CheckBox_M6"
        Me.CheckBox_M6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M6.TabIndex = 194
        Me.CheckBox_M6.UseVisualStyleBackColor = True
        '
        'CheckBox_M5
        '
        Me.CheckBox_M5.AutoSize = True
        Me.CheckBox_M5.Location = New System.Drawing.Point(542, 141)
        Me.CheckBox_M5.Name = "CheckBox_M5"
        Me.CheckBox_M5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M5.TabIndex = 193
        Me.CheckBox_M5.UseVisualStyleBackColor = True
        '
        'CheckBox_M4
        '
        Me.CheckBox_M4.AutoSize = True
        Me.CheckBox_M4.Location = New System.Drawing.Point(482, 141)
        Me.CheckBox_M4.Name = "CheckBox_M4"
        Me.CheckBox_M4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M4.TabIndex = 192
        Me.CheckBox_M4.UseVisualStyleBackColor = True
        '
        'CheckBox_M3
        '
        Me.CheckBox_M3.AutoSize = True
        Me.CheckBox_M3.Location = New System.Drawing.Point(422, 141)
        Me.CheckBox_M3.Name = "CheckBox_M3"
        Me.CheckBox_M3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M3.TabIndex = 191
        Me.CheckBox_M3.UseVisualStyleBackColor = True
        '
        'CheckBox_M2
        '
        Me.CheckBox_M2.AutoSize = True
        Me.CheckBox_M2.Location = New System.Drawing.Point(362, 141)
        Me.CheckBox_M2.Name = "CheckBox_M2"
        Me.CheckBox_M2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M2.TabIndex = 190
        Me.CheckBox_M2.UseVisualStyleBackColor = True
        '
        'CheckBox_M1
        '
        Me.CheckBox_M1.AutoSize = True
        Me.CheckBox_M1.Location = New System.Drawing.Point(302, 141)
        Me.CheckBox_M1.Name = "CheckBox_M1"
        Me.CheckBox_M1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_M1.TabIndex = 189
        Me.CheckBox_M1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(187, 142)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 188
        Me.Label6.Text = "Månadsuppdelat"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KlimatPåverkan_Panel
        '
        Me.KlimatPåverkan_Panel.Controls.Add(Me.ReadMore_Button)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label17)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label16)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label15)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label14)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label12)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.KlimatPåverkan_Caqncel_Button)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.KlimatPåverkan_OK_Button)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label2)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label5)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.KlimatPåverkan__Annat_TextBox)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label7)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.KlimatPåverkan__Gas_TextBox)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label8)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.KlimatPåverkan__Olja_TextBox)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label9)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.KlimatPåverkan__Fjärrvärme_TextBox)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.Label10)
        Me.KlimatPåverkan_Panel.Controls.Add(Me.KlimatPåverkan__El_TextBox)
        Me.KlimatPåverkan_Panel.Location = New System.Drawing.Point(630, 517)
        Me.KlimatPåverkan_Panel.Name = "KlimatPåverkan_Panel"
        Me.KlimatPåverkan_Panel.Size = New System.Drawing.Size(1007, 502)
        Me.KlimatPåverkan_Panel.TabIndex = 291
        '
        'ReadMore_Button
        '
        Me.ReadMore_Button.Location = New System.Drawing.Point(510, 243)
        Me.ReadMore_Button.Name = "ReadMore_Button"
        Me.ReadMore_Button.Size = New System.Drawing.Size(260, 28)
        Me.ReadMore_Button.TabIndex = 340
        Me.ReadMore_Button.Text = "Läs mer på boverkets sidor"
        Me.ReadMore_Button.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(334, 245)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(75, 13)
        Me.Label17.TabIndex = 339
        Me.Label17.Text = "kg CO₂e/kWh"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(334, 221)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 13)
        Me.Label16.TabIndex = 338
        Me.Label16.Text = "kg CO₂e/kWh"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(334, 197)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 337
        Me.Label15.Text = "kg CO₂e/kWh"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(334, 149)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(172, 13)
        Me.Label14.TabIndex = 336
        Me.Label14.Text = "Typiskt värde 0.037 kg CO₂e/kWh"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(334, 173)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(172, 13)
        Me.Label12.TabIndex = 334
        Me.Label12.Text = "Typiskt värde 0.056 kg CO₂e/kWh"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KlimatPåverkan_Caqncel_Button
        '
        Me.KlimatPåverkan_Caqncel_Button.Location = New System.Drawing.Point(355, 292)
        Me.KlimatPåverkan_Caqncel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.KlimatPåverkan_Caqncel_Button.Name = "KlimatPåverkan_Caqncel_Button"
        Me.KlimatPåverkan_Caqncel_Button.Size = New System.Drawing.Size(77, 37)
        Me.KlimatPåverkan_Caqncel_Button.TabIndex = 333
        Me.KlimatPåverkan_Caqncel_Button.Text = "Avbryt"
        Me.KlimatPåverkan_Caqncel_Button.UseVisualStyleBackColor = True
        '
        'KlimatPåverkan_OK_Button
        '
        Me.KlimatPåverkan_OK_Button.Location = New System.Drawing.Point(272, 292)
        Me.KlimatPåverkan_OK_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.KlimatPåverkan_OK_Button.Name = "KlimatPåverkan_OK_Button"
        Me.KlimatPåverkan_OK_Button.Size = New System.Drawing.Size(77, 37)
        Me.KlimatPåverkan_OK_Button.TabIndex = 332
        Me.KlimatPåverkan_OK_Button.Text = "Ok"
        Me.KlimatPåverkan_OK_Button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(162, 83)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(201, 13)
        Me.Label2.TabIndex = 331
        Me.Label2.Text = "Energislagets klimatpåverkan GWP-GHG"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(227, 249)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Annat"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KlimatPåverkan__Annat_TextBox
        '
        Me.KlimatPåverkan__Annat_TextBox.Location = New System.Drawing.Point(272, 242)
        Me.KlimatPåverkan__Annat_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.KlimatPåverkan__Annat_TextBox.Name = "KlimatPåverkan__Annat_TextBox"
        Me.KlimatPåverkan__Annat_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.KlimatPåverkan__Annat_TextBox.TabIndex = 40
        Me.KlimatPåverkan__Annat_TextBox.Text = "1"
        Me.KlimatPåverkan__Annat_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(236, 221)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 13)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "Gas"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KlimatPåverkan__Gas_TextBox
        '
        Me.KlimatPåverkan__Gas_TextBox.Location = New System.Drawing.Point(272, 218)
        Me.KlimatPåverkan__Gas_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.KlimatPåverkan__Gas_TextBox.Name = "KlimatPåverkan__Gas_TextBox"
        Me.KlimatPåverkan__Gas_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.KlimatPåverkan__Gas_TextBox.TabIndex = 38
        Me.KlimatPåverkan__Gas_TextBox.Text = "1"
        Me.KlimatPåverkan__Gas_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(237, 194)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Olja"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KlimatPåverkan__Olja_TextBox
        '
        Me.KlimatPåverkan__Olja_TextBox.Location = New System.Drawing.Point(272, 194)
        Me.KlimatPåverkan__Olja_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.KlimatPåverkan__Olja_TextBox.Name = "KlimatPåverkan__Olja_TextBox"
        Me.KlimatPåverkan__Olja_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.KlimatPåverkan__Olja_TextBox.TabIndex = 36
        Me.KlimatPåverkan__Olja_TextBox.Text = "1"
        Me.KlimatPåverkan__Olja_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(206, 170)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Fjärrvärme"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KlimatPåverkan__Fjärrvärme_TextBox
        '
        Me.KlimatPåverkan__Fjärrvärme_TextBox.Location = New System.Drawing.Point(272, 170)
        Me.KlimatPåverkan__Fjärrvärme_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.KlimatPåverkan__Fjärrvärme_TextBox.Name = "KlimatPåverkan__Fjärrvärme_TextBox"
        Me.KlimatPåverkan__Fjärrvärme_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.KlimatPåverkan__Fjärrvärme_TextBox.TabIndex = 34
        Me.KlimatPåverkan__Fjärrvärme_TextBox.Text = "0.056"
        Me.KlimatPåverkan__Fjärrvärme_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(246, 149)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "El"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KlimatPåverkan__El_TextBox
        '
        Me.KlimatPåverkan__El_TextBox.Location = New System.Drawing.Point(272, 146)
        Me.KlimatPåverkan__El_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.KlimatPåverkan__El_TextBox.Name = "KlimatPåverkan__El_TextBox"
        Me.KlimatPåverkan__El_TextBox.Size = New System.Drawing.Size(56, 20)
        Me.KlimatPåverkan__El_TextBox.TabIndex = 32
        Me.KlimatPåverkan__El_TextBox.Text = "0.037 "
        Me.KlimatPåverkan__El_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MashinePark_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1498, 900)
        Me.Controls.Add(Me.KlimatPåverkan_Panel)
        Me.Controls.Add(Me.MontInput_Panel)
        Me.Controls.Add(Me.Base_Panel)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.Button_Save)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MashinePark_Form"
        Me.Text = "Torkutrustning"
        Me.MontInput_Panel.ResumeLayout(False)
        Me.MontInput_Panel.PerformLayout()
        CType(Me.Set_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Base_Panel.ResumeLayout(False)
        Me.Base_Panel.PerformLayout()
        CType(Me.Data_PictureBox_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_PictureBox_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_PictureBox_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_PictureBox_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_PictureBox_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_PictureBox_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_PictureBox_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_PictureBox_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KlimatPåverkan_Panel.ResumeLayout(False)
        Me.KlimatPåverkan_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
