<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Schedule_Basic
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
        Me.UseSpecificYear_CheckBox = New System.Windows.Forms.CheckBox()
        Me.NrOfYear_ComboBox = New System.Windows.Forms.ComboBox()
        Me.SpecificYearStart_TextBox = New System.Windows.Forms.TextBox()
        Me.SpecificYearStart_Label = New System.Windows.Forms.Label()
        Me.NrOfYear_Label = New System.Windows.Forms.Label()
        Me.ListBox = New System.Windows.Forms.ListBox()
        Me.MultiSelection_FaseChange_Panel = New System.Windows.Forms.Panel()
        Me.Multi_Fas_Label = New System.Windows.Forms.Label()
        Me.ChangeFas_Ok_Button = New System.Windows.Forms.Button()
        Me.Tidigareinnehåll_Fas_Label = New System.Windows.Forms.Label()
        Me.ChangeFas_ComboBox = New System.Windows.Forms.ComboBox()
        Me.ChangeFace_Label = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.MultiSelection_TempChange_Panel = New System.Windows.Forms.Panel()
        Me.Multi_Temp_Label = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ChangeTemp_TextBox = New System.Windows.Forms.TextBox()
        Me.ChangeTemp_Ok_Button = New System.Windows.Forms.Button()
        Me.Tidigareinnehåll_Temp_Label = New System.Windows.Forms.Label()
        Me.ChangeTenp_Label = New System.Windows.Forms.Label()
        Me.OneSelection_Change_Panel = New System.Windows.Forms.Panel()
        Me.OneChangeTemp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChangeAMonth_Ok_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OneChangeFas_ComboBox = New System.Windows.Forms.ComboBox()
        Me.OneChangeFace_Label = New System.Windows.Forms.Label()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape_ChangeOneMonth = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox_KritiskRH = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Diagram_från_Label = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Diagram_Från_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Diagram_Från_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Diagram_Till_Year_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Diagram_Till_Month_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Diagram_till_Label = New System.Windows.Forms.Label()
        Me.Diagram_Panel = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Diagram_Auto_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.FEL_LABEL = New System.Windows.Forms.Label()
        Me.CancelSelection_Panel = New System.Windows.Forms.Panel()
        Me.CancelSelection_Button = New System.Windows.Forms.Button()
        Me.OK_Panel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MultiSelection_FaseChange_Panel.SuspendLayout()
        Me.MultiSelection_TempChange_Panel.SuspendLayout()
        Me.OneSelection_Change_Panel.SuspendLayout()
        Me.Diagram_Panel.SuspendLayout()
        Me.CancelSelection_Panel.SuspendLayout()
        Me.OK_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UseSpecificYear_CheckBox
        '
        Me.UseSpecificYear_CheckBox.AutoSize = True
        Me.UseSpecificYear_CheckBox.Location = New System.Drawing.Point(136, 26)
        Me.UseSpecificYear_CheckBox.Name = "UseSpecificYear_CheckBox"
        Me.UseSpecificYear_CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.UseSpecificYear_CheckBox.TabIndex = 256
        Me.UseSpecificYear_CheckBox.Text = "Använd specifika år"
        Me.UseSpecificYear_CheckBox.UseVisualStyleBackColor = True
        '
        'NrOfYear_ComboBox
        '
        Me.NrOfYear_ComboBox.FormattingEnabled = True
        Me.NrOfYear_ComboBox.Location = New System.Drawing.Point(74, 25)
        Me.NrOfYear_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.NrOfYear_ComboBox.Name = "NrOfYear_ComboBox"
        Me.NrOfYear_ComboBox.Size = New System.Drawing.Size(36, 21)
        Me.NrOfYear_ComboBox.TabIndex = 255
        '
        'SpecificYearStart_TextBox
        '
        Me.SpecificYearStart_TextBox.Location = New System.Drawing.Point(378, 26)
        Me.SpecificYearStart_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SpecificYearStart_TextBox.Name = "SpecificYearStart_TextBox"
        Me.SpecificYearStart_TextBox.Size = New System.Drawing.Size(38, 20)
        Me.SpecificYearStart_TextBox.TabIndex = 254
        Me.SpecificYearStart_TextBox.Text = "2024"
        Me.SpecificYearStart_TextBox.Visible = False
        '
        'SpecificYearStart_Label
        '
        Me.SpecificYearStart_Label.Location = New System.Drawing.Point(268, 28)
        Me.SpecificYearStart_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SpecificYearStart_Label.Name = "SpecificYearStart_Label"
        Me.SpecificYearStart_Label.Size = New System.Drawing.Size(99, 16)
        Me.SpecificYearStart_Label.TabIndex = 253
        Me.SpecificYearStart_Label.Text = "Namn/Nr på första året"
        Me.SpecificYearStart_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.SpecificYearStart_Label.Visible = False
        '
        'NrOfYear_Label
        '
        Me.NrOfYear_Label.AutoSize = True
        Me.NrOfYear_Label.Location = New System.Drawing.Point(27, 27)
        Me.NrOfYear_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.NrOfYear_Label.Name = "NrOfYear_Label"
        Me.NrOfYear_Label.Size = New System.Drawing.Size(43, 13)
        Me.NrOfYear_Label.TabIndex = 252
        Me.NrOfYear_Label.Text = "Antal år"
        '
        'ListBox
        '
        Me.ListBox.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.ItemHeight = 16
        Me.ListBox.Location = New System.Drawing.Point(12, 104)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox.Size = New System.Drawing.Size(412, 452)
        Me.ListBox.TabIndex = 375
        '
        'MultiSelection_FaseChange_Panel
        '
        Me.MultiSelection_FaseChange_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MultiSelection_FaseChange_Panel.Controls.Add(Me.Multi_Fas_Label)
        Me.MultiSelection_FaseChange_Panel.Controls.Add(Me.ChangeFas_Ok_Button)
        Me.MultiSelection_FaseChange_Panel.Controls.Add(Me.Tidigareinnehåll_Fas_Label)
        Me.MultiSelection_FaseChange_Panel.Controls.Add(Me.ChangeFas_ComboBox)
        Me.MultiSelection_FaseChange_Panel.Controls.Add(Me.ChangeFace_Label)
        Me.MultiSelection_FaseChange_Panel.Controls.Add(Me.ShapeContainer2)
        Me.MultiSelection_FaseChange_Panel.Location = New System.Drawing.Point(474, 238)
        Me.MultiSelection_FaseChange_Panel.Name = "MultiSelection_FaseChange_Panel"
        Me.MultiSelection_FaseChange_Panel.Size = New System.Drawing.Size(345, 140)
        Me.MultiSelection_FaseChange_Panel.TabIndex = 378
        Me.MultiSelection_FaseChange_Panel.Visible = False
        '
        'Multi_Fas_Label
        '
        Me.Multi_Fas_Label.AutoSize = True
        Me.Multi_Fas_Label.Location = New System.Drawing.Point(26, 78)
        Me.Multi_Fas_Label.Name = "Multi_Fas_Label"
        Me.Multi_Fas_Label.Size = New System.Drawing.Size(10, 13)
        Me.Multi_Fas_Label.TabIndex = 370
        Me.Multi_Fas_Label.Text = "-"
        '
        'ChangeFas_Ok_Button
        '
        Me.ChangeFas_Ok_Button.Location = New System.Drawing.Point(24, 94)
        Me.ChangeFas_Ok_Button.Name = "ChangeFas_Ok_Button"
        Me.ChangeFas_Ok_Button.Size = New System.Drawing.Size(300, 27)
        Me.ChangeFas_Ok_Button.TabIndex = 368
        Me.ChangeFas_Ok_Button.Text = "Ändra fasen på valda månader"
        Me.ChangeFas_Ok_Button.UseVisualStyleBackColor = True
        '
        'Tidigareinnehåll_Fas_Label
        '
        Me.Tidigareinnehåll_Fas_Label.AutoSize = True
        Me.Tidigareinnehåll_Fas_Label.Location = New System.Drawing.Point(47, 48)
        Me.Tidigareinnehåll_Fas_Label.Name = "Tidigareinnehåll_Fas_Label"
        Me.Tidigareinnehåll_Fas_Label.Size = New System.Drawing.Size(10, 13)
        Me.Tidigareinnehåll_Fas_Label.TabIndex = 2
        Me.Tidigareinnehåll_Fas_Label.Text = "-"
        '
        'ChangeFas_ComboBox
        '
        Me.ChangeFas_ComboBox.FormattingEnabled = True
        Me.ChangeFas_ComboBox.Location = New System.Drawing.Point(246, 17)
        Me.ChangeFas_ComboBox.Name = "ChangeFas_ComboBox"
        Me.ChangeFas_ComboBox.Size = New System.Drawing.Size(78, 21)
        Me.ChangeFas_ComboBox.TabIndex = 1
        '
        'ChangeFace_Label
        '
        Me.ChangeFace_Label.AutoSize = True
        Me.ChangeFace_Label.Location = New System.Drawing.Point(47, 20)
        Me.ChangeFace_Label.Name = "ChangeFace_Label"
        Me.ChangeFace_Label.Size = New System.Drawing.Size(179, 13)
        Me.ChangeFace_Label.TabIndex = 0
        Me.ChangeFace_Label.Text = "Ändra dessa månader till att gälla fas"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape6, Me.RectangleShape5, Me.RectangleShape4})
        Me.ShapeContainer2.Size = New System.Drawing.Size(343, 138)
        Me.ShapeContainer2.TabIndex = 369
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape6
        '
        Me.RectangleShape6.BackColor = System.Drawing.Color.Pink
        Me.RectangleShape6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape6.Location = New System.Drawing.Point(295, 43)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(19, 20)
        '
        'RectangleShape5
        '
        Me.RectangleShape5.BackColor = System.Drawing.Color.Pink
        Me.RectangleShape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape5.Location = New System.Drawing.Point(271, 43)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.RectangleShape5.Size = New System.Drawing.Size(19, 20)
        '
        'RectangleShape4
        '
        Me.RectangleShape4.BackColor = System.Drawing.Color.Pink
        Me.RectangleShape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape4.Location = New System.Drawing.Point(247, 43)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(19, 20)
        '
        'MultiSelection_TempChange_Panel
        '
        Me.MultiSelection_TempChange_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MultiSelection_TempChange_Panel.Controls.Add(Me.Multi_Temp_Label)
        Me.MultiSelection_TempChange_Panel.Controls.Add(Me.Label6)
        Me.MultiSelection_TempChange_Panel.Controls.Add(Me.ChangeTemp_TextBox)
        Me.MultiSelection_TempChange_Panel.Controls.Add(Me.ChangeTemp_Ok_Button)
        Me.MultiSelection_TempChange_Panel.Controls.Add(Me.Tidigareinnehåll_Temp_Label)
        Me.MultiSelection_TempChange_Panel.Controls.Add(Me.ChangeTenp_Label)
        Me.MultiSelection_TempChange_Panel.Location = New System.Drawing.Point(473, 384)
        Me.MultiSelection_TempChange_Panel.Name = "MultiSelection_TempChange_Panel"
        Me.MultiSelection_TempChange_Panel.Size = New System.Drawing.Size(345, 140)
        Me.MultiSelection_TempChange_Panel.TabIndex = 379
        Me.MultiSelection_TempChange_Panel.Visible = False
        '
        'Multi_Temp_Label
        '
        Me.Multi_Temp_Label.AutoSize = True
        Me.Multi_Temp_Label.Location = New System.Drawing.Point(22, 78)
        Me.Multi_Temp_Label.Name = "Multi_Temp_Label"
        Me.Multi_Temp_Label.Size = New System.Drawing.Size(10, 13)
        Me.Multi_Temp_Label.TabIndex = 375
        Me.Multi_Temp_Label.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(310, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 373
        Me.Label6.Text = "[°C]"
        '
        'ChangeTemp_TextBox
        '
        Me.ChangeTemp_TextBox.Location = New System.Drawing.Point(221, 28)
        Me.ChangeTemp_TextBox.Name = "ChangeTemp_TextBox"
        Me.ChangeTemp_TextBox.Size = New System.Drawing.Size(83, 20)
        Me.ChangeTemp_TextBox.TabIndex = 369
        '
        'ChangeTemp_Ok_Button
        '
        Me.ChangeTemp_Ok_Button.Location = New System.Drawing.Point(24, 94)
        Me.ChangeTemp_Ok_Button.Name = "ChangeTemp_Ok_Button"
        Me.ChangeTemp_Ok_Button.Size = New System.Drawing.Size(300, 27)
        Me.ChangeTemp_Ok_Button.TabIndex = 368
        Me.ChangeTemp_Ok_Button.Text = "Ändra inomhustemperaturen på valda månader"
        Me.ChangeTemp_Ok_Button.UseVisualStyleBackColor = True
        '
        'Tidigareinnehåll_Temp_Label
        '
        Me.Tidigareinnehåll_Temp_Label.AutoSize = True
        Me.Tidigareinnehåll_Temp_Label.Location = New System.Drawing.Point(21, 48)
        Me.Tidigareinnehåll_Temp_Label.Name = "Tidigareinnehåll_Temp_Label"
        Me.Tidigareinnehåll_Temp_Label.Size = New System.Drawing.Size(10, 13)
        Me.Tidigareinnehåll_Temp_Label.TabIndex = 2
        Me.Tidigareinnehåll_Temp_Label.Text = "-"
        '
        'ChangeTenp_Label
        '
        Me.ChangeTenp_Label.Location = New System.Drawing.Point(21, 18)
        Me.ChangeTenp_Label.Name = "ChangeTenp_Label"
        Me.ChangeTenp_Label.Size = New System.Drawing.Size(179, 30)
        Me.ChangeTenp_Label.TabIndex = 0
        Me.ChangeTenp_Label.Text = "Ändra dessa månader till att ha en inomhustemperatur på "
        '
        'OneSelection_Change_Panel
        '
        Me.OneSelection_Change_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OneSelection_Change_Panel.Controls.Add(Me.OneChangeTemp_TextBox)
        Me.OneSelection_Change_Panel.Controls.Add(Me.Label5)
        Me.OneSelection_Change_Panel.Controls.Add(Me.Label4)
        Me.OneSelection_Change_Panel.Controls.Add(Me.Label3)
        Me.OneSelection_Change_Panel.Controls.Add(Me.ChangeAMonth_Ok_Button)
        Me.OneSelection_Change_Panel.Controls.Add(Me.Label2)
        Me.OneSelection_Change_Panel.Controls.Add(Me.OneChangeFas_ComboBox)
        Me.OneSelection_Change_Panel.Controls.Add(Me.OneChangeFace_Label)
        Me.OneSelection_Change_Panel.Controls.Add(Me.ShapeContainer4)
        Me.OneSelection_Change_Panel.Location = New System.Drawing.Point(474, 64)
        Me.OneSelection_Change_Panel.Name = "OneSelection_Change_Panel"
        Me.OneSelection_Change_Panel.Size = New System.Drawing.Size(345, 155)
        Me.OneSelection_Change_Panel.TabIndex = 380
        Me.OneSelection_Change_Panel.Visible = False
        '
        'OneChangeTemp_TextBox
        '
        Me.OneChangeTemp_TextBox.Location = New System.Drawing.Point(97, 81)
        Me.OneChangeTemp_TextBox.Name = "OneChangeTemp_TextBox"
        Me.OneChangeTemp_TextBox.Size = New System.Drawing.Size(78, 20)
        Me.OneChangeTemp_TextBox.TabIndex = 373
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(181, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 372
        Me.Label5.Text = "[°C]"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 371
        Me.Label4.Text = "Inomhustemp"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 369
        Me.Label3.Text = "Fas"
        '
        'ChangeAMonth_Ok_Button
        '
        Me.ChangeAMonth_Ok_Button.Location = New System.Drawing.Point(24, 115)
        Me.ChangeAMonth_Ok_Button.Name = "ChangeAMonth_Ok_Button"
        Me.ChangeAMonth_Ok_Button.Size = New System.Drawing.Size(300, 27)
        Me.ChangeAMonth_Ok_Button.TabIndex = 368
        Me.ChangeAMonth_Ok_Button.Text = "Ändra fas och inomhustemperaturen för vald månad"
        Me.ChangeAMonth_Ok_Button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "-"
        '
        'OneChangeFas_ComboBox
        '
        Me.OneChangeFas_ComboBox.FormattingEnabled = True
        Me.OneChangeFas_ComboBox.Location = New System.Drawing.Point(97, 54)
        Me.OneChangeFas_ComboBox.Name = "OneChangeFas_ComboBox"
        Me.OneChangeFas_ComboBox.Size = New System.Drawing.Size(78, 21)
        Me.OneChangeFas_ComboBox.TabIndex = 1
        '
        'OneChangeFace_Label
        '
        Me.OneChangeFace_Label.AutoSize = True
        Me.OneChangeFace_Label.Location = New System.Drawing.Point(143, 23)
        Me.OneChangeFace_Label.Name = "OneChangeFace_Label"
        Me.OneChangeFace_Label.Size = New System.Drawing.Size(172, 13)
        Me.OneChangeFace_Label.TabIndex = 0
        Me.OneChangeFace_Label.Text = "Ändra denna månad till att gälla fas"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape_ChangeOneMonth})
        Me.ShapeContainer4.Size = New System.Drawing.Size(343, 153)
        Me.ShapeContainer4.TabIndex = 374
        Me.ShapeContainer4.TabStop = False
        '
        'RectangleShape_ChangeOneMonth
        '
        Me.RectangleShape_ChangeOneMonth.BackColor = System.Drawing.Color.Pink
        Me.RectangleShape_ChangeOneMonth.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape_ChangeOneMonth.Location = New System.Drawing.Point(20, 16)
        Me.RectangleShape_ChangeOneMonth.Name = "RectangleShape_ChangeOneMonth"
        Me.RectangleShape_ChangeOneMonth.Size = New System.Drawing.Size(65, 17)
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(154, 33)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 27)
        Me.OK_Button.TabIndex = 381
        Me.OK_Button.Text = "Ok"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(240, 33)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 27)
        Me.Cancel_Button.TabIndex = 382
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(746, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 385
        Me.Label23.Text = "%"
        '
        'TextBox_KritiskRH
        '
        Me.TextBox_KritiskRH.Location = New System.Drawing.Point(656, 25)
        Me.TextBox_KritiskRH.Name = "TextBox_KritiskRH"
        Me.TextBox_KritiskRH.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_KritiskRH.TabIndex = 384
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label22.Location = New System.Drawing.Point(456, 26)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(196, 17)
        Me.Label22.TabIndex = 383
        Me.Label22.Text = "Kritisk nivå på relativ fuktighet"
        '
        'Diagram_från_Label
        '
        Me.Diagram_från_Label.AutoSize = True
        Me.Diagram_från_Label.Location = New System.Drawing.Point(122, 9)
        Me.Diagram_från_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Diagram_från_Label.Name = "Diagram_från_Label"
        Me.Diagram_från_Label.Size = New System.Drawing.Size(102, 13)
        Me.Diagram_från_Label.TabIndex = 386
        Me.Diagram_från_Label.Text = "Diagramomfång från"
        Me.Diagram_från_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Diagram_från_Label.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(15, 33)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 16)
        Me.Label8.TabIndex = 388
        Me.Label8.Text = "Namn/Nr på första året"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label8.Visible = False
        '
        'Diagram_Från_Month_ComboBox
        '
        Me.Diagram_Från_Month_ComboBox.FormattingEnabled = True
        Me.Diagram_Från_Month_ComboBox.Location = New System.Drawing.Point(231, 6)
        Me.Diagram_Från_Month_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Diagram_Från_Month_ComboBox.Name = "Diagram_Från_Month_ComboBox"
        Me.Diagram_Från_Month_ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Diagram_Från_Month_ComboBox.TabIndex = 391
        '
        'Diagram_Från_Year_ComboBox
        '
        Me.Diagram_Från_Year_ComboBox.FormattingEnabled = True
        Me.Diagram_Från_Year_ComboBox.Location = New System.Drawing.Point(315, 6)
        Me.Diagram_Från_Year_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Diagram_Från_Year_ComboBox.Name = "Diagram_Från_Year_ComboBox"
        Me.Diagram_Från_Year_ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Diagram_Från_Year_ComboBox.TabIndex = 392
        '
        'Diagram_Till_Year_ComboBox
        '
        Me.Diagram_Till_Year_ComboBox.FormattingEnabled = True
        Me.Diagram_Till_Year_ComboBox.Location = New System.Drawing.Point(315, 26)
        Me.Diagram_Till_Year_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Diagram_Till_Year_ComboBox.Name = "Diagram_Till_Year_ComboBox"
        Me.Diagram_Till_Year_ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Diagram_Till_Year_ComboBox.TabIndex = 395
        '
        'Diagram_Till_Month_ComboBox
        '
        Me.Diagram_Till_Month_ComboBox.FormattingEnabled = True
        Me.Diagram_Till_Month_ComboBox.Location = New System.Drawing.Point(231, 26)
        Me.Diagram_Till_Month_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Diagram_Till_Month_ComboBox.Name = "Diagram_Till_Month_ComboBox"
        Me.Diagram_Till_Month_ComboBox.Size = New System.Drawing.Size(80, 21)
        Me.Diagram_Till_Month_ComboBox.TabIndex = 394
        '
        'Diagram_till_Label
        '
        Me.Diagram_till_Label.AutoSize = True
        Me.Diagram_till_Label.Location = New System.Drawing.Point(208, 29)
        Me.Diagram_till_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Diagram_till_Label.Name = "Diagram_till_Label"
        Me.Diagram_till_Label.Size = New System.Drawing.Size(16, 13)
        Me.Diagram_till_Label.TabIndex = 393
        Me.Diagram_till_Label.Text = "till"
        Me.Diagram_till_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Diagram_till_Label.Visible = False
        '
        'Diagram_Panel
        '
        Me.Diagram_Panel.Controls.Add(Me.Label7)
        Me.Diagram_Panel.Controls.Add(Me.Diagram_Auto_CheckBox)
        Me.Diagram_Panel.Controls.Add(Me.Diagram_Till_Year_ComboBox)
        Me.Diagram_Panel.Controls.Add(Me.Diagram_Till_Month_ComboBox)
        Me.Diagram_Panel.Controls.Add(Me.Diagram_från_Label)
        Me.Diagram_Panel.Controls.Add(Me.Diagram_till_Label)
        Me.Diagram_Panel.Controls.Add(Me.Diagram_Från_Year_ComboBox)
        Me.Diagram_Panel.Controls.Add(Me.Diagram_Från_Month_ComboBox)
        Me.Diagram_Panel.Location = New System.Drawing.Point(12, 564)
        Me.Diagram_Panel.Name = "Diagram_Panel"
        Me.Diagram_Panel.Size = New System.Drawing.Size(412, 50)
        Me.Diagram_Panel.TabIndex = 396
        Me.Diagram_Panel.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(40, 29)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 397
        Me.Label7.Text = "NOT IMPLEMENTED"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label7.Visible = False
        '
        'Diagram_Auto_CheckBox
        '
        Me.Diagram_Auto_CheckBox.AutoSize = True
        Me.Diagram_Auto_CheckBox.Location = New System.Drawing.Point(10, 6)
        Me.Diagram_Auto_CheckBox.Name = "Diagram_Auto_CheckBox"
        Me.Diagram_Auto_CheckBox.Size = New System.Drawing.Size(48, 17)
        Me.Diagram_Auto_CheckBox.TabIndex = 396
        Me.Diagram_Auto_CheckBox.Text = "Auto"
        Me.Diagram_Auto_CheckBox.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(847, 624)
        Me.ShapeContainer1.TabIndex = 397
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BackColor = System.Drawing.Color.LightBlue
        Me.RectangleShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape3.Location = New System.Drawing.Point(431, 233)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(25, 81)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackColor = System.Drawing.Color.LightGreen
        Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape2.Location = New System.Drawing.Point(431, 148)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(25, 81)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.Pink
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.Location = New System.Drawing.Point(430, 52)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(25, 81)
        '
        'FEL_LABEL
        '
        Me.FEL_LABEL.BackColor = System.Drawing.Color.White
        Me.FEL_LABEL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FEL_LABEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FEL_LABEL.ForeColor = System.Drawing.Color.DarkRed
        Me.FEL_LABEL.Location = New System.Drawing.Point(12, 64)
        Me.FEL_LABEL.Name = "FEL_LABEL"
        Me.FEL_LABEL.Size = New System.Drawing.Size(412, 23)
        Me.FEL_LABEL.TabIndex = 398
        Me.FEL_LABEL.Text = "Faser måste gå i storleksordning!"
        Me.FEL_LABEL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelSelection_Panel
        '
        Me.CancelSelection_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CancelSelection_Panel.Controls.Add(Me.CancelSelection_Button)
        Me.CancelSelection_Panel.Location = New System.Drawing.Point(2, 3)
        Me.CancelSelection_Panel.Name = "CancelSelection_Panel"
        Me.CancelSelection_Panel.Size = New System.Drawing.Size(344, 73)
        Me.CancelSelection_Panel.TabIndex = 400
        Me.CancelSelection_Panel.Visible = False
        '
        'CancelSelection_Button
        '
        Me.CancelSelection_Button.Location = New System.Drawing.Point(22, 23)
        Me.CancelSelection_Button.Name = "CancelSelection_Button"
        Me.CancelSelection_Button.Size = New System.Drawing.Size(300, 27)
        Me.CancelSelection_Button.TabIndex = 400
        Me.CancelSelection_Button.Text = "Avbryt val"
        Me.CancelSelection_Button.UseVisualStyleBackColor = True
        '
        'OK_Panel
        '
        Me.OK_Panel.Controls.Add(Me.CancelSelection_Panel)
        Me.OK_Panel.Controls.Add(Me.Cancel_Button)
        Me.OK_Panel.Controls.Add(Me.OK_Button)
        Me.OK_Panel.Controls.Add(Me.Label8)
        Me.OK_Panel.Location = New System.Drawing.Point(471, 534)
        Me.OK_Panel.Name = "OK_Panel"
        Me.OK_Panel.Size = New System.Drawing.Size(346, 80)
        Me.OK_Panel.TabIndex = 401
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(896, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(19, 35)
        Me.Button1.TabIndex = 402
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 88)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 403
        Me.Label1.Text = "Månad"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(148, 88)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 404
        Me.Label9.Text = "Fas"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(240, 88)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 405
        Me.Label10.Text = "Inomhustemperatur"
        '
        'Schedule_Basic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(847, 624)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.OK_Panel)
        Me.Controls.Add(Me.FEL_LABEL)
        Me.Controls.Add(Me.Diagram_Panel)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox_KritiskRH)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.OneSelection_Change_Panel)
        Me.Controls.Add(Me.MultiSelection_TempChange_Panel)
        Me.Controls.Add(Me.MultiSelection_FaseChange_Panel)
        Me.Controls.Add(Me.ListBox)
        Me.Controls.Add(Me.UseSpecificYear_CheckBox)
        Me.Controls.Add(Me.NrOfYear_ComboBox)
        Me.Controls.Add(Me.SpecificYearStart_TextBox)
        Me.Controls.Add(Me.SpecificYearStart_Label)
        Me.Controls.Add(Me.NrOfYear_Label)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Schedule_Basic"
        Me.Text = "Tidplanering och torkklimat"
        Me.MultiSelection_FaseChange_Panel.ResumeLayout(False)
        Me.MultiSelection_FaseChange_Panel.PerformLayout()
        Me.MultiSelection_TempChange_Panel.ResumeLayout(False)
        Me.MultiSelection_TempChange_Panel.PerformLayout()
        Me.OneSelection_Change_Panel.ResumeLayout(False)
        Me.OneSelection_Change_Panel.PerformLayout()
        Me.Diagram_Panel.ResumeLayout(False)
        Me.Diagram_Panel.PerformLayout()
        Me.CancelSelection_Panel.ResumeLayout(False)
        Me.OK_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UseSpecificYear_CheckBox As CheckBox
    Friend WithEvents NrOfYear_ComboBox As ComboBox
    Friend WithEvents SpecificYearStart_TextBox As TextBox
    Friend WithEvents SpecificYearStart_Label As Label
    Friend WithEvents NrOfYear_Label As Label
    Friend WithEvents ListBox As ListBox
    Friend WithEvents MultiSelection_FaseChange_Panel As Panel
    Friend WithEvents ChangeFas_ComboBox As ComboBox
    Friend WithEvents ChangeFace_Label As Label
    Friend WithEvents Tidigareinnehåll_Fas_Label As Label
    Friend WithEvents ChangeFas_Ok_Button As Button
    Friend WithEvents MultiSelection_TempChange_Panel As Panel
    Friend WithEvents ChangeTemp_Ok_Button As Button
    Friend WithEvents Tidigareinnehåll_Temp_Label As Label
    Friend WithEvents ChangeTenp_Label As Label
    Friend WithEvents ChangeTemp_TextBox As TextBox
    Friend WithEvents OneSelection_Change_Panel As Panel
    Friend WithEvents ChangeAMonth_Ok_Button As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents OneChangeFas_ComboBox As ComboBox
    Friend WithEvents OneChangeFace_Label As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents OneChangeTemp_TextBox As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox_KritiskRH As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Diagram_från_Label As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Diagram_Från_Month_ComboBox As ComboBox
    Friend WithEvents Diagram_Från_Year_ComboBox As ComboBox
    Friend WithEvents Diagram_Till_Year_ComboBox As ComboBox
    Friend WithEvents Diagram_Till_Month_ComboBox As ComboBox
    Friend WithEvents Diagram_till_Label As Label
    Friend WithEvents Diagram_Panel As Panel
    Friend WithEvents Diagram_Auto_CheckBox As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer2 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape6 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer4 As PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape_ChangeOneMonth As PowerPacks.RectangleShape
    Friend WithEvents FEL_LABEL As Label
    Friend WithEvents CancelSelection_Panel As Panel
    Friend WithEvents CancelSelection_Button As Button
    Friend WithEvents OK_Panel As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Multi_Fas_Label As Label
    Friend WithEvents Multi_Temp_Label As Label
End Class
