Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter of the main window: its locations and lookup lists, the maintenance items it links
''' to, the pop-up notes sent to the signed-in user, the ATAPS report queries and the settings
''' export made with a backup.
''' </summary>
Public Class MainPresenter

    Private _view As IMain
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IMain)
        _view = view
        _uOW = New UnitOfWork
        FillLocations()
        LoadLookups()
    End Sub

    ''' <summary>
    ''' True when a client with this key (a Guid as text, as the recent-clients list keeps it) exists.
    ''' </summary>
    Public Shared Function ClientExists(ByVal clientGUID As String) As Boolean
        Dim key As Guid
        If Not Guid.TryParse(clientGUID, key) Then Return False
        Using uow As New UnitOfWork
            Return uow.GetObjectByKey(Of Client)(key) IsNot Nothing
        End Using
    End Function

    ''' <summary>
    ''' The active locations the user can work at.
    ''' </summary>
    Public Sub FillLocations()
        _view.LocationList = New XPCollection(Of Locations)(_uOW,
            CriteriaOperator.And(New BinaryOperator(Locations.Fields.LocationInactive.PropertyName, False),
                                 New BinaryOperator(Locations.Fields.System.PropertyName, False)),
            New SortProperty(Locations.Fields.Location.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' The lists the grids of every screen look names up in: all and active users and locations,
    ''' and the client permission rows.
    ''' </summary>
    Public Sub LoadLookups()
        Dim sortByName As New SortProperty(Locations.Fields.Location.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending)
        Dim allLocations As New XPCollection(Of Locations)(_uOW, Nothing, sortByName)
        Dim usersAll As New XPView(_uOW, GetType(Users), "UserID;UserFirstLastName", Nothing)
        Dim usersActive As New XPView(_uOW, GetType(Users), "UserID;UserFirstLastName",
                                      New BinaryOperator(Users.Fields.UserEnabled.PropertyName, True))
        _view.LoadPersistentRepositoryLookups(allLocations, usersAll, usersActive,
            New XPCollection(Of ConsultationPermission)(_uOW),
            New XPCollection(Of HistoryPermission)(_uOW),
            New XPCollection(Of DocumentPermission)(_uOW))
    End Sub

    ''' <summary>
    ''' The maintenance screens listed in the main window, in the order of their names.
    ''' </summary>
    Public Function FillMaintenanceItems() As XPCollection(Of MaintenanceItems)
        Return New XPCollection(Of MaintenanceItems)(_uOW, New BinaryOperator("ItemVisible", True),
            New SortProperty("MaintenanceItemDescription", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    ''' <summary>
    ''' The maintenance item of one screen (its AppComponent, e.g. "MBSView").
    ''' </summary>
    Public Function GetMaintenanceItem(ByVal appComponent As String) As MaintenanceItems
        Return _uOW.FindObject(Of MaintenanceItems)(New BinaryOperator("AppComponent", appComponent))
    End Function

#Region "Pop-up notes"

    Private Function PendingPopups() As XPCollection(Of Notes)
        Return New XPCollection(Of Notes)(_uOW,
            CriteriaOperator.Parse("[SendToUserID] = ? And [SendAsPopup] = True And [UserAcknowledged] = False And [NoteDate] <= ?", _view.UserID, Now),
            New SortProperty("NoteDate", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    ''' <summary>
    ''' Shows the oldest pop-up note sent to the signed-in user that is due (its date has come, so a
    ''' snoozed note waits) and not yet acknowledged.
    ''' </summary>
    Public Sub GetNotification()
        Dim due As Notes = PendingPopups().FirstOrDefault()
        If due IsNot Nothing Then _view.ShowNotifier(due)
    End Sub

    ''' <summary>
    ''' Marks the note as read; with Discard it is also removed.
    ''' </summary>
    Public Sub UpdateNotification(ByVal NoteGUID As Guid, ByVal Discard As Boolean)
        Dim note As Notes = _uOW.GetObjectByKey(Of Notes)(NoteGUID, True)
        If note Is Nothing Then Return
        Acknowledge(note, Discard)
        _uOW.CommitChanges()
    End Sub

    Public Sub AcknowledgeAllNotifications(ByVal Discard As Boolean)
        For Each note As Notes In PendingPopups().ToList()
            Acknowledge(note, Discard)
        Next
        _uOW.CommitChanges()
    End Sub

    Private Shared Sub Acknowledge(ByVal note As Notes, ByVal discard As Boolean)
        note.UserAcknowledged = True
        note.UserAcknowledgedTime = Now
        If discard Then note.Delete()
    End Sub

#End Region

    ''' <summary>
    ''' The query of an ATAPS report ("Patients", "Referrals" or "Sessions"), with the placeholders
    ''' {startdate}, {enddate}, {divgp} and {userids} that the custom report runner fills in.
    ''' </summary>
    Public Function GetATAPSReport(ByVal reportType As String) As String
        Select Case reportType
            Case "Patients"
                Return "select distinct '{divgp}' as Division, c.FriendlyClientID, c.FirstName, c.LastName, c.DateOfBirth, c.Gender " &
                    "from Client c inner join Appointments a on a.ClientGUID = c.ClientGUID " &
                    "where a.AppointmentDate >= '{startdate}' and a.AppointmentDate <= '{enddate}' " &
                    "and a.PractitionerID in ({userids}) and a.AppointmentCancelled = 0 " &
                    "order by c.LastName, c.FirstName"
            Case "Referrals"
                Return "select '{divgp}' as Division, c.FriendlyClientID, c.FirstName, c.LastName, r.ReferralDate, r.ReferralExpiry, r.ReferralQty " &
                    "from Referral r inner join Client c on c.ClientGUID = r.ClientGUID " &
                    "where r.ReferralDate >= '{startdate}' and r.ReferralDate <= '{enddate}' " &
                    "and c.ClientPractitionerID in ({userids}) " &
                    "order by r.ReferralDate"
            Case "Sessions"
                Return "select '{divgp}' as Division, c.FriendlyClientID, c.FirstName, c.LastName, a.AppointmentDate, a.AppointmentStartTime, a.AppointmentEndTime, a.PractitionerID " &
                    "from Appointments a inner join Client c on c.ClientGUID = a.ClientGUID " &
                    "where a.AppointmentDate >= '{startdate}' and a.AppointmentDate <= '{enddate}' " &
                    "and a.PractitionerID in ({userids}) and a.AppointmentCancelled = 0 " &
                    "order by a.AppointmentDate, a.AppointmentStartTime"
        End Select
        Throw New ArgumentException(String.Format("There is no ATAPS report '{0}'.", reportType), NameOf(reportType))
    End Function

    ''' <summary>
    ''' Writes the settings (name and value of each) to MPSettings.xml in the folder, so that a
    ''' settings backup holds them.
    ''' </summary>
    Public Sub ExportSettings(ByVal folder As String, ByVal settings As MPSettings)
        Dim table As New DataTable("Setting")
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Value", GetType(String))
        For Each p As PropertyInfo In GetType(MPSettings).GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If p.GetIndexParameters().Length > 0 OrElse Not p.CanRead Then Continue For
            Dim value As Object = p.GetValue(settings, Nothing)
            table.Rows.Add(p.Name, If(value Is Nothing, String.Empty, Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)))
        Next
        Directory.CreateDirectory(folder)
        table.WriteXml(Path.Combine(folder, "MPSettings.xml"))
    End Sub

End Class
