' Stand-in for the maker's shared library it.anit.base (not available here): how a window is saved and opened, in a
' project file (.apollo, key = its 1-based place in the project) and in the user archive anitU.db (key = archive ID).
Imports System.Data.OleDb
Imports System.Data.SQLite

Namespace Global.it.anit.base

    Partial Public Class ClsFinestra
        ''' <summary>The window's rows in the archive. Its panel has tables of its own (the panel archive is pannelli); its
        ''' glazing goes in finTrasp with the glazing archive, so every archived window writes one and takes a key free there too.</summary>
        Private Shared ReadOnly TabelleArch As String() = {"finestre", "finTelaio", "finGiunti", "finTrasp", "finTraspCalc", "finTraspVetri",
            "finTraspGas", "finPannelli", "finPannelliMat", "finOscur", "finScherm"}

        Protected Overrides ReadOnly Property TabellaArch As String
            Get
                Return "finestre"
            End Get
        End Property

        Protected Overrides Function NuovoID(cnn As SQLiteConnection) As Integer
            Using cmd As IDbCommand = DbParti.Comando(cnn, "SELECT MAX(IFNULL((SELECT MAX(ID) FROM finestre), 0), IFNULL((SELECT MAX(ID) FROM finTrasp), 0)) + 1")
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Function

        ''' <summary>The finestre row and every part, whatever the kind.</summary>
        Protected Overrides Sub ScriviArch(cnn As SQLiteConnection, ID As Integer)
            For Each tab As String In TabelleArch
                CreaTabella(cnn, tab)
            Next
            DbParti.Esegui(cnn, "INSERT INTO finestre (ID, descr, area, U, tipo, opa, Lw, Hw, Lg, Hg, Hg2) " &
                           "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
                           ID, Descr, Area, U, CInt(Tipo), CInt(BOpa), Lw, Hw, Lg, Hg, Hg2)
            Telaio.SalvaDb(cnn, ID)
            Trasp.SalvaDb(cnn, ID)
            GiuntoTrasp.SalvaDb(cnn, ID, 1)
            Pann.SalvaDb(cnn, ID, "finPannelli", "finPannelliMat")
            GiuntoPann.SalvaDb(cnn, ID, 2)
            Oscur.SalvaDb(cnn, ID)
            Scherm.SalvaDb(cnn, ID)
        End Sub

        ''' <summary>Deletes the archived window ID with all its parts.</summary>
        Public Overrides Sub Elimina(cnn As SQLiteConnection, ID As Integer, Optional tabella As String = "", Optional sPrimaryKey As String = "")
            For Each tab As String In TabelleArch
                MyBase.Elimina(cnn, ID, tab)
            Next
        End Sub

        ' The window into a project file, and the finestre row it is read from: the program's window class writes them.
        Public Overridable Overloads Sub Salva(cnn As OleDbConnection, ID As Integer)
        End Sub

        Public Overridable Overloads Sub Apri(DR As IDataReader)
        End Sub

        ''' <summary>Opens window ID of a project file or, on AnitIO.connUte, of the user archive.</summary>
        Public Overloads Sub Apri(cnn As SQLiteConnection, ID As Integer)
            ApriDb(cnn, ID, If(cnn Is AnitIO.connUte, "finPannelli", "pannelli"))
        End Sub

        Public Overloads Sub Apri(cnn As OleDbConnection, ID As Integer)
            ApriDb(cnn, ID, "pannelli")
        End Sub

        ''' <summary>The finestre row through the overridable Apri(DR), then the parts its kind uses.</summary>
        Private Sub ApriDb(cnn As IDbConnection, ID As Integer, tabPann As String)
            Using cmd As IDbCommand = DbParti.Comando(cnn, "SELECT * FROM finestre WHERE ID=@p0", ID), dr As IDataReader = cmd.ExecuteReader()
                If Not dr.Read() Then Exit Sub
                Apri(dr)
            End Using
            Telaio.ApriDb(cnn, ID)
            If BOpa < 2 Then
                Trasp.ApriDb(cnn, ID)
                GiuntoTrasp.ApriDb(cnn, ID, 1)
            End If
            If BOpa > 0 Then
                Pann.ApriDb(cnn, ID, tabPann, tabPann & "Mat")
                GiuntoPann.ApriDb(cnn, ID, 2)
            End If
            Oscur.ApriDb(cnn, ID)
            Scherm.ApriDb(cnn, ID)
        End Sub
    End Class

End Namespace
