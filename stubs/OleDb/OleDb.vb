' Stands in for System.Data.OleDb, which Mono does not implement ("OleDb is not implemented").
' It hands every call on to SQLite through Mono.Data.Sqlite, with only the members the program
' calls. The Jet/ACE provider opens the file that Data Source names; SQLOLEDB opens
' <Database>.db in the folder that Server names (a relative one against the program's folder).
' The command text gets the few changes that SQLite needs to run the program's T-SQL/Jet SQL:
' positional '?', '+' joining text, "SET t.col=", "DELETE * FROM" and "@@IDENTITY".
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Inner As SqliteConnection
        Private cnString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return cnString
            End Get
            Set(ByVal value As String)
                cnString = value
                Inner = New SqliteConnection(SqliteString(value))
            End Set
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        ' The SQLite file that an OleDb connection string names. FailIfMissing keeps SQLite from
        ' creating an empty database where the file is not there.
        Private Shared Function SqliteString(ByVal oleDbString As String) As String
            Dim keys As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part As String In oleDbString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 Then keys(part.Substring(0, eq).Trim()) = part.Substring(eq + 1).Trim()
            Next
            Dim file As String
            If keys("Provider").StartsWith("SQLOLEDB", StringComparison.OrdinalIgnoreCase) Then
                Dim programFolder As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
                Dim folder As String = Path.Combine(programFolder, keys("Server").Replace("\"c, "/"c))
                file = Path.GetFullPath(Path.Combine(folder, keys("Database") & ".db"))
            Else
                file = keys("Data Source").Replace("\"c, "/"c)
            End If
            Return "Data Source=" & file & ";FailIfMissing=True"
        End Function
    End Class

    ' OleDb binds parameters by position and ignores their names.
    Public Class OleDbParameterCollection
        Friend Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub

        Public Sub Clear()
            Values.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection
        Private conn As OleDbConnection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            conn = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using c As New SqliteCommand(conn.Inner)
                CopyTo(c)
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As New SqliteCommand(conn.Inner)
                CopyTo(c)
                Return c.ExecuteScalar()
            End Using
        End Function

        ' Puts the translated text and the parameters into a SQLite command.
        Friend Sub CopyTo(ByVal c As SqliteCommand)
            c.Parameters.Clear()
            c.CommandText = Translate(CommandText, Parameters.Values, c)
        End Sub

        ' Each '?' becomes @p0, @p1... bound in order; '+' next to a quoted literal or a text
        ' parameter becomes '||'; "UPDATE t ... t.col" loses the "t." that SQLite rejects;
        ' "DELETE * FROM" becomes "DELETE FROM"; @@IDENTITY becomes last_insert_rowid() (same
        ' connection). Quoted literals and [bracketed] names are copied as they are.
        Private Shared Function Translate(ByVal sql As String, ByVal values As List(Of Object), ByVal c As SqliteCommand) As String
            Dim s As String = Regex.Replace(sql, "^\s*delete\s+\*\s+from\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim tbl As String = ""
            Dim m As Match = Regex.Match(s, "^\s*update\s+(\[[^\]]*\]|[^\s\[]+)", RegexOptions.IgnoreCase)
            If m.Success Then tbl = m.Groups(1).Value & "."
            Dim sb As New StringBuilder
            Dim n As Integer = 0
            Dim lastIsText As Boolean = False
            Dim i As Integer = 0
            Do While i < s.Length
                Dim ch As Char = s(i)
                If tbl <> "" AndAlso String.Compare(s, i, tbl, 0, tbl.Length, StringComparison.OrdinalIgnoreCase) = 0 AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(s(i - 1)) OrElse s(i - 1) = "_"c)) Then
                    i += tbl.Length
                    Continue Do
                ElseIf ch = "'"c OrElse ch = "["c Then
                    Dim j As Integer = i + 1
                    Do While j < s.Length
                        If ch = "["c AndAlso s(j) = "]"c Then Exit Do
                        If ch = "'"c AndAlso s(j) = "'"c Then
                            If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then j += 1 Else Exit Do
                        End If
                        j += 1
                    Loop
                    j = Math.Min(j, s.Length - 1)
                    sb.Append(s, i, j - i + 1)
                    lastIsText = (ch = "'"c)
                    i = j + 1
                    Continue Do
                ElseIf ch = "?"c Then
                    c.Parameters.AddWithValue("@p" & n, values(n))
                    sb.Append("@p" & n)
                    lastIsText = TypeOf values(n) Is String
                    n += 1
                ElseIf ch = "+"c Then
                    Dim k As Integer = i + 1
                    Do While k < s.Length AndAlso Char.IsWhiteSpace(s(k))
                        k += 1
                    Loop
                    Dim nextIsText As Boolean = k < s.Length AndAlso (s(k) = "'"c OrElse (s(k) = "?"c AndAlso n < values.Count AndAlso TypeOf values(n) Is String))
                    sb.Append(If(lastIsText OrElse nextIsText, "||", "+"))
                    lastIsText = False
                ElseIf String.Compare(s, i, "@@IDENTITY", 0, 10, StringComparison.OrdinalIgnoreCase) = 0 Then
                    sb.Append("last_insert_rowid()")
                    i += 10
                    lastIsText = False
                    Continue Do
                Else
                    sb.Append(ch)
                    If Not Char.IsWhiteSpace(ch) Then lastIsText = False
                End If
                i += 1
            Loop
            Return sb.ToString()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Friend Inner As SqliteDataAdapter
        Friend Builder As SqliteCommandBuilder
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
            Inner = New SqliteDataAdapter(New SqliteCommand(selectConnection.Inner))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Run(Function() Inner.Fill(dataSet))
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Run(Function() Inner.Fill(dataSet, srcTable))
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Run(Function() Inner.Update(dataSet, srcTable))
        End Function

        Public Sub Dispose()
            Inner.Dispose()
        End Sub

        ' Runs the work on an open connection and lets SQLite's prepared statements go before the
        ' connection closes: statements left to the garbage collector after their connection has
        ' closed make Mono.Data.Sqlite free the database twice.
        Private Function Run(ByVal work As Func(Of Integer)) As Integer
            Dim cn As SqliteConnection = Inner.SelectCommand.Connection
            Dim opened As Boolean = cn.State <> ConnectionState.Open
            If opened Then cn.Open()
            Try
                SelectCommand.CopyTo(Inner.SelectCommand)
                Return work()
            Finally
                Inner.SelectCommand.CommandText = ""
                If Builder IsNot Nothing Then Builder.RefreshSchema()
                If opened Then cn.Close()
            End Try
        End Function
    End Class

    ' Gives the adapter's Update the INSERT/UPDATE/DELETE that SQLite builds from its SELECT.
    Public Class OleDbCommandBuilder
        Private Inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
            adapter.Builder = Inner
        End Sub
    End Class

End Namespace
