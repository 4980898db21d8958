' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which exists on Windows only.
' Compiled into the program on non-Windows builds, these System.Data.OleDb classes hand on to
' Mono.Data.Sqlite: the .mdb files are SQLite files made from the shipped schema (src/db). Only the
' members the program calls are here. The Jet SQL that the forms use and SQLite lacks is
' translated: DELETE * FROM, SELECT TOP n, INSERT INTO t [(columns)] IN 'file' SELECT,
' DELETE * FROM t IN 'file', and UPDATE t SET t.column.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Inner As SqliteConnection
        ' Whether the file of an IN clause is attached as [in_file].
        Friend Attached As Boolean

        Public Sub New(ByVal connectionString As String)
            Dim m As Match = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            Inner = New SqliteConnection("Data Source=" & m.Groups(1).Value.Trim().Replace("\", "/") & ";Version=3;FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
            Attached = False
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction())
        End Function
    End Class

    Public Class OleDbTransaction
        Private ReadOnly inner As SqliteTransaction

        Friend Sub New(ByVal transaction As SqliteTransaction)
            inner = transaction
        End Sub

        Public Sub Commit()
            inner.Commit()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, Optional ByVal transaction As OleDbTransaction = Nothing)
            sql = cmdText
            Me.Connection = connection
            Me.Transaction = transaction
        End Sub

        ''' <summary>
        ''' The SQLite command for this command's SQL, or for the given Jet SQL, translated, with the
        ''' parameters.
        ''' </summary>
        Friend Function ToSqlite(Optional ByVal text As String = Nothing) As SqliteCommand
            Dim cm As New SqliteCommand(Translate(If(text, sql)), Connection.Inner)
            For Each v As Object In Parameters.Values
                cm.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return cm
        End Function

        Public Function ExecuteNonQuery() As Integer
            ' INSERT INTO t IN 'file' and DELETE FROM t IN 'file' write into the table t of another
            ' database file. The tables after FROM are this connection's own (main), as SQLite
            ' would otherwise find them in the attached file too.
            Dim m As Match = Regex.Match(sql, "^\s*(INSERT\s+INTO|DELETE\s+(?:\*\s+)?FROM)\s+(\w+)\s*(\([^)]*\))?\s*IN\s+'([^']*)'", RegexOptions.IgnoreCase)
            If Not m.Success Then Return ToSqlite().ExecuteNonQuery()
            If Not Connection.Attached Then
                Dim attach As New SqliteCommand("ATTACH DATABASE ? AS [in_file]", Connection.Inner)
                attach.Parameters.Add(New SqliteParameter With {.Value = m.Groups(4).Value.Replace("\", "/")})
                attach.ExecuteNonQuery()
                Connection.Attached = True
            End If
            Try
                Return ToSqlite(m.Groups(1).Value & " [in_file]." & m.Groups(2).Value & " " & m.Groups(3).Value & " " & Regex.Replace(sql.Substring(m.Length), "\bFROM\s+(\w+)", "FROM main.$1", RegexOptions.IgnoreCase)).ExecuteNonQuery()
            Finally
                ' SQLite detaches no file that a pending transaction has written, so inside a
                ' transaction the file stays attached until the connection closes.
                If Transaction Is Nothing Then
                    Call New SqliteCommand("DETACH DATABASE [in_file]", Connection.Inner).ExecuteNonQuery()
                    Connection.Attached = False
                End If
            End Try
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        ''' <summary>
        ''' Rewrites the Jet forms SQLite lacks; string literals are left as they are.
        ''' </summary>
        Friend Shared Function Translate(ByVal text As String) As String
            Dim parts() As String = text.Split("'"c)
            Dim updated As Match = Regex.Match(text, "^\s*UPDATE\s+(\w+)\s", RegexOptions.IgnoreCase)
            Dim top As Match = Regex.Match(text, "^\s*SELECT\s+TOP\s+(\d+)\s", RegexOptions.IgnoreCase)
            For i As Integer = 0 To parts.Length - 1 Step 2
                parts(i) = Regex.Replace(parts(i), "^(\s*DELETE)\s+\*", "$1", RegexOptions.IgnoreCase)
                If top.Success Then parts(i) = Regex.Replace(parts(i), "^(\s*SELECT)\s+TOP\s+\d+", "$1", RegexOptions.IgnoreCase)
                If updated.Success Then parts(i) = Regex.Replace(parts(i), "\b" & updated.Groups(1).Value & "\.", "", RegexOptions.IgnoreCase)
            Next
            Dim result As String = String.Join("'", parts)
            If top.Success Then result = result.TrimEnd() & " LIMIT " & top.Groups(1).Value
            Return result
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly inner As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            inner = reader
        End Sub

        Public Function Read() As Boolean
            Return inner.Read()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            command = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            command = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return New SqliteDataAdapter(command.ToSqlite()).Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
