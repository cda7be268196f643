Partial Class FlowBalance_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.VånVal_Label = New System.Windows.Forms.Label()
        Me.Bastryck_Head = New System.Windows.Forms.Label()
        Me.Month_Label_10 = New System.Windows.Forms.Label()
        Me.Month_Label_09 = New System.Windows.Forms.Label()
        Me.Month_Label_08 = New System.Windows.Forms.Label()
        Me.Month_Label_07 = New System.Windows.Forms.Label()
        Me.Month_Label_06 = New System.Windows.Forms.Label()
        Me.Month_Label_05 = New System.Windows.Forms.Label()
        Me.Month_Label_04 = New System.Windows.Forms.Label()
        Me.Month_Label_03 = New System.Windows.Forms.Label()
        Me.Month_Label_02 = New System.Windows.Forms.Label()
        Me.Month_Label_01 = New System.Windows.Forms.Label()
        Me.Parameter_Label = New System.Windows.Forms.Label()
        Me.TextBox3_10 = New System.Windows.Forms.TextBox()
        Me.TextBox2_10 = New System.Windows.Forms.TextBox()
        Me.TextBox1_10 = New System.Windows.Forms.TextBox()
        Me.TextBox3_9 = New System.Windows.Forms.TextBox()
        Me.TextBox3_8 = New System.Windows.Forms.TextBox()
        Me.TextBox3_7 = New System.Windows.Forms.TextBox()
        Me.TextBox2_9 = New System.Windows.Forms.TextBox()
        Me.TextBox2_8 = New System.Windows.Forms.TextBox()
        Me.TextBox2_7 = New System.Windows.Forms.TextBox()
        Me.TextBox1_9 = New System.Windows.Forms.TextBox()
        Me.TextBox1_8 = New System.Windows.Forms.TextBox()
        Me.TextBox1_7 = New System.Windows.Forms.TextBox()
        Me.TextBox3_6 = New System.Windows.Forms.TextBox()
        Me.TextBox3_5 = New System.Windows.Forms.TextBox()
        Me.TextBox3_4 = New System.Windows.Forms.TextBox()
        Me.TextBox2_6 = New System.Windows.Forms.TextBox()
        Me.TextBox2_5 = New System.Windows.Forms.TextBox()
        Me.TextBox2_4 = New System.Windows.Forms.TextBox()
        Me.TextBox1_6 = New System.Windows.Forms.TextBox()
        Me.TextBox1_5 = New System.Windows.Forms.TextBox()
        Me.TextBox1_4 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lä_Label = New System.Windows.Forms.Label()
        Me.Lovart_Head = New System.Windows.Forms.Label()
        Me.TextBox3_3 = New System.Windows.Forms.TextBox()
        Me.TextBox3_2 = New System.Windows.Forms.TextBox()
        Me.TextBox3_1 = New System.Windows.Forms.TextBox()
        Me.TextBox2_3 = New System.Windows.Forms.TextBox()
        Me.TextBox2_2 = New System.Windows.Forms.TextBox()
        Me.TextBox2_1 = New System.Windows.Forms.TextBox()
        Me.TextBox1_3 = New System.Windows.Forms.TextBox()
        Me.TextBox1_2 = New System.Windows.Forms.TextBox()
        Me.TextBox1_1 = New System.Windows.Forms.TextBox()
        Me.TextBox6_10 = New System.Windows.Forms.TextBox()
        Me.TextBox5_10 = New System.Windows.Forms.TextBox()
        Me.TextBox4_10 = New System.Windows.Forms.TextBox()
        Me.TextBox6_9 = New System.Windows.Forms.TextBox()
        Me.TextBox6_8 = New System.Windows.Forms.TextBox()
        Me.TextBox6_7 = New System.Windows.Forms.TextBox()
        Me.TextBox5_9 = New System.Windows.Forms.TextBox()
        Me.TextBox5_8 = New System.Windows.Forms.TextBox()
        Me.TextBox5_7 = New System.Windows.Forms.TextBox()
        Me.TextBox4_9 = New System.Windows.Forms.TextBox()
        Me.TextBox4_8 = New System.Windows.Forms.TextBox()
        Me.TextBox4_7 = New System.Windows.Forms.TextBox()
        Me.TextBox6_6 = New System.Windows.Forms.TextBox()
        Me.TextBox6_5 = New System.Windows.Forms.TextBox()
        Me.TextBox6_4 = New System.Windows.Forms.TextBox()
        Me.TextBox5_6 = New System.Windows.Forms.TextBox()
        Me.TextBox5_5 = New System.Windows.Forms.TextBox()
        Me.TextBox5_4 = New System.Windows.Forms.TextBox()
        Me.TextBox4_6 = New System.Windows.Forms.TextBox()
        Me.TextBox4_5 = New System.Windows.Forms.TextBox()
        Me.TextBox4_4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6_3 = New System.Windows.Forms.TextBox()
        Me.TextBox6_2 = New System.Windows.Forms.TextBox()
        Me.TextBox6_1 = New System.Windows.Forms.TextBox()
        Me.TextBox5_3 = New System.Windows.Forms.TextBox()
        Me.TextBox5_2 = New System.Windows.Forms.TextBox()
        Me.TextBox5_1 = New System.Windows.Forms.TextBox()
        Me.TextBox4_3 = New System.Windows.Forms.TextBox()
        Me.TextBox4_2 = New System.Windows.Forms.TextBox()
        Me.TextBox4_1 = New System.Windows.Forms.TextBox()
        Me.TextBox7_10 = New System.Windows.Forms.TextBox()
        Me.TextBox7_9 = New System.Windows.Forms.TextBox()
        Me.TextBox7_8 = New System.Windows.Forms.TextBox()
        Me.TextBox7_7 = New System.Windows.Forms.TextBox()
        Me.TextBox7_6 = New System.Windows.Forms.TextBox()
        Me.TextBox7_5 = New System.Windows.Forms.TextBox()
        Me.TextBox7_4 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox7_3 = New System.Windows.Forms.TextBox()
        Me.TextBox7_2 = New System.Windows.Forms.TextBox()
        Me.TextBox7_1 = New System.Windows.Forms.TextBox()
        Me.TextBox7_11 = New System.Windows.Forms.TextBox()
        Me.TextBox6_11 = New System.Windows.Forms.TextBox()
        Me.TextBox5_11 = New System.Windows.Forms.TextBox()
        Me.TextBox4_11 = New System.Windows.Forms.TextBox()
        Me.Month_Label_11 = New System.Windows.Forms.Label()
        Me.TextBox3_11 = New System.Windows.Forms.TextBox()
        Me.TextBox2_11 = New System.Windows.Forms.TextBox()
        Me.TextBox1_11 = New System.Windows.Forms.TextBox()
        Me.SortLabel_11 = New System.Windows.Forms.Label()
        Me.SortLabel_10 = New System.Windows.Forms.Label()
        Me.SortLabel_9 = New System.Windows.Forms.Label()
        Me.SortLabel_8 = New System.Windows.Forms.Label()
        Me.SortLabel_7 = New System.Windows.Forms.Label()
        Me.SortLabel_6 = New System.Windows.Forms.Label()
        Me.SortLabel_5 = New System.Windows.Forms.Label()
        Me.SortLabel_4 = New System.Windows.Forms.Label()
        Me.SortLabel_3 = New System.Windows.Forms.Label()
        Me.SortLabel_2 = New System.Windows.Forms.Label()
        Me.SortLabel_1 = New System.Windows.Forms.Label()
        Me.Pres_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Kännslighetsanalys_Label = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Månad_ComboBox = New System.Windows.Forms.ComboBox()
        Me.TextBox8_11 = New System.Windows.Forms.TextBox()
        Me.TextBox8_10 = New System.Windows.Forms.TextBox()
        Me.TextBox8_9 = New System.Windows.Forms.TextBox()
        Me.TextBox8_8 = New System.Windows.Forms.TextBox()
        Me.TextBox8_7 = New System.Windows.Forms.TextBox()
        Me.TextBox8_6 = New System.Windows.Forms.TextBox()
        Me.TextBox8_5 = New System.Windows.Forms.TextBox()
        Me.TextBox8_4 = New System.Windows.Forms.TextBox()
        Me.TextBox8_3 = New System.Windows.Forms.TextBox()
        Me.TextBox8_2 = New System.Windows.Forms.TextBox()
        Me.TextBox8_1 = New System.Windows.Forms.TextBox()
        Me.Label_Head_2_1 = New System.Windows.Forms.Label()
        Me.SortLabel_2_11 = New System.Windows.Forms.Label()
        Me.SortLabel_2_10 = New System.Windows.Forms.Label()
        Me.SortLabel_2_9 = New System.Windows.Forms.Label()
        Me.SortLabel_2_8 = New System.Windows.Forms.Label()
        Me.SortLabel_2_7 = New System.Windows.Forms.Label()
        Me.SortLabel_2_6 = New System.Windows.Forms.Label()
        Me.SortLabel_2_5 = New System.Windows.Forms.Label()
        Me.SortLabel_2_4 = New System.Windows.Forms.Label()
        Me.SortLabel_2_3 = New System.Windows.Forms.Label()
        Me.SortLabel_2_2 = New System.Windows.Forms.Label()
        Me.SortLabel_2_1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Bastryck_Text = New System.Windows.Forms.TextBox()
        Me.TextBox9_11 = New System.Windows.Forms.TextBox()
        Me.TextBox9_10 = New System.Windows.Forms.TextBox()
        Me.TextBox9_9 = New System.Windows.Forms.TextBox()
        Me.TextBox9_8 = New System.Windows.Forms.TextBox()
        Me.TextBox9_7 = New System.Windows.Forms.TextBox()
        Me.TextBox9_6 = New System.Windows.Forms.TextBox()
        Me.TextBox9_5 = New System.Windows.Forms.TextBox()
        Me.TextBox9_4 = New System.Windows.Forms.TextBox()
        Me.TextBox9_3 = New System.Windows.Forms.TextBox()
        Me.TextBox9_2 = New System.Windows.Forms.TextBox()
        Me.TextBox9_1 = New System.Windows.Forms.TextBox()
        Me.Label_Head_2_2 = New System.Windows.Forms.Label()
        Me.TextBoxA_11 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_10 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_9 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_8 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_7 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_6 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_5 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_4 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_3 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_2 = New System.Windows.Forms.TextBox()
        Me.TextBoxA_1 = New System.Windows.Forms.TextBox()
        Me.Label_Head_2_3 = New System.Windows.Forms.Label()
        Me.TextBoxB_11 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_10 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_9 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_8 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_7 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_6 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_5 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_4 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_3 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_2 = New System.Windows.Forms.TextBox()
        Me.TextBoxB_1 = New System.Windows.Forms.TextBox()
        Me.Label_Head_2_4 = New System.Windows.Forms.Label()
        Me.TextBoxC_11 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_10 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_9 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_8 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_7 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_6 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_5 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_4 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_3 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_2 = New System.Windows.Forms.TextBox()
        Me.TextBoxC_1 = New System.Windows.Forms.TextBox()
        Me.Label_Head_2_5 = New System.Windows.Forms.Label()
        Me.TextBoxD_11 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_10 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_9 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_8 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_7 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_6 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_5 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_4 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_3 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_2 = New System.Windows.Forms.TextBox()
        Me.TextBoxD_1 = New System.Windows.Forms.TextBox()
        Me.Label_Head_2_6 = New System.Windows.Forms.Label()
        Me.TextBoxE_11 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_10 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_9 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_8 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_7 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_6 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_5 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_4 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_3 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_2 = New System.Windows.Forms.TextBox()
        Me.TextBoxE_1 = New System.Windows.Forms.TextBox()
        Me.Totaltryck = New System.Windows.Forms.Label()
        Me.Select_fasad = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxF_11 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_10 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_9 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_8 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_7 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_6 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_5 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_4 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_3 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_2 = New System.Windows.Forms.TextBox()
        Me.TextBoxF_1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Detaljsiffror_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox7_12 = New System.Windows.Forms.TextBox()
        Me.Month_Label_12 = New System.Windows.Forms.Label()
        Me.SortLabel_12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'VånVal_Label
        '
        Me.VånVal_Label.AutoSize = True
        Me.VånVal_Label.Location = New System.Drawing.Point(1321, 4)
        Me.VånVal_Label.Name = "VånVal_Label"
        Me.VånVal_Label.Size = New System.Drawing.Size(56, 13)
        Me.VånVal_Label.TabIndex = 311
        Me.VånVal_Label.Text = "Medelvind"
        '
        'Bastryck_Head
        '
        Me.Bastryck_Head.AutoSize = True
        Me.Bastryck_Head.Location = New System.Drawing.Point(587, 27)
        Me.Bastryck_Head.Name = "Bastryck_Head"
        Me.Bastryck_Head.Size = New System.Drawing.Size(48, 13)
        Me.Bastryck_Head.TabIndex = 310
        Me.Bastryck_Head.Text = "Bastryck"
        '
        'Month_Label_10
        '
        Me.Month_Label_10.Location = New System.Drawing.Point(17, 373)
        Me.Month_Label_10.Name = "Month_Label_10"
        Me.Month_Label_10.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_10.TabIndex = 283
        Me.Month_Label_10.Text = "Sort"
        Me.Month_Label_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_09
        '
        Me.Month_Label_09.Location = New System.Drawing.Point(17, 347)
        Me.Month_Label_09.Name = "Month_Label_09"
        Me.Month_Label_09.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_09.TabIndex = 282
        Me.Month_Label_09.Text = "Sort"
        Me.Month_Label_09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_08
        '
        Me.Month_Label_08.Location = New System.Drawing.Point(17, 321)
        Me.Month_Label_08.Name = "Month_Label_08"
        Me.Month_Label_08.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_08.TabIndex = 281
        Me.Month_Label_08.Text = "Sort"
        Me.Month_Label_08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_07
        '
        Me.Month_Label_07.Location = New System.Drawing.Point(17, 295)
        Me.Month_Label_07.Name = "Month_Label_07"
        Me.Month_Label_07.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_07.TabIndex = 280
        Me.Month_Label_07.Text = "Sort"
        Me.Month_Label_07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_06
        '
        Me.Month_Label_06.Location = New System.Drawing.Point(17, 269)
        Me.Month_Label_06.Name = "Month_Label_06"
        Me.Month_Label_06.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_06.TabIndex = 279
        Me.Month_Label_06.Text = "Sort"
        Me.Month_Label_06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_05
        '
        Me.Month_Label_05.Location = New System.Drawing.Point(17, 233)
        Me.Month_Label_05.Name = "Month_Label_05"
        Me.Month_Label_05.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_05.TabIndex = 278
        Me.Month_Label_05.Text = "Sort"
        Me.Month_Label_05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_04
        '
        Me.Month_Label_04.Location = New System.Drawing.Point(17, 207)
        Me.Month_Label_04.Name = "Month_Label_04"
        Me.Month_Label_04.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_04.TabIndex = 277
        Me.Month_Label_04.Text = "Sort"
        Me.Month_Label_04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_03
        '
        Me.Month_Label_03.Location = New System.Drawing.Point(17, 181)
        Me.Month_Label_03.Name = "Month_Label_03"
        Me.Month_Label_03.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_03.TabIndex = 276
        Me.Month_Label_03.Text = "Sort"
        Me.Month_Label_03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_02
        '
        Me.Month_Label_02.Location = New System.Drawing.Point(17, 155)
        Me.Month_Label_02.Name = "Month_Label_02"
        Me.Month_Label_02.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_02.TabIndex = 275
        Me.Month_Label_02.Text = "Sort"
        Me.Month_Label_02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Month_Label_01
        '
        Me.Month_Label_01.Location = New System.Drawing.Point(17, 129)
        Me.Month_Label_01.Name = "Month_Label_01"
        Me.Month_Label_01.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_01.TabIndex = 274
        Me.Month_Label_01.Text = "Sort"
        Me.Month_Label_01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Parameter_Label
        '
        Me.Parameter_Label.AutoSize = True
        Me.Parameter_Label.Location = New System.Drawing.Point(988, 4)
        Me.Parameter_Label.Name = "Parameter_Label"
        Me.Parameter_Label.Size = New System.Drawing.Size(66, 13)
        Me.Parameter_Label.TabIndex = 237
        Me.Parameter_Label.Text = "Formfaktorer"
        '
        'TextBox3_10
        '
        Me.TextBox3_10.Location = New System.Drawing.Point(345, 371)
        Me.TextBox3_10.Name = "TextBox3_10"
        Me.TextBox3_10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_10.TabIndex = 222
        '
        'TextBox2_10
        '
        Me.TextBox2_10.Location = New System.Drawing.Point(259, 371)
        Me.TextBox2_10.Name = "TextBox2_10"
        Me.TextBox2_10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_10.TabIndex = 219
        '
        'TextBox1_10
        '
        Me.TextBox1_10.Location = New System.Drawing.Point(173, 371)
        Me.TextBox1_10.Name = "TextBox1_10"
        Me.TextBox1_10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_10.TabIndex = 216
        '
        'TextBox3_9
        '
        Me.TextBox3_9.Location = New System.Drawing.Point(345, 344)
        Me.TextBox3_9.Name = "TextBox3_9"
        Me.TextBox3_9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_9.TabIndex = 215
        '
        'TextBox3_8
        '
        Me.TextBox3_8.Location = New System.Drawing.Point(345, 318)
        Me.TextBox3_8.Name = "TextBox3_8"
        Me.TextBox3_8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_8.TabIndex = 214
        '
        'TextBox3_7
        '
        Me.TextBox3_7.Location = New System.Drawing.Point(345, 292)
        Me.TextBox3_7.Name = "TextBox3_7"
        Me.TextBox3_7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_7.TabIndex = 213
        '
        'TextBox2_9
        '
        Me.TextBox2_9.Location = New System.Drawing.Point(259, 344)
        Me.TextBox2_9.Name = "TextBox2_9"
        Me.TextBox2_9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_9.TabIndex = 212
        '
        'TextBox2_8
        '
        Me.TextBox2_8.Location = New System.Drawing.Point(259, 318)
        Me.TextBox2_8.Name = "TextBox2_8"
        Me.TextBox2_8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_8.TabIndex = 211
        '
        'TextBox2_7
        '
        Me.TextBox2_7.Location = New System.Drawing.Point(259, 292)
        Me.TextBox2_7.Name = "TextBox2_7"
        Me.TextBox2_7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_7.TabIndex = 210
        '
        'TextBox1_9
        '
        Me.TextBox1_9.Location = New System.Drawing.Point(173, 344)
        Me.TextBox1_9.Name = "TextBox1_9"
        Me.TextBox1_9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_9.TabIndex = 209
        '
        'TextBox1_8
        '
        Me.TextBox1_8.Location = New System.Drawing.Point(173, 318)
        Me.TextBox1_8.Name = "TextBox1_8"
        Me.TextBox1_8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_8.TabIndex = 208
        '
        'TextBox1_7
        '
        Me.TextBox1_7.Location = New System.Drawing.Point(173, 292)
        Me.TextBox1_7.Name = "TextBox1_7"
        Me.TextBox1_7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_7.TabIndex = 207
        '
        'TextBox3_6
        '
        Me.TextBox3_6.Location = New System.Drawing.Point(345, 266)
        Me.TextBox3_6.Name = "TextBox3_6"
        Me.TextBox3_6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_6.TabIndex = 206
        '
        'TextBox3_5
        '
        Me.TextBox3_5.Location = New System.Drawing.Point(345, 230)
        Me.TextBox3_5.Name = "TextBox3_5"
        Me.TextBox3_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_5.TabIndex = 205
        '
        'TextBox3_4
        '
        Me.TextBox3_4.Location = New System.Drawing.Point(345, 204)
        Me.TextBox3_4.Name = "TextBox3_4"
        Me.TextBox3_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_4.TabIndex = 204
        '
        'TextBox2_6
        '
        Me.TextBox2_6.Location = New System.Drawing.Point(259, 266)
        Me.TextBox2_6.Name = "TextBox2_6"
        Me.TextBox2_6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_6.TabIndex = 203
        '
        'TextBox2_5
        '
        Me.TextBox2_5.Location = New System.Drawing.Point(259, 230)
        Me.TextBox2_5.Name = "TextBox2_5"
        Me.TextBox2_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_5.TabIndex = 202
        '
        'TextBox2_4
        '
        Me.TextBox2_4.Location = New System.Drawing.Point(259, 204)
        Me.TextBox2_4.Name = "TextBox2_4"
        Me.TextBox2_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_4.TabIndex = 201
        '
        'TextBox1_6
        '
        Me.TextBox1_6.Location = New System.Drawing.Point(173, 266)
        Me.TextBox1_6.Name = "TextBox1_6"
        Me.TextBox1_6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_6.TabIndex = 200
        '
        'TextBox1_5
        '
        Me.TextBox1_5.Location = New System.Drawing.Point(173, 230)
        Me.TextBox1_5.Name = "TextBox1_5"
        Me.TextBox1_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_5.TabIndex = 199
        '
        'TextBox1_4
        '
        Me.TextBox1_4.Location = New System.Drawing.Point(173, 204)
        Me.TextBox1_4.Name = "TextBox1_4"
        Me.TextBox1_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_4.TabIndex = 198
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(345, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 40)
        Me.Label3.TabIndex = 197
        Me.Label3.Text = "Fasad 1 mellan lä och lovart"
        '
        'Lä_Label
        '
        Me.Lä_Label.Location = New System.Drawing.Point(259, 93)
        Me.Lä_Label.Name = "Lä_Label"
        Me.Lä_Label.Size = New System.Drawing.Size(80, 40)
        Me.Lä_Label.TabIndex = 196
        Me.Lä_Label.Text = "Lä fasad"
        '
        'Lovart_Head
        '
        Me.Lovart_Head.Location = New System.Drawing.Point(173, 93)
        Me.Lovart_Head.Name = "Lovart_Head"
        Me.Lovart_Head.Size = New System.Drawing.Size(80, 40)
        Me.Lovart_Head.TabIndex = 195
        Me.Lovart_Head.Text = "Lovart fasad"
        '
        'TextBox3_3
        '
        Me.TextBox3_3.Location = New System.Drawing.Point(345, 178)
        Me.TextBox3_3.Name = "TextBox3_3"
        Me.TextBox3_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_3.TabIndex = 194
        '
        'TextBox3_2
        '
        Me.TextBox3_2.Location = New System.Drawing.Point(345, 152)
        Me.TextBox3_2.Name = "TextBox3_2"
        Me.TextBox3_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_2.TabIndex = 193
        '
        'TextBox3_1
        '
        Me.TextBox3_1.Location = New System.Drawing.Point(345, 126)
        Me.TextBox3_1.Name = "TextBox3_1"
        Me.TextBox3_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_1.TabIndex = 192
        '
        'TextBox2_3
        '
        Me.TextBox2_3.Location = New System.Drawing.Point(259, 178)
        Me.TextBox2_3.Name = "TextBox2_3"
        Me.TextBox2_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_3.TabIndex = 191
        '
        'TextBox2_2
        '
        Me.TextBox2_2.Location = New System.Drawing.Point(259, 152)
        Me.TextBox2_2.Name = "TextBox2_2"
        Me.TextBox2_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_2.TabIndex = 190
        '
        'TextBox2_1
        '
        Me.TextBox2_1.Location = New System.Drawing.Point(259, 126)
        Me.TextBox2_1.Name = "TextBox2_1"
        Me.TextBox2_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_1.TabIndex = 189
        '
        'TextBox1_3
        '
        Me.TextBox1_3.Location = New System.Drawing.Point(173, 178)
        Me.TextBox1_3.Name = "TextBox1_3"
        Me.TextBox1_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_3.TabIndex = 188
        '
        'TextBox1_2
        '
        Me.TextBox1_2.Location = New System.Drawing.Point(173, 152)
        Me.TextBox1_2.Name = "TextBox1_2"
        Me.TextBox1_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_2.TabIndex = 187
        '
        'TextBox1_1
        '
        Me.TextBox1_1.Location = New System.Drawing.Point(173, 126)
        Me.TextBox1_1.Name = "TextBox1_1"
        Me.TextBox1_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_1.TabIndex = 186
        '
        'TextBox6_10
        '
        Me.TextBox6_10.Location = New System.Drawing.Point(603, 371)
        Me.TextBox6_10.Name = "TextBox6_10"
        Me.TextBox6_10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_10.TabIndex = 348
        '
        'TextBox5_10
        '
        Me.TextBox5_10.Location = New System.Drawing.Point(517, 371)
        Me.TextBox5_10.Name = "TextBox5_10"
        Me.TextBox5_10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_10.TabIndex = 345
        '
        'TextBox4_10
        '
        Me.TextBox4_10.Location = New System.Drawing.Point(431, 371)
        Me.TextBox4_10.Name = "TextBox4_10"
        Me.TextBox4_10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_10.TabIndex = 342
        '
        'TextBox6_9
        '
        Me.TextBox6_9.Location = New System.Drawing.Point(603, 344)
        Me.TextBox6_9.Name = "TextBox6_9"
        Me.TextBox6_9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_9.TabIndex = 341
        '
        'TextBox6_8
        '
        Me.TextBox6_8.Location = New System.Drawing.Point(603, 318)
        Me.TextBox6_8.Name = "TextBox6_8"
        Me.TextBox6_8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_8.TabIndex = 340
        '
        'TextBox6_7
        '
        Me.TextBox6_7.Location = New System.Drawing.Point(603, 292)
        Me.TextBox6_7.Name = "TextBox6_7"
        Me.TextBox6_7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_7.TabIndex = 339
        '
        'TextBox5_9
        '
        Me.TextBox5_9.Location = New System.Drawing.Point(517, 344)
        Me.TextBox5_9.Name = "TextBox5_9"
        Me.TextBox5_9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_9.TabIndex = 338
        '
        'TextBox5_8
        '
        Me.TextBox5_8.Location = New System.Drawing.Point(517, 318)
        Me.TextBox5_8.Name = "TextBox5_8"
        Me.TextBox5_8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_8.TabIndex = 337
        '
        'TextBox5_7
        '
        Me.TextBox5_7.Location = New System.Drawing.Point(517, 292)
        Me.TextBox5_7.Name = "TextBox5_7"
        Me.TextBox5_7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_7.TabIndex = 336
        '
        'TextBox4_9
        '
        Me.TextBox4_9.Location = New System.Drawing.Point(431, 344)
        Me.TextBox4_9.Name = "TextBox4_9"
        Me.TextBox4_9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_9.TabIndex = 335
        '
        'TextBox4_8
        '
        Me.TextBox4_8.Location = New System.Drawing.Point(431, 318)
        Me.TextBox4_8.Name = "TextBox4_8"
        Me.TextBox4_8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_8.TabIndex = 334
        '
        'TextBox4_7
        '
        Me.TextBox4_7.Location = New System.Drawing.Point(431, 292)
        Me.TextBox4_7.Name = "TextBox4_7"
        Me.TextBox4_7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_7.TabIndex = 333
        '
        'TextBox6_6
        '
        Me.TextBox6_6.Location = New System.Drawing.Point(603, 266)
        Me.TextBox6_6.Name = "TextBox6_6"
        Me.TextBox6_6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_6.TabIndex = 332
        '
        'TextBox6_5
        '
        Me.TextBox6_5.Location = New System.Drawing.Point(603, 230)
        Me.TextBox6_5.Name = "TextBox6_5"
        Me.TextBox6_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_5.TabIndex = 331
        '
        'TextBox6_4
        '
        Me.TextBox6_4.Location = New System.Drawing.Point(603, 204)
        Me.TextBox6_4.Name = "TextBox6_4"
        Me.TextBox6_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_4.TabIndex = 330
        '
        'TextBox5_6
        '
        Me.TextBox5_6.Location = New System.Drawing.Point(517, 266)
        Me.TextBox5_6.Name = "TextBox5_6"
        Me.TextBox5_6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_6.TabIndex = 329
        '
        'TextBox5_5
        '
        Me.TextBox5_5.Location = New System.Drawing.Point(517, 230)
        Me.TextBox5_5.Name = "TextBox5_5"
        Me.TextBox5_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_5.TabIndex = 328
        '
        'TextBox5_4
        '
        Me.TextBox5_4.Location = New System.Drawing.Point(517, 204)
        Me.TextBox5_4.Name = "TextBox5_4"
        Me.TextBox5_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_4.TabIndex = 327
        '
        'TextBox4_6
        '
        Me.TextBox4_6.Location = New System.Drawing.Point(431, 266)
        Me.TextBox4_6.Name = "TextBox4_6"
        Me.TextBox4_6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_6.TabIndex = 326
        '
        'TextBox4_5
        '
        Me.TextBox4_5.Location = New System.Drawing.Point(431, 230)
        Me.TextBox4_5.Name = "TextBox4_5"
        Me.TextBox4_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_5.TabIndex = 325
        '
        'TextBox4_4
        '
        Me.TextBox4_4.Location = New System.Drawing.Point(431, 204)
        Me.TextBox4_4.Name = "TextBox4_4"
        Me.TextBox4_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_4.TabIndex = 324
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(603, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 40)
        Me.Label4.TabIndex = 323
        Me.Label4.Text = "Fläkt"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(517, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 40)
        Me.Label5.TabIndex = 322
        Me.Label5.Text = "Tak"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(431, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 40)
        Me.Label6.TabIndex = 321
        Me.Label6.Text = "Fasad 2 mellan lä och lovart"
        '
        'TextBox6_3
        '
        Me.TextBox6_3.Location = New System.Drawing.Point(603, 178)
        Me.TextBox6_3.Name = "TextBox6_3"
        Me.TextBox6_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_3.TabIndex = 320
        '
        'TextBox6_2
        '
        Me.TextBox6_2.Location = New System.Drawing.Point(603, 152)
        Me.TextBox6_2.Name = "TextBox6_2"
        Me.TextBox6_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_2.TabIndex = 319
        '
        'TextBox6_1
        '
        Me.TextBox6_1.Location = New System.Drawing.Point(603, 126)
        Me.TextBox6_1.Name = "TextBox6_1"
        Me.TextBox6_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_1.TabIndex = 318
        '
        'TextBox5_3
        '
        Me.TextBox5_3.Location = New System.Drawing.Point(517, 178)
        Me.TextBox5_3.Name = "TextBox5_3"
        Me.TextBox5_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_3.TabIndex = 317
        '
        'TextBox5_2
        '
        Me.TextBox5_2.Location = New System.Drawing.Point(517, 152)
        Me.TextBox5_2.Name = "TextBox5_2"
        Me.TextBox5_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_2.TabIndex = 316
        '
        'TextBox5_1
        '
        Me.TextBox5_1.Location = New System.Drawing.Point(517, 126)
        Me.TextBox5_1.Name = "TextBox5_1"
        Me.TextBox5_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_1.TabIndex = 315
        '
        'TextBox4_3
        '
        Me.TextBox4_3.Location = New System.Drawing.Point(431, 178)
        Me.TextBox4_3.Name = "TextBox4_3"
        Me.TextBox4_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_3.TabIndex = 314
        '
        'TextBox4_2
        '
        Me.TextBox4_2.Location = New System.Drawing.Point(431, 152)
        Me.TextBox4_2.Name = "TextBox4_2"
        Me.TextBox4_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_2.TabIndex = 313
        '
        'TextBox4_1
        '
        Me.TextBox4_1.Location = New System.Drawing.Point(431, 126)
        Me.TextBox4_1.Name = "TextBox4_1"
        Me.TextBox4_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_1.TabIndex = 312
        '
        'TextBox7_10
        '
        Me.TextBox7_10.Location = New System.Drawing.Point(689, 371)
        Me.TextBox7_10.Name = "TextBox7_10"
        Me.TextBox7_10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_10.TabIndex = 397
        '
        'TextBox7_9
        '
        Me.TextBox7_9.Location = New System.Drawing.Point(689, 344)
        Me.TextBox7_9.Name = "TextBox7_9"
        Me.TextBox7_9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_9.TabIndex = 396
        '
        'TextBox7_8
        '
        Me.TextBox7_8.Location = New System.Drawing.Point(689, 318)
        Me.TextBox7_8.Name = "TextBox7_8"
        Me.TextBox7_8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_8.TabIndex = 395
        '
        'TextBox7_7
        '
        Me.TextBox7_7.Location = New System.Drawing.Point(689, 292)
        Me.TextBox7_7.Name = "TextBox7_7"
        Me.TextBox7_7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_7.TabIndex = 394
        '
        'TextBox7_6
        '
        Me.TextBox7_6.Location = New System.Drawing.Point(689, 266)
        Me.TextBox7_6.Name = "TextBox7_6"
        Me.TextBox7_6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_6.TabIndex = 393
        '
        'TextBox7_5
        '
        Me.TextBox7_5.Location = New System.Drawing.Point(689, 230)
        Me.TextBox7_5.Name = "TextBox7_5"
        Me.TextBox7_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_5.TabIndex = 392
        '
        'TextBox7_4
        '
        Me.TextBox7_4.Location = New System.Drawing.Point(689, 204)
        Me.TextBox7_4.Name = "TextBox7_4"
        Me.TextBox7_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_4.TabIndex = 391
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(689, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 40)
        Me.Label1.TabIndex = 390
        Me.Label1.Text = "Summa för våning"
        '
        'TextBox7_3
        '
        Me.TextBox7_3.Location = New System.Drawing.Point(689, 178)
        Me.TextBox7_3.Name = "TextBox7_3"
        Me.TextBox7_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_3.TabIndex = 389
        '
        'TextBox7_2
        '
        Me.TextBox7_2.Location = New System.Drawing.Point(689, 152)
        Me.TextBox7_2.Name = "TextBox7_2"
        Me.TextBox7_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_2.TabIndex = 388
        '
        'TextBox7_1
        '
        Me.TextBox7_1.Location = New System.Drawing.Point(689, 126)
        Me.TextBox7_1.Name = "TextBox7_1"
        Me.TextBox7_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_1.TabIndex = 387
        '
        'TextBox7_11
        '
        Me.TextBox7_11.Location = New System.Drawing.Point(689, 410)
        Me.TextBox7_11.Name = "TextBox7_11"
        Me.TextBox7_11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_11.TabIndex = 405
        '
        'TextBox6_11
        '
        Me.TextBox6_11.Location = New System.Drawing.Point(603, 410)
        Me.TextBox6_11.Name = "TextBox6_11"
        Me.TextBox6_11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6_11.TabIndex = 404
        '
        'TextBox5_11
        '
        Me.TextBox5_11.Location = New System.Drawing.Point(517, 410)
        Me.TextBox5_11.Name = "TextBox5_11"
        Me.TextBox5_11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5_11.TabIndex = 403
        '
        'TextBox4_11
        '
        Me.TextBox4_11.Location = New System.Drawing.Point(431, 410)
        Me.TextBox4_11.Name = "TextBox4_11"
        Me.TextBox4_11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4_11.TabIndex = 402
        '
        'Month_Label_11
        '
        Me.Month_Label_11.Location = New System.Drawing.Point(17, 412)
        Me.Month_Label_11.Name = "Month_Label_11"
        Me.Month_Label_11.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_11.TabIndex = 401
        Me.Month_Label_11.Text = "Sort"
        Me.Month_Label_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3_11
        '
        Me.TextBox3_11.Location = New System.Drawing.Point(345, 410)
        Me.TextBox3_11.Name = "TextBox3_11"
        Me.TextBox3_11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3_11.TabIndex = 400
        '
        'TextBox2_11
        '
        Me.TextBox2_11.Location = New System.Drawing.Point(259, 410)
        Me.TextBox2_11.Name = "TextBox2_11"
        Me.TextBox2_11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2_11.TabIndex = 399
        '
        'TextBox1_11
        '
        Me.TextBox1_11.Location = New System.Drawing.Point(173, 410)
        Me.TextBox1_11.Name = "TextBox1_11"
        Me.TextBox1_11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1_11.TabIndex = 398
        '
        'SortLabel_11
        '
        Me.SortLabel_11.AutoSize = True
        Me.SortLabel_11.Location = New System.Drawing.Point(775, 413)
        Me.SortLabel_11.Name = "SortLabel_11"
        Me.SortLabel_11.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_11.TabIndex = 416
        Me.SortLabel_11.Text = "Sort"
        '
        'SortLabel_10
        '
        Me.SortLabel_10.AutoSize = True
        Me.SortLabel_10.Location = New System.Drawing.Point(775, 374)
        Me.SortLabel_10.Name = "SortLabel_10"
        Me.SortLabel_10.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_10.TabIndex = 415
        Me.SortLabel_10.Text = "Sort"
        '
        'SortLabel_9
        '
        Me.SortLabel_9.AutoSize = True
        Me.SortLabel_9.Location = New System.Drawing.Point(775, 347)
        Me.SortLabel_9.Name = "SortLabel_9"
        Me.SortLabel_9.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_9.TabIndex = 414
        Me.SortLabel_9.Text = "Sort"
        '
        'SortLabel_8
        '
        Me.SortLabel_8.AutoSize = True
        Me.SortLabel_8.Location = New System.Drawing.Point(775, 321)
        Me.SortLabel_8.Name = "SortLabel_8"
        Me.SortLabel_8.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_8.TabIndex = 413
        Me.SortLabel_8.Text = "Sort"
        '
        'SortLabel_7
        '
        Me.SortLabel_7.AutoSize = True
        Me.SortLabel_7.Location = New System.Drawing.Point(775, 295)
        Me.SortLabel_7.Name = "SortLabel_7"
        Me.SortLabel_7.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_7.TabIndex = 412
        Me.SortLabel_7.Text = "Sort"
        '
        'SortLabel_6
        '
        Me.SortLabel_6.AutoSize = True
        Me.SortLabel_6.Location = New System.Drawing.Point(775, 269)
        Me.SortLabel_6.Name = "SortLabel_6"
        Me.SortLabel_6.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_6.TabIndex = 411
        Me.SortLabel_6.Text = "Sort"
        '
        'SortLabel_5
        '
        Me.SortLabel_5.AutoSize = True
        Me.SortLabel_5.Location = New System.Drawing.Point(775, 233)
        Me.SortLabel_5.Name = "SortLabel_5"
        Me.SortLabel_5.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_5.TabIndex = 410
        Me.SortLabel_5.Text = "Sort"
        '
        'SortLabel_4
        '
        Me.SortLabel_4.AutoSize = True
        Me.SortLabel_4.Location = New System.Drawing.Point(775, 207)
        Me.SortLabel_4.Name = "SortLabel_4"
        Me.SortLabel_4.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_4.TabIndex = 409
        Me.SortLabel_4.Text = "Sort"
        '
        'SortLabel_3
        '
        Me.SortLabel_3.AutoSize = True
        Me.SortLabel_3.Location = New System.Drawing.Point(775, 181)
        Me.SortLabel_3.Name = "SortLabel_3"
        Me.SortLabel_3.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_3.TabIndex = 408
        Me.SortLabel_3.Text = "Sort"
        '
        'SortLabel_2
        '
        Me.SortLabel_2.AutoSize = True
        Me.SortLabel_2.Location = New System.Drawing.Point(775, 155)
        Me.SortLabel_2.Name = "SortLabel_2"
        Me.SortLabel_2.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_2.TabIndex = 407
        Me.SortLabel_2.Text = "Sort"
        '
        'SortLabel_1
        '
        Me.SortLabel_1.AutoSize = True
        Me.SortLabel_1.Location = New System.Drawing.Point(775, 129)
        Me.SortLabel_1.Name = "SortLabel_1"
        Me.SortLabel_1.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_1.TabIndex = 406
        Me.SortLabel_1.Text = "Sort"
        '
        'Pres_ComboBox
        '
        Me.Pres_ComboBox.FormattingEnabled = True
        Me.Pres_ComboBox.Location = New System.Drawing.Point(355, 24)
        Me.Pres_ComboBox.Name = "Pres_ComboBox"
        Me.Pres_ComboBox.Size = New System.Drawing.Size(206, 21)
        Me.Pres_ComboBox.TabIndex = 417
        '
        'Kännslighetsanalys_Label
        '
        Me.Kännslighetsanalys_Label.AutoSize = True
        Me.Kännslighetsanalys_Label.Location = New System.Drawing.Point(352, 8)
        Me.Kännslighetsanalys_Label.Name = "Kännslighetsanalys_Label"
        Me.Kännslighetsanalys_Label.Size = New System.Drawing.Size(97, 13)
        Me.Kännslighetsanalys_Label.TabIndex = 418
        Me.Kännslighetsanalys_Label.Text = "Kännslighetsanalys"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(140, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 420
        Me.Label2.Text = "Månad"
        '
        'Månad_ComboBox
        '
        Me.Månad_ComboBox.FormattingEnabled = True
        Me.Månad_ComboBox.Location = New System.Drawing.Point(143, 24)
        Me.Månad_ComboBox.Name = "Månad_ComboBox"
        Me.Månad_ComboBox.Size = New System.Drawing.Size(206, 21)
        Me.Månad_ComboBox.TabIndex = 419
        '
        'TextBox8_11
        '
        Me.TextBox8_11.Location = New System.Drawing.Point(991, 410)
        Me.TextBox8_11.Name = "TextBox8_11"
        Me.TextBox8_11.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_11.TabIndex = 432
        '
        'TextBox8_10
        '
        Me.TextBox8_10.Location = New System.Drawing.Point(991, 371)
        Me.TextBox8_10.Name = "TextBox8_10"
        Me.TextBox8_10.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_10.TabIndex = 431
        '
        'TextBox8_9
        '
        Me.TextBox8_9.Location = New System.Drawing.Point(991, 344)
        Me.TextBox8_9.Name = "TextBox8_9"
        Me.TextBox8_9.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_9.TabIndex = 430
        '
        'TextBox8_8
        '
        Me.TextBox8_8.Location = New System.Drawing.Point(991, 318)
        Me.TextBox8_8.Name = "TextBox8_8"
        Me.TextBox8_8.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_8.TabIndex = 429
        '
        'TextBox8_7
        '
        Me.TextBox8_7.Location = New System.Drawing.Point(991, 292)
        Me.TextBox8_7.Name = "TextBox8_7"
        Me.TextBox8_7.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_7.TabIndex = 428
        '
        'TextBox8_6
        '
        Me.TextBox8_6.Location = New System.Drawing.Point(991, 266)
        Me.TextBox8_6.Name = "TextBox8_6"
        Me.TextBox8_6.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_6.TabIndex = 427
        '
        'TextBox8_5
        '
        Me.TextBox8_5.Location = New System.Drawing.Point(991, 230)
        Me.TextBox8_5.Name = "TextBox8_5"
        Me.TextBox8_5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_5.TabIndex = 426
        '
        'TextBox8_4
        '
        Me.TextBox8_4.Location = New System.Drawing.Point(991, 204)
        Me.TextBox8_4.Name = "TextBox8_4"
        Me.TextBox8_4.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_4.TabIndex = 425
        '
        'TextBox8_3
        '
        Me.TextBox8_3.Location = New System.Drawing.Point(991, 178)
        Me.TextBox8_3.Name = "TextBox8_3"
        Me.TextBox8_3.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_3.TabIndex = 423
        '
        'TextBox8_2
        '
        Me.TextBox8_2.Location = New System.Drawing.Point(991, 152)
        Me.TextBox8_2.Name = "TextBox8_2"
        Me.TextBox8_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_2.TabIndex = 422
        '
        'TextBox8_1
        '
        Me.TextBox8_1.Location = New System.Drawing.Point(991, 126)
        Me.TextBox8_1.Name = "TextBox8_1"
        Me.TextBox8_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8_1.TabIndex = 421
        '
        'Label_Head_2_1
        '
        Me.Label_Head_2_1.Location = New System.Drawing.Point(991, 57)
        Me.Label_Head_2_1.Name = "Label_Head_2_1"
        Me.Label_Head_2_1.Size = New System.Drawing.Size(47, 66)
        Me.Label_Head_2_1.TabIndex = 424
        Me.Label_Head_2_1.Text = "Tryck på lovart fasad"
        '
        'SortLabel_2_11
        '
        Me.SortLabel_2_11.AutoSize = True
        Me.SortLabel_2_11.Location = New System.Drawing.Point(1411, 413)
        Me.SortLabel_2_11.Name = "SortLabel_2_11"
        Me.SortLabel_2_11.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_11.TabIndex = 443
        Me.SortLabel_2_11.Text = "Pa"
        '
        'SortLabel_2_10
        '
        Me.SortLabel_2_10.AutoSize = True
        Me.SortLabel_2_10.Location = New System.Drawing.Point(1411, 374)
        Me.SortLabel_2_10.Name = "SortLabel_2_10"
        Me.SortLabel_2_10.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_10.TabIndex = 442
        Me.SortLabel_2_10.Text = "Pa"
        '
        'SortLabel_2_9
        '
        Me.SortLabel_2_9.AutoSize = True
        Me.SortLabel_2_9.Location = New System.Drawing.Point(1411, 347)
        Me.SortLabel_2_9.Name = "SortLabel_2_9"
        Me.SortLabel_2_9.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_9.TabIndex = 441
        Me.SortLabel_2_9.Text = "Pa"
        '
        'SortLabel_2_8
        '
        Me.SortLabel_2_8.AutoSize = True
        Me.SortLabel_2_8.Location = New System.Drawing.Point(1411, 321)
        Me.SortLabel_2_8.Name = "SortLabel_2_8"
        Me.SortLabel_2_8.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_8.TabIndex = 440
        Me.SortLabel_2_8.Text = "Pa"
        '
        'SortLabel_2_7
        '
        Me.SortLabel_2_7.AutoSize = True
        Me.SortLabel_2_7.Location = New System.Drawing.Point(1411, 295)
        Me.SortLabel_2_7.Name = "SortLabel_2_7"
        Me.SortLabel_2_7.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_7.TabIndex = 439
        Me.SortLabel_2_7.Text = "Pa"
        '
        'SortLabel_2_6
        '
        Me.SortLabel_2_6.AutoSize = True
        Me.SortLabel_2_6.Location = New System.Drawing.Point(1411, 269)
        Me.SortLabel_2_6.Name = "SortLabel_2_6"
        Me.SortLabel_2_6.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_6.TabIndex = 438
        Me.SortLabel_2_6.Text = "Pa"
        '
        'SortLabel_2_5
        '
        Me.SortLabel_2_5.AutoSize = True
        Me.SortLabel_2_5.Location = New System.Drawing.Point(1411, 233)
        Me.SortLabel_2_5.Name = "SortLabel_2_5"
        Me.SortLabel_2_5.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_5.TabIndex = 437
        Me.SortLabel_2_5.Text = "Pa"
        '
        'SortLabel_2_4
        '
        Me.SortLabel_2_4.AutoSize = True
        Me.SortLabel_2_4.Location = New System.Drawing.Point(1411, 207)
        Me.SortLabel_2_4.Name = "SortLabel_2_4"
        Me.SortLabel_2_4.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_4.TabIndex = 436
        Me.SortLabel_2_4.Text = "Pa"
        '
        'SortLabel_2_3
        '
        Me.SortLabel_2_3.AutoSize = True
        Me.SortLabel_2_3.Location = New System.Drawing.Point(1411, 181)
        Me.SortLabel_2_3.Name = "SortLabel_2_3"
        Me.SortLabel_2_3.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_3.TabIndex = 435
        Me.SortLabel_2_3.Text = "Pa"
        '
        'SortLabel_2_2
        '
        Me.SortLabel_2_2.AutoSize = True
        Me.SortLabel_2_2.Location = New System.Drawing.Point(1411, 155)
        Me.SortLabel_2_2.Name = "SortLabel_2_2"
        Me.SortLabel_2_2.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_2.TabIndex = 434
        Me.SortLabel_2_2.Text = "Pa"
        '
        'SortLabel_2_1
        '
        Me.SortLabel_2_1.AutoSize = True
        Me.SortLabel_2_1.Location = New System.Drawing.Point(1411, 129)
        Me.SortLabel_2_1.Name = "SortLabel_2_1"
        Me.SortLabel_2_1.Size = New System.Drawing.Size(20, 13)
        Me.SortLabel_2_1.TabIndex = 433
        Me.SortLabel_2_1.Text = "Pa"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(727, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 13)
        Me.Label19.TabIndex = 445
        Me.Label19.Text = "Pa"
        '
        'Bastryck_Text
        '
        Me.Bastryck_Text.Location = New System.Drawing.Point(641, 24)
        Me.Bastryck_Text.Name = "Bastryck_Text"
        Me.Bastryck_Text.Size = New System.Drawing.Size(80, 20)
        Me.Bastryck_Text.TabIndex = 444
        '
        'TextBox9_11
        '
        Me.TextBox9_11.Location = New System.Drawing.Point(1044, 410)
        Me.TextBox9_11.Name = "TextBox9_11"
        Me.TextBox9_11.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_11.TabIndex = 457
        '
        'TextBox9_10
        '
        Me.TextBox9_10.Location = New System.Drawing.Point(1044, 371)
        Me.TextBox9_10.Name = "TextBox9_10"
        Me.TextBox9_10.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_10.TabIndex = 456
        '
        'TextBox9_9
        '
        Me.TextBox9_9.Location = New System.Drawing.Point(1044, 344)
        Me.TextBox9_9.Name = "TextBox9_9"
        Me.TextBox9_9.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_9.TabIndex = 455
        '
        'TextBox9_8
        '
        Me.TextBox9_8.Location = New System.Drawing.Point(1044, 318)
        Me.TextBox9_8.Name = "TextBox9_8"
        Me.TextBox9_8.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_8.TabIndex = 454
        '
        'TextBox9_7
        '
        Me.TextBox9_7.Location = New System.Drawing.Point(1044, 292)
        Me.TextBox9_7.Name = "TextBox9_7"
        Me.TextBox9_7.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_7.TabIndex = 453
        '
        'TextBox9_6
        '
        Me.TextBox9_6.Location = New System.Drawing.Point(1044, 266)
        Me.TextBox9_6.Name = "TextBox9_6"
        Me.TextBox9_6.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_6.TabIndex = 452
        '
        'TextBox9_5
        '
        Me.TextBox9_5.Location = New System.Drawing.Point(1044, 230)
        Me.TextBox9_5.Name = "TextBox9_5"
        Me.TextBox9_5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_5.TabIndex = 451
        '
        'TextBox9_4
        '
        Me.TextBox9_4.Location = New System.Drawing.Point(1044, 204)
        Me.TextBox9_4.Name = "TextBox9_4"
        Me.TextBox9_4.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_4.TabIndex = 450
        '
        'TextBox9_3
        '
        Me.TextBox9_3.Location = New System.Drawing.Point(1044, 178)
        Me.TextBox9_3.Name = "TextBox9_3"
        Me.TextBox9_3.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_3.TabIndex = 448
        '
        'TextBox9_2
        '
        Me.TextBox9_2.Location = New System.Drawing.Point(1044, 152)
        Me.TextBox9_2.Name = "TextBox9_2"
        Me.TextBox9_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_2.TabIndex = 447
        '
        'TextBox9_1
        '
        Me.TextBox9_1.Location = New System.Drawing.Point(1044, 126)
        Me.TextBox9_1.Name = "TextBox9_1"
        Me.TextBox9_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9_1.TabIndex = 446
        '
        'Label_Head_2_2
        '
        Me.Label_Head_2_2.Location = New System.Drawing.Point(1044, 57)
        Me.Label_Head_2_2.Name = "Label_Head_2_2"
        Me.Label_Head_2_2.Size = New System.Drawing.Size(47, 66)
        Me.Label_Head_2_2.TabIndex = 449
        Me.Label_Head_2_2.Text = "Tryck på lä fasad"
        '
        'TextBoxA_11
        '
        Me.TextBoxA_11.Location = New System.Drawing.Point(1098, 410)
        Me.TextBoxA_11.Name = "TextBoxA_11"
        Me.TextBoxA_11.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_11.TabIndex = 469
        '
        'TextBoxA_10
        '
        Me.TextBoxA_10.Location = New System.Drawing.Point(1098, 371)
        Me.TextBoxA_10.Name = "TextBoxA_10"
        Me.TextBoxA_10.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_10.TabIndex = 468
        '
        'TextBoxA_9
        '
        Me.TextBoxA_9.Location = New System.Drawing.Point(1098, 344)
        Me.TextBoxA_9.Name = "TextBoxA_9"
        Me.TextBoxA_9.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_9.TabIndex = 467
        '
        'TextBoxA_8
        '
        Me.TextBoxA_8.Location = New System.Drawing.Point(1098, 318)
        Me.TextBoxA_8.Name = "TextBoxA_8"
        Me.TextBoxA_8.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_8.TabIndex = 466
        '
        'TextBoxA_7
        '
        Me.TextBoxA_7.Location = New System.Drawing.Point(1098, 292)
        Me.TextBoxA_7.Name = "TextBoxA_7"
        Me.TextBoxA_7.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_7.TabIndex = 465
        '
        'TextBoxA_6
        '
        Me.TextBoxA_6.Location = New System.Drawing.Point(1098, 266)
        Me.TextBoxA_6.Name = "TextBoxA_6"
        Me.TextBoxA_6.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_6.TabIndex = 464
        '
        'TextBoxA_5
        '
        Me.TextBoxA_5.Location = New System.Drawing.Point(1098, 230)
        Me.TextBoxA_5.Name = "TextBoxA_5"
        Me.TextBoxA_5.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_5.TabIndex = 463
        '
        'TextBoxA_4
        '
        Me.TextBoxA_4.Location = New System.Drawing.Point(1098, 204)
        Me.TextBoxA_4.Name = "TextBoxA_4"
        Me.TextBoxA_4.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_4.TabIndex = 462
        '
        'TextBoxA_3
        '
        Me.TextBoxA_3.Location = New System.Drawing.Point(1098, 178)
        Me.TextBoxA_3.Name = "TextBoxA_3"
        Me.TextBoxA_3.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_3.TabIndex = 460
        '
        'TextBoxA_2
        '
        Me.TextBoxA_2.Location = New System.Drawing.Point(1098, 152)
        Me.TextBoxA_2.Name = "TextBoxA_2"
        Me.TextBoxA_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_2.TabIndex = 459
        '
        'TextBoxA_1
        '
        Me.TextBoxA_1.Location = New System.Drawing.Point(1098, 126)
        Me.TextBoxA_1.Name = "TextBoxA_1"
        Me.TextBoxA_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxA_1.TabIndex = 458
        '
        'Label_Head_2_3
        '
        Me.Label_Head_2_3.Location = New System.Drawing.Point(1095, 57)
        Me.Label_Head_2_3.Name = "Label_Head_2_3"
        Me.Label_Head_2_3.Size = New System.Drawing.Size(47, 66)
        Me.Label_Head_2_3.TabIndex = 461
        Me.Label_Head_2_3.Text = "Tryck på fasad 1 mellan lä och lovart"
        '
        'TextBoxB_11
        '
        Me.TextBoxB_11.Location = New System.Drawing.Point(1152, 410)
        Me.TextBoxB_11.Name = "TextBoxB_11"
        Me.TextBoxB_11.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_11.TabIndex = 481
        '
        'TextBoxB_10
        '
        Me.TextBoxB_10.Location = New System.Drawing.Point(1152, 371)
        Me.TextBoxB_10.Name = "TextBoxB_10"
        Me.TextBoxB_10.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_10.TabIndex = 480
        '
        'TextBoxB_9
        '
        Me.TextBoxB_9.Location = New System.Drawing.Point(1152, 344)
        Me.TextBoxB_9.Name = "TextBoxB_9"
        Me.TextBoxB_9.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_9.TabIndex = 479
        '
        'TextBoxB_8
        '
        Me.TextBoxB_8.Location = New System.Drawing.Point(1152, 318)
        Me.TextBoxB_8.Name = "TextBoxB_8"
        Me.TextBoxB_8.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_8.TabIndex = 478
        '
        'TextBoxB_7
        '
        Me.TextBoxB_7.Location = New System.Drawing.Point(1152, 292)
        Me.TextBoxB_7.Name = "TextBoxB_7"
        Me.TextBoxB_7.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_7.TabIndex = 477
        '
        'TextBoxB_6
        '
        Me.TextBoxB_6.Location = New System.Drawing.Point(1152, 266)
        Me.TextBoxB_6.Name = "TextBoxB_6"
        Me.TextBoxB_6.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_6.TabIndex = 476
        '
        'TextBoxB_5
        '
        Me.TextBoxB_5.Location = New System.Drawing.Point(1152, 230)
        Me.TextBoxB_5.Name = "TextBoxB_5"
        Me.TextBoxB_5.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_5.TabIndex = 475
        '
        'TextBoxB_4
        '
        Me.TextBoxB_4.Location = New System.Drawing.Point(1152, 204)
        Me.TextBoxB_4.Name = "TextBoxB_4"
        Me.TextBoxB_4.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_4.TabIndex = 474
        '
        'TextBoxB_3
        '
        Me.TextBoxB_3.Location = New System.Drawing.Point(1152, 178)
        Me.TextBoxB_3.Name = "TextBoxB_3"
        Me.TextBoxB_3.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_3.TabIndex = 472
        '
        'TextBoxB_2
        '
        Me.TextBoxB_2.Location = New System.Drawing.Point(1152, 152)
        Me.TextBoxB_2.Name = "TextBoxB_2"
        Me.TextBoxB_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_2.TabIndex = 471
        '
        'TextBoxB_1
        '
        Me.TextBoxB_1.Location = New System.Drawing.Point(1152, 126)
        Me.TextBoxB_1.Name = "TextBoxB_1"
        Me.TextBoxB_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxB_1.TabIndex = 470
        '
        'Label_Head_2_4
        '
        Me.Label_Head_2_4.Location = New System.Drawing.Point(1149, 57)
        Me.Label_Head_2_4.Name = "Label_Head_2_4"
        Me.Label_Head_2_4.Size = New System.Drawing.Size(47, 66)
        Me.Label_Head_2_4.TabIndex = 473
        Me.Label_Head_2_4.Text = "Tryck på fasad 2 mellan lä och lovart"
        '
        'TextBoxC_11
        '
        Me.TextBoxC_11.Location = New System.Drawing.Point(1208, 410)
        Me.TextBoxC_11.Name = "TextBoxC_11"
        Me.TextBoxC_11.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_11.TabIndex = 493
        '
        'TextBoxC_10
        '
        Me.TextBoxC_10.Location = New System.Drawing.Point(1208, 371)
        Me.TextBoxC_10.Name = "TextBoxC_10"
        Me.TextBoxC_10.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_10.TabIndex = 492
        '
        'TextBoxC_9
        '
        Me.TextBoxC_9.Location = New System.Drawing.Point(1208, 344)
        Me.TextBoxC_9.Name = "TextBoxC_9"
        Me.TextBoxC_9.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_9.TabIndex = 491
        '
        'TextBoxC_8
        '
        Me.TextBoxC_8.Location = New System.Drawing.Point(1208, 318)
        Me.TextBoxC_8.Name = "TextBoxC_8"
        Me.TextBoxC_8.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_8.TabIndex = 490
        '
        'TextBoxC_7
        '
        Me.TextBoxC_7.Location = New System.Drawing.Point(1208, 292)
        Me.TextBoxC_7.Name = "TextBoxC_7"
        Me.TextBoxC_7.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_7.TabIndex = 489
        '
        'TextBoxC_6
        '
        Me.TextBoxC_6.Location = New System.Drawing.Point(1208, 266)
        Me.TextBoxC_6.Name = "TextBoxC_6"
        Me.TextBoxC_6.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_6.TabIndex = 488
        '
        'TextBoxC_5
        '
        Me.TextBoxC_5.Location = New System.Drawing.Point(1208, 230)
        Me.TextBoxC_5.Name = "TextBoxC_5"
        Me.TextBoxC_5.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_5.TabIndex = 487
        '
        'TextBoxC_4
        '
        Me.TextBoxC_4.Location = New System.Drawing.Point(1208, 204)
        Me.TextBoxC_4.Name = "TextBoxC_4"
        Me.TextBoxC_4.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_4.TabIndex = 486
        '
        'TextBoxC_3
        '
        Me.TextBoxC_3.Location = New System.Drawing.Point(1208, 178)
        Me.TextBoxC_3.Name = "TextBoxC_3"
        Me.TextBoxC_3.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_3.TabIndex = 484
        '
        'TextBoxC_2
        '
        Me.TextBoxC_2.Location = New System.Drawing.Point(1208, 152)
        Me.TextBoxC_2.Name = "TextBoxC_2"
        Me.TextBoxC_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_2.TabIndex = 483
        '
        'TextBoxC_1
        '
        Me.TextBoxC_1.Location = New System.Drawing.Point(1208, 126)
        Me.TextBoxC_1.Name = "TextBoxC_1"
        Me.TextBoxC_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxC_1.TabIndex = 482
        '
        'Label_Head_2_5
        '
        Me.Label_Head_2_5.Location = New System.Drawing.Point(1205, 57)
        Me.Label_Head_2_5.Name = "Label_Head_2_5"
        Me.Label_Head_2_5.Size = New System.Drawing.Size(47, 66)
        Me.Label_Head_2_5.TabIndex = 485
        Me.Label_Head_2_5.Text = "Tryck tak"
        '
        'TextBoxD_11
        '
        Me.TextBoxD_11.Location = New System.Drawing.Point(1275, 410)
        Me.TextBoxD_11.Name = "TextBoxD_11"
        Me.TextBoxD_11.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_11.TabIndex = 505
        '
        'TextBoxD_10
        '
        Me.TextBoxD_10.Location = New System.Drawing.Point(1275, 371)
        Me.TextBoxD_10.Name = "TextBoxD_10"
        Me.TextBoxD_10.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_10.TabIndex = 504
        '
        'TextBoxD_9
        '
        Me.TextBoxD_9.Location = New System.Drawing.Point(1275, 344)
        Me.TextBoxD_9.Name = "TextBoxD_9"
        Me.TextBoxD_9.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_9.TabIndex = 503
        '
        'TextBoxD_8
        '
        Me.TextBoxD_8.Location = New System.Drawing.Point(1275, 318)
        Me.TextBoxD_8.Name = "TextBoxD_8"
        Me.TextBoxD_8.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_8.TabIndex = 502
        '
        'TextBoxD_7
        '
        Me.TextBoxD_7.Location = New System.Drawing.Point(1275, 292)
        Me.TextBoxD_7.Name = "TextBoxD_7"
        Me.TextBoxD_7.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_7.TabIndex = 501
        '
        'TextBoxD_6
        '
        Me.TextBoxD_6.Location = New System.Drawing.Point(1275, 266)
        Me.TextBoxD_6.Name = "TextBoxD_6"
        Me.TextBoxD_6.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_6.TabIndex = 500
        '
        'TextBoxD_5
        '
        Me.TextBoxD_5.Location = New System.Drawing.Point(1275, 230)
        Me.TextBoxD_5.Name = "TextBoxD_5"
        Me.TextBoxD_5.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_5.TabIndex = 499
        '
        'TextBoxD_4
        '
        Me.TextBoxD_4.Location = New System.Drawing.Point(1275, 204)
        Me.TextBoxD_4.Name = "TextBoxD_4"
        Me.TextBoxD_4.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_4.TabIndex = 498
        '
        'TextBoxD_3
        '
        Me.TextBoxD_3.Location = New System.Drawing.Point(1275, 178)
        Me.TextBoxD_3.Name = "TextBoxD_3"
        Me.TextBoxD_3.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_3.TabIndex = 496
        '
        'TextBoxD_2
        '
        Me.TextBoxD_2.Location = New System.Drawing.Point(1275, 152)
        Me.TextBoxD_2.Name = "TextBoxD_2"
        Me.TextBoxD_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_2.TabIndex = 495
        '
        'TextBoxD_1
        '
        Me.TextBoxD_1.Location = New System.Drawing.Point(1275, 126)
        Me.TextBoxD_1.Name = "TextBoxD_1"
        Me.TextBoxD_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxD_1.TabIndex = 494
        '
        'Label_Head_2_6
        '
        Me.Label_Head_2_6.Location = New System.Drawing.Point(1272, 57)
        Me.Label_Head_2_6.Name = "Label_Head_2_6"
        Me.Label_Head_2_6.Size = New System.Drawing.Size(66, 66)
        Me.Label_Head_2_6.TabIndex = 497
        Me.Label_Head_2_6.Text = "Skorstens- tryck"
        '
        'TextBoxE_11
        '
        Me.TextBoxE_11.Location = New System.Drawing.Point(1344, 410)
        Me.TextBoxE_11.Name = "TextBoxE_11"
        Me.TextBoxE_11.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_11.TabIndex = 517
        '
        'TextBoxE_10
        '
        Me.TextBoxE_10.Location = New System.Drawing.Point(1344, 371)
        Me.TextBoxE_10.Name = "TextBoxE_10"
        Me.TextBoxE_10.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_10.TabIndex = 516
        '
        'TextBoxE_9
        '
        Me.TextBoxE_9.Location = New System.Drawing.Point(1344, 344)
        Me.TextBoxE_9.Name = "TextBoxE_9"
        Me.TextBoxE_9.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_9.TabIndex = 515
        '
        'TextBoxE_8
        '
        Me.TextBoxE_8.Location = New System.Drawing.Point(1344, 318)
        Me.TextBoxE_8.Name = "TextBoxE_8"
        Me.TextBoxE_8.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_8.TabIndex = 514
        '
        'TextBoxE_7
        '
        Me.TextBoxE_7.Location = New System.Drawing.Point(1344, 292)
        Me.TextBoxE_7.Name = "TextBoxE_7"
        Me.TextBoxE_7.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_7.TabIndex = 513
        '
        'TextBoxE_6
        '
        Me.TextBoxE_6.Location = New System.Drawing.Point(1344, 266)
        Me.TextBoxE_6.Name = "TextBoxE_6"
        Me.TextBoxE_6.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_6.TabIndex = 512
        '
        'TextBoxE_5
        '
        Me.TextBoxE_5.Location = New System.Drawing.Point(1344, 230)
        Me.TextBoxE_5.Name = "TextBoxE_5"
        Me.TextBoxE_5.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_5.TabIndex = 511
        '
        'TextBoxE_4
        '
        Me.TextBoxE_4.Location = New System.Drawing.Point(1344, 204)
        Me.TextBoxE_4.Name = "TextBoxE_4"
        Me.TextBoxE_4.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_4.TabIndex = 510
        '
        'TextBoxE_3
        '
        Me.TextBoxE_3.Location = New System.Drawing.Point(1344, 178)
        Me.TextBoxE_3.Name = "TextBoxE_3"
        Me.TextBoxE_3.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_3.TabIndex = 508
        '
        'TextBoxE_2
        '
        Me.TextBoxE_2.Location = New System.Drawing.Point(1344, 152)
        Me.TextBoxE_2.Name = "TextBoxE_2"
        Me.TextBoxE_2.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_2.TabIndex = 507
        '
        'TextBoxE_1
        '
        Me.TextBoxE_1.Location = New System.Drawing.Point(1344, 126)
        Me.TextBoxE_1.Name = "TextBoxE_1"
        Me.TextBoxE_1.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxE_1.TabIndex = 506
        '
        'Totaltryck
        '
        Me.Totaltryck.Location = New System.Drawing.Point(1341, 57)
        Me.Totaltryck.Name = "Totaltryck"
        Me.Totaltryck.Size = New System.Drawing.Size(141, 66)
        Me.Totaltryck.TabIndex = 509
        Me.Totaltryck.Text = "Totaltryck över fasad"
        '
        'Select_fasad
        '
        Me.Select_fasad.FormattingEnabled = True
        Me.Select_fasad.Location = New System.Drawing.Point(1344, 77)
        Me.Select_fasad.Name = "Select_fasad"
        Me.Select_fasad.Size = New System.Drawing.Size(105, 21)
        Me.Select_fasad.TabIndex = 518
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(1208, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1.TabIndex = 523
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(1152, 20)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(50, 20)
        Me.TextBox2.TabIndex = 522
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(1098, 20)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(50, 20)
        Me.TextBox3.TabIndex = 521
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(1044, 20)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(50, 20)
        Me.TextBox4.TabIndex = 520
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(991, 20)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox5.TabIndex = 519
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(1318, 20)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(50, 20)
        Me.TextBox6.TabIndex = 524
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1375, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 525
        Me.Label8.Text = "m/s"
        '
        'TextBoxF_11
        '
        Me.TextBoxF_11.Location = New System.Drawing.Point(816, 410)
        Me.TextBoxF_11.Name = "TextBoxF_11"
        Me.TextBoxF_11.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_11.TabIndex = 537
        '
        'TextBoxF_10
        '
        Me.TextBoxF_10.Location = New System.Drawing.Point(816, 371)
        Me.TextBoxF_10.Name = "TextBoxF_10"
        Me.TextBoxF_10.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_10.TabIndex = 536
        '
        'TextBoxF_9
        '
        Me.TextBoxF_9.Location = New System.Drawing.Point(816, 344)
        Me.TextBoxF_9.Name = "TextBoxF_9"
        Me.TextBoxF_9.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_9.TabIndex = 535
        '
        'TextBoxF_8
        '
        Me.TextBoxF_8.Location = New System.Drawing.Point(816, 318)
        Me.TextBoxF_8.Name = "TextBoxF_8"
        Me.TextBoxF_8.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_8.TabIndex = 534
        '
        'TextBoxF_7
        '
        Me.TextBoxF_7.Location = New System.Drawing.Point(816, 292)
        Me.TextBoxF_7.Name = "TextBoxF_7"
        Me.TextBoxF_7.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_7.TabIndex = 533
        '
        'TextBoxF_6
        '
        Me.TextBoxF_6.Location = New System.Drawing.Point(816, 266)
        Me.TextBoxF_6.Name = "TextBoxF_6"
        Me.TextBoxF_6.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_6.TabIndex = 532
        '
        'TextBoxF_5
        '
        Me.TextBoxF_5.Location = New System.Drawing.Point(816, 230)
        Me.TextBoxF_5.Name = "TextBoxF_5"
        Me.TextBoxF_5.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_5.TabIndex = 531
        '
        'TextBoxF_4
        '
        Me.TextBoxF_4.Location = New System.Drawing.Point(816, 204)
        Me.TextBoxF_4.Name = "TextBoxF_4"
        Me.TextBoxF_4.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_4.TabIndex = 530
        '
        'TextBoxF_3
        '
        Me.TextBoxF_3.Location = New System.Drawing.Point(816, 178)
        Me.TextBoxF_3.Name = "TextBoxF_3"
        Me.TextBoxF_3.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_3.TabIndex = 528
        '
        'TextBoxF_2
        '
        Me.TextBoxF_2.Location = New System.Drawing.Point(816, 152)
        Me.TextBoxF_2.Name = "TextBoxF_2"
        Me.TextBoxF_2.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_2.TabIndex = 527
        '
        'TextBoxF_1
        '
        Me.TextBoxF_1.Location = New System.Drawing.Point(816, 126)
        Me.TextBoxF_1.Name = "TextBoxF_1"
        Me.TextBoxF_1.Size = New System.Drawing.Size(169, 20)
        Me.TextBoxF_1.TabIndex = 526
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(816, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(169, 40)
        Me.Label9.TabIndex = 529
        Me.Label9.Text = "Summa för våning"
        '
        'Detaljsiffror_ComboBox
        '
        Me.Detaljsiffror_ComboBox.FormattingEnabled = True
        Me.Detaljsiffror_ComboBox.Location = New System.Drawing.Point(816, 23)
        Me.Detaljsiffror_ComboBox.Name = "Detaljsiffror_ComboBox"
        Me.Detaljsiffror_ComboBox.Size = New System.Drawing.Size(156, 21)
        Me.Detaljsiffror_ComboBox.TabIndex = 538
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(816, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 539
        Me.Label10.Text = "Detaljsiffror"
        '
        'TextBox7_12
        '
        Me.TextBox7_12.Location = New System.Drawing.Point(689, 436)
        Me.TextBox7_12.Name = "TextBox7_12"
        Me.TextBox7_12.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7_12.TabIndex = 540
        '
        'Month_Label_12
        '
        Me.Month_Label_12.Location = New System.Drawing.Point(533, 439)
        Me.Month_Label_12.Name = "Month_Label_12"
        Me.Month_Label_12.Size = New System.Drawing.Size(150, 13)
        Me.Month_Label_12.TabIndex = 541
        Me.Month_Label_12.Text = "Sort"
        Me.Month_Label_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SortLabel_12
        '
        Me.SortLabel_12.AutoSize = True
        Me.SortLabel_12.Location = New System.Drawing.Point(775, 439)
        Me.SortLabel_12.Name = "SortLabel_12"
        Me.SortLabel_12.Size = New System.Drawing.Size(26, 13)
        Me.SortLabel_12.TabIndex = 542
        Me.SortLabel_12.Text = "Sort"
        '
        'FlowBalance_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1486, 507)
        Me.Controls.Add(Me.SortLabel_12)
        Me.Controls.Add(Me.Month_Label_12)
        Me.Controls.Add(Me.TextBox7_12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Detaljsiffror_ComboBox)
        Me.Controls.Add(Me.TextBoxF_11)
        Me.Controls.Add(Me.TextBoxF_10)
        Me.Controls.Add(Me.TextBoxF_9)
        Me.Controls.Add(Me.TextBoxF_8)
        Me.Controls.Add(Me.TextBoxF_7)
        Me.Controls.Add(Me.TextBoxF_6)
        Me.Controls.Add(Me.TextBoxF_5)
        Me.Controls.Add(Me.TextBoxF_4)
        Me.Controls.Add(Me.TextBoxF_3)
        Me.Controls.Add(Me.TextBoxF_2)
        Me.Controls.Add(Me.TextBoxF_1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Select_fasad)
        Me.Controls.Add(Me.TextBoxE_11)
        Me.Controls.Add(Me.TextBoxE_10)
        Me.Controls.Add(Me.TextBoxE_9)
        Me.Controls.Add(Me.TextBoxE_8)
        Me.Controls.Add(Me.TextBoxE_7)
        Me.Controls.Add(Me.TextBoxE_6)
        Me.Controls.Add(Me.TextBoxE_5)
        Me.Controls.Add(Me.TextBoxE_4)
        Me.Controls.Add(Me.TextBoxE_3)
        Me.Controls.Add(Me.TextBoxE_2)
        Me.Controls.Add(Me.TextBoxE_1)
        Me.Controls.Add(Me.Totaltryck)
        Me.Controls.Add(Me.TextBoxD_11)
        Me.Controls.Add(Me.TextBoxD_10)
        Me.Controls.Add(Me.TextBoxD_9)
        Me.Controls.Add(Me.TextBoxD_8)
        Me.Controls.Add(Me.TextBoxD_7)
        Me.Controls.Add(Me.TextBoxD_6)
        Me.Controls.Add(Me.TextBoxD_5)
        Me.Controls.Add(Me.TextBoxD_4)
        Me.Controls.Add(Me.TextBoxD_3)
        Me.Controls.Add(Me.TextBoxD_2)
        Me.Controls.Add(Me.TextBoxD_1)
        Me.Controls.Add(Me.Label_Head_2_6)
        Me.Controls.Add(Me.TextBoxC_11)
        Me.Controls.Add(Me.TextBoxC_10)
        Me.Controls.Add(Me.TextBoxC_9)
        Me.Controls.Add(Me.TextBoxC_8)
        Me.Controls.Add(Me.TextBoxC_7)
        Me.Controls.Add(Me.TextBoxC_6)
        Me.Controls.Add(Me.TextBoxC_5)
        Me.Controls.Add(Me.TextBoxC_4)
        Me.Controls.Add(Me.TextBoxC_3)
        Me.Controls.Add(Me.TextBoxC_2)
        Me.Controls.Add(Me.TextBoxC_1)
        Me.Controls.Add(Me.Label_Head_2_5)
        Me.Controls.Add(Me.TextBoxB_11)
        Me.Controls.Add(Me.TextBoxB_10)
        Me.Controls.Add(Me.TextBoxB_9)
        Me.Controls.Add(Me.TextBoxB_8)
        Me.Controls.Add(Me.TextBoxB_7)
        Me.Controls.Add(Me.TextBoxB_6)
        Me.Controls.Add(Me.TextBoxB_5)
        Me.Controls.Add(Me.TextBoxB_4)
        Me.Controls.Add(Me.TextBoxB_3)
        Me.Controls.Add(Me.TextBoxB_2)
        Me.Controls.Add(Me.TextBoxB_1)
        Me.Controls.Add(Me.Label_Head_2_4)
        Me.Controls.Add(Me.TextBoxA_11)
        Me.Controls.Add(Me.TextBoxA_10)
        Me.Controls.Add(Me.TextBoxA_9)
        Me.Controls.Add(Me.TextBoxA_8)
        Me.Controls.Add(Me.TextBoxA_7)
        Me.Controls.Add(Me.TextBoxA_6)
        Me.Controls.Add(Me.TextBoxA_5)
        Me.Controls.Add(Me.TextBoxA_4)
        Me.Controls.Add(Me.TextBoxA_3)
        Me.Controls.Add(Me.TextBoxA_2)
        Me.Controls.Add(Me.TextBoxA_1)
        Me.Controls.Add(Me.Label_Head_2_3)
        Me.Controls.Add(Me.TextBox9_11)
        Me.Controls.Add(Me.TextBox9_10)
        Me.Controls.Add(Me.TextBox9_9)
        Me.Controls.Add(Me.TextBox9_8)
        Me.Controls.Add(Me.TextBox9_7)
        Me.Controls.Add(Me.TextBox9_6)
        Me.Controls.Add(Me.TextBox9_5)
        Me.Controls.Add(Me.TextBox9_4)
        Me.Controls.Add(Me.TextBox9_3)
        Me.Controls.Add(Me.TextBox9_2)
        Me.Controls.Add(Me.TextBox9_1)
        Me.Controls.Add(Me.Label_Head_2_2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Bastryck_Text)
        Me.Controls.Add(Me.SortLabel_2_11)
        Me.Controls.Add(Me.SortLabel_2_10)
        Me.Controls.Add(Me.SortLabel_2_9)
        Me.Controls.Add(Me.SortLabel_2_8)
        Me.Controls.Add(Me.SortLabel_2_7)
        Me.Controls.Add(Me.SortLabel_2_6)
        Me.Controls.Add(Me.SortLabel_2_5)
        Me.Controls.Add(Me.SortLabel_2_4)
        Me.Controls.Add(Me.SortLabel_2_3)
        Me.Controls.Add(Me.SortLabel_2_2)
        Me.Controls.Add(Me.SortLabel_2_1)
        Me.Controls.Add(Me.TextBox8_11)
        Me.Controls.Add(Me.TextBox8_10)
        Me.Controls.Add(Me.TextBox8_9)
        Me.Controls.Add(Me.TextBox8_8)
        Me.Controls.Add(Me.TextBox8_7)
        Me.Controls.Add(Me.TextBox8_6)
        Me.Controls.Add(Me.TextBox8_5)
        Me.Controls.Add(Me.TextBox8_4)
        Me.Controls.Add(Me.TextBox8_3)
        Me.Controls.Add(Me.TextBox8_2)
        Me.Controls.Add(Me.TextBox8_1)
        Me.Controls.Add(Me.Label_Head_2_1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Månad_ComboBox)
        Me.Controls.Add(Me.Kännslighetsanalys_Label)
        Me.Controls.Add(Me.Pres_ComboBox)
        Me.Controls.Add(Me.SortLabel_11)
        Me.Controls.Add(Me.SortLabel_10)
        Me.Controls.Add(Me.SortLabel_9)
        Me.Controls.Add(Me.SortLabel_8)
        Me.Controls.Add(Me.SortLabel_7)
        Me.Controls.Add(Me.SortLabel_6)
        Me.Controls.Add(Me.SortLabel_5)
        Me.Controls.Add(Me.SortLabel_4)
        Me.Controls.Add(Me.SortLabel_3)
        Me.Controls.Add(Me.SortLabel_2)
        Me.Controls.Add(Me.SortLabel_1)
        Me.Controls.Add(Me.TextBox7_11)
        Me.Controls.Add(Me.TextBox6_11)
        Me.Controls.Add(Me.TextBox5_11)
        Me.Controls.Add(Me.TextBox4_11)
        Me.Controls.Add(Me.Month_Label_11)
        Me.Controls.Add(Me.TextBox3_11)
        Me.Controls.Add(Me.TextBox2_11)
        Me.Controls.Add(Me.TextBox1_11)
        Me.Controls.Add(Me.TextBox7_10)
        Me.Controls.Add(Me.TextBox7_9)
        Me.Controls.Add(Me.TextBox7_8)
        Me.Controls.Add(Me.TextBox7_7)
        Me.Controls.Add(Me.TextBox7_6)
        Me.Controls.Add(Me.TextBox7_5)
        Me.Controls.Add(Me.TextBox7_4)
        Me.Controls.Add(Me.TextBox7_3)
        Me.Controls.Add(Me.TextBox7_2)
        Me.Controls.Add(Me.TextBox7_1)
        Me.Controls.Add(Me.TextBox6_10)
        Me.Controls.Add(Me.TextBox5_10)
        Me.Controls.Add(Me.TextBox4_10)
        Me.Controls.Add(Me.TextBox6_9)
        Me.Controls.Add(Me.TextBox6_8)
        Me.Controls.Add(Me.TextBox6_7)
        Me.Controls.Add(Me.TextBox5_9)
        Me.Controls.Add(Me.TextBox5_8)
        Me.Controls.Add(Me.TextBox5_7)
        Me.Controls.Add(Me.TextBox4_9)
        Me.Controls.Add(Me.TextBox4_8)
        Me.Controls.Add(Me.TextBox4_7)
        Me.Controls.Add(Me.TextBox6_6)
        Me.Controls.Add(Me.TextBox6_5)
        Me.Controls.Add(Me.TextBox6_4)
        Me.Controls.Add(Me.TextBox5_6)
        Me.Controls.Add(Me.TextBox5_5)
        Me.Controls.Add(Me.TextBox5_4)
        Me.Controls.Add(Me.TextBox4_6)
        Me.Controls.Add(Me.TextBox4_5)
        Me.Controls.Add(Me.TextBox4_4)
        Me.Controls.Add(Me.TextBox6_3)
        Me.Controls.Add(Me.TextBox6_2)
        Me.Controls.Add(Me.TextBox6_1)
        Me.Controls.Add(Me.TextBox5_3)
        Me.Controls.Add(Me.TextBox5_2)
        Me.Controls.Add(Me.TextBox5_1)
        Me.Controls.Add(Me.TextBox4_3)
        Me.Controls.Add(Me.TextBox4_2)
        Me.Controls.Add(Me.TextBox4_1)
        Me.Controls.Add(Me.VånVal_Label)
        Me.Controls.Add(Me.Bastryck_Head)
        Me.Controls.Add(Me.Month_Label_10)
        Me.Controls.Add(Me.Month_Label_09)
        Me.Controls.Add(Me.Month_Label_08)
        Me.Controls.Add(Me.Month_Label_07)
        Me.Controls.Add(Me.Month_Label_06)
        Me.Controls.Add(Me.Month_Label_05)
        Me.Controls.Add(Me.Month_Label_04)
        Me.Controls.Add(Me.Month_Label_03)
        Me.Controls.Add(Me.Month_Label_02)
        Me.Controls.Add(Me.Month_Label_01)
        Me.Controls.Add(Me.Parameter_Label)
        Me.Controls.Add(Me.TextBox3_10)
        Me.Controls.Add(Me.TextBox2_10)
        Me.Controls.Add(Me.TextBox1_10)
        Me.Controls.Add(Me.TextBox3_9)
        Me.Controls.Add(Me.TextBox3_8)
        Me.Controls.Add(Me.TextBox3_7)
        Me.Controls.Add(Me.TextBox2_9)
        Me.Controls.Add(Me.TextBox2_8)
        Me.Controls.Add(Me.TextBox2_7)
        Me.Controls.Add(Me.TextBox1_9)
        Me.Controls.Add(Me.TextBox1_8)
        Me.Controls.Add(Me.TextBox1_7)
        Me.Controls.Add(Me.TextBox3_6)
        Me.Controls.Add(Me.TextBox3_5)
        Me.Controls.Add(Me.TextBox3_4)
        Me.Controls.Add(Me.TextBox2_6)
        Me.Controls.Add(Me.TextBox2_5)
        Me.Controls.Add(Me.TextBox2_4)
        Me.Controls.Add(Me.TextBox1_6)
        Me.Controls.Add(Me.TextBox1_5)
        Me.Controls.Add(Me.TextBox1_4)
        Me.Controls.Add(Me.TextBox3_3)
        Me.Controls.Add(Me.TextBox3_2)
        Me.Controls.Add(Me.TextBox3_1)
        Me.Controls.Add(Me.TextBox2_3)
        Me.Controls.Add(Me.TextBox2_2)
        Me.Controls.Add(Me.TextBox2_1)
        Me.Controls.Add(Me.TextBox1_3)
        Me.Controls.Add(Me.TextBox1_2)
        Me.Controls.Add(Me.TextBox1_1)
        Me.Controls.Add(Me.Lovart_Head)
        Me.Controls.Add(Me.Lä_Label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FlowBalance_Form"
        Me.Text = "FlowBalance_Form"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
