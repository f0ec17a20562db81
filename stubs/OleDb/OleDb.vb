Option Strict On

' Stand-in for System.Data.OleDb (the Access engine through the ACE / Jet OLE DB providers), compiled
' into both programs off Windows only. It declares the members the programs call and hands the
' work on to SQLite (Mono.Data.Sqlite): an .accdb named by "Data Source" is an SQLite file, an Excel
' workbook ("Extended Properties=Excel ...") and a folder of text files ("Extended Properties=text")
' are read into an in-memory SQLite database. The program's Access SQL is translated by AccessSql.

Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>What a failing Open or statement raises, as the OLE DB provider does.</summary>
    Friend Class OleDbException
        Inherits Global.System.Data.Common.DbException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Friend Enum OleDbSourceKind
        Access
        Excel
        TextFolder
    End Enum

    Friend Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection
        Friend Kind As OleDbSourceKind
        Friend SourcePath As String
        Friend HasHeader As Boolean = True
        Friend ReadOnly Loaded As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly columnTypes As New Dictionary(Of String, List(Of String()))(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim props As Dictionary(Of String, String) = ParseConnectionString(ConnectionString)
            Dim source As String = Nothing
            Dim extended As String = Nothing
            props.TryGetValue("data source", source)
            props.TryGetValue("extended properties", extended)
            ' A missing or empty ConnectionString gives this OleDbException here, whereas
            ' System.Data.OleDb throws InvalidOperationException because the ConnectionString has
            ' not been initialized.
            If String.IsNullOrWhiteSpace(source) Then Throw New OleDbException("No Data Source was given.")
            SourcePath = WinPath(source.Trim())
            Dim ext As String = If(extended, "").ToLowerInvariant()
            Dim hdr As String = Nothing
            If props.TryGetValue("hdr", hdr) Then HasHeader = Not hdr.Trim().Equals("no", StringComparison.OrdinalIgnoreCase)
            If ext.Contains("hdr=no") Then HasHeader = False
            If ext.Contains("excel") Then
                Kind = OleDbSourceKind.Excel
                If Not IO.File.Exists(SourcePath) Then Throw New OleDbException("The Microsoft Access database engine cannot open or write to the file '" & source & "'.")
            ElseIf ext.StartsWith("text") Then
                Kind = OleDbSourceKind.TextFolder
                If Not IO.Directory.Exists(SourcePath) Then Throw New OleDbException("'" & source & "' is not a valid path.")
            Else
                Kind = OleDbSourceKind.Access
                If Not IO.File.Exists(SourcePath) Then Throw New OleDbException("Could not find file '" & source & "'.")
            End If
            JetFunctions.Register()
            Try
                If Kind = OleDbSourceKind.Access Then
                    Sqlite = New SqliteConnection("Data Source=" & SourcePath & ";Version=3;FailIfMissing=True")
                Else
                    ' Excel and text sources live only in this memory database, so an INSERT or
                    ' UPDATE against a sheet changes the in-memory copy and never reaches the
                    ' workbook, whereas ACE writes such rows back to the file.
                    Sqlite = New SqliteConnection("Data Source=:memory:;Version=3")
                End If
                Sqlite.Open()
                Using pragma As New SqliteCommand("PRAGMA synchronous=OFF", Sqlite)
                    pragma.ExecuteNonQuery()
                End Using
                If Kind = OleDbSourceKind.Access Then
                    ' An SQLite file is not an Access file: anything else fails here as Access would.
                    Using probe As New SqliteCommand("SELECT count(*) FROM sqlite_master", Sqlite)
                        probe.ExecuteScalar()
                    End Using
                End If
            Catch ex As Exception
                If Sqlite IsNot Nothing Then Sqlite.Dispose()
                Sqlite = Nothing
                Throw New OleDbException("Unrecognized database format '" & source & "'.", ex)
            End Try
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
            Loaded.Clear()
            columnTypes.Clear()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction With {.Sqlite = Sqlite.BeginTransaction()}
        End Function

        ''' <summary>A table's columns in order, each as {name, declared type in upper case}.</summary>
        Friend Function ColumnsOf(table As String) As List(Of String())
            Dim cols As List(Of String()) = Nothing
            If columnTypes.TryGetValue(table, cols) Then Return cols
            cols = New List(Of String())
            Using cmd As New SqliteCommand("PRAGMA table_info(""" & table.Replace("""", """""") & """)", Sqlite)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        cols.Add({CStr(r("name")), CStr(r("type")).ToUpperInvariant()})
                    End While
                End Using
            End Using
            columnTypes(table) = cols
            Return cols
        End Function

        Friend Shared Function ParseConnectionString(cs As String) As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim i As Integer = 0
            cs = If(cs, "")
            While i < cs.Length
                Dim eq As Integer = cs.IndexOf("="c, i)
                If eq < 0 Then Exit While
                Dim key As String = cs.Substring(i, eq - i).Trim().ToLowerInvariant()
                Dim j As Integer = eq + 1
                While j < cs.Length AndAlso cs(j) = " "c
                    j += 1
                End While
                Dim value As String
                If j < cs.Length AndAlso (cs(j) = """"c OrElse cs(j) = "'"c) Then
                    Dim q As Char = cs(j)
                    Dim close As Integer = cs.IndexOf(q, j + 1)
                    If close < 0 Then close = cs.Length
                    value = cs.Substring(j + 1, close - j - 1)
                    i = cs.IndexOf(";"c, Math.Min(close, cs.Length))
                    If i < 0 Then i = cs.Length Else i += 1
                Else
                    Dim semi As Integer = cs.IndexOf(";"c, j)
                    If semi < 0 Then semi = cs.Length
                    value = cs.Substring(j, semi - j).Trim()
                    i = semi + 1
                End If
                If key <> "" AndAlso Not result.ContainsKey(key) Then result(key) = value
            End While
            Return result
        End Function
    End Class

    ''' <summary>A transaction on the SQLite connection: every statement of the connection runs in it.</summary>
    Friend Class OleDbTransaction
        Friend Sqlite As SqliteTransaction

        Public Sub Commit()
            Sqlite.Commit()
        End Sub

        Public Sub Rollback()
            Sqlite.Rollback()
        End Sub
    End Class

    Friend Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Friend Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Items.Add(p)
            Return p
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class

    Friend Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        ''' <summary>
        ''' The Transaction property is never read: a statement runs in whatever SQLite transaction
        ''' the connection has open, whereas System.Data.OleDb throws when a connection with a
        ''' pending transaction runs a command whose Transaction is not set.
        ''' </summary>
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message & " in: " & CommandText, ex)
                End Try
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>The SQLite command for this command's text and parameters, bound in the order added.</summary>
        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim sql As String
            Try
                sql = AccessSql.Translate(CommandText, Connection)
            Catch ex As Exception
                Throw New OleDbException("Syntax error in: " & CommandText & " (" & ex.Message & ")", ex)
            End Try
            Dim cmd As New SqliteCommand(sql, Connection.Sqlite)
            For Each p As OleDbParameter In Parameters.Items
                Dim v As Object = p.Value
                If v Is Nothing Then v = DBNull.Value
                If TypeOf v Is Boolean Then v = If(CBool(v), -1, 0)
                ' Text is stored and compared without trailing spaces (AccessSql).
                If TypeOf v Is String Then v = CStr(v).TrimEnd(" "c)
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return cmd
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            Return Run(Function(a) a.Fill(dataSet))
        End Function

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Run(Function(a) a.Fill(dataSet, srcTable))
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Run(Function(a) a.Fill(dataTable))
        End Function

        Private Function Run(work As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim conn As OleDbConnection = SelectCommand.Connection
            ' As the provider does, a closed connection is opened for the fill and closed after it.
            Dim opened As Boolean = conn.Sqlite Is Nothing
            If opened Then conn.Open()
            Try
                Using cmd As SqliteCommand = SelectCommand.ToSqlite()
                    Using a As New SqliteDataAdapter(cmd)
                        Try
                            Return work(a)
                        Catch ex As SqliteException
                            Throw New OleDbException(ex.Message & " in: " & SelectCommand.CommandText, ex)
                        End Try
                    End Using
                End Using
            Finally
                If opened Then conn.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Declared by the program (ResultSave) but never read from.</summary>
    Friend NotInheritable Class OleDbDataReader
    End Class

End Namespace
