Imports System.Security.Cryptography
Imports System.Threading
Imports CalteBex

''' <summary>
''' Synchronises this computer's local database with the network database, table by table for
''' the tables of a scope group, and the local document folder with the network's. A row changed
''' on one side since the last sync is copied to the other; a row changed on both sides is taken
''' from the side where it was updated last (the network's when that can't be told); a row
''' deleted on one side and unchanged on the other is deleted there too. The state of the last
''' sync is kept in the local database, one table maelstrom.[table_tracking] per table (key and
''' a hash of the row); CalteBex clears those tables to make the next sync start afresh.
''' Nothing is done when the computer does not sync (computersyncs off).
''' </summary>
Public Class Main

    ' The appointment book is checked every minute, everything is synchronised every 15 minutes.
    Private Shared ReadOnly ApptCheckInterval As TimeSpan = TimeSpan.FromMinutes(1)
    Private Shared ReadOnly FullSyncInterval As TimeSpan = TimeSpan.FromMinutes(15)

    Private _view As ISyncView
    Private _worker As Thread
    Private _timer As Timer
    Private _lastDocSync As Date
    Private _shutDown As Boolean
    Private ReadOnly _lock As New Object

    Public Sub New()
    End Sub

    Private ReadOnly Property Syncs As Boolean
        Get
            Return Not _shutDown AndAlso _view IsNot Nothing AndAlso _view.Settings IsNot Nothing AndAlso _view.Settings.ComputerSyncs
        End Get
    End Property

    ''' <summary>
    ''' Takes the view that shows the progress; with StartupSync, runs the full sync at once
    ''' (the view's SyncCompleted follows).
    ''' </summary>
    Public Sub Startup(view As ISyncView, StartupSync As Boolean)
        _view = view
        _shutDown = False
        If Not Syncs Then Return
        If StartupSync Then
            Start(Sub() SyncTables(ScopeGroup.InitialSynch))
        Else
            ' The view shows the time left to the next check and the next full sync.
            _view.NextApptCheckStartTime = Now.Add(ApptCheckInterval)
            _view.NextFullSyncStartTime = Now.Add(FullSyncInterval)
            _lastDocSync = Today
            _timer = New Timer(AddressOf Scheduled, Nothing, 5000, 5000)
        End If
    End Sub

    ' Runs the sync that is due: the full sync, else the appointment book check, and the daily
    ' document sync once its time of day has passed.
    Private Sub Scheduled(state As Object)
        If Not Syncs OrElse Not _view.IsOnline OrElse _view.SyncInProgress Then Return
        If _worker IsNot Nothing AndAlso _worker.IsAlive Then Return
        If Now >= _view.NextFullSyncStartTime Then
            _view.NextFullSyncStartTime = Now.Add(FullSyncInterval)
            _view.NextApptCheckStartTime = Now.Add(ApptCheckInterval)
            SyncDB()
        ElseIf Now >= _view.NextApptCheckStartTime Then
            _view.NextApptCheckStartTime = Now.Add(ApptCheckInterval)
            SyncGroup(ScopeGroup.ApptSync)
        ElseIf _view.Settings.DailyDocSync AndAlso _lastDocSync < Today AndAlso Now.TimeOfDay >= DocSyncTime() Then
            _lastDocSync = Today
            SyncFiles()
        End If
    End Sub

    Private Function DocSyncTime() As TimeSpan
        Dim t As Date
        If Date.TryParse(_view.Settings.DailyDocSyncTime, t) Then Return t.TimeOfDay
        Return TimeSpan.Zero
    End Function

    ''' <summary>
    ''' Lets a running sync end and starts no more.
    ''' </summary>
    Public Sub Shutdown()
        _shutDown = True
        If _timer IsNot Nothing Then _timer.Dispose()
        _timer = Nothing
        Dim w = _worker
        If w IsNot Nothing AndAlso w.IsAlive Then w.Join(TimeSpan.FromSeconds(60))
    End Sub

    ''' <summary>
    ''' Synchronises every table.
    ''' </summary>
    Public Sub SyncDB()
        SyncGroup(ScopeGroup.All)
    End Sub

    ''' <summary>
    ''' Synchronises the tables of a scope group.
    ''' </summary>
    Public Sub SyncGroup(Group As ScopeGroup)
        If Not Syncs OrElse Not _view.IsOnline Then Return
        Start(Sub() SyncTables(Group))
    End Sub

    ''' <summary>
    ''' Copies documents between the local document folder and the network's, the newer copy of
    ''' a file winning; the view's FileSyncCompleted tells the outcome.
    ''' </summary>
    Public Sub SyncFiles()
        If Not Syncs Then Return
        Start(AddressOf CopyFiles)
    End Sub

    ''' <summary>
    ''' Whether the network database that the sync talks to answers.
    ''' </summary>
    Public Function CanConnectToWebSyncDB() As Boolean
        Return Config.canConnectToNetworkDatabase(10)
    End Function

    ''' <summary>
    ''' Makes sure the local database has dbinfo_ and records in it the network database's
    ''' version (DBVER), which the synchronised tables now follow.
    ''' </summary>
    Public Sub CreateDBVersionTable()
        Dim networkVersion As Integer = Config.getNetworkDBVersion()
        Using cmd = Config.getDBCommand()
            cmd.Connection.Open()
            If Not TableExists(cmd, "dbinfo_") Then
                cmd.CommandText = "CREATE TABLE [dbo].[dbinfo_]([KeyName] [nvarchar](50) NOT NULL, [KeyValue] [nvarchar](255) NULL, CONSTRAINT [PK_dbinfo_] PRIMARY KEY CLUSTERED ([KeyName] ASC))"
                cmd.ExecuteNonQuery()
            End If
            If networkVersion < 0 Then Return
            cmd.CommandText = "update dbinfo_ set KeyValue = @v where KeyName = 'DBVER'"
            AddParameter(cmd, "@v", networkVersion.ToString)
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "insert into dbinfo_ (KeyName, KeyValue) values ('DBVER', @v)"
                cmd.ExecuteNonQuery()
            End If
        End Using
    End Sub

#Region "Work"

    ' One sync at a time; a call while one runs is dropped (the next call catches up).
    Private Sub Start(work As ThreadStart)
        SyncLock _lock
            If _worker IsNot Nothing AndAlso _worker.IsAlive Then Return
            _worker = New Thread(work) With {.IsBackground = True, .Name = "MPSync"}
            _worker.Start()
        End SyncLock
    End Sub

    Private Sub SyncTables(group As ScopeGroup)
        Dim ok As Boolean = False
        _view.SyncInProgress = True
        Try
            _view.UpdateUI("Synchronising with the network database...")
            Using localCmd = Config.getDBCommand(), networkCmd As IDbCommand = Config.getNetworkDBCommand()
                localCmd.Connection.Open()
                networkCmd.Connection.Open()
                For Each table In GroupTables(group)
                    If _shutDown Then Exit For
                    _view.UpdateUI(String.Format("Synchronising {0}...", table.Key))
                    SyncTable(localCmd, networkCmd, table.Key, table.Value)
                Next
            End Using
            ok = True
            _view.UpdateUI("Synchronisation completed " & Now.ToString)
        Catch ex As Exception
            _view.UpdateUI("Synchronisation failed: " & ex.Message)
        Finally
            _view.SyncInProgress = False
            _view.UpdateSyncUI(Not ok)
            _view.SyncCompleted()
        End Try
    End Sub

    Private Sub SyncTable(localCmd As IDbCommand, networkCmd As IDbCommand, table As String, keyColumn As String)
        Dim local = ReadTable(localCmd, "[" & table & "]")
        Dim network = ReadTable(networkCmd, "[" & table & "]")
        ' A table that one side has not made yet waits until it has.
        If local Is Nothing OrElse network Is Nothing Then Return
        If Not local.Columns.Contains(keyColumn) OrElse Not network.Columns.Contains(keyColumn) Then Return

        Dim columns = (From c As DataColumn In local.Columns Where network.Columns.Contains(c.ColumnName) Select c.ColumnName).ToList
        columns.Sort(StringComparer.OrdinalIgnoreCase)
        Dim stampColumn = columns.FirstOrDefault(Function(c) c.EndsWith("LastUpdated", StringComparison.OrdinalIgnoreCase) OrElse c.EndsWith("Modified", StringComparison.OrdinalIgnoreCase))

        Dim tracking = ReadTracking(localCmd, table)
        Dim localRows = IndexRows(local, keyColumn)
        Dim networkRows = IndexRows(network, keyColumn)

        For Each key In localRows.Keys.Union(networkRows.Keys).Union(tracking.Keys).ToList
            Dim l As DataRow = Nothing, n As DataRow = Nothing, synced As String = Nothing
            localRows.TryGetValue(key, l)
            networkRows.TryGetValue(key, n)
            tracking.TryGetValue(key, synced)
            Dim lHash = RowHash(l, columns), nHash = RowHash(n, columns)

            Dim result As String
            If lHash = nHash Then
                ' Alike (or gone) on both sides.
                result = lHash
            ElseIf nHash = synced Then
                ' Only the local row changed (or went).
                CopyRow(l, n, networkCmd, table, keyColumn, columns)
                result = lHash
            ElseIf lHash = synced OrElse l Is Nothing OrElse (n IsNot Nothing AndAlso Not IsNewer(l, n, stampColumn)) Then
                ' Only the network's row changed (or went), or it is the newer of two changes.
                CopyRow(n, l, localCmd, table, keyColumn, columns)
                result = nHash
            Else
                CopyRow(l, n, networkCmd, table, keyColumn, columns)
                result = lHash
            End If

            If result <> synced Then WriteTracking(localCmd, table, key, result)
        Next
    End Sub

    ''' <summary>
    ''' Makes the target side's row like the source's: updated, inserted, or deleted when the
    ''' source has none.
    ''' </summary>
    Private Sub CopyRow(source As DataRow, target As DataRow, cmd As IDbCommand, table As String, keyColumn As String, columns As List(Of String))
        cmd.Parameters.Clear()
        If source Is Nothing Then
            cmd.CommandText = String.Format("DELETE FROM [{0}] WHERE [{1}] = @k", table, keyColumn)
            AddParameter(cmd, "@k", target(keyColumn))
            cmd.ExecuteNonQuery()
            Return
        End If
        For i = 0 To columns.Count - 1
            AddParameter(cmd, "@p" & i, source(columns(i)))
        Next
        AddParameter(cmd, "@k", source(keyColumn))
        If target IsNot Nothing Then
            cmd.CommandText = String.Format("UPDATE [{0}] SET {1} WHERE [{2}] = @k", table,
                String.Join(", ", columns.Select(Function(c, i) String.Format("[{0}] = @p{1}", c, i))), keyColumn)
        Else
            cmd.CommandText = String.Format("INSERT INTO [{0}] ({1}) VALUES ({2})", table,
                String.Join(", ", columns.Select(Function(c) "[" & c & "]")), String.Join(", ", columns.Select(Function(c, i) "@p" & i)))
        End If
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
    End Sub

    ' The row updated last by its time-stamp column; with none, or no stamps, the network's wins.
    Private Shared Function IsNewer(localRow As DataRow, networkRow As DataRow, stampColumn As String) As Boolean
        If stampColumn Is Nothing Then Return False
        Dim l = localRow(stampColumn), n = networkRow(stampColumn)
        If IsDBNull(l) Then Return False
        If IsDBNull(n) Then Return True
        Return CDate(l) > CDate(n)
    End Function

    Private Shared Function ReadTable(cmd As IDbCommand, table As String) As DataTable
        cmd.Parameters.Clear()
        cmd.CommandText = "SELECT * FROM " & table
        Try
            Dim result As New DataTable(table)
            Using reader = cmd.ExecuteReader()
                result.Load(reader)
            End Using
            Return result
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Shared Function TableExists(cmd As IDbCommand, table As String) As Boolean
        Return ReadTable(cmd, "[" & table & "]") IsNot Nothing
    End Function

    Private Shared Function IndexRows(table As DataTable, keyColumn As String) As Dictionary(Of String, DataRow)
        Dim rows As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)
        For Each row As DataRow In table.Rows
            If Not IsDBNull(row(keyColumn)) Then rows(KeyText(row(keyColumn))) = row
        Next
        Return rows
    End Function

    Private Shared Function KeyText(value As Object) As String
        Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
    End Function

    ' A hash of the row's values in the columns both sides have; Nothing for no row.
    Private Shared Function RowHash(row As DataRow, columns As List(Of String)) As String
        If row Is Nothing Then Return Nothing
        Dim sb As New Text.StringBuilder
        For Each c In columns
            Dim v = row(c)
            If IsDBNull(v) Then
                sb.Append(ChrW(0))
            ElseIf TypeOf v Is Byte() Then
                sb.Append(Convert.ToBase64String(DirectCast(v, Byte())))
            ElseIf TypeOf v Is Date Then
                sb.Append(DirectCast(v, Date).ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture))
            Else
                sb.Append(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
            End If
            sb.Append(ChrW(1))
        Next
        Using sha = SHA1.Create()
            Return Convert.ToBase64String(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(sb.ToString)))
        End Using
    End Function

    Private Shared Function TrackingTable(table As String) As String
        Return String.Format("maelstrom.[{0}_tracking]", table)
    End Function

    Private Shared Function ReadTracking(cmd As IDbCommand, table As String) As Dictionary(Of String, String)
        Dim tracking As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim rows = ReadTable(cmd, TrackingTable(table))
        If rows Is Nothing Then
            cmd.CommandText = String.Format("CREATE TABLE {0} ([KeyValue] [nvarchar](100) NOT NULL PRIMARY KEY, [RowHash] [nvarchar](100) NULL, [SyncTime] [datetime] NULL)", TrackingTable(table))
            cmd.ExecuteNonQuery()
            Return tracking
        End If
        For Each row As DataRow In rows.Rows
            tracking(CStr(row("KeyValue"))) = If(IsDBNull(row("RowHash")), Nothing, CStr(row("RowHash")))
        Next
        Return tracking
    End Function

    Private Shared Sub WriteTracking(cmd As IDbCommand, table As String, key As String, hash As String)
        cmd.Parameters.Clear()
        AddParameter(cmd, "@k", key)
        cmd.CommandText = String.Format("DELETE FROM {0} WHERE [KeyValue] = @k", TrackingTable(table))
        cmd.ExecuteNonQuery()
        If hash IsNot Nothing Then
            AddParameter(cmd, "@h", hash)
            AddParameter(cmd, "@t", Now)
            cmd.CommandText = String.Format("INSERT INTO {0} ([KeyValue], [RowHash], [SyncTime]) VALUES (@k, @h, @t)", TrackingTable(table))
            cmd.ExecuteNonQuery()
        End If
        cmd.Parameters.Clear()
    End Sub

    Private Shared Sub AddParameter(cmd As IDbCommand, name As String, value As Object)
        Dim p = cmd.CreateParameter()
        p.ParameterName = name
        p.Value = If(value, DBNull.Value)
        cmd.Parameters.Add(p)
    End Sub

    Private Sub CopyFiles()
        Dim localFolder As String = _view.Settings.LocalDocumentFolder
        Dim remoteFolder As String = _view.Settings.RemoteDocumentPath
        Try
            If String.IsNullOrEmpty(localFolder) OrElse String.IsNullOrEmpty(remoteFolder) Then
                _view.FileSyncCompleted("The local or network document folder is not set", False)
                Return
            End If
            If Not IO.Directory.Exists(remoteFolder) Then
                _view.FileSyncCompleted("The network document folder " & remoteFolder & " cannot be found", False)
                Return
            End If
            IO.Directory.CreateDirectory(localFolder)
            _view.UpdateUI("Synchronising documents...")
            Dim up As Integer = CopyNewer(localFolder, remoteFolder)
            Dim down As Integer = CopyNewer(remoteFolder, localFolder)
            _view.FileSyncCompleted(String.Format("{0} document(s) sent to the network, {1} received", up, down), True)
        Catch ex As Exception
            _view.FileSyncCompleted("Document sync failed: " & ex.Message, False)
        End Try
    End Sub

    ' Copies each file of the source tree that the target lacks or holds an older copy of.
    Private Function CopyNewer(sourceFolder As String, targetFolder As String) As Integer
        Dim copied As Integer = 0
        For Each file In IO.Directory.GetFiles(sourceFolder, "*", IO.SearchOption.AllDirectories)
            If _shutDown Then Exit For
            Dim target = IO.Path.Combine(targetFolder, file.Substring(sourceFolder.Length).TrimStart(IO.Path.DirectorySeparatorChar, "\"c, "/"c))
            Dim sourceTime = IO.File.GetLastWriteTimeUtc(file)
            If IO.File.Exists(target) AndAlso IO.File.GetLastWriteTimeUtc(target) >= sourceTime.AddSeconds(-2) Then Continue For
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
            IO.File.Copy(file, target, True)
            IO.File.SetLastWriteTimeUtc(target, sourceTime)
            copied += 1
        Next
        Return copied
    End Function

#End Region

End Class
