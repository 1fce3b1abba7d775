' Stand-in for System.Data.OleDb over the Jet engine, which this machine lacks: the database file is
' an SQLite file (Mono.Data.Sqlite), made from the .sql of the same name beside the exe when absent,
' and the Jet SQL the program writes is turned into SQLite's before it runs.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Inherits Component

        Friend Sqlite As SqliteConnection
        Friend Pending As OleDbTransaction
        Public Property ConnectionString As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetCDate))
            SqliteFunction.RegisterFunction(GetType(JetUCase))
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = Regex.Match(ConnectionString, "Data Source=([^;]+)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            Dim isNew As Boolean = Not System.IO.File.Exists(file)
            Sqlite = New SqliteConnection("Data Source=" & file)
            Sqlite.Open()
            If isNew Then
                Dim script As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.GetFileNameWithoutExtension(file) & ".sql")
                For Each statement In Regex.Split(System.IO.File.ReadAllText(script), ";\s*$", RegexOptions.Multiline)
                    If statement.Trim() <> "" Then Run(statement)
                Next
            End If
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Return
            Sqlite.Dispose()
            Sqlite = Nothing
            Pending = Nothing
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Pending = New OleDbTransaction(Me)
            Return Pending
        End Function

        Private Sub Run(ByVal sql As String)
            Using c As New SqliteCommand(Jet.Translate(sql), Sqlite)
                c.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>The tables schema: TABLE_NAME at index 2, as Jet gives it.</summary>
        Public Function GetSchema(ByVal collection As String) As DataTable
            Dim t As New DataTable("Tables")
            For Each column In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                t.Columns.Add(column)
            Next
            Using c As New SqliteCommand("select name from sqlite_master where type='table' order by name", Sqlite), rd = c.ExecuteReader()
                While rd.Read()
                    t.Rows.Add(Nothing, Nothing, rd.GetString(0), "TABLE")
                End While
            End Using
            Return t
        End Function
    End Class

    Public Class OleDbTransaction
        Private ReadOnly Connection As OleDbConnection
        Private ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(ByVal connection As OleDbConnection)
            Me.Connection = connection
            Sqlite = connection.Sqlite.BeginTransaction()
        End Sub

        Public Sub Commit()
            Sqlite.Commit()
            Connection.Pending = Nothing
        End Sub

        Public Sub Rollback()
            Sqlite.Rollback()
            Connection.Pending = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ''' <summary>Jet binds by position; the name is ignored.</summary>
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Component

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            If Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteNonQuery requires an open connection.")
            Using c = Build()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Jet refuses a command that is not in its connection's pending transaction, or is in a finished one.</summary>
        Friend Function Build() As SqliteCommand
            If Transaction IsNot Connection.Pending Then Throw New InvalidOperationException("The command's Transaction is not the connection's pending transaction.")
            Dim sql As String = Jet.Translate(CommandText)
            Dim c As New SqliteCommand(sql, Connection.Sqlite)
            For i As Integer = 0 To Parameters.Count - 1
                c.Parameters.Add(New SqliteParameter("@p" & i, Jet.Value(Parameters(i))))
            Next
            ' INSERT INTO t SELECT … with no column list: Jet appends by field name.
            Dim m As Match = Regex.Match(sql, "^\s*insert\s+into\s+([^\s(]+)\s+(select\b.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                c.CommandText = m.Groups(2).Value
                Dim names As New List(Of String)
                Using rd = c.ExecuteReader(CommandBehavior.SchemaOnly)
                    For i As Integer = 0 To rd.FieldCount - 1
                        names.Add("[" & rd.GetName(i) & "]")
                    Next
                End Using
                c.CommandText = "insert into " & m.Groups(1).Value & " (" & String.Join(",", names) & ") " & m.Groups(2).Value
            End If
            Return c
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Component

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub

        Public Sub New(ByVal command As OleDbCommand)
            SelectCommand = command
        End Sub

        ''' <summary>Opens a closed connection for the fill and closes it again, as the framework's adapter does.</summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal tableName As String) As Integer
            Dim connection = SelectCommand.Connection
            Dim wasClosed As Boolean = connection.State = ConnectionState.Closed
            If wasClosed Then connection.Open()
            Try
                Using c = SelectCommand.Build(), a As New SqliteDataAdapter(c)
                    Return a.Fill(dataSet, tableName)
                End Using
            Finally
                If wasClosed Then connection.Close()
            End Try
        End Function
    End Class

    Friend Module Jet
        ''' <summary>Rewrites Jet SQL outside quoted text: ? becomes @p0, @p1…, &amp; joins text, and the column
        ''' types of CREATE TABLE become SQLite's, text comparing without case as Jet's does.</summary>
        Function Translate(ByVal sql As String) As String
            Dim isCreate As Boolean = Regex.IsMatch(sql, "^\s*create\s+table", RegexOptions.IgnoreCase)
            Dim parts() As String = sql.Split("'"c)
            Dim n As Integer = 0
            For i As Integer = 0 To parts.Length - 1 Step 2
                Dim s As String = parts(i).Replace("&", "||")
                s = Regex.Replace(s, "\?", Function(m) "@p" & Threading.Interlocked.Increment(n) - 1)
                If isCreate Then
                    s = Regex.Replace(s, "\bnumber\b", "DOUBLE", RegexOptions.IgnoreCase)
                    s = Regex.Replace(s, "\btext\b", "TEXT COLLATE NOCASE", RegexOptions.IgnoreCase)
                End If
                parts(i) = s
            Next
            Return String.Join("'", parts)
        End Function

        ''' <summary>Values as Jet stores them: a date as its short-date text, a whole number with no
        ''' fraction so that it reads back as "5" in a text column.</summary>
        Function Value(ByVal v As Object) As Object
            If TypeOf v Is Date Then Return CStr(v)
            If (TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single) AndAlso Math.Floor(CDbl(v)) = CDbl(v) AndAlso Math.Abs(CDbl(v)) < 1.0E+15 Then Return CLng(v)
            Return v
        End Function
    End Module

    ''' <summary>Jet's cdate on 'dd-MM-yyyy' text: gives sortable text; fails on '' or NULL as Jet does.</summary>
    <SqliteFunction(Name:="cdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetCDate
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return Date.Parse(Convert.ToString(args(0))).ToString("yyyy-MM-dd HH:mm:ss")
        End Function
    End Class

    <SqliteFunction(Name:="ucase", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetUCase
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return args(0)
            Return Convert.ToString(args(0)).ToUpper()
        End Function
    End Class
End Namespace
