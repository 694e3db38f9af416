' Stand-in for the maker's shared library it.anit.base (not available here): how a building element is kept in the
' user archive anitU.db (save by description with the overwrite question, delete, create a missing table).
Imports System.Data.SQLite
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Global.it.anit.base

    Partial Public Class ClsInvolucro
        ''' <summary>Table of the user archive holding this kind of element (key ID, column descr).</summary>
        Protected Overridable ReadOnly Property TabellaArch As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>Writes the element's rows under key ID (its old rows are already deleted).</summary>
        Protected Overridable Sub ScriviArch(cnn As SQLiteConnection, ID As Integer)
        End Sub

        ''' <summary>First free key of the archive table.</summary>
        Protected Overridable Function NuovoID(cnn As SQLiteConnection) As Integer
            Using cmd As IDbCommand = DbParti.Comando(cnn, $"SELECT IFNULL(MAX(ID), 0) + 1 FROM {TabellaArch}")
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Function

        ''' <summary>Saves the element in the user archive under its description. An empty description is refused with a
        ''' message. A description already there is overwritten (same ID) only after the question: a Yes/No box when bSalva is
        ''' Ignora, else the FrmSalvaProgToArch dialog, whose answer goes back in bSalva (&lt; 0 declined, nothing changes).
        ''' A new description takes the next ID. bSalva &gt; 0 after a save.</summary>
        Public Overridable Sub Salva(cnn As SQLiteConnection, ByRef bSalva As AnitIO.Salva)
            If String.IsNullOrEmpty(Descr) Then
                MessageBox.Show("Inserisci la descrizione dell'elemento da salvare", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            CreaTabella(cnn, TabellaArch)
            Dim trovato As Object
            Using cmd As IDbCommand = DbParti.Comando(cnn, $"SELECT MIN(ID) FROM {TabellaArch} WHERE descr=@p0", Descr)
                trovato = cmd.ExecuteScalar()
            End Using
            Dim ID As Integer
            If trovato IsNot Nothing AndAlso Not IsDBNull(trovato) Then
                Dim domanda As String = $"Elemento '{Descr}' già presente, sovrascrivere?"
                If bSalva = AnitIO.Salva.Ignora Then
                    If MessageBox.Show(domanda, "Salva", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                    bSalva = AnitIO.Salva.Sovrascrivi
                Else
                    Using f As New FrmSalvaProgToArch
                        f.lblSalva.Text = domanda
                        f.ShowDialog()
                        bSalva = f.DR
                    End Using
                    If bSalva < 0 Then Exit Sub
                End If
                ID = CInt(trovato)
                Elimina(cnn, ID)
            Else
                ID = NuovoID(cnn)
                If bSalva <= 0 Then bSalva = AnitIO.Salva.Sovrascrivi
            End If
            ScriviArch(cnn, ID)
        End Sub

        ''' <summary>Deletes the archived element ID from tabella (default: its archive table).</summary>
        Public Overridable Sub Elimina(cnn As SQLiteConnection, ID As Integer, Optional tabella As String = "", Optional sPrimaryKey As String = "")
            DbParti.Esegui(cnn, $"DELETE FROM {If(tabella = "", TabellaArch, tabella)} WHERE ID=@p0", ID)
        End Sub

        ''' <summary>Creates tabella in the archive when missing, with its CREATE statement in the shipped schema DB\anitU.sql.</summary>
        Public Sub CreaTabella(cnn As SQLiteConnection, tabella As String)
            Dim schema As String = File.ReadAllText(Path.Combine(AnitIO.percorsoAppl, "DB", "anitU.sql"))
            Dim m As Match = Regex.Match(schema, $"CREATE TABLE IF NOT EXISTS {tabella} \([^;]*;", RegexOptions.IgnoreCase)
            If m.Success Then DbParti.Esegui(cnn, m.Value)
        End Sub
    End Class

End Namespace
