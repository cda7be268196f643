<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fuktbalans_Form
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
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button_Visa_5 = New System.Windows.Forms.Button()
        Me.Button_Spara_5 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button_Visa_4 = New System.Windows.Forms.Button()
        Me.Button_Spara_4 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button_Visa_3 = New System.Windows.Forms.Button()
        Me.Button_Spara_3 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button_Visa_2 = New System.Windows.Forms.Button()
        Me.Button_Spara_2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button_Visa_1 = New System.Windows.Forms.Button()
        Me.Button_Spara_1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label_Sort_RH = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_Densitet_Ute = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_X_Ute = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_Ånghalt_Ute = New System.Windows.Forms.TextBox()
        Me.TextBox_RH_Ute = New System.Windows.Forms.TextBox()
        Me.TextBox_Temp_Ute = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox_Temp_Inne = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox_Fuktgenerering_Inne = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox_Luftflöde = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox_Densitet_Inne = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox_X_Inne = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox_Ånghalt_Inne = New System.Windows.Forms.TextBox()
        Me.TextBox_RH_Inne = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox_Vattentillförsel_utifrån = New System.Windows.Forms.TextBox()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Pink
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(264, 506)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(15, 14)
        Me.Panel8.TabIndex = 181
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(285, 506)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(177, 13)
        Me.Label9.TabIndex = 180
        Me.Label9.Text = "Röd är utdata då kondensering sker"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Yellow
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(161, 505)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(15, 14)
        Me.Panel7.TabIndex = 179
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGreen
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(55, 504)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(15, 14)
        Me.Panel6.TabIndex = 178
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Button_Visa_5)
        Me.Panel5.Controls.Add(Me.Button_Spara_5)
        Me.Panel5.Location = New System.Drawing.Point(323, 534)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(64, 68)
        Me.Panel5.TabIndex = 177
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 147
        Me.Label17.Text = "Minne 5"
        '
        'Button_Visa_5
        '
        Me.Button_Visa_5.Location = New System.Drawing.Point(3, 40)
        Me.Button_Visa_5.Name = "Button_Visa_5"
        Me.Button_Visa_5.Size = New System.Drawing.Size(58, 23)
        Me.Button_Visa_5.TabIndex = 141
        Me.Button_Visa_5.Text = "Visa"
        Me.Button_Visa_5.UseVisualStyleBackColor = True
        '
        'Button_Spara_5
        '
        Me.Button_Spara_5.Location = New System.Drawing.Point(3, 19)
        Me.Button_Spara_5.Name = "Button_Spara_5"
        Me.Button_Spara_5.Size = New System.Drawing.Size(58, 23)
        Me.Button_Spara_5.TabIndex = 136
        Me.Button_Spara_5.Text = "Spara"
        Me.Button_Spara_5.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Button_Visa_4)
        Me.Panel4.Controls.Add(Me.Button_Spara_4)
        Me.Panel4.Location = New System.Drawing.Point(256, 534)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 68)
        Me.Panel4.TabIndex = 176
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 147
        Me.Label16.Text = "Minne 4"
        '
        'Button_Visa_4
        '
        Me.Button_Visa_4.Location = New System.Drawing.Point(3, 40)
        Me.Button_Visa_4.Name = "Button_Visa_4"
        Me.Button_Visa_4.Size = New System.Drawing.Size(58, 23)
        Me.Button_Visa_4.TabIndex = 141
        Me.Button_Visa_4.Text = "Visa"
        Me.Button_Visa_4.UseVisualStyleBackColor = True
        '
        'Button_Spara_4
        '
        Me.Button_Spara_4.Location = New System.Drawing.Point(3, 19)
        Me.Button_Spara_4.Name = "Button_Spara_4"
        Me.Button_Spara_4.Size = New System.Drawing.Size(58, 23)
        Me.Button_Spara_4.TabIndex = 136
        Me.Button_Spara_4.Text = "Spara"
        Me.Button_Spara_4.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Button_Visa_3)
        Me.Panel3.Controls.Add(Me.Button_Spara_3)
        Me.Panel3.Location = New System.Drawing.Point(189, 534)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 68)
        Me.Panel3.TabIndex = 175
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 147
        Me.Label15.Text = "Minne 3"
        '
        'Button_Visa_3
        '
        Me.Button_Visa_3.Location = New System.Drawing.Point(3, 40)
        Me.Button_Visa_3.Name = "Button_Visa_3"
        Me.Button_Visa_3.Size = New System.Drawing.Size(58, 23)
        Me.Button_Visa_3.TabIndex = 141
        Me.Button_Visa_3.Text = "Visa"
        Me.Button_Visa_3.UseVisualStyleBackColor = True
        '
        'Button_Spara_3
        '
        Me.Button_Spara_3.Location = New System.Drawing.Point(3, 19)
        Me.Button_Spara_3.Name = "Button_Spara_3"
        Me.Button_Spara_3.Size = New System.Drawing.Size(58, 23)
        Me.Button_Spara_3.TabIndex = 136
        Me.Button_Spara_3.Text = "Spara"
        Me.Button_Spara_3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Button_Visa_2)
        Me.Panel2.Controls.Add(Me.Button_Spara_2)
        Me.Panel2.Location = New System.Drawing.Point(122, 534)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(64, 68)
        Me.Panel2.TabIndex = 174
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 147
        Me.Label14.Text = "Minne 2"
        '
        'Button_Visa_2
        '
        Me.Button_Visa_2.Location = New System.Drawing.Point(3, 40)
        Me.Button_Visa_2.Name = "Button_Visa_2"
        Me.Button_Visa_2.Size = New System.Drawing.Size(58, 23)
        Me.Button_Visa_2.TabIndex = 141
        Me.Button_Visa_2.Text = "Visa"
        Me.Button_Visa_2.UseVisualStyleBackColor = True
        '
        'Button_Spara_2
        '
        Me.Button_Spara_2.Location = New System.Drawing.Point(3, 19)
        Me.Button_Spara_2.Name = "Button_Spara_2"
        Me.Button_Spara_2.Size = New System.Drawing.Size(58, 23)
        Me.Button_Spara_2.TabIndex = 136
        Me.Button_Spara_2.Text = "Spara"
        Me.Button_Spara_2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Button_Visa_1)
        Me.Panel1.Controls.Add(Me.Button_Spara_1)
        Me.Panel1.Location = New System.Drawing.Point(55, 534)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 68)
        Me.Panel1.TabIndex = 173
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "Minne 1"
        '
        'Button_Visa_1
        '
        Me.Button_Visa_1.Location = New System.Drawing.Point(3, 40)
        Me.Button_Visa_1.Name = "Button_Visa_1"
        Me.Button_Visa_1.Size = New System.Drawing.Size(58, 23)
        Me.Button_Visa_1.TabIndex = 141
        Me.Button_Visa_1.Text = "Visa"
        Me.Button_Visa_1.UseVisualStyleBackColor = True
        '
        'Button_Spara_1
        '
        Me.Button_Spara_1.Location = New System.Drawing.Point(3, 19)
        Me.Button_Spara_1.Name = "Button_Spara_1"
        Me.Button_Spara_1.Size = New System.Drawing.Size(58, 23)
        Me.Button_Spara_1.TabIndex = 136
        Me.Button_Spara_1.Text = "Spara"
        Me.Button_Spara_1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(278, 101)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(205, 19)
        Me.Button4.TabIndex = 172
        Me.Button4.Text = "Bestäm Densitet från Temp"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(438, 575)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 20)
        Me.Button1.TabIndex = 171
        Me.Button1.Text = "Avbryt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(197, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "g/kg"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(197, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "g/m³"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(197, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "kg/m³"
        '
        'Label_Sort_RH
        '
        Me.Label_Sort_RH.AutoSize = True
        Me.Label_Sort_RH.Location = New System.Drawing.Point(197, 57)
        Me.Label_Sort_RH.Name = "Label_Sort_RH"
        Me.Label_Sort_RH.Size = New System.Drawing.Size(15, 13)
        Me.Label_Sort_RH.TabIndex = 167
        Me.Label_Sort_RH.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(197, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 166
        Me.Label8.Text = "°C"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(182, 505)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Gul är indata"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(76, 504)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "Grön är utdata"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(278, 76)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(205, 19)
        Me.Button5.TabIndex = 163
        Me.Button5.Text = "Bestäm RH från Temp och X"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(54, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Densitet"
        '
        'TextBox_Densitet_Ute
        '
        Me.TextBox_Densitet_Ute.Location = New System.Drawing.Point(121, 80)
        Me.TextBox_Densitet_Ute.Name = "TextBox_Densitet_Ute"
        Me.TextBox_Densitet_Ute.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Densitet_Ute.TabIndex = 161
        Me.TextBox_Densitet_Ute.Text = "85"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(278, 28)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(205, 19)
        Me.Button3.TabIndex = 160
        Me.Button3.Text = "Bestäm Ånghalt från X och densitet"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(57, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 159
        Me.Label4.Text = "X"
        '
        'TextBox_X_Ute
        '
        Me.TextBox_X_Ute.Location = New System.Drawing.Point(121, 132)
        Me.TextBox_X_Ute.Name = "TextBox_X_Ute"
        Me.TextBox_X_Ute.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_X_Ute.TabIndex = 158
        Me.TextBox_X_Ute.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(57, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 157
        Me.Label3.Text = "Ånghalt"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(54, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "Relativ fukt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(54, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 155
        Me.Label1.Text = "Temperatur"
        '
        'TextBox_Ånghalt_Ute
        '
        Me.TextBox_Ånghalt_Ute.Location = New System.Drawing.Point(121, 106)
        Me.TextBox_Ånghalt_Ute.Name = "TextBox_Ånghalt_Ute"
        Me.TextBox_Ånghalt_Ute.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Ånghalt_Ute.TabIndex = 154
        Me.TextBox_Ånghalt_Ute.Text = "0"
        '
        'TextBox_RH_Ute
        '
        Me.TextBox_RH_Ute.Location = New System.Drawing.Point(121, 54)
        Me.TextBox_RH_Ute.Name = "TextBox_RH_Ute"
        Me.TextBox_RH_Ute.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_RH_Ute.TabIndex = 153
        Me.TextBox_RH_Ute.Text = "85"
        '
        'TextBox_Temp_Ute
        '
        Me.TextBox_Temp_Ute.Location = New System.Drawing.Point(121, 28)
        Me.TextBox_Temp_Ute.Name = "TextBox_Temp_Ute"
        Me.TextBox_Temp_Ute.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Temp_Ute.TabIndex = 152
        Me.TextBox_Temp_Ute.Text = "20"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(278, 51)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(205, 19)
        Me.Button2.TabIndex = 151
        Me.Button2.Text = "Bestäm X från Temp och RH"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(57, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 182
        Me.Label18.Text = "Uteklimat"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(57, 182)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 13)
        Me.Label19.TabIndex = 186
        Me.Label19.Text = "Inne klimat"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(197, 329)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 13)
        Me.Label20.TabIndex = 185
        Me.Label20.Text = "°C"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(54, 329)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 184
        Me.Label21.Text = "Temperatur"
        '
        'TextBox_Temp_Inne
        '
        Me.TextBox_Temp_Inne.Location = New System.Drawing.Point(121, 326)
        Me.TextBox_Temp_Inne.Name = "TextBox_Temp_Inne"
        Me.TextBox_Temp_Inne.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Temp_Inne.TabIndex = 183
        Me.TextBox_Temp_Inne.Text = "20"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(197, 256)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 13)
        Me.Label22.TabIndex = 189
        Me.Label22.Text = "g/s"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(9, 256)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 13)
        Me.Label23.TabIndex = 188
        Me.Label23.Text = "Fuktgenerering inne"
        '
        'TextBox_Fuktgenerering_Inne
        '
        Me.TextBox_Fuktgenerering_Inne.Location = New System.Drawing.Point(121, 253)
        Me.TextBox_Fuktgenerering_Inne.Name = "TextBox_Fuktgenerering_Inne"
        Me.TextBox_Fuktgenerering_Inne.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Fuktgenerering_Inne.TabIndex = 187
        Me.TextBox_Fuktgenerering_Inne.Text = "20"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(197, 204)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 13)
        Me.Label24.TabIndex = 192
        Me.Label24.Text = "l/s"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(54, 204)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 13)
        Me.Label25.TabIndex = 191
        Me.Label25.Text = "Luftflöde"
        '
        'TextBox_Luftflöde
        '
        Me.TextBox_Luftflöde.Location = New System.Drawing.Point(121, 201)
        Me.TextBox_Luftflöde.Name = "TextBox_Luftflöde"
        Me.TextBox_Luftflöde.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Luftflöde.TabIndex = 190
        Me.TextBox_Luftflöde.Text = "20"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(197, 433)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.TabIndex = 204
        Me.Label26.Text = "g/kg"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(197, 407)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 203
        Me.Label27.Text = "g/m³"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(197, 381)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 202
        Me.Label28.Text = "kg/m³"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(197, 355)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(15, 13)
        Me.Label29.TabIndex = 201
        Me.Label29.Text = "%"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(54, 381)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 13)
        Me.Label30.TabIndex = 200
        Me.Label30.Text = "Densitet"
        '
        'TextBox_Densitet_Inne
        '
        Me.TextBox_Densitet_Inne.Location = New System.Drawing.Point(121, 378)
        Me.TextBox_Densitet_Inne.Name = "TextBox_Densitet_Inne"
        Me.TextBox_Densitet_Inne.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Densitet_Inne.TabIndex = 199
        Me.TextBox_Densitet_Inne.Text = "85"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(57, 433)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 13)
        Me.Label31.TabIndex = 198
        Me.Label31.Text = "X"
        '
        'TextBox_X_Inne
        '
        Me.TextBox_X_Inne.Location = New System.Drawing.Point(121, 430)
        Me.TextBox_X_Inne.Name = "TextBox_X_Inne"
        Me.TextBox_X_Inne.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_X_Inne.TabIndex = 197
        Me.TextBox_X_Inne.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(57, 407)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(43, 13)
        Me.Label32.TabIndex = 196
        Me.Label32.Text = "Ånghalt"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(54, 355)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 13)
        Me.Label33.TabIndex = 195
        Me.Label33.Text = "Relativ fukt"
        '
        'TextBox_Ånghalt_Inne
        '
        Me.TextBox_Ånghalt_Inne.Location = New System.Drawing.Point(121, 404)
        Me.TextBox_Ånghalt_Inne.Name = "TextBox_Ånghalt_Inne"
        Me.TextBox_Ånghalt_Inne.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Ånghalt_Inne.TabIndex = 194
        Me.TextBox_Ånghalt_Inne.Text = "0"
        '
        'TextBox_RH_Inne
        '
        Me.TextBox_RH_Inne.Location = New System.Drawing.Point(121, 352)
        Me.TextBox_RH_Inne.Name = "TextBox_RH_Inne"
        Me.TextBox_RH_Inne.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_RH_Inne.TabIndex = 193
        Me.TextBox_RH_Inne.Text = "85"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(278, 201)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(205, 19)
        Me.Button6.TabIndex = 205
        Me.Button6.Text = "Bestäm Inneklimat"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(197, 230)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 13)
        Me.Label34.TabIndex = 208
        Me.Label34.Text = "g/s"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 230)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 13)
        Me.Label35.TabIndex = 207
        Me.Label35.Text = "Vattentillförsel utifrån"
        '
        'TextBox_Vattentillförsel_utifrån
        '
        Me.TextBox_Vattentillförsel_utifrån.Location = New System.Drawing.Point(121, 227)
        Me.TextBox_Vattentillförsel_utifrån.Name = "TextBox_Vattentillförsel_utifrån"
        Me.TextBox_Vattentillförsel_utifrån.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Vattentillförsel_utifrån.TabIndex = 206
        Me.TextBox_Vattentillförsel_utifrån.Text = "20"
        '
        'Fuktbalans_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 632)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBox_Vattentillförsel_utifrån)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.TextBox_Densitet_Inne)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBox_X_Inne)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBox_Ånghalt_Inne)
        Me.Controls.Add(Me.TextBox_RH_Inne)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBox_Luftflöde)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox_Fuktgenerering_Inne)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBox_Temp_Inne)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label_Sort_RH)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox_Densitet_Ute)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_X_Ute)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_Ånghalt_Ute)
        Me.Controls.Add(Me.TextBox_RH_Ute)
        Me.Controls.Add(Me.TextBox_Temp_Ute)
        Me.Controls.Add(Me.Button2)
        Me.Name = "Fuktbalans_Form"
        Me.Text = "Fuktbalans_Form"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button_Visa_5 As System.Windows.Forms.Button
    Friend WithEvents Button_Spara_5 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button_Visa_4 As System.Windows.Forms.Button
    Friend WithEvents Button_Spara_4 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button_Visa_3 As System.Windows.Forms.Button
    Friend WithEvents Button_Spara_3 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button_Visa_2 As System.Windows.Forms.Button
    Friend WithEvents Button_Spara_2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button_Visa_1 As System.Windows.Forms.Button
    Friend WithEvents Button_Spara_1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label_Sort_RH As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Densitet_Ute As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_X_Ute As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Ånghalt_Ute As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RH_Ute As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Temp_Ute As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Temp_Inne As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Fuktgenerering_Inne As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Luftflöde As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Densitet_Inne As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox_X_Inne As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Ånghalt_Inne As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RH_Inne As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Vattentillförsel_utifrån As System.Windows.Forms.TextBox
End Class
