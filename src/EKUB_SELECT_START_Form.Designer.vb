<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EKUB_SELECT_START_Form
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
        Me.New_Button = New System.Windows.Forms.Button()
        Me.Dublic_Button = New System.Windows.Forms.Button()
        Me.Contin_Button = New System.Windows.Forms.Button()
        Me.Select_Button = New System.Windows.Forms.Button()
        Me.End_Button = New System.Windows.Forms.Button()
        Me.OM_Button = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ClearIni_Button = New System.Windows.Forms.Button()
        Me.NewVersionLabel = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'New_Button
        '
        Me.New_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.New_Button.Location = New System.Drawing.Point(25, 108)
        Me.New_Button.Name = "New_Button"
        Me.New_Button.Size = New System.Drawing.Size(356, 40)
        Me.New_Button.TabIndex = 0
        Me.New_Button.Text = "Starta med ett nytt projekt"
        Me.New_Button.UseVisualStyleBackColor = True
        '
        'Dublic_Button
        '
        Me.Dublic_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dublic_Button.Location = New System.Drawing.Point(25, 12)
        Me.Dublic_Button.Name = "Dublic_Button"
        Me.Dublic_Button.Size = New System.Drawing.Size(356, 69)
        Me.Dublic_Button.TabIndex = 1
        Me.Dublic_Button.Text = "Starta med det senaste projektet"
        Me.Dublic_Button.UseVisualStyleBackColor = True
        '
        'Contin_Button
        '
        Me.Contin_Button.BackColor = System.Drawing.Color.Red
        Me.Contin_Button.Location = New System.Drawing.Point(25, 372)
        Me.Contin_Button.Name = "Contin_Button"
        Me.Contin_Button.Size = New System.Drawing.Size(356, 40)
        Me.Contin_Button.TabIndex = 2
        Me.Contin_Button.Text = "Starta med avbrutet projekt"
        Me.Contin_Button.UseVisualStyleBackColor = False
        Me.Contin_Button.Visible = False
        '
        'Select_Button
        '
        Me.Select_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Select_Button.Location = New System.Drawing.Point(25, 173)
        Me.Select_Button.Name = "Select_Button"
        Me.Select_Button.Size = New System.Drawing.Size(356, 40)
        Me.Select_Button.TabIndex = 3
        Me.Select_Button.Text = "Välj projekt"
        Me.Select_Button.UseVisualStyleBackColor = True
        '
        'End_Button
        '
        Me.End_Button.Location = New System.Drawing.Point(434, 495)
        Me.End_Button.Name = "End_Button"
        Me.End_Button.Size = New System.Drawing.Size(115, 28)
        Me.End_Button.TabIndex = 6
        Me.End_Button.Text = "Avsluta"
        Me.End_Button.UseVisualStyleBackColor = True
        '
        'OM_Button
        '
        Me.OM_Button.Location = New System.Drawing.Point(25, 495)
        Me.OM_Button.Name = "OM_Button"
        Me.OM_Button.Size = New System.Drawing.Size(200, 28)
        Me.OM_Button.TabIndex = 7
        Me.OM_Button.Text = "om programmet"
        Me.OM_Button.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.toolbox
        Me.PictureBox1.Location = New System.Drawing.Point(0, -3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(566, 534)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(-3, 534)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(569, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Lågans Energikalkyl för Klimathållning och Uttorkning under Byggproduktion"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClearIni_Button
        '
        Me.ClearIni_Button.Location = New System.Drawing.Point(313, 495)
        Me.ClearIni_Button.Name = "ClearIni_Button"
        Me.ClearIni_Button.Size = New System.Drawing.Size(115, 28)
        Me.ClearIni_Button.TabIndex = 9
        Me.ClearIni_Button.Text = "Rensa inställningar"
        Me.ClearIni_Button.UseVisualStyleBackColor = True
        '
        'NewVersionLabel
        '
        Me.NewVersionLabel.BackColor = System.Drawing.Color.Yellow
        Me.NewVersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewVersionLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.NewVersionLabel.Location = New System.Drawing.Point(29, 229)
        Me.NewVersionLabel.Name = "NewVersionLabel"
        Me.NewVersionLabel.Size = New System.Drawing.Size(421, 117)
        Me.NewVersionLabel.TabIndex = 10
        Me.NewVersionLabel.Text = "Det finns nu version all ladda ner ----------------- ----------------- "
        Me.NewVersionLabel.Visible = False
        '
        'EKUB_SELECT_START_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 558)
        Me.Controls.Add(Me.NewVersionLabel)
        Me.Controls.Add(Me.ClearIni_Button)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OM_Button)
        Me.Controls.Add(Me.End_Button)
        Me.Controls.Add(Me.Select_Button)
        Me.Controls.Add(Me.Contin_Button)
        Me.Controls.Add(Me.Dublic_Button)
        Me.Controls.Add(Me.New_Button)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "EKUB_SELECT_START_Form"
        Me.Text = "EKUB_SELECT_START_Form"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents New_Button As Button
    Friend WithEvents Dublic_Button As Button
    Friend WithEvents Contin_Button As Button
    Friend WithEvents Select_Button As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents End_Button As Button
    Friend WithEvents OM_Button As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ClearIni_Button As Button
    Friend WithEvents NewVersionLabel As Label
End Class
