' Stand-in for the maker's shared library it.anit.base (not available here): the report parts of the project (styles,
' footer, project, building and climate chapters, legend) and the legend data dsAnit.Tables("legenda").
Imports MigraDocCore.DocumentObjectModel
Imports MigraDocCore.DocumentObjectModel.Tables

Namespace Global.it.anit.base

    Partial Public Class ClsProg
        ' Rows of dsAnit.Tables("legenda"): Grandezza|Simbolo|Pedice|Unità di misura[|Colore]. Rows 0-2 the monthly
        ' climate columns, 3-12 and 25-27 the climate of the location, 13-21 (added from Sorient) the monthly
        ' irradiation, 22-24 the verdicts of AnitRtfRep.V (codes 0, 1, 2), 28-59 the legend of the window report
        ' (41 and 46 blank separators; 45 is ΔR, its "R" is added by the report).
        Private Shared ReadOnly RigheLeg As String() = {
            "Temperatura media mensile dell'aria esterna|θ|e|°C", "Pressione parziale del vapore esterna|p|v,e|Pa",
            "Umidità relativa media mensile esterna|UR||-", "Altitudine s.l.m.|z||m", "Latitudine|φ||°", "Longitudine|λ||°",
            "Zona climatica|||", "Gradi giorno|GG||K·giorni", "Durata della stagione di riscaldamento|n|risc|giorni",
            "Temperatura esterna di progetto|θ|e,prog|°C", "Temperatura media della stagione di riscaldamento|θ|e,risc|°C",
            "Temperatura media annuale|θ|e,m|°C", "Irradianza media del mese di massima insolazione|I|m,s|W/m²",
            "Verifica non soddisfatta|✘||-|Red", "Verifica soddisfatta|✔||-|Green", "Verifica non richiesta|–||-|Gray",
            "Velocità del vento media annuale|v|vento|m/s", "Densità dell'aria|ρ|a|kg/m³", "Fuso orario rispetto a UTC|||h",
            "Larghezza del serramento|L|w|m", "Altezza del serramento|H|w|m", "Larghezza della superficie vetrata o del pannello|L|g|m",
            "Altezza della superficie vetrata|H|g|m", "Altezza della seconda superficie vetrata o del pannello|H|g2|m",
            "Area del serramento|A|w|m²", "Area della superficie vetrata|A|g|m²", "Area del telaio|A|f|m²",
            "Area del pannello opaco|A|p|m²", "Perimetro della superficie vetrata|l|g|m", "Perimetro del pannello opaco|l|p|m",
            "Spessore del pannello opaco|s||m", "Massa superficiale del pannello opaco|m|s|kg/m²", "|||",
            "Fattore di riduzione della schermatura mobile|F|shut|-", "Trasmittanza del serramento con chiusura oscurante|U|shut|W/m²K",
            "Trasmittanza corretta del serramento|U|corr|W/m²K", "Resistenza termica addizionale della chiusura oscurante|Δ||m²K/W", "|||",
            "Trasmittanza termica del serramento|U|w|W/m²K", "Trasmittanza termica del telaio|U|f|W/m²K",
            "Trasmittanza termica della superficie vetrata|U|g|W/m²K", "Trasmittanza termica del pannello opaco|U|p|W/m²K",
            "Resistenza termica del pannello opaco|R||m²K/W", "Trasmittanza termica lineica del giunto vetro-telaio|Ψ|g|W/mK",
            "Trasmittanza termica lineica del giunto pannello-telaio|Ψ|p|W/mK", "Trasmittanza di energia solare totale del vetro per incidenza normale|g|gl,n|-",
            "Trasmittanza di energia solare totale del vetro|g|gl|-", "Trasmittanza di energia solare totale con schermatura mobile|g|tot|-",
            "Trasmittanza massima requisiti minimi|U|w,lim|W/m²K", "Trasmittanza dell'edificio di riferimento|U|w,rif|W/m²K",
            "Trasmittanza massima detrazioni fiscali|U|w,bonus|W/m²K"}
        Private Shared ReadOnly TipoIntervDescr As String() = {"Nuova costruzione, demolizione e ricostruzione, ampliamento con nuovo impianto",
            "Ampliamento con estensione di impianto", "Ristrutturazione importante di 1° livello", "Ristrutturazione importante di 2° livello",
            "Riqualificazione energetica", "Edificio esistente senza necessità di confronto con i limiti"}

        ''' <summary>dsAnit.Tables("legenda"), filled the first time.</summary>
        Friend Shared Function Legenda() As DataTable
            If dsAnit.Tables.Contains("legenda") Then Return dsAnit.Tables("legenda")
            Dim dt As New DataTable("legenda")
            For Each c In {"Grandezza", "Simbolo", "Pedice", "Font", "Unità di misura", "Colore"}
                dt.Columns.Add(c)
            Next
            Dim righe As New List(Of String)(RigheLeg)
            For i = 0 To 8
                righe.Insert(13 + i, "Irradiazione solare globale mensile su superficie " & If(i = 0, "orizzontale", "verticale esposta a " & Sorient(i, 0)) & "|H|" & Sorient(i, 1) & "|kWh/m²")
            Next
            For Each r In righe
                Dim v As String() = r.Split("|"c)
                dt.Rows.Add(v(0), v(1), v(2), AnitRtfRep.FontRel, v(3), If(v.Length > 4, v(4), "Black"))
            Next
            dsAnit.Tables.Add(dt)
            Return dt
        End Function

        ''' <summary>A4 page with 2 cm margins (17 cm of text); styles Heading1-4, "ped" (subscript) and "sym" (Greek letters).</summary>
        Public Sub DefinisciStili(sec As Section)
            Legenda()
            Dim doc As Document = sec.Document
            sec.PageSetup = doc.DefaultPageSetup.Clone
            sec.PageSetup.PageFormat = PageFormat.A4
            sec.PageSetup.LeftMargin = "2cm"
            sec.PageSetup.RightMargin = "2cm"
            sec.PageSetup.TopMargin = "2cm"
            sec.PageSetup.BottomMargin = "2.5cm"
            sec.PageSetup.FooterDistance = "1cm"
            doc.Styles(StyleNames.Normal).Font.Name = AnitRtfRep.FontRel
            doc.Styles(StyleNames.Normal).Font.Size = 9
            For i = 1 To 4
                With doc.Styles("Heading" & i)
                    .Font.Size = {13, 12, 11, 10}(i - 1)
                    .Font.Bold = True
                    .Font.Color = If(i = 3, New Color(150, 75, 0), Colors.Black)
                    .ParagraphFormat.SpaceBefore = {4, 12, 14, 8}(i - 1)
                    .ParagraphFormat.SpaceAfter = {4, 6, 6, 3}(i - 1)
                    .ParagraphFormat.KeepWithNext = True
                    .ParagraphFormat.Alignment = If(i = 1, ParagraphAlignment.Center, ParagraphAlignment.Left)
                End With
            Next
            doc.Styles.AddStyle("ped", StyleNames.DefaultParagraphFont).Font.Subscript = True
            doc.Styles.AddStyle("sym", StyleNames.DefaultParagraphFont).Font.Name = AnitRtfRep.FontRel
        End Sub

        ''' <summary>Footer of every page: project, date and "Pagina n di N".</summary>
        Public Sub DefinisciFooter(sec As Section)
            ' A page break closing the content would only add an empty page.
            If TypeOf sec.Elements.LastObject Is PageBreak Then sec.Elements.RemoveObjectAt(sec.Elements.Count - 1)
            Dim p As Paragraph = sec.Footers.Primary.AddParagraph
            p.Format.Font.Size = 7
            p.Format.Borders.Top.Width = 0.5
            p.Format.AddTabStop("17cm", TabAlignment.Right)
            p.AddText(If(String.IsNullOrEmpty(Descr), "", Descr & " - ") & Date.Today.ToString("dd/MM/yyyy"))
            p.AddTab()
            p.AddText("Pagina ")
            p.AddPageField()
            p.AddText(" di ")
            p.AddNumPagesField()
        End Sub

        Public Sub ScriviDatiProg(sec As Section)
            sec.AddParagraph()
            sec.AddParagraph("DATI DI PROGETTO", "Heading2")
            Dim tab As Table = TabDati(sec)
            RigaDati(tab, "Progetto", Descr)
            RigaDati(tab, "Comune", Luogo())
            RigaDati(tab, "Data della relazione", Date.Today.ToString("dd/MM/yyyy"))
        End Sub

        ''' <summary>Building data: the scope of the requirements, then (with limits) use, period, climatic zone, deductions.</summary>
        Public Overridable Sub ScriviDatiEdif(ByRef sec As Section)
            sec.AddParagraph()
            sec.AddParagraph("DATI DELL'EDIFICIO", "Heading2")
            Dim tab As Table = TabDati(sec)
            RigaDati(tab, "Ambito di applicazione secondo i Requisiti minimi", TipoIntervDescr.ElementAtOrDefault(TipoInterv))
            If TipoInterv >= TipoIntervento.Esistente Then Exit Sub
            RigaDati(tab, "Destinazione d'uso", If(DestUsoIsPriv = 0, "Pubblico", "Privato"))
            RigaDati(tab, "Data di richiesta titolo abilitativo", PeriodoLim().ElementAtOrDefault(AnnoLim))
            RigaDati(tab, "Zona climatica", Clima.ZC)
            RigaDati(tab, "Verifica per le detrazioni fiscali", If(Bdetr, "Sì", "No"))
        End Sub

        ''' <summary>Heading and the legend table (Grandezza, Simbolo, Unità di misura) with its header row only.</summary>
        Public Overridable Sub ScriviLegenda(ByRef sec As Section)
            Legenda()
            sec.AddParagraph("LEGENDA", "Heading2")
            Dim tab As Table = sec.AddTable
            tab.Borders.Width = 1
            tab.Rows.VerticalAlignment = VerticalAlignment.Center
            tab.AddColumn("9cm")
            tab.AddColumn("3cm").Format.Alignment = ParagraphAlignment.Center
            tab.AddColumn("5cm").Format.Alignment = ParagraphAlignment.Center
            Dim row As Row = tab.AddRow
            row.Shading.Color = AnitRtfRep.lightGray
            row.Format.Font.Bold = True
            row(0).AddParagraph("Grandezza")
            row(1).AddParagraph("Simbolo")
            row(2).AddParagraph("Unità di misura")
        End Sub

        ''' <summary>Location and seasonal climate data (labels from the legend rows 3-12 and 25-27).</summary>
        Public Overridable Sub ScriviClima(ByRef sec As Section)
            Dim dt As DataTable = Legenda()
            sec.AddParagraph("DATI CLIMATICI", "Heading2")
            Dim tab As Table = TabDati(sec, 11)
            RigaDati(tab, "Comune", Luogo())
            RigaDati(tab, "Fonte dei dati climatici", If(Clima.IndNorma < 0, "Località utente", If(Clima.IndNorma = 0, "UNI 10349:1994", "UNI 10349:2016")))
            If Clima.IndNorma >= 0 Then RigaDati(tab, "Provincia di riferimento per il calcolo dei dati climatici", Clima.SiglaRif)
            If Clima.IndNorma = 1 Then RigaDati(tab, "Fonte dei gradi giorno", If(Clima.IndGG = 0, "DPR 412/93", "UNI 10349:2016"))
            Dim righe As Integer() = {3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 25, 26, 27}
            Dim val As String() = {Clima.Alt.ToString("0"), Clima.Lat.ToString("0.0000"), Clima.Longitudine.ToString("0.0000"), Clima.ZC,
                Clima.GG.ToString("0"), Clima.Drisc.ToString, Clima.Tprog.ToString("0.0"), Clima.TmeRisc.ToString("0.0"), Clima.Tme.ToString("0.0"),
                Clima.Ims.ToString("0.0"), Clima.VventM.ToString("0.0"), Clima.RhoA.ToString("0.000"), Clima.FusoOrario.ToString("+0;-0;0")}
            For k = 0 To righe.Length - 1
                Dim dr As DataRow = dt.Rows(righe(k))
                Dim row As Row = tab.AddRow
                Dim p As Paragraph = row(0).AddParagraph(dr("Grandezza").ToString)
                If dr("Simbolo").ToString <> "" Then
                    p.AddText(" ")
                    p.AddFormattedText(dr("Simbolo").ToString, New Font(dr("Font").ToString))
                    p.AddFormattedText(dr("Pedice").ToString, "ped")
                End If
                If dr("Unità di misura").ToString <> "" Then p.AddText(" [" & dr("Unità di misura").ToString & "]")
                row(1).AddParagraph(val(k))
            Next
        End Sub

        Private Function Luogo() As String
            Return Clima.Comune & If(String.IsNullOrEmpty(Clima.Sigla), "", " (" & Clima.Sigla & ")")
        End Function

        ' Two-column table of the report chapters: label (grey, larghCm wide) and value (the rest of 17 cm).
        Private Shared Function TabDati(sec As Section, Optional larghCm As Double = 7) As Table
            Dim tab As Table = sec.AddTable
            tab.Borders.Width = 1
            tab.Rows.VerticalAlignment = VerticalAlignment.Center
            tab.AddColumn(Unit.FromCentimeter(larghCm)).Shading.Color = AnitRtfRep.lightGray
            tab.AddColumn(Unit.FromCentimeter(17 - larghCm)).Format.Alignment = ParagraphAlignment.Center
            Return tab
        End Function

        Private Shared Sub RigaDati(tab As Table, nome As String, valore As String)
            Dim row As Row = tab.AddRow
            row(0).AddParagraph(nome)
            row(1).AddParagraph(If(valore, ""))
        End Sub
    End Class

End Namespace
