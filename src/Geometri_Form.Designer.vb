<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Geometri_Form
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
        Me.Längd_Label = New System.Windows.Forms.Label()
        Me.Längd_TextBox = New System.Windows.Forms.TextBox()
        Me.Längd_Enhet_Label = New System.Windows.Forms.Label()
        Me.Bredd_Label = New System.Windows.Forms.Label()
        Me.Bredd_TextBox = New System.Windows.Forms.TextBox()
        Me.Bredd_Enhet_Label = New System.Windows.Forms.Label()
        Me.AntalVåningar_Label = New System.Windows.Forms.Label()
        Me.AntalVåningar_TextBox = New System.Windows.Forms.TextBox()
        Me.AntalVåningar_Enhet_Label = New System.Windows.Forms.Label()
        Me.Taklutning_Label = New System.Windows.Forms.Label()
        Me.Taklutning_TextBox = New System.Windows.Forms.TextBox()
        Me.Taklutning_Enhet_Label = New System.Windows.Forms.Label()
        Me.FönsterArea_Label = New System.Windows.Forms.Label()
        Me.FönsterArea_TextBox = New System.Windows.Forms.TextBox()
        Me.FönsterArea_Enhet_Label = New System.Windows.Forms.Label()
        Me.Innervägg_Label = New System.Windows.Forms.Label()
        Me.Innervägg_TextBox = New System.Windows.Forms.TextBox()
        Me.Innervägg_Enhet_Label = New System.Windows.Forms.Label()
        Me.Sammahöjd_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Våning_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Höjd_TextBox = New System.Windows.Forms.TextBox()
        Me.Höjd_Enhet_Label = New System.Windows.Forms.Label()
        Me.Feliindata_Label = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Längd_Label
        '
        Me.Längd_Label.AutoSize = True
        Me.Längd_Label.Location = New System.Drawing.Point(12, 18)
        Me.Längd_Label.Name = "Längd_Label"
        Me.Längd_Label.Size = New System.Drawing.Size(36, 13)
        Me.Längd_Label.TabIndex = 0
        Me.Längd_Label.Text = "Längd"
        '
        'Längd_TextBox
        '
        Me.Längd_TextBox.Location = New System.Drawing.Point(150, 15)
        Me.Längd_TextBox.Name = "Längd_TextBox"
        Me.Längd_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Längd_TextBox.TabIndex = 1
        '
        'Längd_Enhet_Label
        '
        Me.Längd_Enhet_Label.AutoSize = True
        Me.Längd_Enhet_Label.Location = New System.Drawing.Point(236, 18)
        Me.Längd_Enhet_Label.Name = "Längd_Enhet_Label"
        Me.Längd_Enhet_Label.Size = New System.Drawing.Size(15, 13)
        Me.Längd_Enhet_Label.TabIndex = 2
        Me.Längd_Enhet_Label.Text = "m"
        '
        'Bredd_Label
        '
        Me.Bredd_Label.AutoSize = True
        Me.Bredd_Label.Location = New System.Drawing.Point(12, 48)
        Me.Bredd_Label.Name = "Bredd_Label"
        Me.Bredd_Label.Size = New System.Drawing.Size(35, 13)
        Me.Bredd_Label.TabIndex = 3
        Me.Bredd_Label.Text = "Bredd"
        '
        'Bredd_TextBox
        '
        Me.Bredd_TextBox.Location = New System.Drawing.Point(150, 45)
        Me.Bredd_TextBox.Name = "Bredd_TextBox"
        Me.Bredd_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Bredd_TextBox.TabIndex = 4
        '
        'Bredd_Enhet_Label
        '
        Me.Bredd_Enhet_Label.AutoSize = True
        Me.Bredd_Enhet_Label.Location = New System.Drawing.Point(236, 48)
        Me.Bredd_Enhet_Label.Name = "Bredd_Enhet_Label"
        Me.Bredd_Enhet_Label.Size = New System.Drawing.Size(15, 13)
        Me.Bredd_Enhet_Label.TabIndex = 5
        Me.Bredd_Enhet_Label.Text = "m"
        '
        'AntalVåningar_Label
        '
        Me.AntalVåningar_Label.AutoSize = True
        Me.AntalVåningar_Label.Location = New System.Drawing.Point(12, 78)
        Me.AntalVåningar_Label.Name = "AntalVåningar_Label"
        Me.AntalVåningar_Label.Size = New System.Drawing.Size(78, 13)
        Me.AntalVåningar_Label.TabIndex = 6
        Me.AntalVåningar_Label.Text = "Antal våningar"
        '
        'AntalVåningar_TextBox
        '
        Me.AntalVåningar_TextBox.Location = New System.Drawing.Point(150, 75)
        Me.AntalVåningar_TextBox.Name = "AntalVåningar_TextBox"
        Me.AntalVåningar_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.AntalVåningar_TextBox.TabIndex = 7
        '
        'AntalVåningar_Enhet_Label
        '
        Me.AntalVåningar_Enhet_Label.AutoSize = True
        Me.AntalVåningar_Enhet_Label.Location = New System.Drawing.Point(236, 78)
        Me.AntalVåningar_Enhet_Label.Name = "AntalVåningar_Enhet_Label"
        Me.AntalVåningar_Enhet_Label.Size = New System.Drawing.Size(16, 13)
        Me.AntalVåningar_Enhet_Label.TabIndex = 8
        Me.AntalVåningar_Enhet_Label.Text = "st"
        '
        'Taklutning_Label
        '
        Me.Taklutning_Label.AutoSize = True
        Me.Taklutning_Label.Location = New System.Drawing.Point(12, 108)
        Me.Taklutning_Label.Name = "Taklutning_Label"
        Me.Taklutning_Label.Size = New System.Drawing.Size(56, 13)
        Me.Taklutning_Label.TabIndex = 9
        Me.Taklutning_Label.Text = "Taklutning"
        '
        'Taklutning_TextBox
        '
        Me.Taklutning_TextBox.Location = New System.Drawing.Point(150, 105)
        Me.Taklutning_TextBox.Name = "Taklutning_TextBox"
        Me.Taklutning_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Taklutning_TextBox.TabIndex = 10
        '
        'Taklutning_Enhet_Label
        '
        Me.Taklutning_Enhet_Label.AutoSize = True
        Me.Taklutning_Enhet_Label.Location = New System.Drawing.Point(236, 108)
        Me.Taklutning_Enhet_Label.Name = "Taklutning_Enhet_Label"
        Me.Taklutning_Enhet_Label.Size = New System.Drawing.Size(39, 13)
        Me.Taklutning_Enhet_Label.TabIndex = 11
        Me.Taklutning_Enhet_Label.Text = "grader"
        '
        'FönsterArea_Label
        '
        Me.FönsterArea_Label.AutoSize = True
        Me.FönsterArea_Label.Location = New System.Drawing.Point(12, 138)
        Me.FönsterArea_Label.Name = "FönsterArea_Label"
        Me.FönsterArea_Label.Size = New System.Drawing.Size(64, 13)
        Me.FönsterArea_Label.TabIndex = 12
        Me.FönsterArea_Label.Text = "Fönsterarea"
        '
        'FönsterArea_TextBox
        '
        Me.FönsterArea_TextBox.Location = New System.Drawing.Point(150, 135)
        Me.FönsterArea_TextBox.Name = "FönsterArea_TextBox"
        Me.FönsterArea_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.FönsterArea_TextBox.TabIndex = 13
        '
        'FönsterArea_Enhet_Label
        '
        Me.FönsterArea_Enhet_Label.AutoSize = True
        Me.FönsterArea_Enhet_Label.Location = New System.Drawing.Point(236, 138)
        Me.FönsterArea_Enhet_Label.Name = "FönsterArea_Enhet_Label"
        Me.FönsterArea_Enhet_Label.Size = New System.Drawing.Size(15, 13)
        Me.FönsterArea_Enhet_Label.TabIndex = 14
        Me.FönsterArea_Enhet_Label.Text = "%"
        '
        'Innervägg_Label
        '
        Me.Innervägg_Label.AutoSize = True
        Me.Innervägg_Label.Location = New System.Drawing.Point(12, 168)
        Me.Innervägg_Label.Name = "Innervägg_Label"
        Me.Innervägg_Label.Size = New System.Drawing.Size(54, 13)
        Me.Innervägg_Label.TabIndex = 15
        Me.Innervägg_Label.Text = "Innervägg"
        '
        'Innervägg_TextBox
        '
        Me.Innervägg_TextBox.Location = New System.Drawing.Point(150, 165)
        Me.Innervägg_TextBox.Name = "Innervägg_TextBox"
        Me.Innervägg_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Innervägg_TextBox.TabIndex = 16
        '
        'Innervägg_Enhet_Label
        '
        Me.Innervägg_Enhet_Label.AutoSize = True
        Me.Innervägg_Enhet_Label.Location = New System.Drawing.Point(236, 168)
        Me.Innervägg_Enhet_Label.Name = "Innervägg_Enhet_Label"
        Me.Innervägg_Enhet_Label.Size = New System.Drawing.Size(15, 13)
        Me.Innervägg_Enhet_Label.TabIndex = 17
        Me.Innervägg_Enhet_Label.Text = "m"
        '
        'Sammahöjd_CheckBox
        '
        Me.Sammahöjd_CheckBox.AutoSize = True
        Me.Sammahöjd_CheckBox.Location = New System.Drawing.Point(15, 198)
        Me.Sammahöjd_CheckBox.Name = "Sammahöjd_CheckBox"
        Me.Sammahöjd_CheckBox.Size = New System.Drawing.Size(160, 17)
        Me.Sammahöjd_CheckBox.TabIndex = 18
        Me.Sammahöjd_CheckBox.Text = "Samma höjd på alla våningar"
        Me.Sammahöjd_CheckBox.UseVisualStyleBackColor = True
        '
        'Våning_ComboBox
        '
        Me.Våning_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Våning_ComboBox.FormattingEnabled = True
        Me.Våning_ComboBox.Location = New System.Drawing.Point(15, 225)
        Me.Våning_ComboBox.Name = "Våning_ComboBox"
        Me.Våning_ComboBox.Size = New System.Drawing.Size(129, 21)
        Me.Våning_ComboBox.TabIndex = 19
        '
        'Höjd_TextBox
        '
        Me.Höjd_TextBox.Location = New System.Drawing.Point(150, 225)
        Me.Höjd_TextBox.Name = "Höjd_TextBox"
        Me.Höjd_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.Höjd_TextBox.TabIndex = 20
        '
        'Höjd_Enhet_Label
        '
        Me.Höjd_Enhet_Label.AutoSize = True
        Me.Höjd_Enhet_Label.Location = New System.Drawing.Point(236, 228)
        Me.Höjd_Enhet_Label.Name = "Höjd_Enhet_Label"
        Me.Höjd_Enhet_Label.Size = New System.Drawing.Size(15, 13)
        Me.Höjd_Enhet_Label.TabIndex = 21
        Me.Höjd_Enhet_Label.Text = "m"
        '
        'Feliindata_Label
        '
        Me.Feliindata_Label.AutoSize = True
        Me.Feliindata_Label.ForeColor = System.Drawing.Color.DarkRed
        Me.Feliindata_Label.Location = New System.Drawing.Point(12, 262)
        Me.Feliindata_Label.Name = "Feliindata_Label"
        Me.Feliindata_Label.Size = New System.Drawing.Size(68, 13)
        Me.Feliindata_Label.TabIndex = 22
        Me.Feliindata_Label.Text = "Fel i indata"
        Me.Feliindata_Label.Visible = False
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(120, 285)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(77, 37)
        Me.OK_Button.TabIndex = 23
        Me.OK_Button.Text = "Ok"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(201, 285)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(77, 37)
        Me.Cancel_Button.TabIndex = 24
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Geometri_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 334)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Feliindata_Label)
        Me.Controls.Add(Me.Höjd_Enhet_Label)
        Me.Controls.Add(Me.Höjd_TextBox)
        Me.Controls.Add(Me.Våning_ComboBox)
        Me.Controls.Add(Me.Sammahöjd_CheckBox)
        Me.Controls.Add(Me.Innervägg_Enhet_Label)
        Me.Controls.Add(Me.Innervägg_TextBox)
        Me.Controls.Add(Me.Innervägg_Label)
        Me.Controls.Add(Me.FönsterArea_Enhet_Label)
        Me.Controls.Add(Me.FönsterArea_TextBox)
        Me.Controls.Add(Me.FönsterArea_Label)
        Me.Controls.Add(Me.Taklutning_Enhet_Label)
        Me.Controls.Add(Me.Taklutning_TextBox)
        Me.Controls.Add(Me.Taklutning_Label)
        Me.Controls.Add(Me.AntalVåningar_Enhet_Label)
        Me.Controls.Add(Me.AntalVåningar_TextBox)
        Me.Controls.Add(Me.AntalVåningar_Label)
        Me.Controls.Add(Me.Bredd_Enhet_Label)
        Me.Controls.Add(Me.Bredd_TextBox)
        Me.Controls.Add(Me.Bredd_Label)
        Me.Controls.Add(Me.Längd_Enhet_Label)
        Me.Controls.Add(Me.Längd_TextBox)
        Me.Controls.Add(Me.Längd_Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Geometri_Form"
        Me.Text = "Byggnadens geometri"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Längd_Label As System.Windows.Forms.Label
    Friend WithEvents Längd_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Längd_Enhet_Label As System.Windows.Forms.Label
    Friend WithEvents Bredd_Label As System.Windows.Forms.Label
    Friend WithEvents Bredd_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Bredd_Enhet_Label As System.Windows.Forms.Label
    Friend WithEvents AntalVåningar_Label As System.Windows.Forms.Label
    Friend WithEvents AntalVåningar_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AntalVåningar_Enhet_Label As System.Windows.Forms.Label
    Friend WithEvents Taklutning_Label As System.Windows.Forms.Label
    Friend WithEvents Taklutning_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Taklutning_Enhet_Label As System.Windows.Forms.Label
    Friend WithEvents FönsterArea_Label As System.Windows.Forms.Label
    Friend WithEvents FönsterArea_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FönsterArea_Enhet_Label As System.Windows.Forms.Label
    Friend WithEvents Innervägg_Label As System.Windows.Forms.Label
    Friend WithEvents Innervägg_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Innervägg_Enhet_Label As System.Windows.Forms.Label
    Friend WithEvents Sammahöjd_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Våning_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Höjd_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Höjd_Enhet_Label As System.Windows.Forms.Label
    Friend WithEvents Feliindata_Label As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
