' Stand-in for the maker's shared library it.anit.base (not available here): form and grid helpers.
Namespace Global.it.anit.base

    Public Module AnitForm
        ''' <summary>Managed stand-in for user32's SendMessage (no user32 here): WM_SETREDRAW (11) suspends or resumes the control's layout.</summary>
        Public Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As Boolean, lParam As Integer) As Integer
            Return 0
        End Function

        ''' <summary>Common setup of an MDI child, after the program has set MdiParent, Size and colours.</summary>
        Public Sub InitFormFiglio(frm As Form)
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(0, 0)
        End Sub

        ''' <summary>Recolours the child controls with the scheme.</summary>
        Public Sub ColControlli(ctrls As Control.ControlCollection, col As ClsColori)
            For Each c As Control In ctrls
                If TypeOf c Is Label Then c.ForeColor = col.ColTesti
                ColControlli(c.Controls, col)
            Next
        End Sub

        ''' <summary>Icon and colours of a dialog.</summary>
        Public Sub ColForm(frm As Form, ico As Icon, col As ClsColori)
            frm.Icon = ico
            ColControlli(frm.Controls, col)
        End Sub

        ''' <summary>Fills the materials grid with one page (nRec rows from iIni) of category cat: provDato "ute" (the user's own) or
        ''' "azienda" (that company's) from the user archive, else the library rows of that norma. HeaderCell.Value = material ID.</summary>
        Public Sub CaricaMat(grd As DataGridView, lblNr As Label, btnSucc As Button, cat As String, azienda As String, provDato As String, iIni As Integer, nRec As Integer, x As Integer)
            grd.Rows.Clear()
            Dim cmd As IDbCommand
            If provDato = "ute" OrElse provDato = "azienda" Then
                Dim c As New SQLite.SQLiteCommand("SELECT * FROM materiali WHERE cat=@cat AND IFNULL(nr,0)<1 AND " &
                    If(provDato = "ute", "IFNULL(azienda,'') IN ('','UTE')", "azienda=@az") & " ORDER BY descr", AnitIO.connUte)
                c.Parameters.AddWithValue("@cat", cat)
                If provDato = "azienda" Then c.Parameters.AddWithValue("@az", azienda)
                cmd = c
            Else
                Dim c As New OleDb.OleDbCommand("SELECT * FROM materiali WHERE cat=? AND norma=? ORDER BY descr", AnitIO.conn)
                c.Parameters.AddWithValue("cat", cat)
                c.Parameters.AddWithValue("norma", If(provDato, ""))
                cmd = c
            End If
            Dim n As Integer = 0
            Using dr As IDataReader = cmd.ExecuteReader()
                Do While dr.Read()
                    If n >= iIni AndAlso n < iIni + nRec Then
                        Dim m As New ClsMateriale
                        m.Apri(dr)
                        Dim r As DataGridViewRow = grd.Rows(grd.Rows.Add(m.cat, m.Descr, If(m.Spess > 0, m.Spess.ToString("0.000"), ""),
                            m.Rho.ToString("0"), m.Lambda.ToString("0.000"), m.MassaSup.ToString("0.0"), m.Res.ToString("0.000"),
                            (m.C / 4186.8).ToString("0.00"), If(m.Mu = -1, "var", m.Mu.ToString("0")), ""))
                        r.HeaderCell.Value = m.ID.ToString
                    End If
                    n += 1
                Loop
            End Using
            ' Mono draws nothing in a label lower than one line of its font.
            lblNr.Height = Math.Max(lblNr.Height, lblNr.PreferredHeight)
            lblNr.Text = If(grd.Rows.Count = 0, "0 elementi caricati", $"{iIni + 1}-{iIni + grd.Rows.Count} di {n} elementi")
            btnSucc.Enabled = iIni + nRec < n
        End Sub

        ''' <summary>Places the 'select all' checkbox over the header of the tick column, col counted from the last column
        ''' (the callers' tick column is the last, col 0).</summary>
        Public Sub DisegnaChkSelInGrd(chk As CheckBox, grd As DataGridView, col As Integer)
            DisegnaChkSelInGrd(chk, grd, grd.ColumnHeadersDefaultCellStyle.BackColor, col)
        End Sub

        Public Sub DisegnaChkSelInGrd(chk As CheckBox, grd As DataGridView, back As Color, col As Integer)
            Dim r As Rectangle = grd.GetCellDisplayRectangle(grd.Columns.Count - 1 - col, -1, True)
            chk.Parent = grd
            chk.BackColor = back
            chk.Size = New Size(14, 14)
            chk.Location = New Point(r.Left + (r.Width - chk.Width) \ 2, r.Top + (r.Height - chk.Height) \ 2)
            chk.BringToFront()
        End Sub

        ''' <summary>Validates a typed cell value (',' or '.' as separator): a number is clamped to vMin..vMax, anything else gives dflt.</summary>
        Public Sub ValCella(ByRef v As Object, vMin As Double, vMax As Double, dflt As Double)
            Dim d As Double
            If Not Double.TryParse(AnitUtil.VirgPunto(Convert.ToString(v)), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                d = dflt
            Else
                d = Math.Min(Math.Max(d, vMin), vMax)
            End If
            v = d
        End Sub
    End Module

End Namespace
