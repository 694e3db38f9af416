' Fills a glass grid from the library or user database, saves each window of the current project,
' and saves or opens whole project files. sFile holds the open project's path and is shared by
' both project routines. SalvaProgApollo asks for a path only when sFile is empty, while
' ApriProgApollo reads whatever sFile holds, so callers set it first. Saving copies a template
' database to a temp file, lets Prog write into it, then copies it to sFile.
Imports it.anit.base
Imports System.Data.OleDb
Imports System.Threading.Tasks
Imports System.Data
Imports System.Data.SQLite
Imports System.IO

Module modIO

    Public sFile As String

    ''' <summary>
    ''' "biblio" reads every row through AnitIO.conn; any other pv reads the SQLite user database
    ''' filtered on provDato equal to pv in upper case, so "prova" matches "PROVA".
    ''' </summary>
    Public Sub CaricaVetri(ByRef grd As DataGridView, pv As String)
        Dim table As New DataTable

        Dim comm As IDbCommand
        If pv = "biblio" Then
            comm = New OleDbCommand With {
                .Connection = AnitIO.conn,
                .CommandText = "SELECT * FROM vetri ORDER BY ID"
            }
        Else
            Dim commUte As New SQLiteCommand With {
                .Connection = AnitIO.connUte,
                .CommandText = "SELECT * FROM vetri WHERE provDato=@provDato ORDER BY ID"
            }
            commUte.Parameters.AddWithValue("@provDato", pv.ToUpper)
            comm = commUte
        End If

        ' A failed read unbinds the grid but does not stop the method, which goes on with whatever
        ' the table holds.
        Try
            Using r As IDataReader = comm.ExecuteReader
                table.Load(r)
            End Using
        Catch ex As Exception
            grd.DataSource = Nothing
        End Try

        table.Columns.Add("spess_mm", GetType(Double))
        table.Columns.Add("epsInt_calc", GetType(Double))
        table.Columns.Add("epsEst_calc", GetType(Double))

        ' Tables with separate epsInt and epsEst columns use them; otherwise both sides fall back
        ' to eps, and colEpsi and colEpse bind to whichever name was chosen.
        Dim epsInt As String = If(table.Columns.Contains("epsInt"), "epsInt", "eps")
        Dim epsEst As String = If(table.Columns.Contains("epsEst"), "epsEst", "eps")

        For Each riga As DataRow In table.Rows
            ' spess is multiplied by 1000, so 0.004 becomes 4.
            riga.Item("spess_mm") = CDbl(riga.Item("spess")) * 1000
            riga.Item("epsInt_calc") = CDbl(riga.Item(epsInt))
            riga.Item("epsEst_calc") = CDbl(riga.Item(epsEst))
        Next

        grd.DataSource = Nothing
        Try
            ' 11 = WM_SETREDRAW
            AnitForm.SendMessage(grd.Handle, 11, False, 0)
            grd.SuspendLayout()
            grd.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            grd.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            ' Only the grid's existing columns show, each bound through DataPropertyName; a
            ' missing column name throws and leaves the grid unbound.
            grd.AutoGenerateColumns = False


            grd.Columns("colDescr").DataPropertyName = "descr"
            grd.Columns("colSpess").DataPropertyName = "spess_mm"
            grd.Columns("colTau").DataPropertyName = "tau"
            grd.Columns("colRho").DataPropertyName = "rho"
            grd.Columns("colLambda").DataPropertyName = "lambda"
            grd.Columns("colEpsi").DataPropertyName = epsInt
            grd.Columns("colEpse").DataPropertyName = epsEst


            grd.DataSource = table
        Catch ex As Exception
            grd.DataSource = Nothing
        Finally
            grd.ResumeLayout()
            AnitForm.SendMessage(grd.Handle, 11, True, 0)
            grd.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            grd.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
            If grd.Rows.Count > 0 Then grd.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
            grd.Refresh()
            grd.CurrentCell = Nothing

        End Try

    End Sub

    Public Sub SalvaArch()

        Dim esito As Salva = Salva.Locale
        Dim salv As Boolean = False
        ' With no windows, the method ends before the progress bar appears; otherwise the bar
        ' advances once per window.
        If Not Prog.Finestre.Any() Then Exit Sub

        With FrmMainApollo.prbCalc
            .Visible = True
            .Value = 0
            .Maximum = Prog.Finestre.Count
            For Each Fin As ClsFinestraApollo In Prog.Finestre
                .Value += 1
                Fin.Salva(connUte, esito)
                ' After each window's Salva, a value above zero marks a save for the final
                ' message, and Salva.ExitNo skips the remaining windows.
                If esito > 0 Then
                    salv = True
                End If
                If esito = Salva.ExitNo Then Exit For
            Next

            .Visible = False
        End With

        If salv Then
            MessageBox.Show("Salvataggio completato")
        End If


    End Sub

#Region "APRI & SALVA PROGETTO"

    Public Async Function SalvaProgApollo() As Task

        ' Cancelling the dialog leaves FileName empty, so the function ends before anything
        ' changes.
        If String.IsNullOrEmpty(sFile) Then
            Dim sv As New SaveFileDialog With {
                .Filter = "File APOLLO (*.apollo)|*.apollo"
            }
            sv.ShowDialog(FrmMainApollo)
            sFile = sv.FileName
            If String.IsNullOrEmpty(sFile) Then Exit Function
        End If

        Application.UseWaitCursor = True


        Dim strCopy As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\temp.apollo"
        If My.Computer.FileSystem.FileExists(strCopy) Then
            Try
                My.Computer.FileSystem.DeleteFile(strCopy)
            Catch
                ' A leftover temp file that cannot be deleted is avoided by adding a Now.ToBinary
                ' suffix to the new name.
                strCopy &= CStr(Now.ToBinary)
            End Try
        End If

        Try
            ' Prog writes into this copy of the template, never into sFile directly.
            My.Computer.FileSystem.CopyFile(percorsoAppl & "\PROG\progApollo.mdb", strCopy)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Application.UseWaitCursor = False
            Exit Function
        End Try


        ' The connection is disposed before copying so the temp file is closed. A failed save (Salva
        ' has shown why) leaves sFile as it was and reaches the caller.
        Try
            Using connProg As New OleDbConnection(StringaConn(TipoConn.MDB, strCopy, ""))
                Await Prog.Salva(connProg)
            End Using
        Catch
            Application.UseWaitCursor = False
            Throw
        End Try

        Try
            My.Computer.FileSystem.CopyFile(strCopy, sFile, True)
        Catch exin As Exception
            MessageBox.Show(sFile & " " & exin.Message, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' The last seven characters, the length of ".apollo", are swapped for a timestamp:
            ' "C:\p\casa.apollo" becomes "C:\p\casa" plus the Now.ToBinary digits plus ".apollo".
            ' sFile keeps this name for later saves and the title.
            sFile = sFile.Substring(0, sFile.Length - 7) ' tolgo .apollo
            sFile = sFile & CStr(Now.ToBinary) & ".apollo"
            My.Computer.FileSystem.CopyFile(strCopy, sFile)
            MessageBox.Show("Problema di salvataggio: progetto recuperato nel file: " & sFile)
        End Try


        Try
            My.Computer.FileSystem.DeleteFile(strCopy)
        Catch
        End Try

        MsgBox("Salvataggio completato")
        Application.UseWaitCursor = False

        FrmMainApollo.Text = "APOLLO 1 - " & sFile


    End Function

    Public Async Function ApriProgApollo() As Task

        Application.UseWaitCursor = True

        'Crea un progetto nuovo
        Prog = New ClsProgApollo
        Try


            'apro file
            Dim primaRiga As String
            Using sr As New StreamReader(sFile)
                primaRiga = sr.ReadLine
            End Using
            ' SQLite database files begin with the text "SQLite format 3", so such a file opens
            ' through SQLite and any other file is opened as an Access MDB.
            If primaRiga.StartsWith("SQLite") Then

                Using connProg As New SQLiteConnection(StringaConn(TipoConn.SQLite, sFile, ""))
                    ' Apri runs on the new ClsProgApollo created above, and its result replaces
                    ' Prog; if opening throws, Prog stays that new instance.
                    Prog = DirectCast(Await Prog.Apri(connProg), ClsProgApollo)

                End Using

            Else

                Using connProg As New OleDbConnection(StringaConn(TipoConn.MDB, sFile, ""))
                    Prog = DirectCast(Await Prog.Apri(connProg), ClsProgApollo)

                End Using
            End If


        Catch ex As Exception
            ' Errors, including an empty or missing sFile, are shown and not rethrown, unlike save
            ' failures in SalvaProgApollo.
            MessageBox.Show(ex.Message)
        End Try

        Application.UseWaitCursor = False


    End Function
#End Region

End Module
