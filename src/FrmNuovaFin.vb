Public Class frmNuovaFin
    Public fin As ClsFinestraApollo
    Dim catKeyValue As New List(Of KeyValuePair(Of String, String))

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni successive alla chiamata InitializeComponent().
        'Carico catKeyValue per combo e per controllo valore
        modApollo.Prog.ColForm(Me)
        ' Sorted by TabIndex so each combo index matches the catKeyValue index read back on
        ' selection.
        For Each lbl As Label In Panel1.Controls.OfType(Of Label)().OrderBy(Function(x) x.TabIndex)
            ' Value is Tag plus the name's last letter, e.g. Tag "7" on lblFin7b gives "7b".
            catKeyValue.Add(New KeyValuePair(Of String, String)(ToolTip1.GetToolTip(lbl), $"{lbl.Tag.ToString}{lbl.Name.Last}"))
            ' Digit minus 48 gives Tipo, letter minus 97 gives BOpa: "7b" gives Tipo 7, BOpa 1.
            ' Tag must be one digit. This instance only supplies TipoDescr for the list text.
            fin = New ClsFinestraApollo(modApollo.Prog.Clima) With {.Tipo = Asc(catKeyValue.Last.Value(catKeyValue.Last.Value.Length - 2)) - 48, .BOpa = Asc(catKeyValue.Last.Value.Last) - 97}
            cboCat.Items.Add($"{fin.TipoDescr} - {catKeyValue.Last.Key}")
        Next

    End Sub

    ''' <summary>
    ''' The choice is taken when the list closes on an item, so moving through it with the arrow
    ''' keys or the mouse wheel only shows the entries.
    ''' </summary>
    Private Sub CboCat_DropDownClosed(sender As Object, e As EventArgs) Handles cboCat.DropDownClosed
        If cboCat.SelectedIndex >= 0 Then
            Dim TipoBOpa As String
            TipoBOpa = catKeyValue(cboCat.SelectedIndex).Value
            'In name all'ultima posizione c'è la lettera del BOpa
            fin = New ClsFinestraApollo(modApollo.Prog.Clima) With {.Tipo = Asc(TipoBOpa(TipoBOpa.Length - 2)) - 48,
                                                                    .BOpa = Asc(TipoBOpa.Last) - 97}
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub


    Private Sub LblFin_Click(sender As Object, e As EventArgs) Handles lblFin1a.Click, lblFin9c.Click, lblFin2c.Click, lblFin1c.Click, lblFin9b.Click, lblFin8b.Click, lblFin7b.Click, lblFin6b.Click, lblFin5b.Click, lblFin8a.Click, lblFin7a.Click, lblFin6a.Click, lblFin5a.Click, lblFin9a.Click, lblFin4a.Click, lblFin3a.Click, lblFin2a.Click
        Dim lbl As Label = sender

        fin = New ClsFinestraApollo(modApollo.Prog.Clima) With {
                .Tipo = lbl.Tag,
                .BOpa = Asc(lbl.Name.Last) - 97
            }
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub FrmNuovaFin_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The list starts with no entry chosen; clearing DialogResult keeps a reused form from
        ' returning the previous OK.
        cboCat.SelectedIndex = -1
        ActiveControl = Nothing
        DialogResult = Windows.Forms.DialogResult.None
    End Sub
End Class
