' Part of the SQL Server Express stand-in: the server catalog (master.db) and the T-SQL that the project
' sends, run on SQLite through Mono.Data.Sqlite.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public Sub New(ByVal number As Integer, ByVal message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Public Class Database
    Public Name As String
    Public Connection As SqliteConnection
    Public Sub Close()
        Connection.Close()
    End Sub
End Class

Public Class ColumnInfo
    Public Name As String
    Public Kind As String
End Class

Public Class StatementResult
    Public Columns As List(Of ColumnInfo)
    Public Rows As New List(Of Object())
    Public Count As Long = -1
    Public Command As Integer
    Public NewDatabase As Database
End Class

Public Class Catalog
    Private ReadOnly masterFile As String
    Private ReadOnly gate As New Object

    Public Sub New(ByVal folder As String)
        IO.Directory.CreateDirectory(folder)
        masterFile = IO.Path.GetFullPath(IO.Path.Combine(folder, "master.db"))
        Using c As SqliteConnection = Connect(masterFile)
            Run(c, "CREATE TABLE IF NOT EXISTS databases (name TEXT PRIMARY KEY COLLATE NOCASE, path TEXT NOT NULL);" &
                   "CREATE TABLE IF NOT EXISTS logins (name TEXT PRIMARY KEY COLLATE NOCASE, windows INTEGER, password TEXT, default_db TEXT);" &
                   "CREATE TABLE IF NOT EXISTS srvrolemembers (role TEXT COLLATE NOCASE, login TEXT COLLATE NOCASE, PRIMARY KEY (role, login));" &
                   "CREATE TABLE IF NOT EXISTS dbusers (db TEXT COLLATE NOCASE, name TEXT COLLATE NOCASE, login TEXT COLLATE NOCASE, PRIMARY KEY (db, name));" &
                   "CREATE TABLE IF NOT EXISTS dbrolemembers (db TEXT COLLATE NOCASE, role TEXT COLLATE NOCASE, member TEXT COLLATE NOCASE, PRIMARY KEY (db, role, member))")
        End Using
        ' The only SQL login comes from this environment variable. When it is unset there is no sa
        ' login at all, unlike SQL Server, where sa is a built-in login.
        Dim sa As String = Environment.GetEnvironmentVariable("SQLEXPRESS_SA_PASSWORD")
        If Not String.IsNullOrEmpty(sa) Then
            Using c As SqliteConnection = Connect(masterFile)
                Run(c, "INSERT OR REPLACE INTO logins VALUES ('sa', 0, @p, 'master')", "p", sa)
            End Using
        End If
    End Sub

    Private Shared Function Connect(ByVal file As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & file & ";Version=3")
        c.Open()
        Return c
    End Function

    Private Shared Function Command(ByVal c As SqliteConnection, ByVal sql As String, ByVal nameValues() As Object) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, c)
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            cmd.Parameters.AddWithValue("@" & CStr(nameValues(i)), nameValues(i + 1))
        Next
        Return cmd
    End Function

    Private Shared Function Run(ByVal c As SqliteConnection, ByVal sql As String, ByVal ParamArray nameValues() As Object) As Integer
        Using cmd As SqliteCommand = Command(c, sql, nameValues)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Function Scalar(ByVal c As SqliteConnection, ByVal sql As String, ByVal ParamArray nameValues() As Object) As Object
        Using cmd As SqliteCommand = Command(c, sql, nameValues)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Function CheckSqlLogin(ByVal user As String, ByVal password As String) As Boolean
        Using c As SqliteConnection = Connect(masterFile)
            Return CLng(Scalar(c, "SELECT count(*) FROM logins WHERE windows = 0 AND name = @n AND password = @p", "n", user, "p", password)) = 1
        End Using
    End Function

    ''' <summary>The attached database of that name (any case), or master; Nothing when it is not attached.</summary>
    Public Function Open(ByVal name As String) As Database
        If name.Equals("master", StringComparison.OrdinalIgnoreCase) Then
            Return New Database With {.Name = "master", .Connection = Connect(masterFile)}
        End If
        SyncLock gate
            Using c As SqliteConnection = Connect(masterFile)
                Using cmd As New SqliteCommand("SELECT name, path FROM databases WHERE name = @n", c)
                    cmd.Parameters.AddWithValue("@n", name)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        If Not r.Read() Then Return Nothing
                        Return New Database With {.Name = r.GetString(0), .Connection = Connect(r.GetString(1))}
                    End Using
                End Using
            End Using
        End SyncLock
    End Function

    ''' <summary>Splits a batch on semicolons outside quotes and brackets.</summary>
    Public Shared Function Split(ByVal sql As String) As List(Of String)
        Dim parts As New List(Of String)
        Dim start As Integer = 0
        Dim quote As Char = ChrW(0)
        For i As Integer = 0 To sql.Length - 1
            Dim ch As Char = sql(i)
            If quote <> ChrW(0) Then
                If ch = quote Then quote = ChrW(0)
            ElseIf ch = "'"c Then
                quote = "'"c
            ElseIf ch = "["c Then
                quote = "]"c
            ElseIf ch = ";"c Then
                parts.Add(sql.Substring(start, i - start))
                start = i + 1
            End If
        Next
        parts.Add(sql.Substring(start))
        parts.RemoveAll(Function(p) p.Trim() = "")
        Return parts
    End Function

    Private Shared Function Unquote(ByVal s As String) As String
        s = s.Trim()
        If s.StartsWith("N'", StringComparison.OrdinalIgnoreCase) Then s = s.Substring(1)
        If s.StartsWith("'") Then Return s.Substring(1, s.Length - 2).Replace("''", "'")
        If s.StartsWith("[") Then Return s.Substring(1, s.Length - 2).Replace("]]", "]")
        Return s
    End Function

    ''' <summary>The value of an argument: a literal, or a parameter of the call.</summary>
    Private Shared Function ArgValue(ByVal arg As String, ByVal pars As Dictionary(Of String, Object)) As String
        arg = arg.Trim()
        If arg.StartsWith("@") AndAlso pars IsNot Nothing AndAlso pars.ContainsKey(arg.Substring(1)) Then Return CStr(pars(arg.Substring(1)))
        Return Unquote(arg)
    End Function

    ''' <summary>T-SQL of the forms the project sends, rewritten for SQLite.</summary>
    Public Shared Function Translate(ByVal sql As String) As String
        sql = Regex.Replace(sql, "(\[dbo\]|\bdbo)\.", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bN'", "'")
        sql = Regex.Replace(sql, "SCOPE_IDENTITY\(\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "GETDATE\(\)\s*-\s*(@\w+|\d+)", "strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime', '-' || ($1) || ' days')", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "GETDATE\(\)", "strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime')", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bint\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)(\s+NOT\s+NULL)?\s+PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\(\s*max\s*\)", "", RegexOptions.IgnoreCase)
        ' DELETE alias FROM table alias INNER JOIN ... : SQLite deletes by the rows that the join selects.
        Dim m As Match = Regex.Match(sql, "^\s*DELETE\s+(\w+)\s+FROM\s+(\S+)\s+(\w+)\s+((INNER\s+)?JOIN\s.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then
            sql = "DELETE FROM " & m.Groups(2).Value & " WHERE rowid IN (SELECT " & m.Groups(3).Value & ".rowid FROM " & m.Groups(2).Value & " " & m.Groups(3).Value & " " & m.Groups(4).Value & ")"
        End If
        Return sql
    End Function

    ''' <summary>Runs one statement for a login on its current database.</summary>
    Public Function Execute(ByVal db As Database, ByVal login As String, ByVal sql As String, ByVal pars As Dictionary(Of String, Object)) As StatementResult
        Dim result As New StatementResult
        Dim m As Match = Regex.Match(sql, "^\s*USE\s+(\[[^\]]+\]|[\w$]+)\s*", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim name As String = Unquote(m.Groups(1).Value)
            result.NewDatabase = Open(name)
            If result.NewDatabase Is Nothing Then Throw New SqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
            sql = sql.Substring(m.Length)
            If sql.Trim() = "" Then Return result
            db = result.NewDatabase
        End If

        m = Regex.Match(sql, "^\s*(EXEC(UTE)?\s+)?sp_attach_db\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then
            Dim args As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            ' Only @name = 'literal' or @name = @param arguments are read. Positional arguments
            ' leave @dbname or @filename1 absent, so the dictionary lookup throws
            ' KeyNotFoundException where SQL Server would accept the call.
            For Each a As Match In Regex.Matches(m.Groups(3).Value, "(@\w+)\s*=\s*(N?'(?:[^']|'')*'|@\w+)")
                args(a.Groups(1).Value) = ArgValue(a.Groups(2).Value, pars)
            Next
            Attach(args("@dbname"), args("@filename1"))
            Return result
        End If
        ' The Windows account is never looked up, so any bracketed name is accepted, whereas SQL
        ' Server refuses a Windows login for an account it cannot find.
        m = Regex.Match(sql, "^\s*CREATE\s+LOGIN\s+\[((?:[^\]]|\]\])+)\]\s+FROM\s+WINDOWS(\s+WITH\s+DEFAULT_DATABASE\s*=\s*\[?(\w+)\]?)?", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim name As String = m.Groups(1).Value.Replace("]]", "]")
            SyncLock gate
                Using c As SqliteConnection = Connect(masterFile)
                    If CLng(Scalar(c, "SELECT count(*) FROM logins WHERE name = @n", "n", name)) > 0 Then
                        Throw New SqlError(15025, "The server principal '" & name & "' already exists.")
                    End If
                    Run(c, "INSERT INTO logins VALUES (@n, 1, NULL, @d)", "n", name, "d", If(m.Groups(3).Success, m.Groups(3).Value, "master"))
                End Using
            End SyncLock
            Return result
        End If
        ' The role name is stored without any check that such a server role exists, whereas SQL
        ' Server rejects an unknown role.
        m = Regex.Match(sql, "^\s*(EXEC(UTE)?\s+)?sp_addsrvrolemember\s+(N?'(?:[^']|'')*'|@\w+)\s*,\s*(N?'(?:[^']|'')*'|@\w+)\s*$", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim name As String = ArgValue(m.Groups(3).Value, pars)
            Dim role As String = ArgValue(m.Groups(4).Value, pars)
            SyncLock gate
                Using c As SqliteConnection = Connect(masterFile)
                    If CLng(Scalar(c, "SELECT count(*) FROM logins WHERE name = @n", "n", name)) = 0 Then
                        Throw New SqlError(15007, "'" & name & "' is not a valid login or you do not have permission.")
                    End If
                    Run(c, "INSERT OR IGNORE INTO srvrolemembers VALUES (@r, @n)", "r", role, "n", name)
                End Using
            End SyncLock
            Return result
        End If
        m = Regex.Match(sql, "^\s*CREATE\s+USER\s+\[((?:[^\]]|\]\])+)\]\s+FOR\s+LOGIN\s+\[((?:[^\]]|\]\])+)\]\s*$", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim name As String = m.Groups(1).Value.Replace("]]", "]")
            Dim loginName As String = m.Groups(2).Value.Replace("]]", "]")
            SyncLock gate
                Using c As SqliteConnection = Connect(masterFile)
                    If CLng(Scalar(c, "SELECT count(*) FROM logins WHERE name = @n", "n", loginName)) = 0 Then
                        Throw New SqlError(15007, "'" & loginName & "' is not a valid login or you do not have permission.")
                    End If
                    If CLng(Scalar(c, "SELECT count(*) FROM dbusers WHERE db = @d AND name = @n", "d", db.Name, "n", name)) > 0 Then
                        Throw New SqlError(15023, "User, group, or role '" & name & "' already exists in the current database.")
                    End If
                    Run(c, "INSERT INTO dbusers VALUES (@d, @n, @l)", "d", db.Name, "n", name, "l", loginName)
                End Using
            End SyncLock
            Return result
        End If
        ' As above, any database role name is stored, while SQL Server refuses a role that does
        ' not exist in the database.
        m = Regex.Match(sql, "^\s*(EXEC(UTE)?\s+)?sp_addrolemember\s+(N?'(?:[^']|'')*'|@\w+)\s*,\s*(N?'(?:[^']|'')*'|@\w+)\s*$", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim role As String = ArgValue(m.Groups(3).Value, pars)
            Dim name As String = ArgValue(m.Groups(4).Value, pars)
            SyncLock gate
                Using c As SqliteConnection = Connect(masterFile)
                    If CLng(Scalar(c, "SELECT count(*) FROM dbusers WHERE db = @d AND name = @n", "d", db.Name, "n", name)) = 0 Then
                        Throw New SqlError(15410, "User or role '" & name & "' does not exist in this database.")
                    End If
                    Run(c, "INSERT OR IGNORE INTO dbrolemembers VALUES (@d, @r, @n)", "d", db.Name, "r", role, "n", name)
                End Using
            End SyncLock
            Return result
        End If

        ' Anything not matched above goes to SQLite after only the rewrites in Translate. T-SQL
        ' outside those rewrites, such as TOP, fails here although SQL Server would run it.
        Dim text As String = Translate(sql)
        Using cmd As New SqliteCommand(text, db.Connection)
            For Each p As Match In Regex.Matches(text, "@\w+")
                Dim key As String = p.Value.Substring(1)
                If cmd.Parameters.Contains(p.Value) Then Continue For
                If pars Is Nothing OrElse Not pars.ContainsKey(key) Then Throw New SqlError(137, "Must declare the scalar variable """ & p.Value & """.")
                Dim v As Object = pars(key)
                If TypeOf v Is Date Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
                If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
                cmd.Parameters.AddWithValue(p.Value, v)
            Next
            Dim verb As String = text.TrimStart().Split({" "c, ChrW(9), ChrW(13), ChrW(10), "("c}, 2)(0).ToUpperInvariant()
            ' Rows come back only when the text starts with SELECT. A query that starts with WITH
            ' goes to ExecuteNonQuery and returns no rows, where SQL Server returns a result set.
            If verb = "SELECT" Then
                result.Command = &HC1
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    result.Columns = New List(Of ColumnInfo)
                    For i As Integer = 0 To r.FieldCount - 1
                        result.Columns.Add(New ColumnInfo With {.Name = r.GetName(i), .Kind = Kind(r.GetDataTypeName(i), r.GetFieldType(i))})
                    Next
                    Do While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        For i As Integer = 0 To r.FieldCount - 1
                            row(i) = If(r.IsDBNull(i), DBNull.Value, r.GetValue(i))
                        Next
                        result.Rows.Add(row)
                    Loop
                End Using
                result.Count = result.Rows.Count
            Else
                SyncLock gate
                    Dim n As Integer = cmd.ExecuteNonQuery()
                    Select Case verb
                        Case "INSERT" : result.Command = &HC3 : result.Count = n
                        Case "DELETE" : result.Command = &HC4 : result.Count = n
                        Case "UPDATE" : result.Command = &HC5 : result.Count = n
                    End Select
                End SyncLock
            End If
        End Using
        Return result
    End Function

    Private Shared Function Kind(ByVal declared As String, ByVal field As Type) As String
        declared = If(declared, "").ToLowerInvariant()
        If declared.Contains("bigint") Then Return "bigint"
        If declared.Contains("int") Then Return "int"
        If declared.Contains("bit") OrElse field Is GetType(Boolean) Then Return "bit"
        If declared.Contains("date") OrElse declared.Contains("time") OrElse field Is GetType(Date) Then Return "datetime"
        If declared.Contains("float") OrElse declared.Contains("real") OrElse field Is GetType(Double) Then Return "float"
        If declared = "" AndAlso field Is GetType(Long) Then Return "bigint"
        Return "nvarchar"
    End Function

    Private Sub Attach(ByVal name As String, ByVal mdf As String)
        mdf = mdf.Replace("\"c, IO.Path.DirectorySeparatorChar)
        SyncLock gate
            Using c As SqliteConnection = Connect(masterFile)
                If CLng(Scalar(c, "SELECT count(*) FROM databases WHERE name = @n", "n", name)) > 0 OrElse name.Equals("master", StringComparison.OrdinalIgnoreCase) Then
                    Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
                End If
                ' The file is only checked to exist and is then opened as a SQLite file. SQL
                ' Server would also refuse a file that is not a database file.
                If Not IO.File.Exists(mdf) Then
                    Throw New SqlError(5120, "Unable to open the physical file """ & mdf & """. Operating system error 2: ""2(The system cannot find the file specified.)"".")
                End If
                Run(c, "INSERT INTO databases VALUES (@n, @p)", "n", name, "p", IO.Path.GetFullPath(mdf))
            End Using
        End SyncLock
    End Sub

    ''' <summary>Makes a database file from a schema script whose batches are divided by GO lines.</summary>
    Public Shared Sub MakeMdf(ByVal script As String, ByVal mdf As String)
        If IO.File.Exists(mdf) Then IO.File.Delete(mdf)
        Using c As SqliteConnection = Connect(mdf)
            For Each batch As String In Regex.Split(IO.File.ReadAllText(script), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                For Each statement As String In Split(batch)
                    Run(c, Translate(statement))
                Next
            Next
        End Using
    End Sub
End Class
