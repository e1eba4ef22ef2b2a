' Stand-in for System.Data.OleDb over the Jet engine (.mdb files), which Mono does not implement: the OleDb classes
' the program uses (dbComp, DataLookup), handing on to SQLite through Mono.Data.Sqlite. The databases are SQLite files
' under the names the connection strings give. They live in the namespace ElectricSizing, where the program's own
' code finds them before the System.Data.OleDb it imports.
Imports System.Data
Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

Namespace ElectricSizing

    Public Enum OleDbType
        BigInt
        Binary
        [Boolean]
        [Char]
        Currency
        [Date]
        DBDate
        DBTimeStamp
        [Decimal]
        [Double]
        [Integer]
        LongVarChar
        LongVarWChar
        Numeric
        [Single]
        SmallInt
        TinyInt
        VarBinary
        VarChar
        VarWChar
        [Variant]
        WChar
    End Enum

    Public Class OleDbConnection
        Implements IDisposable

        Friend Sqlite As SqliteConnection

        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>Opens the file named by Data Source. Like Jet, a missing file is an error, not a new database.</summary>
        Public Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim fileName As String = DataSourceOf(ConnectionString)
            ' Jet reports a missing database file as an OleDbException. This stub throws
            ' FileNotFoundException instead, so a Catch written only for OleDbException will not
            ' see it.
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Could not find file '" & fileName & "'.", fileName)
            Dim builder As New SqliteConnectionStringBuilder
            builder.DataSource = fileName
            builder.Version = 3
            builder.FailIfMissing = True
            Sqlite = New SqliteConnection(builder.ConnectionString)
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(OpenSqlite().BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Friend Function OpenSqlite() As SqliteConnection
            If Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Return Sqlite
        End Function

        ''' <summary>
        ''' The Data Source value of a Jet connection string, as a path for SQLite: trimmed (the program writes a space
        ''' after the '=') and with '/' for '\'. Provider, user, password and Jet options do not apply to SQLite.
        ''' </summary>
        Friend Shared Function DataSourceOf(ByVal connectionString As String) As String
            For Each part As String In If(connectionString, "").Split(";"c)
                Dim pos As Integer = part.IndexOf("="c)
                If pos > 0 AndAlso String.Equals(part.Substring(0, pos).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(pos + 1).Trim().Replace("\"c, "/"c)
                End If
            Next
            Throw New ArgumentException("The connection string names no Data Source.")
        End Function

    End Class

    Public Class OleDbTransaction
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(ByVal sqlite As SqliteTransaction)
            Me.Sqlite = sqlite
        End Sub

        Public Sub Commit()
            Sqlite.Commit()
        End Sub

        Public Sub Rollback()
            Sqlite.Rollback()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub

    End Class

    Public Class OleDbParameter

        Private type As OleDbType
        Private typeSet As Boolean

        Public Property ParameterName As String
        Public Property Direction As ParameterDirection = ParameterDirection.Input
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return type
            End Get
            Set(ByVal value As OleDbType)
                type = value
                typeSet = True
            End Set
        End Property

        ''' <summary>The SQLite parameter under the given name, its value converted to the declared type as OleDb does.</summary>
        Friend Function ToSqlite(ByVal name As String) As SqliteParameter
            Dim p As New SqliteParameter(name)
            p.Direction = Direction
            Dim v As Object = Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then
                p.Value = DBNull.Value
                Return p
            End If
            If typeSet Then
                Select Case type
                    Case OleDbType.BigInt : p.DbType = DbType.Int64 : v = CLng(v)
                    Case OleDbType.Integer : p.DbType = DbType.Int32 : v = CInt(v)
                    Case OleDbType.SmallInt, OleDbType.TinyInt : p.DbType = DbType.Int16 : v = CShort(v)
                    Case OleDbType.Single : p.DbType = DbType.Single : v = CSng(v)
                    Case OleDbType.Double : p.DbType = DbType.Double : v = CDbl(v)
                    Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric : p.DbType = DbType.Decimal : v = CDec(v)
                    Case OleDbType.Boolean : p.DbType = DbType.Boolean : v = CBool(v)
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp : p.DbType = DbType.DateTime : v = CDate(v)
                    Case OleDbType.Binary, OleDbType.VarBinary : p.DbType = DbType.Binary
                    Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar, OleDbType.WChar, OleDbType.VarWChar, OleDbType.LongVarWChar
                        p.DbType = DbType.String : v = CStr(v)
                End Select
            End If
            p.Value = v
            Return p
        End Function

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly items As New List(Of OleDbParameter)

        Public Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, oleDbType)
            items.Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            items.Add(p)
            Return p
        End Function

        Public Sub Clear()
            items.Clear()
        End Sub

        Friend ReadOnly Property List As List(Of OleDbParameter)
            Get
                Return items
            End Get
        End Property

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly params As New OleDbParameterCollection

        Public Property CommandText As String = ""
        ''' <summary>Kept for the callers; the text runs as SQL whatever it says (SQLite has no stored procedures).</summary>
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return params
            End Get
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As SqliteCommand = ToSqlite()
            Try
                Return New OleDbDataReader(cmd.ExecuteReader(), cmd)
            Catch
                cmd.Dispose()
                Throw
            End Try
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' The SQLite command for this one. OleDb binds parameters by position to the ? marks of the text: each ? outside
        ''' quotes becomes @p0, @p1... bound in the order the parameters were added. Text without ? keeps its own names.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("The command has no connection.")
            Dim positional As Integer = 0
            Dim sql As New StringBuilder
            Dim quote As Char = Nothing
            For Each c As Char In CommandText
                If quote <> Nothing Then
                    If c = quote Then quote = Nothing
                    sql.Append(c)
                ElseIf c = "'"c OrElse c = """"c Then
                    quote = c
                    sql.Append(c)
                ElseIf c = "["c Then
                    quote = "]"c
                    sql.Append(c)
                ElseIf c = "?"c Then
                    sql.Append("@p" & positional)
                    positional += 1
                Else
                    sql.Append(c)
                End If
            Next
            Dim cmd As New SqliteCommand(sql.ToString(), Connection.OpenSqlite())
            ' A transaction already committed or rolled back no longer counts.
            If Transaction IsNot Nothing AndAlso Transaction.Sqlite.Connection IsNot Nothing Then cmd.Transaction = Transaction.Sqlite
            For i As Integer = 0 To params.List.Count - 1
                ' OleDb ignores parameter names for command text and always binds by order. In
                ' this stub, text with no ? binds each parameter by its ParameterName, so that
                ' name must match a placeholder written in the text.
                Dim name As String = If(positional > 0, "@p" & i, params.List(i).ParameterName)
                cmd.Parameters.Add(params.List(i).ToSqlite(name))
            Next
            Return cmd
        End Function

    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly reader As SqliteDataReader
        Private ReadOnly cmd As SqliteCommand

        Friend Sub New(ByVal reader As SqliteDataReader, ByVal cmd As SqliteCommand)
            Me.reader = reader
            Me.cmd = cmd
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return reader.GetValue(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return reader.GetValue(reader.GetOrdinal(name))
            End Get
        End Property

        Public Function GetValue(ByVal ordinal As Integer) As Object
            Return reader.GetValue(ordinal)
        End Function

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return reader.IsDBNull(ordinal)
        End Function

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return reader.IsClosed
            End Get
        End Property

        Public Sub Close()
            If Not reader.IsClosed Then reader.Close()
            cmd.Dispose()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ''' <summary>Fills (or adds to) the DataSet's table srcTable with the rows of SelectCommand.</summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            ' Like OleDb, a closed connection is opened for the fill and closed again.
            Dim opened As Boolean = SelectCommand.Connection.State <> ConnectionState.Open
            If opened Then SelectCommand.Connection.Open()
            Try
                Using cmd As SqliteCommand = SelectCommand.ToSqlite(), adapter As New SqliteDataAdapter(cmd)
                    Return adapter.Fill(dataSet, srcTable)
                End Using
            Finally
                If opened Then SelectCommand.Connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
