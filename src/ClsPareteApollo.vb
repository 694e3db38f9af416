' Saves and deletes a wall element in the SQLite tables pannelli and pannelliMat. Salva requires a
' description and looks for a row with the same one. If found, it asks whether to overwrite,
' deletes the old rows through Elimina and reuses that ID; otherwise it takes the highest ID plus
' one. It then hands off to the base Salva. Elimina deletes by ID from both tables, renaming older
' table and column names and retrying if a delete fails.
Imports it.anit.base

Public Class ClsPareteApollo
    Inherits ClsPareteTermica
    Sub New()
    End Sub

#Region "Backend"
    Protected Overrides Function CreaCopia() As ClsInvolucro
        ' The cast checks that the base copy is a ClsPareteApollo, which lets Clone return the
        ' narrower type.
        Return CType(MyBase.CreaCopia(), ClsPareteApollo)
    End Function

    Public Shadows Function Clone() As ClsPareteApollo
        Return CreaCopia()
    End Function

    Public Overrides Sub Salva(cnn As SQLite.SQLiteConnection, ByRef bSalva As AnitIO.Salva)
        If String.IsNullOrEmpty(Descr) Then
            MessageBox.Show("Inserisci la descrizione dell'elemento da salvare", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim ID As Integer = 1
        Try
            Dim sID As String = ""
            Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM pannelli WHERE 1=0", cnn)
            ' The schema-only read takes the first column's name as the ID column, so the queries
            ' do not depend on it being called ID.
            Using rSchema As SQLite.SQLiteDataReader = cmd.ExecuteReader(CommandBehavior.SchemaOnly)
                sID = rSchema.GetName(0)
            End Using

            cmd.CommandText = "SELECT * FROM pannelli WHERE descr=@descr"
            cmd.Parameters.AddWithValue("@descr", Me.Descr)
            Dim R As SQLite.SQLiteDataReader = cmd.ExecuteReader

            If R.HasRows Then
                ' bSalva is ByRef, so the choice made in the dialog or message box carries back to
                ' the caller. A negative dialog result cancels the save.
                If bSalva = AnitIO.Salva.Sovrascrivi OrElse bSalva = AnitIO.Salva.Chiedi Then
                    Dim f As New FrmSalvaProgToArch
                    f.lblSalva.Text = $"Elemento '{Descr}' già presente, sovrascrivere?"

                    f.ShowDialog()
                    bSalva = f.DR

                    f = Nothing
                    If bSalva < 0 Then R.Close() : Exit Sub
                ElseIf bSalva = AnitIO.Salva.Ignora Then
                    If MessageBox.Show($"Elemento '{Descr}' già presente, sovrascrivere?", "Salva", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        R.Close()
                        Exit Sub
                    End If
                    bSalva = AnitIO.Salva.Sovrascrivi
                End If
                ' The existing row's ID is kept: its rows are deleted and then saved again under
                ' the same ID.
                R.Read()
                ID = R(sID)
                R.Close()

                Elimina(cnn, ID, "", "")
            Else
                R.Close()
                cmd.Parameters.Clear()
                ' On an empty table IFNULL yields 0, so the first ID is 1.
                cmd.CommandText = $"SELECT IFNULL(MAX({sID}), 0) FROM pannelli"
                ID = CInt(cmd.ExecuteScalar) + 1
                If bSalva <= 0 Then bSalva = AnitIO.Salva.Sovrascrivi
            End If
        Catch ex As Exception
            ' When the table is missing it is created, and ID keeps its starting value 1. Any other
            ' error is shown and nothing is saved.
            If ex.Message Like "*no such table*" Then CreaTabella(cnn, "pannelli") Else MessageBox.Show(ex.Message, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Hand) : bSalva = AnitIO.Salva.No : Exit Sub
        End Try

        Salva(cnn, "pannelli", "pannelliMat", ID, 0)

    End Sub

    Public Overrides Sub Elimina(cnn As SQLite.SQLiteConnection, ID As Integer, Optional tabella As String = "", Optional sPrimaryKey As String = "")

        Dim cmd As New SQLite.SQLiteCommand($"DELETE FROM pannelli WHERE ID={ID}", cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch
            Try
                ' If the delete fails, the column IDfin is renamed to ID and the delete is
                ' retried. Any further error is ignored.
                Dim cmd1 As New SQLite.SQLiteCommand($"ALTER TABLE pannelli RENAME IDfin TO ID", cnn)
                cmd1.ExecuteNonQuery()
                cmd.ExecuteNonQuery()
            Catch : End Try
        End Try

        cmd.CommandText = $"DELETE FROM pannelliMat WHERE ID={ID}"
        Try
            cmd.ExecuteNonQuery()
        Catch
            Try
                ' A failed delete is retried after renaming pannMat to pannelliMat and its IDfin
                ' column to ID.
                Dim cmd1 As New SQLite.SQLiteCommand($"ALTER TABLE pannMat RENAME TO pannelliMat", cnn)
                cmd1.ExecuteNonQuery()
                cmd1.CommandText = $"ALTER TABLE pannelliMat RENAME IDfin TO ID"
                cmd1.ExecuteNonQuery()
                cmd.ExecuteNonQuery()
            Catch : End Try
        End Try
    End Sub
#End Region

End Class
