<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fuktinnehållivägg_Form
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
        Me.Base_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Fukt_Luft_1_Label = New System.Windows.Forms.Label()
        Me.Fukt_M0_Label = New System.Windows.Forms.Label()
        Me.Fukt_M10_Label = New System.Windows.Forms.Label()
        Me.Fukt_M20_Label = New System.Windows.Forms.Label()
        Me.Fukt_Luft_2_Label = New System.Windows.Forms.Label()
        Me.TimeDescr_Label = New System.Windows.Forms.Label()
        Me.Start_Button = New System.Windows.Forms.Button()
        Me.Stop_Button = New System.Windows.Forms.Button()
        Me.Fukthalt_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Antalbrytpunkter_TextBox = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.DiffHast_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Fukthalt_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.DiffHast_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Test_Textbox_9 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_8 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_7 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_6 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_5 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_4 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_3 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_2 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_1 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_10 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_11 = New System.Windows.Forms.TextBox()
        Me.Test_Textbox_0 = New System.Windows.Forms.TextBox()
        Me.FuktILuft_Sida_1_TextBox = New System.Windows.Forms.TextBox()
        Me.FuktILuft_Sida_2_TextBox = New System.Windows.Forms.TextBox()
        Me.Fukt_M9_Label = New System.Windows.Forms.Label()
        Me.Fukt_M11_Label = New System.Windows.Forms.Label()
        Me.AntalSkikt_TextBox = New System.Windows.Forms.TextBox()
        Me.Surface_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Tjocklek_TextBox = New System.Windows.Forms.TextBox()
        Me.Courant_Label = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DH_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.Base_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiffHast_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Surface_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DH_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Base_PictureBox
        '
        Me.Base_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Base_PictureBox.Location = New System.Drawing.Point(28, 118)
        Me.Base_PictureBox.Name = "Base_PictureBox"
        Me.Base_PictureBox.Size = New System.Drawing.Size(316, 175)
        Me.Base_PictureBox.TabIndex = 0
        Me.Base_PictureBox.TabStop = False
        '
        'Fukt_Luft_1_Label
        '
        Me.Fukt_Luft_1_Label.AutoSize = True
        Me.Fukt_Luft_1_Label.Location = New System.Drawing.Point(368, 84)
        Me.Fukt_Luft_1_Label.Name = "Fukt_Luft_1_Label"
        Me.Fukt_Luft_1_Label.Size = New System.Drawing.Size(22, 13)
        Me.Fukt_Luft_1_Label.TabIndex = 1
        Me.Fukt_Luft_1_Label.Text = "0.0"
        '
        'Fukt_M0_Label
        '
        Me.Fukt_M0_Label.AutoSize = True
        Me.Fukt_M0_Label.Location = New System.Drawing.Point(368, 118)
        Me.Fukt_M0_Label.Name = "Fukt_M0_Label"
        Me.Fukt_M0_Label.Size = New System.Drawing.Size(22, 13)
        Me.Fukt_M0_Label.TabIndex = 2
        Me.Fukt_M0_Label.Text = "0.0"
        '
        'Fukt_M10_Label
        '
        Me.Fukt_M10_Label.AutoSize = True
        Me.Fukt_M10_Label.Location = New System.Drawing.Point(368, 201)
        Me.Fukt_M10_Label.Name = "Fukt_M10_Label"
        Me.Fukt_M10_Label.Size = New System.Drawing.Size(22, 13)
        Me.Fukt_M10_Label.TabIndex = 3
        Me.Fukt_M10_Label.Text = "0.0"
        '
        'Fukt_M20_Label
        '
        Me.Fukt_M20_Label.AutoSize = True
        Me.Fukt_M20_Label.Location = New System.Drawing.Point(368, 280)
        Me.Fukt_M20_Label.Name = "Fukt_M20_Label"
        Me.Fukt_M20_Label.Size = New System.Drawing.Size(22, 13)
        Me.Fukt_M20_Label.TabIndex = 4
        Me.Fukt_M20_Label.Text = "0.0"
        '
        'Fukt_Luft_2_Label
        '
        Me.Fukt_Luft_2_Label.AutoSize = True
        Me.Fukt_Luft_2_Label.Location = New System.Drawing.Point(368, 311)
        Me.Fukt_Luft_2_Label.Name = "Fukt_Luft_2_Label"
        Me.Fukt_Luft_2_Label.Size = New System.Drawing.Size(22, 13)
        Me.Fukt_Luft_2_Label.TabIndex = 5
        Me.Fukt_Luft_2_Label.Text = "0.0"
        '
        'TimeDescr_Label
        '
        Me.TimeDescr_Label.AutoSize = True
        Me.TimeDescr_Label.Location = New System.Drawing.Point(181, 353)
        Me.TimeDescr_Label.Name = "TimeDescr_Label"
        Me.TimeDescr_Label.Size = New System.Drawing.Size(22, 13)
        Me.TimeDescr_Label.TabIndex = 6
        Me.TimeDescr_Label.Text = "0.0"
        '
        'Start_Button
        '
        Me.Start_Button.Location = New System.Drawing.Point(692, 472)
        Me.Start_Button.Name = "Start_Button"
        Me.Start_Button.Size = New System.Drawing.Size(83, 28)
        Me.Start_Button.TabIndex = 7
        Me.Start_Button.Text = "Start"
        Me.Start_Button.UseVisualStyleBackColor = True
        '
        'Stop_Button
        '
        Me.Stop_Button.Location = New System.Drawing.Point(692, 506)
        Me.Stop_Button.Name = "Stop_Button"
        Me.Stop_Button.Size = New System.Drawing.Size(83, 26)
        Me.Stop_Button.TabIndex = 8
        Me.Stop_Button.Text = "Stop"
        Me.Stop_Button.UseVisualStyleBackColor = True
        '
        'Fukthalt_TextBox_1
        '
        Me.Fukthalt_TextBox_1.Location = New System.Drawing.Point(587, 41)
        Me.Fukthalt_TextBox_1.Name = "Fukthalt_TextBox_1"
        Me.Fukthalt_TextBox_1.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_1.TabIndex = 9
        '
        'Fukthalt_TextBox_2
        '
        Me.Fukthalt_TextBox_2.Location = New System.Drawing.Point(587, 67)
        Me.Fukthalt_TextBox_2.Name = "Fukthalt_TextBox_2"
        Me.Fukthalt_TextBox_2.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_2.TabIndex = 10
        '
        'Fukthalt_TextBox_3
        '
        Me.Fukthalt_TextBox_3.Location = New System.Drawing.Point(587, 93)
        Me.Fukthalt_TextBox_3.Name = "Fukthalt_TextBox_3"
        Me.Fukthalt_TextBox_3.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_3.TabIndex = 11
        '
        'Fukthalt_TextBox_4
        '
        Me.Fukthalt_TextBox_4.Location = New System.Drawing.Point(587, 121)
        Me.Fukthalt_TextBox_4.Name = "Fukthalt_TextBox_4"
        Me.Fukthalt_TextBox_4.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_4.TabIndex = 12
        '
        'Fukthalt_TextBox_5
        '
        Me.Fukthalt_TextBox_5.Location = New System.Drawing.Point(587, 147)
        Me.Fukthalt_TextBox_5.Name = "Fukthalt_TextBox_5"
        Me.Fukthalt_TextBox_5.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_5.TabIndex = 13
        '
        'Fukthalt_TextBox_6
        '
        Me.Fukthalt_TextBox_6.Location = New System.Drawing.Point(587, 173)
        Me.Fukthalt_TextBox_6.Name = "Fukthalt_TextBox_6"
        Me.Fukthalt_TextBox_6.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_6.TabIndex = 14
        '
        'DiffHast_TextBox_6
        '
        Me.DiffHast_TextBox_6.Location = New System.Drawing.Point(686, 173)
        Me.DiffHast_TextBox_6.Name = "DiffHast_TextBox_6"
        Me.DiffHast_TextBox_6.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_6.TabIndex = 20
        '
        'DiffHast_TextBox_5
        '
        Me.DiffHast_TextBox_5.Location = New System.Drawing.Point(686, 147)
        Me.DiffHast_TextBox_5.Name = "DiffHast_TextBox_5"
        Me.DiffHast_TextBox_5.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_5.TabIndex = 19
        '
        'DiffHast_TextBox_4
        '
        Me.DiffHast_TextBox_4.Location = New System.Drawing.Point(686, 121)
        Me.DiffHast_TextBox_4.Name = "DiffHast_TextBox_4"
        Me.DiffHast_TextBox_4.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_4.TabIndex = 18
        '
        'DiffHast_TextBox_3
        '
        Me.DiffHast_TextBox_3.Location = New System.Drawing.Point(686, 93)
        Me.DiffHast_TextBox_3.Name = "DiffHast_TextBox_3"
        Me.DiffHast_TextBox_3.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_3.TabIndex = 17
        '
        'DiffHast_TextBox_2
        '
        Me.DiffHast_TextBox_2.Location = New System.Drawing.Point(686, 67)
        Me.DiffHast_TextBox_2.Name = "DiffHast_TextBox_2"
        Me.DiffHast_TextBox_2.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_2.TabIndex = 16
        '
        'DiffHast_TextBox_1
        '
        Me.DiffHast_TextBox_1.Location = New System.Drawing.Point(686, 41)
        Me.DiffHast_TextBox_1.Name = "DiffHast_TextBox_1"
        Me.DiffHast_TextBox_1.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_1.TabIndex = 15
        '
        'Antalbrytpunkter_TextBox
        '
        Me.Antalbrytpunkter_TextBox.Location = New System.Drawing.Point(506, 61)
        Me.Antalbrytpunkter_TextBox.Name = "Antalbrytpunkter_TextBox"
        Me.Antalbrytpunkter_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.Antalbrytpunkter_TextBox.TabIndex = 33
        Me.Antalbrytpunkter_TextBox.Text = "4"
        '
        'DiffHast_TextBox_7
        '
        Me.DiffHast_TextBox_7.Location = New System.Drawing.Point(686, 200)
        Me.DiffHast_TextBox_7.Name = "DiffHast_TextBox_7"
        Me.DiffHast_TextBox_7.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_7.TabIndex = 35
        '
        'Fukthalt_TextBox_7
        '
        Me.Fukthalt_TextBox_7.Location = New System.Drawing.Point(587, 200)
        Me.Fukthalt_TextBox_7.Name = "Fukthalt_TextBox_7"
        Me.Fukthalt_TextBox_7.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_7.TabIndex = 34
        '
        'DiffHast_TextBox_8
        '
        Me.DiffHast_TextBox_8.Location = New System.Drawing.Point(686, 226)
        Me.DiffHast_TextBox_8.Name = "DiffHast_TextBox_8"
        Me.DiffHast_TextBox_8.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_8.TabIndex = 39
        '
        'Fukthalt_TextBox_8
        '
        Me.Fukthalt_TextBox_8.Location = New System.Drawing.Point(587, 226)
        Me.Fukthalt_TextBox_8.Name = "Fukthalt_TextBox_8"
        Me.Fukthalt_TextBox_8.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_8.TabIndex = 38
        '
        'DiffHast_TextBox_9
        '
        Me.DiffHast_TextBox_9.Location = New System.Drawing.Point(686, 252)
        Me.DiffHast_TextBox_9.Name = "DiffHast_TextBox_9"
        Me.DiffHast_TextBox_9.Size = New System.Drawing.Size(93, 20)
        Me.DiffHast_TextBox_9.TabIndex = 43
        '
        'Fukthalt_TextBox_9
        '
        Me.Fukthalt_TextBox_9.Location = New System.Drawing.Point(587, 252)
        Me.Fukthalt_TextBox_9.Name = "Fukthalt_TextBox_9"
        Me.Fukthalt_TextBox_9.Size = New System.Drawing.Size(68, 20)
        Me.Fukthalt_TextBox_9.TabIndex = 42
        '
        'DiffHast_PictureBox
        '
        Me.DiffHast_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DiffHast_PictureBox.Location = New System.Drawing.Point(817, 348)
        Me.DiffHast_PictureBox.Name = "DiffHast_PictureBox"
        Me.DiffHast_PictureBox.Size = New System.Drawing.Size(243, 272)
        Me.DiffHast_PictureBox.TabIndex = 46
        Me.DiffHast_PictureBox.TabStop = False
        '
        'Test_Textbox_9
        '
        Me.Test_Textbox_9.Location = New System.Drawing.Point(817, 249)
        Me.Test_Textbox_9.Name = "Test_Textbox_9"
        Me.Test_Textbox_9.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_9.TabIndex = 55
        '
        'Test_Textbox_8
        '
        Me.Test_Textbox_8.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Test_Textbox_8.Location = New System.Drawing.Point(817, 223)
        Me.Test_Textbox_8.Name = "Test_Textbox_8"
        Me.Test_Textbox_8.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_8.TabIndex = 54
        '
        'Test_Textbox_7
        '
        Me.Test_Textbox_7.Location = New System.Drawing.Point(817, 197)
        Me.Test_Textbox_7.Name = "Test_Textbox_7"
        Me.Test_Textbox_7.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_7.TabIndex = 53
        '
        'Test_Textbox_6
        '
        Me.Test_Textbox_6.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Test_Textbox_6.Location = New System.Drawing.Point(817, 171)
        Me.Test_Textbox_6.Name = "Test_Textbox_6"
        Me.Test_Textbox_6.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_6.TabIndex = 52
        '
        'Test_Textbox_5
        '
        Me.Test_Textbox_5.Location = New System.Drawing.Point(817, 145)
        Me.Test_Textbox_5.Name = "Test_Textbox_5"
        Me.Test_Textbox_5.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_5.TabIndex = 51
        '
        'Test_Textbox_4
        '
        Me.Test_Textbox_4.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Test_Textbox_4.Location = New System.Drawing.Point(817, 119)
        Me.Test_Textbox_4.Name = "Test_Textbox_4"
        Me.Test_Textbox_4.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_4.TabIndex = 50
        '
        'Test_Textbox_3
        '
        Me.Test_Textbox_3.Location = New System.Drawing.Point(817, 93)
        Me.Test_Textbox_3.Name = "Test_Textbox_3"
        Me.Test_Textbox_3.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_3.TabIndex = 49
        '
        'Test_Textbox_2
        '
        Me.Test_Textbox_2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Test_Textbox_2.Location = New System.Drawing.Point(817, 67)
        Me.Test_Textbox_2.Name = "Test_Textbox_2"
        Me.Test_Textbox_2.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_2.TabIndex = 48
        '
        'Test_Textbox_1
        '
        Me.Test_Textbox_1.Location = New System.Drawing.Point(817, 41)
        Me.Test_Textbox_1.Name = "Test_Textbox_1"
        Me.Test_Textbox_1.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_1.TabIndex = 47
        '
        'Test_Textbox_10
        '
        Me.Test_Textbox_10.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Test_Textbox_10.Location = New System.Drawing.Point(817, 283)
        Me.Test_Textbox_10.Name = "Test_Textbox_10"
        Me.Test_Textbox_10.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_10.TabIndex = 56
        '
        'Test_Textbox_11
        '
        Me.Test_Textbox_11.Location = New System.Drawing.Point(817, 309)
        Me.Test_Textbox_11.Name = "Test_Textbox_11"
        Me.Test_Textbox_11.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_11.TabIndex = 57
        '
        'Test_Textbox_0
        '
        Me.Test_Textbox_0.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Test_Textbox_0.Location = New System.Drawing.Point(817, 15)
        Me.Test_Textbox_0.Name = "Test_Textbox_0"
        Me.Test_Textbox_0.Size = New System.Drawing.Size(401, 20)
        Me.Test_Textbox_0.TabIndex = 58
        '
        'FuktILuft_Sida_1_TextBox
        '
        Me.FuktILuft_Sida_1_TextBox.Location = New System.Drawing.Point(143, 92)
        Me.FuktILuft_Sida_1_TextBox.Name = "FuktILuft_Sida_1_TextBox"
        Me.FuktILuft_Sida_1_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.FuktILuft_Sida_1_TextBox.TabIndex = 59
        Me.FuktILuft_Sida_1_TextBox.Text = "25"
        '
        'FuktILuft_Sida_2_TextBox
        '
        Me.FuktILuft_Sida_2_TextBox.Location = New System.Drawing.Point(143, 299)
        Me.FuktILuft_Sida_2_TextBox.Name = "FuktILuft_Sida_2_TextBox"
        Me.FuktILuft_Sida_2_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.FuktILuft_Sida_2_TextBox.TabIndex = 60
        Me.FuktILuft_Sida_2_TextBox.Text = "25"
        '
        'Fukt_M9_Label
        '
        Me.Fukt_M9_Label.AutoSize = True
        Me.Fukt_M9_Label.Location = New System.Drawing.Point(368, 177)
        Me.Fukt_M9_Label.Name = "Fukt_M9_Label"
        Me.Fukt_M9_Label.Size = New System.Drawing.Size(22, 13)
        Me.Fukt_M9_Label.TabIndex = 61
        Me.Fukt_M9_Label.Text = "0.0"
        '
        'Fukt_M11_Label
        '
        Me.Fukt_M11_Label.AutoSize = True
        Me.Fukt_M11_Label.Location = New System.Drawing.Point(368, 227)
        Me.Fukt_M11_Label.Name = "Fukt_M11_Label"
        Me.Fukt_M11_Label.Size = New System.Drawing.Size(22, 13)
        Me.Fukt_M11_Label.TabIndex = 62
        Me.Fukt_M11_Label.Text = "0.0"
        '
        'AntalSkikt_TextBox
        '
        Me.AntalSkikt_TextBox.Location = New System.Drawing.Point(261, 39)
        Me.AntalSkikt_TextBox.Name = "AntalSkikt_TextBox"
        Me.AntalSkikt_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.AntalSkikt_TextBox.TabIndex = 63
        Me.AntalSkikt_TextBox.Text = "10"
        '
        'Surface_PictureBox
        '
        Me.Surface_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Surface_PictureBox.Location = New System.Drawing.Point(28, 382)
        Me.Surface_PictureBox.Name = "Surface_PictureBox"
        Me.Surface_PictureBox.Size = New System.Drawing.Size(316, 175)
        Me.Surface_PictureBox.TabIndex = 64
        Me.Surface_PictureBox.TabStop = False
        '
        'Tjocklek_TextBox
        '
        Me.Tjocklek_TextBox.Location = New System.Drawing.Point(261, 12)
        Me.Tjocklek_TextBox.Name = "Tjocklek_TextBox"
        Me.Tjocklek_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.Tjocklek_TextBox.TabIndex = 65
        Me.Tjocklek_TextBox.Text = "200"
        '
        'Courant_Label
        '
        Me.Courant_Label.Location = New System.Drawing.Point(460, 432)
        Me.Courant_Label.Name = "Courant_Label"
        Me.Courant_Label.Size = New System.Drawing.Size(319, 37)
        Me.Courant_Label.TabIndex = 66
        Me.Courant_Label.Text = "Courant"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(300, 304)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1.TabIndex = 67
        Me.TextBox1.Text = "96"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(207, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Tjocklek"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(311, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "mm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(174, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Antal skit till mitt"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(311, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "st"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(584, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(191, 13)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Diffusionshastighet vid olika fuktigheter"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(661, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(311, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(144, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 13)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "Startfuktighet i betong"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(261, 65)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2.TabIndex = 74
        Me.TextBox2.Text = "90"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 13)
        Me.Label9.TabIndex = 77
        Me.Label9.Text = "Luftfuktighet på sida 1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(193, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 78
        Me.Label10.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(25, 302)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 13)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "Luftfuktighet på sida 1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(193, 304)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(368, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 13)
        Me.Label13.TabIndex = 81
        Me.Label13.Text = "Fuktighet i %"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(503, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 31)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "antal brytpunkter"
        '
        'DH_PictureBox
        '
        Me.DH_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DH_PictureBox.Location = New System.Drawing.Point(463, 283)
        Me.DH_PictureBox.Name = "DH_PictureBox"
        Me.DH_PictureBox.Size = New System.Drawing.Size(316, 146)
        Me.DH_PictureBox.TabIndex = 83
        Me.DH_PictureBox.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(692, 538)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 26)
        Me.Button1.TabIndex = 84
        Me.Button1.Text = "Stäng meny"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Fuktinnehållivägg_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 609)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DH_PictureBox)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Courant_Label)
        Me.Controls.Add(Me.Tjocklek_TextBox)
        Me.Controls.Add(Me.Surface_PictureBox)
        Me.Controls.Add(Me.AntalSkikt_TextBox)
        Me.Controls.Add(Me.Fukt_M11_Label)
        Me.Controls.Add(Me.Fukt_M9_Label)
        Me.Controls.Add(Me.FuktILuft_Sida_2_TextBox)
        Me.Controls.Add(Me.FuktILuft_Sida_1_TextBox)
        Me.Controls.Add(Me.Test_Textbox_0)
        Me.Controls.Add(Me.Test_Textbox_11)
        Me.Controls.Add(Me.Test_Textbox_10)
        Me.Controls.Add(Me.Test_Textbox_9)
        Me.Controls.Add(Me.Test_Textbox_8)
        Me.Controls.Add(Me.Test_Textbox_7)
        Me.Controls.Add(Me.Test_Textbox_6)
        Me.Controls.Add(Me.Test_Textbox_5)
        Me.Controls.Add(Me.Test_Textbox_4)
        Me.Controls.Add(Me.Test_Textbox_3)
        Me.Controls.Add(Me.Test_Textbox_2)
        Me.Controls.Add(Me.Test_Textbox_1)
        Me.Controls.Add(Me.DiffHast_PictureBox)
        Me.Controls.Add(Me.DiffHast_TextBox_9)
        Me.Controls.Add(Me.Fukthalt_TextBox_9)
        Me.Controls.Add(Me.DiffHast_TextBox_8)
        Me.Controls.Add(Me.Fukthalt_TextBox_8)
        Me.Controls.Add(Me.DiffHast_TextBox_7)
        Me.Controls.Add(Me.Fukthalt_TextBox_7)
        Me.Controls.Add(Me.Antalbrytpunkter_TextBox)
        Me.Controls.Add(Me.DiffHast_TextBox_6)
        Me.Controls.Add(Me.DiffHast_TextBox_5)
        Me.Controls.Add(Me.DiffHast_TextBox_4)
        Me.Controls.Add(Me.DiffHast_TextBox_3)
        Me.Controls.Add(Me.DiffHast_TextBox_2)
        Me.Controls.Add(Me.DiffHast_TextBox_1)
        Me.Controls.Add(Me.Fukthalt_TextBox_6)
        Me.Controls.Add(Me.Fukthalt_TextBox_5)
        Me.Controls.Add(Me.Fukthalt_TextBox_4)
        Me.Controls.Add(Me.Fukthalt_TextBox_3)
        Me.Controls.Add(Me.Fukthalt_TextBox_2)
        Me.Controls.Add(Me.Fukthalt_TextBox_1)
        Me.Controls.Add(Me.Stop_Button)
        Me.Controls.Add(Me.Start_Button)
        Me.Controls.Add(Me.TimeDescr_Label)
        Me.Controls.Add(Me.Fukt_Luft_2_Label)
        Me.Controls.Add(Me.Fukt_M20_Label)
        Me.Controls.Add(Me.Fukt_M10_Label)
        Me.Controls.Add(Me.Fukt_M0_Label)
        Me.Controls.Add(Me.Fukt_Luft_1_Label)
        Me.Controls.Add(Me.Base_PictureBox)
        Me.Name = "Fuktinnehållivägg_Form"
        Me.Text = "Fuktinnehållivägg_Form"
        CType(Me.Base_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiffHast_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Surface_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DH_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Base_PictureBox As PictureBox
    Friend WithEvents Fukt_Luft_1_Label As Label
    Friend WithEvents Fukt_M0_Label As Label
    Friend WithEvents Fukt_M10_Label As Label
    Friend WithEvents Fukt_M20_Label As Label
    Friend WithEvents Fukt_Luft_2_Label As Label
    Friend WithEvents TimeDescr_Label As Label
    Friend WithEvents Start_Button As Button
    Friend WithEvents Stop_Button As Button
    Friend WithEvents Fukthalt_TextBox_1 As TextBox
    Friend WithEvents Fukthalt_TextBox_2 As TextBox
    Friend WithEvents Fukthalt_TextBox_3 As TextBox
    Friend WithEvents Fukthalt_TextBox_4 As TextBox
    Friend WithEvents Fukthalt_TextBox_5 As TextBox
    Friend WithEvents Fukthalt_TextBox_6 As TextBox
    Friend WithEvents DiffHast_TextBox_6 As TextBox
    Friend WithEvents DiffHast_TextBox_5 As TextBox
    Friend WithEvents DiffHast_TextBox_4 As TextBox
    Friend WithEvents DiffHast_TextBox_3 As TextBox
    Friend WithEvents DiffHast_TextBox_2 As TextBox
    Friend WithEvents DiffHast_TextBox_1 As TextBox
    Friend WithEvents Antalbrytpunkter_TextBox As TextBox
    Friend WithEvents DiffHast_TextBox_7 As TextBox
    Friend WithEvents Fukthalt_TextBox_7 As TextBox
    Friend WithEvents DiffHast_TextBox_8 As TextBox
    Friend WithEvents Fukthalt_TextBox_8 As TextBox
    Friend WithEvents DiffHast_TextBox_9 As TextBox
    Friend WithEvents Fukthalt_TextBox_9 As TextBox
    Friend WithEvents DiffHast_PictureBox As PictureBox
    Friend WithEvents Test_Textbox_9 As TextBox
    Friend WithEvents Test_Textbox_8 As TextBox
    Friend WithEvents Test_Textbox_7 As TextBox
    Friend WithEvents Test_Textbox_6 As TextBox
    Friend WithEvents Test_Textbox_5 As TextBox
    Friend WithEvents Test_Textbox_4 As TextBox
    Friend WithEvents Test_Textbox_3 As TextBox
    Friend WithEvents Test_Textbox_2 As TextBox
    Friend WithEvents Test_Textbox_1 As TextBox
    Friend WithEvents Test_Textbox_10 As TextBox
    Friend WithEvents Test_Textbox_11 As TextBox
    Friend WithEvents Test_Textbox_0 As TextBox
    Friend WithEvents FuktILuft_Sida_1_TextBox As TextBox
    Friend WithEvents FuktILuft_Sida_2_TextBox As TextBox
    Friend WithEvents Fukt_M9_Label As Label
    Friend WithEvents Fukt_M11_Label As Label
    Friend WithEvents AntalSkikt_TextBox As TextBox
    Friend WithEvents Surface_PictureBox As PictureBox
    Friend WithEvents Tjocklek_TextBox As TextBox
    Friend WithEvents Courant_Label As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents DH_PictureBox As PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
