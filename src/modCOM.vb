' Makes a form an MDI child of FrmMainApollo sized to MisuraInt, then runs Prog.ColForm and
' AnitForm.InitFormFiglio on it.
Imports System.Windows.Forms
Imports it.anit.base

Module modCom

    Public Sub Inizializza(ByRef frm As Form)
        frm.MdiParent = FrmMainApollo
        frm.Size = FrmMainApollo.MisuraInt
        Prog.ColForm(frm)

        AnitForm.InitFormFiglio(frm)
    End Sub

End Module
