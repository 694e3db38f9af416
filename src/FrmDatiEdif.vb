' Edits the building data held in the shared Prog object: the intervention type, public or private
' use, the tax-deduction flag and the limit period. It also shows the matching transmittance
' limits in GrdUlim. Load copies Prog into the controls, and the change handlers fired by those
' assignments write back into Prog and set visibility, so those handlers also run during Load.
' Choosing the use rebuilds the period list, and its selection calls AggiornaU to refresh the
' grid. A user-entered transmittance is read back from GrdUlimUte into Prog.Uute.
Imports it.anit.base
Public Class FrmDatiEdif

    ' Costruttore
    Public Sub New()

        InitializeComponent()
        Inizializza(Me)

        ' The grid has three fixed rows. The Tag on rows 0 and 1 is matched against the
        ' intervention radio-button tags, while row 2 has no Tag and is shown only while ChkDetr
        ' is checked.
        With GrdUlim
            .Rows.Add(3)
            .Rows(0).HeaderCell.Value = "Trasmittanza dell'edificio di riferimento U_w,rif [W/m²K]"
            .Rows(1).HeaderCell.Value = "Trasmittanza massima requisiti minimi U_w,lim [W/m²K]"
            .Rows(2).HeaderCell.Value = "Trasmittanza massima detrazioni fiscali U_w,bonus [W/m²K]"

            .Rows(2).Visible = False

            .Rows(0).Tag = "Urif"
            .Rows(1).Tag = "Ulim"

        End With

    End Sub

    ' handles
#Region "Handles"

    ' form
    Private Sub FrmDatiEdif_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Global.Apollo.My.Settings.BShow Then
            Using frm As New FrmPopup
                frm.sTesto = "La nuova versione di APOLLO 1.1 è aggiornata con le indicazioni del DM 28/10/2025 che introduce i nuovi requisiti minimi a partire dal 3 giugno 2026."
                frm.ShowDialog()
            End Using
        End If
        pnlNorma.BringToFront()

        ' First() needs a radio button whose TabIndex equals Prog.TipoInterv. Checking it fires
        ' RbtTipoProg_CheckedChanged, which can hide ChkDetr and so clear both the box and
        ' Prog.Bdetr.
        GrpTipoProg.Controls.OfType(Of RadioButton) _
                        .Where(Function(rbt) CByte(rbt.TabIndex) = Prog.TipoInterv) _
                        .First().Checked = True

        ChkDetr.Checked = Prog.Bdetr

        ' Checking the use button rebuilds cboPeriodo, so the following assignment reselects
        ' Prog.AnnoLim in the new list.
        GrpDestUso.Controls.OfType(Of RadioButton) _
                        .Where(Function(rbt) CByte(rbt.Tag) = Prog.DestUsoIsPriv) _
                        .First().Checked = True


        cboPeriodo.SelectedIndex = Prog.AnnoLim

        lblZona.Text = Prog.Clima.ZC

    End Sub

    ' groupbox
    Private Sub RbtTipoProg_CheckedChanged(sender As Object, e As EventArgs) Handles RbtTipoProg0.CheckedChanged,
            RbtTipoProg1.CheckedChanged, RbtTipoProg2.CheckedChanged, RbtTipoProg3.CheckedChanged, RbtTipoProg4.CheckedChanged

        Dim rbt As RadioButton = CType(sender, RadioButton)

        If rbt.Checked Then
            Prog.TipoInterv = CType(CByte(rbt.TabIndex), ClsProg.TipoIntervento)

            ChkDetr.Visible = (Prog.DestUsoIsPriv = 1) AndAlso Prog.Bdetrlim
            pnlUlim.Visible = True

            ' Only rows 0 and 1 are tested. A row shows when the button's Tag contains its Tag,
            ' e.g. a Tag holding both "Urif" and "Ulim" shows both rows.
            For Each dgrR As DataGridViewRow In {GrdUlim.Rows(0), GrdUlim.Rows(1)}
                dgrR.Visible = (rbt.Tag.ToString.Contains(dgrR.Tag.ToString))
            Next
        End If

    End Sub
    Private Sub RbtTipoProg5_CheckedChanged(sender As Object, e As EventArgs) Handles RbtTipoProg5.CheckedChanged

        Dim rbt As RadioButton = CType(sender, RadioButton)

        If rbt.Checked Then
            Prog.TipoInterv = CType(CByte(rbt.TabIndex), ClsProg.TipoIntervento)
            ' This intervention type has no limits grid and no deduction option, and hiding
            ' ChkDetr also clears the deduction flag.
            ChkDetr.Visible = False
            pnlUlim.Visible = False
        End If

    End Sub
    Private Sub ChkDetr_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDetr.CheckedChanged
        Prog.Bdetr = ChkDetr.Checked
        GrdUlim.Rows(2).Visible = ChkDetr.Checked
    End Sub
    ''' <summary>
    ''' Hiding the box also unchecks it, which through ChkDetr_CheckedChanged sets Prog.Bdetr to
    ''' False and hides row 2.
    ''' </summary>
    Private Sub ChkDetr_VisibleChanged(sender As Object, e As EventArgs) Handles ChkDetr.VisibleChanged
        If Not ChkDetr.Visible Then
            ChkDetr.Checked = False
        End If
    End Sub

    Private Sub RbtDest_CheckedChanged(sender As Object, e As EventArgs) Handles RbtDestPubb.CheckedChanged, RbtDestPriv.CheckedChanged

        Dim rbt As RadioButton = CType(sender, RadioButton)

        If rbt.Checked Then
            Prog.DestUsoIsPriv = CByte(rbt.Tag)

            ChkDetr.Visible = (Prog.DestUsoIsPriv = 1) AndAlso Prog.Bdetrlim

            cboPeriodo.Items.Clear()
            ' With the index at -1, CboPeriodo_SelectedIndexChanged skips its work while the list
            ' is being refilled.
            cboPeriodo.SelectedIndex = -1
            For Each sPeriodo As String In Prog.PeriodoLim()
                cboPeriodo.Items.Add(sPeriodo)
            Next
            ' Clamps the stored period to the new list, e.g. AnnoLim 3 with two periods selects
            ' index 1. The selection handler then writes 1 back to Prog.AnnoLim and refreshes the
            ' grid.
            cboPeriodo.SelectedIndex = Math.Min(CInt(Prog.AnnoLim), cboPeriodo.Items.Count - 1)
        End If

    End Sub

#End Region

    ' datagrid
    Private Sub CboPeriodo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriodo.SelectedIndexChanged
        If cboPeriodo.SelectedIndex >= 0 Then
            Prog.AnnoLim = CByte(cboPeriodo.SelectedIndex)
            AggiornaU()
        End If
    End Sub

    Private Sub AggiornaU()
        With GrdUlim
            If .Rows.Count = 0 Then Exit Sub
            ' Shows element 3 of each of Prog's Urif, Ulim and Udetr in the single column.
            ' Clearing the current cell leaves no row highlighted.
            .Rows(0).Cells(0).Value = Prog.Urif(3) : .Rows(1).Cells(0).Value = Prog.Ulim(3) : .Rows(2).Cells(0).Value = Prog.Udetr(3)
            .CurrentCell = Nothing : .ClearSelection()
        End With
    End Sub

    Private Sub GrdUlimUte_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdUlimUte.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        ' Always reads row 0, column 0, whatever cell was edited. An empty cell becomes an empty
        ' string from Convert.ToString before it passes through AnitUtil.VirgPunto and
        ' AnitUtil.Val.
        Prog.Uute = AnitUtil.Val(AnitUtil.VirgPunto(Convert.ToString(GrdUlimUte.Rows(0).Cells(0).Value)))
    End Sub

End Class
