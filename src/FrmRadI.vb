' Shows the climate data held in Prog.ClimaOra in three charts: a monthly column chart (ChrCli),
' an hourly temperature chart (ChrTemp) and an hourly radiation chart (ChrRad). The constructor
' builds every chart area and series once. Each activation copies the twelve monthly values into
' the y_ arrays and redraws the hourly charts through Visualizza. The two date pickers bound the
' hourly view, and the period radio buttons set them, which fires ValueChanged and so a redraw.
' ChrRad_MouseMove fills tooltipText and tooltipColor, which TtpGrafico_Draw then paints.
Imports System.Windows.Forms.DataVisualization.Charting
Imports it.anit.base

Partial Public Class FrmRadI

#Region "Declaration"
    ''' <summary>
    ''' TabIndex of the checked orientation radio button, used as the orientation index into
    ''' RadOraOrient; it stays 0 until one of those buttons is checked.
    ''' </summary>
    Dim IDorient As Integer

    ''' <summary>
    ''' Each array holds twelve monthly values, with month 1 at index 0. They are refilled on every
    ''' Activated and read by the RbtGraf handlers.
    ''' </summary>
    Dim y_temp(11) As Double, y_pres(11) As Double, y_umid(11) As Double
    Dim y_irr_oriz(11) As Double, y_irr_sud(11) As Double, y_irr_est_ovest(11) As Double
    Dim y_irr_nord(11) As Double

    ''' <summary>
    ''' Column colour for each quantity, passed to UpdateClimaGraph.
    ''' </summary>
    Dim temp_palette As Color = Color.FromArgb(255, 0, 0)
    Dim pres_palette As Color = Color.FromArgb(0, 0, 255)
    Dim umid_palette As Color = Color.FromArgb(0, 128, 0)
    Dim irr_palette As Color = Color.FromArgb(255, 153, 0)
    Dim tooltipColor As Color = Color.Black
    ''' <summary>
    ''' Written by ChrRad_MouseMove and painted by TtpGrafico_Draw, so both handlers share the same
    ''' text and frame colour.
    ''' </summary>
    Dim tooltipText As String = String.Empty

#End Region
    Public Sub New()
        InitializeComponent()
        PnlNero.BackColor = Color.Black
        PnlVerde.BackColor = Color.Green
        PnlRosso.BackColor = Color.Red

        ' Gives ChrCli its only area and its only series, which UpdateClimaGraph reaches as
        ' Series(0).
        CreateClimaGraph(ChrCli)

        ' VisualizzaTemp looks the area up by the name "areaTemp" and draws nothing if it is
        ' missing.
        ChrTemp.AddArea("areaTemp", "°C")
        ChrTemp.Legends.Add(New Legend() With {.Docking = Docking.Top, .LegendStyle = LegendStyle.Column})
        ChrTemp.AddSerie("serieTemp", Color.Blue, "Temperatura aria esterna", 1, ChartDashStyle.Solid)
        ChrTemp.AddSerie("serieTempAvg", Color.Blue, "", 2, ChartDashStyle.Solid)
        ChrTemp.AddSerie("serieTempTerra", Color.Brown, "Temperatura terreno", 2, ChartDashStyle.Solid)

        ' ChkRadDiff_CheckedChanged clears series whose names contain the checkbox Tag, so these
        ' names must keep those substrings.
        With ChrRad
            .AddArea("areaRad", "W/m²")
            .AddSerie("serieRadDiff", Color.Black, "", 1, ChartDashStyle.Solid)
            .AddSerie("serieRadDir", Color.Green, "", 1, ChartDashStyle.Solid)
            .AddSerie("serieRadOraTot", Color.Red, "", 1, ChartDashStyle.Solid)
            .AddSerie("serieRadOraAvg", Color.Red, "", 2, ChartDashStyle.Solid)
        End With
    End Sub

    ''' <summary>
    ''' Setting both pickers in a period handler redraws twice; the first pass uses the new start
    ''' with the old end.
    ''' </summary>
    Private Sub DtpIni_ValueChanged(sender As Object, e As EventArgs) Handles DtpIni.ValueChanged
        Visualizza()
    End Sub

    Private Sub DtpFin_ValueChanged(sender As Object, e As EventArgs) Handles DtpFin.ValueChanged
        Visualizza()
    End Sub

    ''' <summary>
    ''' The pickers are editable only in the user-defined mode; the other modes still set them from
    ''' code.
    ''' </summary>
    Private Sub RbtUte_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUte.CheckedChanged
        DtpIni.Enabled = rbtUte.Checked
        DtpFin.Enabled = rbtUte.Checked
    End Sub

    Private Sub RbtEstate_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEstate.CheckedChanged
        If rbtEstate.Checked Then
            DtpIni.Value = New Date(2015, 6, 21)
            DtpFin.Value = New Date(2015, 9, 20)
        End If
    End Sub

    Private Sub RbtRisc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtRisc.CheckedChanged
        If rbtRisc.Checked Then
            ' Heating period start and end come from the climatic zone Zc.
            DtpIni.Value = AnitStringhe.periodiRiscaldamento(Prog.ClimaOra.Zc).Ini
            DtpFin.Value = AnitStringhe.periodiRiscaldamento(Prog.ClimaOra.Zc).Fin
        End If
    End Sub

    Private Sub RbtAnno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnno.CheckedChanged
        If rbtAnno.Checked Then
            DtpIni.Value = New Date(2015, 1, 1)
            DtpFin.Value = New Date(2015, 12, 31)
        End If
    End Sub

    ''' <summary>
    ''' Redraws both hourly charts for the current date range.
    ''' </summary>
    Private Sub Visualizza()
        VisualizzaTemp()
        VisualizzaRad()
    End Sub

    Private Sub VisualizzaTemp()
        ' The y range is the minimum and maximum of TeOra(1..Nt), with element 0 skipped, taken
        ' over the whole series rather than only the selected dates, so the scale stays fixed when
        ' the dates change.
        If ChrTemp.ChartAreas.IndexOf("areaTemp") <> -1 Then
            AnitGraf.DisegnaArea(ChrTemp.ChartAreas("areaTemp"),
                DtpIni.Value, DtpFin.Value, (From numb In Prog.ClimaOra.TeOra Skip 1 Take Nt).Min,
                (From numb In Prog.ClimaOra.TeOra Skip 1 Take Nt).Max)
            AnitGraf.DisegnaVett(ChrTemp.Series("serieTemp"), DtpIni.Value, DtpFin.Value,
                Prog.ClimaOra.TeOra, 1)
            ' Moving average whose window in days is (span + 1) / 12. For the full year that is
            ' (364 + 1) / 12 ≈ 30.4. For 21 Jun–20 Sep it is (91 + 1) / 12 ≈ 7.67. The "/"
            ' operator gives a Double.
            AnitGraf.DisegnaVett(ChrTemp.Series("serieTempAvg"), DtpIni.Value, DtpFin.Value,
                (From i As Int32 In Enumerable.Range(0, Prog.ClimaOra.TeOra.Length) Select AnitGraf.ValMediaGiorni(Prog.ClimaOra.TeOra, i, ((DtpFin.Value - DtpIni.Value).Days + 1) / 12)).ToArray,
                1)
            AnitGraf.DisegnaVett(ChrTemp.Series("serieTempTerra"), DtpIni.Value, DtpFin.Value,
                Prog.ClimaOra.TeTerraOra, 1)
        End If
    End Sub

    ''' <summary>
    ''' Shared by the three radiation checkboxes. Checking one redraws every checked series.
    ''' Unchecking one clears the points of each ChrRad series whose name contains that checkbox's
    ''' Tag, so Tag must be set.
    ''' </summary>
    Private Sub ChkRadDiff_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRadDiff.CheckedChanged, ChkRadDir.CheckedChanged, ChkRadTot.CheckedChanged
        Dim cp As CheckBox = sender
        If cp.Checked Then
            VisualizzaRad()
        Else
            ChrRad.Series.ToList.Where(Function(x) x.Name.Contains(cp.Tag.ToString)).ToList.ForEach(Sub(x) x.Points.Clear())
        End If
    End Sub

    ''' <summary>
    ''' Unchecking also raises this event but is ignored. The tab order of these buttons therefore
    ''' decides which orientation each one selects.
    ''' </summary>
    Private Sub RbtOrient_CheckedChanged(sender As Object, e As EventArgs) Handles rbtOrientS.CheckedChanged, rbtOrientSE.CheckedChanged, rbtOrientE.CheckedChanged, rbtOrientNE.CheckedChanged, rbtOrientN.CheckedChanged, rbtOrientNO.CheckedChanged, rbtOrientO.CheckedChanged, rbtOrientSO.CheckedChanged, RbtOrientOrizz.CheckedChanged
        Dim cp As Windows.Forms.RadioButton = sender
        If cp.Checked Then
            IDorient = cp.TabIndex
            VisualizzaRad()
        End If
    End Sub
    Private Sub VisualizzaRad()
        If ChrRad.ChartAreas.IndexOf("areaRad") <> -1 Then
            ' The axis runs from 0 to the largest RadOraOrient(i, 0) over hours 1..Nt, giving the
            ' same scale whichever orientation is selected.
            AnitGraf.DisegnaArea(ChrRad.ChartAreas("areaRad"),
                DtpIni.Value, DtpFin.Value, 0, Enumerable.Range(1, Nt).Max(Function(i) Prog.ClimaOra.RadOraOrient(i, 0)))
            ' Unchecked series are not touched here; their points are cleared by the checkbox
            ' handler.
            If ChkRadDiff.Checked Then
                AnitGraf.DisegnaVett(ChrRad.Series("serieRadDiff"), DtpIni.Value, DtpFin.Value, Prog.ClimaOra.RadDiffHora, 1)
            End If
            If ChkRadDir.Checked Then
                AnitGraf.DisegnaVett(ChrRad.Series("serieRadDir"), DtpIni.Value, DtpFin.Value, Prog.ClimaOra.RadDirHora, 1)
            End If
            If ChkRadTot.Checked Then
                AnitGraf.DisegnaVett(ChrRad.Series("serieRadOraTot"), DtpIni.Value, DtpFin.Value, Prog.ClimaOra.RadOraOrient(IDorient), 1)
                ' Uses the same day window as the temperature average in VisualizzaTemp.
                AnitGraf.DisegnaVett(ChrRad.Series("serieRadOraAvg"), DtpIni.Value, DtpFin.Value,
                (From i As Int32 In Enumerable.Range(0, Prog.ClimaOra.RadOraOrient(IDorient).Length) Select AnitGraf.ValMediaGiorni(Prog.ClimaOra.RadOraOrient(IDorient), i, ((DtpFin.Value - DtpIni.Value).Days + 1) / 12)).ToArray,
                1)
            End If
        End If
    End Sub

    Private Sub RbtGrafTemp_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGrafTemp.CheckedChanged
        With ChrCli.ChartAreas(0).AxisY
            .Title = "[°C]"
            ' Bounds snap outward to multiples of 5. For example, 2.3..24.1 becomes 0..25, and a
            ' minimum of -3.2 becomes -5.
            .Minimum = Math.Floor(y_temp.Min / 5) * 5
            .Maximum = Math.Ceiling(y_temp.Max / 5) * 5
            .Interval = 5
        End With
        UpdateClimaGraph(ChrCli, y_temp, temp_palette, "F1")
    End Sub

    Private Sub RbtGrafPress_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGrafPress.CheckedChanged
        With ChrCli.ChartAreas(0).AxisY
            .Title = "[Pa]"
            .Minimum = 0
            ' The top rounds up to the next 1000. For example, a maximum of 2340 Pa gives an axis
            ' of 0..3000 with ticks every 500.
            .Maximum = Math.Ceiling(y_pres.Max / 1000) * 1000
            .Interval = 500
        End With
        UpdateClimaGraph(ChrCli, y_pres, pres_palette, "F0")
    End Sub

    Private Sub RbtGrafUrel_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGrafUrel.CheckedChanged
        With ChrCli.ChartAreas(0).AxisY
            .Title = "[%]"
            .Minimum = 0
            ' Urel is multiplied by 100 at activation, so values fit 0..100.
            .Maximum = 100
            .Interval = 20
        End With
        UpdateClimaGraph(ChrCli, y_umid, umid_palette, "F0")
    End Sub

    Private Sub RbtGrafIrrOrizz_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGrafIrrOrizz.CheckedChanged
        With ChrCli.ChartAreas(0).AxisY
            .Title = "[kWh/m²]"
            .Minimum = 0
            ' The top rounds up to a whole number, with about five ticks. For example, a maximum
            ' of 6.3 gives a top of 7 and an interval of Ceiling(7 / 5) = 2.
            .Maximum = Math.Ceiling(y_irr_oriz.Max)
            .Interval = Math.Ceiling(.Maximum / 5)
        End With
        UpdateClimaGraph(ChrCli, y_irr_oriz, irr_palette, "F2")
    End Sub

    Private Sub RbtGrafIrrSud_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGrafIrrSud.CheckedChanged
        With ChrCli.ChartAreas(0).AxisY
            .Title = "[kWh/m²]"
            .Minimum = 0
            .Maximum = Math.Ceiling(y_irr_sud.Max)
            .Interval = Math.Ceiling(.Maximum / 5)
        End With
        UpdateClimaGraph(ChrCli, y_irr_sud, irr_palette, "F2")
    End Sub

    Private Sub RbtGrafIrrEO_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGrafIrrEO.CheckedChanged
        With ChrCli.ChartAreas(0).AxisY
            .Title = "[kWh/m²]"
            .Minimum = 0
            .Maximum = Math.Ceiling(y_irr_est_ovest.Max)
            .Interval = Math.Ceiling(.Maximum / 5)
        End With
        UpdateClimaGraph(ChrCli, y_irr_est_ovest, irr_palette, "F2")
    End Sub

    Private Sub RbtGrafIrrNord_CheckedChanged(sender As Object, e As EventArgs) Handles RbtGrafIrrNord.CheckedChanged
        With ChrCli.ChartAreas(0).AxisY
            .Title = "[kWh/m²]"
            .Minimum = 0
            .Maximum = Math.Ceiling(y_irr_nord.Max)
            .Interval = Math.Ceiling(.Maximum / 5)
        End With
        UpdateClimaGraph(ChrCli, y_irr_nord, irr_palette, "F2")
    End Sub

    ''' <summary>
    ''' Copies months 1..12 into the zero-based arrays, taking Irr columns 0, 1, 3 and 5. ChrCli
    ''' itself is not redrawn here; it changes only when an RbtGraf button changes.
    ''' </summary>
    Public Overridable Sub FrmClimaOra_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        For i As Integer = 1 To 12
            y_temp(i - 1) = Prog.ClimaOra.Te(i)
            y_pres(i - 1) = Prog.ClimaOra.Press(i)
            y_umid(i - 1) = Prog.ClimaOra.Urel(i) * 100
            y_irr_oriz(i - 1) = Prog.ClimaOra.Irr(i, 0)
            y_irr_sud(i - 1) = Prog.ClimaOra.Irr(i, 1)
            y_irr_est_ovest(i - 1) = Prog.ClimaOra.Irr(i, 3)
            y_irr_nord(i - 1) = Prog.ClimaOra.Irr(i, 5)
        Next
        Visualizza()
    End Sub

    Private Sub CreateClimaGraph(chart As Chart)
        Dim CA As New ChartArea
        With CA.AxisY
            .TitleAlignment = StringAlignment.Far
            .TextOrientation = CType(-2, TextOrientation)
            .MajorGrid.LineColor = Color.Gray
            .MajorGrid.LineDashStyle = ChartDashStyle.Solid
        End With


        With CA.AxisX
            .Title = "[Mesi]"
            .TitleAlignment = StringAlignment.Far
            .Interval = 1
            .MajorGrid.LineWidth = 0
            .LabelStyle.IsEndLabelVisible = True
            For i = 1 To 12
                ' Each label spans i ± 0.5, so it is centred under the column at x = i.
                .CustomLabels.Add(i - 0.5, i + 0.5, AnitUtil.Mese(i))
            Next
        End With

        chart.ChartAreas.Add(CA)

        ' A single column series showing its values as labels; UpdateClimaGraph rewrites it for
        ' each quantity.
        chart.Series.Add(New Windows.Forms.DataVisualization.Charting.Series() With {
            .ChartType = SeriesChartType.Column,
            .IsValueShownAsLabel = True,
            .BorderWidth = 2
        })
    End Sub

    ''' <summary>
    ''' Replaces the points with x = 1..12 taken from y(0..11), so y needs at least twelve elements.
    ''' The colour and label format are set per quantity.
    ''' </summary>
    Private Sub UpdateClimaGraph(ByRef chart As Chart, ByVal y() As Double, ByVal col As Color, ByVal lf As String)
        With chart.Series(0)
            .Points.Clear()
            .Color = col
            .LabelFormat = lf
            .Points.Clear()
            For i As Integer = 1 To 12
                .Points.AddXY(i, y(i - 1))
            Next
        End With
    End Sub

    ''' <summary>
    ''' On a data point, X is read as an OLE Automation date and the unit is the y-axis title with
    ''' its brackets removed. A unit containing "W" shows a whole number, otherwise one decimal, so
    ''' 512.7 W/m² reads "513".
    ''' </summary>
    Private Sub ChrRad_MouseMove(sender As Object, e As MouseEventArgs) Handles ChrRad.MouseMove
        Dim cp As Chart = sender
        With cp.HitTest(e.X, e.Y)
            If .ChartElementType = ChartElementType.DataPoint Then
                Dim ser As Windows.Forms.DataVisualization.Charting.Series = .Series
                With ser.Points(.PointIndex)
                    Dim d As Date = Date.FromOADate(.XValue)
                    Dim v As Double = .YValues(0)
                    Dim unit As String = cp.ChartAreas(0).AxisY.Title.Replace("[", "").Replace("]", "")
                    Dim va As String = If(unit.Contains("W"), v.ToString("0"), v.ToString("0.0"))
                    TooltipColor = ser.Color
                    TooltipText = "Giorno: " & d.ToString("dd/MM HH:mm") & vbCrLf &
                            "Valore: " & va & " " & unit
                End With
                ' The tooltip is placed 15 px below and to the right of the cursor.
                TtpGrafico.Show(TooltipText, CType(sender, IWin32Window), e.X + 15, e.Y + 15)
            Else
                TtpGrafico.Hide(CType(sender, IWin32Window))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Owner draw: the text is centred in a rectangle inset by 5 px, and a 5 px frame is drawn in
    ''' the colour of the hovered series.
    ''' </summary>
    Private Sub TtpGrafico_Draw(sender As Object, e As DrawToolTipEventArgs) Handles TtpGrafico.Draw
        e.DrawBackground()
        Dim rectBounds As New Rectangle(5, 5, e.Bounds.Width - 10, e.Bounds.Height - 10)
        Dim tSize As SizeF = e.Graphics.MeasureString(e.ToolTipText, e.Font)
        Dim xPadded As Single = rectBounds.Left + ((rectBounds.Width - tSize.Width) / 2)
        Dim yPadded As Single = rectBounds.Top + ((rectBounds.Height - tSize.Height) / 2)
        e.Graphics.DrawString(TooltipText, e.Font, Brushes.Black, xPadded, yPadded)
        Using penna As New Pen(TooltipColor) With {.Width = 5}
            e.Graphics.DrawRectangle(penna, New Rectangle(0, 0, e.Bounds.Width - 1, e.Bounds.Height - 1))
        End Using
        e.DrawBorder()
    End Sub

    Private Sub TtpGrafico_Popup(sender As Object, e As PopupEventArgs) Handles TtpGrafico.Popup
        ' Adds 10 px to each dimension so the text still fits inside the 5 px frame drawn in
        ' TtpGrafico_Draw.
        e.ToolTipSize = New Size(e.ToolTipSize.Width + 10, e.ToolTipSize.Height + 10)
    End Sub
End Class
