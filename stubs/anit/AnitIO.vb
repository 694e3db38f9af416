' Stand-in for the maker's shared library it.anit.base (not available here): connections, paths and the current project.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.IO

Namespace Global.it.anit.base

    Public Module AnitIO
        ''' <summary>Answer of an archive save: &gt; 0 saved, 0 nothing decided, &lt; 0 declined.</summary>
        Public Enum Salva
            ExitNo = -2
            No = -1
            Locale = 0
            Sovrascrivi = 1
            Chiedi = 2
            Ignora = 3
        End Enum

        Public Property Prog As ClsProg

        ''' <summary>Program folder: holds DB\ (library and climate data), PROG\progApollo.mdb and MANUALE\.</summary>
        Public percorsoAppl As String = Path.GetDirectoryName(GetType(AnitIO).Assembly.Location)
        Private mPercorsoUte As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Apollo")
        ''' <summary>Per-user folder, where percorsoDb.txt is kept; made when missing, so the program can write there.</summary>
        Public Property percorsoUte As String
            Get
                Directory.CreateDirectory(mPercorsoUte)
                Return mPercorsoUte
            End Get
            Set(value As String)
                mPercorsoUte = value
            End Set
        End Property
        ''' <summary>Folder of the user archive anitU.db.</summary>
        Public percorsoDb As String = LeggiPercorsoDb()
        Public old_percorsoDb As String = ""

        ''' <summary>Library database (glass, materials, material categories).</summary>
        Public conn As New OleDbConnection
        ''' <summary>User archive anitU.db.</summary>
        Public connUte As New SQLiteConnection
        Public dsAnit As New DataSet

        Private Function LeggiPercorsoDb() As String
            Dim f As String = Path.Combine(percorsoUte, "percorsoDb.txt")
            If File.Exists(f) Then Return File.ReadAllText(f).Trim()
            Return percorsoUte
        End Function

        Public Function StringaConn(tipo As TipoConn, file As String, pwd As String) As String
            If tipo = TipoConn.SQLite Then Return $"Data Source={file};Version=3;"
            Return $"Provider=Microsoft.Jet.OLEDB.4.0;Data Source={file};Jet OLEDB:Database Password={pwd};"
        End Function

        ''' <summary>Opens the library database and the user archive.</summary>
        Public Sub ApriConn()
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.ConnectionString = StringaConn(TipoConn.MDB, Path.Combine(percorsoAppl, "DB", "biblio.mdb"), "")
            conn.Open()
            ApriConnUte()
        End Sub

        ''' <summary>(Re)opens the user archive percorsoDb\anitU.db, creating it from the shipped schema when missing.</summary>
        Public Sub ApriConnUte()
            If connUte.State = ConnectionState.Open Then connUte.Close()
            Dim f As String = Path.Combine(percorsoDb, "anitU.db")
            Dim nuovo As Boolean = Not File.Exists(f)
            If nuovo Then Directory.CreateDirectory(percorsoDb)
            connUte.ConnectionString = StringaConn(TipoConn.SQLite, f, "")
            connUte.Open()
            If nuovo Then
                Using cmd As New SQLiteCommand(File.ReadAllText(Path.Combine(percorsoAppl, "DB", "anitU.sql")), connUte)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        ''' <summary>No server connection is kept by this program: nothing to close.</summary>
        Public Sub ChiudiConnServer()
        End Sub

        ''' <summary>Lists the windows of the user archive whose description contains filtro; HeaderCell.Value = ID (as text: Mono's row header keeps strings).</summary>
        Public Sub CaricaFinestre(grd As DataGridView, filtro As String)
            grd.Rows.Clear()
            Using cmd As New SQLiteCommand("SELECT F.ID, F.descr, F.U, F.area, CASE WHEN F.opa = 2 THEN 0 ELSE IFNULL(T.g, 0) END AS g " &
                    "FROM finestre F LEFT JOIN finTrasp T ON T.ID = F.ID WHERE F.descr LIKE '%' || @filtro || '%' ORDER BY F.descr", connUte)
                cmd.Parameters.AddWithValue("@filtro", filtro)
                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    Do While dr.Read()
                        grd.Rows(grd.Rows.Add(dr("descr").ToString, CDbl(dr("U")), CDbl(dr("area")), CDbl(dr("g")), False)).HeaderCell.Value = dr("ID").ToString
                    Loop
                End Using
            End Using
        End Sub
    End Module

End Namespace
