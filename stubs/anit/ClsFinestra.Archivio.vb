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

        Protected Overrides Sub ScriviArch(cnn As SQLiteConnection, ID As Integer)
            For Each tab As String In TabelleArch
                CreaTabella(cnn, tab)
            Next
            SalvaDb(cnn, ID, True, "finPannelli")
        End Sub

        ''' <summary>Deletes the archived window ID with all its parts.</summary>
        Public Overrides Sub Elimina(cnn As SQLiteConnection, ID As Integer, Optional tabella As String = "", Optional sPrimaryKey As String = "")
            For Each tab As String In TabelleArch
                MyBase.Elimina(cnn, ID, tab)
            Next
        End Sub

        ''' <summary>Writes the window into a project file: the finestre row, then the parts its kind uses (the frame and the
        ''' shutter always, glazing and its joint unless opaque, panel and its joint when it has one, shading when calculated).</summary>
        Public Overridable Overloads Sub Salva(cnn As OleDbConnection, ID As Integer)
            SalvaDb(cnn, ID, False, "pannelli")
        End Sub

        ''' <summary>bTutte writes every part whatever the kind (the archive).</summary>
        Private Sub SalvaDb(cnn As IDbConnection, ID As Integer, bTutte As Boolean, tabPann As String)
            DbParti.Esegui(cnn, "INSERT INTO finestre (ID, descr, area, U, tipo, opa, Lw, Hw, Lg, Hg, Hg2) " &
                           "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
                           ID, If(Descr, ""), Area, U, CInt(Tipo), CInt(BOpa), Lw, Hw, Lg, Hg, Hg2)
            Telaio.SalvaDb(cnn, ID)
            If bTutte OrElse BOpa < 2 Then
                Trasp.SalvaDb(cnn, ID)
                GiuntoTrasp.SalvaDb(cnn, ID, 1)
            End If
            If bTutte OrElse BOpa > 0 Then
                Pann.SalvaDb(cnn, ID, tabPann, tabPann & "Mat")
                GiuntoPann.SalvaDb(cnn, ID, 2)
            End If
            Oscur.SalvaDb(cnn, ID)
            If bTutte OrElse Scherm.TipoCalc > 0 Then Scherm.SalvaDb(cnn, ID)
        End Sub

        ''' <summary>Reads the finestre row: description, kind, sizes, A_w and U_w.</summary>
        Public Overridable Overloads Sub Apri(DR As IDataReader)
            Descr = DR("descr").ToString
            Tipo = CByte(DR("tipo"))
            BOpa = CByte(DR("opa"))
            Lw = CDbl(DR("Lw"))
            Hw = CDbl(DR("Hw"))
            Lg = CDbl(DR("Lg"))
            Hg = CDbl(DR("Hg"))
            Hg2 = CDbl(DR("Hg2"))
            Area = CDbl(DR("area"))
            U = CDbl(DR("U"))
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
