' Command-line tool that brings a SQL Server database in line with the batches of the .sql files
' shipped beside it. Main turns the arguments into an upper-case option map, builds a connection
' string and reads the script once. It then runs one mode on one open connection: refresh views
' and procedures, integrity check, reindex, or the default version-driven schema update. Every
' mode classifies each batch by the CREATE it starts with, through CreatedObject, and tests
' existence by plain name in sys.objects. Each step goes through Log to both the desktop log file
' and the console.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' The database updater the program starts from its own folder. It applies the schema script
''' that ships with the program (Database\*.sql beside it) to the database named in its
''' arguments and sets DBVER, and runs the checks and refreshes the program asks for:
'''   /connstring="Data Source=…;Initial Catalog=…;User ID=…;Password=…" /dbversionmin=N  (or /updatescopes=1)
'''   /I server /D database /U user /P password  /V5SPVIEWS | /INTEGRITY | /REINDEX
''' Exit 0 on success, 1 on failure; the steps go to vellaLixDBUpdate.txt on the desktop.
''' </summary>
Module Updater

    ''' <summary>
    ''' Opened by Main before anything else and closed in its Finally; Log only works between those
    ''' two points.
    ''' </summary>
    Private _log As StreamWriter

    Function Main(args As String()) As Integer
        ' The log is overwritten on every run; CreateDirectory ensures the desktop folder exists
        ' first.
        Dim logFile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "vellaLixDBUpdate.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(logFile))
        _log = New StreamWriter(logFile, False)
        Try
            ' Echoes the arguments with secrets masked: the argument after /P becomes "…", and
            ' Password= or Pwd= values in a connection string are replaced up to the next
            ' semicolon or quote, e.g. "Pwd=abc;" becomes "Pwd=…;".
            Log("MPNetworkDBUpdater " & String.Join(" ", args.Select(Function(a, i) If(i > 0 AndAlso args(i - 1).ToUpper = "/P", "…",
                Regex.Replace(a, "(Password|Pwd)=[^;""]*", "$1=…", RegexOptions.IgnoreCase)))))
            Dim options = ParseArguments(args)
            Dim connString As String = Nothing
            ' An explicit connection string wins over /I and /D; a missing /U or /P becomes an
            ' empty string.
            If options.ContainsKey("CONNSTRING") Then
                connString = options("CONNSTRING")
            ElseIf options.ContainsKey("I") AndAlso options.ContainsKey("D") Then
                connString = New SqlConnectionStringBuilder With {.DataSource = options("I"), .InitialCatalog = options("D"),
                    .UserID = If(options.ContainsKey("U"), options("U"), ""), .Password = If(options.ContainsKey("P"), options("P"), "")}.ConnectionString
            Else
                Log("No database given: /connstring=… or /I server /D database /U user /P password")
                Return 1
            End If

            ' The script is read before connecting, so a missing Database folder fails with exit
            ' code 1 before the server is contacted.
            Dim script = ReadScript()
            Using conn As New SqlConnection(connString)
                conn.Open()
                Log("Connected to " & conn.DataSource & ", database " & conn.Database)
                ' Modes are exclusive and checked in this order, so /V5SPVIEWS together with
                ' /REINDEX only refreshes.
                If options.ContainsKey("V5SPVIEWS") Then
                    RefreshViewsAndProcedures(conn, script)
                ElseIf options.ContainsKey("INTEGRITY") Then
                    CheckIntegrity(conn, script)
                ElseIf options.ContainsKey("REINDEX") Then
                    Reindex(conn, script)
                Else
                    ' Worked cases: current 120 with /dbversionmin=125 applies the schema and sets
                    ' DBVER to 125; current 125 with 120 wanted runs nothing; /updatescopes=1 at
                    ' 125 with no minimum applies the schema and leaves DBVER at 125.
                    Dim target As Integer = If(options.ContainsKey("DBVERSIONMIN"), CInt(options("DBVERSIONMIN")), 0)
                    Dim current = GetDBVersion(conn)
                    Log(String.Format("Database version {0}, wanted {1}", current, target))
                    If current < target OrElse options.ContainsKey("UPDATESCOPES") Then
                        ApplySchema(conn, script)
                        If target > current Then SetDBVersion(conn, target)
                    End If
                End If
            End Using
            Log("Done")
            Return 0
        Catch ex As Exception
            Log("Error: " & ex.Message)
            Return 1
        Finally
            _log.Close()
        End Try
    End Function

    ''' <summary>Switches /NAME=value, /NAME "value" (for /I /D /U /P) and /NAME alone, keyed by upper-case name.</summary>
    Private Function ParseArguments(args As String()) As Dictionary(Of String, String)
        Dim options As New Dictionary(Of String, String)
        Dim i = 0
        While i < args.Length
            Dim a = args(i).Trim
            If a.StartsWith("/") OrElse a.StartsWith("-") Then
                ' The name is split at its first = only: /connstring="Data Source=x;Initial
                ' Catalog=y" keeps the inner = signs in the value and loses the outer quotes.
                Dim name = a.Substring(1), value = ""
                Dim eq = name.IndexOf("="c)
                If eq >= 0 Then
                    value = name.Substring(eq + 1).Trim(""""c)
                    name = name.Substring(0, eq)
                ElseIf name.Length = 1 AndAlso i + 1 < args.Length AndAlso Not args(i + 1).StartsWith("/") Then
                    i += 1
                    value = args(i)
                End If
                ' A repeated switch overwrites the earlier one; arguments that start with neither
                ' / nor - are ignored.
                options(name.ToUpperInvariant) = value
            End If
            i += 1
        End While
        Return options
    End Function

    ''' <summary>The batches of every Database\*.sql beside the program, in file-name order, split at GO lines.</summary>
    Private Function ReadScript() As List(Of String)
        ' Resolved from the program's base directory, not from the working directory.
        Dim folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database")
        If Not Directory.Exists(folder) Then Throw New FileNotFoundException("Schema script folder not found: " & folder)
        Dim batches As New List(Of String)
        ' Case-insensitive ordinal file-name order sets the batch order across files, e.g.
        ' 01_tables.sql runs before 02_views.sql.
        For Each file In Directory.GetFiles(folder, "*.sql").OrderBy(Function(f) f, StringComparer.OrdinalIgnoreCase)
            ' Splits only at lines holding nothing but GO, in any case and optionally followed by
            ' a semicolon; GO inside other text does not split.
            For Each batch In Regex.Split(IO.File.ReadAllText(file), "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim.Length > 0 Then batches.Add(batch.Trim)
            Next
        Next
        If batches.Count = 0 Then Throw New FileNotFoundException("No schema script in " & folder)
        Return batches
    End Function

    ''' <summary>
    ''' Both patterns allow leading -- comment lines before the keyword and capture names with
    ''' brackets, dots and schema parts, e.g. [dbo].[Clients].
    ''' </summary>
    Private ReadOnly CreatePattern As New Regex("^\s*(?:--[^\n]*\n\s*)*CREATE\s+(TABLE|VIEW|PROCEDURE|PROC)\s+([\[\]\w\.]+)", RegexOptions.IgnoreCase)
    Private ReadOnly InsertPattern As New Regex("^\s*(?:--[^\n]*\n\s*)*INSERT\s+(?:INTO\s+)?([\[\]\w\.]+)", RegexOptions.IgnoreCase)

    ''' <summary>Kind (TABLE, VIEW, PROCEDURE) and object name a batch creates, or Nothing.</summary>
    Private Function CreatedObject(batch As String) As Tuple(Of String, String)
        Dim m = CreatePattern.Match(batch)
        If Not m.Success Then Return Nothing
        Dim kind = m.Groups(1).Value.ToUpperInvariant
        ' PROC is turned into PROCEDURE so that DropObject can issue DROP PROCEDURE.
        Return Tuple.Create(If(kind = "PROC", "PROCEDURE", kind), m.Groups(2).Value)
    End Function

    ''' <summary>
    ''' Brings the schema up to the script: tables that are missing are made (with the rows the
    ''' script inserts into them), views and procedures are made anew, other statements run.
    ''' </summary>
    Private Sub ApplySchema(conn As SqlConnection, script As List(Of String))
        ' Plain names of the tables created in this run; only INSERT batches into these run, which
        ' needs each CREATE TABLE to come before its INSERTs in script order.
        Dim newTables As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each batch In script
            Dim created = CreatedObject(batch)
            If created IsNot Nothing AndAlso created.Item1 = "TABLE" Then
                ' An existing table's CREATE batch is skipped entirely; its columns are not
                ' compared.
                If ObjectExists(conn, created.Item2) Then Continue For
                newTables.Add(PlainName(created.Item2))
            ElseIf created IsNot Nothing Then
                ' Views and procedures are dropped first so that their CREATE batch can run again.
                DropObject(conn, created)
            Else
                Dim insert = InsertPattern.Match(batch)
                ' INSERTs into tables that already existed are skipped, so seed rows go only into
                ' freshly made tables.
                If insert.Success AndAlso Not newTables.Contains(PlainName(insert.Groups(1).Value)) Then Continue For
            End If
            ' Batches that match neither pattern, such as ALTER or UPDATE statements, run on every
            ' apply.
            Execute(conn, batch)
        Next
        Log(String.Format("Schema applied: {0} new table(s)", newTables.Count))
    End Sub

    ''' <summary>/V5SPVIEWS: every view and procedure of the script is dropped and made anew.</summary>
    Private Sub RefreshViewsAndProcedures(conn As SqlConnection, script As List(Of String))
        Dim count = 0
        For Each batch In script
            Dim created = CreatedObject(batch)
            If created Is Nothing OrElse created.Item1 = "TABLE" Then Continue For
            DropObject(conn, created)
            Execute(conn, batch)
            count += 1
        Next
        Log(String.Format("{0} view(s) and procedure(s) refreshed", count))
    End Sub

    ''' <summary>/INTEGRITY: every table, view and procedure of the script must exist; missing ones are made.</summary>
    Private Sub CheckIntegrity(conn As SqlConnection, script As List(Of String))
        Dim missing = 0
        For Each batch In script
            Dim created = CreatedObject(batch)
            ' Objects that are found are left untouched; a missing table is created without the
            ' rows its INSERT batches would add.
            If created Is Nothing OrElse ObjectExists(conn, created.Item2) Then Continue For
            Log("Missing " & created.Item1.ToLower & " " & created.Item2 & ": made")
            Execute(conn, batch)
            missing += 1
        Next
        Log(String.Format("Integrity check: {0} object(s) were missing", missing))
    End Sub

    ''' <summary>/REINDEX: the indexes of every table of the script are rebuilt.</summary>
    Private Sub Reindex(conn As SqlConnection, script As List(Of String))
        For Each batch In script
            Dim created = CreatedObject(batch)
            ' Only tables from the script that exist in the database are rebuilt.
            If created Is Nothing OrElse created.Item1 <> "TABLE" OrElse Not ObjectExists(conn, created.Item2) Then Continue For
            Execute(conn, "ALTER INDEX ALL ON " & created.Item2 & " REBUILD")
        Next
    End Sub

    Private Function PlainName(name As String) As String
        ' "[dbo].[Clients]" becomes "Clients"; sys.objects lookups and newTables both compare on
        ' this form, so schema prefixes are ignored.
        Return name.Replace("[", "").Replace("]", "").Split("."c).Last
    End Function

    Private Function ObjectExists(conn As SqlConnection, name As String) As Boolean
        ' Matches an object of any type by name alone.
        Using cmd As New SqlCommand("select count(*) from sys.objects where name = @name", conn)
            cmd.Parameters.AddWithValue("@name", PlainName(name))
            Return CInt(cmd.ExecuteScalar) > 0
        End Using
    End Function

    Private Sub DropObject(conn As SqlConnection, created As Tuple(Of String, String))
        If ObjectExists(conn, created.Item2) Then Execute(conn, "DROP " & created.Item1 & " " & created.Item2)
    End Sub

    Private Sub Execute(conn As SqlConnection, sql As String)
        Using cmd As New SqlCommand(sql, conn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function GetDBVersion(conn As SqlConnection) As Integer
        ' No dbinfo_ table, no DBVER row and a NULL value all read as version 0, so any positive
        ' /dbversionmin triggers ApplySchema.
        If Not ObjectExists(conn, "dbinfo_") Then Return 0
        Using cmd As New SqlCommand("select KeyValue from dbinfo_ where KeyName = @key", conn)
            cmd.Parameters.AddWithValue("@key", "DBVER")
            Dim v = cmd.ExecuteScalar
            Return If(v Is Nothing OrElse IsDBNull(v), 0, CInt(v))
        End Using
    End Function

    Private Sub SetDBVersion(conn As SqlConnection, version As Integer)
        Using cmd As New SqlCommand("update dbinfo_ set KeyValue = @value where KeyName = @key", conn)
            cmd.Parameters.AddWithValue("@key", "DBVER")
            cmd.Parameters.AddWithValue("@value", version.ToString)
            ' No row updated means there is no DBVER row yet, so one is inserted; both statements
            ' use the same two parameters.
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "insert into dbinfo_ (KeyName, KeyValue) values (@key, @value)"
                cmd.ExecuteNonQuery()
            End If
        End Using
        Log("DBVER set to " & version)
    End Sub

    Private Sub Log(message As String)
        ' File lines carry a timestamp; the console gets the bare message.
        _log.WriteLine(Format(Now, "yyyy-MM-dd HH:mm:ss") & "  " & message)
        Console.WriteLine(message)
    End Sub

End Module
