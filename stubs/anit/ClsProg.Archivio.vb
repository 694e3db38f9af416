' Stand-in for the maker's shared library it.anit.base (not available here): how a project is saved into and opened
' from a project file (a copy of the template PROG\progApollo.mdb): the prog row, the user climate, the personal data.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    ''' <summary>Personal data of the project (client, designer), one row of table anagr.</summary>
    Public Class ClsAnagr
        Public Property Committente As String = ""
        Public Property Progettista As String = ""

        Public Sub Salva(cnn As OleDbConnection)
            DbParti.Esegui(cnn, "INSERT INTO anagr (committente, progettista) VALUES (@p0, @p1)", Committente, Progettista)
        End Sub

        Public Sub Apri(cnn As SQLiteConnection)
            ApriDb(cnn)
        End Sub

        Public Sub Apri(cnn As OleDbConnection)
            ApriDb(cnn)
        End Sub

        ''' <summary>A file without the table (of another version) leaves the data empty.</summary>
        Friend Sub ApriDb(cnn As IDbConnection)
            Try
                Using cmd As IDbCommand = DbParti.Comando(cnn, "SELECT * FROM anagr"), dr As IDataReader = cmd.ExecuteReader()
                    If Not dr.Read() Then Exit Sub
                    Committente = dr("committente").ToString
                    Progettista = dr("progettista").ToString
                End Using
            Catch ex As Exception When ex.Message.Contains("no such table")
            End Try
        End Sub
    End Class

    Partial Public Class ClsProg
        ''' <summary>Writes the prog row, the user climate (IndNorma &lt; 0) and the personal data; the program's override
        ''' adds its windows. Opens and closes the connection.</summary>
        Public Overridable Function Salva(cnn As OleDbConnection) As Task
            Return Task.Run(Sub()
                                cnn.Open()
                                Try
                                    DbParti.Esegui(cnn, "INSERT INTO prog (descr, IDcom, alt, sigla, siglaRif, indNorma, indGG, tipoProg, bDetr, destUso, annoLim) " &
                                                   "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)", Descr, Clima.ID, Clima.Alt,
                                                   Clima.Sigla, Clima.SiglaRif, Clima.IndNorma, Clima.IndGG, CInt(TipoInterv), Bdetr, CInt(DestUsoIsPriv), CInt(AnnoLim))
                                    If Clima.IndNorma < 0 Then Clima.SalvaUte(cnn)
                                    Anagr.Salva(cnn)
                                Finally
                                    cnn.Close()
                                End Try
                            End Sub)
        End Function

        Public Overridable Function Apri(cnn As SQLiteConnection) As Task(Of ClsProg)
            Return ApriDb(cnn)
        End Function

        Public Overridable Function Apri(cnn As OleDbConnection) As Task(Of ClsProg)
            Return ApriDb(cnn)
        End Function

        ''' <summary>The personal data, then the first prog row through the overridable Apri(DR).</summary>
        Private Function ApriDb(cnn As IDbConnection) As Task(Of ClsProg)
            Return Task.Run(Function()
                                cnn.Open()
                                Try
                                    Anagr.ApriDb(cnn)
                                    Using cmd As IDbCommand = DbParti.Comando(cnn, "SELECT * FROM prog"), dr As IDataReader = cmd.ExecuteReader()
                                        If dr.Read() Then Apri(dr)
                                    End Using
                                Finally
                                    cnn.Close()
                                End Try
                                Return Me
                            End Function)
        End Function

        ''' <summary>Reads the building data of the prog row: description, kind of work, tax deduction, use, limits year.</summary>
        Public Overridable Sub Apri(DR As IDataReader)
            Descr = DR("descr").ToString
            TipoInterv = CType(CInt(DR("tipoProg")), TipoIntervento)
            Bdetr = CBool(DR("bDetr"))
            DestUsoIsPriv = CByte(DR("destUso"))
            AnnoLim = CByte(DR("annoLim"))
        End Sub
    End Class

End Namespace
