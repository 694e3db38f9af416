' Shows a window's transmittance U and its total solar transmission factor (GglSh) for the
' project's climate location, each next to its reference or limit value with a styled pass/fail
' mark. The constructor styles the legend labels once. Every activation then reads the global Prog
' and the finestra field, refills the labels and picks which panels to show from the intervention
' type. CaricaDetr adds a deduction check only when that branch runs and Prog.Bdetr is set.
Imports it.anit.base

Public Class FrmRisFin
    Sub New()
        InitializeComponent()
        Call Inizializza(Me)

        'Carica lo Stile preimpostato in base ai riferimenti normativi
        For Each Lbl As Label In grpLegenda.Controls.OfType(Of Label)().Union(pnlUlim.Controls.OfType(Of Label)()).Where(Function(x) x.Name.StartsWith("Lbl"))
            'Assegna icone e colori in ref al Tables Stile corrente
            Lbl.Text = AnitRif.SetComparisonResult(Convert.ToByte(Lbl.Name.Last.ToString())).Item1
            ' The last character of the label's name must be a digit and picks the style, so a
            ' label named Lbl1 gets the text, colour and font for result 1. A non-digit ending
            ' makes Convert.ToByte throw.
            Lbl.ForeColor = AnitRif.SetComparisonResult(Convert.ToByte(Lbl.Name.Last.ToString())).Item2
            Lbl.Font = AnitRif.SetComparisonResult(Convert.ToByte(Lbl.Name.Last.ToString())).Item3
        Next

        lblGglShRif.Text = AnitRif.GglShRif.ToString("0.000")
    End Sub

    ''' <summary>
    ''' Built once from Prog.Clima when the form is created; the Activated handler and CaricaDetr
    ''' read its U and GglSh.
    ''' </summary>
    Public finestra As New ClsFinestraApollo(Prog.Clima)

    Private Sub FrmRisFin_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        lblLoc.Text = $"{Prog.Clima.Comune} ({Prog.Clima.Sigla})"
        lblGG.Text = Prog.Clima.GG.ToString("0")
        lblZC.Text = Prog.Clima.ZC

        lblU.Text = finestra.U.ToString("0.000")
        lblGglsh.Text = finestra.GglSh.ToString("0.000")

        ' All panels are hidden before the checks so that panels from an earlier activation never
        ' stay visible.
        pnlUlim.Visible = False
        pnlUdetr.Visible = False
        PnlGlim.Visible = False

        ' Relies on the enum order: only intervention types declared before Esistente get the
        ' limit panels.
        If Prog.TipoInterv < ClsProg.TipoIntervento.Esistente Then
            pnlUlim.Visible = True
            PnlGlim.Visible = True

            'Gestione Label e riferimenti Trasmittanza limite per tipi intervento e categorie Edificio
            Dim ConfrGlim As Tuple(Of Char, Color, Font) = Nothing
            Dim ConfrUlim As Tuple(Of Char, Color, Font) = Nothing

            ' Types before RistrutturazioneII are not compared: both marks use fixed result 2 and
            ' the reference U is shown instead of the limit.
            If Prog.TipoInterv < ClsProg.TipoIntervento.RistrutturazioneII Then
                ConfrGlim = AnitRif.SetComparisonResult(2)
                ConfrUlim = AnitRif.SetComparisonResult(2)
                lblUlim.Text = Prog.Urif(3).ToString("0.00")
                lblUlimDescr.Text = "Trasmittanza U     di riferimento"
                ' The caption differs by type, so lbl_w is moved to sit in the gap left by the
                ' spaces after "U".
                lbl_w.Left = 213

            Else
                ' Convert.ToByte(Boolean) gives 1 for True and 0 for False, so GglSh 0.30 against
                ' a reference of 0.35 gives style 1; equality also counts as 1.
                ConfrGlim = AnitRif.SetComparisonResult(Convert.ToByte(finestra.GglSh <= AnitRif.GglShRif))
                ConfrUlim = AnitRif.SetComparisonResult(Convert.ToByte(finestra.U <= Prog.Ulim(3)))
                lblUlim.Text = Prog.Ulim(3).ToString("0.00")
                lblUlimDescr.Text = "Trasmittanza U     limite (requisiti minimi)"
                lbl_w.Left = 174
            End If

            lblConfrGglsh.Text = ConfrGlim.Item1
            lblConfrGglsh.ForeColor = ConfrGlim.Item2
            lblConfrGglsh.Font = ConfrGlim.Item3
            lblConfrUlim.Text = ConfrUlim.Item1
            lblConfrUlim.ForeColor = ConfrUlim.Item2
            lblConfrUlim.Font = ConfrUlim.Item3

            If Prog.Bdetr Then CaricaDetr()
        End If
    End Sub

    Private Sub CaricaDetr()
        ' Same comparison as the limit check but against Udetr(3); a U equal to the threshold gets
        ' style 1.
        pnlUdetr.Visible = True
        lblUdetr.Text = Prog.Udetr(3).ToString("0.00")
        Dim ConfrUdetr As Tuple(Of Char, Color, Font) = AnitRif.SetComparisonResult(Convert.ToByte(finestra.U <= Prog.Udetr(3)))
        lblConfrUdetr.Text = ConfrUdetr.Item1
        lblConfrUdetr.ForeColor = ConfrUdetr.Item2
        lblConfrUdetr.Font = ConfrUdetr.Item3
    End Sub

    Private Sub BtnInfo_Click(sender As Object, e As EventArgs) Handles BtnInfo.Click
        ' Only shows the g_tot requirement notes and changes no state.
        MessageBox.Show("I Requisiti minimi (DM 26/6/2015 e DM 28/10/2025) prevedono per le Ristrutturazioni importanti di 2° livello e le Riqualificazioni energetiche, nel caso di intervento sui serramenti, di verificare che il valore del fattore di trasmissione solare totale della componente finestrata sia minore o uguale di 0,35." & vbCrLf &
                        vbCrLf &
                        "Note:" & vbCrLf &
                        "- La verifica va effettuata solo per le chiusure tecniche trasparenti delimitanti il volume climatizzato verso l’esterno con orientamento da Est a Ovest, passando per Sud." & vbCrLf &
                        "- Gli edifici classificati E.8 (DPR 412/93) sono esclusi dalla verifica." & vbCrLf &
                        "- Il parametro viene indicato come g_tot dal DM 28/10/2025 e g_(gl+sh) dal DM 26/6/2015. In Apollo per uniformità identifichiamo il parametro sempre come g_tot." & vbCrLf &
                        "- g_tot è calcolato ai sensi delle norme tecniche di riferimento (UNI EN ISO 52022-1, UNI EN ISO 52022-3, UNI EN 14501)," & vbCrLf &
                        "- Ai fini del soddisfacimento del requisito, nel calcolo è possibile tener conto di qualsiasi tipologia di schermatura, cioè anche dell’eventuale contributo delle chiusure oscuranti oltre che delle schermature mobili.", "?", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
