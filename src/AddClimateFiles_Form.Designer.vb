<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddClimateFiles_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddClimateFiles_Form))
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dinplatspåklimat_Label = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(28, 51)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(443, 46)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "Klimatfiler är av SVEBY standardformat. Det finns möjlighet att komplitera med an" &
    "dra filer än dom som följer med installationen.."
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(28, 26)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(128, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "Komplitering av klimatfiler."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(28, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(443, 44)
        Me.Label1.TabIndex = 192
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Dinplatspåklimat_Label
        '
        Me.Dinplatspåklimat_Label.Location = New System.Drawing.Point(28, 197)
        Me.Dinplatspåklimat_Label.Name = "Dinplatspåklimat_Label"
        Me.Dinplatspåklimat_Label.Size = New System.Drawing.Size(443, 44)
        Me.Dinplatspåklimat_Label.TabIndex = 193
        Me.Dinplatspåklimat_Label.Text = "i ditt fall finns dessa directorys på plats :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(365, 483)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 32)
        Me.Button1.TabIndex = 194
        Me.Button1.Text = "Stäng menyfönster"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(247, 483)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 32)
        Me.Button2.TabIndex = 195
        Me.Button2.Text = "Uppdatera rullista"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(580, 41)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(262, 32)
        Me.Button3.TabIndex = 196
        Me.Button3.Text = "Komplitera med SVEBY TESTFILER 2015"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(580, 79)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(262, 32)
        Me.Button4.TabIndex = 197
        Me.Button4.Text = "Komplitera med SVEBY TESTFILER 2016"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(580, 117)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(262, 32)
        Me.Button5.TabIndex = 198
        Me.Button5.Text = "Komplitera med SVEBY TESTFILER 2017"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(580, 155)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(262, 32)
        Me.Button6.TabIndex = 199
        Me.Button6.Text = "Komplitera med SVEBY TESTFILER 2018"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(580, 193)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(262, 32)
        Me.Button7.TabIndex = 200
        Me.Button7.Text = "Komplitera med SVEBY TESTFILER 2019"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(580, 231)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(262, 32)
        Me.Button8.TabIndex = 201
        Me.Button8.Text = "Komplitera med SVEBY TESTFILER 2020"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(580, 269)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(262, 32)
        Me.Button9.TabIndex = 202
        Me.Button9.Text = "Komplitera med SVEBY TESTFILER 2021"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(580, 307)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(262, 32)
        Me.Button10.TabIndex = 203
        Me.Button10.Text = "Komplitera med SVEBY TESTFILER 2022"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(580, 345)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(262, 32)
        Me.Button11.TabIndex = 204
        Me.Button11.Text = "Komplitera med SVEBY TESTFILER 2023"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'AddClimateFiles_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 601)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Dinplatspåklimat_Label)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label1)
        Me.Name = "AddClimateFiles_Form"
        Me.Text = "Att lägga till andra klimatfiler."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Dinplatspåklimat_Label As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
End Class
