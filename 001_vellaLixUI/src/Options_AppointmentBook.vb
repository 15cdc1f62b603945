' Appointment book settings page: LoadSettings copies each setting from My.Application.MPS into
' its editor, SaveSettings writes the editors back, and ApplyChanges only calls SaveSettings. Some
' values skip that cycle and are written at once from editor events: a sound file picked in the
' browser, and the default status, which goes both to MPS and to the registry. The status lookup
' gets its data source on Load from a collection built on first use that holds only statuses not
' marked inactive. The sound checkbox and the sound path editor are kept in step by two handlers
' on the path editor's value change.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.Data.Filtering

Namespace vellaLix.UI
''' <summary>
''' Options page that the options host drives through IOptionsBase.
''' </summary>
Public Class Options_AppointmentBook
    Implements MPPresenter.IOptionsBase

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub LoadSettings() Implements MPPresenter.IOptionsBase.LoadSettings
        ' Editor values are assigned as they are held in MPS, without conversion; the work week,
        ' hours-only, all-day and sound flags go through Checked, the rest through EditValue.
        With My.Application.MPS
            ceShowHolidaysInAppointmentBook.EditValue = .ShowOutlookHolidaysInAppointmentBook
            PracticeHoursStartTime.EditValue = .WorkHoursStart
            PracticeHoursEndTime.EditValue = .WorkHoursEnd
            chkAllowApptConflicts.EditValue = .AllowConflictingAppointments
            chkAllowAppointmentChangeConfirmation.EditValue = .AllowAppointmentChangeConfirmation
            chkAllowPostDatedAppointments.EditValue = .AllowPostDatedAppointments
            AppointmentDefaultDuration.EditValue = .AppointmentDefaultDuration
            ddCancelledAppointmentColor.EditValue = .CancelledAppointmentColor
            chkShowAppointmentNotes.EditValue = .ShowApptNotesInApptBook
            chkShowAppointmentBookOnStartup.EditValue = .ShowAppointmentBookOnStartup
            cboTimeScale.EditValue = .TimeRulerScale
            chkTimeScaleShowMinutes.EditValue = .TimeRulerScaleShowMinutes
            chkShowClientPhonesInApptBook.EditValue = .ShowClientPhonesInApptBook
            chkShowIconsInApptBook.EditValue = .ShowImagesInApptBook
            chkShowOutstandingBalance.EditValue = .ShowOutstandingBalance
            chkShowReferralCount.EditValue = .ShowReferralCount
            chkWorkWeekIncSaturday.Checked = .WorkWeekIncSaturday
            chkWorkWeekIncSunday.Checked = .WorkWeekIncSunday
            chkPracticeHrsOnly.Checked = .DisplayWorkHoursOnly
            chkShowAllDayAppointmentsInTimeCells.Checked = .ShowAllDayAppointmentsInTimeCells
            chkShowCalendarButtons.EditValue = .ShowCalendarButtons
            chkShowApptBookNavBars.EditValue = .ShowCalendarNavigationTabs
            btnNotificationSound.Text = .NotificationSound
            chkNotifySound.Checked = .PlayNotificationSound
            StatusGridLookUpEdit.EditValue = .StatusIDDefault
            ConsultTypeColoursCheckBox.EditValue = .UseConsultTypeColours
        End With
    End Sub
    Public Sub SaveSettings() Implements MPPresenter.IOptionsBase.SaveSettings
        ' Each EditValue is assigned straight to its setting, so the implicit conversion to the
        ' setting's type happens here.
        With My.Application.MPS
            .ShowOutlookHolidaysInAppointmentBook = ceShowHolidaysInAppointmentBook.EditValue
            .WorkHoursStart = PracticeHoursStartTime.EditValue
            .WorkHoursEnd = PracticeHoursEndTime.EditValue
            .WorkWeekIncSunday = chkWorkWeekIncSunday.Checked
            .WorkWeekIncSaturday = chkWorkWeekIncSaturday.Checked
            .AllowConflictingAppointments = chkAllowApptConflicts.EditValue
            .AllowAppointmentChangeConfirmation = chkAllowAppointmentChangeConfirmation.EditValue
            .AllowPostDatedAppointments = chkAllowPostDatedAppointments.EditValue
            .AppointmentDefaultDuration = AppointmentDefaultDuration.EditValue
            .CancelledAppointmentColor = ddCancelledAppointmentColor.EditValue
            .ShowApptNotesInApptBook = chkShowAppointmentNotes.EditValue
            .ShowAppointmentBookOnStartup = chkShowAppointmentBookOnStartup.EditValue

            ' The hours-only flag is stored only when it differs from the current value, and only
            ' then is the appointment book refreshed. The refresh comes after the work hours and
            ' work week days above are stored, but before the settings below it.
            If Not .DisplayWorkHoursOnly = chkPracticeHrsOnly.Checked Then
                'update the appointment book
                .DisplayWorkHoursOnly = chkPracticeHrsOnly.Checked
                Dim ab = MainForm.ApptBook
                ' No refresh is made when the appointment book was never created or is hidden.
                If Not IsNothing(ab) AndAlso ab.Visible Then
                    ab.CalendarsUpdated()
                End If
            End If

            .ShowAllDayAppointmentsInTimeCells = chkShowAllDayAppointmentsInTimeCells.Checked
            .ShowCalendarButtons = chkShowCalendarButtons.EditValue
            .ShowCalendarNavigationTabs = chkShowApptBookNavBars.EditValue
            .TimeRulerScale = cboTimeScale.EditValue
            .TimeRulerScaleShowMinutes = chkTimeScaleShowMinutes.EditValue
            .ShowClientPhonesInApptBook = chkShowClientPhonesInApptBook.EditValue
            .ShowImagesInApptBook = chkShowIconsInApptBook.EditValue
            .ShowOutstandingBalance = chkShowOutstandingBalance.EditValue
            .ShowReferralCount = chkShowReferralCount.EditValue
            .NotificationSound = btnNotificationSound.Text
            .PlayNotificationSound = chkNotifySound.Checked
            .ShowClientPhonesInApptBook = chkShowClientPhonesInApptBook.EditValue
            .StatusIDDefault = StatusGridLookUpEdit.EditValue
            .UseConsultTypeColours = ConsultTypeColoursCheckBox.EditValue
        End With
    End Sub

    ''' <summary>
    ''' Despite its name, this runs when the sound path editor's value changes, not when the
    ''' checkbox is toggled. It enables the path editor while the box is ticked, and opens the file
    ''' browser if the path is then empty.
    ''' </summary>
    Private Sub chkNotifySound_CheckedChanged(sender As Object, e As EventArgs) Handles btnNotificationSound.EditValueChanged
        'we're going to enable the notify sound box
        If chkNotifySound.Checked Then
            btnNotificationSound.Enabled = True
            'Check if the current value is empty - if so then pop the browser
            If String.IsNullOrEmpty(btnNotificationSound.Text) Then
                BrowseForNotificationSound()
            End If
        Else
            btnNotificationSound.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The editor's button always opens the browser, whatever the checkbox state.
    ''' </summary>
    Private Sub btnNotificationSound_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnNotificationSound.ButtonClick
        BrowseForNotificationSound()
    End Sub

    ''' <summary>
    ''' Single-select, WAV-only file dialog that starts in My Documents.
    ''' </summary>
    Private Sub BrowseForNotificationSound()
        Dim open1 As New OpenFileDialog
        open1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        open1.Multiselect = False
        open1.FileName = ""
        open1.Filter = "Wave (Audio) files (*.WAV)|*.WAV"
        open1.Title = "Please select a file..."
        open1.SupportMultiDottedExtensions = False
        open1.ShowReadOnly = False
        open1.ShowHelp = False

        ' The setting is changed only on OK with a file name. Cancel leaves both the setting and
        ' the editor untouched.
        If open1.ShowDialog() = Windows.Forms.DialogResult.OK And open1.FileName <> "" Then
            ' Stored in MPS at once, before any SaveSettings call. SaveSettings later copies the
            ' editor text over it again.
            My.Application.MPS.NotificationSound = open1.FileName
            btnNotificationSound.Text = open1.FileName
        End If
    End Sub

    Private Sub AppointmentStatusEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles StatusGridLookUpEdit.EditValueChanged
        ' Keeps a string copy of the default status in the registry under "StatusIDDefault",
        ' alongside the MPS update in the other handler on this same event.
        MPPresenter.MPSettings.SetRegistryValue("StatusIDDefault", StatusGridLookUpEdit.EditValue.ToString)
    End Sub

    Private Sub StatusGridLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles StatusGridLookUpEdit.EditValueChanged
        ' CStr of Nothing gives "", so clearing the lookup leaves the stored default status as it
        ' was.
        If Not CStr(StatusGridLookUpEdit.EditValue) = "" Then
            My.Application.MPS.StatusIDDefault = StatusGridLookUpEdit.EditValue
        End If
    End Sub

    ''' <summary>
    ''' A non-empty path ticks the sound checkbox and an empty one clears it, so the checkbox
    ''' follows the path text.
    ''' </summary>
    Private Sub btnNotificationSound_EditValueChanged(sender As Object, e As EventArgs) Handles btnNotificationSound.EditValueChanged
        If Not String.IsNullOrEmpty(btnNotificationSound.Text) Then
            chkNotifySound.Checked = True
        Else
            chkNotifySound.Checked = False
        End If

    End Sub

#Region " Reference Lists "

    ''' <summary>
    ''' Cache behind StatusList; it stays Nothing until the property is first read.
    ''' </summary>
    Private _statusList As XPCollection(Of AppointmentStatus)
    Private Sub Options_AppointmentBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StatusGridLookUpEdit.Properties.DataSource = StatusList
    End Sub
    ''' <summary>
    ''' The collection is built once per page instance and the same one is returned on every later
    ''' read.
    ''' </summary>
    Public ReadOnly Property StatusList As XPCollection(Of AppointmentStatus)
        Get
            If IsNothing(_statusList) Then
                _statusList = GetStatusList()
            End If
            Return _statusList
        End Get
    End Property
    Private Function GetStatusList() As XPCollection(Of AppointmentStatus)
        ' Only statuses whose Inactive flag is False are listed. The collection gets its own
        ' UnitOfWork on the default data layer and keeps it as its session.
        Dim op = New BinaryOperator(AppointmentStatus.Fields.Inactive.PropertyName, False)
        Return New XPCollection(Of AppointmentStatus)(New UnitOfWork(XpoDefault.DataLayer), op)
    End Function

#End Region

    ''' <summary>
    ''' Delegates to SaveSettings, so every editor value is written back to MPS.
    ''' </summary>
    Public Function ApplyChanges() As Boolean Implements MPPresenter.IOptionsBase.ApplyChanges
        SaveSettings()
    End Function

End Class
End Namespace
