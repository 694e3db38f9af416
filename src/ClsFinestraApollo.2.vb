Imports System.Data.SQLite
Imports Apollo.modApollo
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.DocumentObjectModel.Tables
Imports it.zenvozo.base
Imports it.zenvozo.base.ZenvozoRif
Imports it.zenvozo.base.ZenvozoRtfRep

Public Class ClsFinestraApollo
    Inherits ClsFinestra
    Public bRel As Boolean

#Region "Proprieta"

    Public Shadows Property Pann() As ClsPareteApollo
        Get
            ' CType throws InvalidCastException if the base holds a panel of another type.
            Return CType(MyBase.Pann, ClsPareteApollo)
        End Get
        Set(ByVal value As ClsPareteApollo)
            mPann = value
        End Set
    End Property

#End Region

#Region "Costructor"

    Public Sub New(ByRef cli As ClsClima)
        MyBase.New(cli)
        ' Setting a ClsPareteApollo here lets the cast in the Pann getter succeed.
        Pann = New ClsPareteApollo()
    End Sub

#End Region

#Region "Scambio"

    Protected Overrides Function CreaCopia() As ClsInvolucro
        Dim nF As New ClsFinestraApollo(Ombre.Clima)
        With nF
            .Descr = Descr
            .Tipo = Tipo
            .BOpa = BOpa
            .Lw = Lw
            .Hw = Hw
            .Lg = Lg
            .Hg = Hg
            .Hg2 = Hg2
            .Area = Area
            .TipoDato = TipoDato
            .U = U
            .Eps = Eps
            .Telaio = Telaio.Clone()
            ' Glazing parts are copied only when BOpa is below 2, and panel parts only when it is
            ' above 0. Otherwise the copy keeps what its own constructor made.
            If BOpa < 2 Then
                .Trasp = Trasp.Clone()
                .GiuntoTrasp = GiuntoTrasp.Clone()
            End If
            If BOpa > 0 Then
                .Pann = Pann.Clone()
                .GiuntoPann = GiuntoPann.Clone()
            End If
            .Oscur = Oscur.Clone()
            ' With TipoCalc 0 or less the copy keeps its own default shading.
            If Scherm.TipoCalc > 0 Then
                .Scherm = Scherm.Clone()
            End If
        End With
        Return nF
    End Function
    ''' <summary>
    ''' This returns the derived type so callers need no cast.
    ''' </summary>
    Public Shadows Function Clone() As ClsFinestraApollo
        Return CreaCopia()
    End Function

#End Region

#Region "Calcolo"

    Public ReadOnly Property TipoDescr() As String
        Get
            ' BOpa 2 takes precedence over Tipo. Any Tipo outside 1 to 8, including 9, reads as
            ' "Serramento".
            If BOpa = 2 Then
                Return "Chiusura opaca"
            Else
                Select Case Tipo
                    Case 1 To 4
                        Return "Finestra"
                    Case 5 To 8
                        Return "Porta-finestra"
                    Case Else
                        Return "Serramento"
                End Select
            End If
        End Get
    End Property

    Public Overrides Sub TelaioArea()
        ' This uses the current glazing and panel areas, so TraspArea and PannArea must run first.
        ' Example: Area 3.00 with glazing 2.40 and no panel gives a frame of 0.60 m².
        Telaio.Area = Area - If(BOpa < 2, Trasp.Area, 0) - If(BOpa > 0, Pann.Area, 0)
    End Sub
    Public Overrides Sub TraspArea()
        ' For BOpa 0 and Tipo 5 or more, Hg2 is a second glazed height and is added. Otherwise Hg2
        ' belongs to the panel. Example: Lg 0.60, Hg 1.20, Hg2 0.80 and two sashes give 0.60 ×
        ' 2.00 × 2 = 2.40 m², or 1.44 m² with BOpa 1. Tipo 9 leaves the area unchanged.
        If Tipo < 9 Then Trasp.Area = Lg * (Hg + If(BOpa = 0 AndAlso Tipo >= 5, Hg2, 0)) * NrAnte
    End Sub
    Public Overrides Sub PannArea()
        ' For BOpa 2 and Tipo 5 or more, the panel covers both heights. Example: Lg 0.60, Hg2
        ' 0.80, two sashes and BOpa 1 give 0.96 m². Tipo 9 leaves the area unchanged.
        If Tipo < 9 Then Pann.Area = Lg * (Hg2 + If(BOpa = 2 AndAlso Tipo >= 5, Hg, 0)) * NrAnte
    End Sub

    Public Overrides Sub GiuntoTraspLunghTot()
        If Tipo < 9 Then
            ' Tipo below 5 with BOpa other than 0, and Tipo 9, leave the length unchanged.
            If Tipo < 5 AndAlso BOpa = 0 Then
                GiuntoTrasp.LunghTot = 2 * (Lg + Hg) * NrAnte
            ElseIf Tipo >= 5 Then
                ' With two glazed heights each pane has its own perimeter, 2(Lg+Hg) + 2(Lg+Hg2)
                ' per sash. Example: 0.60, 1.20 and 0.80 with two sashes give 2 × 3.20 × 2 = 12.80
                ' m.
                GiuntoTrasp.LunghTot = If(BOpa = 0, 2 * (2 * Lg + Hg + Hg2) * NrAnte, 2 * (Lg + Hg) * NrAnte)
            End If
        End If
    End Sub

    Public Overrides Sub ScriviRiga(ByRef grd As DataGridView, ByVal index As Integer)
        With grd.Rows(index)
            ' The header shows a 1-based number. Rows(index) must already exist.
            .HeaderCell.Value = (index + 1).ToString
            .Cells(0).Value = Descr
            .Cells(1).Value = TipoDescr
            .Cells(2).Value = U
            .Cells(3).Value = Area
            .Cells(4).Value = Ggln
            .Cells(5).Value = GglSh
            ' Moving the current cell selects the row just written and scrolls to it.
            grd.CurrentCell = .Cells(0)
        End With
    End Sub

#Region "Relazione"

    Public Overrides Function CreaDoc() As Document

        Dim objDoc = New Document() With {.UseCmykColor = True}
        Dim objSec As Section = objDoc.AddSection
        ' Styles must be defined before the heading paragraphs below refer to them.
        Prog.DefinisciStili(objSec)

        Dim objTable As Table = objSec.AddTable
        objTable.AddColumn("17cm").Shading.Color = lightGray
        objTable.Borders.Width = 1
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center

        objTable.AddRow()(0).AddParagraph("RELAZIONE - ANALISI SINGOLO SERRAMENTO").Style = "Heading1"
        objSec.AddParagraph()

        ' dati serramento
        objSec.AddParagraph(String.Format("Serramento: {0}", Descr), "Heading3")

        ScriviDettaglioFin(objSec)
        Prog.DefinisciFooter(objSec)
        Return objDoc
    End Function

    Public Sub ScriviDettaglioFin(ByRef sec As Section)
        ' The sections print in this order. Glazing and shading appear only for BOpa below 2, and
        ' the panel only for BOpa above 0.
        ScriviGeom(sec)

        ' telaio
        ScriviTelaio(sec)

        ' trasp
        If BOpa < 2 Then ScriviVetri(sec)

        ' giunti
        ScriviGiunti(sec)

        ' pannello opaco
        If BOpa > 0 Then ScriviPann(sec)

        ' oscuranti
        If BOpa < 2 Then

            ' oscuramento
            If Oscur.DeltaR > 0 Then
                ' The shutter section is printed only when DeltaR is positive.
                ScriviOscur(sec)
            End If

            ' schermatura mobile
            ScriviScherm(sec)
        End If

        ' risultati
        ScriviRis(sec)
    End Sub

    Private Sub ScriviGeom(ByRef sec As Section)
        sec.AddParagraph("Dati geometrici", "Heading4")

        Dim objTable As Table = sec.AddTable
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center
        objTable.Format.Alignment = ParagraphAlignment.Center
        objTable.AddColumn("5cm")
        objTable.AddColumn("2cm")
        objTable.AddColumn("10cm")

        ' immagine
        Dim img As System.Drawing.Image
        ' Eight rows are created up front because the image cell in column 0 merges down across
        ' all of them.
        For i As Integer = 0 To 7
            objTable.AddRow()
        Next
        If Tipo = 9 Then
            ' Choose picks by BOpa + 1 and returns Nothing when BOpa is outside 0 to 2. All three
            ' fixed indices are still evaluated, so each list must hold at least that many images.
            img = CType(Choose(BOpa + 1,
                      FrmGeom.imlFin0.Images(8),
                      FrmGeom.imlFin1.Images(4),
                      FrmGeom.imlFin2.Images(2)), System.Drawing.Image)
            With objTable
                Dim objPar = .Cell(1, 1).AddParagraph("A")
                objPar.AddFormattedText("w", "ped")
                objPar.AddText(" [m²]")
                .Cell(1, 2).AddParagraph(Area.ToString("0.00"))
                If BOpa = 2 Then
                    objPar = .Cell(2, 1).AddParagraph("A")
                    objPar.AddFormattedText("p", "ped")
                    objPar.AddText(" [m²]")
                    .Cell(2, 2).AddParagraph(Pann.Area.ToString("0.00"))

                    objPar = .Cell(3, 1).AddParagraph("l")
                    objPar.AddFormattedText("p", "ped")
                    objPar.AddText(" [m]")
                    .Cell(3, 2).AddParagraph(GiuntoPann.LunghTot.ToString("0.00"))
                Else
                    objPar = .Cell(2, 1).AddParagraph("A")
                    objPar.AddFormattedText("g", "ped")
                    objPar.AddText(" [m²]")
                    .Cell(2, 2).AddParagraph(Trasp.Area.ToString("0.00"))

                    objPar = .Cell(3, 1).AddParagraph("l")
                    objPar.AddFormattedText("g", "ped")
                    objPar.AddText(" [m]")
                    .Cell(3, 2).AddParagraph(GiuntoTrasp.LunghTot.ToString("0.00"))
                End If
            End With
        Else
            ' Choose evaluates every argument before picking one, so all three image lists are
            ' indexed on every call. The clamps keep each index inside its own list whatever Tipo
            ' is. Example: Tipo 6 with BOpa 1 shows imlFin1 image 1, while imlFin0 is still read
            ' at 5 and imlFin2 at 2.
            img = CType(Choose(BOpa + 1,
                       FrmGeom.imlFin0.Images(Math.Max(0, Math.Min(Tipo - 1, 8))),
                       FrmGeom.imlFin1.Images(Math.Max(0, Math.Min(Tipo - 5, 4))),
                       FrmGeom.imlFin2.Images(Math.Max(0, Math.Min(Tipo - 1, 2)))), System.Drawing.Image)
            With objTable
                Dim objPar = .Cell(1, 1).AddParagraph("L")
                objPar.AddFormattedText("w", "ped")
                objPar.AddText(" [m]")
                .Cell(1, 2).AddParagraph(Lw.ToString("0.00"))
                objPar = .Cell(2, 1).AddParagraph("H")
                objPar.AddFormattedText("w", "ped")
                objPar.AddText(" [m]")
                .Cell(2, 2).AddParagraph(Hw.ToString("0.00"))

                objPar = .Cell(3, 1).AddParagraph("L")
                objPar.AddFormattedText(If(BOpa = 2, "p", "g"), "ped")
                objPar.AddText(" [m]")
                .Cell(3, 2).AddParagraph(Lg.ToString("0.00"))
                objPar = .Cell(4, 1).AddParagraph("H")
                ' Hg is labelled g1 when it is the first of two glazed heights.
                objPar.AddFormattedText(If(BOpa = 2, "p", If(BOpa = 0 And Tipo > 4, "g1", "g")), "ped")
                objPar.AddText(" [m]")
                .Cell(4, 2).AddParagraph(Hg.ToString("0.00"))
                ' The Hg2 row appears only when Hg2 is positive. An empty row stays unbordered in
                ' the loop below.
                If Hg2 > 0 Then
                    objPar = .Cell(5, 1).AddParagraph("H")
                    objPar.AddFormattedText(If(BOpa = 0, "g2", "p"), "ped")
                    objPar.AddText(" [m]")
                    .Cell(5, 2).AddParagraph(Hg2.ToString("0.00"))
                End If

                objPar = .Cell(6, 1).AddParagraph("A")
                objPar.AddFormattedText("w", "ped")
                objPar.AddText(" [m²]")
                .Cell(6, 2).AddParagraph(Area.ToString("0.00"))
            End With
        End If

        ' formattazione
        objTable(0, 0).MergeDown = 7
        AddImageToParagraph(img, objTable(0, 0).AddParagraph(), 3.5, ParagraphAlignment.Center)
        For i As Integer = 0 To 7
            ' Only rows that received a label are shaded and bordered, so row 0 and unused rows
            ' stay blank.
            If objTable(i, 1).Elements.OfType(Of Paragraph).Any Then
                objTable(i, 1).Shading.Color = lightGray
                objTable(i, 1).Borders.Width = 1
                objTable(i, 2).Borders.Width = 1
            End If
        Next
    End Sub
    Private Sub ScriviTelaio(ByRef sec As Section)
        sec.AddParagraph("Telaio", "Heading4")
        Dim objTable As Table = sec.AddTable
        objTable.Borders.Width = 1
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center
        objTable.AddColumn("7cm").Shading.Color = lightGray
        objTable.AddColumn("10cm").Format.Alignment = ParagraphAlignment.Center
        With objTable
            ' The name row is skipped when Descr is null or empty.
            If Not String.IsNullOrEmpty(Telaio.Descr) Then
                With .AddRow()
                    .Cells(0).AddParagraph("Nome")
                    .Cells(1).AddParagraph(Telaio.Descr)
                End With
            End If
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("A")
                objPar.AddFormattedText("f", "ped")
                objPar.AddText(" [m²]")
                .Cells(1).AddParagraph(Telaio.Area.ToString("0.00"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("U")
                objPar.AddFormattedText("f", "ped")
                objPar.AddText(" [W/m²K]")
                .Cells(1).AddParagraph(Telaio.U.ToString("0.000"))
            End With
        End With
    End Sub
    Private Sub ScriviVetri(ByRef sec As Section)
        sec.AddParagraph("Superficie vetrata", "Heading4")
        Dim objTable As Table = sec.AddTable
        objTable.Borders.Width = 1
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center
        objTable.AddColumn("7cm").Shading.Color = lightGray
        objTable.AddColumn("10cm").Format.Alignment = ParagraphAlignment.Center
        With objTable
            If Not String.IsNullOrEmpty(Trasp.Descr) Then
                With .AddRow()
                    .Cells(0).AddParagraph("Nome")
                    .Cells(1).AddParagraph(Trasp.Descr)
                End With
            End If
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("A")
                objPar.AddFormattedText("g", "ped")
                objPar.AddText(" [m²]")
                .Cells(1).AddParagraph(Trasp.Area.ToString("0.00"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("U")
                objPar.AddFormattedText("g", "ped")
                objPar.AddText(" [W/m²K]")
                .Cells(1).AddParagraph(Trasp.U.ToString("0.000"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("g")
                objPar.AddFormattedText("gl,n", "ped")
                objPar.AddText(" [-]")
                .Cells(1).AddParagraph(Trasp.Ggln.ToString("0.000"))
            End With
            With .AddRow()
                .Cells(0).AddParagraph("Numero vetri [-]")
                .Cells(1).AddParagraph(Trasp.NrVetri.ToString)
            End With
        End With
    End Sub
    Private Sub ScriviPann(ByRef sec As Section)
        sec.AddParagraph("Pannello opaco", "Heading4")
        Dim objTable As Table = sec.AddTable
        objTable.Borders.Width = 1
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center
        objTable.AddColumn("7cm").Shading.Color = lightGray
        objTable.AddColumn("10cm").Format.Alignment = ParagraphAlignment.Center
        With objTable
            If Not String.IsNullOrEmpty(Pann.Descr) Then
                With .AddRow()
                    .Cells(0).AddParagraph("Nome")
                    .Cells(1).AddParagraph(Pann.Descr)
                End With
            End If
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("A")
                objPar.AddFormattedText("p", "ped")
                objPar.AddText(" [m²]")
                .Cells(1).AddParagraph(Pann.Area.ToString("0.00"))
            End With
            With .AddRow()
                .Cells(0).AddParagraph("s [m]")
                .Cells(1).AddParagraph(Pann.Spess.ToString("0.00"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("m")
                objPar.AddFormattedText("s", "ped")
                objPar.AddText(" [kg/m²]")
                .Cells(1).AddParagraph(Pann.MassaSup.ToString("0.00"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("A")
                objPar.AddFormattedText("p", "ped")
                objPar.AddText(" [m²]")
                .Cells(1).AddParagraph(Pann.Area.ToString("0.00"))
            End With
            With .AddRow()
                .Cells(0).AddParagraph("R [m²K/W]")
                .Cells(1).AddParagraph(Pann.Res.ToString("0.00"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("U")
                objPar.AddFormattedText("p", "ped")
                objPar.AddText(" [W/m²K]")
                .Cells(1).AddParagraph(Pann.U.ToString("0.000"))
            End With
        End With
    End Sub
    Private Sub ScriviGiunti(ByRef sec As Section)
        sec.AddParagraph("Giunzioni", "Heading4")
        Dim objTable As Table = sec.AddTable
        objTable.Borders.Width = 1
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center
        objTable.AddColumn("7cm").Shading.Color = lightGray
        objTable.AddColumn("10cm").Format.Alignment = ParagraphAlignment.Center

        With objTable
            If BOpa < 2 Then
                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph("L")
                    objPar.AddFormattedText("g", "ped")
                    objPar.AddText(" [m]")
                    .Cells(1).AddParagraph(GiuntoTrasp.LunghTot.ToString("0.00"))
                End With
                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph()
                    ' "Y" in the sym style is the label for the Psi value in the next cell.
                    objPar.AddFormattedText("Y", "sym")
                    objPar.AddFormattedText("g", "ped")
                    objPar.AddText(" [W/mK]")
                    .Cells(1).AddParagraph(GiuntoTrasp.Psi.ToString("0.000"))
                End With
                With .AddRow()
                    .Cells(0).AddParagraph("Distanziatori termicamente migliorati")
                    ' Only BMiglio 1 reads as "Sì"; every other value prints "No".
                    .Cells(1).AddParagraph(If(GiuntoTrasp.BMiglio = 1, "Sì", "No"))
                End With
            End If
            If BOpa > 0 Then
                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph("L")
                    objPar.AddFormattedText("p", "ped")
                    objPar.AddText(" [m]")
                    .Cells(1).AddParagraph(GiuntoPann.LunghTot.ToString("0.00"))
                End With
                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph()
                    objPar.AddFormattedText("Y", "sym")
                    objPar.AddFormattedText("p", "ped")
                    objPar.AddText(" [W/mK]")
                    .Cells(1).AddParagraph(GiuntoPann.Psi.ToString("0.000"))
                End With
            End If
        End With
    End Sub
    Private Sub ScriviOscur(ByRef sec As Section)
        sec.AddParagraph("Chiusure oscuranti", "Heading4")
        Dim objTable As Table = sec.AddTable
        objTable.Borders.Width = 1
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center
        objTable.AddColumn("7cm").Shading.Color = lightGray
        objTable.AddColumn("10cm").Format.Alignment = ParagraphAlignment.Center
        With objTable
            With .AddRow()
                .Cells(0).AddParagraph("Tipo di chiusura oscurante")
                .Cells(1).AddParagraph(modApollo.TipoOscurDescr(Oscur.TipoTapp))
            End With
            With .AddRow()
                .Cells(0).AddParagraph("Permeabilità all'aria")
                .Cells(1).AddParagraph(modApollo.TipoGrandezza(Oscur.Perm))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph()
                objPar.AddFormattedText("D", "sym")
                objPar.AddText("R [m²K/W]")
                .Cells(1).AddParagraph(Oscur.DeltaR.ToString("0.00"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("U")
                objPar.AddFormattedText("shut", "ped")
                objPar.AddText(" [W/m²K]")
                .Cells(1).AddParagraph(Ushut.ToString("0.000"))
            End With
            With .AddRow()
                Dim objPar = .Cells(0).AddParagraph("U")
                objPar.AddFormattedText("corr", "ped")
                objPar.AddText(" [W/m²K]")
                .Cells(1).AddParagraph(Ucorr.ToString("0.000"))
            End With
        End With
    End Sub
    Private Sub ScriviScherm(ByRef sec As Section)
        sec.AddParagraph("Schermature mobili", "Heading4")
        ' TipoCalc 0 or less prints only a note, which matches CreaCopia copying Scherm only above
        ' 0.
        If Scherm.TipoCalc <= 0 Then
            sec.AddParagraph("Nessuna schermatura")
        Else
            Dim objTable As Table = sec.AddTable
            objTable.Borders.Width = 1
            objTable.Rows.VerticalAlignment = VerticalAlignment.Center
            objTable.AddColumn("7cm").Shading.Color = lightGray
            objTable.AddColumn("10cm").Format.Alignment = ParagraphAlignment.Center
            With objTable
                Dim objRow As Row = .AddRow()
                objRow(0).AddParagraph("Tipo di calcolo")
                ' TipoCalc 2 uses UNI EN 13363-1 and adds a colour row. Any other positive value
                ' uses UNI TS 11300-1.
                If Scherm.TipoCalc = 2 Then
                    objRow(1).AddParagraph("Secondo UNI EN 13363-1")
                    objRow = .AddRow()
                    objRow(0).AddParagraph("Posizione")
                    objRow(1).AddParagraph(modApollo.SchermBesternaDescr(Scherm.Besterna))
                    objRow = .AddRow()
                    objRow(0).AddParagraph("Trasmissione")
                    ' The transmission index is reversed, so Btrasm 1 looks up 4 - 1 = 3. Under
                    ' 13363-1, "Bassa" is shown as "Opaca".
                    objRow(1).AddParagraph(modApollo.TipoGrandezza(4 - Scherm.Btrasm).Replace("Bassa", "Opaca"))
                    objRow = .AddRow()
                    objRow(0).AddParagraph("Colore")
                    objRow(1).AddParagraph(modApollo.SchermColoreDescr(Scherm.Btrasm))
                Else
                    objRow(1).AddParagraph("Secondo UNI TS 11300-1")
                    objRow = .AddRow()
                    objRow(0).AddParagraph("Tipo di schermatura")
                    objRow(1).AddParagraph(modApollo.TipoSchermDescr(Scherm.Tipo))
                    objRow = .AddRow()
                    objRow(0).AddParagraph("Posizione")
                    objRow(1).AddParagraph(modApollo.SchermBesternaDescr(Scherm.Besterna))
                    objRow = .AddRow()
                    objRow(0).AddParagraph("Trasmissione")
                    objRow(1).AddParagraph(modApollo.TipoGrandezza(4 - Scherm.Btrasm))
                End If

                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph("g")
                    objPar.AddFormattedText("gl,n", "ped")
                    objPar.AddText(" [-]")
                    .Cells(1).AddParagraph(Trasp.Ggln.ToString("0.000"))
                End With
                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph("g")
                    objPar.AddFormattedText("gl", "ped")
                    objPar.AddText(" [-]")
                    .Cells(1).AddParagraph(Trasp.Ggl.ToString("0.000"))
                End With
                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph("g")
                    objPar.AddFormattedText("tot", "ped")
                    objPar.AddText(" [-]")
                    .Cells(1).AddParagraph(GglSh.ToString("0.000"))
                End With
                With .AddRow()
                    Dim objPar = .Cells(0).AddParagraph("F")
                    objPar.AddFormattedText("shut", "ped")
                    objPar.AddText(" [-]")
                    ' This is Double division, so a zero Trasp.Ggl prints infinity or NaN instead
                    ' of throwing. Example: GglSh 0.200 over Ggl 0.500 gives 0.400.
                    .Cells(1).AddParagraph((GglSh / Trasp.Ggl).ToString("0.000"))
                End With
            End With
        End If
    End Sub
    Private Sub ScriviRis(ByRef sec As Section)
        ' Row 2 holds g tot unless the bonus U row is inserted at row 2, which pushes g tot down
        ' to row 3. riga must be settled before any Cell(riga, ...) call below.
        Dim riga As Integer = 2

        sec.AddParagraph("Risultati", "Heading4")
        Dim objTable As Table = sec.AddTable
        objTable.Borders.Width = 1
        objTable.Rows.VerticalAlignment = VerticalAlignment.Center
        objTable.AddColumn("7cm").Shading.Color = lightGray
        objTable.AddColumn("3.5cm").Format.Alignment = ParagraphAlignment.Center
        objTable.AddColumn("3.5cm").Format.Alignment = ParagraphAlignment.Center
        objTable.AddColumn("3cm").Format.Alignment = ParagraphAlignment.Center
        objTable.AddRow()
        objTable.AddRow()
        objTable.AddRow()

        With objTable
            .Rows(0).Shading.Color = lightGray
            .Cell(0, 1).AddParagraph("Progetto")
            .Cell(0, 2).AddParagraph("Limite")
            .Cell(0, 3).AddParagraph("Verifica")
            Dim verificaU As Tuple(Of Char, System.Drawing.Color, System.Drawing.Font)
            Dim verificaGgl As Tuple(Of Char, System.Drawing.Color, System.Drawing.Font)
            ' Limits are checked only for TipoInterv 0 to 4. Otherwise the limit cells show "-"
            ' and both results get code 2.
            If Prog.TipoInterv >= 0 AndAlso Prog.TipoInterv < 5 Then
                If Prog.Bdetr Then
                    riga = 3
                    .AddRow()
                    With .Cell(2, 0).AddParagraph("U")
                        .AddFormattedText("w,bonus", "ped")
                        .AddText(" [W/m²K]")
                    End With
                    .Cell(2, 1).AddParagraph(U.ToString("0.000")).Format.Font.Bold = True
                    .Cell(2, 2).AddParagraph(Prog.Udetr(3).ToString("0.00"))
                    ' Convert.ToByte turns True into 1 and False into 0, where CByte would give
                    ' 255 for True. Code 2 is passed wherever no check applies.
                    verificaU = SetComparisonResult(Convert.ToByte(U <= Prog.Udetr(3)))
                    ' The colour is rebuilt from RGB only, so alpha is dropped. The font comes
                    ' from the result's original font name.
                    .Cell(2, 3).AddParagraph().AddFormattedText(verificaU.Item1.ToString,
                                                                New Font(verificaU.Item3.OriginalFontName) With
                                                                        {.Color = Color.FromRgb(
                                                                            verificaU.Item2.R,
                                                                            verificaU.Item2.G,
                                                                            verificaU.Item2.B)})
                End If
                ' With Brif the reference U is shown as the limit, but both results get code 2
                ' instead of a check.
                If Prog.Brif Then
                    verificaGgl = SetComparisonResult(2)
                    verificaU = SetComparisonResult(2)
                    .Cell(1, 2).AddParagraph(Prog.Urif(3).ToString("0.00"))
                Else
                    verificaGgl = SetComparisonResult(Convert.ToByte(GglSh <= GglShRif))
                    verificaU = SetComparisonResult(Convert.ToByte(U <= Prog.Ulim(3)))
                    .Cell(1, 2).AddParagraph(Prog.Ulim(3).ToString("0.00"))
                End If
                .Cell(riga, 2).AddParagraph(GglShRif.ToString("0.000"))
            Else
                .Cell(1, 2).AddParagraph("-")
                .Cell(riga, 2).AddParagraph("-")
                verificaGgl = SetComparisonResult(2)
                verificaU = SetComparisonResult(2)
            End If
            With .Cell(1, 0).AddParagraph("U")
                .AddFormattedText("w", "ped")
                .AddText(" [W/m²K]")
            End With
            .Cell(1, 1).AddParagraph(U.ToString("0.000")).Format.Font.Bold = True
            .Cell(1, 3).AddParagraph().AddFormattedText(verificaU.Item1.ToString,
                                                        New Font(verificaU.Item3.OriginalFontName) With
                                                                {.Color = Color.FromRgb(
                                                                    verificaU.Item2.R,
                                                                    verificaU.Item2.G,
                                                                    verificaU.Item2.B)})

            With .Cell(riga, 0).AddParagraph("g")
                .AddFormattedText("tot", "ped")
                .AddText(" [-]")
            End With
            .Cell(riga, 1).AddParagraph(GglSh.ToString("0.000")).Format.Font.Bold = True
            .Cell(riga, 3).AddParagraph().AddFormattedText(verificaGgl.Item1.ToString,
                                                           New Font(verificaGgl.Item3.OriginalFontName) With
                                                                   {.Color = Color.FromRgb(
                                                                       verificaGgl.Item2.R,
                                                                       verificaGgl.Item2.G,
                                                                       verificaGgl.Item2.B)})
        End With
        sec.AddParagraph()
        ' Each window report ends with a page break so the next one starts on a new page.
        sec.AddPageBreak()
    End Sub
#End Region

    Public Overrides Sub Apri(ByVal DR As IDataReader)
        Descr = DR("descr").ToString()
        ' Any failure reading these fields, such as a missing column, is swallowed. Fields read
        ' before the failure take the new values and the rest keep their previous ones.
        Try
            Tipo = CByte(DR("tipo"))
            Lw = CDbl(DR("Lw"))
            Hw = CDbl(DR("Hw"))
            Lg = CDbl(DR("Lg"))
            Hg = CDbl(DR("Hg"))
            Hg2 = CDbl(DR("Hg2"))
            BOpa = CByte(DR("opa"))
        Catch
        End Try
        ' These reads sit outside the Try, so a missing column or a DBNull in area or U throws to
        ' the caller. Area comes from the record, not from the dimensions.
        Area = CDbl(DR("area"))
        U = CDbl(DR("U"))
    End Sub

#End Region

End Class
