<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HVAC_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HVAC_Form))
        Me.Fas1_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.M_Label_1 = New System.Windows.Forms.Label()
        Me.Fas2_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_1 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.M_Label_2 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_2 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.M_Label_3 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.M_Label_6 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_6 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.M_Label_5 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.M_Label_4 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_4 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.M_Label_9 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_9 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.M_Label_8 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_8 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.M_Label_7 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_7 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.M_Label_12 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_12 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.M_Label_11 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_11 = New System.Windows.Forms.TextBox()
        Me.Fas3_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Fas2_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.M_Label_10 = New System.Windows.Forms.Label()
        Me.Fas1_TextBox_10 = New System.Windows.Forms.TextBox()
        Me.Row_Label_1 = New System.Windows.Forms.Label()
        Me.Row_Label_2 = New System.Windows.Forms.Label()
        Me.Row_Label_3 = New System.Windows.Forms.Label()
        Me.Sammatemp_CheckBox_1 = New System.Windows.Forms.CheckBox()
        Me.Sammatemp_CheckBox_2 = New System.Windows.Forms.CheckBox()
        Me.Sammatemp_CheckBox_3 = New System.Windows.Forms.CheckBox()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label_Descr_T1 = New System.Windows.Forms.Label()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Fan_1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Fan_2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_Fan_3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Fas1_TextBox_1
        '
        Me.Fas1_TextBox_1.Location = New System.Drawing.Point(81, 75)
        Me.Fas1_TextBox_1.Name = "Fas1_TextBox_1"
        Me.Fas1_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_1.TabIndex = 0
        '
        'M_Label_1
        '
        Me.M_Label_1.AutoSize = True
        Me.M_Label_1.Location = New System.Drawing.Point(93, 59)
        Me.M_Label_1.Name = "M_Label_1"
        Me.M_Label_1.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_1.TabIndex = 1
        Me.M_Label_1.Text = "Jan"
        '
        'Fas2_TextBox_1
        '
        Me.Fas2_TextBox_1.Location = New System.Drawing.Point(81, 101)
        Me.Fas2_TextBox_1.Name = "Fas2_TextBox_1"
        Me.Fas2_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_1.TabIndex = 2
        '
        'Fas3_TextBox_1
        '
        Me.Fas3_TextBox_1.Location = New System.Drawing.Point(81, 127)
        Me.Fas3_TextBox_1.Name = "Fas3_TextBox_1"
        Me.Fas3_TextBox_1.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_1.TabIndex = 3
        '
        'Fas3_TextBox_2
        '
        Me.Fas3_TextBox_2.Location = New System.Drawing.Point(143, 127)
        Me.Fas3_TextBox_2.Name = "Fas3_TextBox_2"
        Me.Fas3_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_2.TabIndex = 7
        '
        'Fas2_TextBox_2
        '
        Me.Fas2_TextBox_2.Location = New System.Drawing.Point(143, 101)
        Me.Fas2_TextBox_2.Name = "Fas2_TextBox_2"
        Me.Fas2_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_2.TabIndex = 6
        '
        'M_Label_2
        '
        Me.M_Label_2.AutoSize = True
        Me.M_Label_2.Location = New System.Drawing.Point(155, 59)
        Me.M_Label_2.Name = "M_Label_2"
        Me.M_Label_2.Size = New System.Drawing.Size(25, 13)
        Me.M_Label_2.TabIndex = 5
        Me.M_Label_2.Text = "Feb"
        '
        'Fas1_TextBox_2
        '
        Me.Fas1_TextBox_2.Location = New System.Drawing.Point(143, 75)
        Me.Fas1_TextBox_2.Name = "Fas1_TextBox_2"
        Me.Fas1_TextBox_2.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_2.TabIndex = 4
        '
        'Fas3_TextBox_3
        '
        Me.Fas3_TextBox_3.Location = New System.Drawing.Point(205, 127)
        Me.Fas3_TextBox_3.Name = "Fas3_TextBox_3"
        Me.Fas3_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_3.TabIndex = 11
        '
        'Fas2_TextBox_3
        '
        Me.Fas2_TextBox_3.Location = New System.Drawing.Point(205, 101)
        Me.Fas2_TextBox_3.Name = "Fas2_TextBox_3"
        Me.Fas2_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_3.TabIndex = 10
        '
        'M_Label_3
        '
        Me.M_Label_3.AutoSize = True
        Me.M_Label_3.Location = New System.Drawing.Point(217, 59)
        Me.M_Label_3.Name = "M_Label_3"
        Me.M_Label_3.Size = New System.Drawing.Size(25, 13)
        Me.M_Label_3.TabIndex = 9
        Me.M_Label_3.Text = "Mar"
        '
        'Fas1_TextBox_3
        '
        Me.Fas1_TextBox_3.Location = New System.Drawing.Point(205, 75)
        Me.Fas1_TextBox_3.Name = "Fas1_TextBox_3"
        Me.Fas1_TextBox_3.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_3.TabIndex = 8
        '
        'Fas3_TextBox_6
        '
        Me.Fas3_TextBox_6.Location = New System.Drawing.Point(402, 127)
        Me.Fas3_TextBox_6.Name = "Fas3_TextBox_6"
        Me.Fas3_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_6.TabIndex = 23
        '
        'Fas2_TextBox_6
        '
        Me.Fas2_TextBox_6.Location = New System.Drawing.Point(402, 101)
        Me.Fas2_TextBox_6.Name = "Fas2_TextBox_6"
        Me.Fas2_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_6.TabIndex = 22
        '
        'M_Label_6
        '
        Me.M_Label_6.AutoSize = True
        Me.M_Label_6.Location = New System.Drawing.Point(414, 59)
        Me.M_Label_6.Name = "M_Label_6"
        Me.M_Label_6.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_6.TabIndex = 21
        Me.M_Label_6.Text = "Jun"
        '
        'Fas1_TextBox_6
        '
        Me.Fas1_TextBox_6.Location = New System.Drawing.Point(402, 75)
        Me.Fas1_TextBox_6.Name = "Fas1_TextBox_6"
        Me.Fas1_TextBox_6.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_6.TabIndex = 20
        '
        'Fas3_TextBox_5
        '
        Me.Fas3_TextBox_5.Location = New System.Drawing.Point(340, 127)
        Me.Fas3_TextBox_5.Name = "Fas3_TextBox_5"
        Me.Fas3_TextBox_5.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_5.TabIndex = 19
        '
        'Fas2_TextBox_5
        '
        Me.Fas2_TextBox_5.Location = New System.Drawing.Point(340, 101)
        Me.Fas2_TextBox_5.Name = "Fas2_TextBox_5"
        Me.Fas2_TextBox_5.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_5.TabIndex = 18
        '
        'M_Label_5
        '
        Me.M_Label_5.AutoSize = True
        Me.M_Label_5.Location = New System.Drawing.Point(352, 59)
        Me.M_Label_5.Name = "M_Label_5"
        Me.M_Label_5.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_5.TabIndex = 17
        Me.M_Label_5.Text = "Maj"
        '
        'Fas1_TextBox_5
        '
        Me.Fas1_TextBox_5.Location = New System.Drawing.Point(340, 75)
        Me.Fas1_TextBox_5.Name = "Fas1_TextBox_5"
        Me.Fas1_TextBox_5.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_5.TabIndex = 16
        '
        'Fas3_TextBox_4
        '
        Me.Fas3_TextBox_4.Location = New System.Drawing.Point(278, 127)
        Me.Fas3_TextBox_4.Name = "Fas3_TextBox_4"
        Me.Fas3_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_4.TabIndex = 15
        '
        'Fas2_TextBox_4
        '
        Me.Fas2_TextBox_4.Location = New System.Drawing.Point(278, 101)
        Me.Fas2_TextBox_4.Name = "Fas2_TextBox_4"
        Me.Fas2_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_4.TabIndex = 14
        '
        'M_Label_4
        '
        Me.M_Label_4.AutoSize = True
        Me.M_Label_4.Location = New System.Drawing.Point(290, 59)
        Me.M_Label_4.Name = "M_Label_4"
        Me.M_Label_4.Size = New System.Drawing.Size(23, 13)
        Me.M_Label_4.TabIndex = 13
        Me.M_Label_4.Text = "Apr"
        '
        'Fas1_TextBox_4
        '
        Me.Fas1_TextBox_4.Location = New System.Drawing.Point(278, 75)
        Me.Fas1_TextBox_4.Name = "Fas1_TextBox_4"
        Me.Fas1_TextBox_4.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_4.TabIndex = 12
        '
        'Fas3_TextBox_9
        '
        Me.Fas3_TextBox_9.Location = New System.Drawing.Point(601, 127)
        Me.Fas3_TextBox_9.Name = "Fas3_TextBox_9"
        Me.Fas3_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_9.TabIndex = 35
        '
        'Fas2_TextBox_9
        '
        Me.Fas2_TextBox_9.Location = New System.Drawing.Point(601, 101)
        Me.Fas2_TextBox_9.Name = "Fas2_TextBox_9"
        Me.Fas2_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_9.TabIndex = 34
        '
        'M_Label_9
        '
        Me.M_Label_9.AutoSize = True
        Me.M_Label_9.Location = New System.Drawing.Point(613, 59)
        Me.M_Label_9.Name = "M_Label_9"
        Me.M_Label_9.Size = New System.Drawing.Size(26, 13)
        Me.M_Label_9.TabIndex = 33
        Me.M_Label_9.Text = "Sep"
        '
        'Fas1_TextBox_9
        '
        Me.Fas1_TextBox_9.Location = New System.Drawing.Point(601, 75)
        Me.Fas1_TextBox_9.Name = "Fas1_TextBox_9"
        Me.Fas1_TextBox_9.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_9.TabIndex = 32
        '
        'Fas3_TextBox_8
        '
        Me.Fas3_TextBox_8.Location = New System.Drawing.Point(539, 127)
        Me.Fas3_TextBox_8.Name = "Fas3_TextBox_8"
        Me.Fas3_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_8.TabIndex = 31
        '
        'Fas2_TextBox_8
        '
        Me.Fas2_TextBox_8.Location = New System.Drawing.Point(539, 101)
        Me.Fas2_TextBox_8.Name = "Fas2_TextBox_8"
        Me.Fas2_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_8.TabIndex = 30
        '
        'M_Label_8
        '
        Me.M_Label_8.AutoSize = True
        Me.M_Label_8.Location = New System.Drawing.Point(551, 59)
        Me.M_Label_8.Name = "M_Label_8"
        Me.M_Label_8.Size = New System.Drawing.Size(26, 13)
        Me.M_Label_8.TabIndex = 29
        Me.M_Label_8.Text = "Aug"
        '
        'Fas1_TextBox_8
        '
        Me.Fas1_TextBox_8.Location = New System.Drawing.Point(539, 75)
        Me.Fas1_TextBox_8.Name = "Fas1_TextBox_8"
        Me.Fas1_TextBox_8.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_8.TabIndex = 28
        '
        'Fas3_TextBox_7
        '
        Me.Fas3_TextBox_7.Location = New System.Drawing.Point(477, 127)
        Me.Fas3_TextBox_7.Name = "Fas3_TextBox_7"
        Me.Fas3_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_7.TabIndex = 27
        '
        'Fas2_TextBox_7
        '
        Me.Fas2_TextBox_7.Location = New System.Drawing.Point(477, 101)
        Me.Fas2_TextBox_7.Name = "Fas2_TextBox_7"
        Me.Fas2_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_7.TabIndex = 26
        '
        'M_Label_7
        '
        Me.M_Label_7.AutoSize = True
        Me.M_Label_7.Location = New System.Drawing.Point(489, 59)
        Me.M_Label_7.Name = "M_Label_7"
        Me.M_Label_7.Size = New System.Drawing.Size(20, 13)
        Me.M_Label_7.TabIndex = 25
        Me.M_Label_7.Text = "Jul"
        '
        'Fas1_TextBox_7
        '
        Me.Fas1_TextBox_7.Location = New System.Drawing.Point(477, 75)
        Me.Fas1_TextBox_7.Name = "Fas1_TextBox_7"
        Me.Fas1_TextBox_7.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_7.TabIndex = 24
        '
        'Fas3_TextBox_12
        '
        Me.Fas3_TextBox_12.Location = New System.Drawing.Point(801, 127)
        Me.Fas3_TextBox_12.Name = "Fas3_TextBox_12"
        Me.Fas3_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_12.TabIndex = 47
        '
        'Fas2_TextBox_12
        '
        Me.Fas2_TextBox_12.Location = New System.Drawing.Point(801, 101)
        Me.Fas2_TextBox_12.Name = "Fas2_TextBox_12"
        Me.Fas2_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_12.TabIndex = 46
        '
        'M_Label_12
        '
        Me.M_Label_12.AutoSize = True
        Me.M_Label_12.Location = New System.Drawing.Point(813, 59)
        Me.M_Label_12.Name = "M_Label_12"
        Me.M_Label_12.Size = New System.Drawing.Size(27, 13)
        Me.M_Label_12.TabIndex = 45
        Me.M_Label_12.Text = "Dec"
        '
        'Fas1_TextBox_12
        '
        Me.Fas1_TextBox_12.Location = New System.Drawing.Point(801, 75)
        Me.Fas1_TextBox_12.Name = "Fas1_TextBox_12"
        Me.Fas1_TextBox_12.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_12.TabIndex = 44
        '
        'Fas3_TextBox_11
        '
        Me.Fas3_TextBox_11.Location = New System.Drawing.Point(739, 127)
        Me.Fas3_TextBox_11.Name = "Fas3_TextBox_11"
        Me.Fas3_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_11.TabIndex = 43
        '
        'Fas2_TextBox_11
        '
        Me.Fas2_TextBox_11.Location = New System.Drawing.Point(739, 101)
        Me.Fas2_TextBox_11.Name = "Fas2_TextBox_11"
        Me.Fas2_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_11.TabIndex = 42
        '
        'M_Label_11
        '
        Me.M_Label_11.AutoSize = True
        Me.M_Label_11.Location = New System.Drawing.Point(751, 59)
        Me.M_Label_11.Name = "M_Label_11"
        Me.M_Label_11.Size = New System.Drawing.Size(27, 13)
        Me.M_Label_11.TabIndex = 41
        Me.M_Label_11.Text = "Nov"
        '
        'Fas1_TextBox_11
        '
        Me.Fas1_TextBox_11.Location = New System.Drawing.Point(739, 75)
        Me.Fas1_TextBox_11.Name = "Fas1_TextBox_11"
        Me.Fas1_TextBox_11.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_11.TabIndex = 40
        '
        'Fas3_TextBox_10
        '
        Me.Fas3_TextBox_10.Location = New System.Drawing.Point(677, 127)
        Me.Fas3_TextBox_10.Name = "Fas3_TextBox_10"
        Me.Fas3_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Fas3_TextBox_10.TabIndex = 39
        '
        'Fas2_TextBox_10
        '
        Me.Fas2_TextBox_10.Location = New System.Drawing.Point(677, 101)
        Me.Fas2_TextBox_10.Name = "Fas2_TextBox_10"
        Me.Fas2_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Fas2_TextBox_10.TabIndex = 38
        '
        'M_Label_10
        '
        Me.M_Label_10.AutoSize = True
        Me.M_Label_10.Location = New System.Drawing.Point(689, 59)
        Me.M_Label_10.Name = "M_Label_10"
        Me.M_Label_10.Size = New System.Drawing.Size(24, 13)
        Me.M_Label_10.TabIndex = 37
        Me.M_Label_10.Text = "Okt"
        '
        'Fas1_TextBox_10
        '
        Me.Fas1_TextBox_10.Location = New System.Drawing.Point(677, 75)
        Me.Fas1_TextBox_10.Name = "Fas1_TextBox_10"
        Me.Fas1_TextBox_10.Size = New System.Drawing.Size(56, 20)
        Me.Fas1_TextBox_10.TabIndex = 36
        '
        'Row_Label_1
        '
        Me.Row_Label_1.AutoSize = True
        Me.Row_Label_1.Location = New System.Drawing.Point(18, 78)
        Me.Row_Label_1.Name = "Row_Label_1"
        Me.Row_Label_1.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_1.TabIndex = 48
        Me.Row_Label_1.Text = "Fas 1"
        '
        'Row_Label_2
        '
        Me.Row_Label_2.AutoSize = True
        Me.Row_Label_2.Location = New System.Drawing.Point(18, 104)
        Me.Row_Label_2.Name = "Row_Label_2"
        Me.Row_Label_2.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_2.TabIndex = 49
        Me.Row_Label_2.Text = "Fas 2"
        '
        'Row_Label_3
        '
        Me.Row_Label_3.AutoSize = True
        Me.Row_Label_3.Location = New System.Drawing.Point(18, 130)
        Me.Row_Label_3.Name = "Row_Label_3"
        Me.Row_Label_3.Size = New System.Drawing.Size(33, 13)
        Me.Row_Label_3.TabIndex = 50
        Me.Row_Label_3.Text = "Fas 3"
        '
        'Sammatemp_CheckBox_1
        '
        Me.Sammatemp_CheckBox_1.AutoSize = True
        Me.Sammatemp_CheckBox_1.Location = New System.Drawing.Point(874, 77)
        Me.Sammatemp_CheckBox_1.Name = "Sammatemp_CheckBox_1"
        Me.Sammatemp_CheckBox_1.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_1.TabIndex = 51
        Me.Sammatemp_CheckBox_1.Text = "Samma temp"
        Me.Sammatemp_CheckBox_1.UseVisualStyleBackColor = True
        '
        'Sammatemp_CheckBox_2
        '
        Me.Sammatemp_CheckBox_2.AutoSize = True
        Me.Sammatemp_CheckBox_2.Location = New System.Drawing.Point(874, 104)
        Me.Sammatemp_CheckBox_2.Name = "Sammatemp_CheckBox_2"
        Me.Sammatemp_CheckBox_2.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_2.TabIndex = 52
        Me.Sammatemp_CheckBox_2.Text = "Samma temp"
        Me.Sammatemp_CheckBox_2.UseVisualStyleBackColor = True
        '
        'Sammatemp_CheckBox_3
        '
        Me.Sammatemp_CheckBox_3.AutoSize = True
        Me.Sammatemp_CheckBox_3.Location = New System.Drawing.Point(874, 129)
        Me.Sammatemp_CheckBox_3.Name = "Sammatemp_CheckBox_3"
        Me.Sammatemp_CheckBox_3.Size = New System.Drawing.Size(87, 17)
        Me.Sammatemp_CheckBox_3.TabIndex = 53
        Me.Sammatemp_CheckBox_3.Text = "Samma temp"
        Me.Sammatemp_CheckBox_3.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(874, 176)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 23)
        Me.Cancel_Button.TabIndex = 55
        Me.Cancel_Button.Text = "Avbryt"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(788, 176)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 23)
        Me.OK_Button.TabIndex = 58
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Label_Descr_T1
        '
        Me.Label_Descr_T1.Location = New System.Drawing.Point(79, 7)
        Me.Label_Descr_T1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_Descr_T1.Name = "Label_Descr_T1"
        Me.Label_Descr_T1.Size = New System.Drawing.Size(777, 51)
        Me.Label_Descr_T1.TabIndex = 59
        Me.Label_Descr_T1.Text = resources.GetString("Label_Descr_T1.Text")
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(601, 177)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(155, 22)
        Me.Button_Load.TabIndex = 156
        Me.Button_Load.Text = "Hämta information från fil"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(601, 205)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(155, 22)
        Me.Button_Save.TabIndex = 155
        Me.Button_Save.Text = "Spara information på fil"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Fläktventilation"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(117, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 158
        Me.Label2.Text = "Fas 1"
        '
        'TextBox_Fan_1
        '
        Me.TextBox_Fan_1.Location = New System.Drawing.Point(120, 192)
        Me.TextBox_Fan_1.Name = "TextBox_Fan_1"
        Me.TextBox_Fan_1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_1.TabIndex = 159
        '
        'TextBox_Fan_2
        '
        Me.TextBox_Fan_2.Location = New System.Drawing.Point(186, 192)
        Me.TextBox_Fan_2.Name = "TextBox_Fan_2"
        Me.TextBox_Fan_2.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_2.TabIndex = 161
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(183, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "Fas 2"
        '
        'TextBox_Fan_3
        '
        Me.TextBox_Fan_3.Location = New System.Drawing.Point(257, 192)
        Me.TextBox_Fan_3.Name = "TextBox_Fan_3"
        Me.TextBox_Fan_3.Size = New System.Drawing.Size(56, 20)
        Me.TextBox_Fan_3.TabIndex = 163
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(245, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 162
        Me.Label4.Text = "Fas 3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(337, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "oms/timma"
        '
        'HVAC_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 265)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox_Fan_3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_Fan_2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox_Fan_1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Sammatemp_CheckBox_3)
        Me.Controls.Add(Me.Sammatemp_CheckBox_2)
        Me.Controls.Add(Me.Sammatemp_CheckBox_1)
        Me.Controls.Add(Me.Row_Label_3)
        Me.Controls.Add(Me.Row_Label_2)
        Me.Controls.Add(Me.Row_Label_1)
        Me.Controls.Add(Me.Fas3_TextBox_12)
        Me.Controls.Add(Me.Fas2_TextBox_12)
        Me.Controls.Add(Me.M_Label_12)
        Me.Controls.Add(Me.Fas1_TextBox_12)
        Me.Controls.Add(Me.Fas3_TextBox_11)
        Me.Controls.Add(Me.Fas2_TextBox_11)
        Me.Controls.Add(Me.M_Label_11)
        Me.Controls.Add(Me.Fas1_TextBox_11)
        Me.Controls.Add(Me.Fas3_TextBox_10)
        Me.Controls.Add(Me.Fas2_TextBox_10)
        Me.Controls.Add(Me.M_Label_10)
        Me.Controls.Add(Me.Fas1_TextBox_10)
        Me.Controls.Add(Me.Fas3_TextBox_9)
        Me.Controls.Add(Me.Fas2_TextBox_9)
        Me.Controls.Add(Me.M_Label_9)
        Me.Controls.Add(Me.Fas1_TextBox_9)
        Me.Controls.Add(Me.Fas3_TextBox_8)
        Me.Controls.Add(Me.Fas2_TextBox_8)
        Me.Controls.Add(Me.M_Label_8)
        Me.Controls.Add(Me.Fas1_TextBox_8)
        Me.Controls.Add(Me.Fas3_TextBox_7)
        Me.Controls.Add(Me.Fas2_TextBox_7)
        Me.Controls.Add(Me.M_Label_7)
        Me.Controls.Add(Me.Fas1_TextBox_7)
        Me.Controls.Add(Me.Fas3_TextBox_6)
        Me.Controls.Add(Me.Fas2_TextBox_6)
        Me.Controls.Add(Me.M_Label_6)
        Me.Controls.Add(Me.Fas1_TextBox_6)
        Me.Controls.Add(Me.Fas3_TextBox_5)
        Me.Controls.Add(Me.Fas2_TextBox_5)
        Me.Controls.Add(Me.M_Label_5)
        Me.Controls.Add(Me.Fas1_TextBox_5)
        Me.Controls.Add(Me.Fas3_TextBox_4)
        Me.Controls.Add(Me.Fas2_TextBox_4)
        Me.Controls.Add(Me.M_Label_4)
        Me.Controls.Add(Me.Fas1_TextBox_4)
        Me.Controls.Add(Me.Fas3_TextBox_3)
        Me.Controls.Add(Me.Fas2_TextBox_3)
        Me.Controls.Add(Me.M_Label_3)
        Me.Controls.Add(Me.Fas1_TextBox_3)
        Me.Controls.Add(Me.Fas3_TextBox_2)
        Me.Controls.Add(Me.Fas2_TextBox_2)
        Me.Controls.Add(Me.M_Label_2)
        Me.Controls.Add(Me.Fas1_TextBox_2)
        Me.Controls.Add(Me.Fas3_TextBox_1)
        Me.Controls.Add(Me.Fas2_TextBox_1)
        Me.Controls.Add(Me.M_Label_1)
        Me.Controls.Add(Me.Fas1_TextBox_1)
        Me.Controls.Add(Me.Label_Descr_T1)
        Me.Name = "HVAC_Form"
        Me.Text = "Inomhus temperaturer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Fas1_TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_1 As System.Windows.Forms.Label
    Friend WithEvents Fas2_TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_2 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_2 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_2 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_3 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_3 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_3 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_3 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_6 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_6 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_6 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_6 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_5 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_5 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_5 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_5 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_4 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_4 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_4 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_4 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_9 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_8 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_7 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_12 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_11 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents Fas3_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents Fas2_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents M_Label_10 As System.Windows.Forms.Label
    Friend WithEvents Fas1_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents Row_Label_1 As System.Windows.Forms.Label
    Friend WithEvents Row_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Row_Label_3 As System.Windows.Forms.Label
    Friend WithEvents Sammatemp_CheckBox_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Sammatemp_CheckBox_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Sammatemp_CheckBox_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label_Descr_T1 As System.Windows.Forms.Label
    Friend WithEvents Button_Load As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox_Fan_1 As TextBox
    Friend WithEvents TextBox_Fan_2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox_Fan_3 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
End Class
