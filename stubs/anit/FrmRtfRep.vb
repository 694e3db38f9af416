' Stand-in for the maker's shared library it.anit.base (not available here): the report window. It renders the
' MigraDocCore document to a PDF, lets the user save it and open it with the system's viewer.
Imports System.IO

Namespace Global.it.anit.base

    ''' <summary>Report window: renders doc to PDF when shown; "Salva PDF..." saves it, "Apri PDF" opens it; CallChiudi runs on close.</summary>
    Public Class FrmRtfRep
        Inherits Form

        Public doc As MigraDocCore.DocumentObjectModel.Document
        Public CallChiudi As Action
        Private mFile As String
        Private bAperto As Boolean
        Private ReadOnly lblInfo As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(16, 0, 16, 0)}
        Private ReadOnly btnSalva As New Button With {.Text = "Salva PDF...", .Size = New Size(110, 30), .Enabled = False}
        Private ReadOnly btnApri As New Button With {.Text = "Apri PDF", .Size = New Size(110, 30), .Enabled = False}
        Private ReadOnly btnChiudi As New Button With {.Text = "Chiudi", .Size = New Size(110, 30), .DialogResult = DialogResult.Cancel}

        Public Sub New(col As Color)
            Text = "Relazione"
            ClientSize = New Size(560, 160)
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            BackColor = Color.White
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 48, .BackColor = col, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(8)}
            pnl.Controls.AddRange({btnChiudi, btnApri, btnSalva})
            Controls.Add(lblInfo)
            Controls.Add(pnl)
            CancelButton = btnChiudi
            AddHandler btnSalva.Click, Sub() Salva()
            AddHandler btnApri.Click, Sub() Apri()
        End Sub

        ''' <summary>Renders doc into a temporary PDF named after the window's title; returns the number of pages.</summary>
        Public Function Rendi() As Integer
            Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
            Directory.CreateDirectory(dir)
            mFile = Path.Combine(dir, NomeFile())
            Return AnitRtfRep.SalvaPdf(doc, mFile)
        End Function

        ''' <summary>Saves the report as the PDF file (rendering it first if needed).</summary>
        Public Sub SalvaPdf(file As String)
            If mFile Is Nothing Then Rendi()
            System.IO.File.Copy(mFile, file, True)
        End Sub

        Private Function NomeFile() As String
            Return String.Join("_", Text.Split(Path.GetInvalidFileNameChars())) & ".pdf"
        End Function

        Private Sub FrmRtfRep_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            lblInfo.Text = "Creazione della relazione in corso..."
            Refresh()
            Cursor = Cursors.WaitCursor
            Try
                Dim n As Integer = Rendi()
                lblInfo.Text = $"Relazione pronta ({n} pagin{If(n = 1, "a", "e")}): salvala in PDF" & If(ViewerPresente(), " o aprila con il visualizzatore.", ".")
                btnSalva.Enabled = True
                btnApri.Enabled = ViewerPresente()
                AcceptButton = btnSalva
            Catch ex As Exception
                lblInfo.Text = "Errore nella creazione della relazione: " & ex.Message
            Finally
                Cursor = Cursors.Default
            End Try
        End Sub

        Private Sub Salva()
            Using dlg As New SaveFileDialog With {.Filter = "File PDF (*.pdf)|*.pdf", .DefaultExt = "pdf", .FileName = NomeFile()}
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Try
                    SalvaPdf(dlg.FileName)
                    lblInfo.Text = "Relazione salvata in " & dlg.FileName
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Sub

        ' The system's viewer: the shell on Windows, xdg-open elsewhere.
        Private Shared Function ViewerPresente() As Boolean
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return True
            Return Environment.GetEnvironmentVariable("PATH").Split(Path.PathSeparator).Any(Function(d) System.IO.File.Exists(Path.Combine(d, "xdg-open")))
        End Function

        Private Sub Apri()
            Try
                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    Process.Start(New ProcessStartInfo(mFile) With {.UseShellExecute = True})
                Else
                    Process.Start(New ProcessStartInfo("xdg-open", """" & mFile & """") With {.UseShellExecute = False})
                End If
                bAperto = True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub FrmRtfRep_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
            CallChiudi?.Invoke()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The temporary PDF goes, unless a viewer may still be reading it.
            If disposing AndAlso mFile IsNot Nothing AndAlso Not bAperto Then
                Try
                    Directory.Delete(Path.GetDirectoryName(mFile), True)
                Catch
                End Try
                mFile = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
