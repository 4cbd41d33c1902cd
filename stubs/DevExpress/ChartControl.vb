' Stand-in for DevExpress (XtraCharts: a chart control whose series are bound to data and drawn as bars, lines, areas, points or pies with GDI+), written for this program.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils

Namespace DevExpress.XtraCharts

    Public Enum ViewType
        Bar = 0
        StackedBar = 1
        Line = 2
        Spline = 3
        Area = 4
        Point = 5
        Pie = 6
        Doughnut = 7
    End Enum

    Public Class SeriesPoint
        Public Sub New()
        End Sub
        Public Sub New(argument As Object, ParamArray values As Double())
            Me.Argument = If(argument Is Nothing, "", argument.ToString())
            Me.Values = values
        End Sub
        Public Property Argument As String = ""
        Public Property Values As Double() = New Double() {0}
    End Class

    Public Class SeriesPointCollection
        Inherits CollectionBase
        Friend Owner As Series
        Default Public ReadOnly Property Item(index As Integer) As SeriesPoint
            Get
                Return CType(List(index), SeriesPoint)
            End Get
        End Property
        Public Function Add(point As SeriesPoint) As Integer
            Return List.Add(point)
        End Function
        Public Sub AddRange(points As SeriesPoint())
            For Each p In points
                Add(p)
            Next
        End Sub
        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
        Protected Overrides Sub OnClearComplete()
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    Public Class ValueDataMemberCollection
        Inherits CollectionBase
        Friend Owner As Series
        Default Public Property Item(index As Integer) As String
            Get
                Return CStr(List(index))
            End Get
            Set(value As String)
                If index = List.Count Then List.Add(value) Else List(index) = value
            End Set
        End Property
        Public Sub AddRange(members As String())
            For Each m In members
                List.Add(m)
            Next
        End Sub
        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    Public Class SeriesViewBase
        Friend Kind As ViewType
        Public Property Color As Color = Color.Empty
    End Class

    Public Class BarSeriesView
        Inherits SeriesViewBase
        Public Sub New()
            Kind = ViewType.Bar
        End Sub
    End Class

    Public Class LineSeriesView
        Inherits SeriesViewBase
        Public Sub New()
            Kind = ViewType.Line
        End Sub
    End Class

    Public Class PieSeriesView
        Inherits SeriesViewBase
        Public Sub New()
            Kind = ViewType.Pie
        End Sub
    End Class

    Public Class Series
        Private _argMember As String = ""
        Private _dataSource As Object
        Friend Owner As ChartControl

        Public Sub New()
            Points.Owner = Me
            ValueDataMembers.Owner = Me
        End Sub

        Public Sub New(name As String, viewType As ViewType)
            Me.New()
            Me.Name = name
            ChangeView(viewType)
        End Sub

        Public Property Name As String = ""
        Public Property View As SeriesViewBase = New BarSeriesView()
        Public Property LabelsVisibility As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowInLegend As Boolean = True
        Public ReadOnly Property Points As New SeriesPointCollection()
        Public ReadOnly Property ValueDataMembers As New ValueDataMemberCollection()

        Public Property ArgumentDataMember As String
            Get
                Return _argMember
            End Get
            Set(value As String)
                _argMember = If(value, "") : Changed()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : Changed()
            End Set
        End Property

        Public Sub ChangeView(viewType As ViewType)
            Dim v As SeriesViewBase
            Select Case viewType
                ' Area, Spline and Point views are LineSeriesView objects with another Kind, and
                ' StackedBar and Doughnut reuse BarSeriesView and PieSeriesView, so a type test on
                ' View sees them as those classes; XtraCharts gives each of these view types its
                ' own class.
                Case ViewType.Line, ViewType.Spline, ViewType.Area, ViewType.Point : v = New LineSeriesView()
                Case ViewType.Pie, ViewType.Doughnut : v = New PieSeriesView()
                Case Else : v = New BarSeriesView()
            End Select
            v.Kind = viewType
            View = v
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        ' The points to draw: from the data source where members are set, else the Points collection.
        Friend Function GetPoints(chartSource As Object) As List(Of SeriesPoint)
            Dim src = If(_dataSource, chartSource)
            If src IsNot Nothing AndAlso _argMember <> "" AndAlso ValueDataMembers.Count > 0 Then
                Dim res As New List(Of SeriesPoint)
                Try
                    Dim list = TryCast(ListBindingHelper.GetList(src, ""), IList)
                    Dim props = ListBindingHelper.GetListItemProperties(list)
                    Dim pa = props.Find(_argMember, True), pv = props.Find(ValueDataMembers(0), True)
                    If list IsNot Nothing AndAlso pa IsNot Nothing AndAlso pv IsNot Nothing Then
                        For Each item In list
                            Dim a = pa.GetValue(item), v = pv.GetValue(item)
                            Dim d As Double = 0
                            If v IsNot Nothing AndAlso Not IsDBNull(v) Then Double.TryParse(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d)
                            Dim text As String
                            ' Arguments become text and are laid out as categories in order of
                            ' first appearance, so date and number arguments are never spaced on a
                            ' scale, as XtraCharts can do.
                            If TypeOf a Is Date Then text = CDate(a).ToShortDateString() Else text = If(a Is Nothing OrElse IsDBNull(a), "", a.ToString())
                            res.Add(New SeriesPoint(text, d))
                        Next
                    End If
                Catch
                End Try
                Return res
            End If
            Return Points.Cast(Of SeriesPoint)().ToList()
        End Function
    End Class

    Public Class SeriesCollection
        Inherits CollectionBase
        Friend Owner As ChartControl
        Default Public ReadOnly Property Item(index As Integer) As Series
            Get
                Return CType(List(index), Series)
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As Series
            Get
                For Each s As Series In List
                    If s.Name = name Then Return s
                Next
                Return Nothing
            End Get
        End Property
        Public Function Add(series As Series) As Integer
            Return List.Add(series)
        End Function
        Public Sub AddRange(series As Series())
            For Each s In series
                Add(s)
            Next
        End Sub
        Public Sub Remove(series As Series)
            If List.Contains(series) Then List.Remove(series)
        End Sub
        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            CType(value, Series).Owner = Owner
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub OnClearComplete()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ChartTitle
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Tahoma", 12, FontStyle.Bold)
        Public Property TextColor As Color = Color.Black
    End Class

    Public Class ChartTitleCollection
        Inherits CollectionBase
        Friend Owner As ChartControl
        Default Public ReadOnly Property Item(index As Integer) As ChartTitle
            Get
                Return CType(List(index), ChartTitle)
            End Get
        End Property
        Public Function Add(title As ChartTitle) As Integer
            Return List.Add(title)
        End Function
        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub OnClearComplete()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(79, 129, 189), Color.FromArgb(192, 80, 77), Color.FromArgb(155, 187, 89),
            Color.FromArgb(128, 100, 162), Color.FromArgb(75, 172, 198), Color.FromArgb(247, 150, 70), Color.FromArgb(44, 77, 117), Color.FromArgb(119, 44, 42)}
        Private ReadOnly _series As New SeriesCollection()
        Private ReadOnly _titles As New ChartTitleCollection()
        Private _dataSource As Object

        Public Sub New()
            _series.Owner = Me
            _titles.Owner = Me
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return _series
            End Get
        End Property

        Public Property SeriesSerializable As Series()
            Get
                Return _series.Cast(Of Series)().ToArray()
            End Get
            Set(value As Series())
                _series.Clear()
                If value IsNot Nothing Then _series.AddRange(value)
            End Set
        End Property

        Public ReadOnly Property Titles As ChartTitleCollection
            Get
                Return _titles
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Invalidate()
            End Set
        End Property

        Public Sub RefreshData()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Function SeriesColor(s As Series, i As Integer) As Color
            If s.View IsNot Nothing AndAlso Not s.View.Color.IsEmpty Then Return s.View.Color
            Return Palette(i Mod Palette.Length)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area = ClientRectangle
            area.Inflate(-10, -10)
            For Each t As ChartTitle In _titles
                Dim h = TextRenderer.MeasureText(t.Text, t.Font).Height
                TextRenderer.DrawText(g, t.Text, t.Font, New Rectangle(area.X, area.Y, area.Width, h), t.TextColor, TextFormatFlags.HorizontalCenter)
                area = New Rectangle(area.X, area.Y + h + 4, area.Width, area.Height - h - 4)
            Next
            Dim all = _series.Cast(Of Series)().ToList()
            If all.Count = 0 OrElse area.Width < 40 OrElse area.Height < 40 Then Return
            Dim pts = all.Select(Function(s) s.GetPoints(_dataSource)).ToList()
            ' Legend on the right.
            Dim legendW = all.Where(Function(s) s.ShowInLegend).Select(Function(s) TextRenderer.MeasureText(s.Name, Font).Width + 24).DefaultIfEmpty(0).Max()
            If legendW > 0 Then
                Dim y = area.Y
                For i = 0 To all.Count - 1
                    If Not all(i).ShowInLegend Then Continue For
                    Using b As New SolidBrush(SeriesColor(all(i), i))
                        g.FillRectangle(b, area.Right - legendW, y + 3, 12, 12)
                    End Using
                    TextRenderer.DrawText(g, all(i).Name, Font, New Point(area.Right - legendW + 16, y + 1), ForeColor)
                    y += 18
                Next
                area.Width -= legendW + 10
            End If
            Dim pieIndex = all.FindIndex(Function(s) s.View IsNot Nothing AndAlso (s.View.Kind = ViewType.Pie OrElse s.View.Kind = ViewType.Doughnut))
            If pieIndex >= 0 Then
                DrawPie(g, area, all(pieIndex), pts(pieIndex))
                Return
            End If
            ' Categories in order of first appearance.
            Dim cats As New List(Of String)
            For Each l In pts
                For Each p In l
                    If Not cats.Contains(p.Argument) Then cats.Add(p.Argument)
                Next
            Next
            If cats.Count = 0 Then Return
            Dim vmax As Double = 0, vmin As Double = 0
            For Each l In pts
                For Each p In l
                    vmax = Math.Max(vmax, p.Values(0)) : vmin = Math.Min(vmin, p.Values(0))
                Next
            Next
            If vmax = vmin Then vmax = vmin + 1
            Dim labelW = Math.Max(TextRenderer.MeasureText(vmax.ToString("N0"), Font).Width, TextRenderer.MeasureText(vmin.ToString("N0"), Font).Width) + 6
            Dim plot As New Rectangle(area.X + labelW, area.Y + 5, area.Width - labelW, area.Height - Font.Height - 12)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - vmin) / (vmax - vmin) * plot.Height)
            For k = 0 To 5
                Dim v = vmin + (vmax - vmin) * k / 5
                Dim y = yOf(v)
                g.DrawLine(Pens.Gainsboro, plot.Left, y, plot.Right, y)
                TextRenderer.DrawText(g, v.ToString("N0"), Font, New Rectangle(area.X, CInt(y) - 8, labelW - 4, 16), Color.DimGray, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
            Next
            g.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Gray, plot.Left, yOf(0), plot.Right, yOf(0))
            Dim slot = plot.Width / CSng(cats.Count)
            Dim every = Math.Max(1, CInt(Math.Ceiling(cats.Count * 70.0 / plot.Width)))
            For c = 0 To cats.Count - 1 Step every
                TextRenderer.DrawText(g, cats(c), Font, New Rectangle(CInt(plot.Left + c * slot - 20), plot.Bottom + 3, CInt(slot * every + 40), Font.Height + 2), Color.DimGray, TextFormatFlags.HorizontalCenter)
            Next
            Dim bars = Enumerable.Range(0, all.Count).Where(Function(i) all(i).View Is Nothing OrElse all(i).View.Kind = ViewType.Bar OrElse all(i).View.Kind = ViewType.StackedBar).ToList()
            For si = 0 To all.Count - 1
                Dim s = all(si)
                Dim col = SeriesColor(s, si)
                Dim kind = If(s.View Is Nothing, ViewType.Bar, s.View.Kind)
                Dim xy As New List(Of PointF)
                For Each p In pts(si)
                    Dim c = cats.IndexOf(p.Argument)
                    Dim v = p.Values(0)
                    ' StackedBar is drawn side by side exactly like Bar, each bar series taking
                    ' its own slice of the slot; values are never stacked on each other as in
                    ' XtraCharts.
                    If kind = ViewType.Bar OrElse kind = ViewType.StackedBar Then
                        Dim bw = slot * 0.8F / Math.Max(1, bars.Count)
                        Dim x = plot.Left + c * slot + slot * 0.1F + bars.IndexOf(si) * bw
                        Dim y0 = yOf(0), y1 = yOf(v)
                        Using b As New SolidBrush(col)
                            g.FillRectangle(b, x, Math.Min(y0, y1), Math.Max(1, bw - 1), Math.Abs(y1 - y0))
                        End Using
                        ' Value labels are drawn only on bar series whose LabelsVisibility is
                        ' True; line, spline, area and point series never get labels here, though
                        ' XtraCharts labels those views too.
                        If s.LabelsVisibility = DefaultBoolean.True Then TextRenderer.DrawText(g, v.ToString("N0"), Font, New Point(CInt(x), CInt(Math.Min(y0, y1)) - Font.Height), ForeColor)
                    Else
                        xy.Add(New PointF(plot.Left + c * slot + slot / 2, yOf(v)))
                    End If
                Next
                If xy.Count > 0 Then
                    Using pen As New Pen(col, 2), b As New SolidBrush(col)
                        If kind = ViewType.Area AndAlso xy.Count > 1 Then
                            Dim poly As New List(Of PointF)(xy)
                            poly.Add(New PointF(xy.Last().X, yOf(0))) : poly.Add(New PointF(xy.First().X, yOf(0)))
                            Using ab As New SolidBrush(Color.FromArgb(120, col))
                                g.FillPolygon(ab, poly.ToArray())
                            End Using
                        End If
                        If kind <> ViewType.Point AndAlso xy.Count > 1 Then
                            If kind = ViewType.Spline Then g.DrawCurve(pen, xy.ToArray()) Else g.DrawLines(pen, xy.ToArray())
                        End If
                        For Each p In xy
                            g.FillEllipse(b, p.X - 3, p.Y - 3, 6, 6)
                        Next
                    End Using
                End If
            Next
        End Sub

        Private Sub DrawPie(g As Graphics, area As Rectangle, s As Series, pts As List(Of SeriesPoint))
            Dim total = pts.Sum(Function(p) Math.Max(0, p.Values(0)))
            If total <= 0 Then Return
            Dim d = Math.Min(area.Width, area.Height) - 20
            Dim r As New Rectangle(area.X + (area.Width - d) \ 2, area.Y + (area.Height - d) \ 2, d, d)
            Dim start As Single = -90
            For i = 0 To pts.Count - 1
                Dim sweep = CSng(Math.Max(0, pts(i).Values(0)) / total * 360)
                Using b As New SolidBrush(Palette(i Mod Palette.Length))
                    g.FillPie(b, r, start, sweep)
                End Using
                Dim mid = (start + sweep / 2) * Math.PI / 180
                Dim lp As New Point(CInt(r.X + d / 2 + Math.Cos(mid) * d / 3), CInt(r.Y + d / 2 + Math.Sin(mid) * d / 3))
                If sweep > 12 Then TextRenderer.DrawText(g, pts(i).Argument, Font, lp, Color.White)
                start += sweep
            Next
            If s.View.Kind = ViewType.Doughnut Then
                Dim h = d \ 3
                g.FillEllipse(Brushes.White, r.X + (d - h) \ 2, r.Y + (d - h) \ 2, h, h)
            End If
        End Sub

    End Class

End Namespace
