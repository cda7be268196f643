<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fukttillskott
    Inherits System.Windows.Forms.Form

    'Formuläret åsidosätter Dispose för att rensa listan med komponenter.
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

    'Krävs av Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBS: Följande procedur krävs av Windows Form Designer
    'Det kan ändras med Windows Form Designer.  
    'Ändra det inte med kodredigeraren.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.RadioButton_Fukt = New System.Windows.Forms.RadioButton()
        Me.RadioButton_FuktavgivandeYta = New System.Windows.Forms.RadioButton()
        Me.RadioButton_FuktavgivandePerYta = New System.Windows.Forms.RadioButton()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart
        '
        ChartArea1.AxisX.MajorGrid.Interval = 0R
        ChartArea1.AxisX.Title = "Projekttid"
        ChartArea1.AxisY.Title = "Energi [MWh]"
        ChartArea1.Name = "ChartArea1"
        Me.Chart.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart.Legends.Add(Legend1)
        Me.Chart.Location = New System.Drawing.Point(8, 3)
        Me.Chart.Name = "Chart"
        Me.Chart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
        Series5.BackHatchStyle = System.Windows.Forms.DataVisualization.Charting.ChartHatchStyle.DarkVertical
        Series5.BackSecondaryColor = System.Drawing.Color.Black
        Series5.BorderWidth = 2
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series5.Color = System.Drawing.Color.White
        Series5.Legend = "Legend1"
        Series5.Name = "ss2"
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series6.Color = System.Drawing.Color.RoyalBlue
        Series6.Legend = "Legend1"
        Series6.Name = "ss3"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series7.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Series7.Legend = "Legend1"
        Series7.Name = "ss4"
        Series8.BorderWidth = 2
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series8.Color = System.Drawing.Color.Red
        Series8.Legend = "Legend1"
        Series8.Name = "ss5"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series9.Color = System.Drawing.Color.Gold
        Series9.Legend = "Legend1"
        Series9.Name = "ss6"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series10.Color = System.Drawing.Color.DarkSeaGreen
        Series10.Legend = "Legend1"
        Series10.Name = "ss7"
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series11.Legend = "Legend1"
        Series11.Name = "ss8"
        Me.Chart.Series.Add(Series5)
        Me.Chart.Series.Add(Series6)
        Me.Chart.Series.Add(Series7)
        Me.Chart.Series.Add(Series8)
        Me.Chart.Series.Add(Series9)
        Me.Chart.Series.Add(Series10)
        Me.Chart.Series.Add(Series11)
        Me.Chart.Size = New System.Drawing.Size(963, 434)
        Me.Chart.TabIndex = 6
        Me.Chart.Text = "Chart2"
        Title1.Name = "Title1"
        Title1.Text = "Fuktgenereringsdata"
        Me.Chart.Titles.Add(Title1)
        '
        'RadioButton_Fukt
        '
        Me.RadioButton_Fukt.AutoSize = True
        Me.RadioButton_Fukt.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RadioButton_Fukt.Checked = True
        Me.RadioButton_Fukt.Location = New System.Drawing.Point(858, 181)
        Me.RadioButton_Fukt.Name = "RadioButton_Fukt"
        Me.RadioButton_Fukt.Size = New System.Drawing.Size(78, 17)
        Me.RadioButton_Fukt.TabIndex = 7
        Me.RadioButton_Fukt.TabStop = True
        Me.RadioButton_Fukt.Text = "Fukttillskott"
        Me.RadioButton_Fukt.UseVisualStyleBackColor = False
        '
        'RadioButton_FuktavgivandeYta
        '
        Me.RadioButton_FuktavgivandeYta.AutoSize = True
        Me.RadioButton_FuktavgivandeYta.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RadioButton_FuktavgivandeYta.Location = New System.Drawing.Point(858, 204)
        Me.RadioButton_FuktavgivandeYta.Name = "RadioButton_FuktavgivandeYta"
        Me.RadioButton_FuktavgivandeYta.Size = New System.Drawing.Size(113, 17)
        Me.RadioButton_FuktavgivandeYta.TabIndex = 8
        Me.RadioButton_FuktavgivandeYta.Text = "Fuktavgivande yta"
        Me.RadioButton_FuktavgivandeYta.UseVisualStyleBackColor = False
        '
        'RadioButton_FuktavgivandePerYta
        '
        Me.RadioButton_FuktavgivandePerYta.AutoSize = True
        Me.RadioButton_FuktavgivandePerYta.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RadioButton_FuktavgivandePerYta.Location = New System.Drawing.Point(858, 227)
        Me.RadioButton_FuktavgivandePerYta.Name = "RadioButton_FuktavgivandePerYta"
        Me.RadioButton_FuktavgivandePerYta.Size = New System.Drawing.Size(127, 17)
        Me.RadioButton_FuktavgivandePerYta.TabIndex = 9
        Me.RadioButton_FuktavgivandePerYta.Text = "Fuktavgivning per yta"
        Me.RadioButton_FuktavgivandePerYta.UseVisualStyleBackColor = False
        '
        'Fukttillskott
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 440)
        Me.Controls.Add(Me.RadioButton_FuktavgivandePerYta)
        Me.Controls.Add(Me.RadioButton_FuktavgivandeYta)
        Me.Controls.Add(Me.RadioButton_Fukt)
        Me.Controls.Add(Me.Chart)
        Me.Name = "Fukttillskott"
        Me.Text = "Fukttillskott"
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RadioButton_Fukt As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_FuktavgivandeYta As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_FuktavgivandePerYta As Windows.Forms.RadioButton
End Class
