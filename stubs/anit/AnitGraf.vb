' Stand-in for the maker's shared library it.anit.base (not available here): colours and chart helpers.
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.DataVisualization.Charting

Namespace Global.it.anit.base

    ''' <summary>Colour scheme of the application.</summary>
    Public Class ClsColori
        Public Property ColTesti As Color = Color.Black

        Public Shared Widening Operator CType(c As Color) As ClsColori
            Return New ClsColori
        End Operator
    End Class

    Public Module AnitGraf
        Public ReadOnly colApollo As Color = Color.FromArgb(255, 224, 178)
        Public ApplCol As ClsColori = colApollo

        ''' <summary>Colour of a material category (3-letter code).</summary>
        Public Function Colore(cat As String) As Color
            Dim h As Integer = 0
            For Each c As Char In If(cat, "")
                h = (h * 31 + AscW(c)) And &HFFFFFF
            Next
            Return Color.FromArgb(255, 128 + (h And 127), 128 + ((h >> 8) And 127), 128 + ((h >> 16) And 127))
        End Function

        ''' <summary>Time axis from the start of day ini to the end of day fin, and a Y range from yMin to yMax rounded
        ''' outwards to a round step (about five divisions).</summary>
        Public Sub DisegnaArea(ca As ChartArea, ini As Date, fin As Date, yMin As Double, yMax As Double)
            With ca.AxisX
                .Minimum = ini.Date.ToOADate
                .Maximum = fin.Date.AddDays(1).ToOADate
                .LabelStyle.Format = "dd/MM"
            End With
            Dim passo As Double = Math.Max(yMax - yMin, 0.000001) / 5
            Dim p10 As Double = Math.Pow(10, Math.Floor(Math.Log10(passo)))
            passo = {1, 2, 5, 10}.Select(Function(k) k * p10).First(Function(x) x >= passo)
            With ca.AxisY
                .Interval = passo
                .Minimum = Math.Floor(yMin / passo) * passo
                .Maximum = Math.Max(.Minimum + passo, Math.Ceiling(yMax / passo) * passo)
            End With
        End Sub

        ''' <summary>Plots the hourly vector v (index 1..Nt, hour 1 = 1 January 0:00-1:00, any year) from the start of day
        ''' ini to the end of day fin, one point every passo hours (the periods may cross the new year).</summary>
        Public Sub DisegnaVett(s As Series, ini As Date, fin As Date, v As Double(), passo As Integer)
            s.Points.Clear()
            s.XValueType = ChartValueType.DateTime
            Dim t As Date = ini.Date
            Do While t < fin.Date.AddDays(1)
                Dim i As Integer = (t.DayOfYear - 1) * 24 + t.Hour + 1
                If i <= Nt AndAlso i < v.Length Then s.Points.AddXY(t, v(i))
                t = t.AddHours(passo)
            Loop
        End Sub

        ''' <summary>Mean of v (index 1..Nt, taken as a cycle over the year) over nGiorni days centred on hour i.</summary>
        Public Function ValMediaGiorni(v As Double(), i As Integer, nGiorni As Double) As Double
            Dim meta As Integer = CInt(Math.Round(nGiorni * 12))
            Dim somma As Double = 0
            For k As Integer = i - meta To i + meta
                somma += v(((k - 1) Mod Nt + Nt) Mod Nt + 1)
            Next
            Return somma / (2 * meta + 1)
        End Function

        ''' <summary>Adds a chart area named nome whose Y axis is titled with its unit, dates on the X axis.</summary>
        <Extension>
        Public Sub AddArea(ch As Chart, nome As String, unita As String)
            Dim ca As New ChartArea(nome)
            ca.AxisY.Title = "[" & unita & "]"
            ca.AxisX.LabelStyle.Format = "dd/MM"
            ca.AxisX.MajorGrid.LineColor = Color.LightGray
            ca.AxisY.MajorGrid.LineColor = Color.LightGray
            ch.ChartAreas.Add(ca)
        End Sub

        ''' <summary>Adds a line series to the last chart area; legenda "" keeps it out of the legend.</summary>
        <Extension>
        Public Sub AddSerie(ch As Chart, nome As String, col As Color, legenda As String, spessore As Integer, stile As ChartDashStyle)
            ch.Series.Add(New Series(nome) With {.ChartType = SeriesChartType.Line, .Color = col, .LegendText = legenda,
                          .BorderWidth = spessore, .BorderDashStyle = stile, .XValueType = ChartValueType.DateTime,
                          .ChartArea = If(ch.ChartAreas.Count > 0, ch.ChartAreas(ch.ChartAreas.Count - 1).Name, "")})
        End Sub
    End Module

End Namespace
