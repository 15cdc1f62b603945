' Lets the user pick a search criterion from a group of check editors, type text, and list
' matching clients in one grid control that shows either a plain grid view or a banded view.
' SearchClient creates the presenter on first use and asks it for a DataTable for the selected
' criterion. It binds the table through ClientList, then tunes the active view. The criterion is
' copied to the parent form's ClientSearchOption, and the view choice is saved to application
' settings through the wrap check editor. Row editors read the focused row's client GUID and open
' appointments, invoices, the client record or phone numbers; all but the phone action then close
' the parent form.
Imports vellaLix.MPPresenter.ClientSearchPresenterNew.SearchByOption
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Namespace vellaLix.UI
''' <summary>
''' Search clients and invoices
''' </summary>
Public Class ClientSearchControlNew
    Implements MPPresenter.IClientSearchNew
    ''' <summary>
    ''' Created lazily by SearchClient. The appointment and phone handlers read its Session, so a
    ''' search must have run before those editors are clicked.
    ''' </summary>
    Private presenter As MPPresenter.ClientSearchPresenterNew
    ''' <summary>
    ''' Filled from ParentForm on first need by both Load and SearchClient, so the hosting form must
    ''' be a ClientSearch.
    ''' </summary>
    Private pForm As ClientSearch
    Private _clientList As DataTable

    ''' <summary>
    ''' Key prefix under the current user's registry hive. The two layout properties append a fixed
    ''' name to it, and the same keys are used to restore and to delete layouts.
    ''' </summary>
    Private Const regLayoutLocation As String = "Software\symeLin\vellaLix\layouts\clientsearch\"

    ''' <summary>
    ''' Sets the ClientList
    ''' </summary>
    Public WriteOnly Property ClientList As DataTable
        Set(value As DataTable)

            _clientList = value

            ' Both views belong to gcResults, so rebinding here feeds whichever view is currently
            ' MainView.
            Me.gcResults.DataSource = _clientList
        End Set

    End Property

    Public ReadOnly Property UserID As Integer
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public ReadOnly Property UserDir As String

        Get
            ' Combines the user-files root with the numeric user ID as a folder name; for user 42
            ' the result is the root followed by a "42" subfolder.
            Return System.IO.Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString)
        End Get

    End Property

    Public ReadOnly Property GridLayoutLocation As String
        Get
            Return regLayoutLocation & "ClientSearchGridLayout"
        End Get
    End Property

    Public ReadOnly Property BandedGridLayoutLocation As String
        Get
            Return regLayoutLocation & "ClientSearchBandedGridLayout"
        End Get
    End Property

    ''' <summary>
    ''' The setter replaces the field that UpdateResultView, the print handler and the row handlers
    ''' all use, so a replaced view becomes the one they act on.
    ''' </summary>
    Public Property ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gvResults
        End Get
        Set(value As DevExpress.XtraGrid.Views.Grid.GridView)
            gvResults = value
        End Set
    End Property

    Public Property ResultBandedGridView As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Get
            Return abgvResults
        End Get
        Set(value As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView)
            abgvResults = value
        End Set
    End Property


    ''' <summary>
    ''' Builds the search box tooltip, then does runtime-only setup.
    ''' </summary>
    Private Sub ClientSearch_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        teSearch.ToolTip = "Type a series of characters you wish to search." & vbCrLf & vbCrLf

        teSearch.ToolTip &= "Bp Allied will automatically start the search process when there are more " & vbCrLf
        teSearch.ToolTip &= "than 3 characters typed. To force the search process, just press the Enter key. " & vbCrLf & vbCrLf
        teSearch.ToolTip &= "<i><b>Note:</b> To show all clients, clear your search text and press Enter.</i>"


        ' Skipped in the designer so that application settings, the parent form and the registry
        ' are not touched there.
        If Not Me.DesignMode Then
            ' The stored preference is an integer; GetEnumValue maps values 0 to 4 to options and
            ' anything else to ALL. Going through the setter can start a search if text is already
            ' present.
            RadioGroupSelectedIndex = GetEnumValue(My.MyApplication.MPS.ClientSearchPreference)
            ' The result group stays hidden until the first search makes it visible.
            lcgResult.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            If pForm Is Nothing Then
                pForm = Me.ParentForm
            End If
            pForm.ClientSearchOption = Me.RadioGroupSelectedIndex

            'Single Row option
            ceWrapResults.Checked = My.MyApplication.MPS.AllowClientSearchResultInTwoRows

            ' Both layouts are restored, whichever view is active, because the user can switch
            ' views later.
            Me.gvResults.RestoreLayoutFromRegistry(Me.GridLayoutLocation)
            Me.abgvResults.RestoreLayoutFromRegistry(Me.BandedGridLayoutLocation)
        End If
    End Sub

    ''' <summary>
    ''' Go to the appointment book and highlight the invoice date for the client
    ''' </summary>
    Public Sub GoToAppointment(ClientGUID As Guid, AppointmentDate As Date, CreateInvoice As Boolean)
        ' Opens the appointment book on the open MainForm, asks it to find the client's
        ' appointment on the given date, then closes the parent form.
        Dim myForm As MainForm
        Try

            ' The Finally block hides this dialog on every path, including the ignored
            ' ObjectDisposedException.
            MainForm.ShowNewWaitDialog("Loading Appointment...")
            myForm = My.Application.OpenForms("MainForm")
            myForm.GetAppointmentBook()

            MainForm.ApptBook.FindSelectedAppointment(ClientGUID, AppointmentDate, CreateInvoice, True)
            Me.ParentForm.Close()
        Catch ex As System.ObjectDisposedException

        Catch ex As Exception
            Throw ex
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Call to Main Form to go to an Invoice
    ''' </summary>
    Public Sub GoToInvoices(ClientGUID As Guid)

        ' Exit Sub inside this Try still runs Finally, so the wait dialog closes. In that case the
        ' parent form stays open.
        Try
            MainForm.ShowNewWaitDialog("Loading Invoice...")
            'Access Invoice Module
            If CType(My.Application.OpenForms("MainForm"), MainForm).GetInvoiceView = False Then
                Exit Sub
            End If

            ' Expects GetInvoiceView to have opened a form named InvoiceMasterForm before this
            ' lookup.
            Dim myInvoiceForm As InvoiceMasterForm = My.Application.OpenForms("InvoiceMasterForm")
            myInvoiceForm.LoadGLRecord(ClientGUID)

            Me.ParentForm.Close()
        Catch ex As Exception
            Throw ex
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Event raised when search by option has been changed
    ''' </summary>
    Private Sub OptionSearchByChanged(sender As Object, e As System.EventArgs) Handles ceAll.Click, ceClientID.Click, cePhone.Click, ceName.Click, ceReferralNo.Click, ceATAPSno.Click
        ' Every handled editor is a CheckEdit, and its RadioGroupIndex is used directly as the
        ' option value.
        Dim control As DevExpress.XtraEditors.CheckEdit = sender
        ' Goes through the property setter, which re-checks the editors and may re-run the search.
        RadioGroupSelectedIndex = control.Properties.RadioGroupIndex


        'Set the focus on searchbox
        teSearch.Focus()
    End Sub

    ''' <summary>
    ''' Search Client and populates the grid
    ''' </summary>
    Public Sub SearchClient() Implements MPPresenter.IClientSearchNew.SearchClient

        ' Doubles each single quote, so O'Brien becomes O''Brien. This doubled text goes to the
        ' presenter and to the find filter.
        Dim searchText As String = teSearch.Text.Replace("'", "''")

        Try
            Me.lblSearch.ContentVisible = True
            ' Picks the view that matches the wrap setting and clears old find filters before new
            ' data is bound.
            UpdateResultView()
            If Me.presenter Is Nothing Then
                ' Built only once with the option current at that time. Later option changes reach
                ' the presenter through the method arguments below.
                Me.presenter = New MPPresenter.ClientSearchPresenterNew(CType(Me, MPPresenter.IClientSearchNew), Me.RadioGroupSelectedIndex, "")
            End If


            ' NAME, PHONE and CLIENTID share one presenter method and are told apart by the option
            ' argument. A value matching no Case, such as -1 from the getter, leaves the previous
            ' table bound.
            Select Case RadioGroupSelectedIndex

                Case MPPresenter.ClientSearchPresenterNew.SearchByOption.ALL
                    ClientList = presenter.GetClientsByAll(searchText, My.MyApplication.MPS)
                Case MPPresenter.ClientSearchPresenterNew.SearchByOption.NAME
                    ClientList = presenter.GetClientsByNameOrPhone(MPPresenter.ClientSearchPresenterNew.SearchByOption.NAME, searchText, My.MyApplication.MPS)
                Case MPPresenter.ClientSearchPresenterNew.SearchByOption.PHONE
                    ClientList = presenter.GetClientsByNameOrPhone(MPPresenter.ClientSearchPresenterNew.SearchByOption.PHONE, searchText, My.MyApplication.MPS)
                Case MPPresenter.ClientSearchPresenterNew.SearchByOption.CLIENTID
                    ClientList = presenter.GetClientsByNameOrPhone(MPPresenter.ClientSearchPresenterNew.SearchByOption.CLIENTID, searchText, My.MyApplication.MPS)
                Case MPPresenter.ClientSearchPresenterNew.SearchByOption.REFERRAL
                    ClientList = presenter.GetClientsByReferral(MPPresenter.ClientSearchPresenterNew.SearchByOption.REFERRAL, searchText, My.MyApplication.MPS)
            End Select
            ' The count shown in the caption is read from MainView before the find filter below is
            ' applied.
            lcgResult.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            'Name the client search result with result count
            lcgResult.Text = String.Format("Search Result ({0})", gcResults.MainView.RowCount)
            'Remove the empty image when client result if empty
            If Me.gcResults.MainView.RowCount < 1 Then
                ' Zero rows hides the caption image; one or more shows it.
                Me.lcgResult.CaptionImageVisible = False
            Else
                Me.lcgResult.CaptionImageVisible = True
            End If

            If pForm Is Nothing Then
                pForm = Me.ParentForm
            End If
            ' Re-sent on every search so the parent form always holds the option used last.
            pForm.ClientSearchOption = Me.RadioGroupSelectedIndex


            'set width if Banded Grid

            If ceWrapResults.Checked Then
                ' Band widths are copied from visible columns 0, 2 and 3, so the banded view needs
                ' at least four visible columns here.
                abgvResults.OptionsView.ColumnAutoWidth = True
                bcolAppointments.Width = Me.abgvResults.VisibleColumns(0).VisibleWidth
                bcolClientRecord.Width = Me.abgvResults.VisibleColumns(2).VisibleWidth
                bcolInvoices.Width = Me.abgvResults.VisibleColumns(3).VisibleWidth

                Me.abgvResults.ApplyFindFilter(searchText)

            Else
                'Perform search on GridView
                Me.gvResults.ApplyFindFilter(searchText)

            End If


        Catch ex As Exception
            Throw ex
        Finally
            ' Runs even when a search throws. UpdateResultView also resets both views' find
            ' filters to empty.
            UpdateResultView()
            Me.lblSearch.ContentVisible = False
        End Try
    End Sub

    ''' <summary>
    ''' Hides the three action columns of the active view for the preview and shows them again
    ''' afterwards.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.Click

        Try
            MainForm.ShowNewWaitDialog("Generating Print Preview...")

            If ceWrapResults.Checked = False Then
                Me.colAppointments.Visible = False
                Me.colInvoices.Visible = False
                Me.colClientRecord.Visible = False
            Else
                'Banded Grid
                bcolAppointments.Visible = False
                bcolInvoices.Visible = False
                bcolClientRecord.Visible = False
            End If

            ' Previews MainView, which UpdateResultView has set to the view matching the wrap
            ' setting.
            gcResults.MainView.ShowPrintPreview()

            If ceWrapResults.Checked = False Then
                Me.colAppointments.Visible = True
                Me.colInvoices.Visible = True
                Me.colClientRecord.Visible = True
            Else
                'Banded Grid
                bcolAppointments.Visible = True
                bcolInvoices.Visible = True
                bcolClientRecord.Visible = True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Array position defines the option index: 0 ALL, 1 NAME, 2 PHONE, 3 CLIENTID, 4 REFERRAL,
    ''' matching GetEnumValue. A new array is built on each access.
    ''' </summary>
    Public ReadOnly Property RadioButtons As DevExpress.XtraEditors.CheckEdit()
        Get
            Return New DevExpress.XtraEditors.CheckEdit() {ceAll, ceName, cePhone, ceClientID, ceReferralNo}
        End Get
    End Property

    ''' <summary>
    ''' Translates an editor position or stored preference into an option; out-of-range values fall
    ''' back to ALL.
    ''' </summary>
    Private Function GetEnumValue(theIndex As Integer) As MPPresenter.ClientSearchPresenterNew.SearchByOption
        Select Case theIndex
            Case 0
                Return MPPresenter.ClientSearchPresenterNew.SearchByOption.ALL
            Case 1
                Return MPPresenter.ClientSearchPresenterNew.SearchByOption.NAME
            Case 2
                Return MPPresenter.ClientSearchPresenterNew.SearchByOption.PHONE
            Case 3
                Return MPPresenter.ClientSearchPresenterNew.SearchByOption.CLIENTID
            Case 4
                Return MPPresenter.ClientSearchPresenterNew.SearchByOption.REFERRAL
            Case Else
                Return MPPresenter.ClientSearchPresenterNew.SearchByOption.ALL
        End Select
    End Function

    ''' <summary>
    ''' Gets/Sets a value indicating data to be displayed on search result
    ''' </summary>
    Public Property RadioGroupSelectedIndex As MPPresenter.ClientSearchPresenterNew.SearchByOption
        Set(value As MPPresenter.ClientSearchPresenterNew.SearchByOption)
            ' Reads the current option through the getter, which scans the editors.
            Dim oldValue As Integer = CInt(Me.RadioGroupSelectedIndex)
            Dim newValue As Integer = CInt(value)

            'Clear the value if new option selected (value)
            If oldValue <> value Then

                'Clear all radio check
                For i As Integer = 0 To Me.RadioButtons.Length - 1
                    ' The new option's integer value is used as an index into RadioButtons, so
                    ' each option's value must equal its position there.
                    Me.RadioButtons(i).CheckState = CheckState.Unchecked
                Next
                'Set selected index
                Me.RadioButtons(newValue).CheckState = CheckState.Checked

                'Update column visibility if NOT Single Row option
                Me.bcolPhoneNumbers.Visible = Me.colPhoneNumbers.Visible
                ' Banded columns copy the visibility of their plain-grid counterparts, so both
                ' views show the same data columns.
                Me.bcolFriendlyClientID.Visible = Me.colFriendlyClientID.Visible
                Me.bcolReferralNo.Visible = Me.colReferralNo.Visible
                Me.bcolReferralATAPSNo.Visible = Me.colReferralATAPSNo.Visible


                'If there is search text perform search from new criteria
                If Not String.IsNullOrEmpty(teSearch.Text) Then
                    ' With empty text, nothing is searched until the user presses Enter or the
                    ' search button. Setting the same option again does nothing at all.
                    SearchClient()
                End If
            End If

        End Set
        Get
            ' Returns the option of the first checked editor. If none is checked, -1 is returned
            ' as the option value.
            For i As Integer = 0 To Me.RadioButtons.Length - 1
                If Me.RadioButtons(i).Checked Then
                    Return GetEnumValue(i)
                End If
            Next

            Return -1
        End Get

    End Property

    ''' <summary>
    ''' Searches on every key release once the text has 3 or more characters, so typing "smi" then
    ''' "t" runs two searches. Enter searches at any length, including empty text.
    ''' </summary>
    Private Sub teSearch_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles teSearch.KeyUp
        'For some odd reason, I could not get it to work in KeyPress

        If CType(sender, DevExpress.XtraEditors.TextEdit).Text.Length >= 3 Or e.KeyCode = Keys.Enter Then
            SearchClient()

        End If

    End Sub


    Private Sub gvClients_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles gvResults.CustomDrawRowIndicator
        ' Shows 1-based row numbers, so row handle 0 displays "1". Handled stays False so default
        ' drawing uses this text.
        If e.Info.IsRowIndicator Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Takes the GUID and a "Last, First" name from the focused row of the active view, opens the
    ''' appointments window owned by MainForm, then closes the parent form.
    ''' </summary>
    Private Sub repoAppointmentsHLE_Click(sender As Object, e As System.EventArgs) Handles repoAppointmentsHLE.Click

        Dim ClientGUID As String
        Dim ClientName As String

        If Me.ceWrapResults.Checked = False Then
            ClientGUID = gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colClientGUID).ToString
            ClientName = gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colLastName).ToString & ", " & gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colFirstName).ToString
        Else
            'Banded Grid View
            ClientGUID = abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolClientGUID).ToString
            ClientName = abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolLastName).ToString & ", " & abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolFirstName).ToString
        End If

        Dim clientAppointmentView As New ClientAppointmentsView(Me.presenter.Session, ClientGUID.ToString, ClientName)
        clientAppointmentView.Show(CType(My.Application.OpenForms("MainForm"), MainForm))

        Me.ParentForm.Close()
    End Sub

    Private Sub repoInvoicesHLE_Click(sender As Object, e As System.EventArgs) Handles repoInvoicesHLE.Click

        Dim ClientGUID As String

        If Me.ceWrapResults.Checked = False Then
            ClientGUID = gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colClientGUID).ToString
        Else
            'Banded Grid View
            ClientGUID = abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolClientGUID).ToString
        End If

        ' The Guid constructor parses the cell text and throws FormatException if it is not in
        ' GUID format.
        GoToInvoices(New Guid(ClientGUID))

    End Sub

    ''' <summary>
    ''' Shared, so it can be called without an instance. The caller passes the form to close after
    ''' the client view has loaded.
    ''' </summary>
    Public Shared Sub GoToClient(ClientGUID As Guid, ActiveForm As Form)
        Dim myForm As MainForm
        Try
            MainForm.ShowNewWaitDialog("Loading Client...")
            myForm = My.Application.OpenForms("MainForm")
            myForm.GetClientView(ClientGUID, False)

            ActiveForm.Close()

        Catch ex As Exception
            Throw ex
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    Private Sub repoClientRecordHLE_Click(sender As Object, e As System.EventArgs) Handles repoClientRecordHLE.Click

        Dim ClientGUID As String

        If Me.ceWrapResults.Checked = False Then
            ClientGUID = gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colClientGUID).ToString
        Else
            'Banded Grid View
            ClientGUID = abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolClientGUID).ToString
        End If

        GoToClient(New Guid(ClientGUID), Me.ParentForm)

    End Sub

    Private Sub teSearch_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles teSearch.Properties.ButtonClick
        ' Button 0 runs the search; any other button only clears the text, and clearing it starts
        ' no search.
        If e.Button.Index = 0 Then

            SearchClient()
        Else

            teSearch.Text = ""
        End If

    End Sub

    Public Sub FocusToSearchBox()
        teSearch.Focus()
    End Sub

    ''' <summary>
    ''' Swaps the grid's MainView between the plain and banded views, shows scroll info only for the
    ''' plain view, and gives the action editors shorter captions in the plain view.
    ''' </summary>
    Private Sub UpdateResultView()
        If ceWrapResults.Checked = False Then
            Me.gcResults.MainView = Me.gvResults
            lciScrollInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.repoAppointmentsHLE.Caption = "View"
            Me.repoClientRecordHLE.Caption = "View/Edit"
            Me.repoInvoicesHLE.Caption = "View"
            Me.repoPhoneHLE.Caption = "View"
        Else
            Me.gcResults.MainView = Me.abgvResults
            lciScrollInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.repoAppointmentsHLE.Caption = "View Appointments"
            Me.repoClientRecordHLE.Caption = "View/Edit Record"
            Me.repoInvoicesHLE.Caption = "View Invoices"
            Me.repoPhoneHLE.Caption = "View Phone #"
        End If

        Me.gvResults.ApplyFindFilter("")
        Me.abgvResults.ApplyFindFilter("")

    End Sub

    ''' <summary>
    ''' Saves the choice and switches views without re-querying, because both views share the bound
    ''' table. It also fires when Load restores a saved value that differs from the current state.
    ''' </summary>
    Private Sub ceSingleRow_CheckedChanged(sender As Object, e As System.EventArgs) Handles ceWrapResults.CheckedChanged
        My.MyApplication.MPS.AllowClientSearchResultInTwoRows = Me.ceWrapResults.Checked
        UpdateResultView()
    End Sub

    Private Sub abgvResults_CustomDrawRowIndicator(sender As Object, e As Views.Grid.RowIndicatorCustomDrawEventArgs) Handles abgvResults.CustomDrawRowIndicator
        ' Same 1-based numbering as the plain view's indicator.
        If e.Info.IsRowIndicator Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
            e.Handled = False
        End If
    End Sub

    Private Sub repoPhoneBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoPhoneBE.ButtonClick
        Dim ClientGUID As String
        Dim ClientName As String

        If Me.ceWrapResults.Checked = False Then
            ClientGUID = gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colClientGUID).ToString
            ClientName = gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colLastName).ToString & ", " & gvResults.GetRowCellValue(gvResults.FocusedRowHandle, colFirstName).ToString
        Else
            'Banded Grid View
            ClientGUID = abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolClientGUID).ToString
            ClientName = abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolLastName).ToString & ", " & abgvResults.GetRowCellValue(abgvResults.FocusedRowHandle, bcolFirstName).ToString
        End If
        Dim clientPhoneNumbersView As New ClientPhoneNumbersView(Me.presenter.Session, ClientGUID.ToString, ClientName)
        ' Modal, and unlike the other row actions it leaves the parent form open.
        clientPhoneNumbersView.ShowDialog()
    End Sub

    Private Sub gvResults_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles gvResults.LayoutUpgrade
        ' Only the plain view's upgrade event is handled, but both stored layouts are removed.
        ' Passing False means a missing key raises no exception.
        My.Computer.Registry.CurrentUser.DeleteSubKey(GridLayoutLocation, False)
        My.Computer.Registry.CurrentUser.DeleteSubKey(BandedGridLayoutLocation, False)
    End Sub
End Class
End Namespace
