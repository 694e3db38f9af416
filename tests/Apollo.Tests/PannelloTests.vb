Imports System.Reflection

''' <summary>Opaque panel: layers from the library, R and U by UNI EN ISO 6946, the panel form and the archive.</summary>
Public Class PannelloTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so this runs before every test. A project
        ' left by another test is kept.
        Ambiente.Apri()
        If AnitIO.Prog Is Nothing Then AnitIO.Prog = New ClsProgApollo
    End Sub

    Private Shared Function Strato(cat As String, s As Double, lambda As Double, Optional vent As Integer = 0) As ClsMateriale
        ' With Rho 1000, the mass per area is 1000 times the total thickness (0.345 m gives 345).
        ' Descr such as "INT0.015" is what Mostrati later compares.
        Return New ClsMateriale With {.cat = cat, .Descr = cat & s, .Spess = s, .Lambda = lambda, .Rho = 1000, .Vent = vent}
    End Function

    Private Shared Function Parete(ParamArray m() As ClsMateriale) As ClsPareteApollo
        Dim p As New ClsPareteApollo
        p.materiali.AddRange(m)
        ' CalcTot and CalcF both run before the panel is returned; tests that change Orient or
        ' Vent call CalcF again to refresh Res and U.
        p.CalcTot()
        p.CalcF()
        Return p
    End Function

    Private Shared Function Libreria(id As Integer, s As Double) As ClsMateriale
        Using cmd = AnitIO.conn.CreateCommand()
            cmd.CommandText = "SELECT * FROM materiali WHERE ID=?"
            ' The OLE DB style "?" placeholder is bound by position, so the parameter's name has
            ' no effect.
            cmd.Parameters.AddWithValue("ID", id)
            Using dr = cmd.ExecuteReader()
                dr.Read()
                Dim m As New ClsMateriale
                m.Apri(dr)
                ' The library thickness is replaced by the one the test wants.
                m.Spess = s
                Return m
            End Using
        End Using
    End Function

    <Fact>
    Public Sub PannelloDaStratiDellaLibreriaSalvatoERiaperto()
        ' Plaster 15 mm (λ 0.80), EPS 100 mm (λ 0.040), unventilated air 25 mm (0.18), plaster 15 mm.
        Dim p = Parete(Libreria(32, 0.015), Libreria(50, 0.1), Libreria(12, 0.025), Libreria(32, 0.015))
        ' Worked: 0.04 + 0.01875 + 2.5 + 0.18 + 0.01875 + 0.13 = 2.8875 m²K/W. Mass: 48 + 2 +
        ' 0.03075 = 50.03075.
        Dim r As Double = 0.04 + 0.015 / 0.8 + 0.1 / 0.04 + 0.18 + 0.015 / 0.8 + 0.13
        Assert.Equal(1 / r, p.U, 6)
        Assert.Equal(1600 * 0.03 + 20 * 0.1 + 1.23 * 0.025, p.MassaSup, 6)
        ' User archive, through the program's own Salva, then opened as FrmApriPan does.
        p.Descr = "Prova " & Guid.NewGuid().ToString("N")
        Dim esito As AnitIO.Salva
        p.Salva(AnitIO.connUte, esito)
        Assert.True(esito > 0)
        Dim cmd As New SQLite.SQLiteCommand("SELECT ID FROM pannelli WHERE descr=@d", AnitIO.connUte)
        cmd.Parameters.AddWithValue("@d", p.Descr)
        Dim q As New ClsPareteApollo
        q.Apri(AnitIO.connUte, "pannelli", "pannelliMat", CInt(cmd.ExecuteScalar()), 0, "")
        Assert.Equal(p.materiali.Select(Function(m) m.Descr), q.materiali.Select(Function(m) m.Descr))
        Assert.Equal(p.U, q.U, 9)
        ' A damaged archive: the error is shown and nothing is saved.
        Dim rotto As String = Path.GetTempFileName()
        ' 2048 'x' bytes are not a SQLite database, so saving into it fails and raises the
        ' program's "Salva" message.
        File.WriteAllText(rotto, New String("x"c, 2048))
        Using cnn As New SQLite.SQLiteConnection(AnitIO.StringaConn(TipoConn.SQLite, rotto, ""))
            cnn.Open()
            Dim testo As String = Nothing
            esito = AnitIO.Salva.Locale
            Ambiente.ConDialogo(Sub() p.Salva(cnn, esito), Sub(d)
                                                           testo = d.Text
                                                           d.Close()
                                                       End Sub)
            Assert.Equal("Salva", testo)
            Assert.True(esito <= 0)
        End Using
        File.Delete(rotto)
        ' Project file (the template through the OleDb stand-in), key = window ID.
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".apollo")
        File.Copy(Path.Combine(AnitIO.percorsoAppl, "PROG", "progApollo.mdb"), f)
        ' The connection is made of the same type as AnitIO.conn, with the connection string
        ' passed to its constructor.
        Using cnn As IDbConnection = CType(Activator.CreateInstance(AnitIO.conn.GetType(), AnitIO.StringaConn(TipoConn.MDB, f, "")), IDbConnection)
            cnn.Open()
            ' Slightly ventilated air counts half: 0.18 becomes 0.09, so R = 2.8875 − 0.09 =
            ' 2.7975.
            p.materiali(2).Vent = 1
            p.Salva(CObj(cnn), "pannelli", "pannelliMat", 3, 0)
            Dim w As New ClsPareteApollo
            w.ApriDb(cnn, 3)
            Assert.Equal(1, w.materiali(2).Vent)
            Assert.Equal(1 / (r - 0.09), w.U, 6)
        End Using
        File.Delete(f)
        ' Removes the saved panel again, by the ID the same query still finds.
        q.Elimina(AnitIO.connUte, CInt(cmd.ExecuteScalar()))
    End Sub

    <Fact>
    Public Sub ResistenzaETrasmittanzaDiStratiNoti()
        ' 15 mm λ 0.8, 250 mm λ 0.72, 80 mm λ 0.034: R_T = 0.04 + 0.01875 + 0.34722 + 2.35294 + 0.13
        Dim p = Parete(Strato("INT", 0.015, 0.8), Strato("MUR", 0.25, 0.72), Strato("ISO", 0.08, 0.034))
        ' Worked: 0.04 + 0.01875 + 0.34722 + 2.35294 + 0.13 = 2.88891.
        Assert.Equal(2.88891, p.Res, 5)
        Assert.Equal(1 / p.Res, p.U, 9)
        Assert.Equal(0.345, p.Spess, 9)
        Assert.Equal(345, p.MassaSup, 9)
    End Sub

    <Fact>
    Public Sub IntercapedineNonVentilataDallaTabella()
        Dim a = Strato("INA", 0.02, 0)
        Dim p = Parete(Strato("MUR", 0.12, 0.72), a)
        ' Air (λ 0) takes its R from the table by thickness: 20 mm lies halfway between 15 and 25
        ' mm, giving 0.175, and 400 mm, past the table, keeps 0.18.
        Assert.Equal(0.175, a.Res, 9)              ' horizontal flow: 15 mm 0.17, 25 mm 0.18
        Assert.Equal(0.18, Strato("INA", 0.4, 0).Res, 9)
        p.Orient = 2                               ' downward flow: 0.17..0.19, Rsi 0.17
        p.CalcF()
        Assert.Equal(0.18, a.Res, 9)
        ' Worked: 0.04 + 0.16667 + 0.18 + 0.17 = 0.55667.
        Assert.Equal(0.04 + 0.12 / 0.72 + 0.18 + 0.17, p.Res, 9)
        a.Vent = 1                                 ' slightly ventilated: half
        p.CalcF()
        Assert.Equal(0.04 + 0.12 / 0.72 + 0.09 + 0.17, p.Res, 9)
    End Sub

    <Fact>
    Public Sub IntercapedineBenVentilataEscludeGliStratiEsterni()
        Dim p = Parete(Strato("INT", 0.02, 0.8), Strato("INA", 0.03, 0, 2), Strato("ISO", 0.1, 0.04), Strato("INT", 0.015, 0.8))
        Assert.Equal(2, p.Bvent)
        ' Vent 2 on the cavity drops it and the layer before it. Both surfaces then take 0.13:
        ' 0.13 + 0.1/0.04 + 0.015/0.8 + 0.13.
        Assert.Equal(0.13 + 2.5 + 0.01875 + 0.13, p.Res, 9)
    End Sub

    <Fact>
    Public Sub PaginaDiMaterialiUtente()
        ' Leftover TPG rows are removed first, so the counts below are exactly the 60 inserted
        ' (IDs 9001..9060).
        Dim cmd As New SQLite.SQLiteCommand("DELETE FROM materiali WHERE cat='TPG'", AnitIO.connUte)
        cmd.ExecuteNonQuery()
        cmd.CommandText = "INSERT INTO materiali (ID, cat, azienda, nr, descr, rho, lambda, c, mu) VALUES (@id, 'TPG', '', 0, @d, 30, 0.035, 1450, 60)"
        For i = 1 To 60
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@id", 9000 + i)
            cmd.Parameters.AddWithValue("@d", $"Isolante {i:00}")
            cmd.ExecuteNonQuery()
        Next
        Using frm As New FrmPannello
            AnitForm.CaricaMat(frm.grdMat, frm.lblNrElem, frm.btnSucc, "TPG", "", "ute", 0, 50, 0)
            Assert.Equal(50, frm.grdMat.Rows.Count)
            Assert.True(frm.btnSucc.Enabled)
            Assert.Equal("1-50 di 60 elementi", frm.lblNrElem.Text)
            ' Starting at 50 gives the last 10 rows, from ID 9051, and disables the next-page
            ' button.
            AnitForm.CaricaMat(frm.grdMat, frm.lblNrElem, frm.btnSucc, "TPG", "", "ute", 50, 50, 0)
            Assert.Equal(10, frm.grdMat.Rows.Count)
            Assert.False(frm.btnSucc.Enabled)
            Assert.Equal(9051, CInt(frm.grdMat.Rows(0).HeaderCell.Value))
        End Using
        cmd.CommandText = "DELETE FROM materiali WHERE cat='TPG'"
        cmd.ExecuteNonQuery()
    End Sub

    Private Shared Sub Chiama(frm As Form, nome As String, ParamArray args() As Object)
        frm.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, args)
    End Sub

    Private Shared Function Mostrati(frm As FrmPannello) As String()
        ' The first and last grid rows are left out: the check against materiali shows that only
        ' the rows between them are layers.
        Return Enumerable.Range(1, frm.GrdStrati.Rows.Count - 2).Select(Function(i) CStr(frm.GrdStrati.Rows(i).Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SpostaSostituisciESpessoreMancanteNelModulo()
        Using frm As New FrmPannello
            frm.finestra.Pann.materiali.AddRange({Strato("INT", 0.015, 0.8), Strato("MUR", 0.25, 0.72), Strato("ISO", 0.08, 0.034)})
            Chiama(frm, "AggiornaDati")
            frm.UpdNr.Value = 3
            ' Layer 3 moves up one place: INT, MUR, ISO becomes INT, ISO, MUR.
            Chiama(frm, "BtnSu_Click", frm.btnSu, EventArgs.Empty)
            Assert.Equal({"INT0.015", "ISO0.08", "MUR0.25"}, Mostrati(frm))
            Assert.Equal(frm.finestra.Pann.materiali.Select(Function(m) m.Descr), Mostrati(frm))
            ' Replace layer 1 with the library's EPS (UNI 10351) 50 mm.
            frm.cboCat.SelectedIndex = frm.cboCat.Items.Cast(Of String).ToList().FindIndex(Function(s) s.StartsWith("ISO"))
            frm.rbtDato10351n.Checked = True
            Dim riga As Integer = frm.grdMat.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.HeaderCell.Value) = 50).Index
            Chiama(frm, "GrdMat_CellClick", frm.grdMat, New DataGridViewCellEventArgs(1, riga))
            frm.txtSpess.Text = "0,05"
            frm.GrdStrati.ClearSelection()
            ' With no grid rows selected, UpdNr picks the layer to replace: layer 1 gets the EPS
            ' from the library row with header ID 50, at 0.05 m.
            frm.UpdNr.Value = 1
            Chiama(frm, "SostituisciMateriali", frm.btnSostituisci, EventArgs.Empty)
            Assert.Equal({"Polistirene espanso sinterizzato 20 kg/m3", "ISO0.08", "MUR0.25"}, Mostrati(frm))
            Assert.Equal(0.05, frm.finestra.Pann.materiali(0).Spess, 9)
            ' No thickness: the message, and nothing inserted.
            frm.txtSpess.Text = ""
            Dim msg As String = Nothing
            Dim t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot frm).ToList()
                                       ' The message text is read from the private msgbox_text
                                       ' field; forms without that field give Nothing through ?.
                                       msg = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f))
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            Chiama(frm, "InserisciMateriali", frm.btnInserisci, EventArgs.Empty)
            t.Stop()
            Assert.Equal("Inserire spessore", msg)
            ' The count must still be 3, so nothing was inserted without a thickness.
            Assert.Equal(3, frm.finestra.Pann.materiali.Count)
        End Using
    End Sub

End Class
