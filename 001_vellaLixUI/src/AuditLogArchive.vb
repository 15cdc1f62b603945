' A form for browsing a client's audit log over a date range. The constructor records the client
' and sets the title, and Load creates the presenter and defaults the range to the last seven
' days. The Load button checks the dates, then calls the presenter. The presenter reads the dates,
' client and AllRecords flag through the view properties and pushes results back through the
' write-only list properties.
#Region "Imports"
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

#End Region
Namespace vellaLix.UI
Public Class AuditLogArchive
    Implements IAuditLogArchive

#Region "Properties"
    ''' <summary>
    ''' Created in the Load handler rather than the constructor, so btnLoad_Click depends on the
    ''' form having loaded first.
    ''' </summary>
    Private presenter As AuditLogArchivePresenter
    Private _clientGUID As Guid
#End Region
#Region "Constructors"

    Sub New(ByVal ClientGUIDCurrent As Guid,
            ByVal ClientName As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _clientGUID = ClientGUIDCurrent
        Me.Text = "Audit Log - " & ClientName
    End Sub

#End Region

#Region "Event handlers"

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The previous cursor is restored in Finally, so an exception from the presenter still clears
    ''' the wait cursor.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        If ValidateInputs() Then
            Dim holdCursor As Cursor = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                presenter.GetAuditLogList()
            Finally
                Cursor.Current = holdCursor
            End Try
        End If

    End Sub

#End Region

#Region "Properties MPPresenter.IAuditLogArchive"

    'AuditLogList
    Public WriteOnly Property AuditLogList As DataTable Implements IAuditLogArchive.AuditLogList
        Set(value As DataTable)

            ' Binding is suspended while the data source is swapped, then resumed so bound
            ' controls pick up the new table in one step.
            AuditLogBindingSource.SuspendBinding()
            AuditLogBindingSource.DataSource = value
            AuditLogBindingSource.ResumeBinding()

        End Set
    End Property

    'FromDate
    Public Property FromDate As String Implements IAuditLogArchive.FromDate
        Get
            Return Format(dteFrom.DateTime, "yyyy-MM-dd")
        End Get
        Set(Value As String)
            ' CDate parses using the current culture, while the getter always returns yyyy-MM-dd.
            dteFrom.DateTime = CDate(Value)
        End Set
    End Property
    'ToDate
    Public Property ToDate As String Implements IAuditLogArchive.ToDate
        Get
            ' The getter reports the day after the picked date, so setting "2" days and reading
            ' back differ by one. For example, picking the 10th returns the 11th.
            Return Format(DateAdd(DateInterval.Day, 1, dteTo.DateTime), "yyyy-MM-dd")
        End Get
        Set(Value As String)
            dteTo.DateTime = CDate(Value)
        End Set
    End Property

    Public WriteOnly Property UserList As XPCollection(Of Data.Users) Implements IAuditLogArchive.UserList
        Set(value As XPCollection(Of Data.Users))
            With ddUserList
                .DataSource = value
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"
            End With
        End Set
    End Property
    Public WriteOnly Property ClientList As ICollection(Of UserVisibleClientList) Implements IAuditLogArchive.ClientList
        Set(value As ICollection(Of UserVisibleClientList))
            With ddClient
                .DataSource = value
                .DisplayMember = "ClientFirstLastName"
                .ValueMember = "ClientGUID"
            End With
        End Set
    End Property

    ''' <summary>
    ''' Starts as the GUID passed to the constructor; the presenter may read or replace it.
    ''' </summary>
    Public Property ClientGUID As Guid Implements IAuditLogArchive.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(value As Guid)
            _clientGUID = value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' Checks run in order, and the first failure shows its message and returns False.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        If String.IsNullOrEmpty(ToDate) Then
            XtraMessageBox.Show("'To' date is not defined",
                                "Invalid Date Selected.",
                                 MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf String.IsNullOrEmpty(FromDate) Then
            XtraMessageBox.Show("'From' date is not defined",
                                "Invalid Date Selected.",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf CDate(ToDate) < CDate(FromDate) Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date",
                                "Invalid Date Selected.",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Return True
        End If

    End Function

#End Region
    Private Sub AuditLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.bpa
        presenter = New AuditLogArchivePresenter(Me)

        ' The default range spans seven days back from today through today.
        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)
        dteTo.DateTime = Date.Today
    End Sub

    'Update properties for the presenter
    Public ReadOnly Property AllRecords As Boolean Implements IAuditLogArchive.AllRecords
        Get
            ' Read live from the checkbox each time the presenter asks.
            Return chkAllRecords.Checked
        End Get
    End Property

End Class
End Namespace
