' Runs a bulk health identifier lookup for the clients in the bulk edit grid and shows the outcome
' on each row. GetData loads the client list, then PerformLookup creates one ClientLookupRequest
' per client, queues a search for it in an HIServiceSearchBatch, runs the batch and passes each
' result to SetResult, which also writes the identifier to the client. The requests are kept in a
' dictionary keyed by client GUID, and the grid's unbound-column handler reads that dictionary
' after DataBind, so the lookup must finish before binding. FormatLookupStatus builds the status
' text, and RowCellStyle later matches that text by substring to choose a colour.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Imports DevExpress.XtraReports.UI
Imports vellaLix.Data
Namespace vellaLix.UI
Public Class ClientHILookupView
    Inherits ClientBulkEditView

    ''' <summary>
    ''' Holds one client's lookup state for a single run: the search handle, whether a search could
    ''' be queued, the returned identifier, and the result of the client update.
    ''' ResponseHealthIdentifier starts as the client's stored identifier, so a row whose search
    ''' returned no result still shows the stored number.
    ''' </summary>
    Private Class ClientLookupRequest

        Private _changeStatus As ClientHealthIdentifierUpdateStatus
        Private _ihiResponse As IndividualHealthIdentifier = Nothing
        Private _ErrorMessage As String = Nothing
        Private _resultReceived As Boolean
        Private _specialCase As HIServiceSpecialCaseManager.NOCSpecialCase

        Public Sub New(ByVal client As Client)

            TheClient = client

            If client.CurrentHealthIdentifier IsNot Nothing Then
                With client.CurrentHealthIdentifier
                    _ihiResponse = New IndividualHealthIdentifier(.HealthIdentifier, .NumberStatus, .RecordStatus)
                End With
            End If

            _specialCase = HIServiceSpecialCaseManager.NOCSpecialCase.None

        End Sub

        ''' <summary>
        ''' SearchGuid is only meaningful when CriteriaMet is True; PerformLookup fetches results
        ''' only for those requests.
        ''' </summary>
        Public Property SearchGuid As Guid
        Public Property CriteriaMet As Boolean
        Public Property ClientHasBeenUpdated As Boolean
        Public Property TheClient As Client

#Region "Getters"

        Public ReadOnly Property SpecialCase As HIServiceSpecialCaseManager.NOCSpecialCase
            Get
                Return _specialCase
            End Get
        End Property

        Public ReadOnly Property ResponseHealthIdentifier As IndividualHealthIdentifier
            Get
                Return _ihiResponse
            End Get
        End Property

        ''' <summary>
        ''' Returns the response only when its RecordStatus equals 2; in every other case, including
        ''' when there is no response, it returns Nothing.
        ''' </summary>
        Public ReadOnly Property VerifiedHealthIdentifier As IndividualHealthIdentifier
            Get
                If _ihiResponse IsNot Nothing AndAlso _ihiResponse.RecordStatus = 2 Then
                    Return _ihiResponse
                End If
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property ChangeStatus() As ClientHealthIdentifierUpdateStatus
            Get
                Return _changeStatus
            End Get
        End Property

        Public ReadOnly Property ErrorMessage() As String
            Get
                Return _ErrorMessage
            End Get
        End Property

        ''' <summary>
        ''' SetResult sets this even when the service reports an error, so the grid can tell "not
        ''' run yet" (blank status) apart from "Error" or a formatted status.
        ''' </summary>
        Public ReadOnly Property ResultReceived As Boolean
            Get
                Return _resultReceived
            End Get
        End Property
#End Region

#Region "Public Methods"

#Region "Set result"

        ''' <summary>
        ''' Applies one service result. It classifies the result against the client's stored
        ''' identifier, may archive the stored number, writes the outcome to the client through
        ''' HealthIdentifierUpdate, and keeps the returned ChangeStatus for the grid and for the
        ''' alert check.
        ''' </summary>
        Public Sub SetResult(ByVal serviceResult As HIServiceBatchResult)
            _resultReceived = True

            With serviceResult

                ' set error state
                If .HasErrorState Then
                    ' On error the method returns before the client is touched; _ihiResponse keeps
                    ' the identifier set by the constructor, and SpecialCase stays None.
                    _ErrorMessage = .ErrorMessage
                    Exit Sub
                Else
                    _ihiResponse = .HealthIdentifier
                End If

                ' fudge for manual testing
                If TheClient.CurrentHealthIdentifier IsNot Nothing Then
                    With TheClient.CurrentHealthIdentifier
                        ' Runs only when a stored identifier exists, and before classification,
                        ' using the same response object that CheckForNOCSpecialCases receives
                        ' next.
                        HIServiceSpecialCaseManager.FudgeForSpecialCaseTesting(TheClient.FirstName, TheClient.LastName, New IndividualHealthIdentifier(.HealthIdentifier, .NumberStatus, .RecordStatus), _ihiResponse)
                    End With
                End If

                ' is special case scenario?
                Dim existingIdentifier As ClientHealthIdentifier = TheClient.CurrentHealthIdentifier
                If existingIdentifier IsNot Nothing Then
                    With existingIdentifier
                        ' Compares the stored identifier with the returned one; clients without a
                        ' stored identifier keep SpecialCase None.
                        _specialCase = HIServiceSpecialCaseManager.CheckForNOCSpecialCases(New IndividualHealthIdentifier(.HealthIdentifier, .NumberStatus, .RecordStatus), _ihiResponse)
                    End With

                    ' archive old number if required
                    If SpecialCase = HIServiceSpecialCaseManager.NOCSpecialCase.ReVerifyResolvedIHI Then
                        ' archive existing number
                        Dim oldHI As New IndividualHealthIdentifier(existingIdentifier.HealthIdentifier, _ihiResponse.NumberStatus, _ihiResponse.RecordStatus)
                        ' Archives the stored number with the response's number and record
                        ' statuses, then clears the response, so HealthIdentifierUpdate receives
                        ' Nothing and the row's identifier columns go blank.
                        TheClient.AddHistoricalHealthIdentifiers(TheClient.Session, New List(Of IndividualHealthIdentifier) From {oldHI})
                        _ihiResponse = Nothing
                    End If
                End If

                ' write to client
                _changeStatus = TheClient.HealthIdentifierUpdate(TheClient.Session, _ihiResponse, False, Nothing)

                ' cater towards user choice of this number
                If _changeStatus = ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria Then
                    ' client already has this number... don't update 
                    _ihiResponse = Nothing
                    ' Clearing the response blanks the identifier columns for this row, but
                    ' ChangeStatus still drives the "Discard (matching criteria)" status text and
                    ' the review alert.
                    Exit Sub
                End If
            End With

        End Sub
#End Region

        ''' <summary>
        ''' Clears the response, so VerifiedHealthIdentifier and the grid's identifier columns
        ''' return nothing for this client.
        ''' </summary>
        Public Sub DiscardHealthIdentifier()
            _ihiResponse = Nothing
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Thrown by PerformLookup and caught by GetData, which shows the HPI-I validation message
    ''' instead of the generic service error.
    ''' </summary>
    Private Class HPIIValidationException
        Inherits System.Exception
    End Class

    ''' <summary>
    ''' Thrown when the user declines a multi-chunk batch; GetData catches it and just closes the
    ''' wait dialog.
    ''' </summary>
    Private Class UserCancelledException
        Inherits System.Exception
    End Class

#Region "Constants"

    ''' <summary>
    ''' These texts are shown in the status column and are also searched for as substrings in
    ''' RowCellStyle, so they must stay distinct from each other and from the FormatLookupStatus
    ''' texts.
    ''' </summary>
    Private Const _constInsufficientCriteriaStatus As String = "Insufficient criteria"
    Private Const _constErrorStatus As String = "Error"

    ''' <summary>
    ''' FormatLookupStatus appends one of these after the status word; the unverified and resolved
    ''' notes also force red text.
    ''' </summary>
    Private Const _constNOCSpecialCaseAlertStatusChanged As String = "(status changed, was 'active')"
    Private Const _constNOCSpecialCaseAlertDeceasedStatusChanged As String = "(status changed, was 'deceased')"
    Private Const _constNOCSpecialCaseAlertUnverified As String = "(unverified)"
    Private Const _constNOCSpecialCaseAlertResolved As String = "(resolve status returned)"

#End Region


    ''' <summary>
    ''' Replaced on each lookup run; its ProgressUpdate event updates the wait dialog while the
    ''' batch runs.
    ''' </summary>
    Private WithEvents _hiServiceBatch As HIServiceSearchBatch
    ''' <summary>
    ''' Keyed by ClientGUID and rebuilt at the start of each PerformLookup; CustomUnboundColumnData
    ''' and DisplayAlertIfNecessary read it after the lookup.
    ''' </summary>
    Private _clientLookups As Dictionary(Of Guid, ClientLookupRequest)

#Region "Constructors"
    ''' <summary>
    ''' Replaces the base grid's columns with this view's set; AddColumn appends each visible column
    ''' at the end, so the call order is the on-screen order.
    ''' </summary>
    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)

        MyBase.New(BaseMaintenance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        MyBase.GridView1.Columns.Clear()

        ' The flags here are read only, unbound and not hidden.
        AddColumn("colClientGUID", "ClientGUID", "Client GUID", True, True, False)
        AddColumn("colClientFirstLastName", "ClientFirstLastName", "Client First Last Name", True, True, False)

        AddColumn("colFirstName", "FirstName", "First Name", True)
        AddColumn("colLastName", "LastName", "Last Name", True)
        AddColumn("colPreferredName", "PreferredName", "Preferred Name", True)
        AddColumn("colDOB", "DateOfBirth", "Date Of Birth", True)
        AddColumn("colGender", "Gender", "Gender", True)
        AddColumn("colMedicareNumber", "MedicareNo", "Medicare No", True)
        AddColumn("colMedicareIRN", "MedicareReferenceNumber", "IRN No", True)
        AddColumn("colDVANumber", "DVANumber", "DVA No", True)

        ' unbound
        AddColumn("colHealthIdentifierChangeStatus", "HealthIdentifierChangeStatus", "Lookup Status", True, True, , True)
        ' CustomUnboundColumnData fills these three from the request's ResponseHealthIdentifier,
        ' and the status column from its result state.
        AddColumn("colHealthIdentifier", "HealthIdentifier", "Health Identifier (IHI)", True, True)
        AddColumn("colHealthIdentifierNumberStatus", "HealthIdentifierNumberStatus", "IHI Status", True, True)
        AddColumn("colHealthIdentifierRecordStatus", "HealthIdentifierRecordStatus", "IHI Record Status", True, True)

    End Sub

#End Region

#Region "Lookup Methods"

    ''' <summary>
    ''' Sends one batched search for every listed client and applies each result to its client,
    ''' raising the two private exceptions for GetData to handle.
    ''' </summary>
    Private Sub PerformLookup()

        ' create new batch search
        _clientLookups = New Dictionary(Of Guid, ClientLookupRequest)

        ' validate HP-II
        Dim practiceHPII As String = My.MyApplication.CurrentUser.UserHealthProviderID
        ' Only Nothing is rejected here; an empty string is passed on to the batch.
        If practiceHPII Is Nothing Then
            Throw New HPIIValidationException
        End If

        Dim practiceHPIO As String = My.MyApplication.MPS.PracticeHPIO

        Dim createdByID As String = My.MyApplication.CurrentUser.UserID.ToString
        Dim NOCAccreditationThumbprint As String = My.MyApplication.MPS.HIServiceCertificateThumbprint

        ' submit batch...
        If ClientBulkEditList.Count > 0 Then

            ' The batch is created only when the list has clients; otherwise _clientLookups stays
            ' empty and nothing is sent.
            _hiServiceBatch = New HIServiceSearchBatch(NOCAccreditationThumbprint, practiceHPIO, practiceHPII, createdByID, MPHIServiceDefaultSettings.Instance)

            ' add to batch request
            For Each client As Client In ClientBulkEditList

                Dim clientLookup As New ClientLookupRequest(client)
                ' Dictionary.Add throws on a duplicate ClientGUID; this line is outside the Try,
                ' so that error reaches GetData's general error handler.
                _clientLookups.Add(client.ClientGUID, clientLookup)

                ' Any failure while queuing, for example CShort rejecting the reference number,
                ' leaves CriteriaMet False, so the row shows "Insufficient criteria" and no result
                ' is fetched for it.
                Try

                    With client
                        ' MAY OR MAY NOT be an update
                        Select Case True
                            ' Select Case True takes the first true case in order: stored
                            ' identifier, then Medicare number, then DVA number. A client with
                            ' none of these keeps CriteriaMet at its default of False.
                            Case .CurrentHealthIdentifier IsNot Nothing
                                ' ".Client already has a current IHI"
                                clientLookup.SearchGuid = _hiServiceBatch.AddBasicSearch(.ClientGUID, .FirstName, .LastName, .DateOfBirth, .Gender, .CurrentHealthIdentifier.HealthIdentifier)
                                clientLookup.CriteriaMet = True
                            Case Not String.IsNullOrEmpty(.MedicareNo)
                                ' "search criteria contains Medicare number"
                                clientLookup.SearchGuid = _hiServiceBatch.AddMedicareSearch(.ClientGUID, .FirstName, .LastName, .DateOfBirth, .Gender, .MedicareNo, CShort(.MedicareReferenceNumber))
                                clientLookup.CriteriaMet = True
                            Case Not String.IsNullOrEmpty(.DVANumber)
                                ' "search criteria contains DVA number"
                                clientLookup.SearchGuid = _hiServiceBatch.AddDVASearch(.ClientGUID, .FirstName, .LastName, .DateOfBirth, .Gender, .DVANumber)
                                clientLookup.CriteriaMet = True
                        End Select
                    End With

                Catch ex As Exception
                    clientLookup.CriteriaMet = False
                End Try
            Next

            ' validate batch size
            If _hiServiceBatch.ChunkCount > 1 Then
                ' The wait dialog is hidden first so the confirmation box is not covered; the user
                ' is asked only when the batch spans more than one chunk.
                MainForm.HideNewWaitDialog()
                Dim continueReply As DialogResult = XtraMessageBox.Show("Health Identifier lookups will be performed for " & _hiServiceBatch.Count & " clients. This operation may take a while, do you want to continue?", "Continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                If continueReply = DialogResult.Cancel Then
                    Throw New UserCancelledException
                End If
            End If

            ' perform search against HI Service
            _hiServiceBatch.ExecuteSearch()

            ' update clients with result data
            For Each clientLookup In _clientLookups.Values
                ' skip items that didn't meet criteria
                If clientLookup.CriteriaMet Then
                    ' pull result from service batch individually (for thread safety)
                    Dim result As HIServiceBatchResult = _hiServiceBatch.GetSearchResult(clientLookup.SearchGuid)
                    ' Each result is fetched by the GUID that was returned when the search was
                    ' queued.
                    clientLookup.SetResult(result)
                End If
            Next

        End If


    End Sub

#End Region


    ''' <summary>
    ''' The flag never resets, so the first lookup that needs review shows a single message box and
    ''' the method returns; later lookups are not checked.
    ''' </summary>
    Private Sub DisplayAlertIfNecessary()

        'check for special insance that needs to be communicated to the user....
        Dim displayMessageBox As Boolean
        For Each clientLookup In _clientLookups.Values
            ' Either a discarded match or a duplicate new identifier needs review, as does any
            ' special case below.
            If clientLookup.ChangeStatus = ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria Or clientLookup.ChangeStatus = ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate Then
                displayMessageBox = True
            End If
            If clientLookup.SpecialCase <> HIServiceSpecialCaseManager.NOCSpecialCase.None Then
                displayMessageBox = True
            End If
            If displayMessageBox Then
                XtraMessageBox.Show("The bulk lookup has returned health identifier information that needs review. " + vbNewLine + "Please check the 'Lookup status' column for more information", "HI Service Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Next

    End Sub


    ''' <summary>
    ''' Loads the clients, runs the lookup, then binds, so the unbound columns find a request for
    ''' every client. Each failure type closes the wait dialog and shows its own message.
    ''' </summary>
    Public Overrides Sub GetData()

        ' get data
        Application.DoEvents()

        ' Runs outside the Try, so a failure here skips the lookup, the Finally block and the
        ' alert check.
        MyBase.RetrieveClientList()

        Try
            MainForm.ShowNewWaitDialog("Preparing...")

            ' perform HI Service lookup
            PerformLookup()

            'display results
            MainForm.ShowNewWaitDialog("Displaying results...")
            DataBind()

        Catch ex As UserCancelledException
            ' user cancelled lookup request
            MainForm.HideNewWaitDialog()
        Catch ex As HPIIValidationException
            MainForm.HideNewWaitDialog()
            HIServiceFormHelper.DisplayHPIIVaidationErrorMessage()
        Catch ex As Exception
            MainForm.HideNewWaitDialog()
            ' HI Service error 
            Dim errorMessage As String = "There was an error communicating with the Health Identifier service."
            ' For example, an inner message "timeout" produces "...Health Identifier service.
            ' because..." followed by a blank line and 'timeout'.
            If ex.InnerException IsNot Nothing Then
                errorMessage += " because..." & vbCrLf & vbCrLf & "'" & ex.InnerException.Message & "'"
            End If
            XtraMessageBox.Show(errorMessage, "HI Service Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path inside the Try, including cancel and errors; after an HPI-I
            ' failure the dictionary is empty, so no alert appears.
            MainForm.HideNewWaitDialog()
            DisplayAlertIfNecessary()
        End Try

    End Sub

    ''' <summary>
    ''' Appends an XPO collection condition that excludes clients with any identifier whose
    ''' IsCurrent is True, so only clients without a current identifier are loaded.
    ''' </summary>
    Protected Overrides Function GetFilterCriteria(All As Boolean) As String
        Dim filterCriteria As String = MyBase.GetFilterCriteria(All)

        If MyBase.chkWithoutHealthIdentifier.Checked Then
            filterCriteria += " AND NOT ClientHealthIdentifier[IsCurrent = True]"
        End If

        Return filterCriteria
    End Function

    Protected Overrides Property HardRefreshClientList As Boolean = True

#Region "Cell Data"

#Region "Cell Style"

    ''' <summary>
    ''' Supplies the unbound column values from the in-memory lookup results rather than from the
    ''' data source.
    ''' </summary>
    Protected Overrides Sub CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        Dim clientID As Guid = GetGridValue(Of Guid)(MyBase.GridView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "ClientGUID"))

        ' check to see if client has hi service data stored in memory
        MyBase.ClientBulkEditList.Lookup(clientID)
        ' The indexer throws if the GUID is missing; PerformLookup adds an entry for every listed
        ' client before DataBind.
        Dim clientLookup As ClientLookupRequest = _clientLookups(clientID)

        ' validate requirement criteria
        If Not clientLookup.CriteriaMet Then
            ' no criteria for lookup has been specified
            If e.Column.FieldName = "HealthIdentifierChangeStatus" Then
                e.Value = _constInsufficientCriteriaStatus
            End If
        Else
            With clientLookup
                Dim ihi As IndividualHealthIdentifier = clientLookup.ResponseHealthIdentifier

                If ihi IsNot Nothing Then
                    Select Case e.Column.FieldName

                        Case "HealthIdentifier"
                            e.Value = ihi.ToString
                        Case "HealthIdentifierNumberStatus"
                            ' Casts the stored integer to the service's status enum so the column
                            ' shows the enum member's name instead of a number.
                            e.Value = CType(ihi.NumberStatus, nehta.mcaR3.ConsumerSearchIHI.IHIStatusType).ToString
                        Case "HealthIdentifierRecordStatus"
                            e.Value = CType(ihi.RecordStatus, nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType).ToString
                    End Select
                End If

                ' apply status change
                If e.Column.FieldName = "HealthIdentifierChangeStatus" Then
                    ' The status is blank before a result arrives, "Error" when the service
                    ' returned an error message, and the formatted status otherwise.
                    If .ResultReceived Then
                        If Not String.IsNullOrEmpty(.ErrorMessage) Then
                            e.Value = _constErrorStatus
                        Else
                            e.Value = FormatLookupStatus(.ChangeStatus, .SpecialCase)
                        End If
                    Else
                        e.Value = ""
                    End If
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Colours the status cell by searching its display text for known fragments. The first
    ''' matching branch wins, then the unverified and resolved notes override it to red.
    ''' </summary>
    Protected Overrides Sub RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        If e.Column.FieldName = "HealthIdentifierChangeStatus" Then
            Dim View As Grid.GridView = sender
            ' get change status
            Dim changeStatus As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("HealthIdentifierChangeStatus"))

            ' Matching by Contains lets extra notes pass through. For example, "Verified (status
            ' changed, was 'active')" contains "Verified " and turns green.
            If changeStatus.Contains(_constErrorStatus) Then
                e.Appearance.ForeColor = Color.Red
            ElseIf changeStatus.Contains(_constInsufficientCriteriaStatus) Then
                e.Appearance.ForeColor = Color.Gray
            ElseIf changeStatus.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria)) Then
                e.Appearance.ForeColor = Color.Red
            ElseIf changeStatus.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate)) Then
                e.Appearance.ForeColor = Color.Green
            ElseIf changeStatus.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.NewHealthIdentifier)) Then
                e.Appearance.ForeColor = Color.Green
            ElseIf changeStatus.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.Unchanged)) Then
                e.Appearance.ForeColor = Color.Green
            End If

            ' These two special cases turn red even when an earlier branch turned the cell green.
            If changeStatus.Contains(_constNOCSpecialCaseAlertUnverified) Or changeStatus.Contains(_constNOCSpecialCaseAlertResolved) Then
                e.Appearance.ForeColor = Color.Red
            End If

        End If
    End Sub

#End Region

#End Region

#Region "Lookup Status"

    ''' <summary>
    ''' Joins the status word and the special case note with a space. Unchanged with no special case
    ''' gives "Verified " (trailing space), and a status not listed gives " ".
    ''' </summary>
    Private Function FormatLookupStatus(ByVal status As ClientHealthIdentifierUpdateStatus, Optional ByVal specialCase As HIServiceSpecialCaseManager.NOCSpecialCase = HIServiceSpecialCaseManager.NOCSpecialCase.None) As String
        Dim statusMesage As String = ""
        Dim noteMessage As String = ""

        Select Case status

            Case ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria
                statusMesage = "Discard (matching criteria)"
            Case ClientHealthIdentifierUpdateStatus.DiscardedNotVerified
                statusMesage = "Not verified"

            Case ClientHealthIdentifierUpdateStatus.NewHealthIdentifier
                statusMesage = "Found"
            Case ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate
                statusMesage = "Found (duplicate)"

            Case ClientHealthIdentifierUpdateStatus.NoHealthIdentifier
                statusMesage = "Not found"
            Case ClientHealthIdentifierUpdateStatus.Removed
                statusMesage = "Removed"
            Case ClientHealthIdentifierUpdateStatus.Unchanged
                statusMesage = "Verified"

        End Select

        ' special alert
        Select Case specialCase
            Case HIServiceSpecialCaseManager.NOCSpecialCase.AlertNumberStatusChanged
                noteMessage = _constNOCSpecialCaseAlertStatusChanged
            Case HIServiceSpecialCaseManager.NOCSpecialCase.AlertDeceasedStatusChanged
                noteMessage = _constNOCSpecialCaseAlertDeceasedStatusChanged
            Case HIServiceSpecialCaseManager.NOCSpecialCase.AlertUnverified
                ' For unverified and resolved special cases the status word is replaced with
                ' "Discard", whatever the update result was.
                statusMesage = "Discard"
                noteMessage = _constNOCSpecialCaseAlertUnverified
            Case HIServiceSpecialCaseManager.NOCSpecialCase.ReVerifyResolvedIHI
                statusMesage = "Discard"
                noteMessage = _constNOCSpecialCaseAlertResolved
        End Select

        Return statusMesage & " " & noteMessage
    End Function
#End Region

#Region "Misc Helper Functions"

    ''' <summary>
    ''' Returns the type's default (Guid.Empty for Guid) when the cell value is Nothing; otherwise
    ''' it converts the value with CType.
    ''' </summary>
    Private Function GetGridValue(Of T)(ByVal value As Object) As T
        GetGridValue = Nothing
        If value IsNot Nothing Then
            GetGridValue = CType(value, T)
        End If
    End Function

    ''' <summary>
    ''' Adds a column to the base grid. Unbound columns get a String unbound type, so their values
    ''' come from CustomUnboundColumnData.
    ''' </summary>
    Private Sub AddColumn(ByVal Name As String, ByVal FieldName As String, ByVal Caption As String, ByVal IsReadOnly As Boolean, _
                    Optional isUnbound As Boolean = False, Optional ByVal IsHidden As Boolean = False, Optional ByVal isBold As Boolean = False)

        With MyBase.GridView1
            Dim gColumn As DevExpress.XtraGrid.Columns.GridColumn

            If isUnbound Then
                ' AddVisible already makes the column visible, so IsHidden does not hide unbound
                ' columns.
                gColumn = .Columns.AddVisible(FieldName)
                gColumn.UnboundType = DevExpress.Data.UnboundColumnType.String
            Else
                gColumn = .Columns.Add
            End If

            gColumn.FieldName = FieldName
            gColumn.Name = Name
            gColumn.Caption = Caption

            If isBold Then
                gColumn.AppearanceCell.Font = New System.Drawing.Font(MyBase.GridView1.PaintAppearance.Row.Font, System.Drawing.FontStyle.Bold)
            End If


            If IsHidden = False Then
                ' Using the current visible count places the column after every column already
                ' shown.
                gColumn.VisibleIndex = .VisibleColumns.Count
            End If
            gColumn.OptionsColumn.AllowEdit = Not IsReadOnly
            gColumn.OptionsColumn.AllowFocus = False
        End With

    End Sub
#End Region

#Region "HI Service Batch Event Handlers"

    ''' <summary>
    ''' Shows progress in the wait dialog; for example, 3 of 10 displays "Contacting HI Service (3
    ''' of 10)...", and a total of 1 displays only "Contacting HI Service...".
    ''' </summary>
    Private Sub _hiServiceBatch_ProgressUpdate(currentIndex As Integer, totalCount As Integer) Handles _hiServiceBatch.ProgressUpdate

        Dim waitDialogMessage As String = "Contacting HI Service"
        If totalCount > 1 Then
            waitDialogMessage += " (" & currentIndex & " of " & totalCount & ")"
        End If
        waitDialogMessage += "..."

        MainForm.ShowNewWaitDialog(waitDialogMessage)

    End Sub

#End Region

End Class
End Namespace
