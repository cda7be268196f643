<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EKUB_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EKUB_Form))
        Me.Geometri_Button = New System.Windows.Forms.Button()
        Me.MashinePark_Button = New System.Windows.Forms.Button()
        Me.Climate_Button = New System.Windows.Forms.Button()
        Me.Energy_Button = New System.Windows.Forms.Button()
        Me.Schedule_Button = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.SaveClimate_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.eNERGIFÖRBRUKNING = New System.Windows.Forms.Button()
        Me.TextBox_11 = New System.Windows.Forms.TextBox()
        Me.TextBox_12 = New System.Windows.Forms.TextBox()
        Me.TextBox_13 = New System.Windows.Forms.TextBox()
        Me.TextBox_14 = New System.Windows.Forms.TextBox()
        Me.TextBox_15 = New System.Windows.Forms.TextBox()
        Me.TextBox_16 = New System.Windows.Forms.TextBox()
        Me.TextBox_26 = New System.Windows.Forms.TextBox()
        Me.TextBox_25 = New System.Windows.Forms.TextBox()
        Me.TextBox_24 = New System.Windows.Forms.TextBox()
        Me.TextBox_23 = New System.Windows.Forms.TextBox()
        Me.TextBox_22 = New System.Windows.Forms.TextBox()
        Me.TextBox_21 = New System.Windows.Forms.TextBox()
        Me.TextBox_36 = New System.Windows.Forms.TextBox()
        Me.TextBox_35 = New System.Windows.Forms.TextBox()
        Me.TextBox_34 = New System.Windows.Forms.TextBox()
        Me.TextBox_33 = New System.Windows.Forms.TextBox()
        Me.TextBox_32 = New System.Windows.Forms.TextBox()
        Me.TextBox_31 = New System.Windows.Forms.TextBox()
        Me.TextBox_312 = New System.Windows.Forms.TextBox()
        Me.TextBox_311 = New System.Windows.Forms.TextBox()
        Me.TextBox_310 = New System.Windows.Forms.TextBox()
        Me.TextBox_39 = New System.Windows.Forms.TextBox()
        Me.TextBox_38 = New System.Windows.Forms.TextBox()
        Me.TextBox_37 = New System.Windows.Forms.TextBox()
        Me.TextBox_212 = New System.Windows.Forms.TextBox()
        Me.TextBox_211 = New System.Windows.Forms.TextBox()
        Me.TextBox_210 = New System.Windows.Forms.TextBox()
        Me.TextBox_29 = New System.Windows.Forms.TextBox()
        Me.TextBox_28 = New System.Windows.Forms.TextBox()
        Me.TextBox_27 = New System.Windows.Forms.TextBox()
        Me.TextBox_112 = New System.Windows.Forms.TextBox()
        Me.TextBox_111 = New System.Windows.Forms.TextBox()
        Me.TextBox_110 = New System.Windows.Forms.TextBox()
        Me.TextBox_19 = New System.Windows.Forms.TextBox()
        Me.TextBox_18 = New System.Windows.Forms.TextBox()
        Me.TextBox_17 = New System.Windows.Forms.TextBox()
        Me.TextBox_412 = New System.Windows.Forms.TextBox()
        Me.TextBox_411 = New System.Windows.Forms.TextBox()
        Me.TextBox_410 = New System.Windows.Forms.TextBox()
        Me.TextBox_49 = New System.Windows.Forms.TextBox()
        Me.TextBox_48 = New System.Windows.Forms.TextBox()
        Me.TextBox_47 = New System.Windows.Forms.TextBox()
        Me.TextBox_46 = New System.Windows.Forms.TextBox()
        Me.TextBox_45 = New System.Windows.Forms.TextBox()
        Me.TextBox_44 = New System.Windows.Forms.TextBox()
        Me.TextBox_43 = New System.Windows.Forms.TextBox()
        Me.TextBox_42 = New System.Windows.Forms.TextBox()
        Me.TextBox_41 = New System.Windows.Forms.TextBox()
        Me.LäckageButton = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Resultat_Label = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.LäckageAreor_Button = New System.Windows.Forms.Button()
        Me.Ventilation_Button = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_SaveAs = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button_Settings = New System.Windows.Forms.Button()
        Me.Button_LoadStd = New System.Windows.Forms.Button()
        Me.Button_End = New System.Windows.Forms.Button()
        Me.PictureBox_Auction = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Geometri_Button
        '
        Me.Geometri_Button.Location = New System.Drawing.Point(48, 217)
        Me.Geometri_Button.Name = "Geometri_Button"
        Me.Geometri_Button.Size = New System.Drawing.Size(128, 30)
        Me.Geometri_Button.TabIndex = 0
        Me.Geometri_Button.Text = "Geometri"
        Me.Geometri_Button.UseVisualStyleBackColor = True
        '
        'MashinePark_Button
        '
        Me.MashinePark_Button.Location = New System.Drawing.Point(48, 321)
        Me.MashinePark_Button.Name = "MashinePark_Button"
        Me.MashinePark_Button.Size = New System.Drawing.Size(128, 30)
        Me.MashinePark_Button.TabIndex = 1
        Me.MashinePark_Button.Text = "MashinePark"
        Me.MashinePark_Button.UseVisualStyleBackColor = True
        '
        'Climate_Button
        '
        Me.Climate_Button.Location = New System.Drawing.Point(48, 181)
        Me.Climate_Button.Name = "Climate_Button"
        Me.Climate_Button.Size = New System.Drawing.Size(128, 30)
        Me.Climate_Button.TabIndex = 2
        Me.Climate_Button.Text = "Climate"
        Me.Climate_Button.UseVisualStyleBackColor = True
        '
        'Energy_Button
        '
        Me.Energy_Button.Location = New System.Drawing.Point(1102, 419)
        Me.Energy_Button.Name = "Energy_Button"
        Me.Energy_Button.Size = New System.Drawing.Size(128, 30)
        Me.Energy_Button.TabIndex = 3
        Me.Energy_Button.Text = "Energy"
        Me.Energy_Button.UseVisualStyleBackColor = True
        '
        'Schedule_Button
        '
        Me.Schedule_Button.Location = New System.Drawing.Point(48, 358)
        Me.Schedule_Button.Name = "Schedule_Button"
        Me.Schedule_Button.Size = New System.Drawing.Size(126, 27)
        Me.Schedule_Button.TabIndex = 4
        Me.Schedule_Button.Text = "Schema"
        Me.Schedule_Button.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(50, 288)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 27)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "U-värden"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1278, 433)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(126, 27)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Ventilation"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1268, 174)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(170, 48)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1268, 119)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(170, 48)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Calctest nr 1"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1278, 304)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(170, 48)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "TestRef"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(48, 252)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(128, 30)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "Innomhus temperaturer"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'SaveClimate_Button
        '
        Me.SaveClimate_Button.Location = New System.Drawing.Point(1266, 268)
        Me.SaveClimate_Button.Name = "SaveClimate_Button"
        Me.SaveClimate_Button.Size = New System.Drawing.Size(161, 30)
        Me.SaveClimate_Button.TabIndex = 11
        Me.SaveClimate_Button.Text = "Save climate"
        Me.SaveClimate_Button.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 73)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "E-KUB"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1268, 45)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(124, 31)
        Me.Button7.TabIndex = 13
        Me.Button7.Text = "Save data"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(1268, 82)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(124, 31)
        Me.Button8.TabIndex = 14
        Me.Button8.Text = "Load data"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'eNERGIFÖRBRUKNING
        '
        Me.eNERGIFÖRBRUKNING.Location = New System.Drawing.Point(209, 148)
        Me.eNERGIFÖRBRUKNING.Name = "eNERGIFÖRBRUKNING"
        Me.eNERGIFÖRBRUKNING.Size = New System.Drawing.Size(170, 35)
        Me.eNERGIFÖRBRUKNING.TabIndex = 16
        Me.eNERGIFÖRBRUKNING.Text = "Energiförbrukning"
        Me.eNERGIFÖRBRUKNING.UseVisualStyleBackColor = True
        '
        'TextBox_11
        '
        Me.TextBox_11.Location = New System.Drawing.Point(969, 86)
        Me.TextBox_11.Name = "TextBox_11"
        Me.TextBox_11.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_11.TabIndex = 17
        '
        'TextBox_12
        '
        Me.TextBox_12.Location = New System.Drawing.Point(969, 111)
        Me.TextBox_12.Name = "TextBox_12"
        Me.TextBox_12.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_12.TabIndex = 18
        '
        'TextBox_13
        '
        Me.TextBox_13.Location = New System.Drawing.Point(969, 137)
        Me.TextBox_13.Name = "TextBox_13"
        Me.TextBox_13.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_13.TabIndex = 19
        '
        'TextBox_14
        '
        Me.TextBox_14.Location = New System.Drawing.Point(969, 163)
        Me.TextBox_14.Name = "TextBox_14"
        Me.TextBox_14.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_14.TabIndex = 20
        '
        'TextBox_15
        '
        Me.TextBox_15.Location = New System.Drawing.Point(969, 189)
        Me.TextBox_15.Name = "TextBox_15"
        Me.TextBox_15.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_15.TabIndex = 21
        '
        'TextBox_16
        '
        Me.TextBox_16.Location = New System.Drawing.Point(969, 216)
        Me.TextBox_16.Name = "TextBox_16"
        Me.TextBox_16.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_16.TabIndex = 22
        '
        'TextBox_26
        '
        Me.TextBox_26.Location = New System.Drawing.Point(1030, 216)
        Me.TextBox_26.Name = "TextBox_26"
        Me.TextBox_26.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_26.TabIndex = 28
        '
        'TextBox_25
        '
        Me.TextBox_25.Location = New System.Drawing.Point(1030, 189)
        Me.TextBox_25.Name = "TextBox_25"
        Me.TextBox_25.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_25.TabIndex = 27
        '
        'TextBox_24
        '
        Me.TextBox_24.Location = New System.Drawing.Point(1030, 163)
        Me.TextBox_24.Name = "TextBox_24"
        Me.TextBox_24.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_24.TabIndex = 26
        '
        'TextBox_23
        '
        Me.TextBox_23.Location = New System.Drawing.Point(1030, 137)
        Me.TextBox_23.Name = "TextBox_23"
        Me.TextBox_23.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_23.TabIndex = 25
        '
        'TextBox_22
        '
        Me.TextBox_22.Location = New System.Drawing.Point(1030, 111)
        Me.TextBox_22.Name = "TextBox_22"
        Me.TextBox_22.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_22.TabIndex = 24
        '
        'TextBox_21
        '
        Me.TextBox_21.Location = New System.Drawing.Point(1030, 86)
        Me.TextBox_21.Name = "TextBox_21"
        Me.TextBox_21.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_21.TabIndex = 23
        '
        'TextBox_36
        '
        Me.TextBox_36.Location = New System.Drawing.Point(1091, 216)
        Me.TextBox_36.Name = "TextBox_36"
        Me.TextBox_36.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_36.TabIndex = 34
        '
        'TextBox_35
        '
        Me.TextBox_35.Location = New System.Drawing.Point(1091, 189)
        Me.TextBox_35.Name = "TextBox_35"
        Me.TextBox_35.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_35.TabIndex = 33
        '
        'TextBox_34
        '
        Me.TextBox_34.Location = New System.Drawing.Point(1091, 163)
        Me.TextBox_34.Name = "TextBox_34"
        Me.TextBox_34.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_34.TabIndex = 32
        '
        'TextBox_33
        '
        Me.TextBox_33.Location = New System.Drawing.Point(1091, 137)
        Me.TextBox_33.Name = "TextBox_33"
        Me.TextBox_33.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_33.TabIndex = 31
        '
        'TextBox_32
        '
        Me.TextBox_32.Location = New System.Drawing.Point(1091, 111)
        Me.TextBox_32.Name = "TextBox_32"
        Me.TextBox_32.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_32.TabIndex = 30
        '
        'TextBox_31
        '
        Me.TextBox_31.Location = New System.Drawing.Point(1091, 86)
        Me.TextBox_31.Name = "TextBox_31"
        Me.TextBox_31.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_31.TabIndex = 29
        '
        'TextBox_312
        '
        Me.TextBox_312.Location = New System.Drawing.Point(1091, 383)
        Me.TextBox_312.Name = "TextBox_312"
        Me.TextBox_312.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_312.TabIndex = 52
        '
        'TextBox_311
        '
        Me.TextBox_311.Location = New System.Drawing.Point(1091, 356)
        Me.TextBox_311.Name = "TextBox_311"
        Me.TextBox_311.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_311.TabIndex = 51
        '
        'TextBox_310
        '
        Me.TextBox_310.Location = New System.Drawing.Point(1091, 330)
        Me.TextBox_310.Name = "TextBox_310"
        Me.TextBox_310.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_310.TabIndex = 50
        '
        'TextBox_39
        '
        Me.TextBox_39.Location = New System.Drawing.Point(1091, 304)
        Me.TextBox_39.Name = "TextBox_39"
        Me.TextBox_39.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_39.TabIndex = 49
        '
        'TextBox_38
        '
        Me.TextBox_38.Location = New System.Drawing.Point(1091, 278)
        Me.TextBox_38.Name = "TextBox_38"
        Me.TextBox_38.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_38.TabIndex = 48
        '
        'TextBox_37
        '
        Me.TextBox_37.Location = New System.Drawing.Point(1091, 253)
        Me.TextBox_37.Name = "TextBox_37"
        Me.TextBox_37.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_37.TabIndex = 47
        '
        'TextBox_212
        '
        Me.TextBox_212.Location = New System.Drawing.Point(1030, 383)
        Me.TextBox_212.Name = "TextBox_212"
        Me.TextBox_212.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_212.TabIndex = 46
        '
        'TextBox_211
        '
        Me.TextBox_211.Location = New System.Drawing.Point(1030, 356)
        Me.TextBox_211.Name = "TextBox_211"
        Me.TextBox_211.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_211.TabIndex = 45
        '
        'TextBox_210
        '
        Me.TextBox_210.Location = New System.Drawing.Point(1030, 330)
        Me.TextBox_210.Name = "TextBox_210"
        Me.TextBox_210.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_210.TabIndex = 44
        '
        'TextBox_29
        '
        Me.TextBox_29.Location = New System.Drawing.Point(1030, 304)
        Me.TextBox_29.Name = "TextBox_29"
        Me.TextBox_29.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_29.TabIndex = 43
        '
        'TextBox_28
        '
        Me.TextBox_28.Location = New System.Drawing.Point(1030, 278)
        Me.TextBox_28.Name = "TextBox_28"
        Me.TextBox_28.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_28.TabIndex = 42
        '
        'TextBox_27
        '
        Me.TextBox_27.Location = New System.Drawing.Point(1030, 253)
        Me.TextBox_27.Name = "TextBox_27"
        Me.TextBox_27.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_27.TabIndex = 41
        '
        'TextBox_112
        '
        Me.TextBox_112.Location = New System.Drawing.Point(969, 383)
        Me.TextBox_112.Name = "TextBox_112"
        Me.TextBox_112.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_112.TabIndex = 40
        '
        'TextBox_111
        '
        Me.TextBox_111.Location = New System.Drawing.Point(969, 356)
        Me.TextBox_111.Name = "TextBox_111"
        Me.TextBox_111.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_111.TabIndex = 39
        '
        'TextBox_110
        '
        Me.TextBox_110.Location = New System.Drawing.Point(969, 330)
        Me.TextBox_110.Name = "TextBox_110"
        Me.TextBox_110.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_110.TabIndex = 38
        '
        'TextBox_19
        '
        Me.TextBox_19.Location = New System.Drawing.Point(969, 304)
        Me.TextBox_19.Name = "TextBox_19"
        Me.TextBox_19.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_19.TabIndex = 37
        '
        'TextBox_18
        '
        Me.TextBox_18.Location = New System.Drawing.Point(969, 278)
        Me.TextBox_18.Name = "TextBox_18"
        Me.TextBox_18.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_18.TabIndex = 36
        '
        'TextBox_17
        '
        Me.TextBox_17.Location = New System.Drawing.Point(969, 253)
        Me.TextBox_17.Name = "TextBox_17"
        Me.TextBox_17.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_17.TabIndex = 35
        '
        'TextBox_412
        '
        Me.TextBox_412.Location = New System.Drawing.Point(1175, 383)
        Me.TextBox_412.Name = "TextBox_412"
        Me.TextBox_412.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_412.TabIndex = 64
        '
        'TextBox_411
        '
        Me.TextBox_411.Location = New System.Drawing.Point(1175, 356)
        Me.TextBox_411.Name = "TextBox_411"
        Me.TextBox_411.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_411.TabIndex = 63
        '
        'TextBox_410
        '
        Me.TextBox_410.Location = New System.Drawing.Point(1175, 330)
        Me.TextBox_410.Name = "TextBox_410"
        Me.TextBox_410.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_410.TabIndex = 62
        '
        'TextBox_49
        '
        Me.TextBox_49.Location = New System.Drawing.Point(1175, 304)
        Me.TextBox_49.Name = "TextBox_49"
        Me.TextBox_49.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_49.TabIndex = 61
        '
        'TextBox_48
        '
        Me.TextBox_48.Location = New System.Drawing.Point(1175, 278)
        Me.TextBox_48.Name = "TextBox_48"
        Me.TextBox_48.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_48.TabIndex = 60
        '
        'TextBox_47
        '
        Me.TextBox_47.Location = New System.Drawing.Point(1175, 253)
        Me.TextBox_47.Name = "TextBox_47"
        Me.TextBox_47.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_47.TabIndex = 59
        '
        'TextBox_46
        '
        Me.TextBox_46.Location = New System.Drawing.Point(1175, 216)
        Me.TextBox_46.Name = "TextBox_46"
        Me.TextBox_46.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_46.TabIndex = 58
        '
        'TextBox_45
        '
        Me.TextBox_45.Location = New System.Drawing.Point(1175, 189)
        Me.TextBox_45.Name = "TextBox_45"
        Me.TextBox_45.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_45.TabIndex = 57
        '
        'TextBox_44
        '
        Me.TextBox_44.Location = New System.Drawing.Point(1175, 163)
        Me.TextBox_44.Name = "TextBox_44"
        Me.TextBox_44.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_44.TabIndex = 56
        '
        'TextBox_43
        '
        Me.TextBox_43.Location = New System.Drawing.Point(1175, 137)
        Me.TextBox_43.Name = "TextBox_43"
        Me.TextBox_43.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_43.TabIndex = 55
        '
        'TextBox_42
        '
        Me.TextBox_42.Location = New System.Drawing.Point(1175, 111)
        Me.TextBox_42.Name = "TextBox_42"
        Me.TextBox_42.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_42.TabIndex = 54
        '
        'TextBox_41
        '
        Me.TextBox_41.Location = New System.Drawing.Point(1175, 86)
        Me.TextBox_41.Name = "TextBox_41"
        Me.TextBox_41.Size = New System.Drawing.Size(55, 20)
        Me.TextBox_41.TabIndex = 53
        '
        'LäckageButton
        '
        Me.LäckageButton.Location = New System.Drawing.Point(1266, 228)
        Me.LäckageButton.Name = "LäckageButton"
        Me.LäckageButton.Size = New System.Drawing.Size(126, 27)
        Me.LäckageButton.TabIndex = 65
        Me.LäckageButton.Text = "Läckage"
        Me.LäckageButton.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(1278, 358)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(145, 69)
        Me.Button10.TabIndex = 66
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Resultat_Label
        '
        Me.Resultat_Label.AutoSize = True
        Me.Resultat_Label.BackColor = System.Drawing.Color.AliceBlue
        Me.Resultat_Label.Location = New System.Drawing.Point(206, 125)
        Me.Resultat_Label.Name = "Resultat_Label"
        Me.Resultat_Label.Size = New System.Drawing.Size(64, 13)
        Me.Resultat_Label.TabIndex = 67
        Me.Resultat_Label.Text = "RESULTAT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.AliceBlue
        Me.Label2.Location = New System.Drawing.Point(45, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "INDATA"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(48, 391)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(126, 27)
        Me.Button9.TabIndex = 69
        Me.Button9.Text = "Fuktgenerering"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(209, 301)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(170, 30)
        Me.Button11.TabIndex = 70
        Me.Button11.Text = "Fukt"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'LäckageAreor_Button
        '
        Me.LäckageAreor_Button.Location = New System.Drawing.Point(50, 424)
        Me.LäckageAreor_Button.Name = "LäckageAreor_Button"
        Me.LäckageAreor_Button.Size = New System.Drawing.Size(126, 27)
        Me.LäckageAreor_Button.TabIndex = 71
        Me.LäckageAreor_Button.Text = "Läckageareor"
        Me.LäckageAreor_Button.UseVisualStyleBackColor = True
        '
        'Ventilation_Button
        '
        Me.Ventilation_Button.Location = New System.Drawing.Point(209, 337)
        Me.Ventilation_Button.Name = "Ventilation_Button"
        Me.Ventilation_Button.Size = New System.Drawing.Size(170, 30)
        Me.Ventilation_Button.TabIndex = 72
        Me.Ventilation_Button.Text = "Ventilation"
        Me.Ventilation_Button.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(209, 373)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(170, 30)
        Me.Button12.TabIndex = 73
        Me.Button12.Text = "Värden"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(209, 189)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(170, 33)
        Me.Button13.TabIndex = 74
        Me.Button13.Text = "Förluster totalt"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(209, 228)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(170, 33)
        Me.Button14.TabIndex = 75
        Me.Button14.Text = "Förluster uppdelat"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button_Load
        '
        Me.Button_Load.Location = New System.Drawing.Point(734, 288)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(126, 27)
        Me.Button_Load.TabIndex = 77
        Me.Button_Load.Text = "Hämta projekt"
        Me.Button_Load.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.AliceBlue
        Me.Label3.Location = New System.Drawing.Point(731, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "SPARA / HÄMTA"
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(734, 358)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(126, 27)
        Me.Button_Save.TabIndex = 79
        Me.Button_Save.Text = "Spara projekt"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_SaveAs
        '
        Me.Button_SaveAs.Location = New System.Drawing.Point(734, 391)
        Me.Button_SaveAs.Name = "Button_SaveAs"
        Me.Button_SaveAs.Size = New System.Drawing.Size(126, 27)
        Me.Button_SaveAs.TabIndex = 80
        Me.Button_SaveAs.Text = "Spara projekt som ..."
        Me.Button_SaveAs.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(209, 424)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(170, 27)
        Me.Button18.TabIndex = 81
        Me.Button18.Text = "Rapport"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(48, 148)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(126, 27)
        Me.Button19.TabIndex = 82
        Me.Button19.Text = "Fastighetsinformation"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button_Settings
        '
        Me.Button_Settings.Location = New System.Drawing.Point(734, 424)
        Me.Button_Settings.Name = "Button_Settings"
        Me.Button_Settings.Size = New System.Drawing.Size(126, 27)
        Me.Button_Settings.TabIndex = 84
        Me.Button_Settings.Text = "Programinställningar"
        Me.Button_Settings.UseVisualStyleBackColor = True
        '
        'Button_LoadStd
        '
        Me.Button_LoadStd.Location = New System.Drawing.Point(734, 321)
        Me.Button_LoadStd.Name = "Button_LoadStd"
        Me.Button_LoadStd.Size = New System.Drawing.Size(126, 27)
        Me.Button_LoadStd.TabIndex = 85
        Me.Button_LoadStd.Text = "Hämta std projekt"
        Me.Button_LoadStd.UseVisualStyleBackColor = True
        '
        'Button_End
        '
        Me.Button_End.Location = New System.Drawing.Point(734, 34)
        Me.Button_End.Name = "Button_End"
        Me.Button_End.Size = New System.Drawing.Size(126, 73)
        Me.Button_End.TabIndex = 87
        Me.Button_End.Text = "Avsluta E-KUB"
        Me.Button_End.UseVisualStyleBackColor = True
        '
        'PictureBox_Auction
        '
        Me.PictureBox_Auction.Image = My.Resources.Resources.Action
        Me.PictureBox_Auction.Location = New System.Drawing.Point(750, 128)
        Me.PictureBox_Auction.Name = "PictureBox_Auction"
        Me.PictureBox_Auction.Size = New System.Drawing.Size(94, 94)
        Me.PictureBox_Auction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Auction.TabIndex = 83
        Me.PictureBox_Auction.TabStop = False
        Me.PictureBox_Auction.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.cart_a5c
        Me.PictureBox1.Location = New System.Drawing.Point(20, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(873, 452)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 76
        Me.PictureBox1.TabStop = False
        '
        'EKUB_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(913, 477)
        Me.Controls.Add(Me.Button_End)
        Me.Controls.Add(Me.Button_LoadStd)
        Me.Controls.Add(Me.Button_Settings)
        Me.Controls.Add(Me.PictureBox_Auction)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button_SaveAs)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button_Load)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Ventilation_Button)
        Me.Controls.Add(Me.LäckageAreor_Button)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Resultat_Label)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.LäckageButton)
        Me.Controls.Add(Me.TextBox_412)
        Me.Controls.Add(Me.TextBox_411)
        Me.Controls.Add(Me.TextBox_410)
        Me.Controls.Add(Me.TextBox_49)
        Me.Controls.Add(Me.TextBox_48)
        Me.Controls.Add(Me.TextBox_47)
        Me.Controls.Add(Me.TextBox_46)
        Me.Controls.Add(Me.TextBox_45)
        Me.Controls.Add(Me.TextBox_44)
        Me.Controls.Add(Me.TextBox_43)
        Me.Controls.Add(Me.TextBox_42)
        Me.Controls.Add(Me.TextBox_41)
        Me.Controls.Add(Me.TextBox_312)
        Me.Controls.Add(Me.TextBox_311)
        Me.Controls.Add(Me.TextBox_310)
        Me.Controls.Add(Me.TextBox_39)
        Me.Controls.Add(Me.TextBox_38)
        Me.Controls.Add(Me.TextBox_37)
        Me.Controls.Add(Me.TextBox_212)
        Me.Controls.Add(Me.TextBox_211)
        Me.Controls.Add(Me.TextBox_210)
        Me.Controls.Add(Me.TextBox_29)
        Me.Controls.Add(Me.TextBox_28)
        Me.Controls.Add(Me.TextBox_27)
        Me.Controls.Add(Me.TextBox_112)
        Me.Controls.Add(Me.TextBox_111)
        Me.Controls.Add(Me.TextBox_110)
        Me.Controls.Add(Me.TextBox_19)
        Me.Controls.Add(Me.TextBox_18)
        Me.Controls.Add(Me.TextBox_17)
        Me.Controls.Add(Me.TextBox_36)
        Me.Controls.Add(Me.TextBox_35)
        Me.Controls.Add(Me.TextBox_34)
        Me.Controls.Add(Me.TextBox_33)
        Me.Controls.Add(Me.TextBox_32)
        Me.Controls.Add(Me.TextBox_31)
        Me.Controls.Add(Me.TextBox_26)
        Me.Controls.Add(Me.TextBox_25)
        Me.Controls.Add(Me.TextBox_24)
        Me.Controls.Add(Me.TextBox_23)
        Me.Controls.Add(Me.TextBox_22)
        Me.Controls.Add(Me.TextBox_21)
        Me.Controls.Add(Me.TextBox_16)
        Me.Controls.Add(Me.TextBox_15)
        Me.Controls.Add(Me.TextBox_14)
        Me.Controls.Add(Me.TextBox_13)
        Me.Controls.Add(Me.TextBox_12)
        Me.Controls.Add(Me.TextBox_11)
        Me.Controls.Add(Me.eNERGIFÖRBRUKNING)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SaveClimate_Button)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Schedule_Button)
        Me.Controls.Add(Me.Energy_Button)
        Me.Controls.Add(Me.Climate_Button)
        Me.Controls.Add(Me.MashinePark_Button)
        Me.Controls.Add(Me.Geometri_Button)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EKUB_Form"
        Me.Text = "E-KUB"
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Geometri_Button As Button
    Friend WithEvents MashinePark_Button As Button
    Friend WithEvents Climate_Button As Button
    Friend WithEvents Energy_Button As Button
    Friend WithEvents Schedule_Button As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents SaveClimate_Button As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents eNERGIFÖRBRUKNING As Button
    Friend WithEvents TextBox_11 As TextBox
    Friend WithEvents TextBox_12 As TextBox
    Friend WithEvents TextBox_13 As TextBox
    Friend WithEvents TextBox_14 As TextBox
    Friend WithEvents TextBox_15 As TextBox
    Friend WithEvents TextBox_16 As TextBox
    Friend WithEvents TextBox_26 As TextBox
    Friend WithEvents TextBox_25 As TextBox
    Friend WithEvents TextBox_24 As TextBox
    Friend WithEvents TextBox_23 As TextBox
    Friend WithEvents TextBox_22 As TextBox
    Friend WithEvents TextBox_21 As TextBox
    Friend WithEvents TextBox_36 As TextBox
    Friend WithEvents TextBox_35 As TextBox
    Friend WithEvents TextBox_34 As TextBox
    Friend WithEvents TextBox_33 As TextBox
    Friend WithEvents TextBox_32 As TextBox
    Friend WithEvents TextBox_31 As TextBox
    Friend WithEvents TextBox_312 As TextBox
    Friend WithEvents TextBox_311 As TextBox
    Friend WithEvents TextBox_310 As TextBox
    Friend WithEvents TextBox_39 As TextBox
    Friend WithEvents TextBox_38 As TextBox
    Friend WithEvents TextBox_37 As TextBox
    Friend WithEvents TextBox_212 As TextBox
    Friend WithEvents TextBox_211 As TextBox
    Friend WithEvents TextBox_210 As TextBox
    Friend WithEvents TextBox_29 As TextBox
    Friend WithEvents TextBox_28 As TextBox
    Friend WithEvents TextBox_27 As TextBox
    Friend WithEvents TextBox_112 As TextBox
    Friend WithEvents TextBox_111 As TextBox
    Friend WithEvents TextBox_110 As TextBox
    Friend WithEvents TextBox_19 As TextBox
    Friend WithEvents TextBox_18 As TextBox
    Friend WithEvents TextBox_17 As TextBox
    Friend WithEvents TextBox_412 As TextBox
    Friend WithEvents TextBox_411 As TextBox
    Friend WithEvents TextBox_410 As TextBox
    Friend WithEvents TextBox_49 As TextBox
    Friend WithEvents TextBox_48 As TextBox
    Friend WithEvents TextBox_47 As TextBox
    Friend WithEvents TextBox_46 As TextBox
    Friend WithEvents TextBox_45 As TextBox
    Friend WithEvents TextBox_44 As TextBox
    Friend WithEvents TextBox_43 As TextBox
    Friend WithEvents TextBox_42 As TextBox
    Friend WithEvents TextBox_41 As TextBox
    Friend WithEvents LäckageButton As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Resultat_Label As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents LäckageAreor_Button As Button
    Friend WithEvents Ventilation_Button As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button_Load As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Button_Save As Button
    Friend WithEvents Button_SaveAs As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents PictureBox_Auction As PictureBox
    Friend WithEvents Button_Settings As Button
    Friend WithEvents Button_LoadStd As Button
    Friend WithEvents Button_End As Button
End Class
