' Options page for calendar visibility, with two grids: the calendars the current user can see,
' and the users who can see the current user's calendar. Each grid is bound through its own
' BindingSource to a collection held by Options_CalendarsPresenter, which the view creates on
' Load, passing itself in. The user pickers for both grids are filled from the application-wide
' user list. Edits reach the presenter when rows are deleted from the viewers grid or when
' ApplyChanges runs, and the appointment book is then told to refresh.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports vellaLix.Data


Namespace vellaLix.UI

Public Class Options_Calendars
    Implements IOptionsBase
    Implements IOptions_Calendar

    ''' <summary>
    ''' Nothing until the Load handler runs, so the list properties and the Get methods depend on
    ''' Load having run first.
    ''' </summary>
    Private presenter As Options_CalendarsPresenter

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings

    End Sub


    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings

    End Sub


    ''' <summary>
    ''' The dialog is modal, so the presenter's list is only refreshed and both grids rebound after
    ''' it closes, picking up calendars changed there.
    ''' </summary>
    Private Sub btnCalendarAdmin_Click(sender As Object, e As EventArgs) Handles btnCalendarAdmin.Click
        Dim calendarAdmin As New CalendarManagement
        calendarAdmin.StartPosition = FormStartPosition.CenterScreen
        calendarAdmin.ShowDialog()
        presenter.RefreshCalendarList()
        GetCalendars()
        GetMyCalendarViewers()
    End Sub

    Sub GetCalendars()
        CalendarVisibilityBindingSource.DataSource = presenter.ModelCalendars
    End Sub


    Sub GetMyCalendarViewers()
        CalendarVisibilityBindingSource_My.DataSource = MyCalendarViewerList
    End Sub

    ''' <summary>
    ''' The presenter must be created before GetCalendars and GetMyCalendarViewers, because both
    ''' read its collections.
    ''' </summary>
    Private Sub Options_Calendars_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        presenter = New Options_CalendarsPresenter(Me)
        GetCalendars()
        GetMyCalendarViewers()
        GetUsers()

        ' The administration dialog can only be opened when the current user holds the permission
        ' checked here.
        btnCalendarAdmin.Enabled = PermissionsManager.HasPermission(5010)
    End Sub

    ''' <summary>
    ''' Commits any pending grid edit before returning the current row, so callers see values still
    ''' being typed; returns Nothing when the list has no current row.
    ''' </summary>
    Public Property Calendar As CalendarVisibility Implements IOptions_Calendar.Calendar
        Get
            If CalendarVisibilityBindingSource.Current Is Nothing Then
                Return Nothing
            Else
                CalendarVisibilityBindingSource.EndEdit()
                Return CType(CalendarVisibilityBindingSource.Current, CalendarVisibility)
            End If
        End Get
        Set(value As CalendarVisibility)
            CalendarVisibilityBindingSource.SuspendBinding()
            CalendarVisibilityBindingSource.ResumeBinding()
        End Set
    End Property

    Public Property CalendarList As XPCollection(Of CalendarVisibility) Implements IOptions_Calendar.CalendarList
        Get
            Return presenter.ModelCalendars
        End Get
        Set(value As XPCollection(Of CalendarVisibility))
            ' Binding is suspended around the swap so bound controls pick up the new collection
            ' once, on ResumeBinding.
            With CalendarVisibilityBindingSource
                .SuspendBinding()
                .DataSource = value
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Property MyCalendarViewer As CalendarVisibility Implements IOptions_Calendar.MyCalendarViewer
        Get
            If CalendarVisibilityBindingSource_My.Current Is Nothing Then
                Return Nothing
            Else
                CalendarVisibilityBindingSource_My.EndEdit()
                Return CType(CalendarVisibilityBindingSource_My.Current, CalendarVisibility)
            End If
        End Get
        Set(value As CalendarVisibility)
            CalendarVisibilityBindingSource_My.SuspendBinding()
            CalendarVisibilityBindingSource_My.ResumeBinding()

        End Set
    End Property


    ''' <summary>
    ''' GetMyCalendarViewers binds this getter, so the grid always shows the presenter's current
    ''' viewers collection.
    ''' </summary>
    Public Property MyCalendarViewerList As XPCollection(Of CalendarVisibility) Implements IOptions_Calendar.MyCalendarViewerList
        Get
            Return presenter.ModelMycalendarViewers
        End Get
        Set(value As XPCollection(Of CalendarVisibility))
            With CalendarVisibilityBindingSource_My
                .SuspendBinding()
                .DataSource = value
                .ResumeBinding()
            End With
        End Set
    End Property


    ''' <summary>
    ''' Both combos share one BindingSource, so they share its current position as well as its data.
    ''' </summary>
    Public Sub GetUsers()
        UsersBindingSource.SuspendBinding()
        UsersBindingSource.DataSource = My.Application.FullUserList
        cboUsers.DataSource = UsersBindingSource
        cboUsers.ValueMember = "UserID"
        cboUsers.DisplayMember = "UserFirstLastName"

        cboUsers_MyCalendar.DataSource = UsersBindingSource
        cboUsers_MyCalendar.ValueMember = "UserID"
        cboUsers_MyCalendar.DisplayMember = "UserFirstLastName"
        UsersBindingSource.ResumeBinding()

    End Sub

    ''' <summary>
    ''' Deleting the current user's own row is refused; any other delete is committed and saved
    ''' through the presenter at once, without waiting for ApplyChanges.
    ''' </summary>
    Private Sub gvMyCalendar_KeyDown(sender As Object, e As KeyEventArgs) Handles gvMyCalendar.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Object.Equals(gvMyCalendar.GetFocusedRowCellValue(colUserID_My), My.Application.CurrentUser.UserID) Then
                XtraMessageBox.Show("You cannot remove your own Calendar. If you do not want it visible, please set the 'Show' checkbox in 'Calendars I can see' to 'unchecked'", "Clinic Manager", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            gvMyCalendar.DeleteSelectedRows()
            CalendarVisibilityBindingSource_My.EndEdit()
            presenter.Update_MyCalendarViewers()
        End If
    End Sub

    ''' <summary>
    ''' Reloads and rebinds the user list each time the combo gains focus, so users added since the
    ''' page opened can be picked.
    ''' </summary>
    Private Sub cboUsers_MyCalendar_Enter(sender As Object, e As EventArgs) Handles cboUsers_MyCalendar.Enter
        My.Application.UpdateUsers(False)
        GetUsers()
    End Sub

    ''' <summary>
    ''' Pending edits in both grids are committed first so the presenter saves what is on screen;
    ''' the appointment book is only refreshed if it exists and is visible.
    ''' </summary>
    Public Sub UpdateCalendars()
        CalendarVisibilityBindingSource_My.EndEdit()
        CalendarVisibilityBindingSource.EndEdit()
        presenter.Update_MyCalendarViewers()
        Dim ab = MainForm.ApptBook
        If Not IsNothing(ab) Then
            If ab.Visible Then ab.CalendarsUpdated()
        End If
    End Sub

    ''' <summary>
    ''' A new viewer row defaults to the current user as practitioner and a light yellow back colour
    ''' stored as an ARGB integer.
    ''' </summary>
    Private Sub gvMyCalendar_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles gvMyCalendar.InitNewRow
        Dim row = CType(gvMyCalendar.GetRow(e.RowHandle), CalendarVisibility)
        With row
            .Practitioner = presenter.GetUser(UserID)
            .CalendarBackColour = System.Drawing.Color.LightYellow.ToArgb
        End With

    End Sub

    ReadOnly Property UserID As Integer Implements IOptions_Calendar.UserID
        Get
            Return My.Application.CurrentUser.UserID()
        End Get
    End Property

    ''' <summary>
    ''' Saves calendar changes through UpdateCalendars, then runs SaveSettings.
    ''' </summary>
    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        UpdateCalendars()
        SaveSettings()
    End Function
End Class
End Namespace
