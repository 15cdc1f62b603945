' Drives MPSync.Main through an ISyncView implementation. The tests check that a Clients group
' sync copies local client rows to the network database and back, that a file sync copies a
' document to the network folder, and that nothing moves when the computer is not set to sync.
' Each test calls Startup with the view before syncing. The sync completes on its own schedule, so
' the view's Done event is waited on with a timeout. TwoDatabases writes registry values that
' locate the network database, and NetworkFirstName queries that database directly.
Imports CalteBex
Imports DevExpress.Xpo
Imports vellaLix.Data

' MPSync: the local database synchronised with the network database (both on the SQL Server
' stand-in under two names), as MainForm.SyncGroup asks it to.
Public Class MPSyncTests

    ' The view of the sync, as MainForm is: it keeps the settings and hears when a sync ends.
    Private Class SyncView
        Implements MPSync.ISyncView
        ''' <summary>
        ''' Set by both completion callbacks; callers Reset it before a sync and wait on it.
        ''' </summary>
        Public ReadOnly Done As New Threading.ManualResetEvent(False)
        Public ReadOnly Property Settings As New vellaLix.MPPresenter.MPSettings Implements MPSync.ISyncView.Settings
        Public Property NextApptCheckStartTime As Date Implements MPSync.ISyncView.NextApptCheckStartTime
        Public Property NextFullSyncStartTime As Date Implements MPSync.ISyncView.NextFullSyncStartTime
        Public Property SyncInProgress As Boolean Implements MPSync.ISyncView.SyncInProgress
        Public ReadOnly Property IsOnline As Boolean = True Implements MPSync.ISyncView.IsOnline
        Public Sub UpdateUI(message As String) Implements MPSync.ISyncView.UpdateUI
        End Sub
        Public Sub UpdateSyncUI(SyncRequired As Boolean) Implements MPSync.ISyncView.UpdateSyncUI
        End Sub
        Public Sub SyncCompleted() Implements MPSync.ISyncView.SyncCompleted
            Done.Set()
        End Sub
        Public FileSyncSucceeded As Boolean
        ''' <summary>
        ''' File sync reports completion here rather than through SyncCompleted, and its success
        ''' flag is kept for the test to check.
        ''' </summary>
        Public Sub FileSyncCompleted(message As String, success As Boolean) Implements MPSync.ISyncView.FileSyncCompleted
            FileSyncSucceeded = success
            Done.Set()
        End Sub
    End Class

    ' A network database holding client Ann and a local one holding client Bob.
    Private Shared Function TwoDatabases(localName As String, networkName As String) As Guid()
        ' Index 0 receives the network client's GUID and index 1 the local client's.
        Dim ids(1) As Guid
        ' The local database is created last; the later units of work on Config.GetXPOConn find
        ' Bob there, so that is the one the test treats as local.
        For Each dbName In {networkName, localName}
            TestDatabase.CreateDatabase(dbName)
            Using uow As New UnitOfWork(XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly))
                Dim c As New Client(uow) With {.FirstName = If(dbName = networkName, "Ann", "Bob"), .LastName = "Lee"}
                ids(If(dbName = networkName, 0, 1)) = c.ClientGUID
                uow.CommitChanges()
            End Using
        Next
        ' The network server and database name go into the registry along with encrypted login
        ' values, before any network connection is made.
        Config.SetRegistryValue("networksqlserver", TestDatabase.LocalServer)
        Config.SetRegistryValue("networkdbname", networkName)
        Config.SetRegistryValue("AnaeslNDBUsername", Config.Encrypt(TestDatabase.DBUser, True))
        Config.SetRegistryValue("AnaeslNDBPassword", Config.Encrypt(TestDatabase.DBUser, True))
        Return ids
    End Function

    ''' <summary>
    ''' Reads FirstName straight from the network database; ExecuteScalar gives Nothing when no row
    ''' has that GUID.
    ''' </summary>
    Private Shared Function NetworkFirstName(id As Guid) As Object
        Using cmd = Config.getNetworkDBCommand()
            cmd.CommandText = "select FirstName from Client where ClientGUID = @g"
            cmd.Parameters.AddWithValue("@g", id)
            cmd.Connection.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Sub RunSync(sync As MPSync.Main, view As SyncView)
        ' Reset first so a Done left set by an earlier sync cannot satisfy the wait; the 60-second
        ' timeout turns a sync that never completes into a failed assertion.
        view.Done.Reset()
        sync.SyncGroup(MPSync.MPSync.ScopeGroup.Clients)
        Assert.True(view.Done.WaitOne(TimeSpan.FromSeconds(60)))
    End Sub

    <Fact>
    Public Sub SyncGroupCopiesAChangedClientToTheNetwork()
        Dim ids = TwoDatabases("vellaLixTestSyncLocal", "vellaLixTestSyncNetwork")
        Dim view As New SyncView
        ' ComputerSyncs must be on; the last test shows that without it no sync completes.
        view.Settings.ComputerSyncs = True
        Dim sync As New MPSync.Main
        sync.Startup(view, False)
        RunSync(sync, view)
        ' The first sync carries local Bob to the network.
        Assert.Equal("Bob", NetworkFirstName(ids(1)))

        Using uow As New UnitOfWork(XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly))
            ' Ann, created only on the network, is now in the local database too, so the sync runs
            ' both ways.
            Assert.Equal("Ann", uow.GetObjectByKey(Of Client)(ids(0)).FirstName)
            uow.GetObjectByKey(Of Client)(ids(1)).FirstName = "Robert"
            uow.CommitChanges()
        End Using
        RunSync(sync, view)
        sync.Shutdown()
        Assert.Equal("Robert", NetworkFirstName(ids(1)))
    End Sub

    <Fact>
    Public Sub SyncFilesCopiesANewDocumentToTheNetworkFolder()
        Dim root = IO.Path.Combine(IO.Path.GetTempPath, "vellaLixTestSyncFiles")
        If IO.Directory.Exists(root) Then IO.Directory.Delete(root, True)
        IO.Directory.CreateDirectory(IO.Path.Combine(root, "network"))
        ' The document sits in a per-client folder C7 and is expected at the same relative path
        ' under the network folder.
        IO.Directory.CreateDirectory(IO.Path.Combine(root, "local", "C7"))
        IO.File.WriteAllText(IO.Path.Combine(root, "local", "C7", "letter.rtf"), "{\rtf1 Dear Jo}")
        Dim view As New SyncView
        view.Settings.ComputerSyncs = True
        view.Settings.LocalDocumentFolder = IO.Path.Combine(root, "local")
        view.Settings.RemoteDocumentPath = IO.Path.Combine(root, "network")
        Dim sync As New MPSync.Main
        sync.Startup(view, False)
        sync.SyncFiles()
        Assert.True(view.Done.WaitOne(TimeSpan.FromSeconds(30)))
        sync.Shutdown()
        Assert.True(view.FileSyncSucceeded)
        Assert.Equal("{\rtf1 Dear Jo}", IO.File.ReadAllText(IO.Path.Combine(root, "network", "C7", "letter.rtf")))
    End Sub

    <Fact>
    Public Sub NothingIsSyncedWhenTheComputerDoesNotSync()
        Dim ids = TwoDatabases("vellaLixTestNoSyncLocal", "vellaLixTestNoSyncNetwork")
        Dim view As New SyncView
        Dim sync As New MPSync.Main
        ' Startup gets True here and ComputerSyncs is left unset; the two-second wait must time
        ' out and Bob must be absent from the network.
        sync.Startup(view, True)
        sync.SyncGroup(MPSync.MPSync.ScopeGroup.Clients)
        Assert.False(view.Done.WaitOne(TimeSpan.FromSeconds(2)))
        Assert.Null(NetworkFirstName(ids(1)))
    End Sub

End Class
