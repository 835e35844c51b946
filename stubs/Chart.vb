' Replaces System.Windows.Forms.DataVisualization.Charting: Mono's version is unimplemented (Chart.BeginInit throws NotImplementedException) and no package provides it for net48; this is a minimal line chart covering only what src/ uses.

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartDashStyle
        NotSet = 0
        ''' <summary>
        ''' Solid is 1 in this stub, unlike the library, where Dash is 1 and Solid is 5, so numeric
        ''' values of this enum do not match the library's.
        ''' </summary>
        Solid
    End Enum

    Public Enum SeriesChartType
        Spline
    End Enum

    Public Enum LabelAutoFitStyles
        None = 0
    End Enum

    ''' <summary>Base of the elements kept in a chart's collections: they have a name and know their chart.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        Friend Property Chart As Chart
    End Class

    ''' <summary>A chart collection, indexed by position or by element name; adding or removing repaints the chart.</summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Private ReadOnly _chart As Chart

        Friend Sub New(chart As Chart)
            _chart = chart
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element named '" & name & "'.", NameOf(name))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            item.Chart = _chart
            _chart.Invalidate()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            item.Chart = _chart
            _chart.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _chart.Invalidate()
        End Sub
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property Minimum As Double = Double.NaN
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Black
        Public Property BorderDashStyle As ChartDashStyle
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property AxisX2 As New Axis()
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
    End Class

    ''' <summary>The points of one series; changing them repaints the chart the series belongs to.</summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Private ReadOnly _series As Series

        Friend Sub New(series As Series)
            _series = series
        End Sub

        ''' <summary>Adds a point; numbers or numeric strings (current culture) are accepted. Returns its index.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim point As New DataPoint()
            point.XValue = ToDouble(xValue, Count)
            point.YValues = Array.ConvertAll(yValue, Function(v) ToDouble(v, 0))
            If point.YValues.Length = 0 Then point.YValues = {0.0}
            Add(point)
            Return Count - 1
        End Function

        Private Shared Function ToDouble(value As Object, fallback As Double) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return fallback
            Return Convert.ToDouble(value, CultureInfo.CurrentCulture)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Repaint()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As DataPoint)
            MyBase.SetItem(index, item)
            Repaint()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Repaint()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Repaint()
        End Sub

        Private Sub Repaint()
            If _series.Chart IsNot Nothing Then _series.Chart.Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerSize As Integer = 5
        Public Property Legend As String = ""
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        ''' <summary>
        ''' Enabled is only stored: this stub never draws a legend, unlike the library, which draws
        ''' each enabled legend listing its series.
        ''' </summary>
        Public Property Enabled As Boolean = True
    End Class

    Public Class BorderSkin
        Public Property BorderDashStyle As ChartDashStyle
    End Class

    ''' <summary>Draws titles on top, then each chart area (stacked) with its axis titles and its series as lines.</summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As NamedCollection(Of Series)
        Public ReadOnly Property Titles As NamedCollection(Of Title)
        Public ReadOnly Property Legends As NamedCollection(Of Legend)
        Public ReadOnly Property BorderSkin As New BorderSkin()
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BorderlineDashStyle As ChartDashStyle

        Public Sub New()
            ChartAreas = New NamedCollection(Of ChartArea)(Me)
            Series = New NamedCollection(Of Series)(Me)
            Titles = New NamedCollection(Of Title)(Me)
            Legends = New NamedCollection(Of Legend)(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim top As Single = 2
            For Each t As Title In Titles
                Dim f As Font = If(t.Font, Font)
                Dim h As Single = g.MeasureString(t.Text, f).Height
                Using brush As New SolidBrush(t.ForeColor), sf As New StringFormat()
                    sf.Alignment = HorizontalAlignment(t.Alignment)
                    g.DrawString(t.Text, f, brush, New RectangleF(2, top, Width - 4, h), sf)
                End Using
                top += h
            Next
            If ChartAreas.Count = 0 Then Return
            Dim areaHeight As Single = (Height - top) / ChartAreas.Count
            For i As Integer = 0 To ChartAreas.Count - 1
                DrawArea(g, ChartAreas(i), i = 0, New RectangleF(0, top + i * areaHeight, Width, areaHeight))
            Next
        End Sub

        Private Shared Function HorizontalAlignment(a As ContentAlignment) As StringAlignment
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                    Return StringAlignment.Near
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    Return StringAlignment.Far
            End Select
            Return StringAlignment.Center
        End Function

        ''' <summary>
        ''' Only the background, the two axis titles and the series lines are drawn; unlike the
        ''' library, there are no tick labels, grid lines or axis lines.
        ''' </summary>
        Private Sub DrawArea(g As Graphics, area As ChartArea, isFirst As Boolean, bounds As RectangleF)
            Dim textHeight As Single = Font.GetHeight(g) + 4
            Dim plot As New RectangleF(bounds.X + textHeight, bounds.Y + 6,
                                       bounds.Width - textHeight - 8, bounds.Height - textHeight - 8)
            If plot.Width <= 1 OrElse plot.Height <= 1 Then Return
            Using back As New SolidBrush(If(area.BackColor.IsEmpty, BackColor, area.BackColor)),
                  fore As New SolidBrush(ForeColor), sf As New StringFormat()
                g.FillRectangle(back, plot)
                sf.Alignment = StringAlignment.Center
                g.DrawString(area.AxisX.Title, Font, fore, New RectangleF(plot.X, plot.Bottom + 2, plot.Width, textHeight), sf)
                Dim state = g.Save()
                g.TranslateTransform(bounds.X, plot.Bottom)
                g.RotateTransform(-90)
                g.DrawString(area.AxisY.Title, Font, fore, New RectangleF(0, 0, plot.Height, textHeight), sf)
                g.Restore(state)
            End Using

            ' Series of this area (those naming it, plus unassigned ones for the first area) and their ranges.
            Dim mine As New List(Of Series)
            For Each s As Series In Series
                If s.ChartArea = area.Name OrElse (isFirst AndAlso Not HasArea(s.ChartArea)) Then mine.Add(s)
            Next
            ' Ranges span the data exactly, with only the X minimum overridable through
            ' AxisX.Minimum; the library instead rounds axis ranges outward and by default starts
            ' the Y axis from zero.
            Dim xMin = Double.MaxValue, xMax = Double.MinValue, yMin = Double.MaxValue, yMax = Double.MinValue
            For Each s As Series In mine
                For Each p As DataPoint In s.Points
                    xMin = Math.Min(xMin, p.XValue) : xMax = Math.Max(xMax, p.XValue)
                    yMin = Math.Min(yMin, p.YValues(0)) : yMax = Math.Max(yMax, p.YValues(0))
                Next
            Next
            If xMin > xMax Then Return ' no points
            If Not Double.IsNaN(area.AxisX.Minimum) Then xMin = area.AxisX.Minimum
            If xMax <= xMin Then xMax = xMin + 1
            If yMax <= yMin Then yMin -= 1 : yMax += 1

            Dim inner = RectangleF.Inflate(plot, -3, -3)
            Dim state2 = g.Save()
            g.SetClip(plot)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each s As Series In mine
                If s.Points.Count < 2 Then Continue For
                Dim pts(s.Points.Count - 1) As PointF
                For i As Integer = 0 To pts.Length - 1
                    Dim p As DataPoint = s.Points(i)
                    pts(i) = New PointF(CSng(inner.X + (p.XValue - xMin) / (xMax - xMin) * inner.Width),
                                        CSng(inner.Bottom - (p.YValues(0) - yMin) / (yMax - yMin) * inner.Height))
                Next
                ' Every series without a colour gets the same blue, the first colour of the
                ' library's default palette, whereas the library gives each such series the next
                ' palette colour.
                Using pen As New Pen(If(s.Color.IsEmpty, Color.FromArgb(65, 140, 240), s.Color), Math.Max(1, s.BorderWidth))
                    ' Spline series are drawn as straight segments here, while the library draws
                    ' them as smooth curves.
                    g.DrawLines(pen, pts)
                End Using
            Next
            g.Restore(state2)
        End Sub

        Private Function HasArea(name As String) As Boolean
            For Each a As ChartArea In ChartAreas
                If a.Name = name Then Return True
            Next
            Return False
        End Function
    End Class

End Namespace
