' Stand-in for the maker's shared library it.anit.base (not available here): the climate screens of the library, the
' monthly climate table placed on FrmClima and the archive of the user's climate locations.
Namespace Global.it.anit.base

    ''' <summary>Monthly climate table of the project's climate (Prog.Clima): months in the rows; columns 0-2 Te [°C],
    ''' Pv [Pa], UR [%], columns 3-11 the irradiation of the month [kWh/m²] on the horizontal and S, SE, E, NE, N, NO,
    ''' O, SO. Writable for a user location: an edit changes the month and the figures that follow from it.</summary>
    Public Class UcClima
        Inherits UserControl

        Public WithEvents grdIrr As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .VirtualMode = True, .ReadOnly = True, .RowHeadersWidth = 90,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White}

        Public Sub New()
            Size = New Size(760, 320)
            grdIrr.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            grdIrr.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            grdIrr.ColumnHeadersHeight = 40
            Dim nomi() As String = {"Te [°C]", "Pv [Pa]", "UR [%]"}
            For i As Integer = 0 To 11
                Dim c As New DataGridViewTextBoxColumn With {.ValueType = GetType(Double), .SortMode = DataGridViewColumnSortMode.NotSortable,
                    .HeaderText = If(i < 3, nomi(i), "H " & Sorient(i - 3, 1) & vbLf & "[kWh/m²]")}
                c.DefaultCellStyle.Format = If(i = 0 OrElse i > 2, "0.0", "0")
                c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                grdIrr.Columns.Add(c)
            Next
            grdIrr.RowCount = 12
            For m As Integer = 1 To 12
                grdIrr.Rows(m - 1).HeaderCell.Value = Mese(m)
            Next
            Controls.Add(grdIrr)
            AddHandler ClsClima.Cambiato, AddressOf Aggiorna
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            RemoveHandler ClsClima.Cambiato, AddressOf Aggiorna
            MyBase.Dispose(disposing)
        End Sub

        Private Sub Aggiorna(c As ClsClima)
            If Not grdIrr.IsHandleCreated Then Return
            If grdIrr.InvokeRequired Then grdIrr.BeginInvoke(Sub() grdIrr.Invalidate()) Else grdIrr.Invalidate()
        End Sub

        Private Sub GrdIrr_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles grdIrr.CellValueNeeded
            If Prog?.Clima Is Nothing Then Return
            With Prog.Clima.Mesi(e.RowIndex + 1)
                e.Value = If(e.ColumnIndex = 0, .Te, If(e.ColumnIndex = 1, .Press, If(e.ColumnIndex = 2, .Urel * 100, .Irr(e.ColumnIndex - 3))))
            End With
        End Sub

        Private Sub GrdIrr_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles grdIrr.CellValuePushed
            Dim v As Double = If(e.Value Is Nothing OrElse IsDBNull(e.Value), 0, CDbl(e.Value))
            With Prog.Clima.Mesi(e.RowIndex + 1)
                Select Case e.ColumnIndex
                    Case 0 : .Te = v
                    Case 1 : .Press = v
                    ' The relative humidity sets the vapour pressure at the month's temperature.
                    Case 2 : .Press = v / 100 * ClsClima.Psat(.Te)
                    Case Else : .Irr(e.ColumnIndex - 3) = v
                End Select
                .Urel = .Press / ClsClima.Psat(.Te)
            End With
            Prog.Clima.Ricalcola()
        End Sub
    End Class

    ''' <summary>Archive of the user's climate locations (DB/climaUte.mdb): lists them and deletes the chosen ones.</summary>
    Public Class FrmLocUte
        Inherits Form

        Friend grd As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
            .RowHeadersVisible = False, .BackgroundColor = Color.White}
        Private WithEvents btnElimina As New Button With {.Text = "Elimina", .Size = New Size(90, 28)}
        Private WithEvents btnChiudi As New Button With {.Text = "Chiudi", .Size = New Size(90, 28)}
        Private ReadOnly cnn As IDbConnection = Prog.Clima.ConnCliUte

        Public Sub New()
            Text = "Archivio località utente"
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            ClientSize = New Size(620, 360)
            Dim pnl As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
            btnElimina.Location = New Point(420, 6) : btnChiudi.Location = New Point(520, 6)
            pnl.Controls.AddRange({btnElimina, btnChiudi})
            Controls.Add(grd)
            Controls.Add(pnl)
            Prog.ColForm(Me)
            Carica()
        End Sub

        Friend Sub Carica()
            grd.DataSource = ClsClima.Leggi(cnn, "SELECT L.IDloc AS ID, L.nome AS Località, L.alt AS [Altitudine m], L.lat AS Latitudine, L.lon AS Longitudine, " &
                "CASE WHEN (SELECT COUNT(*) FROM datiOrari WHERE IDloc=L.IDloc) > 0 THEN 'Sì' ELSE 'No' END AS [Dati orari] FROM localita L ORDER BY L.nome")
        End Sub

        ''' <summary>Deletes the selected locations with their monthly and hourly data.</summary>
        Friend Sub Elimina(ids As IEnumerable(Of Integer))
            cnn.Open()
            Dim tr As IDbTransaction = cnn.BeginTransaction
            Try
                For Each id In ids
                    For Each t In {"localita", "datiMensili", "datiOrari"}
                        ClsClima.Esegui(cnn, tr, $"DELETE FROM {t} WHERE IDloc=?", id)
                    Next
                Next
                tr.Commit()
            Finally
                cnn.Close()
            End Try
            Carica()
        End Sub

        Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
            Dim ids = grd.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("ID").Value)).ToList
            If ids.Count = 0 Then Return
            If MessageBox.Show($"Eliminare {ids.Count} località con i loro dati?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then Elimina(ids)
        End Sub

        Private Sub BtnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
            Close()
        End Sub
    End Class

End Namespace
