Imports System.Reflection
Imports System.Text.RegularExpressions
Imports MigraDocCore.DocumentObjectModel

''' <summary>Reports: a window's and the project's, rendered to PDF by the report window and read back with pdftotext.</summary>
Public Class RelazioneTests

    ''' <summary>A project of windows (all ticked), made current after the main window (whose constructor replaces Prog).</summary>
    Private Shared Function Progetto(tipo As ClsProg.TipoIntervento, ParamArray nomi() As String) As ClsProgApollo
        Ambiente.Apri()
        Ambiente.Principale()
        Dim pr As New ClsProgApollo With {.Descr = "Prova", .TipoInterv = tipo}
        For i = 0 To nomi.Length - 1
            Dim f As New ClsFinestraApollo(pr.Clima) With {.Tipo = 1, .BOpa = 0, .Descr = nomi(i), .bRel = True}
            ' Widths 0.8, 1.0 and 1.2 m for the first three windows, so the windows differ in
            ' size.
            f.Lw = 0.8 + 0.2 * i : f.Hw = 1.4 : f.Lg = 0.6 : f.Hg = 1.2
            f.Trasp.U = 1.1 : f.Telaio.U = 1.4 : f.GiuntoTrasp.Psi = 0.06
            pr.Finestre.Add(f)
        Next
        AnitIO.Prog = pr
        Return pr
    End Function

    ''' <summary>The text of the PDF the report window saves.</summary>
    Private Shared Function Pdf(doc As Document) As String
        Dim f As String = Path.GetTempFileName()
        Using frm As New FrmRtfRep(AnitGraf.colApollo) With {.Text = "Relazione", .doc = doc}
            ' The report window writes the MigraDoc document to the temp file as PDF.
            frm.SalvaPdf(f)
        End Using
        ' pdftotext must be on the PATH; "-" sends the text to standard output and -layout keeps
        ' each table row on one line, which the \s+ patterns below depend on.
        Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", $"-layout ""{f}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Standard output is read to the end before WaitForExit, so a long report can't fill
            ' the pipe and leave both processes waiting.
            Dim s As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            File.Delete(f)
            Return s
        End Using
    End Function

    ' The results rows of a window: U_w and g_tot, value (bold), limit, verdict mark.
    Private Shared Sub VerificaRisultati(s As String, fin As ClsFinestraApollo, markU As String, markG As String)
        ' \S+ skips the limit column whatever its value; the value is escaped because its decimal
        ' separator, a regex metacharacter when it is a dot, comes from the current culture.
        Assert.Matches($"Uw \[W/m²K\]\s+{Regex.Escape(fin.U.ToString("0.000"))}\s+\S+\s+{markU}", s)
        Assert.Matches($"gtot \[-\]\s+{Regex.Escape(fin.GglSh.ToString("0.000"))}\s+\S+\s+{markG}", s)
    End Sub

    Private Shared Function Mark(ok As Boolean) As String
        ' The marks the report prints for a met or a failed limit.
        Return If(ok, "✔", "✘")
    End Function

    <Fact>
    Public Sub RelazioneDelSerramento_IntestazioneValoriEVerifiche()
        Dim pr = Progetto(ClsProg.TipoIntervento.Riqualificazione, "Finestra bagno")
        Dim fin = pr.Finestre(0)
        ' Unnamed frame: the glazing and the panel keep their own names.
        fin.BOpa = 1 : fin.Trasp.Descr = "4 BE - 16 Ar - 4" : fin.Pann.Descr = "Sandwich"
        Dim s = Pdf(fin.CreaDoc)
        Assert.Matches("Nome\s+4 BE - 16 Ar - 4", s)
        Assert.Matches("Nome\s+Sandwich", s)
        Assert.Contains("RELAZIONE - ANALISI SINGOLO SERRAMENTO", s)
        Assert.Contains("Serramento: Finestra bagno", s)
        Assert.Contains("Ψg [W/mK]", s)
        ' The expected marks are recomputed from pr.Ulim(3) and AnitRif.GglShRif, so the test
        ' checks agreement with them, not fixed verdicts.
        VerificaRisultati(s, fin, Mark(fin.U <= pr.Ulim(3)), Mark(fin.GglSh <= AnitRif.GglShRif))
        Assert.Contains("Pagina 1 di 1", s)
    End Sub

    <Fact>
    Public Sub RelazioneDiProgetto_DueSerramentiSpuntati()
        Dim pr = Progetto(ClsProg.TipoIntervento.Riqualificazione, "Finestra A", "Finestra B")
        ' The climate chosen here supplies the January humidity matched below.
        pr.Clima.ID = 6
        Dim s = Pdf(pr.CreaDoc)
        Assert.Contains("RELAZIONE DI PROGETTO - ANALISI INVOLUCRO TRASPARENTE", s)
        Assert.Contains("LEGENDA", s)
        Assert.Contains("DATI CLIMATICI", s)
        ' The relative humidity is written as a fraction, under the unit of a fraction.
        Assert.Matches("\[°C\]\s+\[Pa\]\s+\[-\]", s)
        ' In the January row the humidity is the third value after the month name, written with
        ' one decimal; the two \S+ skip the values before it.
        Assert.Matches($"Gennaio\s+\S+\s+\S+\s+{Regex.Escape(pr.Clima.Mesi(1).Urel.ToString("0.0"))}\s", s)
        For i = 0 To 1
            Dim fin = pr.Finestre(i)
            Assert.Contains($"Serramento {i + 1}: {fin.Descr}", s)
            VerificaRisultati(s, fin, Mark(fin.U <= pr.Ulim(3)), Mark(fin.GglSh <= AnitRif.GglShRif))
        Next
    End Sub

    <Fact>
    Public Sub SoloISerramentiSpuntatiSonoNumerati_InOrdine()
        Dim pr = Progetto(ClsProg.TipoIntervento.Riqualificazione, "Uno", "Due", "Tre")
        ' The second window is unticked, so it has to vanish from both the list and the numbering.
        pr.Finestre(1).bRel = False
        Dim s = Pdf(pr.CreaDoc)
        ' (?m) lets ^ match at each line start, so the numbers are checked as the first thing on
        ' the list rows, with Tre taking number 2.
        Assert.Matches("(?m)^\s*1\s+Uno\s", s)
        Assert.Matches("(?m)^\s*2\s+Tre\s", s)
        Assert.True(s.IndexOf("Serramento 1: Uno") < s.IndexOf("Serramento 2: Tre"))
        Assert.DoesNotContain("Due", s)
    End Sub

    ''' <summary>The building table and each window's results: reference U for types 0-2, limit for 3-4, none for 5; the bonus row with Bdetr.</summary>
    <Theory>
    <InlineData(0, True, 1, 0, 2, "–")>
    <InlineData(4, False, 0, 1, 0, "")>
    <InlineData(5, True, 0, 0, 0, "–")>
    Public Sub RigheDeiLimiti_SeguonoTipoIntervEBdetr(tipo As Integer, bDetr As Boolean, nRif As Integer, nLim As Integer, nBonus As Integer, markU As String)
        Dim pr = Progetto(CType(tipo, ClsProg.TipoIntervento), "Finestra")
        pr.Bdetr = bDetr
        Dim s = Pdf(pr.CreaDoc)
        ' Regex.Matches counts every occurrence in the whole report, so nBonus 2 means the bonus
        ' label appears twice.
        Assert.Equal(nRif, Regex.Matches(s, "Uw,rif \[W/m²K\]").Count)
        Assert.Equal(nLim, Regex.Matches(s, "Uw,lim \[W/m²K\]").Count)
        Assert.Equal(nBonus, Regex.Matches(s, "Uw,bonus \[W/m²K\]").Count)
        Dim fin = pr.Finestre(0)
        ' An empty mark in the data asks for the real verdict, computed as elsewhere; "–" means
        ' the report prints no verdict for U_w.
        If markU = "" Then markU = Mark(fin.U <= pr.Ulim(3))
        Assert.Matches($"Uw \[W/m²K\]\s+{Regex.Escape(fin.U.ToString("0.000"))}\s+\S+\s+{markU}", s)
    End Sub

    <Theory>
    <InlineData(0, "Nessuna schermatura")>
    <InlineData(1, "Secondo UNI TS 11300-1")>
    <InlineData(2, "Secondo UNI EN 13363-1")>
    Public Sub SezioneSchermature_SegueTipoCalc(tipoCalc As Integer, atteso As String)
        Dim pr = Progetto(ClsProg.TipoIntervento.Riqualificazione, "Finestra")
        Dim fin = pr.Finestre(0)
        fin.Scherm.TipoCalc = tipoCalc
        ' Set the same for every row, so only TipoCalc decides what the shading section shows.
        fin.Scherm.Btrasm = 2
        Dim s = Pdf(fin.CreaDoc)
        Assert.Contains(atteso, s)
        ' The Fshut row is printed exactly when a calculation method is chosen.
        Assert.Equal(tipoCalc > 0, s.Contains("Fshut [-]"))
    End Sub

End Class
