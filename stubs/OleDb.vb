' Stand-in for System.Data.OleDb (Mono's throws NotImplementedException and there is no Jet/ACE engine here).
' It hands the work to System.Data.SQLite on the file named by "Data Source=" (so every ".mdb" is a SQLite file)
' and keeps the Jet rules the program's SQL relies on: each ? or @name takes the next parameter by position,
' whatever its name, and & joins strings (written || for SQLite). Only the members the code calls.
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private cs As String = ""
        Friend cn As SQLiteConnection

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            cs = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return cs
            End Get
            Set(value As String)
                ' Setting the string drops any SQLite connection, open or not, where the real
                ' class throws InvalidOperationException if the connection is open.
                cn?.Dispose() : cn = Nothing : cs = value
            End Set
        End Property

        ''' <summary>The Data Source file with '/' for '\'; Provider and the other keys are ignored.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = cs}
                Return CStr(b("Data Source")).Replace("\", "/")
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String = ""
        ''' <summary>
        ''' A fixed text, where the real class reports the provider's version and throws while the
        ''' connection is closed.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion As String = "SQLite"

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(cn Is Nothing, ConnectionState.Closed, cn.State)
            End Get
        End Property

        Public Overrides Sub Open()
            ' Like Jet, a missing file is an error instead of a new empty database.
            If cn Is Nothing Then cn = New SQLiteConnection(New SQLiteConnectionStringBuilder With {.DataSource = DataSource, .FailIfMissing = True}.ConnectionString)
            cn.Open()
        End Sub

        Public Overrides Sub Close()
            cn?.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' The requested isolation level is ignored and SQLite's default applies, where the
            ' real class passes the level to the provider.
            Return BeginTransaction()
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then cn?.Dispose() : cn = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly conn As OleDbConnection
        Friend ReadOnly tr As SQLiteTransaction

        Friend Sub New(c As OleDbConnection)
            conn = c
            ' Without an earlier Open, cn is Nothing and this fails with NullReferenceException,
            ' where the real class throws InvalidOperationException for a closed connection.
            tr = c.cn.BeginTransaction()
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return conn
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return tr.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            tr.Commit()
        End Sub

        Public Overrides Sub Rollback()
            tr.Rollback()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tr.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    ''' <summary>Parameters in the order they bind: names are not used, as in Jet.</summary>
    Public Class OleDbParameterCollection
        Inherits ObjectModel.Collection(Of OleDbParameter)

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        Public Shadows Function Add(p As OleDbParameter) As OleDbParameter
            MyBase.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Public Sub New()
        End Sub

        Public Sub New(sql As String, Optional conn As OleDbConnection = Nothing, Optional trans As OleDbTransaction = Nothing)
            CommandText = sql
            Connection = conn
            Transaction = trans
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Public Shadows Property Connection As OleDbConnection
        Public Shadows Property Transaction As OleDbTransaction
        Public Shadows ReadOnly Property Parameters As New OleDbParameterCollection

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Transaction
            End Get
            Set(value As DbTransaction)
                Transaction = CType(value, OleDbTransaction)
            End Set
        End Property

        ''' <summary>Only reached through the interfaces; the program adds parameters through Parameters.</summary>
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Throw New NotSupportedException("OleDbCommand.Parameters")
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Throw New NotSupportedException("OleDbCommand.Parameters")
        End Function

        ''' <summary>
        ''' Does nothing, where the real command asks the provider to stop the running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Nothing is prepared here, and each Execute call rebuilds the SQLite text.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>The SQLite command: quoted text is kept; each ? or @name becomes @p1, @p2... in order and takes
        ''' the parameter at that position; &amp; becomes ||.</summary>
        Private Function ToSQLite() As SQLiteCommand
            Dim n As Integer = 0
            Dim sql As String = Regex.Replace(CommandText, "'[^']*'|""[^""]*""|\?|@\w+|&",
                Function(m As Match)
                    If m.Value = "&" Then Return "||"
                    If m.Value.StartsWith("'") OrElse m.Value.StartsWith("""") Then Return m.Value
                    n += 1
                    Return "@p" & n
                End Function)
            ' CommandTimeout and CommandType are not passed on, so a timeout or a non-text command
            ' type set here has no effect, unlike the real command, which hands both to the
            ' provider.
            Dim cmd As New SQLiteCommand(sql, Connection.cn, Transaction?.tr)
            For i As Integer = 0 To Parameters.Count - 1
                cmd.Parameters.AddWithValue("@p" & (i + 1), If(Parameters(i).Value, DBNull.Value))
            Next
            Return cmd
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim cmd As SQLiteCommand = ToSQLite()
            Return New OleDbDataReader(cmd.ExecuteReader(behavior), cmd)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SQLiteCommand = ToSQLite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SQLiteCommand = ToSQLite()
                Return OleDbDataReader.Jet(cmd.ExecuteScalar())
            End Using
        End Function
    End Class

    ''' <summary>Passes every call to the SQLite reader; closing it also frees its SQLite command. Integers come back as
    ''' Int32 where they fit, as Jet's Long columns did (SQLite gives Int64).</summary>
    Public Class OleDbDataReader
        Inherits DbDataReader

        Friend Shared Function Jet(v As Object) As Object
            If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
            Return v
        End Function

        Private ReadOnly r As SQLiteDataReader
        Private ReadOnly cmd As SQLiteCommand

        Friend Sub New(reader As SQLiteDataReader, command As SQLiteCommand)
            r = reader
            cmd = command
        End Sub

        Public Overrides Sub Close()
            r.Close() : cmd.Dispose()
        End Sub

        Default Public Overrides ReadOnly Property Item(i As Integer) As Object
            Get
                Return Jet(r(i))
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return Jet(r(name))
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return r.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return r.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return r.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return r.RecordsAffected
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return r.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return r.NextResult()
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return r.GetSchemaTable()
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return r.GetEnumerator()
        End Function

        Public Overrides Function GetName(i As Integer) As String
            Return r.GetName(i)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return r.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(i As Integer) As String
            Return r.GetDataTypeName(i)
        End Function

        Public Overrides Function GetFieldType(i As Integer) As Type
            Dim t As Type = r.GetFieldType(i)
            Return If(t Is GetType(Long), GetType(Integer), t)
        End Function

        Public Overrides Function GetValue(i As Integer) As Object
            Return Jet(r.GetValue(i))
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n As Integer = r.GetValues(values)
            For i As Integer = 0 To n - 1
                values(i) = Jet(values(i))
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(i As Integer) As Boolean
            Return r.IsDBNull(i)
        End Function

        Public Overrides Function GetBoolean(i As Integer) As Boolean
            Return r.GetBoolean(i)
        End Function

        Public Overrides Function GetByte(i As Integer) As Byte
            Return r.GetByte(i)
        End Function

        Public Overrides Function GetBytes(i As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return r.GetBytes(i, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(i As Integer) As Char
            Return r.GetChar(i)
        End Function

        Public Overrides Function GetChars(i As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return r.GetChars(i, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(i As Integer) As Date
            Return r.GetDateTime(i)
        End Function

        Public Overrides Function GetDecimal(i As Integer) As Decimal
            Return r.GetDecimal(i)
        End Function

        Public Overrides Function GetDouble(i As Integer) As Double
            Return r.GetDouble(i)
        End Function

        Public Overrides Function GetFloat(i As Integer) As Single
            Return r.GetFloat(i)
        End Function

        Public Overrides Function GetGuid(i As Integer) As Guid
            Return r.GetGuid(i)
        End Function

        Public Overrides Function GetInt16(i As Integer) As Short
            Return r.GetInt16(i)
        End Function

        Public Overrides Function GetInt32(i As Integer) As Integer
            Return r.GetInt32(i)
        End Function

        Public Overrides Function GetInt64(i As Integer) As Long
            Return r.GetInt64(i)
        End Function

        Public Overrides Function GetString(i As Integer) As String
            Return r.GetString(i)
        End Function
    End Class

    ''' <summary>Fill(DataTable)/Fill(DataSet) come from DbDataAdapter, which opens a closed connection and closes it again.</summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New(sql As String, conn As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, conn)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
    End Class

End Namespace
