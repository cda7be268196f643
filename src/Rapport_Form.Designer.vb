Partial Class Rapport_Form
    Inherits System.Windows.Forms.Form

    'OBS: Följande procedur krävs av Windows Form Designer
    'Den kan ändras med hjälp av Windows Form Designer.  
    'Ändra den inte med kodredigeraren.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_2 = New System.Windows.Forms.PictureBox()
        Me.Label_todo = New System.Windows.Forms.Label()
        Me.ActivityPanel = New System.Windows.Forms.Panel()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape23 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape22 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape18 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape19 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape20 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape21 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape0 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape00 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape000 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.DOC_RadioButton = New System.Windows.Forms.RadioButton()
        Me.PDF_RadioButton = New System.Windows.Forms.RadioButton()
        Me.RF_PictureBox = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Leak_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Leak_2 = New System.Windows.Forms.PictureBox()
        Me.FelText_Label = New System.Windows.Forms.Label()
        Me.Excel_RadioButton = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActivityPanel.SuspendLayout()
        CType(Me.RF_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Leak_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Leak_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(535, 38)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Skapa rapport som ett MS Word document"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox_1
        '
        Me.PictureBox_1.Location = New System.Drawing.Point(645, 35)
        Me.PictureBox_1.Name = "PictureBox_1"
        Me.PictureBox_1.Size = New System.Drawing.Size(373, 221)
        Me.PictureBox_1.TabIndex = 2
        Me.PictureBox_1.TabStop = False
        '
        'PictureBox_2
        '
        Me.PictureBox_2.Location = New System.Drawing.Point(1035, 35)
        Me.PictureBox_2.Name = "PictureBox_2"
        Me.PictureBox_2.Size = New System.Drawing.Size(373, 221)
        Me.PictureBox_2.TabIndex = 3
        Me.PictureBox_2.TabStop = False
        '
        'Label_todo
        '
        Me.Label_todo.AutoSize = True
        Me.Label_todo.Location = New System.Drawing.Point(19, 52)
        Me.Label_todo.Name = "Label_todo"
        Me.Label_todo.Size = New System.Drawing.Size(0, 13)
        Me.Label_todo.TabIndex = 4
        '
        'ActivityPanel
        '
        Me.ActivityPanel.Controls.Add(Me.Label_todo)
        Me.ActivityPanel.Controls.Add(Me.ShapeContainer1)
        Me.ActivityPanel.Location = New System.Drawing.Point(12, 138)
        Me.ActivityPanel.Name = "ActivityPanel"
        Me.ActivityPanel.Size = New System.Drawing.Size(573, 76)
        Me.ActivityPanel.TabIndex = 5
        Me.ActivityPanel.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape23, Me.RectangleShape22, Me.RectangleShape11, Me.RectangleShape10, Me.RectangleShape9, Me.RectangleShape8, Me.RectangleShape7, Me.RectangleShape6, Me.RectangleShape5, Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1, Me.RectangleShape12, Me.RectangleShape13, Me.RectangleShape14, Me.RectangleShape15, Me.RectangleShape16, Me.RectangleShape17, Me.RectangleShape18, Me.RectangleShape19, Me.RectangleShape20, Me.RectangleShape21, Me.RectangleShape0, Me.RectangleShape00, Me.RectangleShape000})
        Me.ShapeContainer1.Size = New System.Drawing.Size(573, 76)
        Me.ShapeContainer1.TabIndex = 5
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape23
        '
        Me.RectangleShape23.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape23.Location = New System.Drawing.Point(534, 7)
        Me.RectangleShape23.Name = "RectangleShape23"
        Me.RectangleShape23.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape22
        '
        Me.RectangleShape22.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape22.Location = New System.Drawing.Point(512, 7)
        Me.RectangleShape22.Name = "RectangleShape22"
        Me.RectangleShape22.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape11
        '
        Me.RectangleShape11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape11.Location = New System.Drawing.Point(281, 7)
        Me.RectangleShape11.Name = "RectangleShape11"
        Me.RectangleShape11.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape10
        '
        Me.RectangleShape10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape10.Location = New System.Drawing.Point(260, 7)
        Me.RectangleShape10.Name = "RectangleShape10"
        Me.RectangleShape10.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape9
        '
        Me.RectangleShape9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape9.Location = New System.Drawing.Point(239, 7)
        Me.RectangleShape9.Name = "RectangleShape9"
        Me.RectangleShape9.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape8
        '
        Me.RectangleShape8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape8.Location = New System.Drawing.Point(218, 7)
        Me.RectangleShape8.Name = "RectangleShape8"
        Me.RectangleShape8.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape7
        '
        Me.RectangleShape7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape7.Location = New System.Drawing.Point(197, 7)
        Me.RectangleShape7.Name = "RectangleShape7"
        Me.RectangleShape7.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape6
        '
        Me.RectangleShape6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape6.Location = New System.Drawing.Point(176, 7)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape5
        '
        Me.RectangleShape5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape5.Location = New System.Drawing.Point(155, 7)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.RectangleShape5.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape4
        '
        Me.RectangleShape4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape4.Location = New System.Drawing.Point(134, 7)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape3.Location = New System.Drawing.Point(113, 7)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape2.Location = New System.Drawing.Point(92, 7)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(71, 7)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape12
        '
        Me.RectangleShape12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape12.Location = New System.Drawing.Point(302, 7)
        Me.RectangleShape12.Name = "RectangleShape12"
        Me.RectangleShape12.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape13
        '
        Me.RectangleShape13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape13.Location = New System.Drawing.Point(323, 7)
        Me.RectangleShape13.Name = "RectangleShape13"
        Me.RectangleShape13.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape14
        '
        Me.RectangleShape14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape14.Location = New System.Drawing.Point(344, 7)
        Me.RectangleShape14.Name = "RectangleShape14"
        Me.RectangleShape14.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape15
        '
        Me.RectangleShape15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape15.Location = New System.Drawing.Point(365, 7)
        Me.RectangleShape15.Name = "RectangleShape15"
        Me.RectangleShape15.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape16
        '
        Me.RectangleShape16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape16.Location = New System.Drawing.Point(386, 7)
        Me.RectangleShape16.Name = "RectangleShape16"
        Me.RectangleShape16.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape17
        '
        Me.RectangleShape17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape17.Location = New System.Drawing.Point(407, 7)
        Me.RectangleShape17.Name = "RectangleShape17"
        Me.RectangleShape17.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape18
        '
        Me.RectangleShape18.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape18.Location = New System.Drawing.Point(428, 7)
        Me.RectangleShape18.Name = "RectangleShape18"
        Me.RectangleShape18.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape19
        '
        Me.RectangleShape19.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape19.Location = New System.Drawing.Point(449, 7)
        Me.RectangleShape19.Name = "RectangleShape19"
        Me.RectangleShape19.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape20
        '
        Me.RectangleShape20.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape20.Location = New System.Drawing.Point(470, 7)
        Me.RectangleShape20.Name = "RectangleShape20"
        Me.RectangleShape20.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape21
        '
        Me.RectangleShape21.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape21.Location = New System.Drawing.Point(491, 7)
        Me.RectangleShape21.Name = "RectangleShape21"
        Me.RectangleShape21.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape0
        '
        Me.RectangleShape0.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape0.Location = New System.Drawing.Point(50, 7)
        Me.RectangleShape0.Name = "RectangleShape0"
        Me.RectangleShape0.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape00
        '
        Me.RectangleShape00.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape00.Location = New System.Drawing.Point(29, 7)
        Me.RectangleShape00.Name = "RectangleShape00"
        Me.RectangleShape00.Size = New System.Drawing.Size(19, 30)
        '
        'RectangleShape000
        '
        Me.RectangleShape000.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape000.Location = New System.Drawing.Point(8, 7)
        Me.RectangleShape000.Name = "RectangleShape000"
        Me.RectangleShape000.Size = New System.Drawing.Size(19, 30)
        '
        'DOC_RadioButton
        '
        Me.DOC_RadioButton.AutoSize = True
        Me.DOC_RadioButton.Location = New System.Drawing.Point(272, 5)
        Me.DOC_RadioButton.Name = "DOC_RadioButton"
        Me.DOC_RadioButton.Size = New System.Drawing.Size(56, 17)
        Me.DOC_RadioButton.TabIndex = 6
        Me.DOC_RadioButton.Text = ".doc fil"
        Me.DOC_RadioButton.UseVisualStyleBackColor = True
        '
        'PDF_RadioButton
        '
        Me.PDF_RadioButton.AutoSize = True
        Me.PDF_RadioButton.Checked = True
        Me.PDF_RadioButton.Location = New System.Drawing.Point(344, 5)
        Me.PDF_RadioButton.Name = "PDF_RadioButton"
        Me.PDF_RadioButton.Size = New System.Drawing.Size(53, 17)
        Me.PDF_RadioButton.TabIndex = 7
        Me.PDF_RadioButton.TabStop = True
        Me.PDF_RadioButton.Text = ".pdf fil"
        Me.PDF_RadioButton.UseVisualStyleBackColor = True
        '
        'RF_PictureBox
        '
        Me.RF_PictureBox.BackColor = System.Drawing.Color.PapayaWhip
        Me.RF_PictureBox.Location = New System.Drawing.Point(12, 326)
        Me.RF_PictureBox.Name = "RF_PictureBox"
        Me.RF_PictureBox.Size = New System.Drawing.Size(816, 500)
        Me.RF_PictureBox.TabIndex = 8
        Me.RF_PictureBox.TabStop = False
        '
        'PictureBox_Leak_1
        '
        Me.PictureBox_Leak_1.Location = New System.Drawing.Point(955, 328)
        Me.PictureBox_Leak_1.Name = "PictureBox_Leak_1"
        Me.PictureBox_Leak_1.Size = New System.Drawing.Size(101, 96)
        Me.PictureBox_Leak_1.TabIndex = 9
        Me.PictureBox_Leak_1.TabStop = False
        '
        'PictureBox_Leak_2
        '
        Me.PictureBox_Leak_2.Location = New System.Drawing.Point(1062, 328)
        Me.PictureBox_Leak_2.Name = "PictureBox_Leak_2"
        Me.PictureBox_Leak_2.Size = New System.Drawing.Size(101, 96)
        Me.PictureBox_Leak_2.TabIndex = 10
        Me.PictureBox_Leak_2.TabStop = False
        '
        'FelText_Label
        '
        Me.FelText_Label.AutoSize = True
        Me.FelText_Label.Location = New System.Drawing.Point(17, 80)
        Me.FelText_Label.Name = "FelText_Label"
        Me.FelText_Label.Size = New System.Drawing.Size(10, 13)
        Me.FelText_Label.TabIndex = 11
        Me.FelText_Label.Text = "-"
        '
        'Excel_RadioButton
        '
        Me.Excel_RadioButton.AutoSize = True
        Me.Excel_RadioButton.Location = New System.Drawing.Point(407, 5)
        Me.Excel_RadioButton.Name = "Excel_RadioButton"
        Me.Excel_RadioButton.Size = New System.Drawing.Size(159, 17)
        Me.Excel_RadioButton.TabIndex = 12
        Me.Excel_RadioButton.Text = "Indatatabel i ms.excel format"
        Me.Excel_RadioButton.UseVisualStyleBackColor = True
        '
        'Rapport_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 220)
        Me.Controls.Add(Me.FelText_Label)
        Me.Controls.Add(Me.PictureBox_Leak_2)
        Me.Controls.Add(Me.PictureBox_Leak_1)
        Me.Controls.Add(Me.RF_PictureBox)
        Me.Controls.Add(Me.PDF_RadioButton)
        Me.Controls.Add(Me.DOC_RadioButton)
        Me.Controls.Add(Me.ActivityPanel)
        Me.Controls.Add(Me.PictureBox_2)
        Me.Controls.Add(Me.PictureBox_1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Excel_RadioButton)
        Me.Name = "Rapport_Form"
        Me.Text = "Rapport"
        CType(Me.PictureBox_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActivityPanel.ResumeLayout(False)
        Me.ActivityPanel.PerformLayout()
        CType(Me.RF_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Leak_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Leak_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
