' Shows the application version and serves as the view for a startup sync run by MPSync.Main.
' StartSync creates the sync object and hands it this form. The sync then reports text through
' UpdateUI and ends by calling SyncCompleted, which builds the database version table and clears
' the startup-sync flag. Settings and IsOnline forward to application-wide values. The remaining
' ISyncView members do nothing, and their empty getters return the type's default value.
Namespace vellaLix.UI
Public Class SplashScreen
    Implements MPSync.ISyncView

    Private _mpSync As MPSync.Main

    Public Sub New()
        InitializeComponent()
        ' Treats the label's own text as a format pattern and fills placeholders 0 to 3 with the
        ' major, minor, build and revision numbers.
        Version.Text = String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
    End Sub

#Region "Overrides"

    Public Overrides Sub ProcessCommand(ByVal cmd As System.Enum, ByVal arg As Object)
        MyBase.ProcessCommand(cmd, arg)
    End Sub

#End Region

#Region "ISyncView"

    Public Property NextApptCheckStartTime() As DateTime Implements MPSync.ISyncView.NextApptCheckStartTime
        Get
        End Get
        Set(ByVal Value As DateTime)
        End Set
    End Property

    Public Property NextFullSyncStartTime() As DateTime Implements MPSync.ISyncView.NextFullSyncStartTime
        Get
        End Get
        Set(ByVal Value As DateTime)
        End Set
    End Property

    Public ReadOnly Property Settings() As MPPresenter.MPSettings Implements MPSync.ISyncView.Settings
        Get
            Return My.MyApplication.MPS
        End Get
    End Property

    Public Property SyncInProgress() As Boolean Implements MPSync.ISyncView.SyncInProgress
        Get
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Sub UpdateUI(ByVal message As String) Implements MPSync.ISyncView.UpdateUI
        ' Calls from a worker thread are marshalled onto the UI thread through the one-argument
        ' SetTextCallback declared in this class.
        If labelControl2.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {message})
        Else
            labelControl2.Text = message
        End If
    End Sub

    Public Sub StartSync()
        marqueeProgressBarControl1.Visible = True
        SetText("Starting sync process... please wait...")
        marqueeProgressBarControl1.Properties.Stopped = False
        Me.TopMost = False
        ' Pumps pending messages so the new text and the running marquee paint before Startup is
        ' called on this thread.
        Application.DoEvents()
        _mpSync = New MPSync.Main()
        _mpSync.Startup(Me, True)
    End Sub

    Private Sub SetText(ByVal Message As String)
        labelControl2.Text = Message
        ' Repaints the label at once, even while the UI thread is busy with the sync.
        Application.DoEvents()
    End Sub

    Private Sub SyncCompleted() Implements MPSync.ISyncView.SyncCompleted
        ' Uses the object created in StartSync, so this must not run before StartSync.
        _mpSync.CreateDBVersionTable()
        My.MyApplication.StartupSynch = False
    End Sub

    Public ReadOnly Property IsOnline() As Boolean Implements MPSync.ISyncView.IsOnline
        Get
            Return My.MyApplication.Online
        End Get
    End Property

    Public Sub UpdateSyncUI(ByVal SyncRequired As Boolean) Implements MPSync.ISyncView.UpdateSyncUI
    End Sub

    Public Sub FileSyncCompleted(ByVal message As String, ByVal success As Boolean) Implements MPSync.ISyncView.FileSyncCompleted
    End Sub

#End Region

    Public Delegate Sub SetTextCallback(ByVal Message As String)

    Public Enum SplashScreenCommand
        SomeCommandId
    End Enum

    Public Delegate Sub SyncProcessComplete()

End Class
End Namespace
