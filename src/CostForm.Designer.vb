<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostForm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Budget_TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UpparbetadeKostnader_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Kalkylränta_TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ExtrakostnaderFörEtablering_TextBox = New System.Windows.Forms.TextBox()
        Me.Label = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ByteAvSkadatMaterial_TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Ev_hyresbortfall_TextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Etableringskostnad_TextBox = New System.Windows.Forms.TextBox()
        Me.Etableringskostnad_Label = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.HyraPerDag_TextBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.AvEtableringskostnad_TextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.energikostnad_el_TextBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.energikostnad_fjärrvärme_TextBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.energikostnad_gas_TextBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.energikostnad_olja_TextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.energikostnad_annat_TextBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Ev_viteskostnad_TextBox = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ProvisoriskaTätningar_TextBox = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.FörbättringAvMaterial_TextBox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Fuktronder_TextBox = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.MätningAvTorkmiljöMaterialfukt_TextBox = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Alt_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Ok_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.EjStoredLabel = New System.Windows.Forms.Label()
        Me.Store_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Riskkostnader"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(58, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Budget"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Budget_TextBox
        '
        Me.Budget_TextBox.Location = New System.Drawing.Point(162, 98)
        Me.Budget_TextBox.Name = "Budget_TextBox"
        Me.Budget_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.Budget_TextBox.TabIndex = 2
        Me.Budget_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(283, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "[kkr]"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(283, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "[%]"
        '
        'UpparbetadeKostnader_TextBox
        '
        Me.UpparbetadeKostnader_TextBox.Location = New System.Drawing.Point(162, 124)
        Me.UpparbetadeKostnader_TextBox.Name = "UpparbetadeKostnader_TextBox"
        Me.UpparbetadeKostnader_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.UpparbetadeKostnader_TextBox.TabIndex = 5
        Me.UpparbetadeKostnader_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(15, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 22)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Upparbetade kostnader"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(283, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "[%]"
        '
        'Kalkylränta_TextBox
        '
        Me.Kalkylränta_TextBox.Location = New System.Drawing.Point(162, 150)
        Me.Kalkylränta_TextBox.Name = "Kalkylränta_TextBox"
        Me.Kalkylränta_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.Kalkylränta_TextBox.TabIndex = 8
        Me.Kalkylränta_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(80, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Kalkylränta"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(283, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "[kr/vecka]"
        '
        'ExtrakostnaderFörEtablering_TextBox
        '
        Me.ExtrakostnaderFörEtablering_TextBox.Location = New System.Drawing.Point(162, 176)
        Me.ExtrakostnaderFörEtablering_TextBox.Name = "ExtrakostnaderFörEtablering_TextBox"
        Me.ExtrakostnaderFörEtablering_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.ExtrakostnaderFörEtablering_TextBox.TabIndex = 11
        Me.ExtrakostnaderFörEtablering_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label
        '
        Me.Label.Location = New System.Drawing.Point(0, 179)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(155, 17)
        Me.Label.TabIndex = 10
        Me.Label.Text = "Extrakostnader för etablering"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(283, 205)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "[kkr]"
        '
        'ByteAvSkadatMaterial_TextBox
        '
        Me.ByteAvSkadatMaterial_TextBox.Location = New System.Drawing.Point(162, 202)
        Me.ByteAvSkadatMaterial_TextBox.Name = "ByteAvSkadatMaterial_TextBox"
        Me.ByteAvSkadatMaterial_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.ByteAvSkadatMaterial_TextBox.TabIndex = 14
        Me.ByteAvSkadatMaterial_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(18, 205)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Byte av skadat material"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(283, 231)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "[kr/vecka]"
        '
        'Ev_hyresbortfall_TextBox
        '
        Me.Ev_hyresbortfall_TextBox.Location = New System.Drawing.Point(162, 228)
        Me.Ev_hyresbortfall_TextBox.Name = "Ev_hyresbortfall_TextBox"
        Me.Ev_hyresbortfall_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.Ev_hyresbortfall_TextBox.TabIndex = 17
        Me.Ev_hyresbortfall_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(18, 231)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(137, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Ev_hyresbortfall"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(283, 303)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "[kkr]"
        '
        'Etableringskostnad_TextBox
        '
        Me.Etableringskostnad_TextBox.Location = New System.Drawing.Point(162, 300)
        Me.Etableringskostnad_TextBox.Name = "Etableringskostnad_TextBox"
        Me.Etableringskostnad_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.Etableringskostnad_TextBox.TabIndex = 20
        Me.Etableringskostnad_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Etableringskostnad_Label
        '
        Me.Etableringskostnad_Label.Location = New System.Drawing.Point(18, 303)
        Me.Etableringskostnad_Label.Name = "Etableringskostnad_Label"
        Me.Etableringskostnad_Label.Size = New System.Drawing.Size(137, 13)
        Me.Etableringskostnad_Label.TabIndex = 19
        Me.Etableringskostnad_Label.Text = "Etableringskostnad"
        Me.Etableringskostnad_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(283, 329)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "[kr/dygn]"
        '
        'HyraPerDag_TextBox
        '
        Me.HyraPerDag_TextBox.Location = New System.Drawing.Point(162, 326)
        Me.HyraPerDag_TextBox.Name = "HyraPerDag_TextBox"
        Me.HyraPerDag_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.HyraPerDag_TextBox.TabIndex = 23
        Me.HyraPerDag_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(18, 329)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(137, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "HyraPerDag"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(283, 355)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "[kkr]"
        '
        'AvEtableringskostnad_TextBox
        '
        Me.AvEtableringskostnad_TextBox.Location = New System.Drawing.Point(162, 352)
        Me.AvEtableringskostnad_TextBox.Name = "AvEtableringskostnad_TextBox"
        Me.AvEtableringskostnad_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.AvEtableringskostnad_TextBox.TabIndex = 26
        Me.AvEtableringskostnad_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(18, 355)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(137, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "AvEtableringskostnad"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(654, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "[kr/kWh]"
        '
        'energikostnad_el_TextBox
        '
        Me.energikostnad_el_TextBox.Location = New System.Drawing.Point(533, 99)
        Me.energikostnad_el_TextBox.Name = "energikostnad_el_TextBox"
        Me.energikostnad_el_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.energikostnad_el_TextBox.TabIndex = 32
        Me.energikostnad_el_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(389, 102)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(137, 13)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "energikostnad_el"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(654, 128)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 13)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "[kr/kWh]"
        '
        'energikostnad_fjärrvärme_TextBox
        '
        Me.energikostnad_fjärrvärme_TextBox.Location = New System.Drawing.Point(533, 125)
        Me.energikostnad_fjärrvärme_TextBox.Name = "energikostnad_fjärrvärme_TextBox"
        Me.energikostnad_fjärrvärme_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.energikostnad_fjärrvärme_TextBox.TabIndex = 35
        Me.energikostnad_fjärrvärme_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(389, 128)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(137, 13)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "energikostnad_fjärrvärme"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(654, 154)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 13)
        Me.Label26.TabIndex = 39
        Me.Label26.Text = "[kr/kWh]"
        '
        'energikostnad_gas_TextBox
        '
        Me.energikostnad_gas_TextBox.Location = New System.Drawing.Point(533, 151)
        Me.energikostnad_gas_TextBox.Name = "energikostnad_gas_TextBox"
        Me.energikostnad_gas_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.energikostnad_gas_TextBox.TabIndex = 38
        Me.energikostnad_gas_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(389, 154)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(137, 13)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "energikostnad_gas"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(654, 180)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "[kr/kWh]"
        '
        'energikostnad_olja_TextBox
        '
        Me.energikostnad_olja_TextBox.Location = New System.Drawing.Point(533, 177)
        Me.energikostnad_olja_TextBox.Name = "energikostnad_olja_TextBox"
        Me.energikostnad_olja_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.energikostnad_olja_TextBox.TabIndex = 41
        Me.energikostnad_olja_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(389, 180)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(137, 13)
        Me.Label29.TabIndex = 40
        Me.Label29.Text = "energikostnad_olja"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(654, 206)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 13)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "[kr/kWh]"
        '
        'energikostnad_annat_TextBox
        '
        Me.energikostnad_annat_TextBox.Location = New System.Drawing.Point(533, 203)
        Me.energikostnad_annat_TextBox.Name = "energikostnad_annat_TextBox"
        Me.energikostnad_annat_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.energikostnad_annat_TextBox.TabIndex = 44
        Me.energikostnad_annat_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(389, 206)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(137, 13)
        Me.Label31.TabIndex = 43
        Me.Label31.Text = "energikostnad_annat"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(283, 257)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 13)
        Me.Label32.TabIndex = 48
        Me.Label32.Text = "[kr/vecka]"
        '
        'Ev_viteskostnad_TextBox
        '
        Me.Ev_viteskostnad_TextBox.Location = New System.Drawing.Point(162, 254)
        Me.Ev_viteskostnad_TextBox.Name = "Ev_viteskostnad_TextBox"
        Me.Ev_viteskostnad_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.Ev_viteskostnad_TextBox.TabIndex = 47
        Me.Ev_viteskostnad_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(18, 257)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(137, 13)
        Me.Label33.TabIndex = 46
        Me.Label33.Text = "Ev viteskostnad"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(667, 257)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(28, 13)
        Me.Label34.TabIndex = 51
        Me.Label34.Text = "[kkr]"
        '
        'ProvisoriskaTätningar_TextBox
        '
        Me.ProvisoriskaTätningar_TextBox.Location = New System.Drawing.Point(546, 254)
        Me.ProvisoriskaTätningar_TextBox.Name = "ProvisoriskaTätningar_TextBox"
        Me.ProvisoriskaTätningar_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.ProvisoriskaTätningar_TextBox.TabIndex = 50
        Me.ProvisoriskaTätningar_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(402, 257)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(137, 13)
        Me.Label35.TabIndex = 49
        Me.Label35.Text = "Provisoriska tätningar"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(667, 283)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 13)
        Me.Label36.TabIndex = 54
        Me.Label36.Text = "[kkr]"
        '
        'FörbättringAvMaterial_TextBox
        '
        Me.FörbättringAvMaterial_TextBox.Location = New System.Drawing.Point(546, 280)
        Me.FörbättringAvMaterial_TextBox.Name = "FörbättringAvMaterial_TextBox"
        Me.FörbättringAvMaterial_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.FörbättringAvMaterial_TextBox.TabIndex = 53
        Me.FörbättringAvMaterial_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(402, 283)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(137, 13)
        Me.Label37.TabIndex = 52
        Me.Label37.Text = "Förbättring av material"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(667, 351)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 13)
        Me.Label38.TabIndex = 60
        Me.Label38.Text = "[kr/dygn]"
        '
        'Fuktronder_TextBox
        '
        Me.Fuktronder_TextBox.Location = New System.Drawing.Point(546, 348)
        Me.Fuktronder_TextBox.Name = "Fuktronder_TextBox"
        Me.Fuktronder_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.Fuktronder_TextBox.TabIndex = 59
        Me.Fuktronder_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(402, 351)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(137, 13)
        Me.Label39.TabIndex = 58
        Me.Label39.Text = "Fuktronder"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(667, 325)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(50, 13)
        Me.Label40.TabIndex = 57
        Me.Label40.Text = "[kr/dygn]"
        '
        'MätningAvTorkmiljöMaterialfukt_TextBox
        '
        Me.MätningAvTorkmiljöMaterialfukt_TextBox.Location = New System.Drawing.Point(546, 322)
        Me.MätningAvTorkmiljöMaterialfukt_TextBox.Name = "MätningAvTorkmiljöMaterialfukt_TextBox"
        Me.MätningAvTorkmiljöMaterialfukt_TextBox.Size = New System.Drawing.Size(115, 20)
        Me.MätningAvTorkmiljöMaterialfukt_TextBox.TabIndex = 56
        Me.MätningAvTorkmiljöMaterialfukt_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(356, 325)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(183, 17)
        Me.Label41.TabIndex = 55
        Me.Label41.Text = "Mätning av torkmiljö materialfukt"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Alt_ComboBox
        '
        Me.Alt_ComboBox.FormattingEnabled = True
        Me.Alt_ComboBox.Location = New System.Drawing.Point(162, 48)
        Me.Alt_ComboBox.Name = "Alt_ComboBox"
        Me.Alt_ComboBox.Size = New System.Drawing.Size(221, 21)
        Me.Alt_ComboBox.TabIndex = 61
        '
        'Ok_Button
        '
        Me.Ok_Button.Location = New System.Drawing.Point(533, 396)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(72, 21)
        Me.Ok_Button.TabIndex = 62
        Me.Ok_Button.Text = "Ok"
        Me.Ok_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(611, 396)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(72, 21)
        Me.Cancel_Button.TabIndex = 63
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'EjStoredLabel
        '
        Me.EjStoredLabel.AutoSize = True
        Me.EjStoredLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EjStoredLabel.ForeColor = System.Drawing.Color.OrangeRed
        Me.EjStoredLabel.Location = New System.Drawing.Point(453, 49)
        Me.EjStoredLabel.Name = "EjStoredLabel"
        Me.EjStoredLabel.Size = New System.Drawing.Size(139, 20)
        Me.EjStoredLabel.TabIndex = 64
        Me.EjStoredLabel.Text = "Icke lagrad data"
        '
        'Store_Button
        '
        Me.Store_Button.Location = New System.Drawing.Point(598, 47)
        Me.Store_Button.Name = "Store_Button"
        Me.Store_Button.Size = New System.Drawing.Size(72, 21)
        Me.Store_Button.TabIndex = 65
        Me.Store_Button.Text = "Lagra"
        Me.Store_Button.UseVisualStyleBackColor = True
        '
        'CostForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 475)
        Me.Controls.Add(Me.Store_Button)
        Me.Controls.Add(Me.EjStoredLabel)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.Alt_ComboBox)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Fuktronder_TextBox)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.MätningAvTorkmiljöMaterialfukt_TextBox)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.FörbättringAvMaterial_TextBox)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.ProvisoriskaTätningar_TextBox)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Ev_viteskostnad_TextBox)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.energikostnad_annat_TextBox)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.energikostnad_olja_TextBox)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.energikostnad_gas_TextBox)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.energikostnad_fjärrvärme_TextBox)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.energikostnad_el_TextBox)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.AvEtableringskostnad_TextBox)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.HyraPerDag_TextBox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Etableringskostnad_TextBox)
        Me.Controls.Add(Me.Etableringskostnad_Label)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Ev_hyresbortfall_TextBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ByteAvSkadatMaterial_TextBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ExtrakostnaderFörEtablering_TextBox)
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Kalkylränta_TextBox)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.UpparbetadeKostnader_TextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Budget_TextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "CostForm"
        Me.Text = "CostForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Budget_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UpparbetadeKostnader_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Kalkylränta_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ExtrakostnaderFörEtablering_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ByteAvSkadatMaterial_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Ev_hyresbortfall_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Etableringskostnad_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Etableringskostnad_Label As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents HyraPerDag_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents AvEtableringskostnad_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents energikostnad_el_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents energikostnad_fjärrvärme_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents energikostnad_gas_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents energikostnad_olja_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents energikostnad_annat_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Ev_viteskostnad_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ProvisoriskaTätningar_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents FörbättringAvMaterial_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Fuktronder_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents MätningAvTorkmiljöMaterialfukt_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Alt_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Ok_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents EjStoredLabel As System.Windows.Forms.Label
    Friend WithEvents Store_Button As System.Windows.Forms.Button
End Class
