' Windows form that edits the Telaio of the ClsFinestra held in finestra: each handler writes one
' control's value into the model and then shows the resulting U with three decimals. On activation
' the controls are loaded from the model by unchecking and re-checking radio buttons and by
' resetting combo indices to -1, so that the CheckedChanged and SelectedIndexChanged handlers fire
' and cascade. The data-type choice shows its group, a material choice shows its sub-group, and
' the sub-group's radio button or combo then sets IndMat and TipoMat. Controls are matched to
' model codes through Tag and TabIndex, so those designer values must agree with the codes tested
' here. chkCalcU decides whether U is computed and read-only, or typed by hand.
Imports System.ComponentModel
Imports it.anit.base
Imports it.anit.base.AnitUtil

Public Class FrmTelai
    ''' <summary>
    ''' Public, so the form edits whichever ClsFinestra is stored here; its Telaio is read on each
    ''' activation and written by every handler below.
    ''' </summary>
    Public finestra As ClsFinestra = New ClsFinestra(Prog.Clima)

    Public Sub New()
        InitializeComponent()
        modCom.Inizializza(Me)
        ' Same colour that TxtUf_ReadOnlyChanged gives the U field when it is read-only.
        pnlPVC.BackColor = AnitGraf.colApollo
    End Sub

    Private Sub FrmTelai_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtDescr.Text = finestra.Telaio.Descr

        ' The handler is detached while resetting so the model's BcalcU is not cleared; the field
        ' is made editable as an unchecked box leaves it. Setting the stored value afterwards then
        ' raises CheckedChanged when it is True.
        RemoveHandler chkCalcU.CheckedChanged, AddressOf ChkCalcU_CheckedChanged
        chkCalcU.Checked = False
        txtUf.ReadOnly = False
        AddHandler chkCalcU.CheckedChanged, AddressOf ChkCalcU_CheckedChanged
        chkCalcU.Checked = finestra.Telaio.BcalcU


        ' Every radio button is cleared before the matching one is set, so that its CheckedChanged
        ' fires even if it was already checked, and the groups below are rebuilt from the current
        ' model. For example, TipoDato 1 checks the button whose Tag is "1".
        GrpCalc.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x As RadioButton)
                                                                   x.Checked = False
                                                               End Sub)
        GrpCalc.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x As RadioButton)

                                                                   x.Checked = CByte(x.Tag) = finestra.Telaio.TipoDato

                                                               End Sub)

    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        finestra.Telaio.Descr = txtDescr.Text
    End Sub
    ''' <summary>
    ''' Shared by both data-type buttons. Every material group is hidden first, on uncheck as well
    ''' as on check, so only the branch taken below makes a group visible again.
    ''' </summary>
    Private Sub RbtNorma_CheckedChanged(sender As Object, e As EventArgs) Handles rbtNorma11300.CheckedChanged, rbtNorma10077.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)


        PnlMat10077.Controls.OfType(Of GroupBox).Union({grp10077, grp11300}).ToList.ForEach(Sub(x As GroupBox)
                                                                                                x.Visible = False
                                                                                            End Sub)

        If rbt.Checked Then
            finestra.Telaio.TipoDato = CByte(rbt.Tag)
            If finestra.Telaio.TipoDato = 1 Then
                grp11300.Visible = True
                ' Kept aside because setting cboTelaio's index raises
                ' CboTelaio_SelectedIndexChanged, which overwrites TipoMat from the sub-combo's
                ' current selection.
                Dim spTel As Byte = finestra.Telaio.TipoMat
                ' Going through -1 forces SelectedIndexChanged even when the index is unchanged;
                ' the handlers ignore -1. The index reverses the mapping in
                ' CboTelaio_SelectedIndexChanged: IndMat 1 gives 0, 2 gives 1, 4 gives 2, 7 gives
                ' 5. The combo never produces IndMat 3.
                cboTelaio.SelectedIndex = -1
                cboTelaio.SelectedIndex = If(finestra.Telaio.IndMat >= 3, finestra.Telaio.IndMat - 2, finestra.Telaio.IndMat - 1)
                Select Case finestra.Telaio.IndMat
                    Case 2
                        cboTipoTelPvc.SelectedIndex = -1
                        cboTipoTelPvc.SelectedIndex = spTel - 1

                    Case 4, 5
                        cboTipoTelLegno.SelectedIndex = -1
                        cboTipoTelLegno.SelectedIndex = spTel - 1
                    Case 7
                        cboTipoTelMet.SelectedIndex = -1
                        cboTipoTelMet.SelectedIndex = spTel - 1
                End Select
            Else

                ' Cleared so that checking the material button below raises RbtMat_CheckedChanged,
                ' which shows the sub-group whose own VisibleChanged selects the IndMat button.
                grp10077.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x As RadioButton)
                                                                            x.Checked = False
                                                                        End Sub)

                grp10077.Visible = True

                Select Case finestra.Telaio.IndMat
                    Case 1, 2, 3
                        rbtMatPla.Checked = True
                    Case 4, 5
                        rbtMatLeg.Checked = True
                    Case 6, 7
                        rbtMatMet.Checked = True
                End Select

            End If

            ' The flag is set again whenever a parameter changes, before U is read back for
            ' display; the same line recurs in the handlers below.
            If chkCalcU.Checked Then finestra.Telaio.BcalcU = True


            txtUf.Text = finestra.Telaio.U.ToString("0.000")
        End If
    End Sub

    Private Sub RbtMat_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMatPla.CheckedChanged, rbtMatLeg.CheckedChanged, rbtMatMet.CheckedChanged


        ' Sub-groups are matched to the material buttons by TabIndex: only the group whose
        ' TabIndex equals the checked button's TabIndex stays visible.
        PnlMat10077.Controls.OfType(Of GroupBox).ToList.ForEach(Sub(x As GroupBox)
                                                                    x.Visible = False
                                                                End Sub)
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            PnlMat10077.Controls.OfType(Of GroupBox).ToList.ForEach(Sub(x As GroupBox)
                                                                        x.Visible = x.TabIndex = rbt.TabIndex
                                                                    End Sub)
            If chkCalcU.Checked Then finestra.Telaio.BcalcU = True

            txtUf.Text = finestra.Telaio.U.ToString("0.000")
        End If
    End Sub
    ''' <summary>
    ''' Runs when RbtMat_CheckedChanged shows a sub-group. Checking the button whose TabIndex equals
    ''' IndMat raises that button's own handler, which writes IndMat back and refreshes U.
    ''' </summary>
    Private Sub GrpMat10077_VisibleChanged(sender As Object, e As EventArgs) Handles grpPlast.VisibleChanged, grpLegno.VisibleChanged, grpMet.VisibleChanged
        Dim grp As GroupBox = CType(sender, GroupBox)

        If grp.Visible Then

            grp.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x As RadioButton)
                                                                   x.Checked = If(grp.Visible, x.TabIndex = finestra.Telaio.IndMat, False)
                                                               End Sub)
            ' Spess is held in metres and shown in millimetres: 0.068 shows as 68. TabIndex 2 is
            ' the wood group and 3 the metal group.
            If grp.TabIndex = 2 Then txtDlegno.Text = (finestra.Telaio.Spess * 1000).ToString()
            If grp.TabIndex = 3 Then
                txtDmet.Text = (finestra.Telaio.Spess * 1000).ToString()

                txtAfe.Text = finestra.Telaio.Afe.ToString("0.00")
                txtAfde.Text = finestra.Telaio.Afde.ToString("0.00")
                txtAfi.Text = finestra.Telaio.Afi.ToString("0.00")
                txtAfdi.Text = finestra.Telaio.Afdi.ToString("0.00")


                lblArea.Text = finestra.Telaio.Area.ToString("0.00")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The TabIndex of the metal button is the IndMat code. Only code 7 uses a thickness, read from
    ''' txtDmet in millimetres.
    ''' </summary>
    Private Sub RbtMet_CheckedChanged(sender As Object, e As EventArgs) Handles rbtMetSenza.CheckedChanged, rbtMetCon.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            finestra.Telaio.IndMat = Convert.ToByte(rbt.TabIndex)
            If finestra.Telaio.IndMat = 7 Then
                pnlSpessMet.Visible = True
                finestra.Telaio.Spess = Val(VirgPunto(txtDmet.Text)) / 1000
            Else
                pnlSpessMet.Visible = False
            End If

            If chkCalcU.Checked Then finestra.Telaio.BcalcU = True

            txtUf.Text = finestra.Telaio.U.ToString("0.000")
        End If
    End Sub
    ''' <summary>
    ''' Each keystroke stores the thickness in metres, "60" giving 0.06. Empty text gives 0.
    ''' </summary>
    Private Sub TxtDmet_KeyUp(sender As Object, e As EventArgs) Handles txtDmet.KeyUp
        finestra.Telaio.Spess = Val(VirgPunto(txtDmet.Text)) / 1000
        If chkCalcU.Checked Then finestra.Telaio.BcalcU = True

        txtUf.Text = finestra.Telaio.U.ToString("0.000")
    End Sub
    Private Sub TxtDlegno_KeyUp(sender As Object, e As EventArgs) Handles txtDlegno.KeyUp
        finestra.Telaio.Spess = Val(VirgPunto(txtDlegno.Text)) / 1000
        If chkCalcU.Checked Then finestra.Telaio.BcalcU = True

        txtUf.Text = finestra.Telaio.U.ToString("0.000")
    End Sub
    ''' <summary>
    ''' Code 1 hides the PVC panel and picture; the other plastic codes show them.
    ''' </summary>
    Private Sub RbtPla_CheckedChanged(sender As Object, e As EventArgs) Handles rbtPla1.CheckedChanged, rbtPla2.CheckedChanged, rbtPla3.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            finestra.Telaio.IndMat = Convert.ToByte(rbt.TabIndex)
            If finestra.Telaio.IndMat = 1 Then
                pnlPVC.Visible = False
                picPVC.Visible = False
            Else
                pnlPVC.Visible = True
                picPVC.Visible = True
            End If
            If chkCalcU.Checked Then finestra.Telaio.BcalcU = True

            txtUf.Text = finestra.Telaio.U.ToString("0.000")
        End If
    End Sub
    Private Sub RbtLegno_CheckedChanged(sender As Object, e As EventArgs) Handles rbtLegnoTen.CheckedChanged, rbtLegnoDuro.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        If rbt.Checked Then
            finestra.Telaio.IndMat = Convert.ToByte(rbt.TabIndex)
            ' Choosing a wood type also reads the thickness already typed, so Spess matches the
            ' visible field.
            finestra.Telaio.Spess = Val(VirgPunto(txtDlegno.Text)) / 1000

            If chkCalcU.Checked Then finestra.Telaio.BcalcU = True

            txtUf.Text = finestra.Telaio.U.ToString("0.000")
        End If
    End Sub

    ''' <summary>
    ''' Tag 1 to 4 selects Afe, Afde, Afi or Afdi. The projected areas (Afe, Afi) may exceed Area by
    ''' up to 0.011: with Area 1.20, 1.21 passes and 1.22 is flagged. The developed areas (Afde,
    ''' Afdi) must be positive.
    ''' </summary>
    Private Sub TxtA_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAfe.KeyUp, txtAfde.KeyUp, txtAfi.KeyUp, txtAfdi.KeyUp
        Dim bErr As Boolean = False
        Dim txt As TextBox = CType(sender, TextBox)
        Select Case CInt(txt.Tag)
            Case 1
                finestra.Telaio.Afe = Val(VirgPunto(txt.Text))
                If finestra.Telaio.Afe > finestra.Telaio.Area + 0.011 Then errArea.SetError(txt, "L'area proiettata non può essere maggiore dell'area del telaio") : bErr = True Else errArea.SetError(txt, "")

            Case 2
                finestra.Telaio.Afde = Val(VirgPunto(txt.Text))
                If finestra.Telaio.Afde <= 0 Then errArea.SetError(txt, "Inserisci un valore positivo") : bErr = True Else errArea.SetError(txt, "")
            Case 3
                finestra.Telaio.Afi = Val(VirgPunto(txt.Text))
                If finestra.Telaio.Afi > finestra.Telaio.Area + 0.011 Then errArea.SetError(txt, "L'area proiettata non può essere maggiore dell'area del telaio") : bErr = True Else errArea.SetError(txt, "")

            Case 4
                finestra.Telaio.Afdi = Val(VirgPunto(txt.Text))
                If finestra.Telaio.Afdi <= 0 Then errArea.SetError(txt, "Inserisci un valore positivo") : bErr = True Else errArea.SetError(txt, "")

        End Select
        ' Cross-check: a projected area must not exceed its developed area. Messages are cleared
        ' only when bErr is False, so an error set above for the same box is not wiped here.
        If finestra.Telaio.Afe > finestra.Telaio.Afde Then
            errArea.SetError(txtAfde, "L'area proiettata non può essere maggiore dell'area sviluppata")
            errArea.SetError(txtAfe, "L'area proiettata non può essere maggiore dell'area sviluppata")
            bErr = True
        Else
            If Not bErr Then
                errArea.SetError(txtAfde, "")
                errArea.SetError(txtAfe, "")
            End If
        End If

        If finestra.Telaio.Afi > finestra.Telaio.Afdi Then
            errArea.SetError(txtAfdi, "L'area proiettata non può essere maggiore dell'area sviluppata")
            errArea.SetError(txtAfi, "L'area proiettata non può essere maggiore dell'area sviluppata")
            bErr = True
        Else
            If Not bErr Then
                errArea.SetError(txtAfdi, "")
                errArea.SetError(txtAfi, "")
            End If
        End If
        If chkCalcU.Checked Then finestra.Telaio.BcalcU = True
        ' While any error stands, the U field is emptied rather than showing a value computed from
        ' rejected input.
        txtUf.Text = If(bErr, "", finestra.Telaio.U.ToString("0.000"))
    End Sub


    Private Sub TxtUf_KeyUp(sender As Object, e As EventArgs) Handles txtUf.KeyUp

        ' Val only accepts '.' as the decimal separator and stops at the first other character, so
        ' a comma becomes a dot first: "1,5" reads as 1.5.
        finestra.Telaio.U = Val(VirgPunto(txtUf.Text))


    End Sub
    ''' <summary>
    ''' Checking shows the computed U and locks the field. Unchecking keeps whatever the field shows
    ''' as the manual value: "1,350" is stored as 1.35.
    ''' </summary>
    Private Sub ChkCalcU_CheckedChanged(sender As Object, e As EventArgs) Handles chkCalcU.CheckedChanged
        finestra.Telaio.BcalcU = chkCalcU.Checked

        If finestra.Telaio.BcalcU Then
            txtUf.Text = finestra.Telaio.U.ToString("0.000")
            txtUf.ReadOnly = True

        Else

            finestra.Telaio.U = Val(VirgPunto(txtUf.Text))

            txtUf.ReadOnly = False
        End If

    End Sub
    ''' <summary>
    ''' Closing any material combo sets the flag again even if no new item was picked.
    ''' </summary>
    Private Sub CboTelaio_DropDownClosed(sender As Object, e As EventArgs) Handles cboTelaio.DropDownClosed, cboTipoTelPvc.DropDownClosed, cboTipoTelLegno.DropDownClosed,
                                            cboTipoTelMet.DropDownClosed

        If chkCalcU.Checked Then finestra.Telaio.BcalcU = True

    End Sub
    Private Sub CboTelaio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTelaio.SelectedIndexChanged
        If cboTelaio.SelectedIndex >= 0 Then
            ' Combo positions map to IndMat codes skipping 3: index 0 gives 1, 1 gives 2, 2 gives
            ' 4, and 5 gives 7.
            finestra.Telaio.IndMat = CByte(cboTelaio.SelectedIndex + 1)
            If finestra.Telaio.IndMat >= 3 Then finestra.Telaio.IndMat += 1
            cboTipoTelLegno.Visible = False : cboTipoTelMet.Visible = False : cboTipoTelPvc.Visible = False
            ' Only codes 2, 4, 5 and 7 have a sub-type combo; for the others TipoMat is left
            ' unchanged. A sub-combo with no selection gives TipoMat 0.
            Select Case finestra.Telaio.IndMat
                Case 2
                    cboTipoTelPvc.Visible = True
                    finestra.Telaio.TipoMat = CByte(cboTipoTelPvc.SelectedIndex + 1)

                Case 4, 5
                    cboTipoTelLegno.Visible = True
                    finestra.Telaio.TipoMat = CByte(cboTipoTelLegno.SelectedIndex + 1)
                Case 7
                    cboTipoTelMet.Visible = True
                    finestra.Telaio.TipoMat = CByte(cboTipoTelMet.SelectedIndex + 1)

            End Select
            txtUf.Text = finestra.Telaio.U.ToString("0.000")
        End If
    End Sub
    Private Sub CboTipoTel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoTelPvc.SelectedIndexChanged,
                                                    cboTipoTelLegno.SelectedIndexChanged, cboTipoTelMet.SelectedIndexChanged
        Dim cbo As ComboBox = CType(sender, ComboBox)
        If cbo.SelectedIndex >= 0 Then
            ' TipoMat is the 1-based position in whichever sub-combo raised the event; the -1 set
            ' during activation is skipped by the check above.
            finestra.Telaio.TipoMat = CByte(cbo.SelectedIndex + 1)

            txtUf.Text = finestra.Telaio.U.ToString("0.000")
        End If
    End Sub
    ''' <summary>
    ''' Gives the U field a flat, tinted look while it is read-only and a normal white box while it
    ''' can be edited.
    ''' </summary>
    Private Sub TxtUf_ReadOnlyChanged(sender As Object, e As EventArgs) Handles txtUf.ReadOnlyChanged
        If txtUf.ReadOnly Then
            txtUf.BorderStyle = BorderStyle.FixedSingle
            txtUf.BackColor = AnitGraf.colApollo
        Else
            txtUf.BorderStyle = BorderStyle.Fixed3D
            txtUf.BackColor = Color.White
        End If
    End Sub
End Class
