<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inomhustemp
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
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series25 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series26 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series27 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series28 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series29 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series31 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title9 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Maxv_Label = New System.Windows.Forms.Label()
        Me.PictureBox_Auction = New System.Windows.Forms.PictureBox()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        ChartArea9.AxisX.MajorGrid.Interval = 0R
        ChartArea9.AxisX.Title = "Projekttid"
        ChartArea9.AxisY.Title = "Energi [MWh]"
        ChartArea9.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea9)
        Legend9.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend9)
        Me.Chart1.Location = New System.Drawing.Point(12, 12)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
        Series25.ChartArea = "ChartArea1"
        Series25.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series25.Color = System.Drawing.Color.Blue
        Series25.Legend = "Legend1"
        Series25.Name = "Kallt klimat"
        Series25.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Series26.ChartArea = "ChartArea1"
        Series26.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series26.Color = System.Drawing.Color.Black
        Series26.Legend = "Legend1"
        Series26.Name = "Normalt klimat"
        Series27.ChartArea = "ChartArea1"
        Series27.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series27.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Series27.Legend = "Legend1"
        Series27.Name = "Varmt klimat"
        Series28.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series28.ChartArea = "ChartArea1"
        Series28.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series28.Color = System.Drawing.Color.Blue
        Series28.Legend = "Legend1"
        Series28.Name = "Utomhustemperatur kallt klimat"
        Series29.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series29.ChartArea = "ChartArea1"
        Series29.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series29.Color = System.Drawing.Color.Black
        Series29.Legend = "Legend1"
        Series29.Name = "Utomhustemperatur normalt klimat"
        Series30.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series30.ChartArea = "ChartArea1"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series30.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Series30.Legend = "Legend1"
        Series30.Name = "Utomhustemperatur varmt klimat"
        Series31.ChartArea = "ChartArea1"
        Series31.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series31.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series31.Legend = "Legend1"
        Series31.Name = "Börvärde inomhustemperatur"
        Me.Chart1.Series.Add(Series25)
        Me.Chart1.Series.Add(Series26)
        Me.Chart1.Series.Add(Series27)
        Me.Chart1.Series.Add(Series28)
        Me.Chart1.Series.Add(Series29)
        Me.Chart1.Series.Add(Series30)
        Me.Chart1.Series.Add(Series31)
        Me.Chart1.Size = New System.Drawing.Size(963, 434)
        Me.Chart1.TabIndex = 2
        Me.Chart1.Text = "Chart1"
        Title9.Name = "Title1"
        Title9.Text = "Resulterande inomhustemperatur"
        Me.Chart1.Titles.Add(Title9)
        Me.Chart1.Visible = False
        '
        'Maxv_Label
        '
        Me.Maxv_Label.AutoSize = True
        Me.Maxv_Label.BackColor = System.Drawing.Color.White
        Me.Maxv_Label.Location = New System.Drawing.Point(12, 12)
        Me.Maxv_Label.Name = "Maxv_Label"
        Me.Maxv_Label.Size = New System.Drawing.Size(344, 13)
        Me.Maxv_Label.TabIndex = 3
        Me.Maxv_Label.Text = "OBS! maxvärde för beräkningen är 100°C verkligt värde kan vara högre"
        Me.Maxv_Label.Visible = False
        '
        'PictureBox_Auction
        '
        Me.PictureBox_Auction.Image = My.Resources.Resources.Action
        Me.PictureBox_Auction.Location = New System.Drawing.Point(397, 138)
        Me.PictureBox_Auction.Name = "PictureBox_Auction"
        Me.PictureBox_Auction.Size = New System.Drawing.Size(195, 182)
        Me.PictureBox_Auction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Auction.TabIndex = 85
        Me.PictureBox_Auction.TabStop = False
        Me.PictureBox_Auction.Visible = False
        '
        'Inomhustemp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(989, 459)
        Me.Controls.Add(Me.PictureBox_Auction)
        Me.Controls.Add(Me.Maxv_Label)
        Me.Controls.Add(Me.Chart1)
        Me.Name = "Inomhustemp"
        Me.Text = "Inomhustemperatur"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Auction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Maxv_Label As Label
    Friend WithEvents PictureBox_Auction As PictureBox
End Class
