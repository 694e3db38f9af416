Imports System.Data.SQLite
Imports System.Reflection
Imports System.Threading

''' <summary>Saving and opening: the project file, the window archive and their questions.</summary>
Public Class ArchivioTests

    ''' <summary>Answers the modal boxes as a user would (the first of Risposte among their buttons) and notes their texts.</summary>
    Private Class Utente
        Implements IDisposable
        ''' <summary>
        ''' Holds the text of each modal box answered, in the order met; the tests compare the whole
        ''' list, so any extra or missing box fails the assert.
        ''' </summary>
        Public ReadOnly Testi As New List(Of String)
        ''' <summary>
        ''' Tried in this order: the first text matching one of a box's buttons is the one clicked,
        ''' so a box with Yes and No buttons gets Yes, because "Sì" matches nothing there; with
        ''' {"No"} every such box is refused.
        ''' </summary>
        Public Risposte As String() = {"Sì", "Yes", "OK"}
        ''' <summary>The file a file dialog is answered with.</summary>
        Public FileScelto As String
        ''' <summary>
        ''' HashSet.Add returns False for a form met on an earlier tick, so a box that is still
        ''' closing is neither answered nor noted a second time.
        ''' </summary>
        Private ReadOnly fatte As New HashSet(Of Form)
        ''' <summary>
        ''' A WinForms timer ticks only while this thread pumps messages, either inside a modal
        ''' box's loop or through Attendi's DoEvents; it is enabled when created, so answering
        ''' starts as soon as the Utente exists.
        ''' </summary>
        Private WithEvents tmr As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

        Private Sub Tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
            ' ToList takes the snapshot first, because closing a box changes Application.OpenForms
            ' while it is being walked; the Where also marks each form as handled.
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso fatte.Add(x)).ToList()
                ' Mono's file dialog is a form of its own: the name is typed and Open pressed.
                Dim fd = TryCast(f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f), FileDialog)
                ' Where the form has no private "owner" field, the ?. gives Nothing and the form
                ' is handled as a message box below.
                If fd IsNot Nothing Then
                    ' Both controls are private fields of FileDialog, reached by reflection, so
                    ' the dialog is filled and confirmed as typing would do.
                    CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fd), ComboBox).Text = FileScelto
                    CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fd), Button).PerformClick()
                    ' File dialogs are not added to Testi: the path test expects only its two
                    ' message texts, although a file dialog opens first.
                    Continue For
                End If
                ' The private msgbox_text field holds a message box's body; on other forms it is
                ' Nothing, and If(testo, f.Text) falls back to the title.
                Dim testo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)
                Testi.Add(If(TypeOf f Is FrmSalvaProgToArch, CType(f, FrmSalvaProgToArch).lblSalva.Text, If(testo, f.Text).ToString))
                Dim bottoni = f.Controls.OfType(Of Button)()
                Dim b = Risposte.Select(Function(r) bottoni.FirstOrDefault(Function(x) x.Text = r)).FirstOrDefault(Function(x) x IsNot Nothing)
                ' A box with none of the Risposte buttons is closed, as a user dismissing it would
                ' do.
                If b Is Nothing Then f.Close() Else b.PerformClick()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stops the answering, so boxes opened after the Using block are left to the next
            ' Utente.
            tmr.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Polls while pumping messages, so timer ticks, modal boxes and continuations posted to this
    ''' thread can run; after 30 seconds it returns without failing, and the asserts that follow
    ''' report what is wrong.
    ''' </summary>
    Private Shared Sub Attendi(fatto As Func(Of Boolean))
        Dim fine = Now.AddSeconds(30)
        Do Until fatto() OrElse Now > fine
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Blocking on the task with Wait would keep its continuations, which are posted to this
    ''' thread, from running; GetResult then rethrows the task's own exception rather than an
    ''' AggregateException.
    ''' </summary>
    Private Shared Sub Attendi(t As Task)
        Attendi(Function() t.IsCompleted)
        t.GetAwaiter().GetResult()
    End Sub

    Private Shared Function Principale() As FrmMainApollo
        Ambiente.Apri()
        ' As on the program's UI thread, awaits resume on this thread (My.Forms is one per thread).
        If Not TypeOf SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        End If
        ' Its handle only: shown, it would stay among the open forms of the later tests.
        Dim frm = Ambiente.Principale()
        Dim h As IntPtr = frm.Handle
        Return frm
    End Function

    ''' <summary>A two-sash window (PVC frame, double glazing, shutter, blind) and a French window with an opaque panel.</summary>
    Private Shared Function DueSerramenti(cli As ClsClima) As ClsFinestraApollo()
        Dim f As New ClsFinestraApollo(cli) With {.Descr = "Finestra due ante", .Tipo = 2}
        f.Lw = 1.2 : f.Hw = 1.5 : f.Lg = 0.45 : f.Hg = 1.25
        f.Telaio.BcalcU = True : f.Telaio.IndMat = 2 : f.Telaio.TipoMat = 3
        f.Trasp.NrVetri = 2
        For i = 1 To 2
            f.Trasp.Vetro(i).Spess = 0.004 : f.Trasp.Vetro(i).tau = 0.83 : f.Trasp.Vetro(i).rho = 0.08
        Next
        f.Trasp.Vetro(2).epsEst = 0.1
        f.Trasp.IntGas(1).Spess = 0.016 : f.Trasp.IntGas(1).R = 0.5
        f.GiuntoTrasp.Psi = 0.06
        f.Oscur.TipoTapp = 2 : f.Oscur.Perm = 2
        f.Scherm.TipoCalc = 1 : f.Scherm.Tipo = 1 : f.Scherm.Besterna = 1
        Dim p As New ClsFinestraApollo(cli) With {.Descr = "Portafinestra con pannello", .Tipo = 6, .BOpa = 1}
        p.Lw = 1.4 : p.Hw = 2.3 : p.Lg = 0.5 : p.Hg = 1.5 : p.Hg2 = 0.5
        p.Telaio.U = 1.3
        p.Trasp.BcalcU = False : p.Trasp.U = 1.1 : p.Trasp.BcalcG = False : p.Trasp.Ggln = 0.6
        p.Pann.Descr = "Sandwich"
        p.Pann.materiali.AddRange({New ClsMateriale With {.cat = "MET", .Descr = "Alluminio", .Spess = 0.002, .Lambda = 160, .Rho = 2700},
                                   New ClsMateriale With {.cat = "ISO", .Descr = "EPS", .Spess = 0.03, .Lambda = 0.035, .Rho = 20}})
        ' CalcF runs after both layers are in materiali, so whatever it derives takes both into
        ' account.
        p.Pann.CalcF()
        p.GiuntoPann.Psi = 0.08
        Return {f, p}
    End Function

    ''' <summary>Every figure of a window that saving and opening must keep.</summary>
    Private Shared Function Cifre(x As ClsInvolucro) As String
        ' Any other ClsInvolucro throws InvalidCastException here; computed figures are cut to
        ' four decimals, so they match when they agree to that precision, while inputs compare in
        ' full under the current culture.
        Dim f = CType(x, ClsFinestraApollo)
        Return String.Join(" ", f.Descr, f.Tipo, f.BOpa, f.Lw, f.Hw, f.Lg, f.Hg, f.Hg2, f.Area, f.U.ToString("0.0000"), f.GglSh.ToString("0.0000"),
            f.Telaio.Area, f.Telaio.U, f.Trasp.Area, f.Trasp.U.ToString("0.0000"), f.Trasp.Ggln.ToString("0.0000"), f.Trasp.NrVetri,
            f.GiuntoTrasp.LunghTot, f.GiuntoTrasp.Psi, f.Pann.Descr, f.Pann.Area, f.Pann.U.ToString("0.0000"), f.Pann.materiali.Count,
            f.GiuntoPann.LunghTot, f.GiuntoPann.Psi, f.Oscur.DeltaR, f.Scherm.TipoCalc, f.Scherm.Fshut)
    End Function

    Private Shared Function Conta(sql As String, ParamArray v() As Object) As Integer
        Using cmd As New SQLiteCommand(sql, AnitIO.connUte)
            For i = 0 To v.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, v(i))
            Next
            Return Convert.ToInt32(cmd.ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub ProgettoDiDueSerramenti_SalvatoERiapertoConOgniCifra()
        Dim frm = Principale()
        Dim prog As New ClsProgApollo With {.Descr = "Villetta", .TipoInterv = ClsProg.TipoIntervento.Riqualificazione, .Bdetr = True,
            .AnnoLim = 1, .DestUsoIsPriv = 1, .Uute = 1.3}
        ' Only the location's ID is set; the name, altitude and GG asserted after reopening are
        ' those that location 3 carries in the climate data.
        prog.Clima.ID = 3
        prog.Finestre.AddRange(DueSerramenti(prog.Clima))
        AnitIO.Prog = prog
        ' The "N" format gives 32 hex digits with no hyphens: each run gets its own file in the
        ' temporary folder.
        modIO.sFile = Path.Combine(Path.GetTempPath(), $"prova{Guid.NewGuid():N}.apollo")
        Using u As New Utente
            ' SalvaProgApollo returns a Task; pumping messages lets its completion box show and be
            ' answered, and it must be the only box.
            Attendi(modIO.SalvaProgApollo())
            Assert.Equal({"Salvataggio completato"}, u.Testi)
        End Using
        Assert.Equal("APOLLO 1 - " & modIO.sFile, frm.Text)
        Assert.StartsWith("SQLite", File.ReadLines(modIO.sFile).First())

        ' A fresh project in memory means everything asserted next comes from the file.
        AnitIO.Prog = New ClsProgApollo
        Attendi(modIO.ApriProgApollo())
        Dim aperto = CType(AnitIO.Prog, ClsProgApollo)
        ' Uute.ToString uses the thread's culture: "1.3" matches only where the decimal separator
        ' is a point; under it-IT it would read "1,3".
        Assert.Equal({"Villetta", "Riqualificazione", "True", "1", "1", "1.3", "Belluno 383 3043"},
                     {aperto.Descr, aperto.TipoInterv.ToString, aperto.Bdetr.ToString, aperto.AnnoLim.ToString, aperto.DestUsoIsPriv.ToString,
                      aperto.Uute.ToString, $"{aperto.Clima.Comune} {aperto.Clima.Alt} {aperto.Clima.GG}"})
        ' Compared window by window in order, so the saved order must also survive.
        Assert.Equal(prog.Finestre.Select(AddressOf Cifre), aperto.Finestre.Select(AddressOf Cifre))
        ' CaricaProg is private and takes no arguments; it refills the project tree, whose
        ' "ndFinestre" node under the root is then read.
        GetType(FrmMainApollo).GetMethod("CaricaProg", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
        Assert.Equal({"Finestra due ante", "Portafinestra con pannello"},
                     frm.TrvProg.Nodes(0).Nodes("ndFinestre").Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        File.Delete(modIO.sFile)
    End Sub

    <Fact>
    Public Sub NuovoProgetto_DopoLaDomandaDiSalvare()
        Dim frm = Principale()
        Dim vecchio As New ClsProgApollo
        vecchio.Finestre.Add(DueSerramenti(vecchio.Clima)(0))
        AnitIO.Prog = vecchio
        Dim nome = Path.Combine(Path.GetTempPath(), $"prova{Guid.NewGuid():N}.apollo")
        modIO.sFile = nome
        Using u As New Utente
            ' The menu handler is invoked by reflection with a Nothing sender; Utente answers Sì
            ' to the save question and OK to the completion box.
            GetType(FrmMainApollo).GetMethod("MnuItemNuovoProg_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
            ' The new project is in place only later, so the wait is on AnitIO.Prog becoming a
            ' different object.
            Attendi(Function() AnitIO.Prog IsNot vecchio)
            Assert.Equal({"Salvare il progetto corrente?", "Salvataggio completato"}, u.Testi)
        End Using
        Assert.Empty(CType(AnitIO.Prog, ClsProgApollo).Finestre)
        Assert.Equal("", modIO.sFile)
        ' The save the user agreed to went to the sFile set above.
        Assert.True(File.Exists(nome))
        File.Delete(nome)
    End Sub

    <Fact>
    Public Sub Serramento_SalvatoInArchivio_ApertoNelProgetto_EliminatoConLeParti()
        Principale()
        ' Item 1 is the French window, so its panel and two materials are saved as well.
        Dim f = DueSerramenti(New ClsClima)(1)
        f.Descr = $"Archivio {Guid.NewGuid():N}"
        Dim esito As AnitIO.Salva = AnitIO.Salva.Locale
        ' esito comes back changed: a new name, asked no question, still yields Sovrascrivi.
        f.Salva(AnitIO.connUte, esito)
        Assert.Equal(AnitIO.Salva.Sovrascrivi, esito)
        Dim aggiunte As New List(Of ClsInvolucro)
        Using frm As New FrmApriFin
            frm.CallNewFinestra = Function() New ClsFinestraApollo(New ClsClima)
            frm.CallAddFinestra = Sub(x) aggiunte.Add(x)
            frm.Show()
            ' The first 20 characters are "Archivio " plus 11 hex digits of the GUID, enough to
            ' leave only this element in the filtered grid.
            frm.txtFiltro.Text = f.Descr.Substring(0, 20)
            Assert.Equal(1, frm.grdFin.Rows.Count)
            Assert.Equal(f.U.ToString("0.000"), CDbl(frm.grdFin.Rows(0).Cells(1).Value).ToString("0.000"))
            ' One tick enables Apri.
            Ambiente.Clicca(frm.grdFin, frm.grdFin.Columns("colChk").Index, 0)
            ' The window opened from the archive reaches the test through CallAddFinestra; Single
            ' then requires exactly one.
            frm.btnApriMany.PerformClick()
        End Using
        Assert.Equal(Cifre(f), Cifre(aggiunte.Single()))

        ' The ID is read while the row still exists, to check the part tables after the deletion.
        Dim id = Conta("SELECT ID FROM finestre WHERE descr=@p0", f.Descr)
        Using frm As New FrmApriFin, u As New Utente
            frm.Show()
            frm.txtFiltro.Text = f.Descr
            Ambiente.Clicca(frm.grdFin, frm.grdFin.Columns("colChk").Index, 0)
            ' The deletion asks for confirmation, which Utente answers with Sì.
            frm.btnElim.PerformClick()
            Assert.Equal({"Eliminare gli elementi selezionati?"}, u.Testi)
            Assert.Equal(0, frm.grdFin.Rows.Count)
        End Using
        ' Every table of the window's parts must have no row left with that ID.
        For Each t In {"finestre", "finTelaio", "finGiunti", "finTrasp", "finPannelli", "finPannelliMat", "finOscur", "finScherm"}
            Assert.Equal(0, Conta($"SELECT COUNT(*) FROM {t} WHERE ID=@p0", id))
        Next
    End Sub

    <Fact>
    Public Sub PercorsoArchivio_CambiatoDaUnNuovoUtente_PoiIlControlloDellaLicenza()
        Dim frm = Principale()
        AnitIO.Prog = New ClsProgApollo
        ' percorsoUte is shared static state: it is restored in Finally so later tests keep the
        ' real folder.
        Dim ute = AnitIO.percorsoUte
        ' A new user: no per-user folder yet.
        AnitIO.percorsoUte = Path.Combine(Path.GetTempPath(), $"utente{Guid.NewGuid():N}")
        Try
            Using u As New Utente With {.FileScelto = Path.Combine(AnitIO.percorsoDb, "anitU.db")}
                GetType(FrmMainApollo).GetMethod("ImpostaPercorsoDatabaseToolStripMenuItem_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
                ' The confirmation names the chosen folder, then the licence check refuses; the
                ' file dialog is not counted in Testi.
                Assert.Equal({$"Selezionato il percorso '{AnitIO.percorsoDb}'", "Il software non è attivato. Il programma verrà chiuso."}, u.Testi)
            End Using
            ' The refusal ends the program's message loop: the quit it posts is taken here.
            Application.DoEvents()
            ' The chosen path was written to percorsoDb.txt in the new user folder, which did not
            ' exist before the call.
            Assert.Equal(AnitIO.percorsoDb, File.ReadAllText(Path.Combine(AnitIO.percorsoUte, "percorsoDb.txt")))
            ' The user archive stays open after the refusal, and the later tests go on using it.
            Assert.Equal(ConnectionState.Open, AnitIO.connUte.State)
        Finally
            AnitIO.percorsoUte = ute
        End Try
    End Sub

    <Fact>
    Public Sub NomeGiaInArchivio_ChiedePrimaDiSovrascrivere_IlRifiutoLasciaIntatto()
        Principale()
        Dim f = DueSerramenti(New ClsClima)(0)
        f.Descr = $"Doppio {Guid.NewGuid():N}"
        f.Salva(AnitIO.connUte, AnitIO.Salva.Locale)
        ' With Lw changed, an overwrite shows: the stored row keeps Lw=1.2 until a Sì.
        f.Lw = 1.6
        ' No comes first: after it the row still has Lw=1.2; after Sì it has 1.6, and in both
        ' cases there is still one row, so overwriting replaces the row instead of adding one.
        For Each risposta In {"No", "Sì"}
            ' Reset on each pass because Salva changes esito.
            Dim esito As AnitIO.Salva = AnitIO.Salva.Locale
            Using u As New Utente With {.Risposte = {risposta}}
                f.Salva(AnitIO.connUte, esito)
                Assert.Equal({$"Elemento '{f.Descr}' già presente, sovrascrivere?"}, u.Testi)
            End Using
            Assert.Equal(If(risposta = "No", AnitIO.Salva.No, AnitIO.Salva.Sovrascrivi), esito)
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM finestre WHERE descr=@p0", f.Descr))
            Assert.Equal(If(risposta = "No", 1, 0), Conta("SELECT COUNT(*) FROM finestre WHERE descr=@p0 AND Lw=1.2", f.Descr))
        Next
        f.Elimina(AnitIO.connUte, Conta("SELECT ID FROM finestre WHERE descr=@p0", f.Descr))
    End Sub

    <Fact>
    Public Sub DescrizioneVuota_RifiutataColSuoMessaggio()
        Principale()
        Dim f = DueSerramenti(New ClsClima)(0)
        f.Descr = ""
        Dim esito As AnitIO.Salva = AnitIO.Salva.Locale
        Dim prima = Conta("SELECT COUNT(*) FROM finestre")
        Using u As New Utente
            f.Salva(AnitIO.connUte, esito)
            Assert.Equal({"Inserisci la descrizione dell'elemento da salvare"}, u.Testi)
        End Using
        ' The refused save leaves esito as it was, and no row is added.
        Assert.Equal(AnitIO.Salva.Locale, esito)
        Assert.Equal(prima, Conta("SELECT COUNT(*) FROM finestre"))
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("SQLite format 3 non è un progetto")>
    Public Sub FileVuotoODanneggiato_MostraLErroreELasciaUnProgettoVuoto(contenuto As String)
        Principale()
        modIO.sFile = Path.Combine(Path.GetTempPath(), $"rotto{Guid.NewGuid():N}.apollo")
        File.WriteAllText(modIO.sFile, contenuto)
        Using u As New Utente
            Attendi(modIO.ApriProgApollo())
            ' The error box can come after the task has completed, so the wait continues until one
            ' text has been noted; Single then requires exactly one box.
            Attendi(Function() u.Testi.Any)
            Assert.Single(u.Testi)
        End Using
        ' After the failure the project in memory is an empty one, with no windows.
        Assert.Empty(CType(AnitIO.Prog, ClsProgApollo).Finestre)
        Assert.Equal("", AnitIO.Prog.Descr)
        File.Delete(modIO.sFile)
    End Sub

End Class
