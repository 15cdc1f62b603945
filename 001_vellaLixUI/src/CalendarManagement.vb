' Lets a chosen user's visibility of practitioner calendars be viewed and edited, with a presenter
' doing all loading and saving. Choosing a user in ddUsers asks the presenter for that user and
' their visibility rows. The presenter hands collections back through CalendarList and UserList,
' which rebind the grid and both lookups. Grid edits, new rows and deletions work on the
' presenter's data and are stored when SaveChanges calls the presenter.
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace vellaLix.UI
Public Class CalendarManagement
    Implements IOptions_CalendarManagement

    Private _calendarList As XPCollection(Of Data.CalendarVisibility), _userList As XPCollection(Of Data.Users)
    Private presenter As Options_CalendarManagementPresenter

    Public Sub New()
        InitializeComponent()
        presenter = New Options_CalendarManagementPresenter(Me)
        ' Set only after the presenter exists, because the EditValueChanged handler calls into it.
        ddUsers.EditValue = My.Application.CurrentUser.UserID
        Me.Icon = My.Resources.bpa
    End Sub

    Public ReadOnly Property UserID As Integer Implements IOptions_CalendarManagement.UserID
        Get
            Return ddUsers.EditValue
        End Get
    End Property
    Public Property CalendarList As XPCollection(Of CalendarVisibility) Implements IOptions_CalendarManagement.CalendarList
        Get
            Return _calendarList
        End Get
        Set(value As XPCollection(Of CalendarVisibility))
            _calendarList = value
            GridControl1.DataSource = _calendarList
            colCalendarVisibilityPractitionerID.FieldName = "Practitioner!"
        End Set
    End Property

    Public Property UserList() As XPCollection(Of Users) Implements IOptions_CalendarManagement.UserList
        Get
            Return _userList
        End Get
        Set(ByVal value As XPCollection(Of Users))
            _userList = value
            ddUsers.Properties.DataSource = _userList
            ddUsers.Properties.ValueMember = "UserID"
            ddUsers.Properties.DisplayMember = "UserFirstLastName"

            ddUsers_Grid.DataSource = _userList
            ' "This" makes the grid lookup's value the Users object itself rather than its UserID.
            ddUsers_Grid.ValueMember = "This"
            ddUsers_Grid.DisplayMember = "UserFirstLastName"   ' If use the This instance by itself, this won't work!  
        End Set
    End Property

    Private Sub SaveChanges()
        presenter.SaveChanges()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveChanges()
    End Sub


    Private Sub btnSaveClose_Click(sender As Object, e As EventArgs) Handles btnSaveClose.Click
        SaveChanges()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The presenter is dropped without calling SaveChanges, so this form stores none of the
        ' pending edits.
        presenter = Nothing
        Me.Close()
    End Sub


    Private Sub btnAllowAll_Click(sender As Object, e As EventArgs) Handles btnAllowAll.Click
        ' Pending grid edits are saved first, so the practitioner check below sees the current
        ' rows.
        SaveChanges()

        'give the selected user all User Calendars
        For Each staffUser As vellaLix.Data.Users In UserList
            Dim onList As Boolean = False
            Dim calendarUserID As Integer = staffUser.UserID

            For Each calV In CalendarList
                ' There is no early exit; once onList is True it stays True for this user.
                If calV.Practitioner.UserID.Equals(calendarUserID) Then onList = True  ' If user already has calendar Visibility
            Next

            If onList = False Then
                presenter.AddCV(UserID, calendarUserID)
            End If
        Next


        ' Reloads the selected user's rows so the grid shows the added entries.
        presenter.GetCalendars(UserID)
    End Sub


    Dim _User As Data.Users
    Private Property User As Data.Users
        Get
            Return _User
        End Get
        Set(value As Data.Users)
            _User = value
        End Set
    End Property
    Private Sub ddUsers_EditValueChanged(sender As Object, e As EventArgs) Handles ddUsers.EditValueChanged
        ' The user is kept so that InitNewRow can assign it as the owner of each new row.
        User = presenter.GetUser(UserID)   'Save the User
        presenter.GetCalendars(UserID)
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow

        ' During InitNewRow the focused row is the row being created.
        Dim calV As CalendarVisibility = GridView1.GetFocusedRow

        calV.User = User
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Each selected row is found again by its GUID in the presenter's unit of work and
            ' deleted there. Rows with no match are skipped.
            For Each row As Integer In GridView1.GetSelectedRows
                Dim rowGuid As Guid = GridView1.GetRowCellValue(row, colUserCalendarViewID)
                Dim calV As CalendarVisibility = presenter.Uow.FindObject(Of CalendarVisibility)(CriteriaOperator.Parse("UserCalendarViewGUID = ?", rowGuid))
                If calV IsNot Nothing Then
                    presenter.Uow.Delete(calV)
                End If
            Next
            ' Marks the Delete key as handled once the unit of work has processed the rows.
            e.Handled = True
        End If
    End Sub


End Class
End Namespace
