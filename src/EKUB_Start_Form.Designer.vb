<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EKUB_Start_Form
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
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArkivToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NyttProjektToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HämtaProjektToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HämtaStdandardprojektToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SparaProjektToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SparaProjektSomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SkrivUtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.InställningarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RäknaMedFuktbalansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RäknaOmFukttalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.AvslutaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NyttProjektToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÅngraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VäljTidpunktToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.KlippUtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KopieraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KlistraInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FastighetsinformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KlimatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchemaFörTorkmaskinerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByggnadensGeometriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UvärdenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuktgenereringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LäckageareorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaskinparkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiagramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergibehovToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FörlusterUppdelatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuktToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UftflödenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentilationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkapaRapportToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.TabellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VärdenISiffrorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabellAreorOchFuktToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuktToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.UtskriftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkapaRapportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FörlusterTotaltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FukttillskottToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResulterandeInomhustemperaturToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnergiförbrukningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VärdenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LuftläkageIByggnadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KlimatpåverkanAsTorkutrustningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.Om_EKUB_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox_Auction = New System.Windows.Forms.PictureBox()
        Me.PictureBox_PF1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_PF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArkivToolStripMenuItem, Me.NyttProjektToolStripMenuItem, Me.IndataToolStripMenuItem, Me.ResultatToolStripMenuItem, Me.ToolStripMenuItem13, Me.ToolStripTextBox5, Me.ToolStripTextBox6, Me.ToolStripTextBox2, Me.Om_EKUB_ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(803, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArkivToolStripMenuItem
        '
        Me.ArkivToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NyttProjektToolStripMenuItem1, Me.ToolStripMenuItem1, Me.HämtaProjektToolStripMenuItem, Me.HämtaStdandardprojektToolStripMenuItem, Me.ToolStripMenuItem2, Me.SparaProjektToolStripMenuItem, Me.SparaProjektSomToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem4, Me.SkrivUtToolStripMenuItem, Me.ToolStripMenuItem10, Me.InställningarToolStripMenuItem, Me.RäknaMedFuktbalansToolStripMenuItem, Me.RäknaOmFukttalToolStripMenuItem, Me.ToolStripMenuItem11, Me.AvslutaToolStripMenuItem})
        Me.ArkivToolStripMenuItem.Name = "ArkivToolStripMenuItem"
        Me.ArkivToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ArkivToolStripMenuItem.Text = "Arkiv"
        '
        'NyttProjektToolStripMenuItem1
        '
        Me.NyttProjektToolStripMenuItem1.Name = "NyttProjektToolStripMenuItem1"
        Me.NyttProjektToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.NyttProjektToolStripMenuItem1.Text = "Nytt projekt"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(193, 6)
        '
        'HämtaProjektToolStripMenuItem
        '
        Me.HämtaProjektToolStripMenuItem.Name = "HämtaProjektToolStripMenuItem"
        Me.HämtaProjektToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HämtaProjektToolStripMenuItem.Text = "Hämta projekt"
        '
        'HämtaStdandardprojektToolStripMenuItem
        '
        Me.HämtaStdandardprojektToolStripMenuItem.Name = "HämtaStdandardprojektToolStripMenuItem"
        Me.HämtaStdandardprojektToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HämtaStdandardprojektToolStripMenuItem.Text = "Hämta standardprojekt"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(193, 6)
        '
        'SparaProjektToolStripMenuItem
        '
        Me.SparaProjektToolStripMenuItem.Name = "SparaProjektToolStripMenuItem"
        Me.SparaProjektToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SparaProjektToolStripMenuItem.Text = "Spara projekt"
        '
        'SparaProjektSomToolStripMenuItem
        '
        Me.SparaProjektSomToolStripMenuItem.Name = "SparaProjektSomToolStripMenuItem"
        Me.SparaProjektSomToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SparaProjektSomToolStripMenuItem.Text = "Spara projekt som ..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(193, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem5.Text = "..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem6.Text = "..."
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem7.Text = "..."
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem8.Text = "..."
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem9.Text = "..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(193, 6)
        '
        'SkrivUtToolStripMenuItem
        '
        Me.SkrivUtToolStripMenuItem.Name = "SkrivUtToolStripMenuItem"
        Me.SkrivUtToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SkrivUtToolStripMenuItem.Text = "Skriv ut"
        Me.SkrivUtToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(193, 6)
        '
        'InställningarToolStripMenuItem
        '
        Me.InställningarToolStripMenuItem.Name = "InställningarToolStripMenuItem"
        Me.InställningarToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.InställningarToolStripMenuItem.Text = "Inställningar"
        Me.InställningarToolStripMenuItem.Visible = False
        '
        'RäknaMedFuktbalansToolStripMenuItem
        '
        Me.RäknaMedFuktbalansToolStripMenuItem.Name = "RäknaMedFuktbalansToolStripMenuItem"
        Me.RäknaMedFuktbalansToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.RäknaMedFuktbalansToolStripMenuItem.Text = "Räkna med fukt"
        '
        'RäknaOmFukttalToolStripMenuItem
        '
        Me.RäknaOmFukttalToolStripMenuItem.Name = "RäknaOmFukttalToolStripMenuItem"
        Me.RäknaOmFukttalToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.RäknaOmFukttalToolStripMenuItem.Text = "Räkna om fukttal"
        Me.RäknaOmFukttalToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(193, 6)
        '
        'AvslutaToolStripMenuItem
        '
        Me.AvslutaToolStripMenuItem.Name = "AvslutaToolStripMenuItem"
        Me.AvslutaToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.AvslutaToolStripMenuItem.Text = "Avsluta"
        '
        'NyttProjektToolStripMenuItem
        '
        Me.NyttProjektToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÅngraToolStripMenuItem, Me.VäljTidpunktToolStripMenuItem, Me.ToolStripMenuItem12, Me.KlippUtToolStripMenuItem, Me.KopieraToolStripMenuItem, Me.KlistraInToolStripMenuItem})
        Me.NyttProjektToolStripMenuItem.Name = "NyttProjektToolStripMenuItem"
        Me.NyttProjektToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.NyttProjektToolStripMenuItem.Text = "Ändra"
        Me.NyttProjektToolStripMenuItem.Visible = False
        '
        'ÅngraToolStripMenuItem
        '
        Me.ÅngraToolStripMenuItem.Name = "ÅngraToolStripMenuItem"
        Me.ÅngraToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ÅngraToolStripMenuItem.Text = "Ångra"
        '
        'VäljTidpunktToolStripMenuItem
        '
        Me.VäljTidpunktToolStripMenuItem.Name = "VäljTidpunktToolStripMenuItem"
        Me.VäljTidpunktToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.VäljTidpunktToolStripMenuItem.Text = "Välj tidpunkt"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(137, 6)
        '
        'KlippUtToolStripMenuItem
        '
        Me.KlippUtToolStripMenuItem.Name = "KlippUtToolStripMenuItem"
        Me.KlippUtToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.KlippUtToolStripMenuItem.Text = "Klipp ut"
        '
        'KopieraToolStripMenuItem
        '
        Me.KopieraToolStripMenuItem.Name = "KopieraToolStripMenuItem"
        Me.KopieraToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.KopieraToolStripMenuItem.Text = "Kopiera"
        '
        'KlistraInToolStripMenuItem
        '
        Me.KlistraInToolStripMenuItem.Name = "KlistraInToolStripMenuItem"
        Me.KlistraInToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.KlistraInToolStripMenuItem.Text = "Klistra in"
        '
        'IndataToolStripMenuItem
        '
        Me.IndataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FastighetsinformationToolStripMenuItem, Me.KlimatToolStripMenuItem, Me.SchemaFörTorkmaskinerToolStripMenuItem, Me.ByggnadensGeometriToolStripMenuItem, Me.UvärdenToolStripMenuItem, Me.FuktgenereringToolStripMenuItem, Me.LäckageareorToolStripMenuItem, Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1, Me.MaskinparkToolStripMenuItem})
        Me.IndataToolStripMenuItem.Name = "IndataToolStripMenuItem"
        Me.IndataToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.IndataToolStripMenuItem.Text = "Indata"
        '
        'FastighetsinformationToolStripMenuItem
        '
        Me.FastighetsinformationToolStripMenuItem.Name = "FastighetsinformationToolStripMenuItem"
        Me.FastighetsinformationToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.FastighetsinformationToolStripMenuItem.Text = "Projektinformation"
        '
        'KlimatToolStripMenuItem
        '
        Me.KlimatToolStripMenuItem.Name = "KlimatToolStripMenuItem"
        Me.KlimatToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.KlimatToolStripMenuItem.Text = "Klimatdata"
        '
        'SchemaFörTorkmaskinerToolStripMenuItem
        '
        Me.SchemaFörTorkmaskinerToolStripMenuItem.Name = "SchemaFörTorkmaskinerToolStripMenuItem"
        Me.SchemaFörTorkmaskinerToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.SchemaFörTorkmaskinerToolStripMenuItem.Text = "Tidplanering och torkklimat"
        '
        'ByggnadensGeometriToolStripMenuItem
        '
        Me.ByggnadensGeometriToolStripMenuItem.Name = "ByggnadensGeometriToolStripMenuItem"
        Me.ByggnadensGeometriToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.ByggnadensGeometriToolStripMenuItem.Text = "Geometri"
        '
        'UvärdenToolStripMenuItem
        '
        Me.UvärdenToolStripMenuItem.Name = "UvärdenToolStripMenuItem"
        Me.UvärdenToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.UvärdenToolStripMenuItem.Text = "U-värden"
        '
        'FuktgenereringToolStripMenuItem
        '
        Me.FuktgenereringToolStripMenuItem.Name = "FuktgenereringToolStripMenuItem"
        Me.FuktgenereringToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.FuktgenereringToolStripMenuItem.Text = "Fuktgenerering"
        '
        'LäckageareorToolStripMenuItem
        '
        Me.LäckageareorToolStripMenuItem.Name = "LäckageareorToolStripMenuItem"
        Me.LäckageareorToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.LäckageareorToolStripMenuItem.Text = "Luftläckage och ventilation"
        '
        'DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1
        '
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1.Enabled = False
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1.Name = "DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1"
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1.Size = New System.Drawing.Size(319, 22)
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1.Text = "Debug menyer dessa syns ej i leverart program"
        '
        'MaskinparkToolStripMenuItem
        '
        Me.MaskinparkToolStripMenuItem.Name = "MaskinparkToolStripMenuItem"
        Me.MaskinparkToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.MaskinparkToolStripMenuItem.Text = "Torkutrustning"
        '
        'ResultatToolStripMenuItem
        '
        Me.ResultatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiagramToolStripMenuItem, Me.EnergibehovToolStripMenuItem, Me.FörlusterUppdelatToolStripMenuItem, Me.FuktToolStripMenuItem1, Me.UftflödenToolStripMenuItem, Me.VentilationToolStripMenuItem, Me.SkapaRapportToolStripMenuItem, Me.TabellToolStripMenuItem, Me.VärdenISiffrorToolStripMenuItem, Me.TabellAreorOchFuktToolStripMenuItem, Me.FuktToolStripMenuItem, Me.UtskriftToolStripMenuItem, Me.SkapaRapportToolStripMenuItem1, Me.ToolStripSeparator1, Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem, Me.EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem, Me.FörlusterTotaltToolStripMenuItem, Me.FukttillskottToolStripMenuItem, Me.ResulterandeInomhustemperaturToolStripMenuItem, Me.EnergiförbrukningToolStripMenuItem, Me.VärdenToolStripMenuItem, Me.LuftläkageIByggnadToolStripMenuItem, Me.KlimatpåverkanAsTorkutrustningToolStripMenuItem})
        Me.ResultatToolStripMenuItem.Name = "ResultatToolStripMenuItem"
        Me.ResultatToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ResultatToolStripMenuItem.Text = "Resultat"
        '
        'DiagramToolStripMenuItem
        '
        Me.DiagramToolStripMenuItem.Enabled = False
        Me.DiagramToolStripMenuItem.Name = "DiagramToolStripMenuItem"
        Me.DiagramToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.DiagramToolStripMenuItem.Text = "Diagram"
        '
        'EnergibehovToolStripMenuItem
        '
        Me.EnergibehovToolStripMenuItem.Name = "EnergibehovToolStripMenuItem"
        Me.EnergibehovToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.EnergibehovToolStripMenuItem.Text = "Värmeenergi för transmission och ventilation"
        '
        'FörlusterUppdelatToolStripMenuItem
        '
        Me.FörlusterUppdelatToolStripMenuItem.Name = "FörlusterUppdelatToolStripMenuItem"
        Me.FörlusterUppdelatToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.FörlusterUppdelatToolStripMenuItem.Text = "Värme- och elenergi uppdelat (normalår)"
        '
        'FuktToolStripMenuItem1
        '
        Me.FuktToolStripMenuItem1.Name = "FuktToolStripMenuItem1"
        Me.FuktToolStripMenuItem1.Size = New System.Drawing.Size(353, 22)
        Me.FuktToolStripMenuItem1.Text = "Fukt"
        '
        'UftflödenToolStripMenuItem
        '
        Me.UftflödenToolStripMenuItem.Name = "UftflödenToolStripMenuItem"
        Me.UftflödenToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.UftflödenToolStripMenuItem.Text = "Luftflöden"
        '
        'VentilationToolStripMenuItem
        '
        Me.VentilationToolStripMenuItem.Name = "VentilationToolStripMenuItem"
        Me.VentilationToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.VentilationToolStripMenuItem.Text = "Samspel Flöde, Temp, och Fukt"
        '
        'SkapaRapportToolStripMenuItem
        '
        Me.SkapaRapportToolStripMenuItem.Name = "SkapaRapportToolStripMenuItem"
        Me.SkapaRapportToolStripMenuItem.Size = New System.Drawing.Size(350, 6)
        '
        'TabellToolStripMenuItem
        '
        Me.TabellToolStripMenuItem.Enabled = False
        Me.TabellToolStripMenuItem.Name = "TabellToolStripMenuItem"
        Me.TabellToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.TabellToolStripMenuItem.Text = "Tabell"
        '
        'VärdenISiffrorToolStripMenuItem
        '
        Me.VärdenISiffrorToolStripMenuItem.Name = "VärdenISiffrorToolStripMenuItem"
        Me.VärdenISiffrorToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.VärdenISiffrorToolStripMenuItem.Text = "Energi och klimat"
        '
        'TabellAreorOchFuktToolStripMenuItem
        '
        Me.TabellAreorOchFuktToolStripMenuItem.Name = "TabellAreorOchFuktToolStripMenuItem"
        Me.TabellAreorOchFuktToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.TabellAreorOchFuktToolStripMenuItem.Text = "Delresultat"
        '
        'FuktToolStripMenuItem
        '
        Me.FuktToolStripMenuItem.Name = "FuktToolStripMenuItem"
        Me.FuktToolStripMenuItem.Size = New System.Drawing.Size(350, 6)
        '
        'UtskriftToolStripMenuItem
        '
        Me.UtskriftToolStripMenuItem.Enabled = False
        Me.UtskriftToolStripMenuItem.Name = "UtskriftToolStripMenuItem"
        Me.UtskriftToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.UtskriftToolStripMenuItem.Text = "Utskrift"
        '
        'SkapaRapportToolStripMenuItem1
        '
        Me.SkapaRapportToolStripMenuItem1.Name = "SkapaRapportToolStripMenuItem1"
        Me.SkapaRapportToolStripMenuItem1.Size = New System.Drawing.Size(353, 22)
        Me.SkapaRapportToolStripMenuItem1.Text = "Skapa rapport"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(350, 6)
        '
        'DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem
        '
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem.Enabled = False
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem.Name = "DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem"
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem.Text = "Debug menyer dessa syns ej i leverart program"
        Me.DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem.Visible = False
        '
        'EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem
        '
        Me.EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem.Name = "EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem"
        Me.EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem.Text = "Energibehov för uppvärmning utöver torkutrustning"
        Me.EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem.Visible = False
        '
        'FörlusterTotaltToolStripMenuItem
        '
        Me.FörlusterTotaltToolStripMenuItem.Name = "FörlusterTotaltToolStripMenuItem"
        Me.FörlusterTotaltToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.FörlusterTotaltToolStripMenuItem.Text = "Förluster totalt"
        Me.FörlusterTotaltToolStripMenuItem.Visible = False
        '
        'FukttillskottToolStripMenuItem
        '
        Me.FukttillskottToolStripMenuItem.Name = "FukttillskottToolStripMenuItem"
        Me.FukttillskottToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.FukttillskottToolStripMenuItem.Text = "Fukttillskott"
        '
        'ResulterandeInomhustemperaturToolStripMenuItem
        '
        Me.ResulterandeInomhustemperaturToolStripMenuItem.Name = "ResulterandeInomhustemperaturToolStripMenuItem"
        Me.ResulterandeInomhustemperaturToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.ResulterandeInomhustemperaturToolStripMenuItem.Text = "Resulterande inomhustemperatur pga torkutrustning"
        '
        'EnergiförbrukningToolStripMenuItem
        '
        Me.EnergiförbrukningToolStripMenuItem.Name = "EnergiförbrukningToolStripMenuItem"
        Me.EnergiförbrukningToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.EnergiförbrukningToolStripMenuItem.Text = "Energianvändning av torkutrustning"
        '
        'VärdenToolStripMenuItem
        '
        Me.VärdenToolStripMenuItem.Name = "VärdenToolStripMenuItem"
        Me.VärdenToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.VärdenToolStripMenuItem.Text = "Värden i siffror äldre ska bort"
        '
        'LuftläkageIByggnadToolStripMenuItem
        '
        Me.LuftläkageIByggnadToolStripMenuItem.Name = "LuftläkageIByggnadToolStripMenuItem"
        Me.LuftläkageIByggnadToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.LuftläkageIByggnadToolStripMenuItem.Text = "Luftläkage i byggnad"
        '
        'KlimatpåverkanAsTorkutrustningToolStripMenuItem
        '
        Me.KlimatpåverkanAsTorkutrustningToolStripMenuItem.Name = "KlimatpåverkanAsTorkutrustningToolStripMenuItem"
        Me.KlimatpåverkanAsTorkutrustningToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.KlimatpåverkanAsTorkutrustningToolStripMenuItem.Text = "Klimatpåverkan av torkutrustning"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(113, 20)
        Me.ToolStripMenuItem13.Text = "Uppdatera värden"
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.BackColor = System.Drawing.SystemColors.MenuBar
        Me.ToolStripTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox5.Enabled = False
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(100, 20)
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.BackColor = System.Drawing.SystemColors.MenuBar
        Me.ToolStripTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox6.Enabled = False
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(100, 20)
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox2.Enabled = False
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(100, 20)
        Me.ToolStripTextBox2.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Om_EKUB_ToolStripMenuItem
        '
        Me.Om_EKUB_ToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Om_EKUB_ToolStripMenuItem.Name = "Om_EKUB_ToolStripMenuItem"
        Me.Om_EKUB_ToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.Om_EKUB_ToolStripMenuItem.Text = "Om E-KUB"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(50, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(50, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(50, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(50, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 13)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(50, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 13)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(50, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(10, 13)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(50, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(50, 260)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "-"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Location = New System.Drawing.Point(50, 290)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 13)
        Me.Label9.TabIndex = 93
        Me.Label9.Text = "-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(50, 320)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 13)
        Me.Label10.TabIndex = 94
        Me.Label10.Text = "-"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(50, 350)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 13)
        Me.Label11.TabIndex = 95
        Me.Label11.Text = "-"
        '
        'Chart1
        '
        ChartArea1.AxisX.Title = "Projekttid"
        ChartArea1.AxisY.Title = "Energi [MWh]"
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(820, 27)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series1.Legend = "Legend1"
        Series1.Name = "Fas 1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series2.Legend = "Legend1"
        Series2.Name = "Fas 2"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series3.Legend = "Legend1"
        Series3.Name = "Fas 3"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(433, 380)
        Me.Chart1.TabIndex = 99
        Me.Chart1.Text = "Chart2"
        Title1.Name = "Energibehov"
        Title1.Text = "Energibehov för uppvärmning"
        Me.Chart1.Titles.Add(Title1)
        '
        'Chart2
        '
        ChartArea2.AxisX.MajorGrid.Interval = 0R
        ChartArea2.AxisX.Title = "Projekttid"
        ChartArea2.AxisY.Title = "Energi [MWh]"
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Legend2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(370, 27)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
        Series7.BorderColor = System.Drawing.Color.Black
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series7.Color = System.Drawing.Color.Yellow
        Series7.Legend = "Legend1"
        Series7.Name = "Avfuktare_"
        Series8.BorderColor = System.Drawing.Color.Black
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series8.Color = System.Drawing.Color.LimeGreen
        Series8.Legend = "Legend1"
        Series8.Name = "Fläktel_"
        Series9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series9.Color = System.Drawing.Color.SteelBlue
        Series9.Legend = "Legend1"
        Series9.Name = "Ledning_"
        Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Series10.BorderColor = System.Drawing.Color.Black
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series10.Color = System.Drawing.Color.Tomato
        Series10.Legend = "Legend1"
        Series10.Name = "Ventilation genom hål_"
        Series11.BorderColor = System.Drawing.Color.Black
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series11.Color = System.Drawing.Color.DarkGray
        Series11.Legend = "Legend1"
        Series11.Name = "Ventilation med fläkt_"
        Me.Chart2.Series.Add(Series7)
        Me.Chart2.Series.Add(Series8)
        Me.Chart2.Series.Add(Series9)
        Me.Chart2.Series.Add(Series10)
        Me.Chart2.Series.Add(Series11)
        Me.Chart2.Size = New System.Drawing.Size(433, 380)
        Me.Chart2.TabIndex = 100
        Me.Chart2.Text = "Chart2"
        Title2.Name = "Title1"
        Me.Chart2.Titles.Add(Title2)
        '
        'PictureBox_Auction
        '
        Me.PictureBox_Auction.Image = My.Resources.Resources.Action
        Me.PictureBox_Auction.Location = New System.Drawing.Point(511, 151)
        Me.PictureBox_Auction.Name = "PictureBox_Auction"
        Me.PictureBox_Auction.Size = New System.Drawing.Size(195, 182)
        Me.PictureBox_Auction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Auction.TabIndex = 84
        Me.PictureBox_Auction.TabStop = False
        Me.PictureBox_Auction.Visible = False
        '
        'PictureBox_PF1
        '
        Me.PictureBox_PF1.Location = New System.Drawing.Point(438, 110)
        Me.PictureBox_PF1.Name = "PictureBox_PF1"
        Me.PictureBox_PF1.Size = New System.Drawing.Size(302, 161)
        Me.PictureBox_PF1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_PF1.TabIndex = 96
        Me.PictureBox_PF1.TabStop = False
        Me.PictureBox_PF1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.cart_a5c
        Me.PictureBox1.Location = New System.Drawing.Point(12, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(352, 380)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 77
        Me.PictureBox1.TabStop = False
        '
        'EKUB_Start_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 414)
        Me.Controls.Add(Me.PictureBox_Auction)
        Me.Controls.Add(Me.PictureBox_PF1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Chart2)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "EKUB_Start_Form"
        Me.Text = "E-KUB Nytt projekt"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_PF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ArkivToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NyttProjektToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents HämtaProjektToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HämtaStdandardprojektToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents SparaProjektToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SparaProjektSomToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents SkrivUtToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As ToolStripSeparator
    Friend WithEvents InställningarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As ToolStripSeparator
    Friend WithEvents AvslutaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NyttProjektToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IndataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FastighetsinformationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KlimatToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ByggnadensGeometriToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UvärdenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MaskinparkToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SchemaFörTorkmaskinerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FuktgenereringToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LäckageareorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ResultatToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents EnergiförbrukningToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FörlusterTotaltToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FörlusterUppdelatToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FuktToolStripMenuItem As ToolStripSeparator
    Friend WithEvents FuktToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents VentilationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VärdenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SkapaRapportToolStripMenuItem As ToolStripSeparator
    Friend WithEvents SkapaRapportToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents PictureBox_Auction As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ToolStripTextBox5 As ToolStripTextBox
    Friend WithEvents PictureBox_PF1 As PictureBox
    Friend WithEvents ÅngraToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VäljTidpunktToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As ToolStripSeparator
    Friend WithEvents KlippUtToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KopieraToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KlistraInToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Om_EKUB_ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripTextBox6 As ToolStripTextBox
    Friend WithEvents ToolStripTextBox2 As ToolStripTextBox
    Friend WithEvents EnergibehovToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KlimatpåverkanAsTorkutrustningToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents EnergibehovFörUppvärmningUtanTorkutrustningToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ResulterandeInomhustemperaturToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents ToolStripMenuItem13 As ToolStripMenuItem
    Friend WithEvents DiagramToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabellToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UtskriftToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LuftläkageIByggnadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VärdenISiffrorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UftflödenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FukttillskottToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DebugMenyerDessaSynsEjILeverartProgramToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents TabellAreorOchFuktToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RäknaOmFukttalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RäknaMedFuktbalansToolStripMenuItem As ToolStripMenuItem
End Class
