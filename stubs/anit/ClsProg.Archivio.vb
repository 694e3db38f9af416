' Stand-in for the maker's shared library it.anit.base (not available here): how a project is saved into and opened
' from a project file (a copy of the template PROG\progApollo.mdb). The program's project class writes and reads the
' file; the library reads the building data of its prog row.
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    ''' <summary>Personal data of the project (client, designer): the program edits none, so there is nothing to keep.</summary>
    Public Class ClsAnagr
        Public Sub Salva(cnn As OleDbConnection)
        End Sub

        Public Sub Apri(cnn As SQLiteConnection)
        End Sub

        Public Sub Apri(cnn As OleDbConnection)
        End Sub
    End Class

    Partial Public Class ClsProg
        Public MustOverride Function Salva(cnn As OleDbConnection) As Task
        Public MustOverride Function Apri(cnn As SQLiteConnection) As Task(Of ClsProg)
        Public MustOverride Function Apri(cnn As OleDbConnection) As Task(Of ClsProg)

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
