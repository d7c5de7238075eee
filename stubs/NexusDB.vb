' Stand-in for NexusDB.ADOProvider and a NexusDB server, which no registry here serves: the
' called members of NxConnection, NxCommand, NxDataReader and NxDataAdapter, handing the SQL on
' to SQLite through Mono.Data.Sqlite. The server's own catalog #tbsd, with its #schemas table of
' aliases, is kept in the folder named by NEXUSDB_STANDIN_DIR (else one under the temp folder);
' each alias keeps its tables in one SQLite file inside its folder. Only this machine's
' addresses are served.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace NexusDB.ADOProvider

    Public Class NxConnection
        Implements IDisposable

        Private Const CatalogName As String = "#tbsd"
        Private Const AliasFileName As String = "nexusdb-standin.sqlite3"
        Private ReadOnly fServer As String = ""
        Private ReadOnly fDatabase As String = ""
        Private ReadOnly fReaders As New List(Of NxDataReader)
        Friend Sqlite As SqliteConnection

        Public Sub New(connectionString As String)
            For Each part In connectionString.Split(";"c)
                Dim pair = part.Split({"="c}, 2)
                If pair.Length < 2 Then Continue For
                Select Case pair(0).Trim().ToLowerInvariant()
                    Case "server" : fServer = pair(1).Trim()
                    Case "database" : fDatabase = pair(1).Trim()
                End Select
            Next
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Friend ReadOnly Property IsCatalog As Boolean
            Get
                Return String.Equals(fDatabase, CatalogName, StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Public Sub Open()
            Dim address = fServer.Substring(fServer.IndexOf("@"c) + 1)
            If Not IsThisMachine(address) Then
                Throw New Exception($"Unable to connect to server {fServer}: no NexusDB server answers at {address}.")
            End If
            Dim fileName As String
            If IsCatalog Then
                fileName = Path.Combine(CatalogFolder(), "tbsd.sqlite3")
            Else
                Dim folder = AliasFolder(fDatabase)
                If folder Is Nothing Then Throw New Exception($"Database alias not found: {fDatabase}")
                fileName = Path.Combine(folder, AliasFileName)
            End If
            Sqlite = New SqliteConnection("Data Source=" & fileName)
            Sqlite.Open()
            If IsCatalog Then Run("CREATE TABLE IF NOT EXISTS ""#schemas"" (SCHEMA_NAME TEXT PRIMARY KEY, SCHEMA_PATH TEXT)")
        End Sub

        Private Shared Function IsThisMachine(address As String) As Boolean
            Dim ip As Net.IPAddress = Nothing
            If Net.IPAddress.TryParse(address.Trim("["c, "]"c), ip) Then Return Net.IPAddress.IsLoopback(ip)
            Return {"localhost", Environment.MachineName, Net.Dns.GetHostName()}.Contains(address, StringComparer.OrdinalIgnoreCase)
        End Function

        Private Shared Function CatalogFolder() As String
            Dim folder = Environment.GetEnvironmentVariable("NEXUSDB_STANDIN_DIR")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "nexusdb-standin")
            Directory.CreateDirectory(folder)
            Return folder
        End Function

        ''' <summary>The folder the catalog holds for an alias, or Nothing.</summary>
        Private Shared Function AliasFolder(aliasName As String) As String
            Using catalog As New NxConnection($"Server=nexusdb@localhost;Database={CatalogName}")
                catalog.Open()
                Using command = catalog.Sqlite.CreateCommand()
                    command.CommandText = "SELECT SCHEMA_PATH FROM ""#schemas"" WHERE SCHEMA_NAME = @name"
                    command.Parameters.AddWithValue("@name", aliasName)
                    Return TryCast(command.ExecuteScalar(), String)
                End Using
            End Using
        End Function

        Friend Sub Run(sql As String, ParamArray values() As Object)
            Using command = Sqlite.CreateCommand()
                command.CommandText = sql
                For i = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@p" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Sub

        Friend Sub Track(reader As NxDataReader)
            fReaders.Add(reader)
        End Sub

        Public Sub Close()
            For Each reader In fReaders
                reader.Dispose()
            Next
            fReaders.Clear()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class NxParameter
        Public Sub New(name As String, type As DbType)
            Me.ParameterName = name
            Me.DbType = type
        End Sub

        Public ReadOnly Property ParameterName As String
        Public ReadOnly Property DbType As DbType
        Public Property Value As Object
    End Class

    Public Class NxParameterCollection
        Inherits List(Of NxParameter)

        Public Overloads Function Add(name As String, type As DbType) As NxParameter
            Dim parameter As New NxParameter(name, type)
            Add(parameter)
            Return parameter
        End Function
    End Class

    ''' <summary>
    ''' Runs NexusDB SQL on SQLite. Each statement of CommandText runs in turn; the last one gives
    ''' the result, so a command can run again while a reader it gave earlier is still open.
    ''' </summary>
    Public Class NxCommand
        Implements IDisposable

        Private ReadOnly fConnection As NxConnection

        Public Sub New(connection As NxConnection)
            fConnection = connection
        End Sub

        Public Property CommandText As String
        ''' <summary>
        ''' CommandTimeout is only stored here and never handed to the SQLite command, so no
        ''' statement is ever cut off after it, unlike an ADO.NET command, where it bounds how long
        ''' a statement may run before it is stopped.
        ''' </summary>
        Public Property CommandTimeout As Integer
        Public ReadOnly Property Parameters As New NxParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Dim result As Integer
            Execute(Sub(command) result = command.ExecuteNonQuery())
            Return result
        End Function

        Public Function ExecuteScalar() As Object
            Dim result As Object = Nothing
            Execute(Sub(command) result = command.ExecuteScalar())
            Return result
        End Function

        Public Function ExecuteReader() As NxDataReader
            Dim result As NxDataReader = Nothing
            Execute(Sub(command) result = New NxDataReader(command.ExecuteReader()))
            fConnection.Track(result)
            Return result
        End Function

        Private Sub Execute(last As Action(Of SqliteCommand))
            Dim statements = Regex.Split(CommandText, ";(?=(?:[^']*'[^']*')*[^']*$)").Where(Function(s) s.Trim() <> "").ToList()
            For i = 0 To statements.Count - 1
                If Not RunAliasStatement(statements(i)) Then
                    RunStatement(statements(i), If(i = statements.Count - 1, last, Sub(command) command.ExecuteNonQuery()))
                End If
            Next
        End Sub

        ''' <summary>CREATE ALIAS and DROP ALIAS change the server's catalog.</summary>
        Private Function RunAliasStatement(statement As String) As Boolean
            Dim create = Regex.Match(statement, "^\s*CREATE\s+ALIAS\s+""((?:[^""]|"""")*)""\s+FROM\s+'((?:[^']|'')*)'", RegexOptions.IgnoreCase)
            Dim drop = Regex.Match(statement, "^\s*DROP\s+ALIAS\s+IF\s+EXISTS\s+""((?:[^""]|"""")*)""", RegexOptions.IgnoreCase)
            If create.Success Then
                Try
                    fConnection.Run("INSERT INTO ""#schemas"" VALUES (@p0, @p1)", create.Groups(1).Value.Replace("""""", """"), create.Groups(2).Value.Replace("''", "'"))
                Catch ex As SqliteException
                    Throw New Exception("Name not unique in this context. [$2719 / 10009]", ex)
                End Try
            ElseIf drop.Success Then
                fConnection.Run("DELETE FROM ""#schemas"" WHERE SCHEMA_NAME = @p0", drop.Groups(1).Value.Replace("""""", """"))
            End If
            Return create.Success OrElse drop.Success
        End Function

        Private Sub RunStatement(statement As String, run As Action(Of SqliteCommand))
            Dim sql = Regex.Replace(statement, "\bIGNORE\s+CASE\b", "", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bIDENTITY\b", "last_insert_rowid()", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "(?<![\w""])#(\w+)", """#$1""")
            sql = Regex.Replace(sql, "(?<![:\w]):(\w+)", "@$1")
            Do
                Using command = fConnection.Sqlite.CreateCommand()
                    command.CommandText = sql
                    For Each name In Regex.Matches(sql, "@(\w+)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).Distinct()
                        Dim parameter = Parameters.FirstOrDefault(Function(p) String.Equals(p.ParameterName, name, StringComparison.OrdinalIgnoreCase))
                        ' Only the parameter's Value reaches SQLite, and its DbType is ignored.
                        ' AddWithValue then infers the type from the value itself, whereas an
                        ' ADO.NET parameter with a DbType set converts its value to that type.
                        If parameter IsNot Nothing Then command.Parameters.AddWithValue("@" & name, If(parameter.Value, DBNull.Value))
                    Next
                    Try
                        run(command)
                        Return
                    Catch ex As SqliteException When ex.Message.Contains("ambiguous column name: ")
                        sql = QualifyColumn(sql, ex.Message.Substring(ex.Message.IndexOf("ambiguous column name: ") + 23).Trim())
                    End Try
                End Using
            Loop
        End Sub

        ''' <summary>
        ''' NexusDB binds a column name that several joined tables hold to the first of them in the
        ''' FROM list; SQLite refuses it, so the name is given that table here.
        ''' </summary>
        Private Function QualifyColumn(sql As String, column As String) As String
            For Each table As Match In Regex.Matches(sql, "\b(?:FROM|JOIN)\s+(\w+)(?:\s+AS\s+(?!ON\b)(\w+))?", RegexOptions.IgnoreCase)
                Dim tableName = table.Groups(1).Value
                Dim aliasName = If(table.Groups(2).Success, table.Groups(2).Value, tableName)
                Using command = fConnection.Sqlite.CreateCommand()
                    command.CommandText = $"SELECT 1 FROM pragma_table_info('{tableName}') WHERE name = @name COLLATE NOCASE"
                    command.Parameters.AddWithValue("@name", column)
                    If command.ExecuteScalar() IsNot Nothing Then
                        Return Regex.Replace(sql, $"(?<![\w.""]){Regex.Escape(column)}(?![\w""])", aliasName & "." & column, RegexOptions.IgnoreCase)
                    End If
                End Using
            Next
            Throw New Exception("ambiguous column name: " & column)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class NxDataReader
        Implements IDisposable

        Private ReadOnly fReader As DbDataReader

        Friend Sub New(reader As DbDataReader)
            fReader = reader
        End Sub

        Public Function Read() As Boolean
            Return fReader.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return fReader(name)
            End Get
        End Property

        Friend ReadOnly Property Inner As DbDataReader
            Get
                Return fReader
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            fReader.Dispose()
        End Sub
    End Class

    Public Class NxDataAdapter
        Implements IDisposable

        Private ReadOnly fCommand As NxCommand

        Public Sub New(command As NxCommand)
            fCommand = command
        End Sub

        Public Function Fill(dataSet As DataSet, tableName As String) As Integer
            Dim table = If(dataSet.Tables(tableName), dataSet.Tables.Add(tableName))
            Using reader = fCommand.ExecuteReader()
                table.Load(reader.Inner)
            End Using
            ' Fill here returns every row in the table, including any that were already there
            ' before this call. DbDataAdapter.Fill instead returns only the rows this call added
            ' or refreshed.
            Return table.Rows.Count
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
