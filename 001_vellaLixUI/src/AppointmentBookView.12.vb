' Handles the appointment book's message badge, online-booking grid, shared notepad,
' invoice/quote/letter actions, lookup-list binding, email and SMS settings, reminders, and
' restoring recurring occurrences. Most data work is passed to presenter and presenterReminders,
' while this form binds the results to its editors and shows confirmations. The selected
' appointment is held in _appointment, and the scheduler appointment it came from in _aptSelected;
' the action methods read these as set by earlier selection code. Many members reach the host
' through Application.OpenForms("MainForm") and cast it, so they rely on that form being open.
' Client is reset to Nothing after most menu actions.
#Region " Imports "

Imports System
Imports System.Nullable

Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Linq
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports vellaLix.UI.UI_Forms_Invoicing

Imports vellaLix.Data
Imports vellaLix.Presenter
Imports vellaLix.Repository
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ApplicationEnums

Imports vellaLix.MPXero.MPXero
Imports vellaLix.MPXero.XeroModels
Imports System.Collections.Generic
Imports DevExpress.Dashboard
Imports System.Data.SqlClient

#End Region

Namespace vellaLix.UI

    Partial Public Class AppointmentBookView
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm
        Implements vellaLix.MPPresenter.IAppointmentBook
        Implements vellaLix.MPPresenter.IAppointmentsReminders
        Implements vellaLix.MPPresenter.IPractitionerSchedule
        Implements vellaLix.MPPresenter.EmailAndSMS.ISendEmail, vellaLix.MPPresenter.EmailAndSMS.ISendSMS


#Region "Message Center"

        ''' <summary>
        ''' Adds up the SMS and secure-message counts, shows each count in its panel caption and
        ''' picks a badge image for the dock panel. A list that is Nothing adds zero and leaves its
        ''' caption unchanged.
        ''' </summary>
        Private Sub SetMessageCount()
            Dim msgCount As Integer = 0
            If Not IsNothing(IncomingSMSList) Then
                msgCount += IncomingSMSList.Count
                DirectCast(SplitContainerControl2.Panel1, DevExpress.XtraEditors.GroupControl).Text = "SMS Messages - (" & IncomingSMSList.Count & ")"
            End If
            If Not IsNothing(IncomingSecureMessageList) Then
                msgCount += IncomingSecureMessageList.Count
                DirectCast(SplitContainerControl3.Panel2, DevExpress.XtraEditors.GroupControl).Text = "Secure Messages - (" & IncomingSecureMessageList.Count & ")"
            End If

            ' The badge is chosen by count. Zero uses the neutral image, 1 to 9 use the red
            ' numeric image at index count minus one, and anything above uses index 9. For
            ' example, 3 messages gives Images(2) and 12 messages gives Images(9).
            Select Case msgCount
                Case 0 : dockPanelIncomingMessages.Image = ImageCollection1.Images(0)
                Case Is < 10 : dockPanelIncomingMessages.Image = ImagesRedNumeric.Images(msgCount - 1)
                Case Else : dockPanelIncomingMessages.Image = ImagesRedNumeric.Images(9)
            End Select
            DockManager1.ForceInitialize()
        End Sub


#End Region

#Region "Online Services"

        ''' <summary>
        ''' The getter returns the presenter's collection, but the setter only binds the grid. A
        ''' value that is set is not stored here, so a later get still reads
        ''' presenter.OnlineBookingList.
        ''' </summary>
        Public Property OnlineBookingList As XPCollection(Of OnlineBooking) Implements IAppointmentBook.OnlineBookingList
            Get
                Return presenter.OnlineBookingList
            End Get
            Set(value As XPCollection(Of OnlineBooking))
                grdOnlineBookings.DataSource = value
                ' An empty DataMember binds the grid to the collection itself rather than to a
                ' member of it.
                grdOnlineBookings.DataMember = String.Empty
            End Set
        End Property


#End Region

#Region "Note Book"

        ''' <summary>
        ''' Pressing Delete on the notepad grid asks for confirmation before removing the focused
        ''' note.
        ''' </summary>
        Private Sub gvNotepad_KeyDown(sender As Object, e As KeyEventArgs) Handles gvNotepad.KeyDown
            If e.KeyCode = Keys.Delete Then
                DeleteNote()
            End If
        End Sub

        ''' <summary>
        ''' SuspendNotesUpdate stays True while the confirmation box is open and the delete runs,
        ''' and is set back to False whichever button is chosen. If presenter.DeleteNote throws, the
        ''' reset is not reached.
        ''' </summary>
        Private Sub DeleteNote()
            SuspendNotesUpdate = True
            Select Case XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
                Case Windows.Forms.DialogResult.OK
                    Dim noteGUID As Guid
                    ' The note is found by the GUID in the focused row, so the delete always acts
                    ' on the row focused when the dialog closes.
                    noteGUID = gvNotepad.GetFocusedRowCellValue(colNoteGUID)
                    presenter.DeleteNote(noteGUID)
                Case Windows.Forms.DialogResult.Cancel
                    'Do nothing
            End Select

            SuspendNotesUpdate = False
        End Sub

        ''' <summary>
        ''' Any committed row edit in the notepad grid is saved through presenter.UpdateNotes, which
        ''' is not limited to the focused note.
        ''' </summary>
        Private Sub gvNotepad_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles gvNotepad.RowUpdated
            Dim thisGuid As Guid = gvNotepad.GetFocusedRowCellValue(colNoteGUID)

            presenter.UpdateNotes()
        End Sub

        Private Sub gvNotepad_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles gvNotepad.ShowingEditor
            ' Blocks the editor only when all three conditions hold: the note belongs to another
            ' user, the row is not the new-item row, and the column is IsPublic. For example, user
            ' 5 cannot toggle IsPublic on user 7's note but can edit its other columns. The plain
            ' And evaluates every condition, including the CInt of the owner cell.
            If Not CInt(gvNotepad.GetFocusedRowCellValue(colUserID)) = My.MyApplication.CurrentUser.UserID And Not gvNotepad.IsNewItemRow(gvNotepad.FocusedRowHandle) And gvNotepad.FocusedColumn Is colIsPublic Then
                e.Cancel = True
            End If
        End Sub

        ''' <summary>
        ''' A flag raised by DeleteNote around its confirmation and delete; this form only sets it,
        ''' and other code is left to read it.
        ''' </summary>
        Public Property SuspendNotesUpdate() As Boolean
            Get
                Return _SuspendNotesUpdate
            End Get
            Set(value As Boolean)
                _SuspendNotesUpdate = value
            End Set
        End Property

        ''' <summary>
        ''' The working date comes from MainForm's date navigator, not from this form, so it changes
        ''' whenever that navigator changes.
        ''' </summary>
        Public ReadOnly Property SelectedDate() As Date Implements IAppointmentBook.SelectedDate
            Get
                Dim parentForm1 As MainForm = CType(Application.OpenForms.Item("MainForm"), MainForm)
                Return parentForm1.DateNavigator1.DateTime
            End Get
        End Property

#End Region

#Region "NewNote"

        ''' <summary>
        ''' Notes are reloaded after an OK in the dialog. They are then reloaded again after the
        ''' Activities sync group runs, whatever the dialog result.
        ''' </summary>
        Private Sub btnNewNote_Click(sender As Object, e As EventArgs) Handles btnNewNote.Click
            Using frm As New NewNoteView(SelectedDate)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    LoadNotes()
                End If
            End Using
            CType(Application.OpenForms.Item("MainForm"), MainForm).SyncGroup(MPSync.MPSync.ScopeGroup.Activities)
            LoadNotes()
        End Sub


#End Region

#Region "QuickView Dashboards"

        ''' <summary>
        ''' Refreshes the quick-view area by loading the notes first and then the calendar.
        ''' </summary>
        Public Sub LoadQuickView()
            LoadNotes()
            LoadQuickViewCalendar()
        End Sub

#End Region

#Region "Appointment Invoice, Quote and Letter"

        Private Sub mnuItmCreateInvoice_Click(sender As Object, e As EventArgs) Handles mnuItmCreateInvoice.Click

            ' The menu item's Tag chooses the action: "Goto" opens the existing invoice and
            ' "Create" raises a new one. Any other tag does nothing, but Client is still cleared.
            Select Case CStr(mnuItmCreateInvoice.Tag)
                Case "Goto"
                    GotoInvoice()
                Case "Create"
                    CreateInvoice()
            End Select

            Client = Nothing
        End Sub

        Private Sub mnuItmCreateQuote_Click(sender As Object, e As EventArgs) Handles mnuItmCreateQuote.Click

            ' Tags "GotoQ" and "CreateQ" drive the quote item. "GotoQ" uses the same navigation as
            ' the invoice item.
            Select Case CStr(mnuItmCreateQuote.Tag)
                Case "GotoQ"
                    GotoInvoice()
                Case "CreateQ"
                    CreateQuote()
            End Select

            Client = Nothing
        End Sub

        Private Sub mnuItmLinkQuote_Click(sender As Object, e As EventArgs) Handles mnuItmLinkQuote.Click
            ' "LinkQ" links the current appointment to a quote and "UnlinkQ" removes the link,
            ' passing 0 as the second argument.
            Select Case CStr(mnuItmLinkQuote.Tag)
                Case "LinkQ"
                    LinkedToQuote(_appointment)
                Case "UnlinkQ"
                    UnLinkQuote(_appointment, 0)
            End Select
            Client = Nothing
        End Sub

        ''' <summary>
        ''' Navigation only goes ahead when MainForm.GetInvoiceView returns True. The first warning
        ''' does not stop the method; the GL GUID lookup that follows decides whether to open a
        ''' record.
        ''' </summary>
        Private Sub GotoInvoice()
            Dim parentForm As MainForm = CType(Application.OpenForms.Item("MainForm"), MainForm)
            If parentForm.GetInvoiceView Then
                If Not IsAppointmentInvoiced(_appointment) AndAlso Not IsAppointmentLinkedToQuote(_appointment) Then
                    XtraMessageBox.Show("Invoice not found. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                ' The presenter stores the result in AppointmentGLGUID rather than returning it.
                ' An empty GUID means no ledger record was found, and the method stops after the
                ' second warning.
                presenter.GetAppointmentGLGuid(_appointment.AppointmentGUID)
                If presenter.AppointmentGLGUID.Equals(Guid.Empty) Then
                    XtraMessageBox.Show("Invoice ID not recognised. Please open the Invoice screen and select the Client to navigate to your record", "Invoice not recognised", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Dim inv As InvoiceMasterForm = CType(Application.OpenForms.Item("InvoiceMasterForm"), InvoiceMasterForm)
                ' The invoice form is brought forward only if it reports that it loaded the GL
                ' record.
                If inv.LoadGLRecord(presenter.AppointmentGLGUID.ToString) Then
                    inv.Activate()
                End If

            End If
        End Sub

        ''' <summary>
        ''' Checks that the appointment is ready, warns about future dates, then either converts a
        ''' linked quote or asks whether to invoice the client or a third party.
        ''' </summary>
        Private Sub CreateInvoice()

            'Prevent generating an invoice if an appointment consultation has not be selected.
            If IsNothing(_appointment) OrElse IsNothing(_appointment.AppointmentItemGUID) Then
                XtraMessageBox.Show("No Consultation Type selected for this Appointment.  Cannot automatically create an Invoice.", "Consultation Type not selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim nowDate As Date = Today
            Dim aptDate As Date = _appointment.AppointmentDate
            ' The day gap is appointment date minus today. If today is Monday, a Wednesday
            ' appointment gives 2 and needs confirmation, Tuesday gives 1 and past dates give
            ' negatives, and neither of those prompts.
            Dim datDiff As Long = DateDiff(DateInterval.Day, nowDate, aptDate)
            If datDiff > 1 Then
                Dim Msg As String = String.Format("The Appointment you are about to Invoice is {0} days from today.", datDiff) & vbNewLine & _
                                    "OK to Continue, Cancel to stop."

                If XtraMessageBox.Show(Msg, "Warning - future Appointment Selected", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If


            ' A quote-linked appointment is converted rather than invoiced again. If the
            ' conversion succeeds the user is taken to the result; if it fails, nothing else
            ' happens.
            If IsAppointmentLinkedToQuote(_appointment) Then
                Dim IsQuoteConverted As Boolean = presenter.ConvertQuoteToInvoice(_appointment)

                If IsQuoteConverted Then
                    GotoInvoice()
                    Exit Sub
                End If
            Else

                ' The dialog is built for the appointment's client. Its choice of client or third
                ' party, and the third-party GUID, go on to CreateAppointmentInvoice only when it
                ' closes with OK.
                Using f As New CreateInvoice(_appointment.Client.ClientGUID)
                    f.StartPosition = FormStartPosition.CenterParent
                    If f.ShowDialog = DialogResult.OK Then
                        'Create AppointmentInvoice in InvoiceMaster Form
                        CreateAppointmentInvoice(f.ClientOrThirdPartyInvoice, f.ThirdPartyGUID)


                    End If

                End Using
            End If
        End Sub

        ''' <summary>
        ''' Runs the same readiness check and future-date prompt as CreateInvoice. A quote-linked
        ''' appointment is converted through presenter.ConvertQuoteToInvoice; otherwise a new quote
        ''' is started.
        ''' </summary>
        Private Sub CreateQuote()
            'Prevent generating an invoice if an appointment consultation has not be selected.
            If IsNothing(_appointment) OrElse IsNothing(_appointment.AppointmentItemGUID) Then
                XtraMessageBox.Show("No Consultation Type selected for this Appointment.  Cannot automatically create a Quote.", "Consultation Type not selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim nowDate As Date = Today
            Dim aptDate As Date = _appointment.AppointmentDate
            Dim datDiff As Long = DateDiff(DateInterval.Day, nowDate, aptDate)
            If datDiff > 1 Then
                Dim Msg As String = String.Format("The Appointment you are about to Invoice is {0} days from today.", datDiff) & vbNewLine &
                                    "OK to Continue, Cancel to stop."

                If XtraMessageBox.Show(Msg, "Warning - future Appointment Selected", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            If IsAppointmentLinkedToQuote(_appointment) Then
                Dim IsQuoteConverted As Boolean = presenter.ConvertQuoteToInvoice(_appointment)

                If IsQuoteConverted Then
                    GotoInvoice()
                    Exit Sub
                End If
            Else


                CreateAppointmentQuote()

            End If


        End Sub

        ''' <summary>
        ''' Goes ahead only when a scheduler appointment is selected, the appointment GUID is not
        ''' empty, and the custom fields exist. The invoice itself is built by InvoiceMasterForm
        ''' from Me.Appointment, which returns _appointment.
        ''' </summary>
        Private Sub CreateAppointmentInvoice(ClientOrThirdParty As MPPresenter.ApplicationEnums.ClientType, thirdPartyGuid As Guid)
            If Not _aptSelected Is Nothing Then
                If Not _appointmentGUID = Guid.Empty AndAlso _
                    Not _aptSelected.CustomFields Is Nothing Then
                    Dim parentForm As MainForm = CType(Application.OpenForms.Item("MainForm"), MainForm)
                    If parentForm.GetInvoiceView Then
                        Dim inv As InvoiceMasterForm = CType(Application.OpenForms.Item("InvoiceMasterForm"), InvoiceMasterForm)

                        inv.Activate()

                        ' The invoice form is activated before creation, so the new invoice opens
                        ' in front of the user.
                        inv.CreateAppointmentInvoice(Me.Appointment, ClientOrThirdParty, thirdPartyGuid)

                    End If

                End If
            End If
        End Sub

        ''' <summary>
        ''' Uses the same three guards as CreateAppointmentInvoice, then asks InvoiceMasterForm to
        ''' build a quote from the current appointment.
        ''' </summary>
        Private Sub CreateAppointmentQuote()
            If Not _aptSelected Is Nothing Then
                If Not _appointmentGUID = Guid.Empty AndAlso _
                    Not _aptSelected.CustomFields Is Nothing Then
                    Dim parentForm As MainForm = CType(Application.OpenForms.Item("MainForm"), MainForm)
                    If parentForm.GetInvoiceView Then
                        Dim inv As InvoiceMasterForm = CType(Application.OpenForms.Item("InvoiceMasterForm"), InvoiceMasterForm)
                        inv.Activate()
                        inv.CreateAppointmentQuote(Me.Appointment)
                    End If
                End If
            End If
        End Sub

        Private Sub mnuItmPrintAppointmentLetter_Click(sender As Object, e As EventArgs) Handles mnuItmPrintAppointmentLetter.Click

            ' For a client's first appointment the user can choose the introductory letter (Yes),
            ' the standard appointment letter (No) or nothing (Cancel). Later appointments go
            ' straight to the appointment letter.
            If AppointmentBookPresenter.IsFirstAppointment(Client.ClientGUID) Then
                Select Case XtraMessageBox.Show(String.Format("This appears to be {0}'s first Appointment." & vbNewLine & _
                                                              "Do you want to print the Practices Introductory Letter?", ClientFirstLastName), _
                                                "Introductory Letter?", _
                                                MessageBoxButtons.YesNoCancel, _
                                                MessageBoxIcon.Question, _
                                                MessageBoxDefaultButton.Button1)
                    Case Windows.Forms.DialogResult.Yes
                        ' The template editor is opened without waiting (Show, not ShowDialog).
                        ' The letter-sent fields are therefore set as soon as the window opens,
                        ' not when anything is printed.
                        Dim templateWindow As New TemplateEditorDX("Intro Letter", Client.ClientGUID, AppointmentGUID)
                        templateWindow.Show()
                        If Not _aptSelected Is Nothing Then
                            If Not _aptSelected.CustomFields Is Nothing Then
                                _aptSelected.CustomFields("AppointmentConfirmationLetterSent") = True
                                _aptSelected.CustomFields("AppointmentConfirmationLetterDate") = Date.Now
                            End If
                        End If
                    Case Windows.Forms.DialogResult.No
                        PrintAppointmentLetter()
                    Case Else
                        'Cancel
                End Select
            Else
                PrintAppointmentLetter()
            End If

            Client = Nothing

        End Sub

        Private Sub PrintAppointmentLetter()

            ' Opens the appointment-letter template for the current client and appointment, then
            ' marks the selected scheduler appointment as having had its letter sent, with the
            ' current time.
            Dim templateWindow As New TemplateEditorDX("Appointment Letter", Client.ClientGUID, AppointmentGUID)
            templateWindow.Show()

            'Send relevant fields back to the Appointment Record in the database.
            'This will replace and update the record back in the Appointments table in the database.
            'Back knockoff column not set until invoice is actually raised.
            If Not _aptSelected Is Nothing Then
                If Not _aptSelected.CustomFields Is Nothing Then
                    _aptSelected.CustomFields("AppointmentConfirmationLetterSent") = True
                    _aptSelected.CustomFields("AppointmentConfirmationLetterDate") = Date.Now
                End If
            End If

        End Sub

#End Region

#Region "Appointment Lookup Collections"

        ''' <summary>
        ''' The getter fills _locationList from MainForm on first use and then keeps it. The setter
        ''' replaces it and rebuilds the scheduler labels and the location drop-down.
        ''' </summary>
        Public Property LocationList As XPCollection(Of Data.Locations) Implements IAppointmentBook.LocationList
            Get
                If IsNothing(_locationList) Then
                    Dim parentForm As MainForm = CType(Application.OpenForms.Item("MainForm"), MainForm)
                    _locationList = parentForm.LocationList
                End If
                Return _locationList
            End Get
            Set(value As XPCollection(Of Data.Locations))
                _locationList = value
                schAppointments.LabelsDataSource = _locationList
                ' Each item uses LocationID as its value and the Location text as its caption. An
                ' empty collection leaves the drop-down cleared.
                With ddLocations
                    .Items.Clear()
                    Dim lnt As Integer = _locationList.Count
                    If lnt > 0 Then
                        For lcnt As Integer = 0 To lnt - 1
                            Dim _loc As Data.Locations = _locationList(lcnt)
                            Dim locstr As String = _loc.Location
                            With .Items
                                .Add(_loc.LocationID, locstr)
                            End With
                        Next
                    End If
                End With
            End Set
        End Property

        ''' <summary>
        ''' Setting the list also makes it the scheduler's status source.
        ''' </summary>
        Public Property StatusList As XPCollection(Of AppointmentStatus) Implements IAppointmentBook.StatusList
            Get
                Return _statusList
            End Get
            Set(value As XPCollection(Of AppointmentStatus))
                _statusList = value
                schAppointments.StatusDataSource = _statusList
            End Set
        End Property

#End Region

#Region "EmailAndSMS Interface Code"

        ''' <summary>
        ''' InputBox returns an empty string when cancelled or left blank, so only a non-empty entry
        ''' is saved to the client. The entered text, possibly empty, is returned to the caller.
        ''' </summary>
        Public Function GetEmailAddress() As String
            Dim str As String = InputBox("This Client does not have an Email address registered" & vbNewLine _
                                          & "Please enter one below before continuing.", "Email Address required")
            If Not (str = String.Empty) Then presenter.AddEmailAddress(Client, str)
            Return str
        End Function

        ''' <summary>
        ''' Works the same way as GetEmailAddress, but for the client's mobile number.
        ''' </summary>
        Public Function GetMobileNumber() As String
            Dim str As String = InputBox("This Client does not have an Mobile number registered" & vbNewLine _
                                          & "Please enter one below before continuing.", "Mobile Phone number required")
            If Not (str = String.Empty) Then presenter.AddMobileNumber(Client, str)
            Return str
        End Function

        ''' <summary>
        ''' Always returns False.
        ''' </summary>
        Public Function SendEmailOverride() As Boolean
            Return False
        End Function

        ''' <summary>
        ''' The sender address comes from application settings rather than from the client or
        ''' appointment.
        ''' </summary>
        ReadOnly Property SendFromEmailAddress As String Implements EmailAndSMS.ISendEmail.SendFromEmailAddress
            Get
                Return My.MyApplication.MPS.UserEmailAddress
            End Get
        End Property

        ''' <summary>
        ''' Always returns False.
        ''' </summary>
        Public Function SendSMSOverride() As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Read from MainForm on each access.
        ''' </summary>
        ReadOnly Property UserName As String Implements EmailAndSMS.ISendSMS.UserName
            Get
                Dim parentForm As MainForm = CType(Application.OpenForms.Item("MainForm"), MainForm)
                Return parentForm.UserName
            End Get
        End Property

#End Region

#Region "AppointmentReminder Interface Code"
        ''' <summary>
        ''' This is the appointment that reminders, invoices, quotes and letters all act on. It is
        ''' the same field the GotoInvoice and CreateInvoice checks read.
        ''' </summary>
        Public Property Appointment As Appointments Implements IAppointmentsReminders.Appointment
            Get
                Return _appointment
            End Get
            Set(value As Appointments)
                _appointment = value
            End Set
        End Property

        Public Property AppointmentReminder As AppointmentReminder Implements IAppointmentsReminders.AppointmentReminder

#End Region

#Region "Combo Box Lookup Collections steering code"

        ''' <summary>
        ''' The same client list is bound to three lookup editors, each keyed on ClientGUID. The
        ''' display member follows the ClientNameLastFirst setting: last-first when True, first-last
        ''' otherwise.
        ''' </summary>
        Public WriteOnly Property ClientList As ICollection(Of Data.UserVisibleClientList) Implements IAppointmentBook.ClientList
            Set(value As ICollection(Of Data.UserVisibleClientList))
                ddClient.DataSource = value
                ddClient.ValueMember = "ClientGUID"
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    ddClient.DisplayMember = "ClientLastFirstName"
                    ddClient.Columns("ClientFirstLastName").Visible = False
                Else
                    ddClient.DisplayMember = "ClientFirstLastName"
                    ddClient.Columns("ClientLastFirstName").Visible = False
                End If
                ' ForceInitialize makes the editor take in the new data source before the next
                ' block rebinds.
                ddClient.ForceInitialize()
                ddClientDisabled.DataSource = value
                ddClientDisabled.ValueMember = "ClientGUID"
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    ddClientDisabled.DisplayMember = "ClientLastFirstName"
                    ddClient.Columns("ClientFirstLastName").Visible = False
                Else
                    ddClientDisabled.DisplayMember = "ClientFirstLastName"
                    ddClient.Columns("ClientLastFirstName").Visible = False
                End If
                ddClientDisabled.ForceInitialize()
                repoLUClient.DataSource = value
                repoLUClient.ValueMember = "ClientGUID"
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    repoLUClient.DisplayMember = "ClientLastFirstName"
                    ddClient.Columns("ClientFirstLastName").Visible = False
                Else
                    repoLUClient.DisplayMember = "ClientFirstLastName"
                    ddClient.Columns("ClientLastFirstName").Visible = False
                End If
                repoLUClient.ForceInitialize()
            End Set
        End Property


        ''' <summary>
        ''' A single practitioner collection serves both interfaces and is bound to three lookups,
        ''' each keyed on UserID and showing UserFirstLastName.
        ''' </summary>
        Public WriteOnly Property PractitionerList As XPCollection(Of Users) Implements IAppointmentBook.PractitionerList, IPractitionerSchedule.PractitionerList
            Set(value As XPCollection(Of Users))
                ddPractitionerID.DataSource = value
                ddPractitionerID.ValueMember = "UserID"
                ddPractitionerID.DisplayMember = "UserFirstLastName"
                ddPractitioners.DataSource = value
                ddPractitioners.ValueMember = "UserID"
                ddPractitioners.DisplayMember = "UserFirstLastName"
                repoLUUser.DataSource = value
                repoLUUser.ValueMember = "UserID"
                repoLUUser.DisplayMember = "UserFirstLastName"
            End Set
        End Property

#End Region

#Region "SMS Interface Code"

        ''' <summary>
        ''' SMS header and credentials are read from application settings on every access.
        ''' </summary>
        ReadOnly Property SMSHeader As String Implements EmailAndSMS.ISend.SMSHeader
            Get
                Return My.MyApplication.MPS.SMSHeader
            End Get
        End Property

        ''' <summary>
        ''' Always returns Nothing and ignores assignments.
        ''' </summary>
        Property SMSMessage As Contacts
            Get
                Return Nothing
            End Get
            Set(value As Contacts)
                'Do nothing, but keep. Contract in use in several places
            End Set
        End Property

        ''' <summary>
        ''' Always returns Nothing and ignores assignments.
        ''' </summary>
        Property SMSMessageList As XPCollection(Of Contacts) Implements EmailAndSMS.ISendSMS.SMSMessageList
            Get
                Return Nothing
            End Get
            Set(value As XPCollection(Of Contacts))
                'Do nothing, but keep. Contract in use in several places
            End Set
        End Property

        ReadOnly Property SMSPassword As String Implements EmailAndSMS.ISend.SMSPassword
            Get
                Return My.MyApplication.MPS.SMSAUPassword
            End Get
        End Property

        ''' <summary>
        ''' Assignments are ignored.
        ''' </summary>
        WriteOnly Property SMSResultCodeList As DataTable Implements EmailAndSMS.ISendSMS.SMSResultCodeList
            Set(value As DataTable)
                'Do nothing, but keep. Contract in use in several places

            End Set
        End Property

        ReadOnly Property SMSUsername As String Implements EmailAndSMS.ISend.SMSUsername
            Get
                Return My.MyApplication.MPS.SMSAUUsername
            End Get
        End Property

        ReadOnly Property SMTPHostIDAddress As String Implements EmailAndSMS.ISendEmail.SMTPHostIDAddress
            Get
                Return My.MyApplication.MPS.SMTPServer
            End Get
        End Property

#End Region
#Region "Reminders Email and SMS Code"

        ''' <summary>
        ''' The email is sent only after the user answers Yes. On success the appointments are
        ''' reloaded and an Appointments sync is started so the reminder status shows. The cursor is
        ''' reset after the Try, whether or not an error occurred.
        ''' </summary>
        Private Sub mnuItmSendClientEmailReminder_Click(sender As Object, e As EventArgs) Handles mnuItmSendClientEmailReminder.Click

            Try
                If XtraMessageBox.Show(String.Format("Send Email Reminder to {0}?", ClientFirstLastName), "Confirm Email Reminder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor
                Dim ReminderSent As Boolean = presenterReminders.SendAppointmentEmail(My.MyApplication.MPS)

                If ReminderSent Then
                    XtraMessageBox.Show("Email successfully sent", "Email sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ReloadAppointments()
                    ManualUpdateAppointments(True)
                Else
                    XtraMessageBox.Show("Email send failed", "Email failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Error sending Email Reminder{0}{0}{1}", vbNewLine, ex.Message), "Email send failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Me.Cursor = Cursors.Default
        End Sub

        ''' <summary>
        ''' Works like the email reminder but sends an SMS, then clears Client whatever the outcome.
        ''' </summary>
        Private Sub mnuItmSendClientSMSReminder_Click(sender As Object, e As EventArgs) Handles mnuItmSendClientSMSReminder.Click

            Try

                If XtraMessageBox.Show(String.Format("Send SMS Reminder to {0}?", ClientFirstLastName), "Confirm SMS Reminder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Me.Cursor = Cursors.WaitCursor
                    Dim ReminderSent As Boolean = presenterReminders.SendAppointmentSMS(My.MyApplication.MPS, ReminderType.SMS)

                    If ReminderSent Then
                        XtraMessageBox.Show("SMS successfully sent", "SMS sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ReloadAppointments()
                        ManualUpdateAppointments(True)
                    Else
                        XtraMessageBox.Show("SMS send failed", "SMS failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If

            Catch ex As Exception
                Dim strtemp As String = ex.Message
                ' The check ignores case, but Replace matches case, so only messages with this
                ' exact wording are rewritten. For example, "Cannot get value Mobile because it is
                ' DBNull" becomes "Please verify that the field [Mobile] is not empty".
                If ex.Message.ToLower.Contains("Cannot get value".ToLower) And ex.Message.ToLower.Contains("because it is DBNull".ToLower) Then
                    strtemp = ex.Message.Replace("Cannot get value ", "Please verify that the field [").
                    Replace(" because it is DBNull", "] is not empty")
                End If

                XtraMessageBox.Show(String.Format("Error sending SMS Reminder{0}{0}{1}", vbNewLine, strtemp), "SMS send failed", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
            Me.Cursor = Cursors.Default
            Client = Nothing
        End Sub

        ''' <summary>
        ''' With RunSync True, MainForm's Appointments sync group runs; otherwise the presenter
        ''' reloads appointments directly. Load errors are shown to the user, while an exception
        ''' from the sync path is caught by the outer Try and not reported.
        ''' </summary>
        Sub ManualUpdateAppointments(ByVal RunSync As Boolean)
            Try
                If RunSync Then
                    Dim mainForm As MainForm = CType(Application.OpenForms.Item("MainForm"), MainForm)
                    mainForm.SyncGroup(MPSync.MPSync.ScopeGroup.Appointments)
                Else
                    Try
                        'Get your Appointments
                        presenter.GetAppointments()

                    Catch ex As Exception
                        XtraMessageBox.Show(String.Format("Error loading appointments :{0}{1}", vbNewLine, ex.Message), My.Resources.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If
            Catch ex As Exception
            End Try

        End Sub

        ''' <summary>
        ''' Maps a scheduler appointment to its data row. An occurrence of a recurring series
        ''' resolves to the series' pattern row, so every occurrence of a weekly series returns the
        ''' same Appointments record.
        ''' </summary>
        Private Function GetAppointment(xsAppointment As DevExpress.XtraScheduler.Appointment) As Appointments
            Dim apt As Appointments
            If xsAppointment.IsRecurring AndAlso Not IsNothing(xsAppointment.RecurrencePattern) Then
                apt = xsAppointment.RecurrencePattern.GetRow(SchedulerStorage1)
            Else
                apt = xsAppointment.GetRow(SchedulerStorage1)
            End If

            Return apt
        End Function

#End Region

#Region "Scheduler Right Click"

        ''' <summary>
        ''' Restores the selected occurrence only when its custom fields exist.
        ''' </summary>
        Private Sub mnuItmRestoreDefault_Click(sender As Object, e As EventArgs) Handles mnuItmRestoreOccurence.Click
            If Not _aptSelected.CustomFields Is Nothing Then
                _aptSelected.RestoreOccurrence()
            End If
        End Sub
#End Region

    End Class

End Namespace
