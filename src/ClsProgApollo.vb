' Builds the window-analysis project: it prints the design report with MigraDoc and saves or loads
' the project through OLE DB or SQLite. CreaDoc calls the Scrivi* overrides in page order, and
' each extends or follows the base class section. The project shares one Clima object with every
' ClsFinestraApollo it creates. A negative Clima.IndNorma switches the report, save and load to
' the user climate and the user transmittance Uute. Save and load run their database work on a
' pool thread and report progress to FrmMainApollo through Invoke.
Imports System.Data.OleDb
Imports it.anit.base
Imports MigraDocCore.DocumentObjectModel
Imports MigraDocCore.DocumentObjectModel.Tables
Imports it.anit.base.AnitRtfRep

Public Class ClsProgApollo
    Inherits ClsProg

    ''' <summary>
    ''' Kept in load order. Every window is saved, but only those with bRel set appear in the
    ''' report's list and detail pages.
    ''' </summary>
    Public Finestre As New List(Of ClsFinestraApollo)
    ''' <summary>
    ''' The reference transmittance given by the user. It is stored in the optional uUte column and
    ''' shown in the report in place of Urif/Ulim when IndNorma is negative.
    ''' </summary>
    Public Uute As Double

    ''' <summary>
    ''' Colours controls with the application palette that the constructor puts in ApplCol.
    ''' </summary>
    Public Overrides Sub ColForm(ByRef frm As Form)
        frm.BackColor = System.Drawing.Color.White
        frm.Icon = My.Resources.apollo
        AnitForm.ColControlli(frm.Controls, ApplCol)
    End Sub

    ''' <summary>
    ''' Each project starts with its own empty Clima, which its windows later receive by reference.
    ''' </summary>
    Sub New()
        ApplCol = AnitGraf.colApollo
        Clima = New ClsClima()
    End Sub

    Public Overrides Function CreaDoc() As Document
        ''Inizializzazione del documento
        Dim Doc As New Document() With {
            .UseCmykColor = True
        }
        Dim sec As Section = Doc.AddSection
        ' Styles must exist before any paragraph refers to "Heading1", "Heading3" or the subscript
        ' style "ped".
        DefinisciStili(sec)
        Dim tab As Table = sec.AddTable
        ' The single 17cm column has the same total width as the 1+7+3+3+3 cm columns of the
        ' window list.
        tab.AddColumn("17cm").Shading.Color = lightGray
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = VerticalAlignment.Center
        Dim row As Row = tab.AddRow
        row(0).AddParagraph("RELAZIONE DI PROGETTO - ANALISI INVOLUCRO TRASPARENTE").Style = "Heading1"
        ScriviDatiProg(sec)
        ScriviDatiEdif(sec)
        ScriviLegenda(sec)
        ScriviClima(sec)
        ScriviElencoFin(sec)
        Dim i As Integer
        ' The counter and the bRel filter match ScriviElencoFin, so "Serramento 2" here is row 2
        ' of the list.
        For Each fin In Finestre.Where(Function(x) x.bRel)
            i += 1
            sec.AddParagraph(String.Format("Serramento {0}: {1}", i.ToString, fin.Descr)).Style = "Heading3"
            fin.ScriviDettaglioFin(sec)
        Next
        DefinisciFooter(sec)
        Return Doc
    End Function

    Public Overrides Sub ScriviDatiEdif(ByRef sec As Section)
        MyBase.ScriviDatiEdif(sec)
        ' An existing building under a norm gets no transmittance table and skips the trailing
        ' page break as well.
        If Clima.IndNorma >= 0 AndAlso TipoInterv = TipoIntervento.Esistente Then Exit Sub
        sec.AddParagraph()
        Dim tab As Table = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = VerticalAlignment.Center
        tab.AddColumn("10cm").Shading.Color = lightGray
        tab.AddColumn("7cm").Format.Alignment = ParagraphAlignment.Center
        Dim row As Row = tab.AddRow
        row.Shading.Color = lightGray
        row(1).AddParagraph("Serramenti")
        row = tab.AddRow()
        ' A negative IndNorma is the user-climate case, so only Uute is shown and the tax-relief
        ' row is never added.
        If Clima.IndNorma < 0 Then
            Dim p As Paragraph = row(0).AddParagraph
            p.AddText("Trasmittanza utente dell'edificio di riferimento U")
            p.AddFormattedText("w,ute", "ped")
            p.AddText(" [W/m²K]")
            row(1).AddParagraph(Uute.ToString("0.00"))
        Else
            ' TipoInterv 0 to 2 (Tag "Urif") shows the reference value, and any other value shows the
            ' minimum-requirement limit. Urif, Ulim and Udetr are all read at index 3.
            If TipoInterv < TipoIntervento.RistrutturazioneII Then
                Dim p As Paragraph = row(0).AddParagraph
                p.AddText("Trasmittanza dell'edificio di riferimento U")
                p.AddFormattedText("w,rif", "ped")
                p.AddText(" [W/m²K]")
                row(1).AddParagraph(Urif(3).ToString("0.00"))
            Else
                Dim p As Paragraph = row(0).AddParagraph
                p.AddText("Trasmittanza massima requisiti minimi U")
                p.AddFormattedText("w,lim", "ped")
                p.AddText(" [W/m²K]")
                row(1).AddParagraph(Ulim(3).ToString("0.00"))
            End If
            If Bdetr Then
                row = tab.AddRow()
                Dim p As Paragraph = row(0).AddParagraph
                p.AddText("Trasmittanza massima detrazioni fiscali U")
                p.AddFormattedText("w,bonus", "ped")
                p.AddText(" [W/m²K]")
                row(1).AddParagraph(Udetr(3).ToString("0.00"))
            End If
        End If
        sec.AddParagraph()
        sec.AddPageBreak()
    End Sub

    Public Overrides Sub ScriviLegenda(ByRef sec As Section)
        MyBase.ScriviLegenda(sec)
        ' This assumes the base legend ends with its table and that the table holds only a header
        ' row. Each AddRow below then becomes row i, which is the row addressed by tab(i, ...).
        Dim tab As Table = sec.LastTable
        Dim dt As DataTable = dsAnit.Tables("legenda")
        ' Legend rows 0 to 2 (i = 1..3) fill table rows 1 to 3.
        For i = 1 To 3
            tab.AddRow()
            tab(i, 0).AddParagraph(dt.Rows(i - 1)("Grandezza").ToString)
            Dim p As Paragraph = tab(i, 1).AddParagraph
            Dim fnt As New Font(dt.Rows(i - 1)("Font").ToString)
            p.AddFormattedText(dt.Rows(i - 1)("Simbolo").ToString, fnt)
            p.AddFormattedText(dt.Rows(i - 1)("Pedice").ToString, "ped")
            tab(i, 2).AddParagraph(dt.Rows(i - 1)("Unità di misura").ToString)
        Next
        tab.AddRow()
        ' Legend rows 28 to 59 go to table rows 5 to 36. For example, i = 29 reads dt row 28 and
        ' writes table row 5, and i = 60 writes row 36.
        For i = 29 To 60
            tab.AddRow()
            tab(i - 24, 0).AddParagraph(dt.Rows(i - 1)("Grandezza").ToString)
            Dim p As Paragraph = tab(i - 24, 1).AddParagraph
            Dim fnt As New Font(dt.Rows(i - 1)("Font").ToString)
            p.AddFormattedText(dt.Rows(i - 1)("Simbolo").ToString, fnt)
            p.AddFormattedText(dt.Rows(i - 1)("Pedice").ToString, "ped")
            tab(i - 24, 2).AddParagraph(dt.Rows(i - 1)("Unità di misura").ToString)
        Next
        ' Table row 22 comes from i = 46 (legend row 45). "R" is appended after its symbol and
        ' subscript.
        tab.Rows(22).Cells(1).Elements.OfType(Of Paragraph).First.AddText("R")
        ' Empty separator at table row 37.
        tab.AddRow()
        ' Legend rows 22 to 24 go to table rows 38 to 40, and the symbol is drawn in the colour
        ' parsed from the "Colore" column.
        For i = 23 To 25
            tab.AddRow()
            tab(i + 15, 0).AddParagraph(dt.Rows(i - 1)("Grandezza").ToString)
            Dim col As Color = Color.Parse(dt.Rows(i - 1)("Colore").ToString)
            Dim p As Paragraph = tab(i + 15, 1).AddParagraph
            Dim fnt As New Font(dt.Rows(i - 1)("Font").ToString)
            p.AddFormattedText(dt.Rows(i - 1)("Simbolo").ToString, fnt)
            p.AddFormattedText(dt.Rows(i - 1)("Pedice").ToString, "ped")
            p.Format.Font.Color = col
            tab(i + 15, 2).AddParagraph(dt.Rows(i - 1)("Unità di misura").ToString)
        Next
        ' Rows 4 and 37 are the empty separators. Rows 18 and 23 hold legend rows 41 and 46 (i =
        ' 42 and 47), and they are drawn the same way, without borders or shading.
        For Each x In {4, 18, 23, 37}
            tab.Rows(x).Borders.Width = 0
            tab.Rows(x).Shading.Color = Colors.Transparent
        Next
        sec.AddParagraph()
        sec.AddPageBreak()
    End Sub

    Public Overrides Sub ScriviClima(ByRef sec As Section)
        MyBase.ScriviClima(sec)
        Dim dt As DataTable = dsAnit.Tables("legenda")
        ''Dati del Mesi
        sec.AddParagraph()
        Dim tab As Table = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = VerticalAlignment.Center
        ' One 2cm label column plus twelve 1.25cm columns: three for Te, Press and Urel, and nine
        ' for the irradiation values.
        tab.AddColumn("2cm").Shading.Color = lightGray
        For i = 0 To 11
            tab.AddColumn("1.25cm").Format.Alignment = ParagraphAlignment.Right
        Next
        Dim row As Row = tab.AddRow
        row.Shading.Color = lightGray
        row.Format.Alignment = ParagraphAlignment.Center
        ' Merging the corner cell over both header rows and clearing its top and left borders
        ' leaves it as a blank corner above the month names.
        row(0).MergeDown = 1
        row(0).Shading.Color = Colors.Transparent
        row(0).Borders.Top.Width = 0
        row(0).Borders.Left.Width = 0

        ' The first three legend rows give the symbols of the Te, Press and Urel columns, in the
        ' same order as the month values below.
        For i = 1 To 3
            Dim p As Paragraph = row(i).AddParagraph
            Dim fnt As New Font(dt.Rows(i - 1)("Font").ToString)
            p.AddFormattedText(dt.Rows(i - 1)("Simbolo").ToString, fnt)
            p.AddFormattedText(dt.Rows(i - 1)("Pedice").ToString, "ped")
        Next
        ' Nine irradiation headers, "H" with Sorient(i, 1) as subscript, fill columns 4 to 12.
        ' Column 4+i matches Irr(i).
        For i = 0 To 8
            row(4 + i).AddParagraph("H").AddFormattedText(Sorient(i, 1), "ped")
        Next
        row = tab.AddRow
        row.Shading.Color = lightGray
        row.Format.Alignment = ParagraphAlignment.Center
        For i = 1 To 3
            row(i).AddParagraph("[" & dt.Rows(i - 1)("Unità di misura").ToString & "]")
        Next
        row(4).AddParagraph("[kWh/m²]")
        ' MergeRight = 8 spreads the unit over columns 4 to 12, the nine irradiation columns.
        row(4).MergeRight = 8
        ' Months run from 1 to 12 in both Mese and Clima.Mesi.
        For m = 1 To 12
            row = tab.AddRow
            row(0).AddParagraph(Mese(m))
            row(1).AddParagraph(Clima.Mesi(m).Te.ToString("0.0"))
            row(2).AddParagraph(Clima.Mesi(m).Press.ToString("0"))
            row(3).AddParagraph(Clima.Mesi(m).Urel.ToString("0.0"))
            For i = 0 To 8
                row(4 + i).AddParagraph(Clima.Mesi(m).Irr(i).ToString("0.0"))
            Next
        Next
        sec.AddParagraph()
        sec.AddPageBreak()
    End Sub

    Private Sub ScriviElencoFin(ByRef sec As Section)
        sec.AddParagraph()
        sec.AddParagraph("ELENCO SERRAMENTI", "Heading2")

        Dim tab As Table = sec.AddTable
        tab.Borders.Width = 1
        tab.Rows.VerticalAlignment = VerticalAlignment.Center
        ' The five widths add up to 17cm, the width of the title table.
        tab.AddColumn("1cm")
        tab.Columns(0).Shading.Color = lightGray
        tab.Columns(0).Format.Alignment = ParagraphAlignment.Center

        tab.AddColumn("7cm").Format.Alignment = ParagraphAlignment.Left
        tab.AddColumn("3cm").Format.Alignment = ParagraphAlignment.Left
        tab.AddColumn("3cm").Format.Alignment = ParagraphAlignment.Right
        tab.AddColumn("3cm").Format.Alignment = ParagraphAlignment.Right
        ' Create the header of the table
        Dim row As Row = tab.AddRow
        row.Shading.Color = lightGray
        row.Format.Alignment = ParagraphAlignment.Center
        row(1).AddParagraph("Descrizione")
        row(2).AddParagraph("Tipo")
        Dim p As Paragraph = row(3).AddParagraph("U")
        p.AddFormattedText("w", "ped")
        p.AddText($"{vbCrLf}[W/m²K]")
        p = row(4).AddParagraph("g")
        p.AddFormattedText("tot", "ped")
        p.AddText($"{vbCrLf}[-]")

        Dim i As Integer
        ' Numbering counts only the reported windows, so it can skip positions in Finestre.
        For Each fin In Finestre.Where(Function(x) x.bRel)
            i += 1
            row = tab.AddRow()
            row(0).AddParagraph(i.ToString)
            row(1).AddParagraph(fin.Descr)
            row(2).AddParagraph(fin.TipoDescr)
            row(3).AddParagraph(fin.U.ToString("0.000"))
            ' GglSh fills the column headed g with subscript tot.
            row(4).AddParagraph(fin.GglSh.ToString("0.000"))
        Next
        sec.AddParagraph()
        sec.AddPageBreak()
    End Sub
    Public Overrides Sub Apri(DR As IDataReader)
        MyBase.Apri(DR)
        ' Field names are checked first because a prog table without a uUte column would make
        ' DR.Item throw. In that case Uute keeps its current value.
        If Enumerable.Range(0, DR.FieldCount).Select(Function(i) DR.GetName(i)).ToHashSet.Contains("uUte") Then Uute = CDbl(DR.Item("uUte"))  'usata ad hoc
        ' The climate is read from the same prog row after the base fields.
        Clima.Apri(DR)
    End Sub


    Public Overrides Async Function Salva(cnn As OleDbConnection) As Task
        ' The connection is always closed in Finally. Errors are shown, then rethrown, so the
        ' caller does not go on as if the project were saved.
        cnn.Open()
        Dim frm As FrmMainApollo = My.Forms.FrmMainApollo  '<-- Accedi al form principale
        Try
            ' The bar's maximum is the window count, and each window reports its 1-based position.
            ' With 3 windows the bar shows 1, 2 and 3.
            frm.prbCalc.Value = 0
            frm.prbCalc.Maximum = Finestre.Count
            frm.prbCalc.Visible = True
            ' The save loop runs on a pool thread, so bar updates are marshalled to the form's
            ' thread.
            Dim reportProgress As Action(Of Integer) = Sub(progress As Integer) frm.Invoke(Sub() frm.prbCalc.Value = progress)
            Await Task.Run(Sub()
                               ' The transaction covers only the prog insert and is committed
                               ' before the climate, registry and windows are written.
                               Dim tran As OleDbTransaction = cnn.BeginTransaction
                               ' Salva dati generali
                               Dim cmd As OleDbCommand = New OleDbCommand("", cnn, tran)
                               cmd.CommandText = "INSERT INTO prog (descr, IDcom, alt, sigla, siglaRif, indNorma, indGG, tipoProg, bDetr, destUso, annoLim, uUte) VALUES(@descr, @IDcom, @alt, @sigla, @siglaRif, @indNorma, @indGG, @tipoProg, @bDetr, @destUso, @annoLim, @uUte)"
                               ' OLE DB binds these parameters by position, so the order of
                               ' AddWithValue calls must follow the column list of the INSERT.
                               With cmd.Parameters
                                   .AddWithValue("@descr", Descr)
                                   .AddWithValue("@IDcom", Clima.ID)
                                   .AddWithValue("@alt", Clima.Alt)
                                   .AddWithValue("@sigla", Clima.Sigla)
                                   .AddWithValue("@siglaRif", Clima.SiglaRif)
                                   .AddWithValue("@indNorma", Clima.IndNorma)
                                   .AddWithValue("@indGG", Clima.IndGG)
                                   .AddWithValue("@tipoProg", TipoInterv)
                                   .AddWithValue("@bDetr", Bdetr)
                                   .AddWithValue("@destUso", DestUsoIsPriv)
                                   .AddWithValue("@annoLim", AnnoLim)
                                   .AddWithValue("@uUte)", Uute)
                               End With
                               cmd.ExecuteNonQuery()
                               tran.Commit()
                               'Salva il Mesi personalizzato se presente
                               If Clima.IndNorma < 0 Then
                                   Clima.SalvaUte(cnn)
                               End If
                               'Salva gli anagrafici
                               Anagr.Salva(cnn)
                               'Salva gli infissi
                               For Each infi In Finestre
                                   ' The same 1-based index is shown on the bar and passed to the
                                   ' window's own Salva.
                                   Dim idx As Integer = Finestre.IndexOf(infi) + 1
                                   reportProgress(idx)
                                   infi.Salva(cnn, idx)
                               Next
                           End Sub).ConfigureAwait(False)
        Catch ex As Exception
            MessageBox.Show($"Errore durante il salvataggio: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        Finally
            cnn.Close()
            ' After ConfigureAwait(False) this code may not run on the UI thread, which is why
            ' hiding the bar also goes through Invoke.
            frm.Invoke(Sub() frm.prbCalc.Visible = False)
        End Try
    End Function

    Public Overrides Async Function Apri(cnn As SQLite.SQLiteConnection) As Task(Of ClsProg)
        Await cnn.OpenAsync()
        Dim frm As FrmMainApollo = My.Forms.FrmMainApollo  '<-- Accedi al form principale
        Try
            Await Task.Run(Sub()
                               Anagr.Apri(cnn)
                               ' Only the first prog row is read. Apri(dr) resolves to the
                               ' IDataReader overload, which fills the base fields, Uute and
                               ' Clima.
                               Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM prog", cnn)
                               Dim dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
                               dr.Read()
                               Apri(dr)
                               dr.Close()
                               ' The user climate saved with the project (as the OLE DB branch does).
                               If Clima.IndNorma < 0 Then Clima.ApriDb(cnn, Clima.ID)
                               'carica gli infissi
                               cmd.CommandText = "SELECT * FROM finestre ORDER BY ID"
                               Dim fin As ClsFinestraApollo
                               Try
                                   dr = cmd.ExecuteReader()
                                   Do While dr.Read
                                       ' Each window receives the project's Clima object, so it
                                       ' sees the climate loaded just above. That is why the
                                       ' climate is loaded before the windows.
                                       fin = New ClsFinestraApollo(Clima)
                                       ' The window loads its own data by ID over the same
                                       ' connection while this reader is still open.
                                       fin.Apri(cnn, CInt(dr("ID")))
                                       Finestre.Add(fin)
                                   Loop
                                   dr.Close()
                               Catch ex As Exception
                                   'vecchie versioni dei files l'identificativo si chiameva IDfin
                                   cmd.CommandText = "SELECT * FROM finestre ORDER BY IDfin"
                                   dr = cmd.ExecuteReader()
                                   Do While dr.Read
                                       fin = New ClsFinestraApollo(Clima)
                                       fin.Apri(cnn, CInt(dr("IDfin")))
                                       Finestre.Add(fin)
                                   Loop
                                   dr.Close()
                               End Try
                           End Sub).ConfigureAwait(False)
        Catch ex As Exception
            MessageBox.Show($"Errore durante l'apertura: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A project that failed to load is not returned: the caller gets an empty one.
            Return New ClsProgApollo
        Finally
            cnn.Close()
        End Try

        ' Finestre is not cleared first, so loading appends.
        Return Me
    End Function

    Public Overrides Async Function Apri(cnn As OleDbConnection) As Task(Of ClsProg)
        Await cnn.OpenAsync()
        Dim frm As FrmMainApollo = My.Forms.FrmMainApollo  '<-- Accedi al form principale
        Try
            Await Task.Run(Sub()
                               Anagr.Apri(cnn)
                               Dim cmd As New OleDbCommand("SELECT * FROM prog", cnn)
                               Dim dr As OleDbDataReader = cmd.ExecuteReader
                               dr.Read()
                               Apri(dr)
                               dr.Close()
                               ' With a user climate, the count of datiOrari rows for the location
                               ' decides whether ApriClima is told that hourly data exists. The
                               ' user climate is then read by ApriUte.
                               If Clima.IndNorma < 0 Then
                                   Dim idLoc As Integer = Clima.ID
                                   Dim bOre As Boolean
                                   Using cm As New OleDbCommand("SELECT COUNT(*) FROM datiOrari WHERE IDloc=?", cnn)
                                       cm.Parameters.AddWithValue("@IDloc", idLoc)
                                       bOre = Convert.ToInt32(cm.ExecuteScalar) > 0
                                   End Using
                                   ' ApriClima runs before ApriUte, both keyed on the location ID
                                   ' that was read from prog.
                                   ApriClima(bOre)
                                   Clima.ApriUte(cnn, idLoc)
                               End If
                               'carica gli infissi
                               cmd.CommandText = "SELECT * FROM finestre ORDER BY ID"
                               dr = cmd.ExecuteReader()
                               Do While dr.Read
                                   Dim fin As New ClsFinestraApollo(Clima)
                                   fin.Apri(cnn, CInt(dr("ID")))
                                   Finestre.Add(fin)
                               Loop
                               dr.Close()
                           End Sub).ConfigureAwait(False)
        Catch ex As Exception
            MessageBox.Show($"Errore durante l'apertura: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A project that failed to load is not returned: the caller gets an empty one.
            Return New ClsProgApollo
        Finally
            cnn.Close()
        End Try
        ' As in the SQLite overload, windows are appended to Finestre.
        Return Me
    End Function


End Class
