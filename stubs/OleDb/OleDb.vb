' Stand-in for the Access database engine (Jet 4.0 through OLE DB), which can't be had here. The
' program's OleDb calls are handed on to SQLite through Mono.Data.Sqlite: db1.mdb is an SQLite
' file, and the program's SQL is read the way Jet reads it.
Imports System.Data
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String = ""
        Friend Inner As SqliteConnection

        Public Sub Open()
            Dim source As Match = Regex.Match(ConnectionString, "data source\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
            Inner = New SqliteConnection("Data Source=" & source.Groups(1).Value.Trim().Replace("\", "/"))
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>Jet binds parameters by position, so the name is not used.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return ToSqlite().ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' The same statement for SQLite: "DELETE * FROM" loses its star, date() is today at
        ''' midnight, and a text value compared with or set to a date column is read as a date in
        ''' the current culture.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim sql As String = Regex.Replace(CommandText, "^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bdate\(\)", "datetime('now','localtime','start of day')", RegexOptions.IgnoreCase)
            Dim cmd As New SqliteCommand(sql, Connection.Inner)
            Dim dateColumns As New List(Of String)
            Using tables As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table'", Connection.Inner)
                Using names As SqliteDataReader = tables.ExecuteReader()
                    While names.Read()
                        Using info As New SqliteCommand("PRAGMA table_info(""" & names.GetString(0) & """)", Connection.Inner)
                            Using columns As SqliteDataReader = info.ExecuteReader()
                                While columns.Read()
                                    If columns.GetString(2).ToUpperInvariant().StartsWith("DATE") Then dateColumns.Add(columns.GetString(1).ToUpperInvariant())
                                End While
                            End Using
                        End Using
                    End While
                End Using
            End Using
            Dim marks As MatchCollection = Regex.Matches(sql, "(\w*)\s*(?:=|<>|<=|>=|<|>)?\s*\?")
            For i As Integer = 0 To Parameters.Values.Count - 1
                Dim value As Object = Parameters.Values(i)
                If TypeOf value Is String AndAlso i < marks.Count AndAlso dateColumns.Contains(marks(i).Groups(1).Value.ToUpperInvariant()) Then
                    value = DateTime.Parse(CStr(value), Globalization.CultureInfo.CurrentCulture)
                End If
                cmd.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            Return cmd
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As New OleDbCommand
        Friend ReadOnly Inner As New SqliteDataAdapter()

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal connection As OleDbConnection)
            SelectCommand.CommandText = selectCommandText
            SelectCommand.Connection = connection
        End Sub

        ''' <summary>Expression columns with no alias are named Expr1000, Expr1001 and so on, as Jet names them.</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Inner.SelectCommand = SelectCommand.ToSqlite()
            Dim count As Integer = Inner.Fill(dataTable)
            Dim expr As Integer = 1000
            For Each column As DataColumn In dataTable.Columns
                If Not Regex.IsMatch(column.ColumnName, "^\w+$") Then
                    column.ColumnName = "Expr" & expr
                    expr += 1
                End If
            Next
            Return count
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly builder As SqliteCommandBuilder

        ''' <summary>Makes the INSERT, UPDATE and DELETE that the adapter's Update needs from its SELECT.</summary>
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            builder = New SqliteCommandBuilder(adapter.Inner)
        End Sub
    End Class

End Namespace
