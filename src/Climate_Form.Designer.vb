<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Climate_Form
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
        Me.Site_Label = New System.Windows.Forms.Label()
        Me.Source_Label = New System.Windows.Forms.Label()
        Me.Source_TextBox = New System.Windows.Forms.TextBox()
        Me.ClimateIntervall_Label = New System.Windows.Forms.Label()
        Me.ClimateIntervall_TextBox = New System.Windows.Forms.TextBox()
        Me.TempMark_Label = New System.Windows.Forms.Label()
        Me.TempMark_TextBox = New System.Windows.Forms.TextBox()
        Me.TempMarkUnit_Label = New System.Windows.Forms.Label()
        Me.Month_Label_1 = New System.Windows.Forms.Label()
        Me.Month_Label_2 = New System.Windows.Forms.Label()
        Me.Month_Label_3 = New System.Windows.Forms.Label()
        Me.Month_Label_4 = New System.Windows.Forms.Label()
        Me.Month_Label_5 = New System.Windows.Forms.Label()
        Me.Month_Label_6 = New System.Windows.Forms.Label()
        Me.Month_Label_7 = New System.Windows.Forms.Label()
        Me.Month_Label_8 = New System.Windows.Forms.Label()
        Me.Month_Label_9 = New System.Windows.Forms.Label()
        Me.Month_Label_10 = New System.Windows.Forms.Label()
        Me.Month_Label_11 = New System.Windows.Forms.Label()
        Me.Month_Label_12 = New System.Windows.Forms.Label()
        Me.Row_Label_1 = New System.Windows.Forms.Label()
        Me.Temp1_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Temp1_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_1 = New System.Windows.Forms.Label()
        Me.Row_Label_2 = New System.Windows.Forms.Label()
        Me.Temp2_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Temp2_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_2 = New System.Windows.Forms.Label()
        Me.Row_Label_3 = New System.Windows.Forms.Label()
        Me.Temp3_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Temp3_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_3 = New System.Windows.Forms.Label()
        Me.Row_Label_4 = New System.Windows.Forms.Label()
        Me.RelHum1_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.RelHum1_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_4 = New System.Windows.Forms.Label()
        Me.Row_Label_5 = New System.Windows.Forms.Label()
        Me.RelHum2_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.RelHum2_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_5 = New System.Windows.Forms.Label()
        Me.Row_Label_6 = New System.Windows.Forms.Label()
        Me.RelHum3_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.RelHum3_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_6 = New System.Windows.Forms.Label()
        Me.Row_Label_7 = New System.Windows.Forms.Label()
        Me.Medelvind_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Medelvind_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_7 = New System.Windows.Forms.Label()
        Me.Row_Label_8 = New System.Windows.Forms.Label()
        Me.Södersol_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Södersol_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Unit_Label_8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Site_Label
        '
        Me.Site_Label.AutoSize = True
        Me.Site_Label.Location = New System.Drawing.Point(12, 12)
        Me.Site_Label.Name = "Site_Label"
        Me.Site_Label.Size = New System.Drawing.Size(24, 13)
        Me.Site_Label.TabIndex = 0
        Me.Site_Label.Text = "Ort:"
        '
        'Source_Label
        '
        Me.Source_Label.AutoSize = True
        Me.Source_Label.Location = New System.Drawing.Point(12, 40)
        Me.Source_Label.Name = "Source_Label"
        Me.Source_Label.Size = New System.Drawing.Size(30, 13)
        Me.Source_Label.TabIndex = 1
        Me.Source_Label.Text = "Källa"
        '
        'Source_TextBox
        '
        Me.Source_TextBox.Location = New System.Drawing.Point(150, 37)
        Me.Source_TextBox.Name = "Source_TextBox"
        Me.Source_TextBox.Size = New System.Drawing.Size(200, 20)
        Me.Source_TextBox.TabIndex = 2
        '
        'ClimateIntervall_Label
        '
        Me.ClimateIntervall_Label.AutoSize = True
        Me.ClimateIntervall_Label.Location = New System.Drawing.Point(370, 40)
        Me.ClimateIntervall_Label.Name = "ClimateIntervall_Label"
        Me.ClimateIntervall_Label.Size = New System.Drawing.Size(54, 13)
        Me.ClimateIntervall_Label.TabIndex = 3
        Me.ClimateIntervall_Label.Text = "Intervall"
        '
        'ClimateIntervall_TextBox
        '
        Me.ClimateIntervall_TextBox.Location = New System.Drawing.Point(430, 37)
        Me.ClimateIntervall_TextBox.Name = "ClimateIntervall_TextBox"
        Me.ClimateIntervall_TextBox.Size = New System.Drawing.Size(80, 20)
        Me.ClimateIntervall_TextBox.TabIndex = 4
        '
        'TempMark_Label
        '
        Me.TempMark_Label.AutoSize = True
        Me.TempMark_Label.Location = New System.Drawing.Point(530, 40)
        Me.TempMark_Label.Name = "TempMark_Label"
        Me.TempMark_Label.Size = New System.Drawing.Size(84, 13)
        Me.TempMark_Label.TabIndex = 5
        Me.TempMark_Label.Text = "Marktemperatur"
        '
        'TempMark_TextBox
        '
        Me.TempMark_TextBox.Location = New System.Drawing.Point(620, 37)
        Me.TempMark_TextBox.Name = "TempMark_TextBox"
        Me.TempMark_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.TempMark_TextBox.TabIndex = 6
        '
        'TempMarkUnit_Label
        '
        Me.TempMarkUnit_Label.AutoSize = True
        Me.TempMarkUnit_Label.Location = New System.Drawing.Point(686, 40)
        Me.TempMarkUnit_Label.Name = "TempMarkUnit_Label"
        Me.TempMarkUnit_Label.Size = New System.Drawing.Size(15, 13)
        Me.TempMarkUnit_Label.TabIndex = 7
        Me.TempMarkUnit_Label.Text = "°C"
        '
        'Month_Label_1
        '
        Me.Month_Label_1.AutoSize = True
        Me.Month_Label_1.Location = New System.Drawing.Point(150, 75)
        Me.Month_Label_1.Name = "Month_Label_1"
        Me.Month_Label_1.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_1.TabIndex = 8
        Me.Month_Label_1.Text = "Jan"
        '
        'Month_Label_2
        '
        Me.Month_Label_2.AutoSize = True
        Me.Month_Label_2.Location = New System.Drawing.Point(202, 75)
        Me.Month_Label_2.Name = "Month_Label_2"
        Me.Month_Label_2.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_2.TabIndex = 9
        Me.Month_Label_2.Text = "Feb"
        '
        'Month_Label_3
        '
        Me.Month_Label_3.AutoSize = True
        Me.Month_Label_3.Location = New System.Drawing.Point(254, 75)
        Me.Month_Label_3.Name = "Month_Label_3"
        Me.Month_Label_3.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_3.TabIndex = 10
        Me.Month_Label_3.Text = "Mar"
        '
        'Month_Label_4
        '
        Me.Month_Label_4.AutoSize = True
        Me.Month_Label_4.Location = New System.Drawing.Point(306, 75)
        Me.Month_Label_4.Name = "Month_Label_4"
        Me.Month_Label_4.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_4.TabIndex = 11
        Me.Month_Label_4.Text = "Apr"
        '
        'Month_Label_5
        '
        Me.Month_Label_5.AutoSize = True
        Me.Month_Label_5.Location = New System.Drawing.Point(358, 75)
        Me.Month_Label_5.Name = "Month_Label_5"
        Me.Month_Label_5.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_5.TabIndex = 12
        Me.Month_Label_5.Text = "Maj"
        '
        'Month_Label_6
        '
        Me.Month_Label_6.AutoSize = True
        Me.Month_Label_6.Location = New System.Drawing.Point(410, 75)
        Me.Month_Label_6.Name = "Month_Label_6"
        Me.Month_Label_6.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_6.TabIndex = 13
        Me.Month_Label_6.Text = "Jun"
        '
        'Month_Label_7
        '
        Me.Month_Label_7.AutoSize = True
        Me.Month_Label_7.Location = New System.Drawing.Point(462, 75)
        Me.Month_Label_7.Name = "Month_Label_7"
        Me.Month_Label_7.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_7.TabIndex = 14
        Me.Month_Label_7.Text = "Jul"
        '
        'Month_Label_8
        '
        Me.Month_Label_8.AutoSize = True
        Me.Month_Label_8.Location = New System.Drawing.Point(514, 75)
        Me.Month_Label_8.Name = "Month_Label_8"
        Me.Month_Label_8.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_8.TabIndex = 15
        Me.Month_Label_8.Text = "Aug"
        '
        'Month_Label_9
        '
        Me.Month_Label_9.AutoSize = True
        Me.Month_Label_9.Location = New System.Drawing.Point(566, 75)
        Me.Month_Label_9.Name = "Month_Label_9"
        Me.Month_Label_9.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_9.TabIndex = 16
        Me.Month_Label_9.Text = "Sep"
        '
        'Month_Label_10
        '
        Me.Month_Label_10.AutoSize = True
        Me.Month_Label_10.Location = New System.Drawing.Point(618, 75)
        Me.Month_Label_10.Name = "Month_Label_10"
        Me.Month_Label_10.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_10.TabIndex = 17
        Me.Month_Label_10.Text = "Okt"
        '
        'Month_Label_11
        '
        Me.Month_Label_11.AutoSize = True
        Me.Month_Label_11.Location = New System.Drawing.Point(670, 75)
        Me.Month_Label_11.Name = "Month_Label_11"
        Me.Month_Label_11.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_11.TabIndex = 18
        Me.Month_Label_11.Text = "Nov"
        '
        'Month_Label_12
        '
        Me.Month_Label_12.AutoSize = True
        Me.Month_Label_12.Location = New System.Drawing.Point(722, 75)
        Me.Month_Label_12.Name = "Month_Label_12"
        Me.Month_Label_12.Size = New System.Drawing.Size(18, 13)
        Me.Month_Label_12.TabIndex = 19
        Me.Month_Label_12.Text = "Dec"
        '
        'Row_Label_1
        '
        Me.Row_Label_1.AutoSize = True
        Me.Row_Label_1.Location = New System.Drawing.Point(12, 98)
        Me.Row_Label_1.Name = "Row_Label_1"
        Me.Row_Label_1.Size = New System.Drawing.Size(120, 13)
        Me.Row_Label_1.TabIndex = 20
        Me.Row_Label_1.Text = "Temperatur, kallt år"
        '
        'Temp1_TextBox_1
        '
        Me.Temp1_TextBox_1.Location = New System.Drawing.Point(150, 95)
        Me.Temp1_TextBox_1.Name = "Temp1_TextBox_1"
        Me.Temp1_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_1.TabIndex = 21
        '
        'Temp1_TextBox_2
        '
        Me.Temp1_TextBox_2.Location = New System.Drawing.Point(202, 95)
        Me.Temp1_TextBox_2.Name = "Temp1_TextBox_2"
        Me.Temp1_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_2.TabIndex = 22
        '
        'Temp1_TextBox_3
        '
        Me.Temp1_TextBox_3.Location = New System.Drawing.Point(254, 95)
        Me.Temp1_TextBox_3.Name = "Temp1_TextBox_3"
        Me.Temp1_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_3.TabIndex = 23
        '
        'Temp1_TextBox_4
        '
        Me.Temp1_TextBox_4.Location = New System.Drawing.Point(306, 95)
        Me.Temp1_TextBox_4.Name = "Temp1_TextBox_4"
        Me.Temp1_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_4.TabIndex = 24
        '
        'Temp1_TextBox_5
        '
        Me.Temp1_TextBox_5.Location = New System.Drawing.Point(358, 95)
        Me.Temp1_TextBox_5.Name = "Temp1_TextBox_5"
        Me.Temp1_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_5.TabIndex = 25
        '
        'Temp1_TextBox_6
        '
        Me.Temp1_TextBox_6.Location = New System.Drawing.Point(410, 95)
        Me.Temp1_TextBox_6.Name = "Temp1_TextBox_6"
        Me.Temp1_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_6.TabIndex = 26
        '
        'Temp1_TextBox_7
        '
        Me.Temp1_TextBox_7.Location = New System.Drawing.Point(462, 95)
        Me.Temp1_TextBox_7.Name = "Temp1_TextBox_7"
        Me.Temp1_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_7.TabIndex = 27
        '
        'Temp1_TextBox_8
        '
        Me.Temp1_TextBox_8.Location = New System.Drawing.Point(514, 95)
        Me.Temp1_TextBox_8.Name = "Temp1_TextBox_8"
        Me.Temp1_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_8.TabIndex = 28
        '
        'Temp1_TextBox_9
        '
        Me.Temp1_TextBox_9.Location = New System.Drawing.Point(566, 95)
        Me.Temp1_TextBox_9.Name = "Temp1_TextBox_9"
        Me.Temp1_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_9.TabIndex = 29
        '
        'Temp1_TextBox_10
        '
        Me.Temp1_TextBox_10.Location = New System.Drawing.Point(618, 95)
        Me.Temp1_TextBox_10.Name = "Temp1_TextBox_10"
        Me.Temp1_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_10.TabIndex = 30
        '
        'Temp1_TextBox_11
        '
        Me.Temp1_TextBox_11.Location = New System.Drawing.Point(670, 95)
        Me.Temp1_TextBox_11.Name = "Temp1_TextBox_11"
        Me.Temp1_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_11.TabIndex = 31
        '
        'Temp1_TextBox_12
        '
        Me.Temp1_TextBox_12.Location = New System.Drawing.Point(722, 95)
        Me.Temp1_TextBox_12.Name = "Temp1_TextBox_12"
        Me.Temp1_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.Temp1_TextBox_12.TabIndex = 32
        '
        'Unit_Label_1
        '
        Me.Unit_Label_1.AutoSize = True
        Me.Unit_Label_1.Location = New System.Drawing.Point(778, 98)
        Me.Unit_Label_1.Name = "Unit_Label_1"
        Me.Unit_Label_1.Size = New System.Drawing.Size(15, 13)
        Me.Unit_Label_1.TabIndex = 33
        Me.Unit_Label_1.Text = "°C"
        '
        'Row_Label_2
        '
        Me.Row_Label_2.AutoSize = True
        Me.Row_Label_2.Location = New System.Drawing.Point(12, 124)
        Me.Row_Label_2.Name = "Row_Label_2"
        Me.Row_Label_2.Size = New System.Drawing.Size(132, 13)
        Me.Row_Label_2.TabIndex = 34
        Me.Row_Label_2.Text = "Temperatur, normalt år"
        '
        'Temp2_TextBox_1
        '
        Me.Temp2_TextBox_1.Location = New System.Drawing.Point(150, 121)
        Me.Temp2_TextBox_1.Name = "Temp2_TextBox_1"
        Me.Temp2_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_1.TabIndex = 35
        '
        'Temp2_TextBox_2
        '
        Me.Temp2_TextBox_2.Location = New System.Drawing.Point(202, 121)
        Me.Temp2_TextBox_2.Name = "Temp2_TextBox_2"
        Me.Temp2_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_2.TabIndex = 36
        '
        'Temp2_TextBox_3
        '
        Me.Temp2_TextBox_3.Location = New System.Drawing.Point(254, 121)
        Me.Temp2_TextBox_3.Name = "Temp2_TextBox_3"
        Me.Temp2_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_3.TabIndex = 37
        '
        'Temp2_TextBox_4
        '
        Me.Temp2_TextBox_4.Location = New System.Drawing.Point(306, 121)
        Me.Temp2_TextBox_4.Name = "Temp2_TextBox_4"
        Me.Temp2_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_4.TabIndex = 38
        '
        'Temp2_TextBox_5
        '
        Me.Temp2_TextBox_5.Location = New System.Drawing.Point(358, 121)
        Me.Temp2_TextBox_5.Name = "Temp2_TextBox_5"
        Me.Temp2_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_5.TabIndex = 39
        '
        'Temp2_TextBox_6
        '
        Me.Temp2_TextBox_6.Location = New System.Drawing.Point(410, 121)
        Me.Temp2_TextBox_6.Name = "Temp2_TextBox_6"
        Me.Temp2_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_6.TabIndex = 40
        '
        'Temp2_TextBox_7
        '
        Me.Temp2_TextBox_7.Location = New System.Drawing.Point(462, 121)
        Me.Temp2_TextBox_7.Name = "Temp2_TextBox_7"
        Me.Temp2_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_7.TabIndex = 41
        '
        'Temp2_TextBox_8
        '
        Me.Temp2_TextBox_8.Location = New System.Drawing.Point(514, 121)
        Me.Temp2_TextBox_8.Name = "Temp2_TextBox_8"
        Me.Temp2_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_8.TabIndex = 42
        '
        'Temp2_TextBox_9
        '
        Me.Temp2_TextBox_9.Location = New System.Drawing.Point(566, 121)
        Me.Temp2_TextBox_9.Name = "Temp2_TextBox_9"
        Me.Temp2_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_9.TabIndex = 43
        '
        'Temp2_TextBox_10
        '
        Me.Temp2_TextBox_10.Location = New System.Drawing.Point(618, 121)
        Me.Temp2_TextBox_10.Name = "Temp2_TextBox_10"
        Me.Temp2_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_10.TabIndex = 44
        '
        'Temp2_TextBox_11
        '
        Me.Temp2_TextBox_11.Location = New System.Drawing.Point(670, 121)
        Me.Temp2_TextBox_11.Name = "Temp2_TextBox_11"
        Me.Temp2_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_11.TabIndex = 45
        '
        'Temp2_TextBox_12
        '
        Me.Temp2_TextBox_12.Location = New System.Drawing.Point(722, 121)
        Me.Temp2_TextBox_12.Name = "Temp2_TextBox_12"
        Me.Temp2_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.Temp2_TextBox_12.TabIndex = 46
        '
        'Unit_Label_2
        '
        Me.Unit_Label_2.AutoSize = True
        Me.Unit_Label_2.Location = New System.Drawing.Point(778, 124)
        Me.Unit_Label_2.Name = "Unit_Label_2"
        Me.Unit_Label_2.Size = New System.Drawing.Size(15, 13)
        Me.Unit_Label_2.TabIndex = 47
        Me.Unit_Label_2.Text = "°C"
        '
        'Row_Label_3
        '
        Me.Row_Label_3.AutoSize = True
        Me.Row_Label_3.Location = New System.Drawing.Point(12, 150)
        Me.Row_Label_3.Name = "Row_Label_3"
        Me.Row_Label_3.Size = New System.Drawing.Size(120, 13)
        Me.Row_Label_3.TabIndex = 48
        Me.Row_Label_3.Text = "Temperatur, varmt år"
        '
        'Temp3_TextBox_1
        '
        Me.Temp3_TextBox_1.Location = New System.Drawing.Point(150, 147)
        Me.Temp3_TextBox_1.Name = "Temp3_TextBox_1"
        Me.Temp3_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_1.TabIndex = 49
        '
        'Temp3_TextBox_2
        '
        Me.Temp3_TextBox_2.Location = New System.Drawing.Point(202, 147)
        Me.Temp3_TextBox_2.Name = "Temp3_TextBox_2"
        Me.Temp3_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_2.TabIndex = 50
        '
        'Temp3_TextBox_3
        '
        Me.Temp3_TextBox_3.Location = New System.Drawing.Point(254, 147)
        Me.Temp3_TextBox_3.Name = "Temp3_TextBox_3"
        Me.Temp3_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_3.TabIndex = 51
        '
        'Temp3_TextBox_4
        '
        Me.Temp3_TextBox_4.Location = New System.Drawing.Point(306, 147)
        Me.Temp3_TextBox_4.Name = "Temp3_TextBox_4"
        Me.Temp3_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_4.TabIndex = 52
        '
        'Temp3_TextBox_5
        '
        Me.Temp3_TextBox_5.Location = New System.Drawing.Point(358, 147)
        Me.Temp3_TextBox_5.Name = "Temp3_TextBox_5"
        Me.Temp3_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_5.TabIndex = 53
        '
        'Temp3_TextBox_6
        '
        Me.Temp3_TextBox_6.Location = New System.Drawing.Point(410, 147)
        Me.Temp3_TextBox_6.Name = "Temp3_TextBox_6"
        Me.Temp3_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_6.TabIndex = 54
        '
        'Temp3_TextBox_7
        '
        Me.Temp3_TextBox_7.Location = New System.Drawing.Point(462, 147)
        Me.Temp3_TextBox_7.Name = "Temp3_TextBox_7"
        Me.Temp3_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_7.TabIndex = 55
        '
        'Temp3_TextBox_8
        '
        Me.Temp3_TextBox_8.Location = New System.Drawing.Point(514, 147)
        Me.Temp3_TextBox_8.Name = "Temp3_TextBox_8"
        Me.Temp3_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_8.TabIndex = 56
        '
        'Temp3_TextBox_9
        '
        Me.Temp3_TextBox_9.Location = New System.Drawing.Point(566, 147)
        Me.Temp3_TextBox_9.Name = "Temp3_TextBox_9"
        Me.Temp3_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_9.TabIndex = 57
        '
        'Temp3_TextBox_10
        '
        Me.Temp3_TextBox_10.Location = New System.Drawing.Point(618, 147)
        Me.Temp3_TextBox_10.Name = "Temp3_TextBox_10"
        Me.Temp3_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_10.TabIndex = 58
        '
        'Temp3_TextBox_11
        '
        Me.Temp3_TextBox_11.Location = New System.Drawing.Point(670, 147)
        Me.Temp3_TextBox_11.Name = "Temp3_TextBox_11"
        Me.Temp3_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_11.TabIndex = 59
        '
        'Temp3_TextBox_12
        '
        Me.Temp3_TextBox_12.Location = New System.Drawing.Point(722, 147)
        Me.Temp3_TextBox_12.Name = "Temp3_TextBox_12"
        Me.Temp3_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.Temp3_TextBox_12.TabIndex = 60
        '
        'Unit_Label_3
        '
        Me.Unit_Label_3.AutoSize = True
        Me.Unit_Label_3.Location = New System.Drawing.Point(778, 150)
        Me.Unit_Label_3.Name = "Unit_Label_3"
        Me.Unit_Label_3.Size = New System.Drawing.Size(15, 13)
        Me.Unit_Label_3.TabIndex = 61
        Me.Unit_Label_3.Text = "°C"
        '
        'Row_Label_4
        '
        Me.Row_Label_4.AutoSize = True
        Me.Row_Label_4.Location = New System.Drawing.Point(12, 176)
        Me.Row_Label_4.Name = "Row_Label_4"
        Me.Row_Label_4.Size = New System.Drawing.Size(102, 13)
        Me.Row_Label_4.TabIndex = 62
        Me.Row_Label_4.Text = "Ånghalt, kallt år"
        '
        'RelHum1_TextBox_1
        '
        Me.RelHum1_TextBox_1.Location = New System.Drawing.Point(150, 173)
        Me.RelHum1_TextBox_1.Name = "RelHum1_TextBox_1"
        Me.RelHum1_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_1.TabIndex = 63
        '
        'RelHum1_TextBox_2
        '
        Me.RelHum1_TextBox_2.Location = New System.Drawing.Point(202, 173)
        Me.RelHum1_TextBox_2.Name = "RelHum1_TextBox_2"
        Me.RelHum1_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_2.TabIndex = 64
        '
        'RelHum1_TextBox_3
        '
        Me.RelHum1_TextBox_3.Location = New System.Drawing.Point(254, 173)
        Me.RelHum1_TextBox_3.Name = "RelHum1_TextBox_3"
        Me.RelHum1_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_3.TabIndex = 65
        '
        'RelHum1_TextBox_4
        '
        Me.RelHum1_TextBox_4.Location = New System.Drawing.Point(306, 173)
        Me.RelHum1_TextBox_4.Name = "RelHum1_TextBox_4"
        Me.RelHum1_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_4.TabIndex = 66
        '
        'RelHum1_TextBox_5
        '
        Me.RelHum1_TextBox_5.Location = New System.Drawing.Point(358, 173)
        Me.RelHum1_TextBox_5.Name = "RelHum1_TextBox_5"
        Me.RelHum1_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_5.TabIndex = 67
        '
        'RelHum1_TextBox_6
        '
        Me.RelHum1_TextBox_6.Location = New System.Drawing.Point(410, 173)
        Me.RelHum1_TextBox_6.Name = "RelHum1_TextBox_6"
        Me.RelHum1_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_6.TabIndex = 68
        '
        'RelHum1_TextBox_7
        '
        Me.RelHum1_TextBox_7.Location = New System.Drawing.Point(462, 173)
        Me.RelHum1_TextBox_7.Name = "RelHum1_TextBox_7"
        Me.RelHum1_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_7.TabIndex = 69
        '
        'RelHum1_TextBox_8
        '
        Me.RelHum1_TextBox_8.Location = New System.Drawing.Point(514, 173)
        Me.RelHum1_TextBox_8.Name = "RelHum1_TextBox_8"
        Me.RelHum1_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_8.TabIndex = 70
        '
        'RelHum1_TextBox_9
        '
        Me.RelHum1_TextBox_9.Location = New System.Drawing.Point(566, 173)
        Me.RelHum1_TextBox_9.Name = "RelHum1_TextBox_9"
        Me.RelHum1_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_9.TabIndex = 71
        '
        'RelHum1_TextBox_10
        '
        Me.RelHum1_TextBox_10.Location = New System.Drawing.Point(618, 173)
        Me.RelHum1_TextBox_10.Name = "RelHum1_TextBox_10"
        Me.RelHum1_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_10.TabIndex = 72
        '
        'RelHum1_TextBox_11
        '
        Me.RelHum1_TextBox_11.Location = New System.Drawing.Point(670, 173)
        Me.RelHum1_TextBox_11.Name = "RelHum1_TextBox_11"
        Me.RelHum1_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_11.TabIndex = 73
        '
        'RelHum1_TextBox_12
        '
        Me.RelHum1_TextBox_12.Location = New System.Drawing.Point(722, 173)
        Me.RelHum1_TextBox_12.Name = "RelHum1_TextBox_12"
        Me.RelHum1_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.RelHum1_TextBox_12.TabIndex = 74
        '
        'Unit_Label_4
        '
        Me.Unit_Label_4.AutoSize = True
        Me.Unit_Label_4.Location = New System.Drawing.Point(778, 176)
        Me.Unit_Label_4.Name = "Unit_Label_4"
        Me.Unit_Label_4.Size = New System.Drawing.Size(24, 13)
        Me.Unit_Label_4.TabIndex = 75
        Me.Unit_Label_4.Text = "g/m³"
        '
        'Row_Label_5
        '
        Me.Row_Label_5.AutoSize = True
        Me.Row_Label_5.Location = New System.Drawing.Point(12, 202)
        Me.Row_Label_5.Name = "Row_Label_5"
        Me.Row_Label_5.Size = New System.Drawing.Size(114, 13)
        Me.Row_Label_5.TabIndex = 76
        Me.Row_Label_5.Text = "Ånghalt, normalt år"
        '
        'RelHum2_TextBox_1
        '
        Me.RelHum2_TextBox_1.Location = New System.Drawing.Point(150, 199)
        Me.RelHum2_TextBox_1.Name = "RelHum2_TextBox_1"
        Me.RelHum2_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_1.TabIndex = 77
        '
        'RelHum2_TextBox_2
        '
        Me.RelHum2_TextBox_2.Location = New System.Drawing.Point(202, 199)
        Me.RelHum2_TextBox_2.Name = "RelHum2_TextBox_2"
        Me.RelHum2_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_2.TabIndex = 78
        '
        'RelHum2_TextBox_3
        '
        Me.RelHum2_TextBox_3.Location = New System.Drawing.Point(254, 199)
        Me.RelHum2_TextBox_3.Name = "RelHum2_TextBox_3"
        Me.RelHum2_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_3.TabIndex = 79
        '
        'RelHum2_TextBox_4
        '
        Me.RelHum2_TextBox_4.Location = New System.Drawing.Point(306, 199)
        Me.RelHum2_TextBox_4.Name = "RelHum2_TextBox_4"
        Me.RelHum2_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_4.TabIndex = 80
        '
        'RelHum2_TextBox_5
        '
        Me.RelHum2_TextBox_5.Location = New System.Drawing.Point(358, 199)
        Me.RelHum2_TextBox_5.Name = "RelHum2_TextBox_5"
        Me.RelHum2_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_5.TabIndex = 81
        '
        'RelHum2_TextBox_6
        '
        Me.RelHum2_TextBox_6.Location = New System.Drawing.Point(410, 199)
        Me.RelHum2_TextBox_6.Name = "RelHum2_TextBox_6"
        Me.RelHum2_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_6.TabIndex = 82
        '
        'RelHum2_TextBox_7
        '
        Me.RelHum2_TextBox_7.Location = New System.Drawing.Point(462, 199)
        Me.RelHum2_TextBox_7.Name = "RelHum2_TextBox_7"
        Me.RelHum2_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_7.TabIndex = 83
        '
        'RelHum2_TextBox_8
        '
        Me.RelHum2_TextBox_8.Location = New System.Drawing.Point(514, 199)
        Me.RelHum2_TextBox_8.Name = "RelHum2_TextBox_8"
        Me.RelHum2_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_8.TabIndex = 84
        '
        'RelHum2_TextBox_9
        '
        Me.RelHum2_TextBox_9.Location = New System.Drawing.Point(566, 199)
        Me.RelHum2_TextBox_9.Name = "RelHum2_TextBox_9"
        Me.RelHum2_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_9.TabIndex = 85
        '
        'RelHum2_TextBox_10
        '
        Me.RelHum2_TextBox_10.Location = New System.Drawing.Point(618, 199)
        Me.RelHum2_TextBox_10.Name = "RelHum2_TextBox_10"
        Me.RelHum2_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_10.TabIndex = 86
        '
        'RelHum2_TextBox_11
        '
        Me.RelHum2_TextBox_11.Location = New System.Drawing.Point(670, 199)
        Me.RelHum2_TextBox_11.Name = "RelHum2_TextBox_11"
        Me.RelHum2_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_11.TabIndex = 87
        '
        'RelHum2_TextBox_12
        '
        Me.RelHum2_TextBox_12.Location = New System.Drawing.Point(722, 199)
        Me.RelHum2_TextBox_12.Name = "RelHum2_TextBox_12"
        Me.RelHum2_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.RelHum2_TextBox_12.TabIndex = 88
        '
        'Unit_Label_5
        '
        Me.Unit_Label_5.AutoSize = True
        Me.Unit_Label_5.Location = New System.Drawing.Point(778, 202)
        Me.Unit_Label_5.Name = "Unit_Label_5"
        Me.Unit_Label_5.Size = New System.Drawing.Size(24, 13)
        Me.Unit_Label_5.TabIndex = 89
        Me.Unit_Label_5.Text = "g/m³"
        '
        'Row_Label_6
        '
        Me.Row_Label_6.AutoSize = True
        Me.Row_Label_6.Location = New System.Drawing.Point(12, 228)
        Me.Row_Label_6.Name = "Row_Label_6"
        Me.Row_Label_6.Size = New System.Drawing.Size(102, 13)
        Me.Row_Label_6.TabIndex = 90
        Me.Row_Label_6.Text = "Ånghalt, varmt år"
        '
        'RelHum3_TextBox_1
        '
        Me.RelHum3_TextBox_1.Location = New System.Drawing.Point(150, 225)
        Me.RelHum3_TextBox_1.Name = "RelHum3_TextBox_1"
        Me.RelHum3_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_1.TabIndex = 91
        '
        'RelHum3_TextBox_2
        '
        Me.RelHum3_TextBox_2.Location = New System.Drawing.Point(202, 225)
        Me.RelHum3_TextBox_2.Name = "RelHum3_TextBox_2"
        Me.RelHum3_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_2.TabIndex = 92
        '
        'RelHum3_TextBox_3
        '
        Me.RelHum3_TextBox_3.Location = New System.Drawing.Point(254, 225)
        Me.RelHum3_TextBox_3.Name = "RelHum3_TextBox_3"
        Me.RelHum3_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_3.TabIndex = 93
        '
        'RelHum3_TextBox_4
        '
        Me.RelHum3_TextBox_4.Location = New System.Drawing.Point(306, 225)
        Me.RelHum3_TextBox_4.Name = "RelHum3_TextBox_4"
        Me.RelHum3_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_4.TabIndex = 94
        '
        'RelHum3_TextBox_5
        '
        Me.RelHum3_TextBox_5.Location = New System.Drawing.Point(358, 225)
        Me.RelHum3_TextBox_5.Name = "RelHum3_TextBox_5"
        Me.RelHum3_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_5.TabIndex = 95
        '
        'RelHum3_TextBox_6
        '
        Me.RelHum3_TextBox_6.Location = New System.Drawing.Point(410, 225)
        Me.RelHum3_TextBox_6.Name = "RelHum3_TextBox_6"
        Me.RelHum3_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_6.TabIndex = 96
        '
        'RelHum3_TextBox_7
        '
        Me.RelHum3_TextBox_7.Location = New System.Drawing.Point(462, 225)
        Me.RelHum3_TextBox_7.Name = "RelHum3_TextBox_7"
        Me.RelHum3_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_7.TabIndex = 97
        '
        'RelHum3_TextBox_8
        '
        Me.RelHum3_TextBox_8.Location = New System.Drawing.Point(514, 225)
        Me.RelHum3_TextBox_8.Name = "RelHum3_TextBox_8"
        Me.RelHum3_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_8.TabIndex = 98
        '
        'RelHum3_TextBox_9
        '
        Me.RelHum3_TextBox_9.Location = New System.Drawing.Point(566, 225)
        Me.RelHum3_TextBox_9.Name = "RelHum3_TextBox_9"
        Me.RelHum3_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_9.TabIndex = 99
        '
        'RelHum3_TextBox_10
        '
        Me.RelHum3_TextBox_10.Location = New System.Drawing.Point(618, 225)
        Me.RelHum3_TextBox_10.Name = "RelHum3_TextBox_10"
        Me.RelHum3_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_10.TabIndex = 100
        '
        'RelHum3_TextBox_11
        '
        Me.RelHum3_TextBox_11.Location = New System.Drawing.Point(670, 225)
        Me.RelHum3_TextBox_11.Name = "RelHum3_TextBox_11"
        Me.RelHum3_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_11.TabIndex = 101
        '
        'RelHum3_TextBox_12
        '
        Me.RelHum3_TextBox_12.Location = New System.Drawing.Point(722, 225)
        Me.RelHum3_TextBox_12.Name = "RelHum3_TextBox_12"
        Me.RelHum3_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.RelHum3_TextBox_12.TabIndex = 102
        '
        'Unit_Label_6
        '
        Me.Unit_Label_6.AutoSize = True
        Me.Unit_Label_6.Location = New System.Drawing.Point(778, 228)
        Me.Unit_Label_6.Name = "Unit_Label_6"
        Me.Unit_Label_6.Size = New System.Drawing.Size(24, 13)
        Me.Unit_Label_6.TabIndex = 103
        Me.Unit_Label_6.Text = "g/m³"
        '
        'Row_Label_7
        '
        Me.Row_Label_7.AutoSize = True
        Me.Row_Label_7.Location = New System.Drawing.Point(12, 254)
        Me.Row_Label_7.Name = "Row_Label_7"
        Me.Row_Label_7.Size = New System.Drawing.Size(54, 13)
        Me.Row_Label_7.TabIndex = 104
        Me.Row_Label_7.Text = "Medelvind"
        '
        'Medelvind_TextBox_1
        '
        Me.Medelvind_TextBox_1.Location = New System.Drawing.Point(150, 251)
        Me.Medelvind_TextBox_1.Name = "Medelvind_TextBox_1"
        Me.Medelvind_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_1.TabIndex = 105
        '
        'Medelvind_TextBox_2
        '
        Me.Medelvind_TextBox_2.Location = New System.Drawing.Point(202, 251)
        Me.Medelvind_TextBox_2.Name = "Medelvind_TextBox_2"
        Me.Medelvind_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_2.TabIndex = 106
        '
        'Medelvind_TextBox_3
        '
        Me.Medelvind_TextBox_3.Location = New System.Drawing.Point(254, 251)
        Me.Medelvind_TextBox_3.Name = "Medelvind_TextBox_3"
        Me.Medelvind_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_3.TabIndex = 107
        '
        'Medelvind_TextBox_4
        '
        Me.Medelvind_TextBox_4.Location = New System.Drawing.Point(306, 251)
        Me.Medelvind_TextBox_4.Name = "Medelvind_TextBox_4"
        Me.Medelvind_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_4.TabIndex = 108
        '
        'Medelvind_TextBox_5
        '
        Me.Medelvind_TextBox_5.Location = New System.Drawing.Point(358, 251)
        Me.Medelvind_TextBox_5.Name = "Medelvind_TextBox_5"
        Me.Medelvind_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_5.TabIndex = 109
        '
        'Medelvind_TextBox_6
        '
        Me.Medelvind_TextBox_6.Location = New System.Drawing.Point(410, 251)
        Me.Medelvind_TextBox_6.Name = "Medelvind_TextBox_6"
        Me.Medelvind_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_6.TabIndex = 110
        '
        'Medelvind_TextBox_7
        '
        Me.Medelvind_TextBox_7.Location = New System.Drawing.Point(462, 251)
        Me.Medelvind_TextBox_7.Name = "Medelvind_TextBox_7"
        Me.Medelvind_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_7.TabIndex = 111
        '
        'Medelvind_TextBox_8
        '
        Me.Medelvind_TextBox_8.Location = New System.Drawing.Point(514, 251)
        Me.Medelvind_TextBox_8.Name = "Medelvind_TextBox_8"
        Me.Medelvind_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_8.TabIndex = 112
        '
        'Medelvind_TextBox_9
        '
        Me.Medelvind_TextBox_9.Location = New System.Drawing.Point(566, 251)
        Me.Medelvind_TextBox_9.Name = "Medelvind_TextBox_9"
        Me.Medelvind_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_9.TabIndex = 113
        '
        'Medelvind_TextBox_10
        '
        Me.Medelvind_TextBox_10.Location = New System.Drawing.Point(618, 251)
        Me.Medelvind_TextBox_10.Name = "Medelvind_TextBox_10"
        Me.Medelvind_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_10.TabIndex = 114
        '
        'Medelvind_TextBox_11
        '
        Me.Medelvind_TextBox_11.Location = New System.Drawing.Point(670, 251)
        Me.Medelvind_TextBox_11.Name = "Medelvind_TextBox_11"
        Me.Medelvind_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_11.TabIndex = 115
        '
        'Medelvind_TextBox_12
        '
        Me.Medelvind_TextBox_12.Location = New System.Drawing.Point(722, 251)
        Me.Medelvind_TextBox_12.Name = "Medelvind_TextBox_12"
        Me.Medelvind_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.Medelvind_TextBox_12.TabIndex = 116
        '
        'Unit_Label_7
        '
        Me.Unit_Label_7.AutoSize = True
        Me.Unit_Label_7.Location = New System.Drawing.Point(778, 254)
        Me.Unit_Label_7.Name = "Unit_Label_7"
        Me.Unit_Label_7.Size = New System.Drawing.Size(18, 13)
        Me.Unit_Label_7.TabIndex = 117
        Me.Unit_Label_7.Text = "m/s"
        '
        'Row_Label_8
        '
        Me.Row_Label_8.AutoSize = True
        Me.Row_Label_8.Location = New System.Drawing.Point(12, 280)
        Me.Row_Label_8.Name = "Row_Label_8"
        Me.Row_Label_8.Size = New System.Drawing.Size(48, 13)
        Me.Row_Label_8.TabIndex = 118
        Me.Row_Label_8.Text = "Södersol"
        '
        'Södersol_TextBox_1
        '
        Me.Södersol_TextBox_1.Location = New System.Drawing.Point(150, 277)
        Me.Södersol_TextBox_1.Name = "Södersol_TextBox_1"
        Me.Södersol_TextBox_1.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_1.TabIndex = 119
        '
        'Södersol_TextBox_2
        '
        Me.Södersol_TextBox_2.Location = New System.Drawing.Point(202, 277)
        Me.Södersol_TextBox_2.Name = "Södersol_TextBox_2"
        Me.Södersol_TextBox_2.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_2.TabIndex = 120
        '
        'Södersol_TextBox_3
        '
        Me.Södersol_TextBox_3.Location = New System.Drawing.Point(254, 277)
        Me.Södersol_TextBox_3.Name = "Södersol_TextBox_3"
        Me.Södersol_TextBox_3.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_3.TabIndex = 121
        '
        'Södersol_TextBox_4
        '
        Me.Södersol_TextBox_4.Location = New System.Drawing.Point(306, 277)
        Me.Södersol_TextBox_4.Name = "Södersol_TextBox_4"
        Me.Södersol_TextBox_4.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_4.TabIndex = 122
        '
        'Södersol_TextBox_5
        '
        Me.Södersol_TextBox_5.Location = New System.Drawing.Point(358, 277)
        Me.Södersol_TextBox_5.Name = "Södersol_TextBox_5"
        Me.Södersol_TextBox_5.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_5.TabIndex = 123
        '
        'Södersol_TextBox_6
        '
        Me.Södersol_TextBox_6.Location = New System.Drawing.Point(410, 277)
        Me.Södersol_TextBox_6.Name = "Södersol_TextBox_6"
        Me.Södersol_TextBox_6.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_6.TabIndex = 124
        '
        'Södersol_TextBox_7
        '
        Me.Södersol_TextBox_7.Location = New System.Drawing.Point(462, 277)
        Me.Södersol_TextBox_7.Name = "Södersol_TextBox_7"
        Me.Södersol_TextBox_7.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_7.TabIndex = 125
        '
        'Södersol_TextBox_8
        '
        Me.Södersol_TextBox_8.Location = New System.Drawing.Point(514, 277)
        Me.Södersol_TextBox_8.Name = "Södersol_TextBox_8"
        Me.Södersol_TextBox_8.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_8.TabIndex = 126
        '
        'Södersol_TextBox_9
        '
        Me.Södersol_TextBox_9.Location = New System.Drawing.Point(566, 277)
        Me.Södersol_TextBox_9.Name = "Södersol_TextBox_9"
        Me.Södersol_TextBox_9.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_9.TabIndex = 127
        '
        'Södersol_TextBox_10
        '
        Me.Södersol_TextBox_10.Location = New System.Drawing.Point(618, 277)
        Me.Södersol_TextBox_10.Name = "Södersol_TextBox_10"
        Me.Södersol_TextBox_10.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_10.TabIndex = 128
        '
        'Södersol_TextBox_11
        '
        Me.Södersol_TextBox_11.Location = New System.Drawing.Point(670, 277)
        Me.Södersol_TextBox_11.Name = "Södersol_TextBox_11"
        Me.Södersol_TextBox_11.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_11.TabIndex = 129
        '
        'Södersol_TextBox_12
        '
        Me.Södersol_TextBox_12.Location = New System.Drawing.Point(722, 277)
        Me.Södersol_TextBox_12.Name = "Södersol_TextBox_12"
        Me.Södersol_TextBox_12.Size = New System.Drawing.Size(48, 20)
        Me.Södersol_TextBox_12.TabIndex = 130
        '
        'Unit_Label_8
        '
        Me.Unit_Label_8.AutoSize = True
        Me.Unit_Label_8.Location = New System.Drawing.Point(778, 280)
        Me.Unit_Label_8.Name = "Unit_Label_8"
        Me.Unit_Label_8.Size = New System.Drawing.Size(24, 13)
        Me.Unit_Label_8.TabIndex = 131
        Me.Unit_Label_8.Text = "W/m²"
        '
        'Climate_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 318)
        Me.Controls.Add(Me.Unit_Label_8)
        Me.Controls.Add(Me.Södersol_TextBox_12)
        Me.Controls.Add(Me.Södersol_TextBox_11)
        Me.Controls.Add(Me.Södersol_TextBox_10)
        Me.Controls.Add(Me.Södersol_TextBox_9)
        Me.Controls.Add(Me.Södersol_TextBox_8)
        Me.Controls.Add(Me.Södersol_TextBox_7)
        Me.Controls.Add(Me.Södersol_TextBox_6)
        Me.Controls.Add(Me.Södersol_TextBox_5)
        Me.Controls.Add(Me.Södersol_TextBox_4)
        Me.Controls.Add(Me.Södersol_TextBox_3)
        Me.Controls.Add(Me.Södersol_TextBox_2)
        Me.Controls.Add(Me.Södersol_TextBox_1)
        Me.Controls.Add(Me.Row_Label_8)
        Me.Controls.Add(Me.Unit_Label_7)
        Me.Controls.Add(Me.Medelvind_TextBox_12)
        Me.Controls.Add(Me.Medelvind_TextBox_11)
        Me.Controls.Add(Me.Medelvind_TextBox_10)
        Me.Controls.Add(Me.Medelvind_TextBox_9)
        Me.Controls.Add(Me.Medelvind_TextBox_8)
        Me.Controls.Add(Me.Medelvind_TextBox_7)
        Me.Controls.Add(Me.Medelvind_TextBox_6)
        Me.Controls.Add(Me.Medelvind_TextBox_5)
        Me.Controls.Add(Me.Medelvind_TextBox_4)
        Me.Controls.Add(Me.Medelvind_TextBox_3)
        Me.Controls.Add(Me.Medelvind_TextBox_2)
        Me.Controls.Add(Me.Medelvind_TextBox_1)
        Me.Controls.Add(Me.Row_Label_7)
        Me.Controls.Add(Me.Unit_Label_6)
        Me.Controls.Add(Me.RelHum3_TextBox_12)
        Me.Controls.Add(Me.RelHum3_TextBox_11)
        Me.Controls.Add(Me.RelHum3_TextBox_10)
        Me.Controls.Add(Me.RelHum3_TextBox_9)
        Me.Controls.Add(Me.RelHum3_TextBox_8)
        Me.Controls.Add(Me.RelHum3_TextBox_7)
        Me.Controls.Add(Me.RelHum3_TextBox_6)
        Me.Controls.Add(Me.RelHum3_TextBox_5)
        Me.Controls.Add(Me.RelHum3_TextBox_4)
        Me.Controls.Add(Me.RelHum3_TextBox_3)
        Me.Controls.Add(Me.RelHum3_TextBox_2)
        Me.Controls.Add(Me.RelHum3_TextBox_1)
        Me.Controls.Add(Me.Row_Label_6)
        Me.Controls.Add(Me.Unit_Label_5)
        Me.Controls.Add(Me.RelHum2_TextBox_12)
        Me.Controls.Add(Me.RelHum2_TextBox_11)
        Me.Controls.Add(Me.RelHum2_TextBox_10)
        Me.Controls.Add(Me.RelHum2_TextBox_9)
        Me.Controls.Add(Me.RelHum2_TextBox_8)
        Me.Controls.Add(Me.RelHum2_TextBox_7)
        Me.Controls.Add(Me.RelHum2_TextBox_6)
        Me.Controls.Add(Me.RelHum2_TextBox_5)
        Me.Controls.Add(Me.RelHum2_TextBox_4)
        Me.Controls.Add(Me.RelHum2_TextBox_3)
        Me.Controls.Add(Me.RelHum2_TextBox_2)
        Me.Controls.Add(Me.RelHum2_TextBox_1)
        Me.Controls.Add(Me.Row_Label_5)
        Me.Controls.Add(Me.Unit_Label_4)
        Me.Controls.Add(Me.RelHum1_TextBox_12)
        Me.Controls.Add(Me.RelHum1_TextBox_11)
        Me.Controls.Add(Me.RelHum1_TextBox_10)
        Me.Controls.Add(Me.RelHum1_TextBox_9)
        Me.Controls.Add(Me.RelHum1_TextBox_8)
        Me.Controls.Add(Me.RelHum1_TextBox_7)
        Me.Controls.Add(Me.RelHum1_TextBox_6)
        Me.Controls.Add(Me.RelHum1_TextBox_5)
        Me.Controls.Add(Me.RelHum1_TextBox_4)
        Me.Controls.Add(Me.RelHum1_TextBox_3)
        Me.Controls.Add(Me.RelHum1_TextBox_2)
        Me.Controls.Add(Me.RelHum1_TextBox_1)
        Me.Controls.Add(Me.Row_Label_4)
        Me.Controls.Add(Me.Unit_Label_3)
        Me.Controls.Add(Me.Temp3_TextBox_12)
        Me.Controls.Add(Me.Temp3_TextBox_11)
        Me.Controls.Add(Me.Temp3_TextBox_10)
        Me.Controls.Add(Me.Temp3_TextBox_9)
        Me.Controls.Add(Me.Temp3_TextBox_8)
        Me.Controls.Add(Me.Temp3_TextBox_7)
        Me.Controls.Add(Me.Temp3_TextBox_6)
        Me.Controls.Add(Me.Temp3_TextBox_5)
        Me.Controls.Add(Me.Temp3_TextBox_4)
        Me.Controls.Add(Me.Temp3_TextBox_3)
        Me.Controls.Add(Me.Temp3_TextBox_2)
        Me.Controls.Add(Me.Temp3_TextBox_1)
        Me.Controls.Add(Me.Row_Label_3)
        Me.Controls.Add(Me.Unit_Label_2)
        Me.Controls.Add(Me.Temp2_TextBox_12)
        Me.Controls.Add(Me.Temp2_TextBox_11)
        Me.Controls.Add(Me.Temp2_TextBox_10)
        Me.Controls.Add(Me.Temp2_TextBox_9)
        Me.Controls.Add(Me.Temp2_TextBox_8)
        Me.Controls.Add(Me.Temp2_TextBox_7)
        Me.Controls.Add(Me.Temp2_TextBox_6)
        Me.Controls.Add(Me.Temp2_TextBox_5)
        Me.Controls.Add(Me.Temp2_TextBox_4)
        Me.Controls.Add(Me.Temp2_TextBox_3)
        Me.Controls.Add(Me.Temp2_TextBox_2)
        Me.Controls.Add(Me.Temp2_TextBox_1)
        Me.Controls.Add(Me.Row_Label_2)
        Me.Controls.Add(Me.Unit_Label_1)
        Me.Controls.Add(Me.Temp1_TextBox_12)
        Me.Controls.Add(Me.Temp1_TextBox_11)
        Me.Controls.Add(Me.Temp1_TextBox_10)
        Me.Controls.Add(Me.Temp1_TextBox_9)
        Me.Controls.Add(Me.Temp1_TextBox_8)
        Me.Controls.Add(Me.Temp1_TextBox_7)
        Me.Controls.Add(Me.Temp1_TextBox_6)
        Me.Controls.Add(Me.Temp1_TextBox_5)
        Me.Controls.Add(Me.Temp1_TextBox_4)
        Me.Controls.Add(Me.Temp1_TextBox_3)
        Me.Controls.Add(Me.Temp1_TextBox_2)
        Me.Controls.Add(Me.Temp1_TextBox_1)
        Me.Controls.Add(Me.Row_Label_1)
        Me.Controls.Add(Me.Month_Label_12)
        Me.Controls.Add(Me.Month_Label_11)
        Me.Controls.Add(Me.Month_Label_10)
        Me.Controls.Add(Me.Month_Label_9)
        Me.Controls.Add(Me.Month_Label_8)
        Me.Controls.Add(Me.Month_Label_7)
        Me.Controls.Add(Me.Month_Label_6)
        Me.Controls.Add(Me.Month_Label_5)
        Me.Controls.Add(Me.Month_Label_4)
        Me.Controls.Add(Me.Month_Label_3)
        Me.Controls.Add(Me.Month_Label_2)
        Me.Controls.Add(Me.Month_Label_1)
        Me.Controls.Add(Me.TempMarkUnit_Label)
        Me.Controls.Add(Me.TempMark_TextBox)
        Me.Controls.Add(Me.TempMark_Label)
        Me.Controls.Add(Me.ClimateIntervall_TextBox)
        Me.Controls.Add(Me.ClimateIntervall_Label)
        Me.Controls.Add(Me.Source_TextBox)
        Me.Controls.Add(Me.Source_Label)
        Me.Controls.Add(Me.Site_Label)
        Me.Name = "Climate_Form"
        Me.Text = "Klimatdata"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Site_Label As Label
    Friend WithEvents Source_Label As Label
    Friend WithEvents Source_TextBox As TextBox
    Friend WithEvents ClimateIntervall_Label As Label
    Friend WithEvents ClimateIntervall_TextBox As TextBox
    Friend WithEvents TempMark_Label As Label
    Friend WithEvents TempMark_TextBox As TextBox
    Friend WithEvents TempMarkUnit_Label As Label
    Friend WithEvents Month_Label_1 As Label
    Friend WithEvents Month_Label_2 As Label
    Friend WithEvents Month_Label_3 As Label
    Friend WithEvents Month_Label_4 As Label
    Friend WithEvents Month_Label_5 As Label
    Friend WithEvents Month_Label_6 As Label
    Friend WithEvents Month_Label_7 As Label
    Friend WithEvents Month_Label_8 As Label
    Friend WithEvents Month_Label_9 As Label
    Friend WithEvents Month_Label_10 As Label
    Friend WithEvents Month_Label_11 As Label
    Friend WithEvents Month_Label_12 As Label
    Friend WithEvents Row_Label_1 As Label
    Friend WithEvents Temp1_TextBox_1 As TextBox
    Friend WithEvents Temp1_TextBox_2 As TextBox
    Friend WithEvents Temp1_TextBox_3 As TextBox
    Friend WithEvents Temp1_TextBox_4 As TextBox
    Friend WithEvents Temp1_TextBox_5 As TextBox
    Friend WithEvents Temp1_TextBox_6 As TextBox
    Friend WithEvents Temp1_TextBox_7 As TextBox
    Friend WithEvents Temp1_TextBox_8 As TextBox
    Friend WithEvents Temp1_TextBox_9 As TextBox
    Friend WithEvents Temp1_TextBox_10 As TextBox
    Friend WithEvents Temp1_TextBox_11 As TextBox
    Friend WithEvents Temp1_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_1 As Label
    Friend WithEvents Row_Label_2 As Label
    Friend WithEvents Temp2_TextBox_1 As TextBox
    Friend WithEvents Temp2_TextBox_2 As TextBox
    Friend WithEvents Temp2_TextBox_3 As TextBox
    Friend WithEvents Temp2_TextBox_4 As TextBox
    Friend WithEvents Temp2_TextBox_5 As TextBox
    Friend WithEvents Temp2_TextBox_6 As TextBox
    Friend WithEvents Temp2_TextBox_7 As TextBox
    Friend WithEvents Temp2_TextBox_8 As TextBox
    Friend WithEvents Temp2_TextBox_9 As TextBox
    Friend WithEvents Temp2_TextBox_10 As TextBox
    Friend WithEvents Temp2_TextBox_11 As TextBox
    Friend WithEvents Temp2_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_2 As Label
    Friend WithEvents Row_Label_3 As Label
    Friend WithEvents Temp3_TextBox_1 As TextBox
    Friend WithEvents Temp3_TextBox_2 As TextBox
    Friend WithEvents Temp3_TextBox_3 As TextBox
    Friend WithEvents Temp3_TextBox_4 As TextBox
    Friend WithEvents Temp3_TextBox_5 As TextBox
    Friend WithEvents Temp3_TextBox_6 As TextBox
    Friend WithEvents Temp3_TextBox_7 As TextBox
    Friend WithEvents Temp3_TextBox_8 As TextBox
    Friend WithEvents Temp3_TextBox_9 As TextBox
    Friend WithEvents Temp3_TextBox_10 As TextBox
    Friend WithEvents Temp3_TextBox_11 As TextBox
    Friend WithEvents Temp3_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_3 As Label
    Friend WithEvents Row_Label_4 As Label
    Friend WithEvents RelHum1_TextBox_1 As TextBox
    Friend WithEvents RelHum1_TextBox_2 As TextBox
    Friend WithEvents RelHum1_TextBox_3 As TextBox
    Friend WithEvents RelHum1_TextBox_4 As TextBox
    Friend WithEvents RelHum1_TextBox_5 As TextBox
    Friend WithEvents RelHum1_TextBox_6 As TextBox
    Friend WithEvents RelHum1_TextBox_7 As TextBox
    Friend WithEvents RelHum1_TextBox_8 As TextBox
    Friend WithEvents RelHum1_TextBox_9 As TextBox
    Friend WithEvents RelHum1_TextBox_10 As TextBox
    Friend WithEvents RelHum1_TextBox_11 As TextBox
    Friend WithEvents RelHum1_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_4 As Label
    Friend WithEvents Row_Label_5 As Label
    Friend WithEvents RelHum2_TextBox_1 As TextBox
    Friend WithEvents RelHum2_TextBox_2 As TextBox
    Friend WithEvents RelHum2_TextBox_3 As TextBox
    Friend WithEvents RelHum2_TextBox_4 As TextBox
    Friend WithEvents RelHum2_TextBox_5 As TextBox
    Friend WithEvents RelHum2_TextBox_6 As TextBox
    Friend WithEvents RelHum2_TextBox_7 As TextBox
    Friend WithEvents RelHum2_TextBox_8 As TextBox
    Friend WithEvents RelHum2_TextBox_9 As TextBox
    Friend WithEvents RelHum2_TextBox_10 As TextBox
    Friend WithEvents RelHum2_TextBox_11 As TextBox
    Friend WithEvents RelHum2_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_5 As Label
    Friend WithEvents Row_Label_6 As Label
    Friend WithEvents RelHum3_TextBox_1 As TextBox
    Friend WithEvents RelHum3_TextBox_2 As TextBox
    Friend WithEvents RelHum3_TextBox_3 As TextBox
    Friend WithEvents RelHum3_TextBox_4 As TextBox
    Friend WithEvents RelHum3_TextBox_5 As TextBox
    Friend WithEvents RelHum3_TextBox_6 As TextBox
    Friend WithEvents RelHum3_TextBox_7 As TextBox
    Friend WithEvents RelHum3_TextBox_8 As TextBox
    Friend WithEvents RelHum3_TextBox_9 As TextBox
    Friend WithEvents RelHum3_TextBox_10 As TextBox
    Friend WithEvents RelHum3_TextBox_11 As TextBox
    Friend WithEvents RelHum3_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_6 As Label
    Friend WithEvents Row_Label_7 As Label
    Friend WithEvents Medelvind_TextBox_1 As TextBox
    Friend WithEvents Medelvind_TextBox_2 As TextBox
    Friend WithEvents Medelvind_TextBox_3 As TextBox
    Friend WithEvents Medelvind_TextBox_4 As TextBox
    Friend WithEvents Medelvind_TextBox_5 As TextBox
    Friend WithEvents Medelvind_TextBox_6 As TextBox
    Friend WithEvents Medelvind_TextBox_7 As TextBox
    Friend WithEvents Medelvind_TextBox_8 As TextBox
    Friend WithEvents Medelvind_TextBox_9 As TextBox
    Friend WithEvents Medelvind_TextBox_10 As TextBox
    Friend WithEvents Medelvind_TextBox_11 As TextBox
    Friend WithEvents Medelvind_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_7 As Label
    Friend WithEvents Row_Label_8 As Label
    Friend WithEvents Södersol_TextBox_1 As TextBox
    Friend WithEvents Södersol_TextBox_2 As TextBox
    Friend WithEvents Södersol_TextBox_3 As TextBox
    Friend WithEvents Södersol_TextBox_4 As TextBox
    Friend WithEvents Södersol_TextBox_5 As TextBox
    Friend WithEvents Södersol_TextBox_6 As TextBox
    Friend WithEvents Södersol_TextBox_7 As TextBox
    Friend WithEvents Södersol_TextBox_8 As TextBox
    Friend WithEvents Södersol_TextBox_9 As TextBox
    Friend WithEvents Södersol_TextBox_10 As TextBox
    Friend WithEvents Södersol_TextBox_11 As TextBox
    Friend WithEvents Södersol_TextBox_12 As TextBox
    Friend WithEvents Unit_Label_8 As Label
End Class
