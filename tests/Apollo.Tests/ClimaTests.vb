''' <summary>Climate (UNI 10349 data, GG and zone, hourly series, user locations) and building data (limits).</summary>
Public Class ClimaTests

    ''' <summary>A climate of the standard (IndNorma 0) for the town ID of the shipped climate database.</summary>
    Private Shared Function Comune(sigla As String, id As Integer) As ClsClima
        ' ClsClima works out every other climate value from these three keys, which is why the
        ' tests below assert them straight back: "MI" with ID 6 gives Milano, 122 m, 2404 GG, zone
        ' E.
        Return New ClsClima With {.IndNorma = 0, .Sigla = sigla, .ID = id}
    End Function

    ''' <summary>
    ''' Puts the project in AnitIO.Prog because forms and results read the climate from there; the
    ''' project is also returned so the test can assert on it directly.
    ''' </summary>
    Private Shared Function Progetto(sigla As String, id As Integer) As ClsProgApollo
        Dim p As New ClsProgApollo
        p.Clima = Comune(sigla, id)
        AnitIO.Prog = p
        Return p
    End Function

    ''' <summary>Shows the main window (the MDI parent of the forms); a message it opens at the start (the test host's
    ''' command line taken for a project file) is closed as a user would.</summary>
    Private Shared Sub Principale()
        Ambiente.Apri()
        Apollo.My.MySettings.Default.BShow = False
        ' A modal dialog blocks Show inside its own message loop, but that loop still runs this
        ' timer's Tick, so the dialog is closed and Show can return.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.Close())
        t.Start()
        Ambiente.Principale().Show()
        ' Stopped once Show returns, so the timer cannot close dialogs that later steps open on
        ' purpose.
        t.Stop()
    End Sub

    ''' <summary>The form of a node of the tree, as the main window shows it.</summary>
    Private Shared Function Nodo(Of T As Form)(nome As String) As T
        Dim main = Ambiente.Principale()
        ' Selecting a node makes the main window open or bring forward that node's form as an MDI
        ' child; Single then fails if no form of type T is open, or more than one.
        main.TrvProg.SelectedNode = main.TrvProg.Nodes(0).Nodes(nome)
        Return main.MdiChildren.OfType(Of T).Single()
    End Function

    ''' <summary>The user picks a province, then (if given) a town.</summary>
    Private Shared Function Scegli(sigla As String, Optional comune As String = Nothing) As FrmClima
        Dim frm = Nodo(Of FrmClima)("ndClimaEst")
        ' Each combo gets the focus before its index changes, as a click would give it, so the
        ' change is handled as a user's choice.
        frm.cboProv.Focus()
        ' FindString matches the start of an item, so "MI" finds the entry beginning with that
        ' code; a miss returns -1 and clears the selection.
        frm.cboProv.SelectedIndex = frm.cboProv.FindString(sigla)
        If comune IsNot Nothing Then frm.cboComune.Focus() : frm.cboComune.SelectedIndex = frm.cboComune.FindStringExact(comune)
        Return frm
    End Function

    <Fact>
    Public Sub LaProvinciaCaricaIlSuoPrimoComune_EIDatiDellEdificioNeMostranoLaZona()
        Principale()
        AnitIO.Prog = New ClsProgApollo
        ' Both picks go through the same FrmClima, because Nodo returns the one open child. Milan
        ' checks zone E; Naples checks that a second province replaces all four values.
        For Each c In {("MI", "Milano", "122", "2404", "E"), ("NA", "Napoli", "17", "1034", "C")}
            Dim frm = Scegli(c.Item1)
            Assert.Equal({c.Item2, c.Item3, c.Item4, c.Item5}, {frm.cboComune.Text, frm.txtAlt.Text, frm.lblGG.Text, frm.lblZona.Text})
            ' Dati dell'edificio, left open behind, shows the new zone.
            Assert.Equal(c.Item5, Nodo(Of FrmDatiEdif)("ndEdificio").lblZona.Text)
        Next
    End Sub

    <Fact>
    Public Sub TornandoAiDatiClimaticiRestanoComuneQuotaEProvinciaDiRiferimento()
        Principale()
        AnitIO.Prog = New ClsProgApollo
        Dim frm = Scegli("TO", "Sestriere")
        frm.txtAlt.Text = "1500"
        ' The KeyUp handlers are private, so they are called by reflection with the box as sender
        ' and a key event, as if a key were released in it.
        Dim tasto = Sub(nome As String, txt As TextBox) GetType(FrmClima).GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {txt, New KeyEventArgs(Keys.D4)})
        tasto("TxtAlt_KeyUp", frm.txtAlt)
        ' The bordering province CN as reference.
        frm.cboProv2.SelectedIndex = frm.cboProv2.FindString("CN")
        ' Switching to another form and back to FrmClima checks that its re-activation reloads the
        ' typed values rather than the town's defaults.
        Nodo(Of FrmDatiEdif)("ndEdificio")
        frm = Nodo(Of FrmClima)("ndClimaEst")
        Assert.Equal({"Sestriere", "1500", "CN - CUNEO"}, {frm.cboComune.Text, frm.txtAlt.Text, frm.cboProv2.Text})
        ' The project's climate must hold the same values as the form: the typed altitude, the
        ' town's province and the reference province.
        Assert.Equal({"1500", "TO", "CN"}, {AnitIO.Prog.Clima.Alt.ToString, AnitIO.Prog.Clima.Sigla, AnitIO.Prog.Clima.SiglaRif})
        ' Sestriere lies at 44°57' N, 6°52' E: the same degrees typed again keep the minutes.
        tasto("TxtLatGr_KeyUp", frm.txtLatGr)
        tasto("TxtLongGr_KeyUp", frm.txtLongGr)
        Assert.Equal({"44", "57", "6", "52"}, {frm.txtLatGr.Text, frm.txtLatPr.Text, frm.txtLongGr.Text, frm.txtLongPr.Text})
        Assert.Equal({57, 52}, {AnitIO.Prog.Clima.LatMin, AnitIO.Prog.Clima.LongMin})
    End Sub

    <Fact>
    Public Sub UnComuneHaAltitudineCoordinateGGEZona()
        ' The expected figures are those of the shipped database for this town. Ims and RhoA are
        ' checked only within a range.
        Dim c As ClsClima = Comune("MI", 6)
        Assert.Equal("Milano", c.Comune)
        Assert.Equal("MILANO", c.Prov)
        Assert.Equal(122, c.Alt)
        Assert.Equal({45, 27, 51}, {c.LatGr, c.LatMin, c.LatSec})
        Assert.Equal(2404, c.GG)
        Assert.Equal("E", c.ZC)
        Assert.Equal(183, c.Drisc)
        Assert.Equal(1.7, c.Te(1), 6)
        Assert.Equal(-5, c.Tprog, 6)
        Assert.InRange(c.Ims, 250, 290)
        Assert.InRange(c.RhoA, 1.2, 1.25)
    End Sub

    <Theory>
    <InlineData(0, "")>
    <InlineData(600, "A")>
    <InlineData(3001, "F")>
    Public Sub LaZonaSegueIGradiGiorno(gg As Double, zona As String)
        ' The zone is read from GG alone: 0 gives no zone, 600 falls in A, 3001 in F.
        Assert.Equal(zona, ClsClima.ZonaDaGG(gg))
    End Sub

    <Fact>
    Public Sub LaTemperaturaSiCorreggeConLaQuota()
        ' Gradient 1/178 K/m in northern Italy, 1/200 K/m elsewhere; the relative humidity stays that of the province.
        Dim mi As ClsClima = Comune("MI", 6), rm As ClsClima = Comune("RM", 9)
        Dim te1 As Double = mi.Te(7), ur As Double = mi.Urel(7), tr As Double = rm.Te(7)
        ' Worked: 178 m × 1/178 K/m lowers July Te by exactly 1 K in Milan, and 200 m × 1/200 K/m
        ' does the same in Rome.
        mi.Alt += 178
        rm.Alt += 200
        Assert.Equal(te1 - 1, mi.Te(7), 6)
        Assert.Equal(tr - 1, rm.Te(7), 6)
        Assert.Equal(ur, mi.Urel(7), 6)
        ' Press follows the corrected temperature while Urel is kept, so the vapour pressure is
        ' Urel · Psat(Te − 1). The design temperature Tprog also drops by 1 K, from −5 to −6.
        Assert.Equal(ur * ClsClima.Psat(te1 - 1), mi.Press(7), 6)
        Assert.Equal(-6, mi.Tprog, 6)
    End Sub

    <Fact>
    Public Sub IGradiGiornoDellaNormaSoloConLEdizione2016()
        Dim c As ClsClima = Comune("TO", 10)
        ' With IndNorma 0, IndGG = 1 leaves GG at 2617. Only with IndNorma 1 as well does the
        ' alternative figure (still zone E) appear, and going back to IndGG 0 restores 2617.
        c.IndGG = 1
        Assert.Equal(2617, c.GG)
        c.IndNorma = 1
        Assert.NotEqual(2617, c.GG)
        Assert.InRange(c.GG, 2400, 2900)
        Assert.Equal("E", c.ZC)
        c.IndGG = 0
        Assert.Equal(2617, c.GG)
    End Sub

    <Fact>
    Public Sub LaSerieOrariaRiproduceIMesi()
        Dim p As ClsProgApollo = Progetto("PA", 8)
        Dim o As ClsClimaOra = p.ClimaOra
        ' The series has Nt + 1 entries because hours are numbered from 1, as the month ranges
        ' starting at h + 1 show. January covers hours 1..744 (31 · 24), and February starts at
        ' 745.
        Assert.Equal(Nt + 1, o.TeOra.Length)
        Dim h As Integer = 0
        For m As Integer = 1 To 12
            Dim ore = Enumerable.Range(h + 1, ClsClima.GiorniMese(m) * 24).ToList
            Assert.Equal(p.Clima.Te(m), ore.Average(Function(i) o.TeOra(i)), 6)
            For j As Integer = 0 To 8
                Dim jj As Integer = j
                ' The hourly radiation for each of the nine orientations j sums, in thousandths,
                ' to the monthly Irr(m, j).
                Assert.Equal(p.Clima.Irr(m, j), ore.Sum(Function(i) o.RadOraOrient(i, jj)) / 1000, 6)
            Next
            h += ore.Count
        Next
        ' Night without sun, south brighter than north in winter, direct plus diffuse make the horizontal.
        Assert.Equal(0, o.RadOraOrient(1, 0))
        Assert.True(p.Clima.Irr(1, 1) > 2 * p.Clima.Irr(1, 5))
        Assert.Equal(o.RadOraOrient(4000, 0), o.RadDirHora(4000) + o.RadDiffHora(4000), 6)
        ' A new town makes the hourly copy again.
        p.Clima.IndNorma = 0
        ' A change to the climate must make ClimaOra return a new series rather than the instance
        ' fetched earlier.
        Assert.NotSame(o, p.ClimaOra)
    End Sub

    <Theory>
    <InlineData("AG", 2, 3.2, 3.0, 3.2, 3.0, 2.6)>
    <InlineData("PA", 8, 3.2, 3.0, 3.2, 3.0, 2.6)>
    Public Sub ILimitiSeguonoZonaEPeriodo(sigla As String, id As Integer, rif15 As Double, rif21 As Double, lim15 As Double, lim21 As Double, detr As Double)
        Dim p As ClsProgApollo = Progetto(sigla, id)
        ' The same zone gives the same limits, so AG and PA share one row of expected values. The
        ' second period (AnnoLim 1) also brings Udetr into the check.
        Assert.Equal({rif15, lim15}, {p.Urif(3), p.Ulim(3)})
        p.AnnoLim = 1
        Assert.Equal({rif21, lim21, detr}, {p.Urif(3), p.Ulim(3), p.Udetr(3)})
    End Sub

    <Fact>
    Public Sub IDatiDellEdificioMostranoILimiti()
        Dim p As ClsProgApollo = Progetto("MI", 6)
        Principale()
        Using frm As New FrmDatiEdif
            ' Show is needed here: Visible on a control of a form that was never shown reads
            ' False.
            frm.Show()
            Assert.Equal("E", frm.lblZona.Text)
            frm.RbtTipoProg3.Checked = True
            frm.RbtDestPriv.Checked = True
            Assert.Equal({"Dal 1° ottobre 2015 al 31 dicembre 2020", "Dal 1° gennaio 2021"}, frm.cboPeriodo.Items.Cast(Of String).ToArray)
            frm.cboPeriodo.SelectedIndex = 1
            ' In the second period of this project type, grid row 0 is hidden and row 1 gives 1.4.
            Assert.False(frm.GrdUlim.Rows(0).Visible)
            Assert.Equal(1.4, CDbl(frm.GrdUlim.Rows(1).Cells(0).Value))
            ' Private use and an existing building enable the deduction box, which shows U_w,bonus.
            Assert.True(frm.ChkDetr.Visible)
            frm.ChkDetr.Checked = True
            Assert.True(frm.GrdUlim.Rows(2).Visible)
            Assert.Equal(1.3, CDbl(frm.GrdUlim.Rows(2).Cells(0).Value))
            ' Public use hides the deduction box and also clears Bdetr in the project, not just on
            ' the form.
            frm.RbtDestPubb.Checked = True
            Assert.False(frm.ChkDetr.Visible)
            Assert.False(p.Bdetr)
            frm.RbtDestPriv.Checked = True
            frm.RbtTipoProg0.Checked = True
            Assert.False(frm.ChkDetr.Visible)
            Assert.True(frm.GrdUlim.Rows(0).Visible)
            Assert.Equal(1.4, CDbl(frm.GrdUlim.Rows(0).Cells(0).Value))
        End Using
    End Sub

    <Fact>
    Public Sub IGraficiMostranoMesiEOre()
        Progetto("RM", 9)
        Principale()
        Using frm As New FrmRadI
            frm.Show()
            ' The Activated handler, which fills the charts, is called directly. The monthly chart
            ' has 12 points; the hourly charts have Nt, hours 1..Nt without index 0.
            frm.FrmClimaOra_Activated(frm, EventArgs.Empty)
            frm.RbtGrafIrrSud.Checked = True
            Assert.Equal(12, frm.ChrCli.Series(0).Points.Count)
            Assert.Equal(Nt, frm.ChrTemp.Series("serieTemp").Points.Count)
            Assert.Equal(Nt, frm.ChrRad.Series("serieRadOraTot").Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnaLocalitaUtenteSiSalvaESiRiapre()
        Dim csv As String = Path.GetTempFileName()
        ' The lines are a header, then name;alt;lat;lon with decimal commas (46,25 is 46° plus
        ' 0.25 · 60 = 15'), then one row per month. Te is m − 3, and column H1 is 12 · m.
        Dim righe As New List(Of String) From {"nome;alt;lat;lon", "Rifugio;1500;46,25;11,5", "mese;Te;Pv;H0;H1;H2;H3;H4;H5;H6;H7;H8"}
        For m As Integer = 1 To 12
            righe.Add($"{m};{m - 3};{400 + 10 * m};{10 * m};{12 * m};9;8;7;6;7;8;9")
        Next
        File.WriteAllLines(csv, righe)
        Dim c As New ClsClima
        c.LeggiCsv(csv)
        ' A location read from a CSV gets IndNorma −1 and its own zone (F here), not a town of the
        ' standard.
        Assert.Equal(-1, c.IndNorma)
        Assert.Equal("F", c.ZC)
        Dim db As String = Path.GetTempFileName()
        ' The template is copied so that saving never writes into the shipped file.
        File.Copy(Path.Combine(AnitIO.percorsoAppl, "PROG", "progApollo.mdb"), db, True)
        ' Into a copy of the project template, through the program's OLE DB connection as ClsProgApollo.Salva/Apri do.
        Dim cnn = c.ConnCliUte
        cnn.ConnectionString = AnitIO.StringaConn(TipoConn.MDB, db, "")
        cnn.Open()
        Try
            c.SalvaUte(cnn)
            Dim r As New ClsClima
            ' Reopened by the ID that SalvaUte leaves in c; the monthly Te, Press, Irr and GG must
            ' come back unchanged.
            r.ApriUte(cnn, c.ID)
            Assert.Equal({"Rifugio", "1500", "46", "15"}, {r.Comune, r.Alt.ToString, r.LatGr.ToString, r.LatMin.ToString})
            For m As Integer = 1 To 12
                Assert.Equal(c.Te(m), r.Te(m), 6)
                Assert.Equal(c.Press(m), r.Press(m), 6)
                Assert.Equal(12 * m, r.Irr(m, 1), 6)
            Next
            Assert.Equal(c.GG, r.GG, 6)
        Finally
            cnn.Close()
        End Try
    End Sub

End Class
