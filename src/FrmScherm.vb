' Lets the user set how a window's shading is calculated and shows the resulting solar factors as
' each input changes. Every handler writes one field of finestra.Scherm, then reads the derived
' values (GglSh, Fshut) back into the labels. Calculation type 0 means no shading panel; type 1
' loads the UNI/TS 11300 group through Carica11300 and type 2 the UNI EN 13363 group through
' Carica13363. Each Carica method re-sets its controls in a way that makes their change handlers
' run again, so the stored values are pushed through the same handlers as user edits.
Imports it.anit.base

Public Class FrmScherm

    ''' <summary>
    ''' Shared by every handler and built with Prog.Clima when the form is created; the form edits
    ''' this one object in place.
    ''' </summary>
    Public finestra As New ClsFinestra(Prog.Clima)

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        Me.InitializeComponent()

        ' Inizializza una nuova finestra, che servirà ad effettuare i calcoli
        ' Aggiunge eventuali inizializzazioni dopo la chiamata a InitializeComponent().
        Inizializza(Me)
        pnlInfo.BackColor = AnitGraf.colApollo

    End Sub

    ''' <summary>
    ''' Runs on every activation, so the controls are rebuilt from the stored values each time the
    ''' form regains focus.
    ''' </summary>
    Private Sub FrmScherm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        With finestra
            '-------------------------------------------------------------
            'CONTROLLI SULL'UTILIZZO DELLE SCHERMATURE METTERLI SE SI VUOLE
            'INIBIRE L'USO DELLE SCHERMATURE MOBILI
            '-------------------------------------------------------------
            RemoveHandler chkScherm.CheckedChanged, AddressOf ChkScherm_CheckedChanged
            ' The handler is detached here because, if attached, setting Checked to True would
            ' reset TipoCalc to 0 and lose the stored calculation type.
            chkScherm.Checked = True
            pnlScherm.Visible = False
            AddHandler chkScherm.CheckedChanged, AddressOf ChkScherm_CheckedChanged
            ' Forcing Checked to True first means a nonzero TipoCalc always produces a
            ' True-to-False change. That change fires the handler, which shows the panel and
            ' selects the stored type. With TipoCalc 0 nothing changes and the panel stays hidden.
            chkScherm.Checked = (finestra.Scherm.TipoCalc = 0)
            '-------------------------------------------------------------

            lblGgln.Text = .Trasp.Ggln.ToString("0.000")
            ' g_gl is taken as g_gl,n times 0.9; for example, 0.600 gives 0.540.
            lblGgl.Text = (.Trasp.Ggln * 0.9).ToString("0.000")
            lblGglSh.Text = .GglSh.ToString("0.000")
            lblFshut.Text = .Scherm.Fshut.ToString("0.000")
        End With

    End Sub

    Private Sub ChkScherm_CheckedChanged(sender As Object, e As EventArgs) Handles chkScherm.CheckedChanged

        If chkScherm.Checked Then
            finestra.Scherm.TipoCalc = 0
            pnlScherm.Visible = False
        Else
            pnlScherm.Visible = True
            ' Clearing every radio first guarantees that the matching one goes from False to True,
            ' so its CheckedChanged handler loads the right group. If no TabIndex equals TipoCalc,
            ' no radio ends up checked.
            GrpCalc.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = False)
            GrpCalc.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = (x.TabIndex = finestra.Scherm.TipoCalc))
        End If
    End Sub

    Private Sub Carica13363()
        grp13363.Visible = True
        With finestra.Scherm
            ' Clear-then-set makes RbtScherm_CheckedChanged run for the stored position, which
            ' refreshes the picture and labels.
            grp13363Besterna.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = False)
            grp13363Besterna.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = (x.TabIndex = .Besterna))
            ' Setting -1 first makes the next assignment a real change, so
            ' CboTipo_SelectedIndexChanged runs even when the index was already the same.
            cboColore.SelectedIndex = -1
            ' Convert.ToByte(True) is 1, so a Tipo above 3 drops by 5: a Tipo of 7 selects index
            ' 2, while a Tipo of 2 also selects index 2.
            cboColore.SelectedIndex = .Tipo - 5 * Convert.ToByte(.Tipo > 3)
            cboTrasm13363.SelectedIndex = -1
            ' Btrasm is 1-based: Btrasm 1 selects the first entry, matching the +1 in
            ' CboTrasm_SelectedIndexChanged.
            cboTrasm13363.SelectedIndex = .Btrasm - 1
            ' Written after the combo handlers have run, so these boxes end up holding the final
            ' Tau and Rho.
            txtTau.Text = .Tau.ToString
            txtRho.Text = .Rho.ToString
        End With
    End Sub
    Private Sub Carica11300()
        grp11300.Visible = True
        With finestra.Scherm
            cboTenda.SelectedIndex = -1
            ' A UNI EN 13363-1 colour kept shifted (5 to 8) has no entry here, so none is selected.
            cboTenda.SelectedIndex = If(.Tipo < cboTenda.Items.Count, .Tipo, -1)
            cboTrasm.SelectedIndex = -1
            cboTrasm.SelectedIndex = .Btrasm - 1
            grp11300Besterna.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = False)
            grp11300Besterna.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = (x.TabIndex = .Besterna))
            ' In this mode Fshut is shown in an editable box; TxtRid_KeyUp writes it back.
            txtRid.Text = .Fshut.ToString("0.000")
        End With
    End Sub

    ''' <summary>
    ''' Both lists write their index into Scherm.Tipo (a colour stored above 3 keeps its shift of 5,
    ''' the inverse of Carica13363). Derived values are read back only after the assignment.
    ''' </summary>
    Private Sub CboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTenda.SelectedIndexChanged, cboColore.SelectedIndexChanged
        Dim cbo As ComboBox = DirectCast(sender, ComboBox)
        If cbo.SelectedIndex >= 0 Then
            With finestra
                .Scherm.Tipo = cbo.SelectedIndex + If(cbo Is cboColore AndAlso .Scherm.Tipo > 3, 5, 0)
                ' Mode 1 shows Fshut directly, while the other mode shows Rho, which is read only
                ' after Tipo is assigned.
                If .Scherm.TipoCalc = 1 Then
                    txtRid.Text = .Scherm.Fshut.ToString("0.000")
                Else
                    txtRho.Text = .Scherm.Rho.ToString
                End If
                lblGglSh.Text = .GglSh.ToString("0.000")
                lblFshut.Text = .Scherm.Fshut.ToString("0.000")
            End With
        End If
    End Sub

    Private Sub CboTrasm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTrasm.SelectedIndexChanged, cboTrasm13363.SelectedIndexChanged
        Dim cbo As ComboBox = DirectCast(sender, ComboBox)
        If cbo.SelectedIndex >= 0 Then
            With finestra
                ' Inverse of the -1 in the Carica methods.
                .Scherm.Btrasm = cbo.SelectedIndex + 1
                If .Scherm.TipoCalc = 1 Then
                    txtRid.Text = .Scherm.Fshut.ToString("0.000")
                Else
                    txtTau.Text = .Scherm.Tau.ToString
                    txtRho.Text = .Scherm.Rho.ToString
                End If
                lblGglSh.Text = .GglSh.ToString("0.000")
                lblFshut.Text = .Scherm.Fshut.ToString("0.000")

            End With
        End If
    End Sub

    Private Sub RbtTenda_CheckedChanged(sender As Object, e As EventArgs) Handles rbtTendaInt.CheckedChanged, rbtTendaEst.CheckedChanged
        With DirectCast(sender, RadioButton)
            If .Checked Then
                ' The radio's TabIndex is the stored position, and it also serves as the image
                ' index in imlScherm.
                finestra.Scherm.Besterna = .TabIndex
                picScherm.Image = imlScherm.Images(finestra.Scherm.Besterna)
                ' Only the UNI/TS 11300 group has the editable reduction box, so only this handler
                ' refreshes it.
                txtRid.Text = finestra.Scherm.Fshut.ToString("0.000")
                lblGglSh.Text = finestra.GglSh.ToString("0.000")
                lblFshut.Text = finestra.Scherm.Fshut.ToString("0.000")
            End If
        End With
    End Sub

    Private Sub TxtRid_KeyUp(sender As Object, e As EventArgs) Handles txtRid.KeyUp
        With finestra
            ' Runs on every key release, so the labels follow each keystroke. The text goes
            ' through AnitUtil.VirgPunto before AnitUtil.Val parses it.
            .Scherm.Fshut = AnitUtil.Val(AnitUtil.VirgPunto(txtRid.Text))
            lblGglSh.Text = .GglSh.ToString("0.000")
            lblFshut.Text = .Scherm.Fshut.ToString("0.000")
        End With
    End Sub

    Private Sub RbtScherm_CheckedChanged(sender As Object, e As EventArgs) Handles rbtSchermInt.CheckedChanged, rbtSchermEst.CheckedChanged, rbtSchermIntegr.CheckedChanged
        With DirectCast(sender, RadioButton)
            If .Checked Then
                ' Same TabIndex-to-position mapping as RbtTenda_CheckedChanged, but used for the
                ' UNI EN 13363 group.
                finestra.Scherm.Besterna = .TabIndex
                picScherm.Image = imlScherm.Images(finestra.Scherm.Besterna)
                lblGglSh.Text = finestra.GglSh.ToString("0.000")
                lblFshut.Text = finestra.Scherm.Fshut.ToString("0.000")
            End If
        End With
    End Sub

    Private Sub TxtTau_KeyUp(sender As Object, e As EventArgs) Handles txtTau.KeyUp
        With finestra
            .Scherm.Tau = AnitUtil.Val(AnitUtil.VirgPunto(txtTau.Text))
            lblGglSh.Text = .GglSh.ToString("0.000")
            lblFshut.Text = .Scherm.Fshut.ToString("0.000")
        End With
    End Sub

    Private Sub TxtRho_KeyUp(sender As Object, e As EventArgs) Handles txtRho.KeyUp
        With finestra
            .Scherm.Rho = AnitUtil.Val(AnitUtil.VirgPunto(txtRho.Text))
            lblGglSh.Text = .GglSh.ToString("0.000")
            lblFshut.Text = .Scherm.Fshut.ToString("0.000")
        End With
    End Sub

    ''' <summary>
    ''' The radio's TabIndex is the calculation type; 1 and 2 pick which Carica method fills the
    ''' fields.
    ''' </summary>
    Private Sub RbtTipoCalc_CheckedChanged(sender As Object, e As EventArgs) Handles rbtTipoCalc1.CheckedChanged, rbtTipoCalc2.CheckedChanged
        With DirectCast(sender, RadioButton)
            If .Checked Then
                finestra.Scherm.TipoCalc = .TabIndex
                If finestra.Scherm.TipoCalc = 2 Then
                    Carica13363()
                ElseIf finestra.Scherm.TipoCalc = 1 Then
                    Carica11300()
                End If
            Else
                ' A radio that loses its check hides both groups; the one that gains it shows its
                ' own group through its Carica method.
                grp11300.Visible = False
                grp13363.Visible = False
            End If
        End With
    End Sub

    Private Sub BtnInfo_Click(sender As Object, e As EventArgs) Handles BtnInfo.Click
        Dim s_msg As String = ""
        ' The text explains the four quantities shown in the labels, including the 0.9 factor used
        ' for lblGgl.
        s_msg = s_msg + "- g_gl,n è la trasmittanza di energia totale per incidenza normale e rappresenta la capacità della stratigrafia vetrata di ridurre l’ingresso di una radiazione perpendicolare alle superfici vetrate." + vbCrLf
        s_msg = s_msg + "- g_gl è la trasmittanza di energia solare per un orientamento generico ed è pari a g_gl,n moltiplicato per 0,9 (così come suggerito dalla norma UNI/TS 11300-1 nella versione 2008)." + vbCrLf
        s_msg = s_msg + "- F_shut è il fattore di riduzione dell’energia solare incidente dovuto all’attivazione delle schermature definite nelle opzioni di calcolo." + vbCrLf
        s_msg = s_msg + "- g_tot è la trasmittanza di energia solare totale con schermature attive ed è pari a g_gl moltiplicato per F_shut. Il parametro g_tot è citato nella normativa anche come g_gl+sh" + vbCrLf
        MessageBox.Show(s_msg, "", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
