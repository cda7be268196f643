<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalcVentilation_Form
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
        Me.RF_PictureBox = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape_Res_Flow = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape_TempInside = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape_TempOutside = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape_RelhumIndoorPlusFukt = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape_RelhumOutDoor = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape_RelhumIndoor = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label__RelhumOutDoor = New System.Windows.Forms.Label()
        Me.Label_RelhumIndoor = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label_TempInside = New System.Windows.Forms.Label()
        Me.Label_Res_Flow = New System.Windows.Forms.Label()
        Me.OneDec_CheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.RF_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RF_PictureBox
        '
        Me.RF_PictureBox.BackColor = System.Drawing.Color.PapayaWhip
        Me.RF_PictureBox.Location = New System.Drawing.Point(12, 12)
        Me.RF_PictureBox.Name = "RF_PictureBox"
        Me.RF_PictureBox.Size = New System.Drawing.Size(900, 500)
        Me.RF_PictureBox.TabIndex = 1
        Me.RF_PictureBox.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape_Res_Flow, Me.LineShape_TempInside, Me.LineShape_TempOutside, Me.LineShape_RelhumIndoorPlusFukt, Me.LineShape_RelhumOutDoor, Me.LineShape_RelhumIndoor})
        Me.ShapeContainer1.Size = New System.Drawing.Size(912, 602)
        Me.ShapeContainer1.TabIndex = 2
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape_Res_Flow
        '
        Me.LineShape_Res_Flow.BorderColor = System.Drawing.Color.Orange
        Me.LineShape_Res_Flow.BorderWidth = 5
        Me.LineShape_Res_Flow.Name = "LineShape_Res_Flow"
        Me.LineShape_Res_Flow.X1 = 389
        Me.LineShape_Res_Flow.X2 = 439
        Me.LineShape_Res_Flow.Y1 = 585
        Me.LineShape_Res_Flow.Y2 = 585
        '
        'LineShape_TempInside
        '
        Me.LineShape_TempInside.BorderColor = System.Drawing.Color.Silver
        Me.LineShape_TempInside.BorderWidth = 5
        Me.LineShape_TempInside.Name = "LineShape_TempInside"
        Me.LineShape_TempInside.X1 = 389
        Me.LineShape_TempInside.X2 = 439
        Me.LineShape_TempInside.Y1 = 560
        Me.LineShape_TempInside.Y2 = 560
        '
        'LineShape_TempOutside
        '
        Me.LineShape_TempOutside.BorderColor = System.Drawing.Color.Black
        Me.LineShape_TempOutside.BorderWidth = 5
        Me.LineShape_TempOutside.Name = "LineShape_TempOutside"
        Me.LineShape_TempOutside.X1 = 389
        Me.LineShape_TempOutside.X2 = 439
        Me.LineShape_TempOutside.Y1 = 535
        Me.LineShape_TempOutside.Y2 = 535
        '
        'LineShape_RelhumIndoorPlusFukt
        '
        Me.LineShape_RelhumIndoorPlusFukt.BorderColor = System.Drawing.Color.Lime
        Me.LineShape_RelhumIndoorPlusFukt.BorderWidth = 5
        Me.LineShape_RelhumIndoorPlusFukt.Name = "LineShape_RelhumIndoorPlusFukt"
        Me.LineShape_RelhumIndoorPlusFukt.X1 = 35
        Me.LineShape_RelhumIndoorPlusFukt.X2 = 85
        Me.LineShape_RelhumIndoorPlusFukt.Y1 = 583
        Me.LineShape_RelhumIndoorPlusFukt.Y2 = 583
        '
        'LineShape_RelhumOutDoor
        '
        Me.LineShape_RelhumOutDoor.BorderColor = System.Drawing.Color.Blue
        Me.LineShape_RelhumOutDoor.BorderWidth = 5
        Me.LineShape_RelhumOutDoor.Name = "LineShape_RelhumOutDoor"
        Me.LineShape_RelhumOutDoor.X1 = 35
        Me.LineShape_RelhumOutDoor.X2 = 85
        Me.LineShape_RelhumOutDoor.Y1 = 533
        Me.LineShape_RelhumOutDoor.Y2 = 533
        '
        'LineShape_RelhumIndoor
        '
        Me.LineShape_RelhumIndoor.BorderColor = System.Drawing.Color.Red
        Me.LineShape_RelhumIndoor.BorderWidth = 5
        Me.LineShape_RelhumIndoor.Name = "LineShape_RelhumIndoor"
        Me.LineShape_RelhumIndoor.X1 = 35
        Me.LineShape_RelhumIndoor.X2 = 85
        Me.LineShape_RelhumIndoor.Y1 = 558
        Me.LineShape_RelhumIndoor.Y2 = 558
        '
        'Label__RelhumOutDoor
        '
        Me.Label__RelhumOutDoor.AutoSize = True
        Me.Label__RelhumOutDoor.Location = New System.Drawing.Point(96, 525)
        Me.Label__RelhumOutDoor.Name = "Label__RelhumOutDoor"
        Me.Label__RelhumOutDoor.Size = New System.Drawing.Size(165, 13)
        Me.Label__RelhumOutDoor.TabIndex = 3
        Me.Label__RelhumOutDoor.Text = "Relativ fuktighet utomhus 0-100%"
        '
        'Label_RelhumIndoor
        '
        Me.Label_RelhumIndoor.AutoSize = True
        Me.Label_RelhumIndoor.Location = New System.Drawing.Point(96, 550)
        Me.Label_RelhumIndoor.Name = "Label_RelhumIndoor"
        Me.Label_RelhumIndoor.Size = New System.Drawing.Size(257, 13)
        Me.Label_RelhumIndoor.TabIndex = 4
        Me.Label_RelhumIndoor.Text = "Relativ fuktighet inomhus utan fuktbelastning 0-100%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(96, 575)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Relativ fuktighet inomhus med torkning 0-100%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(468, 525)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Utomhustemperatur oC"
        '
        'Label_TempInside
        '
        Me.Label_TempInside.AutoSize = True
        Me.Label_TempInside.Location = New System.Drawing.Point(468, 550)
        Me.Label_TempInside.Name = "Label_TempInside"
        Me.Label_TempInside.Size = New System.Drawing.Size(119, 13)
        Me.Label_TempInside.TabIndex = 7
        Me.Label_TempInside.Text = "Temperatur inomhus oC"
        '
        'Label_Res_Flow
        '
        Me.Label_Res_Flow.AutoSize = True
        Me.Label_Res_Flow.Location = New System.Drawing.Point(468, 575)
        Me.Label_Res_Flow.Name = "Label_Res_Flow"
        Me.Label_Res_Flow.Size = New System.Drawing.Size(48, 13)
        Me.Label_Res_Flow.TabIndex = 8
        Me.Label_Res_Flow.Text = "Luftflöde"
        '
        'OneDec_CheckBox
        '
        Me.OneDec_CheckBox.AutoSize = True
        Me.OneDec_CheckBox.Location = New System.Drawing.Point(1071, 512)
        Me.OneDec_CheckBox.Name = "OneDec_CheckBox"
        Me.OneDec_CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.OneDec_CheckBox.TabIndex = 9
        Me.OneDec_CheckBox.Text = "1 decimal"
        Me.OneDec_CheckBox.UseVisualStyleBackColor = True
        '
        'CalcVentilation_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 602)
        Me.Controls.Add(Me.OneDec_CheckBox)
        Me.Controls.Add(Me.Label_Res_Flow)
        Me.Controls.Add(Me.Label_TempInside)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_RelhumIndoor)
        Me.Controls.Add(Me.Label__RelhumOutDoor)
        Me.Controls.Add(Me.RF_PictureBox)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "CalcVentilation_Form"
        Me.Text = "CalcVentilation_Form"
        CType(Me.RF_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RF_PictureBox As PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape_Res_Flow As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape_TempInside As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape_TempOutside As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape_RelhumIndoorPlusFukt As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape_RelhumOutDoor As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape_RelhumIndoor As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label__RelhumOutDoor As Label
    Friend WithEvents Label_RelhumIndoor As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label_TempInside As Label
    Friend WithEvents Label_Res_Flow As Label
    Friend WithEvents OneDec_CheckBox As CheckBox
End Class
