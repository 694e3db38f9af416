' Stand-in for the Chart control of System.Windows.Forms.DataVisualization.Charting, whose Mono build
' throws NotImplementedException in ChartAreas.Add. A plain control with only the members the program
' (and the it.anit.base chart helpers) use; it draws its chart areas, stacked vertically, with GDI+:
' line and column series, axes with labels, grid and titles, and a legend of the series that have a
' LegendText. X values of dates are OLE Automation dates, as in the framework's chart.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
        Column = 10
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    ''' <summary>
    ''' Only Auto and DateTime exist here. The library's ChartValueType also has Double, Int32,
    ''' String and other members, so DateTime's numeric value differs from the library's.
    ''' </summary>
    Public Enum ChartValueType
        Auto
        DateTime
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum LegendStyle
        Column
        Row
        Table
    End Enum

    Public Enum TextOrientation
        Auto
        Horizontal
        Rotated90
        Rotated270
        Stacked
    End Enum

    ''' <summary>
    ''' Only three kinds exist here, so HitTest in this stub can never report an axis, title,
    ''' gridline or legend item, which the library's ChartElementType and HitTest can.
    ''' </summary>
    Public Enum ChartElementType
        [Nothing]
        PlottingArea
        DataPoint
    End Enum

    ''' <summary>Base of the elements kept in a named collection (areas, series, legends).</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>List of named elements, reached by index or by name; changes repaint the owner chart.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Private ReadOnly owner As Chart

        Friend Sub New(ch As Chart)
            owner = ch
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Throw New ArgumentException("'" & name & "' non trovato nella collezione.")
                Return Me(i)
            End Get
        End Property

        Public Overloads Function IndexOf(name As String) As Integer
            For i As Integer = 0 To Count - 1
                If Me(i).Name = name Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If TypeOf item Is Series Then CType(CObj(item), Series).Points.owner = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Invalidate()
        End Sub
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Docking As Docking = Docking.Right
        Public Property LegendStyle As LegendStyle = LegendStyle.Table
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property LineWidth As Integer = 1
    End Class

    Public Class LabelStyle
        ''' <summary>Format string of the labels (a date format on a date axis).</summary>
        Public Property Format As String = ""
        Public Property IsEndLabelVisible As Boolean = True
    End Class

    Public Class CustomLabel
        Public Property FromPosition As Double
        Public Property ToPosition As Double
        Public Property Text As String
    End Class

    Public Class CustomLabelsCollection
        Inherits Collection(Of CustomLabel)
        Public Overloads Function Add(fromPosition As Double, toPosition As Double, text As String) As CustomLabel
            Dim cl As New CustomLabel With {.FromPosition = fromPosition, .ToPosition = toPosition, .Text = text}
            Add(cl)
            Return cl
        End Function
    End Class

    ''' <summary>An axis; Minimum, Maximum and Interval are automatic while NaN / 0.</summary>
    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
        Public Property TextOrientation As TextOrientation = TextOrientation.Auto
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property CustomLabels As New CustomLabelsCollection
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        ' Layout of the last paint, used by HitTest.
        Friend Plot As RectangleF
        Friend X0, X1, Y0, Y1 As Double

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Friend Function PxX(x As Double) As Single
            Return CSng(Math.Max(-100000.0, Math.Min(100000.0, Plot.Left + (x - X0) / (X1 - X0) * Plot.Width)))
        End Function

        Friend Function PxY(y As Double) As Single
            Return CSng(Math.Max(-100000.0, Math.Min(100000.0, Plot.Bottom - (y - Y0) / (Y1 - Y0) * Plot.Height)))
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend owner As Chart
        Private ReadOnly serie As Series

        Friend Sub New(s As Series)
            serie = s
        End Sub

        ''' <summary>Adds a point; a Date x is stored as an OLE Automation date.</summary>
        Public Function AddXY(xValue As Object, yValue As Double) As Integer
            ' Only one y value, typed Double, is accepted here. The library's AddXY takes a
            ' parameter array of y values as objects.
            Dim x As Double
            If TypeOf xValue Is Date Then
                x = CDate(xValue).ToOADate
                If serie.XValueType = ChartValueType.Auto Then serie.XValueType = ChartValueType.DateTime
            Else
                x = CDbl(xValue)
            End If
            Add(New DataPoint With {.XValue = x, .YValues = {yValue}})
            Return Count - 1
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            owner?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner?.Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        ''' <summary>Name of the chart area; empty or unknown means the first one.</summary>
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        ''' <summary>
        ''' This is a fixed SteelBlue default. The library leaves Color empty and assigns each
        ''' series a colour from the chart palette, so series added here without a colour all draw
        ''' alike.
        ''' </summary>
        Public Property Color As Color = Color.SteelBlue
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        ''' <summary>Text in the legend; a series with no text is left out of it.</summary>
        Public Property LegendText As String = ""
        Public Property XValueType As ChartValueType = ChartValueType.Auto
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelFormat As String = ""
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Friend ReadOnly Property IsDate As Boolean
            Get
                Return XValueType = ChartValueType.DateTime
            End Get
        End Property
    End Class

    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType = ChartElementType.Nothing
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartNamedElementCollection(Of Charting.Series)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)

        Public Sub New()
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            Series = New ChartNamedElementCollection(Of Charting.Series)(Me)
            Legends = New ChartNamedElementCollection(Of Legend)(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private Function SeriesOf(ca As ChartArea) As List(Of Charting.Series)
            Return Series.Where(Function(s) s.ChartArea = ca.Name OrElse
                (ca Is ChartAreas(0) AndAlso ChartAreas.IndexOf(s.ChartArea) < 0)).ToList
        End Function

        Private Shared Function Stile(d As ChartDashStyle) As DashStyle
            Select Case d
                Case ChartDashStyle.Dash : Return DashStyle.Dash
                Case ChartDashStyle.DashDot : Return DashStyle.DashDot
                Case ChartDashStyle.DashDotDot : Return DashStyle.DashDotDot
                Case ChartDashStyle.Dot : Return DashStyle.Dot
                Case Else : Return DashStyle.Solid
            End Select
        End Function

        ''' <summary>A round step (1, 2, 5 × 10^n) giving about n divisions of span.</summary>
        Private Shared Function PassoTondo(span As Double, n As Integer) As Double
            If span <= 0 OrElse Double.IsNaN(span) Then Return 1
            Dim raw As Double = span / n
            Dim p As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each m As Double In {1, 2, 5, 10}
                If m * p >= raw Then Return m * p
            Next
            Return 10 * p
        End Function

        ''' <summary>Positions of labels and grid lines between min and max.</summary>
        Private Shared Function Tacche(ax As Axis, min As Double, max As Double, isDate As Boolean, pxLen As Single, minPx As Single) As List(Of Double)
            Dim r As List(Of Double) = Passi(ax, min, max, isDate, pxLen, minPx)
            ' Too many for the length (a fixed Interval on a wide range): keep every k-th, k round.
            Dim k As Integer = CInt(PassoTondo(Math.Ceiling(r.Count / Math.Max(1, pxLen / minPx)), 1))
            Return If(k > 1, r.Where(Function(v, i) i Mod k = 0).ToList, r)
        End Function

        Private Shared Function Passi(ax As Axis, min As Double, max As Double, isDate As Boolean, pxLen As Single, minPx As Single) As List(Of Double)
            Dim r As New List(Of Double)
            Dim step0 As Double = ax.Interval
            If isDate Then
                If step0 <= 0 Then
                    ' One label every minPx at most, in round time steps (days).
                    Dim raw As Double = (max - min) / Math.Max(1, pxLen / minPx)
                    step0 = 30.4375 * 12
                    For Each c As Double In {1 / 24, 2 / 24, 3 / 24, 6 / 24, 12 / 24, 1, 2, 7, 14, 30.4375, 61, 91.3, 182.6}
                        If c >= raw Then step0 = c : Exit For
                    Next
                End If
                If step0 >= 28 Then
                    ' Steps of a month or more fall on the first day of the months.
                    Dim nm As Integer = Math.Max(1, CInt(Math.Round(step0 / 30.4375)))
                    Dim d0 As Date = Date.FromOADate(min)
                    Dim d As New Date(d0.Year, d0.Month, 1)
                    If d < d0 Then d = d.AddMonths(1)
                    While d.ToOADate <= max + 0.000001
                        r.Add(d.ToOADate)
                        d = d.AddMonths(nm)
                    End While
                    Return r
                End If
                For v As Double = min To max + step0 * 0.000001 Step step0
                    r.Add(v)
                Next
                Return r
            End If
            If step0 <= 0 Then step0 = PassoTondo(max - min, Math.Max(2, CInt(pxLen / minPx)))
            Dim k As Double = Math.Ceiling(min / step0 - 0.000001)
            While k * step0 <= max + step0 * 0.000001 AndAlso r.Count < 1000
                r.Add(k * step0)
                k += 1
            End While
            Return r
        End Function

        Private Shared Function Etichetta(ax As Axis, v As Double, isDate As Boolean) As String
            If isDate Then
                Return Date.FromOADate(v).ToString(If(ax.LabelStyle.Format = "", "d", ax.LabelStyle.Format))
            End If
            If Math.Abs(v) < 0.000000001 Then v = 0
            Return If(ax.LabelStyle.Format = "", v.ToString("G10"), v.ToString(ax.LabelStyle.Format))
        End Function

        ''' <summary>Axis range: the set bounds, otherwise rounded bounds of the data.</summary>
        Private Shared Sub Intervallo(ax As Axis, dMin As Double, dMax As Double, arrotonda As Boolean, ByRef min As Double, ByRef max As Double)
            If Double.IsInfinity(dMin) Then dMin = 0 : dMax = 1
            If dMax - dMin < 0.000000001 Then dMin -= 1 : dMax += 1
            Dim st As Double = If(ax.Interval > 0, ax.Interval, PassoTondo(dMax - dMin, 5))
            min = If(Double.IsNaN(ax.Minimum), If(arrotonda, Math.Floor(dMin / st) * st, dMin), ax.Minimum)
            max = If(Double.IsNaN(ax.Maximum), If(arrotonda, Math.Ceiling(dMax / st) * st, dMax), ax.Maximum)
            If max <= min Then max = min + 1
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim rc As RectangleF = ClientRectangle
            rc.Inflate(-4, -4)
            If rc.Width < 20 OrElse rc.Height < 20 Then Return
            ' Only the first legend is drawn, and every series with text goes into it. The library
            ' draws each legend in Legends.
            If Legends.Count > 0 Then rc = DisegnaLegenda(g, rc, Legends(0))
            If ChartAreas.Count = 0 Then Return
            Dim h As Single = rc.Height / ChartAreas.Count
            For i As Integer = 0 To ChartAreas.Count - 1
                DisegnaArea(g, ChartAreas(i), New RectangleF(rc.Left, rc.Top + i * h, rc.Width, h))
            Next
        End Sub

        ''' <summary>Draws the legend on its side of rc and returns what is left for the areas.</summary>
        Private Function DisegnaLegenda(g As Graphics, rc As RectangleF, lg As Legend) As RectangleF
            ' A series with empty LegendText is left out of the legend here. The library instead
            ' lists such a series under its Name.
            Dim voci As List(Of Charting.Series) = Series.Where(Function(s) s.LegendText <> "").ToList
            If voci.Count = 0 Then Return rc
            Dim lh As Single = Font.GetHeight(g) + 4
            Dim larg As List(Of Single) = voci.Select(Function(s) g.MeasureString(s.LegendText, Font).Width + 34).ToList
            Dim inColonna As Boolean = lg.LegendStyle = LegendStyle.Column OrElse
                (lg.LegendStyle = LegendStyle.Table AndAlso (lg.Docking = Docking.Left OrElse lg.Docking = Docking.Right))
            Dim w As Single = If(inColonna, larg.Max, larg.Sum)
            Dim hh As Single = If(inColonna, voci.Count * lh, lh)
            Dim x As Single, y As Single
            Select Case lg.Docking
                Case Docking.Top
                    x = rc.Left + (rc.Width - w) / 2 : y = rc.Top
                    rc = New RectangleF(rc.Left, rc.Top + hh + 4, rc.Width, rc.Height - hh - 4)
                Case Docking.Bottom
                    x = rc.Left + (rc.Width - w) / 2 : y = rc.Bottom - hh
                    rc.Height -= hh + 4
                Case Docking.Left
                    x = rc.Left : y = rc.Top + (rc.Height - hh) / 2
                    rc = New RectangleF(rc.Left + w + 4, rc.Top, rc.Width - w - 4, rc.Height)
                Case Else
                    x = rc.Right - w : y = rc.Top + (rc.Height - hh) / 2
                    rc.Width -= w + 4
            End Select
            Using br As New SolidBrush(ForeColor)
                For i As Integer = 0 To voci.Count - 1
                    Dim s As Charting.Series = voci(i)
                    If s.ChartType = SeriesChartType.Column Then
                        Using b As New SolidBrush(s.Color)
                            g.FillRectangle(b, x + 4, y + 3, 22, lh - 6)
                        End Using
                    Else
                        Using p As New Pen(s.Color, Math.Max(1, s.BorderWidth)) With {.DashStyle = Stile(s.BorderDashStyle)}
                            g.DrawLine(p, x + 4, y + lh / 2, x + 26, y + lh / 2)
                        End Using
                    End If
                    g.DrawString(s.LegendText, Font, br, x + 30, y + 2)
                    If inColonna Then y += lh Else x += larg(i)
                Next
            End Using
            Return rc
        End Function

        Private Sub DisegnaArea(g As Graphics, ca As ChartArea, rc As RectangleF)
            Dim ss As List(Of Charting.Series) = SeriesOf(ca)
            Dim isDate As Boolean = ss.Any(Function(s) s.IsDate)
            Dim hasCol As Boolean = ss.Any(Function(s) s.ChartType = SeriesChartType.Column AndAlso s.Points.Count > 0)
            ' Data bounds, then axis ranges.
            Dim xs = ss.SelectMany(Function(s) s.Points).Select(Function(p) p.XValue).ToList
            Dim ys = ss.SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)).Where(Function(v) Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v)).ToList
            Dim dx As Double = 0
            If hasCol Then
                ' Columns need half a step of room on each side; the step is the smallest x spacing.
                Dim ord = xs.Distinct.OrderBy(Function(v) v).ToList
                dx = 1
                For i As Integer = 1 To ord.Count - 1
                    dx = Math.Min(If(i = 1, ord(1) - ord(0), dx), ord(i) - ord(i - 1))
                Next
            End If
            Intervallo(ca.AxisX, If(xs.Count > 0, xs.Min - dx, Double.PositiveInfinity), If(xs.Count > 0, xs.Max + dx, 0), Not isDate AndAlso Not hasCol, ca.X0, ca.X1)
            Dim yMin As Double = If(ys.Count > 0, ys.Min, Double.PositiveInfinity), yMax As Double = If(ys.Count > 0, ys.Max, 0)
            If hasCol AndAlso ys.Count > 0 Then yMin = Math.Min(0, yMin) : yMax = Math.Max(0, yMax)
            Intervallo(ca.AxisY, yMin, yMax, True, ca.Y0, ca.Y1)

            ' Margins for labels and titles.
            Dim fh As Single = Font.GetHeight(g)
            Dim yTicks As List(Of Double) = Tacche(ca.AxisY, ca.Y0, ca.Y1, False, rc.Height, fh * 2)
            Dim yLab As Single = yTicks.Select(Function(v) g.MeasureString(Etichetta(ca.AxisY, v, False), Font).Width).DefaultIfEmpty(0).Max
            Dim left As Single = rc.Left + yLab + 8 + If(ca.AxisY.Title <> "", fh + 4, 0)
            Dim bottom As Single = rc.Bottom - fh - 8 - If(ca.AxisX.Title <> "", fh + 2, 0)
            ca.Plot = RectangleF.FromLTRB(left, rc.Top + fh / 2 + 4, rc.Right - 24, bottom)
            If ca.Plot.Width < 10 OrElse ca.Plot.Height < 10 Then Return
            Dim pl As RectangleF = ca.Plot
            Dim xTicks As List(Of Double) = Tacche(ca.AxisX, ca.X0, ca.X1, isDate, pl.Width,
                Math.Max(40, g.MeasureString(Etichetta(ca.AxisX, ca.X1, isDate), Font).Width + 16))

            Using br As New SolidBrush(ForeColor), axPen As New Pen(Color.Black),
                  sfC As New StringFormat With {.Alignment = StringAlignment.Center},
                  sfR As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                ' Grid, ticks and labels.
                For Each ax As Axis In {ca.AxisX, ca.AxisY}
                    Dim isX As Boolean = ax Is ca.AxisX
                    Using gp As New Pen(ax.MajorGrid.LineColor, Math.Max(1, ax.MajorGrid.LineWidth)) With {.DashStyle = Stile(ax.MajorGrid.LineDashStyle)}
                        For Each v As Double In If(isX, xTicks, yTicks)
                            If isX Then
                                Dim px As Single = ca.PxX(v)
                                If ax.MajorGrid.LineWidth > 0 Then g.DrawLine(gp, px, pl.Top, px, pl.Bottom)
                                g.DrawLine(axPen, px, pl.Bottom, px, pl.Bottom + 4)
                                If ax.CustomLabels.Count = 0 AndAlso (ax.LabelStyle.IsEndLabelVisible OrElse (v > ca.X0 AndAlso v < ca.X1)) Then
                                    g.DrawString(Etichetta(ax, v, isDate), Font, br, px, pl.Bottom + 5, sfC)
                                End If
                            Else
                                Dim py As Single = ca.PxY(v)
                                If ax.MajorGrid.LineWidth > 0 Then g.DrawLine(gp, pl.Left, py, pl.Right, py)
                                g.DrawLine(axPen, pl.Left - 4, py, pl.Left, py)
                                g.DrawString(Etichetta(ax, v, False), Font, br, pl.Left - 5, py, sfR)
                            End If
                        Next
                    End Using
                Next
                For Each cl As CustomLabel In ca.AxisX.CustomLabels
                    Dim c As Double = (cl.FromPosition + cl.ToPosition) / 2
                    If c >= ca.X0 AndAlso c <= ca.X1 Then g.DrawString(cl.Text, Font, br, ca.PxX(c), pl.Bottom + 5, sfC)
                Next

                ' Series, clipped to the plot; their value labels are not.
                Dim clip As Region = g.Clip
                For Each s As Charting.Series In ss
                    DisegnaSerie(g, ca, s, dx, br, sfC)
                Next
                g.Clip = clip
                g.DrawLine(axPen, pl.Left, pl.Top, pl.Left, pl.Bottom)
                g.DrawLine(axPen, pl.Left, pl.Bottom, pl.Right, pl.Bottom)

                ' Axis titles; Far puts them at the top / right end.
                If ca.AxisX.Title <> "" Then
                    Dim tw As Single = g.MeasureString(ca.AxisX.Title, Font).Width
                    Dim tx As Single = If(ca.AxisX.TitleAlignment = StringAlignment.Far, pl.Right - tw,
                                       If(ca.AxisX.TitleAlignment = StringAlignment.Near, pl.Left, pl.Left + (pl.Width - tw) / 2))
                    g.DrawString(ca.AxisX.Title, Font, br, tx, rc.Bottom - fh - 2)
                End If
                If ca.AxisY.Title <> "" Then
                    Dim tw As Single = g.MeasureString(ca.AxisY.Title, Font).Width
                    Dim ty As Single = If(ca.AxisY.TitleAlignment = StringAlignment.Far, pl.Top + tw,
                                       If(ca.AxisY.TitleAlignment = StringAlignment.Near, pl.Bottom, pl.Top + (pl.Height + tw) / 2))
                    Dim st As GraphicsState = g.Save()
                    g.TranslateTransform(rc.Left, ty)
                    g.RotateTransform(-90)
                    g.DrawString(ca.AxisY.Title, Font, br, 0, 0)
                    g.Restore(st)
                End If
            End Using
        End Sub

        Private Shared Sub DisegnaSerie(g As Graphics, ca As ChartArea, s As Charting.Series, dx As Double, br As Brush, sfC As StringFormat)
            If s.Points.Count = 0 Then Return
            g.SetClip(RectangleF.Inflate(ca.Plot, 1, 1))
            If s.ChartType = SeriesChartType.Column Then
                Dim w As Single = CSng(Math.Max(1, 0.8 * dx / (ca.X1 - ca.X0) * ca.Plot.Width))
                Dim y0 As Single = ca.PxY(Math.Max(ca.Y0, Math.Min(ca.Y1, 0)))
                Using b As New SolidBrush(s.Color)
                    For Each p As DataPoint In s.Points
                        Dim py As Single = ca.PxY(p.YValues(0))
                        g.FillRectangle(b, ca.PxX(p.XValue) - w / 2, Math.Min(py, y0), w, Math.Abs(y0 - py))
                    Next
                End Using
            Else
                ' Lines break where a value is not a number.
                Using pen As New Pen(s.Color, Math.Max(1, s.BorderWidth)) With {.DashStyle = Stile(s.BorderDashStyle), .LineJoin = LineJoin.Round}
                    Dim tratto As New List(Of PointF)
                    For i As Integer = 0 To s.Points.Count
                        Dim ok As Boolean = i < s.Points.Count AndAlso Not Double.IsNaN(s.Points(i).YValues(0)) AndAlso Not Double.IsInfinity(s.Points(i).YValues(0))
                        If ok Then
                            tratto.Add(New PointF(ca.PxX(s.Points(i).XValue), ca.PxY(s.Points(i).YValues(0))))
                        ElseIf tratto.Count > 0 Then
                            If tratto.Count = 1 Then
                                Using b As New SolidBrush(s.Color)
                                    tratto.ForEach(Sub(q) g.FillEllipse(b, q.X - 3, q.Y - 3, 6, 6))
                                End Using
                            Else
                                g.DrawLines(pen, tratto.ToArray)
                            End If
                            tratto.Clear()
                        End If
                    Next
                End Using
            End If
            g.ResetClip()
            If s.IsValueShownAsLabel Then
                Dim fh As Single = SystemFonts.DefaultFont.GetHeight(g)
                For Each p As DataPoint In s.Points
                    Dim v As Double = p.YValues(0)
                    g.DrawString(v.ToString(s.LabelFormat), SystemFonts.DefaultFont, br, ca.PxX(p.XValue),
                                 ca.PxY(v) - If(v >= 0, fh + 1, -1), sfC)
                Next
            End If
        End Sub

        ''' <summary>What is under (x, y): the nearest data point within 5 px (or the column hit), else the plot.</summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            ' Only the first area whose plot contains the point is searched. A point matches
            ' within 5 px (25 is that distance squared), or anywhere over a column's bar. The
            ' library instead tests the shapes it actually drew.
            Dim r As New HitTestResult
            For Each ca As ChartArea In ChartAreas
                If Not ca.Plot.Contains(x, y) Then Continue For
                r.ChartElementType = ChartElementType.PlottingArea
                Dim best As Double = 25
                For Each s As Charting.Series In SeriesOf(ca)
                    For i As Integer = 0 To s.Points.Count - 1
                        Dim px As Single = ca.PxX(s.Points(i).XValue), py As Single = ca.PxY(s.Points(i).YValues(0))
                        Dim d2 As Double = (px - x) ^ 2 + (py - y) ^ 2
                        If s.ChartType = SeriesChartType.Column AndAlso Math.Abs(px - x) < 5 + ca.Plot.Width / Math.Max(1, s.Points.Count) * 0.4 AndAlso
                           y >= Math.Min(py, ca.PxY(0)) AndAlso y <= Math.Max(py, ca.PxY(0)) Then d2 = 0
                        If d2 <= best Then
                            best = d2
                            r.ChartElementType = ChartElementType.DataPoint
                            r.Series = s
                            r.PointIndex = i
                        End If
                    Next
                Next
                Exit For
            Next
            Return r
        End Function
    End Class
End Namespace
