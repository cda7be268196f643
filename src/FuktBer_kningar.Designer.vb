<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FuktBeräkningar_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_Densitet = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_X = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_Ånghalt = New System.Windows.Forms.TextBox()
        Me.TextBox_RH = New System.Windows.Forms.TextBox()
        Me.TextBox_Temp = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label_Sort_RH = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button_Spara_1 = New System.Windows.Forms.Button()
        Me.Button_Visa_1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button_Visa_2 = New System.Windows.Forms.Button()
        Me.Button_Spara_2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button_Visa_3 = New System.Windows.Forms.Button()
        Me.Button_Spara_3 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button_Visa_4 = New System.Windows.Forms.Button()
        Me.Button_Spara_4 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button_Visa_5 = New System.Windows.Forms.Button()
        Me.Button_Spara_5 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(155, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 124
        Me.Label7.Text = "Gul är indata"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(49, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "Grön är utdata"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(236, 106)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(205, 19)
        Me.Button5.TabIndex = 122
        Me.Button5.Text = "Bestäm RH från Temp och X"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "Densitet"
        '
        'TextBox_Densitet
        '
        Me.TextBox_Densitet.Location = New System.Drawing.Point(79, 103)
        Me.TextBox_Densitet.Name = "TextBox_Densitet"
        Me.TextBox_Densitet.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Densitet.TabIndex = 119
        Me.TextBox_Densitet.Text = "85"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(236, 36)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(205, 19)
        Me.Button3.TabIndex = 118
        Me.Button3.Text = "Bestäm Ånghalt från X och densitet"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 117
        Me.Label4.Text = "X"
        '
        'TextBox_X
        '
        Me.TextBox_X.Location = New System.Drawing.Point(79, 169)
        Me.TextBox_X.Name = "TextBox_X"
        Me.TextBox_X.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_X.TabIndex = 116
        Me.TextBox_X.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "Ånghalt"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Relativ fukt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Temperatur"
        '
        'TextBox_Ånghalt
        '
        Me.TextBox_Ånghalt.Location = New System.Drawing.Point(79, 135)
        Me.TextBox_Ånghalt.Name = "TextBox_Ånghalt"
        Me.TextBox_Ånghalt.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Ånghalt.TabIndex = 112
        Me.TextBox_Ånghalt.Text = "0"
        '
        'TextBox_RH
        '
        Me.TextBox_RH.Location = New System.Drawing.Point(79, 72)
        Me.TextBox_RH.Name = "TextBox_RH"
        Me.TextBox_RH.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_RH.TabIndex = 111
        Me.TextBox_RH.Text = "85"
        '
        'TextBox_Temp
        '
        Me.TextBox_Temp.Location = New System.Drawing.Point(79, 36)
        Me.TextBox_Temp.Name = "TextBox_Temp"
        Me.TextBox_Temp.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Temp.TabIndex = 110
        Me.TextBox_Temp.Text = "20"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(236, 72)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(205, 19)
        Me.Button2.TabIndex = 109
        Me.Button2.Text = "Bestäm X från Temp och RH"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(155, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 125
        Me.Label8.Text = "°C"
        '
        'Label_Sort_RH
        '
        Me.Label_Sort_RH.AutoSize = True
        Me.Label_Sort_RH.Location = New System.Drawing.Point(155, 75)
        Me.Label_Sort_RH.Name = "Label_Sort_RH"
        Me.Label_Sort_RH.Size = New System.Drawing.Size(15, 13)
        Me.Label_Sort_RH.TabIndex = 126
        Me.Label_Sort_RH.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(155, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "kg/m³"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(155, 138)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 128
        Me.Label11.Text = "g/m³"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(155, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 129
        Me.Label12.Text = "g/kg"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(411, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 20)
        Me.Button1.TabIndex = 130
        Me.Button1.Text = "Avbryt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(236, 138)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(205, 19)
        Me.Button4.TabIndex = 131
        Me.Button4.Text = "Bestäm Densitet från Temp"
        Me.Button4.UseVisualStyleBackColor = True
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
        'Button_Visa_1
        '
        Me.Button_Visa_1.Location = New System.Drawing.Point(3, 40)
        Me.Button_Visa_1.Name = "Button_Visa_1"
        Me.Button_Visa_1.Size = New System.Drawing.Size(58, 23)
        Me.Button_Visa_1.TabIndex = 141
        Me.Button_Visa_1.Text = "Visa"
        Me.Button_Visa_1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Button_Visa_1)
        Me.Panel1.Controls.Add(Me.Button_Spara_1)
        Me.Panel1.Location = New System.Drawing.Point(28, 239)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 68)
        Me.Panel1.TabIndex = 142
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Button_Visa_2)
        Me.Panel2.Controls.Add(Me.Button_Spara_2)
        Me.Panel2.Location = New System.Drawing.Point(95, 239)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(64, 68)
        Me.Panel2.TabIndex = 143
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Button_Visa_3)
        Me.Panel3.Controls.Add(Me.Button_Spara_3)
        Me.Panel3.Location = New System.Drawing.Point(162, 239)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 68)
        Me.Panel3.TabIndex = 144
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
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Button_Visa_4)
        Me.Panel4.Controls.Add(Me.Button_Spara_4)
        Me.Panel4.Location = New System.Drawing.Point(229, 239)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 68)
        Me.Panel4.TabIndex = 145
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
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Button_Visa_5)
        Me.Panel5.Controls.Add(Me.Button_Spara_5)
        Me.Panel5.Location = New System.Drawing.Point(296, 239)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(64, 68)
        Me.Panel5.TabIndex = 146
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
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGreen
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(28, 209)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(15, 14)
        Me.Panel6.TabIndex = 147
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Yellow
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(134, 210)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(15, 14)
        Me.Panel7.TabIndex = 148
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Pink
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(237, 211)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(15, 14)
        Me.Panel8.TabIndex = 150
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(258, 211)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(177, 13)
        Me.Label9.TabIndex = 149
        Me.Label9.Text = "Röd är utdata då kondensering sker"
        '
        'FuktBeräkningar_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 562)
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
        Me.Controls.Add(Me.TextBox_Densitet)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_X)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_Ånghalt)
        Me.Controls.Add(Me.TextBox_RH)
        Me.Controls.Add(Me.TextBox_Temp)
        Me.Controls.Add(Me.Button2)
        Me.Name = "FuktBeräkningar_Form"
        Me.Text = "FuktBeräkningar"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox_Densitet As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox_X As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox_Ånghalt As TextBox
    Friend WithEvents TextBox_RH As TextBox
    Friend WithEvents TextBox_Temp As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label_Sort_RH As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button_Spara_1 As Button
    Friend WithEvents Button_Visa_1 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents Button_Visa_2 As Button
    Friend WithEvents Button_Spara_2 As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents Button_Visa_3 As Button
    Friend WithEvents Button_Spara_3 As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Button_Visa_4 As Button
    Friend WithEvents Button_Spara_4 As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents Button_Visa_5 As Button
    Friend WithEvents Button_Spara_5 As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label9 As Label
End Class
