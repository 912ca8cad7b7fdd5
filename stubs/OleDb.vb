' Stand-in for System.Data.OleDb with the Jet 4.0 provider ("Provider=Microsoft.Jet.OLEDB.4.0"), which
' does not exist under Mono. The .mdb named by "Data Source" is a SQLite file, reached through
' Mono.Data.Sqlite. Only the members that Spec calls; only the Jet SQL that Spec sends and SQLite rejects
' is translated.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        ''' <summary>Keeps only the file from "Data Source"; a missing file fails on Open, as with Jet.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim jet As New Common.DbConnectionStringBuilder()
            jet.ConnectionString = connectionString
            Dim file As String = CStr(jet("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim lite As New SqliteConnectionStringBuilder()
            lite.DataSource = file
            lite.FailIfMissing = True
            Sqlite = New SqliteConnection(lite.ToString())
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Sqlite As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteCommand(JetToSqlite(cmdText), connection.Sqlite)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' "order by index": index is a keyword in SQLite, so the column is quoted. A bare table name
        ''' that starts with a digit ("select * from 475", "3262_75") is bracketed.
        ''' </summary>
        Friend Shared Function JetToSqlite(ByVal sql As String) As String
            sql = Regex.Replace(sql, "(\border\s+by\s+)index\b", "$1[index]", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "(\bfrom\s+)(\d\w*)", "$1[$2]", RegexOptions.IgnoreCase)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            adapter = New SqliteDataAdapter(selectCommand.Sqlite)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return adapter.Fill(dataTable)
        End Function
    End Class
End Namespace
