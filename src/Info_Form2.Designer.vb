<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info_Form2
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_Fastighet = New System.Windows.Forms.TextBox()
        Me.TextBox_Fastighetsägare = New System.Windows.Forms.TextBox()
        Me.Label_Fastighetsägare = New System.Windows.Forms.Label()
        Me.TextBox_Konsulter = New System.Windows.Forms.TextBox()
        Me.Label_Konsulter = New System.Windows.Forms.Label()
        Me.TextBox_Projektbeskrivning = New System.Windows.Forms.TextBox()
        Me.Label_Projektbeskrivning = New System.Windows.Forms.Label()
        Me.TextBox_Ort = New System.Windows.Forms.TextBox()
        Me.Label_Ort = New System.Windows.Forms.Label()
        Me.TextBox_Klimatfil = New System.Windows.Forms.TextBox()
        Me.Label_Klimatfil = New System.Windows.Forms.Label()
        Me.TextBox_PlaneradV = New System.Windows.Forms.TextBox()
        Me.Label_PlaneradV = New System.Windows.Forms.Label()
        Me.TextBox_Bild_1 = New System.Windows.Forms.TextBox()
        Me.Label_Bild_1 = New System.Windows.Forms.Label()
        Me.Button_GetPicture_1 = New System.Windows.Forms.Button()
        Me.TextBox_Bild_1_BT = New System.Windows.Forms.TextBox()
        Me.Label_Bild_1_BT = New System.Windows.Forms.Label()
        Me.Label_Bild_2_BT = New System.Windows.Forms.Label()
        Me.TextBox_Bild_2_BT = New System.Windows.Forms.TextBox()
        Me.Button_GetPicture_2 = New System.Windows.Forms.Button()
        Me.TextBox_Bild_2 = New System.Windows.Forms.TextBox()
        Me.Label_Bild_2 = New System.Windows.Forms.Label()
        Me.Label_Bildtext_1 = New System.Windows.Forms.Label()
        Me.Label_Bildtext_2 = New System.Windows.Forms.Label()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox_ProjektArea = New System.Windows.Forms.TextBox()
        Me.Label_ProjektArea = New System.Windows.Forms.Label()
        Me.Button_Get_ProjektArea = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Bildval_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_TotScale = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SiteFiles_Panel = New System.Windows.Forms.Panel()
        Me.Label_Help = New System.Windows.Forms.Label()
        Me.TypeOfData_Label = New System.Windows.Forms.Label()
        Me.SelectSite_OK_Button = New System.Windows.Forms.Button()
        Me.SelectSite_cancel_Button = New System.Windows.Forms.Button()
        Me.Sites_Label = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.FileType_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Site_ListBox = New System.Windows.Forms.ListBox()
        Me.Base_Panel = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Bild1_Länkadress_TextBox = New System.Windows.Forms.TextBox()
        Me.Bild2_Länkadress_TextBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SiteFiles_Panel.SuspendLayout()
        Me.Base_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fastighet"
        '
        'TextBox_Fastighet
        '
        Me.TextBox_Fastighet.Location = New System.Drawing.Point(144, 12)
        Me.TextBox_Fastighet.Name = "TextBox_Fastighet"
        Me.TextBox_Fastighet.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Fastighet.TabIndex = 1
        '
        'TextBox_Fastighetsägare
        '
        Me.TextBox_Fastighetsägare.Location = New System.Drawing.Point(144, 64)
        Me.TextBox_Fastighetsägare.Name = "TextBox_Fastighetsägare"
        Me.TextBox_Fastighetsägare.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Fastighetsägare.TabIndex = 3
        '
        'Label_Fastighetsägare
        '
        Me.Label_Fastighetsägare.AutoSize = True
        Me.Label_Fastighetsägare.Location = New System.Drawing.Point(15, 67)
        Me.Label_Fastighetsägare.Name = "Label_Fastighetsägare"
        Me.Label_Fastighetsägare.Size = New System.Drawing.Size(82, 13)
        Me.Label_Fastighetsägare.TabIndex = 2
        Me.Label_Fastighetsägare.Text = "Fastighetsägare"
        '
        'TextBox_Konsulter
        '
        Me.TextBox_Konsulter.Location = New System.Drawing.Point(144, 93)
        Me.TextBox_Konsulter.Name = "TextBox_Konsulter"
        Me.TextBox_Konsulter.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Konsulter.TabIndex = 5
        '
        'Label_Konsulter
        '
        Me.Label_Konsulter.AutoSize = True
        Me.Label_Konsulter.Location = New System.Drawing.Point(15, 96)
        Me.Label_Konsulter.Name = "Label_Konsulter"
        Me.Label_Konsulter.Size = New System.Drawing.Size(123, 13)
        Me.Label_Konsulter.TabIndex = 4
        Me.Label_Konsulter.Text = "Beräkning genomförd av"
        '
        'TextBox_Projektbeskrivning
        '
        Me.TextBox_Projektbeskrivning.Location = New System.Drawing.Point(144, 119)
        Me.TextBox_Projektbeskrivning.Name = "TextBox_Projektbeskrivning"
        Me.TextBox_Projektbeskrivning.Size = New System.Drawing.Size(714, 20)
        Me.TextBox_Projektbeskrivning.TabIndex = 7
        '
        'Label_Projektbeskrivning
        '
        Me.Label_Projektbeskrivning.AutoSize = True
        Me.Label_Projektbeskrivning.Location = New System.Drawing.Point(15, 122)
        Me.Label_Projektbeskrivning.Name = "Label_Projektbeskrivning"
        Me.Label_Projektbeskrivning.Size = New System.Drawing.Size(94, 13)
        Me.Label_Projektbeskrivning.TabIndex = 6
        Me.Label_Projektbeskrivning.Text = "Projektbeskrivning"
        '
        'TextBox_Ort
        '
        Me.TextBox_Ort.Enabled = False
        Me.TextBox_Ort.Location = New System.Drawing.Point(144, 149)
        Me.TextBox_Ort.Name = "TextBox_Ort"
        Me.TextBox_Ort.Size = New System.Drawing.Size(153, 20)
        Me.TextBox_Ort.TabIndex = 9
        Me.TextBox_Ort.Text = "Ort"
        '
        'Label_Ort
        '
        Me.Label_Ort.AutoSize = True
        Me.Label_Ort.Location = New System.Drawing.Point(15, 152)
        Me.Label_Ort.Name = "Label_Ort"
        Me.Label_Ort.Size = New System.Drawing.Size(21, 13)
        Me.Label_Ort.TabIndex = 8
        Me.Label_Ort.Text = "Ort"
        '
        'TextBox_Klimatfil
        '
        Me.TextBox_Klimatfil.Location = New System.Drawing.Point(144, 602)
        Me.TextBox_Klimatfil.Name = "TextBox_Klimatfil"
        Me.TextBox_Klimatfil.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Klimatfil.TabIndex = 11
        '
        'Label_Klimatfil
        '
        Me.Label_Klimatfil.AutoSize = True
        Me.Label_Klimatfil.Location = New System.Drawing.Point(25, 595)
        Me.Label_Klimatfil.Name = "Label_Klimatfil"
        Me.Label_Klimatfil.Size = New System.Drawing.Size(42, 13)
        Me.Label_Klimatfil.TabIndex = 10
        Me.Label_Klimatfil.Text = "Klimatfil"
        '
        'TextBox_PlaneradV
        '
        Me.TextBox_PlaneradV.Location = New System.Drawing.Point(144, 38)
        Me.TextBox_PlaneradV.Name = "TextBox_PlaneradV"
        Me.TextBox_PlaneradV.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_PlaneradV.TabIndex = 13
        '
        'Label_PlaneradV
        '
        Me.Label_PlaneradV.AutoSize = True
        Me.Label_PlaneradV.Location = New System.Drawing.Point(12, 41)
        Me.Label_PlaneradV.Name = "Label_PlaneradV"
        Me.Label_PlaneradV.Size = New System.Drawing.Size(110, 13)
        Me.Label_PlaneradV.TabIndex = 12
        Me.Label_PlaneradV.Text = " Planerad verksamhet"
        '
        'TextBox_Bild_1
        '
        Me.TextBox_Bild_1.Location = New System.Drawing.Point(144, 548)
        Me.TextBox_Bild_1.Name = "TextBox_Bild_1"
        Me.TextBox_Bild_1.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Bild_1.TabIndex = 15
        '
        'Label_Bild_1
        '
        Me.Label_Bild_1.AutoSize = True
        Me.Label_Bild_1.Location = New System.Drawing.Point(34, 566)
        Me.Label_Bild_1.Name = "Label_Bild_1"
        Me.Label_Bild_1.Size = New System.Drawing.Size(33, 13)
        Me.Label_Bild_1.TabIndex = 14
        Me.Label_Bild_1.Text = "Bild 1"
        '
        'Button_GetPicture_1
        '
        Me.Button_GetPicture_1.Location = New System.Drawing.Point(347, 433)
        Me.Button_GetPicture_1.Name = "Button_GetPicture_1"
        Me.Button_GetPicture_1.Size = New System.Drawing.Size(94, 20)
        Me.Button_GetPicture_1.TabIndex = 16
        Me.Button_GetPicture_1.Text = "..."
        Me.Button_GetPicture_1.UseVisualStyleBackColor = True
        '
        'TextBox_Bild_1_BT
        '
        Me.TextBox_Bild_1_BT.Location = New System.Drawing.Point(144, 208)
        Me.TextBox_Bild_1_BT.Name = "TextBox_Bild_1_BT"
        Me.TextBox_Bild_1_BT.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Bild_1_BT.TabIndex = 17
        '
        'Label_Bild_1_BT
        '
        Me.Label_Bild_1_BT.AutoSize = True
        Me.Label_Bild_1_BT.Location = New System.Drawing.Point(12, 211)
        Me.Label_Bild_1_BT.Name = "Label_Bild_1_BT"
        Me.Label_Bild_1_BT.Size = New System.Drawing.Size(70, 13)
        Me.Label_Bild_1_BT.TabIndex = 18
        Me.Label_Bild_1_BT.Text = "Bild 1 Bildtext"
        '
        'Label_Bild_2_BT
        '
        Me.Label_Bild_2_BT.AutoSize = True
        Me.Label_Bild_2_BT.Location = New System.Drawing.Point(12, 237)
        Me.Label_Bild_2_BT.Name = "Label_Bild_2_BT"
        Me.Label_Bild_2_BT.Size = New System.Drawing.Size(70, 13)
        Me.Label_Bild_2_BT.TabIndex = 23
        Me.Label_Bild_2_BT.Text = "Bild 2 Bildtext"
        '
        'TextBox_Bild_2_BT
        '
        Me.TextBox_Bild_2_BT.Location = New System.Drawing.Point(144, 234)
        Me.TextBox_Bild_2_BT.Name = "TextBox_Bild_2_BT"
        Me.TextBox_Bild_2_BT.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Bild_2_BT.TabIndex = 22
        '
        'Button_GetPicture_2
        '
        Me.Button_GetPicture_2.Location = New System.Drawing.Point(650, 436)
        Me.Button_GetPicture_2.Name = "Button_GetPicture_2"
        Me.Button_GetPicture_2.Size = New System.Drawing.Size(94, 20)
        Me.Button_GetPicture_2.TabIndex = 21
        Me.Button_GetPicture_2.Text = "..."
        Me.Button_GetPicture_2.UseVisualStyleBackColor = True
        '
        'TextBox_Bild_2
        '
        Me.TextBox_Bild_2.Location = New System.Drawing.Point(144, 576)
        Me.TextBox_Bild_2.Name = "TextBox_Bild_2"
        Me.TextBox_Bild_2.Size = New System.Drawing.Size(913, 20)
        Me.TextBox_Bild_2.TabIndex = 20
        '
        'Label_Bild_2
        '
        Me.Label_Bild_2.AutoSize = True
        Me.Label_Bild_2.Location = New System.Drawing.Point(32, 579)
        Me.Label_Bild_2.Name = "Label_Bild_2"
        Me.Label_Bild_2.Size = New System.Drawing.Size(33, 13)
        Me.Label_Bild_2.TabIndex = 19
        Me.Label_Bild_2.Text = "Bild 2"
        '
        'Label_Bildtext_1
        '
        Me.Label_Bildtext_1.AutoSize = True
        Me.Label_Bildtext_1.Location = New System.Drawing.Point(141, 437)
        Me.Label_Bildtext_1.Name = "Label_Bildtext_1"
        Me.Label_Bildtext_1.Size = New System.Drawing.Size(33, 13)
        Me.Label_Bildtext_1.TabIndex = 26
        Me.Label_Bildtext_1.Text = "Bild 1"
        '
        'Label_Bildtext_2
        '
        Me.Label_Bildtext_2.AutoSize = True
        Me.Label_Bildtext_2.Location = New System.Drawing.Point(457, 440)
        Me.Label_Bildtext_2.Name = "Label_Bildtext_2"
        Me.Label_Bildtext_2.Size = New System.Drawing.Size(33, 13)
        Me.Label_Bildtext_2.TabIndex = 27
        Me.Label_Bildtext_2.Text = "Bild 2"
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Location = New System.Drawing.Point(948, 460)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(94, 27)
        Me.Button_Cancel.TabIndex = 28
        Me.Button_Cancel.Text = "Avbryt"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(848, 460)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(94, 27)
        Me.Button_OK.TabIndex = 29
        Me.Button_OK.Text = "Ok"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.NavajoWhite
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(447, 260)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(297, 167)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.NavajoWhite
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(144, 260)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(297, 167)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'TextBox_ProjektArea
        '
        Me.TextBox_ProjektArea.Location = New System.Drawing.Point(144, 620)
        Me.TextBox_ProjektArea.Name = "TextBox_ProjektArea"
        Me.TextBox_ProjektArea.Size = New System.Drawing.Size(798, 20)
        Me.TextBox_ProjektArea.TabIndex = 31
        '
        'Label_ProjektArea
        '
        Me.Label_ProjektArea.AutoSize = True
        Me.Label_ProjektArea.Location = New System.Drawing.Point(25, 623)
        Me.Label_ProjektArea.Name = "Label_ProjektArea"
        Me.Label_ProjektArea.Size = New System.Drawing.Size(64, 13)
        Me.Label_ProjektArea.TabIndex = 30
        Me.Label_ProjektArea.Text = "Projekt area"
        '
        'Button_Get_ProjektArea
        '
        Me.Button_Get_ProjektArea.Location = New System.Drawing.Point(963, 620)
        Me.Button_Get_ProjektArea.Name = "Button_Get_ProjektArea"
        Me.Button_Get_ProjektArea.Size = New System.Drawing.Size(94, 20)
        Me.Button_Get_ProjektArea.TabIndex = 32
        Me.Button_Get_ProjektArea.Text = "..."
        Me.Button_Get_ProjektArea.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(785, 374)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(272, 22)
        Me.Button_Save.TabIndex = 33
        Me.Button_Save.Text = "Spara information på fil"
        Me.Button_Save.UseVisualStyleBackColor = True
        Me.Button_Save.Visible = False
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(785, 405)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(272, 22)
        Me.Button_Load.TabIndex = 34
        Me.Button_Load.Text = "Hämta information från fil"
        Me.Button_Load.UseVisualStyleBackColor = True
        Me.Button_Load.Visible = False
        '
        'Bildval_ComboBox
        '
        Me.Bildval_ComboBox.FormattingEnabled = True
        Me.Bildval_ComboBox.Location = New System.Drawing.Point(15, 182)
        Me.Bildval_ComboBox.Name = "Bildval_ComboBox"
        Me.Bildval_ComboBox.Size = New System.Drawing.Size(113, 21)
        Me.Bildval_ComboBox.TabIndex = 35
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(141, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Skala bilder"
        '
        'TextBox_TotScale
        '
        Me.TextBox_TotScale.Location = New System.Drawing.Point(209, 182)
        Me.TextBox_TotScale.Name = "TextBox_TotScale"
        Me.TextBox_TotScale.Size = New System.Drawing.Size(88, 20)
        Me.TextBox_TotScale.TabIndex = 37
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(303, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "%"
        '
        'SiteFiles_Panel
        '
        Me.SiteFiles_Panel.BackColor = System.Drawing.SystemColors.Info
        Me.SiteFiles_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SiteFiles_Panel.Controls.Add(Me.Label_Help)
        Me.SiteFiles_Panel.Controls.Add(Me.TypeOfData_Label)
        Me.SiteFiles_Panel.Controls.Add(Me.SelectSite_OK_Button)
        Me.SiteFiles_Panel.Controls.Add(Me.SelectSite_cancel_Button)
        Me.SiteFiles_Panel.Controls.Add(Me.Sites_Label)
        Me.SiteFiles_Panel.Controls.Add(Me.Label63)
        Me.SiteFiles_Panel.Controls.Add(Me.FileType_ComboBox)
        Me.SiteFiles_Panel.Controls.Add(Me.Site_ListBox)
        Me.SiteFiles_Panel.Location = New System.Drawing.Point(1123, 96)
        Me.SiteFiles_Panel.Name = "SiteFiles_Panel"
        Me.SiteFiles_Panel.Size = New System.Drawing.Size(583, 324)
        Me.SiteFiles_Panel.TabIndex = 189
        Me.SiteFiles_Panel.Visible = False
        '
        'Label_Help
        '
        Me.Label_Help.Location = New System.Drawing.Point(329, 39)
        Me.Label_Help.Name = "Label_Help"
        Me.Label_Help.Size = New System.Drawing.Size(191, 159)
        Me.Label_Help.TabIndex = 191
        Me.Label_Help.Text = "Här visas de uppsättningar som finns installerade. Som standard finns typår 1991-" &
    "2000"
        '
        'TypeOfData_Label
        '
        Me.TypeOfData_Label.AutoSize = True
        Me.TypeOfData_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeOfData_Label.Location = New System.Drawing.Point(21, 39)
        Me.TypeOfData_Label.Name = "TypeOfData_Label"
        Me.TypeOfData_Label.Size = New System.Drawing.Size(13, 16)
        Me.TypeOfData_Label.TabIndex = 190
        Me.TypeOfData_Label.Text = "-"
        '
        'SelectSite_OK_Button
        '
        Me.SelectSite_OK_Button.Location = New System.Drawing.Point(347, 256)
        Me.SelectSite_OK_Button.Name = "SelectSite_OK_Button"
        Me.SelectSite_OK_Button.Size = New System.Drawing.Size(84, 22)
        Me.SelectSite_OK_Button.TabIndex = 189
        Me.SelectSite_OK_Button.Text = "OK"
        Me.SelectSite_OK_Button.UseVisualStyleBackColor = True
        '
        'SelectSite_cancel_Button
        '
        Me.SelectSite_cancel_Button.Location = New System.Drawing.Point(437, 256)
        Me.SelectSite_cancel_Button.Name = "SelectSite_cancel_Button"
        Me.SelectSite_cancel_Button.Size = New System.Drawing.Size(84, 22)
        Me.SelectSite_cancel_Button.TabIndex = 188
        Me.SelectSite_cancel_Button.Text = "Avbryt"
        Me.SelectSite_cancel_Button.UseVisualStyleBackColor = True
        '
        'Sites_Label
        '
        Me.Sites_Label.AutoSize = True
        Me.Sites_Label.Location = New System.Drawing.Point(21, 69)
        Me.Sites_Label.Name = "Sites_Label"
        Me.Sites_Label.Size = New System.Drawing.Size(30, 13)
        Me.Sites_Label.TabIndex = 185
        Me.Sites_Label.Text = "Orter"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(21, 19)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(98, 13)
        Me.Label63.TabIndex = 184
        Me.Label63.Text = "Typ av klimatdatafil"
        '
        'FileType_ComboBox
        '
        Me.FileType_ComboBox.FormattingEnabled = True
        Me.FileType_ComboBox.Location = New System.Drawing.Point(17, 35)
        Me.FileType_ComboBox.Name = "FileType_ComboBox"
        Me.FileType_ComboBox.Size = New System.Drawing.Size(250, 21)
        Me.FileType_ComboBox.TabIndex = 183
        '
        'Site_ListBox
        '
        Me.Site_ListBox.FormattingEnabled = True
        Me.Site_ListBox.Location = New System.Drawing.Point(17, 83)
        Me.Site_ListBox.Name = "Site_ListBox"
        Me.Site_ListBox.Size = New System.Drawing.Size(254, 225)
        Me.Site_ListBox.TabIndex = 182
        '
        'Base_Panel
        '
        Me.Base_Panel.Controls.Add(Me.Button1)
        Me.Base_Panel.Controls.Add(Me.Label4)
        Me.Base_Panel.Controls.Add(Me.Bild1_Länkadress_TextBox)
        Me.Base_Panel.Controls.Add(Me.Bild2_Länkadress_TextBox)
        Me.Base_Panel.Controls.Add(Me.Label3)
        Me.Base_Panel.Controls.Add(Me.TextBox_TotScale)
        Me.Base_Panel.Controls.Add(Me.Label2)
        Me.Base_Panel.Controls.Add(Me.Bildval_ComboBox)
        Me.Base_Panel.Controls.Add(Me.Button_Load)
        Me.Base_Panel.Controls.Add(Me.Button_Save)
        Me.Base_Panel.Controls.Add(Me.Button_OK)
        Me.Base_Panel.Controls.Add(Me.Button_Cancel)
        Me.Base_Panel.Controls.Add(Me.Label_Bildtext_2)
        Me.Base_Panel.Controls.Add(Me.Label_Bildtext_1)
        Me.Base_Panel.Controls.Add(Me.PictureBox2)
        Me.Base_Panel.Controls.Add(Me.PictureBox1)
        Me.Base_Panel.Controls.Add(Me.Label_Bild_2_BT)
        Me.Base_Panel.Controls.Add(Me.TextBox_Bild_2_BT)
        Me.Base_Panel.Controls.Add(Me.Button_GetPicture_2)
        Me.Base_Panel.Controls.Add(Me.Label_Bild_1_BT)
        Me.Base_Panel.Controls.Add(Me.TextBox_Bild_1_BT)
        Me.Base_Panel.Controls.Add(Me.Button_GetPicture_1)
        Me.Base_Panel.Controls.Add(Me.TextBox_PlaneradV)
        Me.Base_Panel.Controls.Add(Me.Label_PlaneradV)
        Me.Base_Panel.Controls.Add(Me.TextBox_Ort)
        Me.Base_Panel.Controls.Add(Me.Label_Ort)
        Me.Base_Panel.Controls.Add(Me.TextBox_Projektbeskrivning)
        Me.Base_Panel.Controls.Add(Me.Label_Projektbeskrivning)
        Me.Base_Panel.Controls.Add(Me.TextBox_Konsulter)
        Me.Base_Panel.Controls.Add(Me.Label_Konsulter)
        Me.Base_Panel.Controls.Add(Me.TextBox_Fastighetsägare)
        Me.Base_Panel.Controls.Add(Me.Label_Fastighetsägare)
        Me.Base_Panel.Controls.Add(Me.TextBox_Fastighet)
        Me.Base_Panel.Controls.Add(Me.Label1)
        Me.Base_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Base_Panel.Name = "Base_Panel"
        Me.Base_Panel.Size = New System.Drawing.Size(1099, 511)
        Me.Base_Panel.TabIndex = 190
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(867, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "(Denna text inleder namn på utdatafiler)"
        '
        'Bild1_Länkadress_TextBox
        '
        Me.Bild1_Länkadress_TextBox.Location = New System.Drawing.Point(145, 462)
        Me.Bild1_Länkadress_TextBox.Multiline = True
        Me.Bild1_Länkadress_TextBox.Name = "Bild1_Länkadress_TextBox"
        Me.Bild1_Länkadress_TextBox.Size = New System.Drawing.Size(296, 36)
        Me.Bild1_Länkadress_TextBox.TabIndex = 40
        '
        'Bild2_Länkadress_TextBox
        '
        Me.Bild2_Länkadress_TextBox.Location = New System.Drawing.Point(447, 462)
        Me.Bild2_Länkadress_TextBox.Multiline = True
        Me.Bild2_Länkadress_TextBox.Name = "Bild2_Länkadress_TextBox"
        Me.Bild2_Länkadress_TextBox.Size = New System.Drawing.Size(296, 36)
        Me.Bild2_Länkadress_TextBox.TabIndex = 39
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(303, 148)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 22)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "Välj ort"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Info_Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1075, 503)
        Me.Controls.Add(Me.Base_Panel)
        Me.Controls.Add(Me.SiteFiles_Panel)
        Me.Controls.Add(Me.Button_Get_ProjektArea)
        Me.Controls.Add(Me.TextBox_ProjektArea)
        Me.Controls.Add(Me.Label_ProjektArea)
        Me.Controls.Add(Me.TextBox_Bild_2)
        Me.Controls.Add(Me.Label_Bild_2)
        Me.Controls.Add(Me.TextBox_Bild_1)
        Me.Controls.Add(Me.Label_Bild_1)
        Me.Controls.Add(Me.TextBox_Klimatfil)
        Me.Controls.Add(Me.Label_Klimatfil)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Info_Form2"
        Me.Text = "Information "
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SiteFiles_Panel.ResumeLayout(False)
        Me.SiteFiles_Panel.PerformLayout()
        Me.Base_Panel.ResumeLayout(False)
        Me.Base_Panel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox_Fastighet As TextBox
    Friend WithEvents TextBox_Fastighetsägare As TextBox
    Friend WithEvents Label_Fastighetsägare As Label
    Friend WithEvents TextBox_Konsulter As TextBox
    Friend WithEvents Label_Konsulter As Label
    Friend WithEvents TextBox_Projektbeskrivning As TextBox
    Friend WithEvents Label_Projektbeskrivning As Label
    Friend WithEvents TextBox_Ort As TextBox
    Friend WithEvents Label_Ort As Label
    Friend WithEvents TextBox_Klimatfil As TextBox
    Friend WithEvents Label_Klimatfil As Label
    Friend WithEvents TextBox_PlaneradV As TextBox
    Friend WithEvents Label_PlaneradV As Label
    Friend WithEvents TextBox_Bild_1 As TextBox
    Friend WithEvents Label_Bild_1 As Label
    Friend WithEvents Button_GetPicture_1 As Button
    Friend WithEvents TextBox_Bild_1_BT As TextBox
    Friend WithEvents Label_Bild_1_BT As Label
    Friend WithEvents Label_Bild_2_BT As Label
    Friend WithEvents TextBox_Bild_2_BT As TextBox
    Friend WithEvents Button_GetPicture_2 As Button
    Friend WithEvents TextBox_Bild_2 As TextBox
    Friend WithEvents Label_Bild_2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label_Bildtext_1 As Label
    Friend WithEvents Label_Bildtext_2 As Label
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents Button_OK As Button
    Friend WithEvents TextBox_ProjektArea As TextBox
    Friend WithEvents Label_ProjektArea As Label
    Friend WithEvents Button_Get_ProjektArea As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Button_Save As Button
    Friend WithEvents Button_Load As Button
    Friend WithEvents Bildval_ComboBox As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox_TotScale As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents SiteFiles_Panel As Panel
    Friend WithEvents Label_Help As Label
    Friend WithEvents TypeOfData_Label As Label
    Friend WithEvents SelectSite_OK_Button As Button
    Friend WithEvents SelectSite_cancel_Button As Button
    Friend WithEvents Sites_Label As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents FileType_ComboBox As ComboBox
    Friend WithEvents Site_ListBox As ListBox
    Friend WithEvents Base_Panel As Panel
    Friend WithEvents Bild1_Länkadress_TextBox As TextBox
    Friend WithEvents Bild2_Länkadress_TextBox As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button1 As Button
End Class
