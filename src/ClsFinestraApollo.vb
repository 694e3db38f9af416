' Models one window, French window or opaque closure: it derives the areas of glazing, opaque
' panel and frame and the glass-joint length from the leaf dimensions, fills a grid row, builds a
' MigraDoc report and saves or loads itself through OleDb. BOpa decides which parts exist: glazing
' and its joint only when BOpa < 2, panel and its joint only when BOpa > 0, and area, report and
' save code all apply this same test. TraspArea and PannArea must run before TelaioArea, because
' the frame area is whatever remains of the total. Setting Pann subscribes the new panel's GetArea
' event to PannArea, and CreaDoc writes its sections through ScriviDettaglioFin in a fixed order.
Imports it.anit.base

Partial Public Class ClsFinestraApollo
    Inherits ClsFinestra

    Public bRel As Boolean

#Region "Muri"
    ' Proprietà della classe base (così l'ereditarietà non va casino)
    ' Pann indica CON la lettereaa maiuscola proprio la proprietà, non il membro privato
    Public Overloads Property Pann As ClsPareteApollo
        Get
            ' CType throws InvalidCastException if the base class holds a panel that is not a
            ' ClsPareteApollo.
            Return CType(MyBase.Pann, ClsPareteApollo)
        End Get
        Set(ByVal value As ClsPareteApollo)
            ' Detaching from the previous panel first means a replaced panel no longer triggers
            ' PannArea on this window, and reassigning the same panel never leaves two handlers
            ' attached.
            If mPann IsNot Nothing Then
                RemoveHandler mPann.GetArea, AddressOf PannArea

            End If
            mPann = value
            ' The handler is attached without a check, so value must not be Nothing. From then on,
            ' each GetArea raised by the panel recomputes its area here.
            AddHandler mPann.GetArea, AddressOf PannArea
        End Set
    End Property

#End Region

#Region "Copia"
    Public Shadows Function Clone() As ClsFinestraApollo
        ' CreaCopia produces the copy. Shadows hides the base Clone, so callers holding this type
        ' get a typed copy without casting.
        Return CType(CreaCopia(), ClsFinestraApollo)
    End Function

#End Region

#Region "Geometria"
    Public ReadOnly Property TipoDescr As String
        Get
            ' BOpa = 2 takes priority, so a fully opaque element is described as an opaque closure
            ' whatever its Tipo.
            If BOpa = 2 Then
                Return "Chiusura opaca"
            Else
                ' Tipo 6 gives "Porta-finestra". Tipo 0 or 9 falls through to "Serramento".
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
        ' The frame gets the remainder. With Area 2.0, glazing 1.2, panel 0.3 and BOpa 1 it is 2.0
        ' - 1.2 - 0.3 = 0.5. With BOpa 0 the panel is ignored, and with BOpa 2 the glazing is
        ' ignored.
        Telaio.Area = Area - If(BOpa < 2, Trasp.Area, 0) - If(BOpa > 0, Pann.Area, 0)
    End Sub

    Public Overrides Sub TraspArea()
        ' For Tipo 9 and above the glazing area is left as set elsewhere. Hg2 is added only for a
        ' fully glazed French window. With Lg 0.6, Hg 1.2, Hg2 0.8, NrAnte 2, BOpa 0 and Tipo 6
        ' this gives 0.6 * 2.0 * 2 = 2.4.
        If Tipo < 9 Then Trasp.Area = Lg * (Hg + If(BOpa = 0 AndAlso Tipo > 4, Hg2, 0)) * NrAnte
    End Sub
    Public Overrides Sub PannArea()
        ' The panel height is Hg2 only for a mixed French window (BOpa 1, Tipo > 4), otherwise Hg.
        ' With Lg 0.6, Hg2 0.8, NrAnte 2 and Tipo 6 that is 0.6 * 0.8 * 2 = 0.96.
        If Tipo < 9 Then Pann.Area = Lg * If(BOpa = 1 AndAlso Tipo > 4, Hg2, Hg) * NrAnte
    End Sub

    ' Giunti
    ' Calcolo delle lunghezze dei giunti 
    ' + N.B. Per lunghezza del giunto si intende quella della parte di serramento *senza* il giunto
    Public Overrides Sub GiuntoTraspLunghTot()
        ' If Tipo is 9 or more, or if a panel is present with Tipo ≤ 4, no branch assigns, and
        ' LunghTot keeps its previous value.
        If Tipo < 9 Then
            ' Giunto vetro - telaio
            ' Se trasparente, serramento intero
            If BOpa = 0 AndAlso Tipo <= 4 Then
                ' This is the leaf perimeter times the number of leaves: Lg 0.6, Hg 1.2 and NrAnte
                ' 2 give 2 * 1.8 * 2 = 7.2.
                GiuntoTrasp.LunghTot = 2 * (Lg + Hg) * NrAnte
                ' Se filaciata, controlla se il pannello è sopra o sotto la finestra: se sopra, la parte apribile (sopra) non è completa e la parentesi quadra vale Lg + Hg + Hg2, idem se il serramento NON ha cassonetto. Negli altri casi (finestra relativa a cassonetto e pannello sotto) è Lg + Hg2 + Hg
            ElseIf Tipo > 4 Then
                ' N.B. in questo caso, il pannello è senza cassonetto e la parte opaca del serramento non 
                ' prevede il giunto inferiore nel calcolo del telaio. Di conseguenza, la lunghezza del giunto 
                ' vetro-telaio può risultare uguale a zero
                GiuntoTrasp.LunghTot = If(BOpa = 0, 2 * (2 * Lg + Hg + Hg2) * NrAnte, 2 * (Lg + Hg) * NrAnte)
            End If
        End If
    End Sub

#End Region
#Region "Scrittura grid"
    ''' <summary>
    ''' The row at index must already exist with at least six cells. The header shows a 1-based
    ''' position.
    ''' </summary>
    Public Overrides Sub ScriviRiga(grd As DataGridView, index As Integer)
        With grd.Rows(index)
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
#End Region
#Region "Report"
    Public Overrides Function CreaDoc() As MigraDocCore.DocumentObjectModel.Document
        ' Each call builds a new, independent document.
        Dim doc As New MigraDocCore.DocumentObjectModel.Document
        doc.UseCmykColor = True
        ' The styles must be defined on the section before any paragraph uses "Heading1",
        ' "Heading3" or "Heading4".
        Dim sec As MigraDocCore.DocumentObjectModel.Section = doc.AddSection
        ' Definisce gli stili
        Prog.DefinisciStili(sec)

        Dim tab = sec.AddTable
        ' One 17 cm column matches the total width of the later tables (5+2+10 and 7+10).
        tab.AddColumn("17cm").Shading.Color = AnitRtfRep.lightGray
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddRow.Cells(0).AddParagraph("RELAZIONE - ANALISI SINGOLO SERRAMENTO").Style = "Heading1"

        sec.AddParagraph()

        sec.AddParagraph(String.Format("Serramento: {0}", Descr), "Heading3")
        ' The footer is added only after all detail sections, so ScriviRis's closing page break
        ' lands inside the section.
        ScriviDettaglioFin(sec)
        Prog.DefinisciFooter(sec)
        Return doc
    End Function

    ''' <summary>
    ''' This appends the window's sections to a section supplied by the caller, and it does not
    ''' define styles or a footer. Glazing, shutter and screening appear only when BOpa &lt; 2, and
    ''' the panel only when BOpa &gt; 0.
    ''' </summary>
    Public Sub ScriviDettaglioFin(sec As MigraDocCore.DocumentObjectModel.Section)

        ScriviGeom(sec)
        ScriviTelaio(sec)

        If BOpa < 2 Then ScriviVetri(sec)
        ScriviGiunti(sec)
        If BOpa > 0 Then ScriviPann(sec)
        If BOpa < 2 Then
            ' Schermatura mobile
            If Oscur.DeltaR > 0 Then ScriviOscur(sec)
            ScriviScherm(sec)
        End If
        ScriviRis(sec)

    End Sub

    ''' <summary>
    ''' This writes a three-column table: an image merged down the first column, then label and
    ''' value columns.
    ''' </summary>
    Private Sub ScriviGeom(sec As MigraDocCore.DocumentObjectModel.Section)
        ' Dati geometrici
        sec.AddParagraph("Dati geometrici", "Heading4")
        Dim tab = sec.AddTable
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center
        tab.AddColumn("5cm")
        tab.AddColumn("2cm")
        tab.AddColumn("10cm")
        Dim img As Image
        ' All eight rows are created up front so cells can be addressed by index. Rows that
        ' receive no label stay empty and unbordered.
        For i = 0 To 7
            tab.AddRow()
        Next
        If Tipo = 9 Then
            ' Choose is 1-based, hence BOpa + 1. Choose evaluates all three image lookups before
            ' picking one, so each index must be valid for its list.
            img = Choose(BOpa + 1, FrmGeom.imlFin0.Images(8), FrmGeom.imlFin1.Images(4), FrmGeom.imlFin2.Images(2))
            ' Tipo 9 reports only areas and joint length, because no leaf dimensions apply to it.
            AnitRtfRep.T(AnitRtfRep.FT(tab(1, 1).AddParagraph("A"), "w", "ped"), " [m²]")
            tab(1, 2).AddParagraph(Area.ToString("0.00"))
            If BOpa = 2 Then
                AnitRtfRep.T(AnitRtfRep.FT(tab(2, 1).AddParagraph("A"), "p", "ped"), " [m²]")
                tab(2, 2).AddParagraph(Pann.Area.ToString("0.00"))
                AnitRtfRep.T(AnitRtfRep.FT(tab(3, 1).AddParagraph("l"), "p", "ped"), " [m]")
                tab(3, 2).AddParagraph(GiuntoPann.LunghTot.ToString("0.00"))
            Else
                AnitRtfRep.T(AnitRtfRep.FT(tab(2, 1).AddParagraph("A"), "g", "ped"), " [m²]")
                tab(2, 2).AddParagraph(Trasp.Area.ToString("0.00"))
                AnitRtfRep.T(AnitRtfRep.FT(tab(3, 1).AddParagraph("l"), "g", "ped"), " [m]")
                tab(3, 2).AddParagraph(GiuntoTrasp.LunghTot.ToString("0.00"))
            End If
        Else
            ' Every index is clamped into its list's range because Choose evaluates all three
            ' lookups. For example, Tipo 3 gives index 2, index 0 and index 2 in the three lists,
            ' and Tipo 6 with BOpa 1 picks image 1 of the second list.
            img = Choose(BOpa + 1, FrmGeom.imlFin0.Images(Math.Max(0, Math.Min(Tipo - 1, 8))), FrmGeom.imlFin1.Images(Math.Max(0, Math.Min(Tipo - 5, 4))), FrmGeom.imlFin2.Images(Math.Max(0, Math.Min(Tipo - 1, 2))))
            AnitRtfRep.T(AnitRtfRep.FT(tab(1, 1).AddParagraph("L"), "w", "ped"), " [m]")
            tab(1, 2).AddParagraph(Lw.ToString("0.00"))
            AnitRtfRep.T(AnitRtfRep.FT(tab(2, 1).AddParagraph("H"), "w", "ped"), " [m]")
            tab(2, 2).AddParagraph(Hw.ToString("0.00"))
            ' The label uses "p" when the element is fully opaque and "g" when it is glazed.
            AnitRtfRep.T(AnitRtfRep.FT(tab(3, 1).AddParagraph("L"), If(BOpa = 2, "p", "g"), "ped"), " [m]")
            tab(3, 2).AddParagraph(Lg.ToString("0.00"))
            ' A fully glazed French window uses "g1", because Hg is then only the first of two
            ' glazed heights.
            AnitRtfRep.T(AnitRtfRep.FT(tab(4, 1).AddParagraph("H"), If(BOpa = 2, "p", If(BOpa = 0 And Tipo > 4, "g1", "g")), "ped"), " [m]")
            tab(4, 2).AddParagraph(Hg.ToString("0.00"))
            ' The second height row appears only when Hg2 is positive. It is labelled as glazing
            ' when BOpa is 0 and as panel height otherwise.
            If Hg2 > 0 Then
                AnitRtfRep.T(AnitRtfRep.FT(tab(5, 1).AddParagraph("H"), If(BOpa = 0, "g2", "p"), "ped"), " [m]")
                tab(5, 2).AddParagraph(Hg2.ToString("0.00"))
            End If
            AnitRtfRep.T(AnitRtfRep.FT(tab(6, 1).AddParagraph("A"), "w", "ped"), " [m²]")
            tab(6, 2).AddParagraph(Area.ToString("0.00"))
        End If
        ' MergeDown = 7 joins row 0's first cell with the following seven, so the image spans all
        ' eight rows.
        tab(0, 0).MergeDown = 7
        AnitRtfRep.P(tab(0, 0).AddParagraph(), img, 3.5)
        ' Shading and borders go only on rows that received a label, so unused rows stay blank.
        For i = 0 To 7
            If tab(i, 1).Elements.OfType(Of MigraDocCore.DocumentObjectModel.Paragraph).Any Then
                tab(i, 1).Shading.Color = AnitRtfRep.lightGray
                tab(i, 1).Borders.Width = 1
                tab(i, 2).Borders.Width = 1
            End If
        Next

    End Sub

    ' Telaio
    Private Sub ScriviTelaio(sec As MigraDocCore.DocumentObjectModel.Section)
        sec.AddParagraph("Telaio", "Heading4")
        Dim tab = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddColumn("7cm").Shading.Color = AnitRtfRep.lightGray
        tab.AddColumn("10cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center

        ' The "Nome" row is added only when a description exists, and the same rule holds for
        ' glazing and panel.
        If Not String.IsNullOrEmpty(Telaio.Descr) Then
            With tab.AddRow
                .Cells(0).AddParagraph("Nome")
                .Cells(1).AddParagraph(Telaio.Descr)
            End With
        End If

        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("A"), "f", "ped"), " [m²]")
            .Cells(1).AddParagraph(Telaio.Area.ToString("0.00"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("U"), "f", "ped"), " [W/m²K]")
            ' U values are printed with three decimals and areas with two, and the other tables do
            ' the same.
            .Cells(1).AddParagraph(Telaio.U.ToString("0.000"))
        End With

    End Sub

    ' Superficie vetrata
    Private Sub ScriviVetri(sec As MigraDocCore.DocumentObjectModel.Section)

        ' Vetri
        sec.AddParagraph("Superficie vetrata", "Heading4")
        Dim tab = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddColumn("7cm").Shading.Color = AnitRtfRep.lightGray
        tab.AddColumn("10cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center
        If Not String.IsNullOrEmpty(Trasp.Descr) Then
            With tab.AddRow
                .Cells(0).AddParagraph("Nome")
                .Cells(1).AddParagraph(Trasp.Descr)
            End With
        End If
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("A"), "g", "ped"), " [m²]")
            .Cells(1).AddParagraph(Trasp.Area.ToString("0.00"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("U"), "g", "ped"), " [W/m²K]")
            .Cells(1).AddParagraph(Trasp.U.ToString("0.000"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("g"), "gl,n", "ped"), " [-]")
            .Cells(1).AddParagraph(Trasp.Ggln.ToString("0.000"))
        End With
        With tab.AddRow
            .Cells(0).AddParagraph("Numero vetri [-]")
            ' The pane count is written as a plain integer, with no number format.
            .Cells(1).AddParagraph(Trasp.NrVetri.ToString)
        End With
    End Sub

    Private Sub ScriviPann(sec As MigraDocCore.DocumentObjectModel.Section)
        ' Pannello opaco
        sec.AddParagraph("Pannello opaco", "Heading4")
        ' The table holds identification, area, thickness, surface mass, resistance and U of the
        ' opaque panel.
        Dim tab = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddColumn("7cm").Shading.Color = AnitRtfRep.lightGray
        tab.AddColumn("10cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center

        If Not String.IsNullOrEmpty(Pann.Descr) Then
            With tab.AddRow
                .Cells(0).AddParagraph("Nome")
                .Cells(1).AddParagraph(Pann.Descr)
            End With
        End If

        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("A"), "p", "ped"), " [m²]")
            .Cells(1).AddParagraph(Pann.Area.ToString("0.00"))
        End With
        With tab.AddRow
            .Cells(0).AddParagraph("s [m]")
            .Cells(1).AddParagraph(Pann.Spess.ToString("0.00"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("m"), "s", "ped"), " [kg/m²]")
            .Cells(1).AddParagraph(Pann.MassaSup.ToString("0.00"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("A"), "p", "ped"), " [m²]")
            .Cells(1).AddParagraph(Pann.Area.ToString("0.00"))
        End With
        With tab.AddRow
            .Cells(0).AddParagraph("R [m²K/W]")
            .Cells(1).AddParagraph(Pann.Res.ToString("0.00"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("U"), "p", "ped"), " [W/m²K]")
            .Cells(1).AddParagraph(Pann.U.ToString("0.000"))
        End With

    End Sub

    Private Sub ScriviGiunti(sec As MigraDocCore.DocumentObjectModel.Section)
        ' Giunto
        sec.AddParagraph("Giunzioni", "Heading4")
        Dim tab = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddColumn("7cm").Shading.Color = AnitRtfRep.lightGray
        tab.AddColumn("10cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center

        ' Both joint blocks follow the BOpa rule, so a mixed element (BOpa 1) lists the glass
        ' joint and the panel joint.
        If BOpa < 2 Then
            With tab.AddRow
                AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("l"), "g", "ped"), " [m]")
                .Cells(1).AddParagraph(GiuntoTrasp.LunghTot.ToString("0.00"))
            End With
            With tab.AddRow
                ' The Psi label is built from a symbol-font "Y" followed by the subscript, chained
                ' through two FT calls.
                AnitRtfRep.T(AnitRtfRep.FT(AnitRtfRep.FT(.Cells(0).AddParagraph(), "Y", "sym"), "g", "ped"), " [W/mK]")
                .Cells(1).AddParagraph(GiuntoTrasp.Psi.ToString("0.000"))
            End With

            With tab.AddRow
                .Cells(0).AddParagraph("Distanziatori termicamente migliorati")
                .Cells(1).AddParagraph(If(GiuntoTrasp.BMiglio, "Sì", "No"))
            End With
        End If
        If BOpa > 0 Then
            With tab.AddRow
                AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("l"), "p", "ped"), " [m]")
                .Cells(1).AddParagraph(GiuntoPann.LunghTot.ToString("0.00"))
            End With
            With tab.AddRow
                AnitRtfRep.T(AnitRtfRep.FT(AnitRtfRep.FT(.Cells(0).AddParagraph(), "Y", "sym"), "p", "ped"), " [W/mK]")
                .Cells(1).AddParagraph(GiuntoPann.Psi.ToString("0.000"))
            End With

        End If

    End Sub
    Private Sub ScriviOscur(sec As MigraDocCore.DocumentObjectModel.Section)
        ' Chiusura oscurante
        sec.AddParagraph("Chiusure oscuranti", "Heading4")
        Dim tab = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddColumn("7cm").Shading.Color = AnitRtfRep.lightGray
        tab.AddColumn("10cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center
        With tab.AddRow
            .Cells(0).AddParagraph("Tipo di chiusura oscurante")
            ' TipoOscurDescr and TipoGrandezza turn the stored shutter codes into text.
            .Cells(1).AddParagraph(TipoOscurDescr(Oscur.TipoTapp))
        End With
        With tab.AddRow
            .Cells(0).AddParagraph("Permeabilità all'aria")
            .Cells(1).AddParagraph(TipoGrandezza(Oscur.Perm))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph(), "D", "sym"), "R [m²K/W]")
            .Cells(1).AddParagraph(Oscur.DeltaR.ToString("0.00"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("U"), "shut", "ped"), " [W/m²K]")
            .Cells(1).AddParagraph(Ushut.ToString("0.000"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("U"), "corr", "ped"), " [W/m²K]")
            .Cells(1).AddParagraph(Ucorr.ToString("0.000"))
        End With
    End Sub

    Private Sub ScriviScherm(sec As MigraDocCore.DocumentObjectModel.Section)
        ' Schermature mobili
        sec.AddParagraph("Schermature mobili", "Heading4")

        ' When TipoCalc is zero or negative, only a line of text is written, with no table.
        If Scherm.TipoCalc <= 0 Then
            ' Nessuna schermatura
            sec.AddParagraph("Nessuna schermatura")
            Return
        End If
        Dim tab = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddColumn("7cm").Shading.Color = AnitRtfRep.lightGray
        tab.AddColumn("10cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center

        Dim riga As MigraDocCore.DocumentObjectModel.Tables.Row = tab.AddRow
        riga.Cells(0).AddParagraph("Tipo di calcolo")
        ' TipoCalc 2 uses the EN 13363-1 rows. Every other positive value uses the UNI TS 11300-1
        ' rows.
        If Scherm.TipoCalc = 2 Then
            ' EN 13363-1
            riga.Cells(1).AddParagraph("Secondo UNI EN 13363-1")
            riga = tab.AddRow
            riga.Cells(0).AddParagraph("Posizione")
            riga.Cells(1).AddParagraph(SchermBesternaDescr(Scherm.Besterna))
            riga = tab.AddRow
            riga.Cells(0).AddParagraph("Trasmissione")
            ' The transmission code is reversed as 4 - Btrasm before the lookup, and "Bassa" is
            ' shown as "Opaca" in this method only.
            riga.Cells(1).AddParagraph(TipoGrandezza(4 - Scherm.Btrasm).Replace("Bassa", "Opaca"))
            riga = tab.AddRow
            riga.Cells(0).AddParagraph("Colore")
            riga.Cells(1).AddParagraph(SchermColoreDescr(Scherm.Btrasm))
        Else
            ' 11300-1
            riga.Cells(1).AddParagraph("Secondo UNI TS 11300-1")
            riga = tab.AddRow
            riga.Cells(0).AddParagraph("Tipo di schermatura")
            riga.Cells(1).AddParagraph(TipoSchermDescr(Scherm.Tipo))
            riga = tab.AddRow
            riga.Cells(0).AddParagraph("Posizione")
            riga.Cells(1).AddParagraph(SchermBesternaDescr(Scherm.Besterna))
            riga = tab.AddRow
            riga.Cells(0).AddParagraph("Trasmissione")
            riga.Cells(1).AddParagraph(TipoGrandezza(4 - Scherm.Btrasm))
        End If
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("g"), "gl,n", "ped"), " [-]")
            .Cells(1).AddParagraph(Trasp.Ggln.ToString("0.000"))
        End With

        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("g"), "gl", "ped"), " [-]")
            .Cells(1).AddParagraph(Trasp.Ggl.ToString("0.000"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("g"), "tot", "ped"), " [-]")
            .Cells(1).AddParagraph(GglSh.ToString("0.000"))
        End With
        With tab.AddRow
            AnitRtfRep.T(AnitRtfRep.FT(.Cells(0).AddParagraph("F"), "shut", "ped"), " [-]")
            ' F_shut is the ratio of total g to glass g. Because this is Double division, a zero
            ' Trasp.Ggl yields Infinity or NaN instead of an exception.
            .Cells(1).AddParagraph((GglSh / Trasp.Ggl).ToString("0.000"))
        End With

    End Sub

    Private Sub ScriviRis(sec As MigraDocCore.DocumentObjectModel.Section)
        ' Risultati
        Dim R As Integer = 2
        sec.AddParagraph("Risultati", "Heading4")
        Dim tab = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = MigraDocCore.DocumentObjectModel.Tables.VerticalAlignment.Center
        tab.AddColumn("7cm").Shading.Color = AnitRtfRep.lightGray
        tab.AddColumn("3.5cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center
        tab.AddColumn("3.5cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center
        tab.AddColumn("3cm").Format.Alignment = MigraDocCore.DocumentObjectModel.ParagraphAlignment.Center
        tab.AddRow()
        tab.AddRow()
        tab.AddRow()
        tab.Rows(0).Shading.Color = AnitRtfRep.lightGray
        tab(0, 1).AddParagraph("Progetto")
        tab(0, 2).AddParagraph("Limite")
        tab(0, 3).AddParagraph("Verifica")
        ' Each check code is Convert.ToInt32 of a comparison (1 = met, 0 = not met) or 2 when no
        ' check applies, and it is passed to AnitRtfRep.V. Convert gives 1 for True, unlike CInt,
        ' which gives -1.
        Dim i1, i2 As Integer
        ' This compares enum values, so only intervention types ordered before Esistente get
        ' limits and checks. All others get dashes.
        If Prog.TipoInterv < ClsProg.TipoIntervento.Esistente Then
            If Prog.Bdetr Then
                ' The bonus row goes into row 2, so total g moves to row 3. This must happen
                ' before the rows below are filled.
                R = 3
                tab.AddRow()
                AnitRtfRep.T(AnitRtfRep.FT(tab(2, 0).AddParagraph("U"), "w,bonus", "ped"), " [W/m²K]")
                tab(2, 1).AddParagraph(U.ToString("0.000")).Format.Font.Bold = True
                tab(2, 2).AddParagraph(Prog.Udetr(3).ToString("0.00"))
                AnitRtfRep.V(tab(2, 3).AddParagraph(), Convert.ToInt32(U <= Prog.Udetr(3)))
            End If
            ' With BUrif, the reference value goes into the limit column and both checks are
            ' marked 2. The total-g limit is still printed.
            If Prog.BUrif Then
                i1 = 2
                i2 = 2
                tab(1, 2).AddParagraph(Prog.Urif(3).ToString("0.00"))
            Else
                ' For example, GglSh 0.30 against a reference of 0.35 gives i1 = 1.
                i1 = Convert.ToInt32(GglSh <= AnitRif.GglShRif)
                i2 = Convert.ToInt32(U <= Prog.Ulim(3))
                tab(1, 2).AddParagraph(Prog.Ulim(3).ToString("0.00"))
            End If
            tab(R, 2).AddParagraph(AnitRif.GglShRif.ToString("0.000"))
        Else
            tab(1, 2).AddParagraph("-")
            tab(R, 2).AddParagraph("-")
            i1 = 2
            i2 = 2
        End If

        AnitRtfRep.T(AnitRtfRep.FT(tab(1, 0).AddParagraph("U"), "w", "ped"), " [W/m²K]")
        tab(1, 1).AddParagraph(U.ToString("0.000")).Format.Font.Bold = True
        AnitRtfRep.V(tab(1, 3).AddParagraph(), i2)
        AnitRtfRep.T(AnitRtfRep.FT(tab(R, 0).AddParagraph("g"), "tot", "ped"), " [-]")
        tab(R, 1).AddParagraph(GglSh.ToString("0.000")).Format.Font.Bold = True

        AnitRtfRep.V(tab(R, 3).AddParagraph(), i1)

        sec.AddParagraph()

        ' The page break ends each window's report on its own page.
        sec.AddPageBreak()
    End Sub

#End Region

#Region "Database"
    Public Overrides Sub Salva(cnn As OleDb.OleDbConnection, ID As Integer)
        ' The transaction covers only the finestre insert. The component saves below run on the
        ' connection after the commit.
        Dim trans As OleDb.OleDbTransaction = cnn.BeginTransaction
        Dim cmd As New OleDb.OleDbCommand("", cnn, trans)
        ' OleDb binds parameters by position, not by name, so the AddWithValue calls must stay in
        ' the same order as the placeholders.
        cmd.CommandText = "INSERT INTO finestre (ID, Descr, Area, U, Tipo, opa, Lw, Hw, Lg, Hg, Hg2) VALUES (@ID, @descr, @area, @U, @tipo, @opa, @Lw, @Hw, @Lg, @Hg, @Hg2)"
        With cmd.Parameters
            .AddWithValue("@ID", ID)
            ' A Nothing description is stored as an empty string so the parameter always carries a
            ' value.
            .AddWithValue("@descr", If(Descr Is Nothing, "", Descr))
            .AddWithValue("@area", Area)
            .AddWithValue("@U", U)
            .AddWithValue("@tipo", Tipo)
            .AddWithValue("@opa", BOpa)
            .AddWithValue("@Lw", Lw)
            .AddWithValue("@Hw", Hw)
            .AddWithValue("@Lg", Lg)
            .AddWithValue("@Hg", Hg)
            .AddWithValue("@Hg2", Hg2)
        End With
        cmd.ExecuteNonQuery()
        ' The commit happens before the components are saved, so if a component save throws, the
        ' finestre row stays stored.
        trans.Commit()
        Telaio.Salva(cnn, ID)
        If BOpa < 2 Then
            Trasp.Salva(cnn, ID)
            ' The two joints go to the same finGiunti table and are told apart by the code
            ' argument: 1 here, 2 for the panel joint.
            GiuntoTrasp.Salva(cnn, ID, 1, "finGiunti", 0)
        End If
        If BOpa > 0 Then
            Pann.Salva(cnn, "pannelli", "pannelliMat", ID, 0)
            GiuntoPann.Salva(cnn, ID, 2, "finGiunti", 0)
        End If
        Oscur.Salva(cnn, ID)
        ' Screening is saved only when a calculation type is set, matching the report's "Nessuna
        ' schermatura" case.
        If Scherm.TipoCalc > 0 Then
            Scherm.Salva(cnn, ID)
        End If
    End Sub
    ''' <summary>
    ''' This reads only the window's own columns. It does not load frame, glazing, panel, joints,
    ''' shutter or screening.
    ''' </summary>
    Public Overrides Sub Apri(DR As System.Data.IDataReader)
        Descr = DR.Item("descr").ToString
        ' If a read or conversion fails, the rest of the block is skipped silently. For example, a
        ' missing or null "Hg" leaves Hg, Hg2 and BOpa at their previous values.
        Try
            Tipo = CByte(DR.Item("tipo"))
            Lw = CDbl(DR.Item("Lw"))
            Hw = CDbl(DR.Item("Hw"))
            Lg = CDbl(DR.Item("Lg"))
            Hg = CDbl(DR.Item("Hg"))
            Hg2 = CDbl(DR.Item("Hg2"))
            BOpa = CByte(DR.Item("opa"))
        Catch
        End Try

        ' Area and U are read outside the Try, so a missing or null value in either one propagates
        ' to the caller.
        Area = CDbl(DR.Item("area"))
        U = CDbl(DR.Item("U"))
    End Sub
#End Region

End Class
