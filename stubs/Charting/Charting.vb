' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's copy throws NotImplementedException).
' Only the members E-KUB uses: a Chart control that binds its series to a DataTable (DataSource with
' XValueMember/YValueMembers) and paints titles, a legend and, per chart area, column, stacked column and
' line series on a value axis with grid, axis titles and category labels. SaveImage writes that as a PNG.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Linq
Imports System.Windows.Forms

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
        StackedColumn
        Line
    End Enum

    Public Enum ChartColorPalette
        None
        EarthTones
    End Enum

    Public Enum ChartValueType
        Auto
        Int32
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        Dot
    End Enum

    Public Enum ChartHatchStyle
        None
        DarkVertical
    End Enum

    Public Enum ChartImageFormat
        Png
    End Enum

    ''' <summary>An element that a chart's collections find by name.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        Friend Chart As Chart
    End Class

    ''' <summary>Elements found by position or by name; adding one ties it to the chart.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Friend Owner As Chart

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(e) e.Name = name)
            End Get
        End Property

        ''' <summary>
        ''' Names are not checked in this stub, so two elements with the same name are both kept and
        ''' Item(name) returns the first. The real collection throws ArgumentException when an added
        ''' element's name is already in use.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Chart = Owner
            MyBase.InsertItem(index, item)
            Owner?.Changed()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property TitleFont As Font
    End Class

    Public Class Grid
        ''' <summary>0 lets the axis choose.</summary>
        Public Property Interval As Double
    End Class

    Public Class Axis
        Public Property Title As String = ""
        ''' <summary>NaN lets the data choose.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        ''' <summary>
        ''' This stub never reads MajorGrid.Interval. ChartArea.Draw picks its own step of 1, 2 or 5
        ''' times a power of ten. The real chart spaces major grid lines by a nonzero Interval
        ''' instead.
        ''' </summary>
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class DataPoint
        ''' <summary>Position of the point on the category axis, 1 for the first row.</summary>
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Private _x As String = "", _y As String = ""
        Private ReadOnly _points As New DataPointCollection

        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property BackHatchStyle As ChartHatchStyle
        Public Property BackSecondaryColor As Color = Color.Empty
        ''' <summary>
        ''' This stub stores XValueType but never reads it, and category labels always come from
        ''' AxisLabel text. The real chart uses this type to interpret the X values.
        ''' </summary>
        Public Property XValueType As ChartValueType
        Public Property IsValueShownAsLabel As Boolean

        ''' <summary>Column of the chart's DataSource giving the category labels.</summary>
        Public Property XValueMember As String
            Get
                Return _x
            End Get
            Set(value As String)
                _x = value
                Chart?.DataChanged()
            End Set
        End Property

        ''' <summary>Column of the chart's DataSource giving the values.</summary>
        Public Property YValueMembers As String
            Get
                Return _y
            End Get
            Set(value As String)
                _y = value
                Chart?.DataChanged()
            End Set
        End Property

        ''' <summary>The points, bound from the chart's DataSource first if that changed.</summary>
        Public ReadOnly Property Points As DataPointCollection
            Get
                Chart?.Bind()
                Return _points
            End Get
        End Property
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis

        ''' <summary>Draws the axes and the given series into r.</summary>
        Friend Sub Draw(g As Graphics, r As RectangleF, list As List(Of Series), font As Font)
            Dim n As Integer = 1, lo As Double = 0, hi As Double = 0
            For Each s In list
                n = Math.Max(n, s.Points.Count)
            Next
            ' Value range: stacked series count as their sums above and below zero.
            Dim up(n - 1), down(n - 1) As Double
            For Each s In list
                For i = 0 To s.Points.Count - 1
                    Dim v = s.Points(i).YValues(0)
                    If s.ChartType = SeriesChartType.StackedColumn Then
                        If v > 0 Then up(i) += v Else down(i) += v
                        v = If(v > 0, up(i), down(i))
                    End If
                    lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                Next
            Next
            If Not Double.IsNaN(AxisY.Minimum) Then lo = AxisY.Minimum
            If Not Double.IsNaN(AxisY.Maximum) Then hi = AxisY.Maximum
            If hi <= lo Then hi = lo + 1
            Dim stp = 10 ^ Math.Floor(Math.Log10((hi - lo) / 5))
            For Each f In {1, 2, 5, 10}
                If (hi - lo) / (stp * f) <= 6 Then stp *= f : Exit For
            Next
            If Double.IsNaN(AxisY.Minimum) Then lo = Math.Floor(lo / stp) * stp
            If Double.IsNaN(AxisY.Maximum) Then hi = Math.Ceiling(hi / stp - 0.000001) * stp

            ' Margins: value labels and the Y title on the left, category labels and the X title below.
            Dim lines = CInt(Math.Round((hi - lo) / stp))
            Dim labelW = Enumerable.Range(0, lines + 1).Max(Function(k) g.MeasureString((lo + k * stp).ToString("0.###"), font).Width)
            Dim fh = font.GetHeight(g)
            Dim left = r.Left + labelW + If(AxisY.Title <> "", fh + 4, 0) + 4
            Dim slot = (r.Right - 8 - left) / n
            Dim cats(n - 1) As String
            For i = 0 To n - 1
                Dim k = i
                cats(i) = If(list.Where(Function(s) s.Points.Count > k).Select(Function(s) s.Points(k).AxisLabel).FirstOrDefault(), "")
            Next
            Dim catW = cats.Max(Function(c) g.MeasureString(c, font).Width)
            Dim upright = catW > slot
            Dim catH = If(upright, Math.Min(catW, r.Height / 3), fh)
            Dim plot As New RectangleF(left, r.Top + fh / 2, r.Right - 8 - left, r.Height - fh / 2 - catH - 6 - If(AxisX.Title <> "", fh + 2, 0))
            If plot.Width < 1 Or plot.Height < 1 Then Return
            Dim py = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)
            Dim cx = Function(i As Integer) plot.Left + (i + 0.5F) * slot

            ' Grid, value labels, axes and category labels.
            Dim right As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            Dim center As New StringFormat With {.Alignment = StringAlignment.Center}
            For k = 0 To lines
                Dim y = py(lo + k * stp)
                g.DrawLine(Pens.Gainsboro, plot.Left, y, plot.Right, y)
                g.DrawString((lo + k * stp).ToString("0.###"), font, Brushes.Black, plot.Left - 3, y, right)
            Next
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            Dim every = If(upright, Math.Max(1, CInt(Math.Ceiling(fh / slot))), 1)
            For i = 0 To n - 1 Step every
                If upright Then
                    Dim st = g.Save()
                    g.TranslateTransform(cx(i) + fh / 2, plot.Bottom + 3)
                    g.RotateTransform(90)
                    g.DrawString(cats(i), font, Brushes.Black, New RectangleF(0, 0, catH, fh))
                    g.Restore(st)
                Else
                    g.DrawString(cats(i), font, Brushes.Black, cx(i), plot.Bottom + 3, center)
                End If
            Next
            If AxisX.Title <> "" Then g.DrawString(AxisX.Title, font, Brushes.Black, plot.Left + plot.Width / 2, r.Bottom - fh - 2, center)
            If AxisY.Title <> "" Then
                Dim st = g.Save()
                g.TranslateTransform(r.Left, plot.Top + plot.Height / 2)
                g.RotateTransform(-90)
                g.DrawString(AxisY.Title, font, Brushes.Black, 0, 0, center)
                g.Restore(st)
            End If

            ' Series: columns side by side, stacked columns on their sums, lines through the category centres.
            Dim columns = list.Where(Function(s) s.ChartType = SeriesChartType.Column).ToList()
            Dim upBase(n - 1), downBase(n - 1) As Double
            Dim clip = g.Clip
            g.SetClip(plot)
            For Each s In list
                Dim c = s.Chart.SeriesColor(s)
                Dim pts = s.Points
                Dim tops(pts.Count - 1) As PointF
                For i = 0 To pts.Count - 1
                    Dim v = pts(i).YValues(0)
                    If s.ChartType = SeriesChartType.Line Then
                        tops(i) = New PointF(cx(i), py(v))
                        Continue For
                    End If
                    Dim x0 = plot.Left + (i + 0.1F) * slot, w = slot * 0.8F, b As Double = 0
                    If s.ChartType = SeriesChartType.Column Then
                        w /= columns.Count : x0 += columns.IndexOf(s) * w
                    ElseIf v > 0 Then
                        b = upBase(i) : upBase(i) += v
                    Else
                        b = downBase(i) : downBase(i) += v
                    End If
                    Dim y0 = py(b), y1 = py(b + v)
                    Dim bar As New RectangleF(x0, Math.Min(y0, y1), w, Math.Abs(y1 - y0))
                    Using br As Brush = If(s.BackHatchStyle = ChartHatchStyle.DarkVertical, CType(New HatchBrush(HatchStyle.DarkVertical, s.BackSecondaryColor, c), Brush), New SolidBrush(c))
                        g.FillRectangle(br, bar)
                    End Using
                    If Not s.BorderColor.IsEmpty Then
                        Using p As New Pen(s.BorderColor)
                            g.DrawRectangle(p, bar.X, bar.Y, bar.Width, bar.Height)
                        End Using
                    End If
                    tops(i) = New PointF(x0 + w / 2, y1)
                Next
                If s.ChartType = SeriesChartType.Line AndAlso pts.Count > 1 Then
                    Using p As New Pen(c, s.BorderWidth)
                        If s.BorderDashStyle = ChartDashStyle.Dash Then p.DashStyle = DashStyle.Dash
                        If s.BorderDashStyle = ChartDashStyle.Dot Then p.DashStyle = DashStyle.Dot
                        g.DrawLines(p, tops)
                    End Using
                End If
                If s.IsValueShownAsLabel Then
                    For i = 0 To pts.Count - 1
                        g.DrawString(pts(i).YValues(0).ToString("0.##"), font, Brushes.Black, tops(i).X, tops(i).Y - fh, center)
                    Next
                End If
            Next
            g.Clip = clip
        End Sub
    End Class

    ''' <summary>The chart control: titles on top, the legend on the right, the chart areas below each other.</summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private _source As Object
        Private _bound As Boolean = True
        Public ReadOnly Property Series As New SeriesCollection With {.Owner = Me}
        Public ReadOnly Property ChartAreas As New ChartAreaCollection With {.Owner = Me}
        Public ReadOnly Property Legends As New LegendCollection With {.Owner = Me}
        Public ReadOnly Property Titles As New TitleCollection With {.Owner = Me}
        Public Property Palette As ChartColorPalette

        Private Shared ReadOnly EarthTones As Color() = {Color.Peru, Color.OliveDrab, Color.SaddleBrown, Color.DarkGoldenrod, Color.DarkOliveGreen, Color.Chocolate, Color.Olive, Color.Sienna, Color.Tan, Color.RosyBrown}
        Private Shared ReadOnly Plain As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Crimson, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray, Color.HotPink, Color.Sienna}

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        ''' <summary>A DataTable; the series take their points from it (see XValueMember, YValueMembers).</summary>
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                DataChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub Changed()
            Invalidate()
        End Sub

        Friend Sub DataChanged()
            _bound = False
            Invalidate()
        End Sub

        ''' <summary>Fills each series that names a value column with one point per row of the DataSource.</summary>
        Friend Sub Bind()
            ' Only a DataTable is bound in this stub, and any other DataSource leaves the series
            ' points as they are. The real chart also binds DataViews, data readers and lists.
            Dim table = TryCast(_source, DataTable)
            If _bound OrElse table Is Nothing Then Return
            _bound = True
            For Each s In Series.Where(Function(x) x.YValueMembers <> "")
                Dim pts = s.Points
                pts.Clear()
                For Each row As DataRow In table.Rows
                    Dim y As Double
                    Double.TryParse(Convert.ToString(row(s.YValueMembers), Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, y)
                    pts.Add(New DataPoint With {.XValue = pts.Count + 1, .YValues = {y},
                            .AxisLabel = If(s.XValueMember <> "", Convert.ToString(row(s.XValueMember)), "")})
                Next
            Next
        End Sub

        Friend Function SeriesColor(s As Series) As Color
            If Not s.Color.IsEmpty Then Return s.Color
            Dim colors = If(Palette = ChartColorPalette.EarthTones, EarthTones, Plain)
            Return colors(Series.IndexOf(s) Mod colors.Length)
        End Function

        ''' <summary>Writes the chart as drawn on screen to a picture file.</summary>
        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g = Graphics.FromImage(bmp)
                    Draw(g)
                End Using
                ' The format argument is ignored, and every file is written as PNG. The real
                ' SaveImage writes whatever format it is given.
                bmp.Save(imageFileName, Imaging.ImageFormat.Png)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics)
        End Sub

        Private Sub Draw(g As Graphics)
            Bind()
            g.Clear(BackColor)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r As New RectangleF(4, 4, Width - 8, Height - 8)
            Dim center As New StringFormat With {.Alignment = StringAlignment.Center}
            Using bold As New Font(Font.FontFamily, Font.Size + 1, FontStyle.Bold)
                For Each t In Titles.Where(Function(x) x.Text <> "")
                    Dim h = g.MeasureString(t.Text, bold, CInt(r.Width)).Height
                    g.DrawString(t.Text, bold, Brushes.Black, New RectangleF(r.X, r.Y, r.Width, h), center)
                    r.Y += h + 2 : r.Height -= h + 2
                Next
            End Using
            If Legends.Count > 0 AndAlso Series.Count > 0 Then
                Dim fh = Font.GetHeight(g)
                Dim w = Math.Min(r.Width / 3, Series.Max(Function(s) g.MeasureString(s.Name, Font).Width) + fh + 8)
                Dim y = r.Y + 4
                For Each s In Series
                    Dim x = r.Right - w
                    Using br As New SolidBrush(SeriesColor(s))
                        If s.ChartType = SeriesChartType.Line Then
                            g.FillRectangle(br, x, y + fh / 2 - 1, fh, 3)
                        Else
                            g.FillRectangle(br, x, y + 2, fh, fh - 4)
                        End If
                    End Using
                    g.DrawString(s.Name, Font, Brushes.Black, New RectangleF(x + fh + 4, y, w - fh - 4, fh))
                    y += fh + 2
                Next
                r.Width -= w + 4
            End If
            For i = 0 To ChartAreas.Count - 1
                Dim a = ChartAreas(i), first = i = 0
                ' A series whose area name is not found (an area renamed by the code) is drawn in the first area.
                Dim list = Series.Where(Function(s) s.ChartArea = a.Name OrElse (first AndAlso Not ChartAreas.Any(Function(x) x.Name = s.ChartArea))).ToList()
                Dim h = r.Height / ChartAreas.Count
                a.Draw(g, New RectangleF(r.X, r.Y + i * h, r.Width, h), list, Font)
            Next
        End Sub
    End Class

End Namespace
