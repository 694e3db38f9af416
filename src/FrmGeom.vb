' Edits the geometry of one window object: each time the form is activated, it loads the object's
' dimensions, configures labels, panels and images from Tipo and BOpa, and shows the derived
' areas. Each KeyUp handler parses its text box into the matching property and refreshes the
' derived values. Controllo then colours any dimension that does not fit in red. All handlers read
' and write the shared finestra field, so the caller can assign a different object before the form
' is next activated.
Imports it.anit.base

Public Class FrmGeom
    ''' <summary>
    ''' Read again on every activation, so replacing this object takes effect the next time the form
    ''' gains focus.
    ''' </summary>
    Public finestra As New ClsFinestraApollo(Prog.Clima)

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent so that Inizializza receives a form whose controls
        ' already exist.
        Inizializza(Me)
    End Sub

    Private Sub FrmGeom_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        txtDescr.Text = finestra.Descr
        ' A Tipo below 1 leaves every control as it was, apart from the description.
        If finestra.Tipo >= 1 Then
            If finestra.Tipo = 9 Then
                ' Choose is 1-based, so BOpa 0, 1 and 2 pick imlFin0.Images(8), imlFin1.Images(4)
                ' and imlFin2.Images(2).
                imgFin.Image = Choose(finestra.BOpa + 1, imlFin0.Images(8), imlFin1.Images(4), imlFin2.Images(2))
                pnlL.Visible = False
                ' With Tipo 9, the dimension panel is hidden and the area boxes become editable,
                ' so areas are typed in directly instead of derived. Union merges the two panels'
                ' boxes with txtAw and drops duplicates.
                For Each t As TextBox In pnlAg.Controls.OfType(Of TextBox).Union(pnlAp.Controls.OfType(Of TextBox)).Union(New TextBox() {txtAw})
                    With t
                        .ReadOnly = False
                        .BorderStyle = BorderStyle.Fixed3D
                        .BackColor = Color.White
                    End With
                Next

            Else
                pnlL.Visible = True
                ' For every other Tipo, the area boxes are read-only and only display values
                ' computed from the dimensions.
                For Each t As TextBox In pnlAg.Controls.OfType(Of TextBox).Union(pnlAp.Controls.OfType(Of TextBox)).Union(New TextBox() {txtAw})
                    With t
                        .ReadOnly = True
                        .BorderStyle = BorderStyle.FixedSingle
                        .BackColor = AnitGraf.colApollo
                    End With
                Next
                Select Case finestra.BOpa
                    Case 0
                        imgFin.Image = imlFin0.Images(finestra.Tipo - 1) 'impostazione dell'immagine
                        'gestione della visibilità dei singoli controlli
                        'larghezza
                        ToolTip1.SetToolTip(lblLg, "Larghezza della lastra vetrata")
                        lblLg_ped.Text = "g"
                        'altezza
                        If finestra.Tipo > 4 Then   'vetrate allineate
                            'due altezze
                            pnlHg2.Visible = True
                            ToolTip1.SetToolTip(lblHg, "Altezza della lastra vetrata superiore")
                            lblHg_ped.Text = "g1"
                            ToolTip1.SetToolTip(lblHg2, "Altezza della lastra vetrata inferiore")
                            lblHg2_ped.Text = "g2"
                        Else
                            ' With a single height, Hg2 is cleared so it no longer adds to the
                            ' height check in Controllo or to the derived areas.
                            finestra.Hg2 = 0
                            pnlHg2.Visible = False
                            'una sola altezza
                            ToolTip1.SetToolTip(lblHg, "Altezza della lastra vetrata")
                            lblHg_ped.Text = "g"
                        End If
                    Case 1
                        ' This image list is offset by 5, so Tipo 5 maps to index 0.
                        imgFin.Image = imlFin1.Images(finestra.Tipo - 5) 'impostazione dell'immagine
                        'gestione della visibilità dei singoli controlli
                        'larghezza
                        ToolTip1.SetToolTip(lblLg, "Larghezza della lastra vetrata")
                        lblLg_ped.Text = "g"
                        'altezza
                        If finestra.Tipo > 4 Then   'vetrate allineate
                            'due altezze
                            pnlHg2.Visible = True
                            ToolTip1.SetToolTip(lblHg, "Altezza della lastra vetrata")
                            lblHg_ped.Text = "g"
                            ToolTip1.SetToolTip(lblHg2, "Altezza del pannello opaco")
                            lblHg2_ped.Text = "p"

                        End If
                    Case 2
                        imgFin.Image = imlFin2.Images(finestra.Tipo - 1) 'impostazione dell'immagine
                        'gestione della visibilità dei singoli controlli
                        'larghezza
                        ToolTip1.SetToolTip(lblLg, "Lunghezza del pannello opaco")
                        lblLg_ped.Text = "p"
                        'altezza
                        finestra.Hg2 = 0
                        pnlHg2.Visible = False
                        'una sola altezza
                        ToolTip1.SetToolTip(lblHg, "Altezza del pannello opaco")
                        lblHg_ped.Text = "p"
                End Select

                ' Only this branch fills the dimension boxes; with Tipo 9 they sit on the hidden
                ' panel.
                txtLw.Text = finestra.Lw.ToString("0.00")
                txtHw.Text = finestra.Hw.ToString("0.00")
                txtLg.Text = finestra.Lg.ToString("0.00")
                txtHg1.Text = finestra.Hg.ToString("0.00")
                txtHg2.Text = finestra.Hg2.ToString("0.00")
            End If
            ' Applies to every Tipo, including 9: BOpa 0 shows only pnlAg, 1 shows both panels,
            ' and 2 shows only pnlAp.
            Select Case finestra.BOpa
                Case 0
                    pnlAg.Visible = True
                    pnlAp.Visible = False
                Case 1
                    pnlAg.Visible = True
                    pnlAp.Visible = True
                Case 2
                    pnlAg.Visible = False
                    pnlAp.Visible = True
            End Select
            ScriviA()
            Controllo()
        End If
    End Sub
    Private Sub ScriviA()
        With finestra
            ' The areas and joint lengths are read back from finestra, so they reflect whatever
            ' its properties last computed.
            txtAw.Text = .Area.ToString("0.00")
            txtAg.Text = .Trasp.Area.ToString("0.00")
            txtAp.Text = .Pann.Area.ToString("0.00")
            lblAf.Text = .Telaio.Area.ToString("0.00")
            txtLunghG.Text = .GiuntoTrasp.LunghTot.ToString("0.00")
            txtLunghP.Text = .GiuntoPann.LunghTot.ToString("0.00")
        End With
    End Sub
    Private Sub Controllo()
        ' The combined width of all sashes must fit the window width, e.g. Lg 0.60 with NrAnte 2
        ' gives 1.20, which exceeds Lw 1.10 and turns the box red.
        txtLg.BackColor = If(finestra.Lg * finestra.NrAnte > finestra.Lw, Color.Red, Color.White)
        ' Both height boxes are flagged together because their sum is what is checked, e.g. Hg
        ' 1.00 and Hg2 0.50 against Hw 1.40.
        If finestra.Hg + finestra.Hg2 > finestra.Hw Then
            txtHg1.BackColor = Color.Red
            txtHg2.BackColor = Color.Red
        Else
            txtHg1.BackColor = Color.White
            txtHg2.BackColor = Color.White
        End If
        ' A frame area of exactly zero is flagged.
        lblAf.BackColor = If(finestra.Telaio.Area = 0, Color.Red, AnitGraf.colApollo)
    End Sub

    Private Sub TxtLw_KeyUp(sender As Object, e As EventArgs) Handles txtLw.KeyUp
        ' The text is re-parsed on every key release, after VirgPunto converts the decimal comma,
        ' so partial input such as "1," is stored immediately.
        finestra.Lw = AnitUtil.Val(AnitUtil.VirgPunto(txtLw.Text))
        ScriviA()
        Controllo()
    End Sub

    Private Sub TxtHw_KeyUp(sender As Object, e As EventArgs) Handles txtHw.KeyUp
        finestra.Hw = AnitUtil.Val(AnitUtil.VirgPunto(txtHw.Text))
        ScriviA()
        Controllo()
    End Sub

    Private Sub TxtLg_KeyUp(sender As Object, e As EventArgs) Handles txtLg.KeyUp
        finestra.Lg = AnitUtil.Val(AnitUtil.VirgPunto(txtLg.Text))
        ScriviA()
        Controllo()
    End Sub
    Private Sub TxtHg1_KeyUp(sender As Object, e As EventArgs) Handles txtHg1.KeyUp
        finestra.Hg = AnitUtil.Val(AnitUtil.VirgPunto(txtHg1.Text))
        ScriviA()
        Controllo()
    End Sub

    Private Sub TxtHg2_KeyUp(sender As Object, e As EventArgs) Handles txtHg2.KeyUp
        finestra.Hg2 = AnitUtil.Val(AnitUtil.VirgPunto(txtHg2.Text))
        ScriviA()
        Controllo()
    End Sub

    Private Sub TxtAw_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAw.KeyUp
        ' Setting the total area refreshes the three component areas but not the joint lengths.
        finestra.Area = AnitUtil.Val(AnitUtil.VirgPunto(txtAw.Text))
        lblAf.Text = finestra.Telaio.Area.ToString("0.00")
        txtAg.Text = finestra.Trasp.Area.ToString("0.00")
        txtAp.Text = finestra.Pann.Area.ToString("0.00")
        Controllo()
    End Sub

    Private Sub TxtAg_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAg.KeyUp
        ' Only the frame area is refreshed after this, since it is the value shown as depending on
        ' the glass area.
        finestra.Trasp.Area = AnitUtil.Val(AnitUtil.VirgPunto(txtAg.Text))
        lblAf.Text = finestra.Telaio.Area.ToString("0.00")
        Controllo()
    End Sub

    Private Sub TxtAp_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAp.KeyUp
        finestra.Pann.Area = AnitUtil.Val(AnitUtil.VirgPunto(txtAp.Text))
        lblAf.Text = finestra.Telaio.Area.ToString("0.00")
        Controllo()
    End Sub
    Private Sub TxtLunghG_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLunghG.KeyUp
        ' Joint lengths are stored without refreshing any other field or running Controllo.
        finestra.GiuntoTrasp.LunghTot = AnitUtil.Val(AnitUtil.VirgPunto(txtLunghG.Text))
    End Sub
    Private Sub TxtLunghP_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLunghP.KeyUp
        finestra.GiuntoPann.LunghTot = AnitUtil.Val(AnitUtil.VirgPunto(txtLunghP.Text))
    End Sub

    Private Sub TxtDescr_Validated(sender As Object, e As EventArgs) Handles txtDescr.Validated
        ' A window deleted from the list (or of a replaced project) has no name or node to update.
        If Not Prog.Finestre.Contains(finestra) Then Exit Sub
        ' The window is excluded from the set passed to GetUniqueName, so keeping its own current
        ' name does not count as a clash.
        Dim S As String = GetUniqueName(Prog.Finestre.Except(New ClsFinestraApollo() {finestra}), txtDescr.Text)
        txtDescr.Text = S
        finestra.Descr = S
        ' Relies on the children of the ndFinestre node being in the same order as Prog.Finestre,
        ' so the list index also addresses the tree node.
        FrmMainApollo.TrvProg.Nodes(0).Nodes("ndFinestre").Nodes(Prog.Finestre.IndexOf(finestra)).Text = finestra.Descr
    End Sub

End Class
