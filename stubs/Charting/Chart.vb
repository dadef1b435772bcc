' Stand-in for System.Windows.Forms.DataVisualization.Charting (the Microsoft Chart control).
' Mono's own assembly throws NotImplementedException as soon as a ChartArea or Series is added,
' so this one, in an assembly of another name (Charting.StandIn, which no GAC assembly can
' shadow), gives the same namespace and the members the program's forms use, and draws for
' real: Column (side by side), StackedBar (horizontal, stacked), Doughnut and Line series, with
' the value axis, dotted grid, axis titles, custom axis labels, point labels and a legend.
' One chart area (the first) is drawn. Area3DStyle and custom properties such as
' "DrawingStyle" are kept but do not change the drawing.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only five of the library's chart types are defined here, with the library's numeric values;
    ''' code that names any other type will not compile against this stub.
    ''' </summary>
    Public Enum SeriesChartType
        Line = 3
        Bar = 7
        StackedBar = 8
        Column = 10
        Doughnut = 18
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0
        Dash = 1
        DashDot = 2
        DashDotDot = 3
        Dot = 4
        Solid = 5
    End Enum

    Public Enum ChartColorPalette
        None = 0
        BrightPastel = 9
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0
        Png = 1
        Bmp = 2
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Series As New SeriesCollection()
        Public ReadOnly Property ChartAreas As New ChartAreaCollection()
        Public ReadOnly Property Legends As New LegendCollection()
        Public Property Palette As ChartColorPalette = ChartColorPalette.BrightPastel
        Public Property PaletteCustomColors As Color() = New Color() {}

        Private Shared ReadOnly DefaultColors As Color() = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105),
            Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75),
            Color.FromArgb(0, 92, 219), Color.FromArgb(243, 210, 136), Color.FromArgb(80, 99, 129)}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            Series.Owner = Me : ChartAreas.Owner = Me : Legends.Owner = Me
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Writes the chart as drawn on screen, at the control's size.</summary>
        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Render(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                Dim f As ImageFormat = If(format = ChartImageFormat.Bmp, ImageFormat.Bmp, If(format = ChartImageFormat.Png, ImageFormat.Png, ImageFormat.Jpeg))
                bmp.Save(imageFileName, f)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Try
                Render(e.Graphics, ClientRectangle)
            Catch ex As Exception
                e.Graphics.DrawString(ex.Message, Font, Brushes.Red, 2, 2)
            End Try
        End Sub

        Private Function PaletteColor(i As Integer) As Color
            ' Any palette other than None gives the same twelve DefaultColors here, unlike the
            ' library, where each named palette has its own colours; as in the library, the custom
            ' colours are used only while Palette is None.
            Dim colors As Color() = If(Palette = ChartColorPalette.None AndAlso PaletteCustomColors IsNot Nothing AndAlso PaletteCustomColors.Length > 0, PaletteCustomColors, DefaultColors)
            Return colors(i Mod colors.Length)
        End Function

        Private Function SeriesColor(i As Integer) As Color
            Return If(Series(i).Color.IsEmpty, PaletteColor(i), Series(i).Color)
        End Function

        ' ---- drawing ----

        Private Sub Render(g As Graphics, bounds As Rectangle)
            g.Clear(BackColor)
            g.SmoothingMode = SmoothingMode.AntiAlias
            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            Dim rc As Rectangle = Rectangle.Inflate(bounds, -6, -6)
            Using f As New Font(Font.FontFamily, 8.0F), tf As New Font(Font.FontFamily, 9.0F)
                ' legend at the right
                Dim items As List(Of KeyValuePair(Of String, Color)) = LegendItems()
                If Legends.Count > 0 AndAlso items.Count > 0 Then
                    Dim w As Integer = 0
                    For Each it In items
                        w = Math.Max(w, CInt(g.MeasureString(it.Key, f).Width))
                    Next
                    w = Math.Min(w + 22, rc.Width \ 2)
                    Dim lh As Integer = f.Height + 2
                    Dim top As Integer = rc.Top + Math.Max(0, (rc.Height - lh * items.Count) \ 2)
                    For k As Integer = 0 To items.Count - 1
                        Dim y As Integer = top + k * lh
                        Using b As New SolidBrush(items(k).Value)
                            g.FillRectangle(b, rc.Right - w, y + 2, 12, lh - 5)
                        End Using
                        g.DrawString(items(k).Key, f, Brushes.Black, New RectangleF(rc.Right - w + 16, y, w - 16, lh))
                    Next
                    rc.Width -= w + 6
                End If
                If Series.Count = 0 OrElse rc.Width < 20 OrElse rc.Height < 20 Then Return
                ' Here the first series' type alone picks the layout for every series: a doughnut,
                ' or axes that DrawAxes also turns horizontal or stacked by that type. In the
                ' library each series is drawn by its own type.
                If Series(0).ChartType = SeriesChartType.Doughnut Then
                    DrawDoughnut(g, area, rc, f, tf)
                Else
                    DrawAxes(g, area, rc, f, tf)
                End If
            End Using
        End Sub

        Private Function LegendItems() As List(Of KeyValuePair(Of String, Color))
            Dim items As New List(Of KeyValuePair(Of String, Color))
            If Series.Count > 0 AndAlso Series(0).ChartType = SeriesChartType.Doughnut Then
                Dim pts As DataPointCollection = Series(0).Points
                For k As Integer = 0 To pts.Count - 1
                    items.Add(New KeyValuePair(Of String, Color)(If(pts(k).LegendText <> "", pts(k).LegendText, pts(k).AxisLabel), PointColor(0, k)))
                Next
            Else
                For k As Integer = 0 To Series.Count - 1
                    items.Add(New KeyValuePair(Of String, Color)(If(Series(k).LegendText <> "", Series(k).LegendText, Series(k).Name), SeriesColor(k)))
                Next
            End If
            Return items
        End Function

        Private Function PointColor(s As Integer, k As Integer) As Color
            Dim p As DataPoint = Series(s).Points(k)
            If Not p.Color.IsEmpty Then Return p.Color
            Return If(Series(s).ChartType = SeriesChartType.Doughnut, PaletteColor(k), SeriesColor(s))
        End Function

        Private Sub DrawDoughnut(g As Graphics, area As ChartArea, rc As Rectangle, f As Font, tf As Font)
            Dim pts As DataPointCollection = Series(0).Points
            If area.AxisX.Title <> "" Then
                Dim th As Integer = tf.Height + 2
                Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(area.AxisX.Title, tf, Brushes.Black, New RectangleF(rc.Left, rc.Bottom - th, rc.Width, th), sf)
                End Using
                rc.Height -= th
            End If
            Dim total As Double = 0
            For Each p As DataPoint In pts
                total += Math.Max(0, p.YValue)
            Next
            Dim d As Integer = Math.Min(rc.Width, rc.Height) - 4
            If d < 10 Then Return
            Dim circle As New Rectangle(rc.Left + (rc.Width - d) \ 2, rc.Top + (rc.Height - d) \ 2, d, d)
            If total <= 0 Then
                g.DrawEllipse(Pens.Gray, circle)
                Return
            End If
            Dim start As Single = -90.0F
            Dim inner As Double = d * 0.3, outer As Double = d * 0.5
            Dim cx As Single = circle.Left + d / 2.0F, cy As Single = circle.Top + d / 2.0F
            For k As Integer = 0 To pts.Count - 1
                Dim sweep As Single = CSng(Math.Max(0, pts(k).YValue) / total * 360.0)
                Using b As New SolidBrush(PointColor(0, k))
                    If sweep > 0 Then g.FillPie(b, circle, start, sweep)
                End Using
                If sweep > 0 Then g.DrawPie(Pens.White, circle, start, sweep)
                If pts(k).Label <> "" AndAlso sweep >= 8 Then
                    Dim a As Double = (start + sweep / 2) * Math.PI / 180.0, r As Double = (inner + outer) / 2
                    Dim sz As SizeF = g.MeasureString(pts(k).Label, f)
                    g.DrawString(pts(k).Label, f, Brushes.Black, CSng(cx + r * Math.Cos(a) - sz.Width / 2), CSng(cy + r * Math.Sin(a) - sz.Height / 2))
                End If
                start += sweep
            Next
            Using b As New SolidBrush(BackColor)
                g.FillEllipse(b, CSng(cx - inner), CSng(cy - inner), CSng(inner * 2), CSng(inner * 2))
            End Using
        End Sub

        ''' <summary>Column, StackedBar and Line: X is the category axis, Y the value axis (horizontal for bars).</summary>
        Private Sub DrawAxes(g As Graphics, area As ChartArea, rc As Rectangle, f As Font, tf As Font)
            Dim horizontal As Boolean = Series(0).ChartType = SeriesChartType.StackedBar OrElse Series(0).ChartType = SeriesChartType.Bar
            Dim stacked As Boolean = Series(0).ChartType = SeriesChartType.StackedBar
            ' ranges
            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue
            Dim yMin As Double = 0, yMax As Double = 0
            Dim sums As New Dictionary(Of Double, Double)
            For s As Integer = 0 To Series.Count - 1
                For Each p As DataPoint In Series(s).Points
                    xMin = Math.Min(xMin, p.XValue) : xMax = Math.Max(xMax, p.XValue)
                    If stacked Then
                        Dim v As Double = 0
                        sums.TryGetValue(p.XValue, v)
                        sums(p.XValue) = v + p.YValue
                        yMax = Math.Max(yMax, v + p.YValue) : yMin = Math.Min(yMin, v + p.YValue)
                    Else
                        yMax = Math.Max(yMax, p.YValue) : yMin = Math.Min(yMin, p.YValue)
                    End If
                Next
            Next
            If xMin > xMax Then xMin = 1 : xMax = 1
            Dim isLine As Boolean = Series(0).ChartType = SeriesChartType.Line
            xMin = If(Double.IsNaN(area.AxisX.Minimum), xMin - If(isLine, 0.5, 1), area.AxisX.Minimum)
            xMax = If(Double.IsNaN(area.AxisX.Maximum), xMax + If(isLine, 0.5, 1), area.AxisX.Maximum)
            If xMax <= xMin Then xMax = xMin + 1
            Dim interval As Double = area.AxisY.MajorGrid.Interval
            If Double.IsNaN(area.AxisY.Maximum) OrElse Double.IsNaN(area.AxisY.Minimum) Then
                If yMax <= yMin Then yMax = yMin + 1
                If Not (interval > 0) Then interval = NiceStep((yMax - yMin) / 5)
                yMax = Math.Ceiling(yMax / interval) * interval
                yMin = Math.Floor(yMin / interval) * interval
            End If
            If Not Double.IsNaN(area.AxisY.Maximum) Then yMax = area.AxisY.Maximum
            If Not Double.IsNaN(area.AxisY.Minimum) Then yMin = area.AxisY.Minimum
            If yMax <= yMin Then yMax = yMin + 1
            If Not (interval > 0) Then interval = NiceStep((yMax - yMin) / 5)

            ' margins: value labels, category labels, titles
            Dim yLabels As New List(Of Double)
            Dim v0 As Double = yMin
            While v0 <= yMax + interval * 0.001 AndAlso yLabels.Count < 100
                yLabels.Add(v0) : v0 += interval
            End While
            Dim valueLabelW As Integer = 0
            If area.AxisY.LabelStyle.Enabled Then
                For Each v As Double In yLabels
                    valueLabelW = Math.Max(valueLabelW, CInt(g.MeasureString(FormatValue(v), f).Width))
                Next
            End If
            Dim cats As List(Of KeyValuePair(Of Double, String)) = CategoryLabels(area)
            Dim catW As Integer = 0
            For Each c In cats
                catW = Math.Max(catW, CInt(g.MeasureString(c.Value, f).Width))
            Next
            Dim lh As Integer = f.Height
            Dim th As Integer = tf.Height + 2
            Dim plot As Rectangle = rc
            Dim leftW As Integer = If(horizontal, catW, valueLabelW) + 4 + If(area.AxisY.Title <> "" AndAlso Not horizontal, th, 0) + If(area.AxisX.Title <> "" AndAlso horizontal, th, 0)
            Dim bottomH As Integer = lh + 4 + If(area.AxisX.Title <> "" AndAlso Not horizontal, th, 0) + If(area.AxisY.Title <> "" AndAlso horizontal, th, 0)
            plot = New Rectangle(rc.Left + leftW, rc.Top + lh \ 2, rc.Width - leftW - lh, rc.Height - bottomH - lh \ 2)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return

            Dim xToPix = Function(x As Double) As Single
                             If horizontal Then Return CSng(plot.Bottom - (x - xMin) / (xMax - xMin) * plot.Height)
                             Return CSng(plot.Left + (x - xMin) / (xMax - xMin) * plot.Width)
                         End Function
            Dim yToPix = Function(y As Double) As Single
                             y = Math.Max(yMin, Math.Min(yMax, y))
                             If horizontal Then Return CSng(plot.Left + (y - yMin) / (yMax - yMin) * plot.Width)
                             Return CSng(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height)
                         End Function

            ' grid and value labels
            Using gp As New Pen(Color.Gray), sfC As New StringFormat With {.Alignment = StringAlignment.Center}, sfR As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                gp.DashStyle = ToDash(area.AxisY.MajorGrid.LineDashStyle)
                For Each v As Double In yLabels
                    Dim p As Single = yToPix(v)
                    If horizontal Then
                        If area.AxisY.MajorGrid.Enabled Then g.DrawLine(gp, p, plot.Top, p, plot.Bottom)
                        If area.AxisY.LabelStyle.Enabled Then g.DrawString(FormatValue(v), f, Brushes.Black, p, plot.Bottom + 2, sfC)
                    Else
                        If area.AxisY.MajorGrid.Enabled Then g.DrawLine(gp, plot.Left, p, plot.Right, p)
                        If area.AxisY.LabelStyle.Enabled Then g.DrawString(FormatValue(v), f, Brushes.Black, New RectangleF(plot.Left - valueLabelW - 4, p - lh, valueLabelW + 2, lh * 2), sfR)
                    End If
                Next
                ' category labels; every n-th when they would overlap
                Dim stepN As Integer = 1
                If cats.Count > 1 Then
                    Dim room As Double = Math.Abs(xToPix(cats(1).Key) - xToPix(cats(0).Key))
                    Dim need As Double = If(horizontal, lh, catW + 2)
                    If room > 0 Then stepN = Math.Max(1, CInt(Math.Ceiling(need / room)))
                End If
                gp.DashStyle = ToDash(area.AxisX.MajorGrid.LineDashStyle)
                For k As Integer = 0 To cats.Count - 1
                    Dim p As Single = xToPix(cats(k).Key)
                    If area.AxisX.MajorGrid.Enabled Then
                        If horizontal Then g.DrawLine(gp, plot.Left, p, plot.Right, p) Else g.DrawLine(gp, p, plot.Top, p, plot.Bottom)
                    End If
                    If k Mod stepN <> 0 OrElse Not area.AxisX.LabelStyle.Enabled Then Continue For
                    If horizontal Then
                        g.DrawString(cats(k).Value, f, Brushes.Black, New RectangleF(plot.Left - catW - 4, p - lh, catW + 2, lh * 2), sfR)
                    Else
                        g.DrawString(cats(k).Value, f, Brushes.Black, p, plot.Bottom + 2, sfC)
                    End If
                Next
                ' titles
                Dim xTitle As String = area.AxisX.Title, yTitle As String = area.AxisY.Title
                Dim bottomTitle As String = If(horizontal, yTitle, xTitle), leftTitle As String = If(horizontal, xTitle, yTitle)
                If bottomTitle <> "" Then g.DrawString(bottomTitle, tf, Brushes.Black, New RectangleF(plot.Left, rc.Bottom - th, plot.Width, th), sfC)
                If leftTitle <> "" Then
                    Dim st As GraphicsState = g.Save()
                    g.TranslateTransform(rc.Left, plot.Top + plot.Height / 2.0F)
                    g.RotateTransform(-90)
                    g.DrawString(leftTitle, tf, Brushes.Black, New RectangleF(-plot.Height / 2.0F, 0, plot.Height, th), sfC)
                    g.Restore(st)
                End If
            End Using

            ' series
            Dim slot As Double = Math.Abs(xToPix(xMin + 1) - xToPix(xMin)) * 0.8
            Dim columns As New List(Of Integer)
            For s As Integer = 0 To Series.Count - 1
                If Series(s).ChartType = SeriesChartType.Column Then columns.Add(s)
            Next
            Dim base As New Dictionary(Of Double, Double)
            For s As Integer = 0 To Series.Count - 1
                Dim ser As Series = Series(s)
                Select Case ser.ChartType
                    Case SeriesChartType.Line
                        Using p As New Pen(SeriesColor(s), Math.Max(1, ser.BorderWidth))
                            For k As Integer = 1 To ser.Points.Count - 1
                                g.DrawLine(p, xToPix(ser.Points(k - 1).XValue), yToPix(ser.Points(k - 1).YValue), xToPix(ser.Points(k).XValue), yToPix(ser.Points(k).YValue))
                            Next
                        End Using
                    Case SeriesChartType.Column
                        Dim w As Double = slot / Math.Max(1, columns.Count)
                        Dim off As Double = -slot / 2 + columns.IndexOf(s) * w
                        For k As Integer = 0 To ser.Points.Count - 1
                            Dim pt As DataPoint = ser.Points(k)
                            Dim x As Single = CSng(xToPix(pt.XValue) + off)
                            Dim y0 As Single = yToPix(Math.Max(0, yMin)), y1 As Single = yToPix(pt.YValue)
                            Dim r As New RectangleF(x, Math.Min(y0, y1), CSng(Math.Max(1, w - 1)), Math.Abs(y0 - y1))
                            Using b As New SolidBrush(PointColor(s, k))
                                g.FillRectangle(b, r)
                            End Using
                            If pt.Label <> "" Then
                                Dim sz As SizeF = g.MeasureString(pt.Label, f)
                                g.DrawString(pt.Label, f, Brushes.Black, r.Left + r.Width / 2 - sz.Width / 2, r.Top - sz.Height)
                            End If
                        Next
                    Case Else ' Bar, StackedBar: horizontal bars
                        For k As Integer = 0 To ser.Points.Count - 1
                            Dim pt As DataPoint = ser.Points(k)
                            Dim b0 As Double = 0
                            If stacked Then base.TryGetValue(pt.XValue, b0)
                            Dim x0 As Single = yToPix(b0), x1 As Single = yToPix(b0 + pt.YValue)
                            Dim yc As Single = xToPix(pt.XValue)
                            Dim r As New RectangleF(Math.Min(x0, x1), CSng(yc - slot / 2), Math.Abs(x1 - x0), CSng(slot))
                            Using b As New SolidBrush(PointColor(s, k))
                                g.FillRectangle(b, r)
                            End Using
                            If stacked Then base(pt.XValue) = b0 + pt.YValue
                            If pt.Label <> "" Then g.DrawString(pt.Label, f, Brushes.Black, r.Left + 2, r.Top + (r.Height - lh) / 2)
                        Next
                End Select
            Next
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
        End Sub

        ''' <summary>Custom labels at the centre of their span; otherwise each point's X (or its text X).</summary>
        Private Function CategoryLabels(area As ChartArea) As List(Of KeyValuePair(Of Double, String))
            Dim list As New List(Of KeyValuePair(Of Double, String))
            If area.AxisX.CustomLabels.Count > 0 Then
                For Each c As CustomLabel In area.AxisX.CustomLabels
                    list.Add(New KeyValuePair(Of Double, String)((c.FromPosition + c.ToPosition) / 2, c.Text))
                Next
            ElseIf Series.Count > 0 Then
                For Each p As DataPoint In Series(0).Points
                    list.Add(New KeyValuePair(Of Double, String)(p.XValue, If(p.AxisLabel <> "", p.AxisLabel, FormatValue(p.XValue))))
                Next
            End If
            list.Sort(Function(a, b) a.Key.CompareTo(b.Key))
            Return list
        End Function

        Private Shared Function NiceStep(raw As Double) As Double
            If raw <= 0 OrElse Double.IsNaN(raw) Then Return 1
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each m As Double In {1, 2, 5, 10}
                If raw <= m * mag Then Return m * mag
            Next
            Return 10 * mag
        End Function

        Private Shared Function FormatValue(v As Double) As String
            Return v.ToString("#,0.##", CultureInfo.CurrentCulture)
        End Function

        Private Shared Function ToDash(d As ChartDashStyle) As DashStyle
            Select Case d
                Case ChartDashStyle.Dash : Return DashStyle.Dash
                Case ChartDashStyle.DashDot : Return DashStyle.DashDot
                Case ChartDashStyle.DashDotDot : Return DashStyle.DashDotDot
                Case ChartDashStyle.Dot : Return DashStyle.Dot
            End Select
            Return DashStyle.Solid
        End Function
    End Class

    ''' <summary>A list whose changes repaint the owning chart.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)
        Friend Owner As Chart
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)
        ''' <summary>
        ''' This Add accepts a name that is already in the collection, unlike the library, which
        ''' throws ArgumentException for a duplicate name. The collection also has no indexer by
        ''' name, so series can be found only by position.
        ''' </summary>
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function
    End Class

    Public Class ChartAreaCollection
        Inherits ChartElementCollection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits ChartElementCollection(Of Legend)
        ''' <summary>
        ''' As with series, a duplicate legend name is accepted here, where the library throws
        ''' ArgumentException.
        ''' </summary>
        Public Overloads Function Add(name As String) As Legend
            Dim l As New Legend With {.Name = name}
            Add(l)
            Return l
        End Function
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class Series
        Private ReadOnly _custom As New Dictionary(Of String, String)
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        ''' <summary>
        ''' ChartArea and Legend are stored but never read: every series is drawn in the first chart
        ''' area and listed in the single legend. In the library, these names choose the area and
        ''' the legend a series belongs to.
        ''' </summary>
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection()

        ''' <summary>Custom properties such as "DrawingStyle": kept, not drawn.</summary>
        Default Public Property Item(name As String) As String
            Get
                Dim v As String = Nothing
                Return If(_custom.TryGetValue(name, v), v, "")
            End Get
            Set(value As String)
                _custom(name) = value
            End Set
        End Property
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        ''' <summary>
        ''' A single Y value takes the place of the library's YValues array, so a point cannot carry
        ''' more than one Y value.
        ''' </summary>
        Public Property YValue As Double
        ''' <summary>Text of an X value that is not a number; such points are numbered 1, 2, 3...</summary>
        Public Property AxisLabel As String = ""
        Public Property LegendText As String = ""
        Public Property Label As String = ""
        Public Property Color As Color = Color.Empty
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        ''' <summary>
        ''' Takes exactly one Y value, where the library's AddXY accepts a ParamArray of them.
        ''' </summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Dim p As New DataPoint With {.YValue = ToDouble(yValue)}
            Dim x As Double
            If xValue IsNot Nothing AndAlso (TypeOf xValue IsNot String) AndAlso TypeOf xValue Is IConvertible Then
                p.XValue = Convert.ToDouble(xValue, CultureInfo.InvariantCulture)
            ElseIf xValue IsNot Nothing AndAlso Double.TryParse(xValue.ToString(), x) Then
                p.XValue = x
            Else
                p.XValue = Count + 1
                p.AxisLabel = If(xValue Is Nothing, "", xValue.ToString())
            End If
            Add(p)
            Return Count - 1
        End Function
        Private Shared Function ToDouble(v As Object) As Double
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0
            Return Convert.ToDouble(v, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle()
    End Class

    ''' <summary>Kept only; the stand-in draws flat.</summary>
    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
    End Class

    Public Class Axis
        Public Property Title As String = ""
        ''' <summary>NaN means automatic.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        ''' <summary>
        ''' Stored only: axis labels here are always drawn with the fixed 8-point font that Render
        ''' creates. The library auto-fits axis label fonts by default, up to this size.
        ''' </summary>
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public ReadOnly Property MajorGrid As New Grid()
        Public ReadOnly Property LabelStyle As New LabelStyle()
        Public ReadOnly Property CustomLabels As New CustomLabelsCollection()
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        ''' <summary>0 means automatic.</summary>
        Public Property Interval As Double
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
    End Class

    Public Class CustomLabel
        Public Property FromPosition As Double
        Public Property ToPosition As Double
        Public Property Text As String = ""
    End Class

    Public Class CustomLabelsCollection
        Inherits Collection(Of CustomLabel)
        Public Overloads Function Add(fromPosition As Double, toPosition As Double, text As String) As CustomLabel
            Dim c As New CustomLabel With {.FromPosition = fromPosition, .ToPosition = toPosition, .Text = text}
            Add(c)
            Return c
        End Function
    End Class

End Namespace
