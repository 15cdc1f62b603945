/*
 * Runs bulk Health Identifier (IHI) lookups for the clients listed in the bulk-edit view and shows
 * the outcome for each client in extra grid columns. GetData reloads the client list, then
 * PerformLookup creates one ClientLookupRequest per client keyed by ClientGUID, adds a search to
 * an HIServiceSearchBatch where criteria exist, executes the batch and feeds each result back
 * through SetResult. The grid then reads _clientLookups through CustomUnboundColumnData to fill
 * the unbound columns. FormatLookupStatus builds the status text, and RowCellStyle colours it by
 * matching substrings of that text. The batch's progress events drive the wait dialog, and
 * DisplayAlertIfNecessary runs after every attempt.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using vellaLix.Data;
using vellaLix.MPPresenter;
using nehta.mcaR3.ConsumerSearchIHI;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    public partial class ClientHILookupView : global::vellaLix.UI.ClientBulkEditView
    {

        /// <summary>
        /// Maps each client's ClientGUID to its lookup request. PerformLookup replaces it with a
        /// fresh dictionary on each run, and CustomUnboundColumnData and DisplayAlertIfNecessary
        /// read it afterwards, so it must be built before the grid asks for unbound values.
        /// </summary>
        private Dictionary<Guid, ClientLookupRequest> _clientLookups;

        /// <summary>
        /// Holds the search state of one client through a batch run: whether usable search criteria
        /// were found, the batch's search id, the identifier to show, and the outcome worked out by
        /// SetResult.
        /// </summary>
        private class ClientLookupRequest
        {

            private ClientHealthIdentifierUpdateStatus _changeStatus;
            private IndividualHealthIdentifier _ihiResponse;
            private string _ErrorMessage;
            private bool _resultReceived;
            private HIServiceSpecialCaseManager.NOCSpecialCase _specialCase;
            private Guid _SearchGuid;
            private global::System.Boolean _CriteriaMet;
            private global::System.Boolean _ClientHasBeenUpdated;
            private global::vellaLix.Data.Client _TheClient;

            public ClientLookupRequest(Client client)
            {
                _ihiResponse = null;
                _ErrorMessage = null;
                this.TheClient = client;

                // if we have an existing IHI for this client, we load it into
                // the search object because we need to know about what the HI
                // status was BEFORE the search result, in order to properly
                // identify any special situations where the result returned from
                // the HI Service doesn't match the client's existing IHI status
                if (client.CurrentHealthIdentifier() != null)
                {
                    var currentHealthIdentifier = client.CurrentHealthIdentifier();
                    // The error branch of SetResult leaves _ihiResponse untouched, so a client
                    // whose search returns an error still shows this copied existing identifier in
                    // the grid.
                    _ihiResponse = new IndividualHealthIdentifier(currentHealthIdentifier.HealthIdentifier, currentHealthIdentifier.NumberStatus, currentHealthIdentifier.RecordStatus);
                }
                // Starts at None, so a request that never gets a result, or gets an error, never
                // counts as a special case in DisplayAlertIfNecessary or FormatLookupStatus.
                _specialCase = HIServiceSpecialCaseManager.NOCSpecialCase.None;
            }

            /// <summary>
            /// Id returned by the batch's Add...Search call; PerformLookup passes it back to
            /// GetSearchResult. It is only meaningful when CriteriaMet is true.
            /// </summary>
            public Guid SearchGuid
            {
                get
                {
                    return _SearchGuid;
                }
                set
                {
                    _SearchGuid = value;
                }
            }

            /// <summary>
            /// True only when a search was added to the batch without throwing. False makes
            /// PerformLookup skip fetching a result and makes the grid show the
            /// insufficient-criteria status.
            /// </summary>
            public global::System.Boolean CriteriaMet
            {
                get
                {
                    return _CriteriaMet;
                }
                set
                {
                    _CriteriaMet = value;
                }
            }

            public global::System.Boolean ClientHasBeenUpdated
            {
                get
                {
                    return _ClientHasBeenUpdated;
                }
                set
                {
                    _ClientHasBeenUpdated = value;
                }
            }

            public global::vellaLix.Data.Client TheClient
            {
                get
                {
                    return _TheClient;
                }

                set
                {
                    _TheClient = value;
                }
            }



            public HIServiceSpecialCaseManager.NOCSpecialCase SpecialCase
            {
                get
                {
                    return _specialCase;
                }
            }

            public IndividualHealthIdentifier ResponseHealthIdentifier
            {
                get
                {
                    return _ihiResponse;
                }
            }

            /// <summary>
            /// Returns the response only when its RecordStatus, cast to int, equals 2; any other
            /// record status, or no response at all, yields null.
            /// </summary>
            public IndividualHealthIdentifier VerifiedHealthIdentifier
            {
                get
                {
                    if (_ihiResponse != null && (int)_ihiResponse.RecordStatus == 2)
                    {
                        return _ihiResponse;
                    }
                    return null;
                }
            }

            /// <summary>
            /// Set only by SetResult on a non-error result; until then it keeps the enum's default
            /// value.
            /// </summary>
            public ClientHealthIdentifierUpdateStatus ChangeStatus
            {
                get
                {
                    return _changeStatus;
                }
            }

            public string ErrorMessage
            {
                get
                {
                    return _ErrorMessage;
                }
            }

            /// <summary>
            /// True once SetResult has run, whether the result held an error or an identifier. The
            /// grid shows an empty lookup status while it is false.
            /// </summary>
            public bool ResultReceived
            {
                get
                {
                    return _resultReceived;
                }
            }

            /// <summary>
            /// Steps in order: record receipt; on success take the response, let the test hook
            /// adjust it, compare it with the existing identifier for a special case, and finally
            /// ask the client for a prognosis using whatever response is left.
            /// </summary>
            public void SetResult(HIServiceBatchResult serviceResult)
            {

                _resultReceived = true;

                // the result from the HI service may contain an error
                // or a health identifier
                // the test for this is to check the error message property
                // note: an error has no message is allowed, as this is used
                // to distinquish an error from a not found operation
                if (serviceResult.HasErrorState)
                {
                    _ErrorMessage = serviceResult.ErrorMessage;
                }
                else
                {

                    // Overwrites the preloaded existing identifier with the service response,
                    // which may be null.
                    _ihiResponse = serviceResult.HealthIdentifier;

                    // fake injection of special circumstance tests
                    if (TheClient.CurrentHealthIdentifier() != null)
                    {
                        var chi = TheClient.CurrentHealthIdentifier();
                        // The response is passed by ref, so this call can replace _ihiResponse
                        // before the special-case check below sees it.
                        HIServiceSpecialCaseManager.FudgeForSpecialCaseTesting(TheClient.FirstName, TheClient.LastName, new IndividualHealthIdentifier(chi.HealthIdentifier, chi.NumberStatus, chi.RecordStatus), ref _ihiResponse);
                    }

                    // determine if we have a special case withing the context of the HI NOC rules
                    var currentHealthIdentifier = TheClient.CurrentHealthIdentifier();
                    if (currentHealthIdentifier != null)
                    {
                        var existingHealthIdentifier = currentHealthIdentifier;
                        // The comparison builds the existing identifier from the client again
                        // because _ihiResponse now holds the service response rather than the
                        // preloaded copy.
                        _specialCase = HIServiceSpecialCaseManager.CheckForNOCSpecialCases(new IndividualHealthIdentifier(existingHealthIdentifier.HealthIdentifier, existingHealthIdentifier.NumberStatus, existingHealthIdentifier.RecordStatus), _ihiResponse);
                        if (SpecialCase == HIServiceSpecialCaseManager.NOCSpecialCase.ReVerifyResolvedIHI)
                        {
                            // this special case suggests that we should create a historical record from 
                            // the client's current identifier
                            var hist = new IndividualHealthIdentifier(currentHealthIdentifier.HealthIdentifier, _ihiResponse.NumberStatus, _ihiResponse.RecordStatus);
                            TheClient.AddHistoricalHealthIdentifiers(TheClient.Session, new List<IndividualHealthIdentifier>(new[] { hist }));

                            // we need to ignore the verified identifier, because we don't want to
                            // create a new current identifier
                            _ihiResponse = null;
                        }
                    }

                    // this next call returns the prognosis of how we should deal with the result,
                    // but doesn't perform any updates to the client object
                    _changeStatus = TheClient.HealthIdentifierUpdate(TheClient.Session, _ihiResponse, false);

                    // discarded - clear identifier
                    if (_changeStatus == ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria)
                    {
                        _ihiResponse = null;
                    }
                }
            }

            /// <summary>
            /// After this, ResponseHealthIdentifier and VerifiedHealthIdentifier both return null.
            /// </summary>
            public void DiscardHealthIdentifier()
            {
                _ihiResponse = null;
            }
        }

        /// <summary>
        /// Thrown by PerformLookup when the current user has no HPII; GetData catches it by type
        /// and shows the HPII validation message instead of the generic service error.
        /// </summary>
        private class HPIIValidationException : System.Exception
        {
            public HPIIValidationException() : base()
            {
            }
        }

        /// <summary>
        /// Thrown when the user declines a multi-chunk lookup; GetData catches it and only hides
        /// the wait dialog, so no error is shown and DataBind is skipped.
        /// </summary>
        private class UserCancelledException : System.Exception
        {
            public UserCancelledException() : base()
            {
            }
        }

        public ClientHILookupView(IBaseMaintenance BaseMaintenance) : base(BaseMaintenance)
        {

            HardRefreshClientList = true;
            InitializeComponent();

            // Replaces the base grid's columns with fourteen columns added in the order below.
            // AddColumn gives each visible column the next VisibleIndex, so this order is also the
            // on-screen order.
            base.GridView1.Columns.Clear();
            AddColumn("colClientGUID", "ClientGUID", "Client GUID", true, isUnbound: true, IsHidden: false, isBold: false);
            AddColumn("colClientFirstLastName", "ClientFirstLastName", "Client First Last Name", true, isUnbound: true, IsHidden: false, isBold: false);
            AddColumn("colFirstName", "FirstName", "First Name", true);
            AddColumn("colLastName", "LastName", "Last Name", true);
            AddColumn("colPreferredName", "PreferredName", "Preferred Name", true);
            AddColumn("colDOB", "DateOfBirth", "Date Of Birth", true);
            AddColumn("colGender", "Gender", "Gender", true);
            AddColumn("colMedicareNumber", "MedicareNo", "Medicare No", true);
            AddColumn("colMedicareIRN", "MedicareReferenceNumber", "IRN No", true);
            AddColumn("colDVANumber", "DVANumber", "DVA No", true);
            // The six unbound string columns (client GUID, full name and the four HI columns) get
            // their values from CustomUnboundColumnData; only the lookup status column is bold.
            AddColumn("colHealthIdentifierChangeStatus", "HealthIdentifierChangeStatus", "Lookup Status", true, isUnbound: true, IsHidden: false, isBold: true);
            AddColumn("colHealthIdentifier", "HealthIdentifier", "Health Identifier (IHI)", true, isUnbound: true, IsHidden: false, isBold: false);
            AddColumn("colHealthIdentifierNumberStatus", "HealthIdentifierNumberStatus", "IHI Status", true, isUnbound: true, IsHidden: false, isBold: false);
            AddColumn("colHealthIdentifierRecordStatus", "HealthIdentifierRecordStatus", "IHI Record Status", true, isUnbound: true, IsHidden: false, isBold: false);

        }

        /// <summary>
        /// Builds a batch of HI searches, one per client with usable criteria, runs it, and stores
        /// each result in the matching request.
        /// </summary>
        private void PerformLookup()
        {

            // Reset before the HPII check, so even an aborted run leaves an empty dictionary
            // instead of requests from an earlier run.
            _clientLookups = new Dictionary<Guid, ClientLookupRequest>();

            // get the current user's hpii 
            string providerHPII = My.MyApplication.CurrentUser.UserHealthProviderID;
            // Only null is tested here; any other value is passed on to the batch as it is.
            if (providerHPII == null)
            {
                throw new HPIIValidationException();
            }

            // get the practie hpio
            string practiceHPIO = My.MyApplication.MPS.PracticeHPIO;

            // get the user id
            string userID = My.MyApplication.CurrentUser.UserID.ToString();

            // get the certificate thumbprint
            string certificateThumbprint = My.MyApplication.MPS.HIServiceCertificateThumbprint;

            // With no clients, no batch is created and no service call is made.
            if (ClientBulkEditList.Count > 0)
            {

                // Assigning through the property attaches the progress handler to this batch and
                // detaches it from the previous one.
                _hiServiceBatch = new HIServiceSearchBatch(certificateThumbprint, practiceHPIO, providerHPII, userID, MPHIServiceDefaultSettings.Instance());

                foreach (var client in ClientBulkEditList)
                {
                    var cr = new ClientLookupRequest(client);
                    // Each request is stored before its criteria are tried, so a client without
                    // usable criteria still gets an entry. A repeated ClientGUID makes Add throw,
                    // and that exception reaches GetData's generic catch.
                    _clientLookups.Add(client.ClientGUID, cr);

                    // Criteria are tried in priority order: an existing current identifier, then a
                    // Medicare number, then a DVA number. A client with none of these leaves
                    // CriteriaMet false and adds nothing to the batch.
                    try
                    {
                        // build up requests	
                        if (client.CurrentHealthIdentifier() != null)
                        {
                            cr.SearchGuid = _hiServiceBatch.AddBasicSearch(client.ClientGUID, client.FirstName, client.LastName, client.DateOfBirth, client.Gender, client.CurrentHealthIdentifier().HealthIdentifier);
                            cr.CriteriaMet = true;
                        }
                        else if (!string.IsNullOrEmpty(client.MedicareNo))
                        {
                            // The checked cast throws OverflowException when the reference number
                            // lies outside -32768..32767. The catch below turns that, like any
                            // other failure while adding a search, into CriteriaMet false.
                            cr.SearchGuid = _hiServiceBatch.AddMedicareSearch(client.ClientGUID, client.FirstName, client.LastName, client.DateOfBirth, client.Gender, client.MedicareNo, checked((short)client.MedicareReferenceNumber));
                            cr.CriteriaMet = true;
                        }
                        else if (!string.IsNullOrEmpty(client.DVANumber))
                        {
                            cr.SearchGuid = _hiServiceBatch.AddDVASearch(client.ClientGUID, client.FirstName, client.LastName, client.DateOfBirth, client.Gender, client.DVANumber);
                            cr.CriteriaMet = true;
                        }
                    }
                    catch (Exception)
                    {
                        cr.CriteriaMet = false;
                    }
                }

                // check for large operations, and allow choice
                if (_hiServiceBatch.ChunkCount > 1)
                {
                    // The wait dialog is hidden first so it does not cover the confirmation box.
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    if (XtraMessageBox.Show("Health Identifier lookups will be performed for " + _hiServiceBatch.Count + " clients. This operation may take a while, do you want to continue?", "Continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) == DialogResult.Cancel)
                    {
                        throw new UserCancelledException();
                    }
                }

                // run queries
                _hiServiceBatch.ExecuteSearch();

                // query results
                foreach (var cr in _clientLookups.Values)
                {
                    // Requests with CriteriaMet false have no SearchGuid and are skipped, so their
                    // ResultReceived stays false.
                    if (cr.CriteriaMet == true)
                    {
                        var result = _hiServiceBatch.GetSearchResult(cr.SearchGuid);
                        cr.SetResult(result);
                    }
                }

            }
        }

        /// <summary>
        /// Shows at most one information box per run. It scans the requests and stops at the first
        /// one with a duplicate or discarded-matching-criteria status, or with any special case.
        /// </summary>
        private void DisplayAlertIfNecessary()
        {

            // Once set, the flag ends the loop through the break below, so the message box appears
            // only once.
            Boolean specialCaseOccured = false;

            // check if we need to display a warning of some kind
            foreach (var cr in _clientLookups.Values)
            {
                switch (cr.ChangeStatus)
                {
                    case var @case when @case == ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate:
                        {
                            specialCaseOccured = true;
                            break;
                        }

                    case var case1 when case1 == ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria:
                        {
                            specialCaseOccured = true;
                            break;
                        }
                }

                if (cr.SpecialCase != HIServiceSpecialCaseManager.NOCSpecialCase.None)
                {
                    specialCaseOccured = true;
                }

                // pops up an alert as soon as one problem is identified
                if (specialCaseOccured)
                {
                    XtraMessageBox.Show("The bulk lookup has returned health identifier information that needs review. " + '\r' + '\n' + "Please check the 'Lookup status' column for more information", "HI Service Alert", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    break;
                }
            }
        }

        /// <summary>
        /// Order of work: reload the client list, run the lookups under a wait dialog, then bind
        /// the grid. Each catch hides the dialog and reports in its own way; finally hides it again
        /// and runs the alert check whether the run succeeded, was cancelled or failed.
        /// </summary>
        public override void GetData()
        {

            Application.DoEvents();
            // Runs outside the try, so an exception while reloading the list is not turned into
            // the HI service error message.
            RetrieveClientList();

            try
            {

                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Preparing...");

                PerformLookup();

                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Displaying results...");

                // Runs only when PerformLookup completes, so the unbound-column handler reads a
                // complete dictionary.
                DataBind();


            }
            catch (UserCancelledException)
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }
            catch (HPIIValidationException)
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                HIServiceFormHelper.DisplayHPIIVaidationErrorMessage();
            }
            catch (Exception ex)
            {

                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                string message = "There was an error communicating with the Health Identifier service.";
                // Example: an inner message "timeout" gives the base text, then " because...", two
                // line breaks and 'timeout' in single quotes. Without an inner exception only the
                // base text is shown.
                if (ex.InnerException != null)
                {
                    message += " because..." + '\r' + '\n' + '\r' + '\n' + "'" + ex.InnerException.Message + "'";
                }
                XtraMessageBox.Show(message, "HI Service Error", MessageBoxButtons.OK, MessageBoxIcon.Error);

            }
            finally
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                // Also runs after any of the catches; after an early failure it scans only the
                // requests recorded so far.
                DisplayAlertIfNecessary();
            }

        }

        /// <summary>
        /// When chkWithoutHealthIdentifier is checked, appends a clause to the base filter so the
        /// reloaded list leaves out clients that have a ClientHealthIdentifier with IsCurrent true.
        /// </summary>
        protected override string GetFilterCriteria(bool All)
        {
            string sFilterCriteria = base.GetFilterCriteria(All);
            if (chkWithoutHealthIdentifier.Checked)
                sFilterCriteria += " AND NOT ClientHealthIdentifier[IsCurrent = True]";
            return sFilterCriteria;
        }

        protected override bool HardRefreshClientList
        {
            get
            {
                return _HardRefreshClientList;
            }
            set
            {
                _HardRefreshClientList = value;
            }
        }

        /// <summary>
        /// Fills unbound cells from the request for the row's ClientGUID. Indexing the dictionary
        /// throws when no request exists for that GUID, so this depends on PerformLookup having
        /// covered every listed client.
        /// </summary>
        protected override void CustomUnboundColumnData(object sender, DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs e)
        {
            var cid = GetGridValue<Guid>(base.GridView1.GetListSourceRowCellValue(e.ListSourceRowIndex, "ClientGUID"));
            ClientBulkEditList.Lookup(cid);

            ClientLookupRequest cr = _clientLookups[cid];
            // switch(true) with the guard (@case == cr.CriteriaMet) == false matches exactly when
            // CriteriaMet is false; every other request falls through to default.
            switch (true)
            {
                case var @case when @case == cr.CriteriaMet == false:
                    {
                        // Only the status column is filled for these rows; their identifier
                        // columns stay empty.
                        if (e.Column.FieldName == "HealthIdentifierChangeStatus")
                        {
                            e.Value = _constInsufficientCriteriaStatus;
                        }

                        break;
                    }

                default:
                    {
                        // updates the unbound HI status columns
                        if (cr.ResponseHealthIdentifier is object)
                        {
                            switch (e.Column.FieldName)
                            {
                                case "HealthIdentifier":
                                    {
                                        e.Value = cr.ResponseHealthIdentifier.ToString();
                                        break;
                                    }

                                case "HealthIdentifierNumberStatus":
                                    {
                                        // The numeric statuses are cast to the service's enum
                                        // types so the cell shows the enum member name.
                                        e.Value = ((nehta.mcaR3.ConsumerSearchIHI.IHIStatusType)cr.ResponseHealthIdentifier.NumberStatus).ToString();
                                        break;
                                    }

                                case "HealthIdentifierRecordStatus":
                                    {
                                        e.Value = ((nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType)cr.ResponseHealthIdentifier.RecordStatus).ToString();
                                        break;
                                    }
                            }
                        }

                        // updates the unbound HI Lookup Status columns
                        if (e.Column.FieldName == "HealthIdentifierChangeStatus")
                        {
                            // An empty status means the request had criteria but got no result. An
                            // error message takes precedence over the change status.
                            if (cr.ResultReceived)
                            {
                                if (!string.IsNullOrEmpty(cr.ErrorMessage))
                                {
                                    e.Value = _constErrorStatus;
                                }
                                else
                                {
                                    e.Value = FormatLookupStatus(cr.ChangeStatus, cr.SpecialCase);
                                }
                            }
                            else
                            {
                                e.Value = "";
                            }
                        }

                        break;
                    }
            }
        }

        // used to color the Lookup status cells - either red, or green
        private const string _constInsufficientCriteriaStatus = "Insufficient criteria";
        /// <summary>
        /// These display texts are matched by substring in RowCellStyle, so changing one also
        /// changes the colouring.
        /// </summary>
        private const string _constErrorStatus = "Error";
        /// <summary>
        /// Suffixes that FormatLookupStatus appends after the status word when a special case
        /// applies.
        /// </summary>
        private const string _constNOCSpecialCaseAlertStatusChanged = "(status changed, was 'active')";
        private const string _constNOCSpecialCaseAlertDeceasedStatusChanged = "(status changed, was 'deceased')";
        private const string _constNOCSpecialCaseAlertUnverified = "(unverified)";
        private const string _constNOCSpecialCaseAlertResolved = "(resolve status returned)";
        private bool _HardRefreshClientList;

        /// <summary>
        /// Colours only the lookup status column, by searching the cell's display text for known
        /// status strings.
        /// </summary>
        protected override void RowCellStyle(object sender, DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs e)
        {

            if (e.Column.FieldName == "HealthIdentifierChangeStatus")
            {
                var gridView = (GridView)sender;
                var cellValue = gridView.GetRowCellDisplayText(e.RowHandle, gridView.Columns["HealthIdentifierChangeStatus"]);
                // The tests run in order and the first match wins; "Found (duplicate)" is checked
                // before plain "Found ", though both give green. Matching is case-sensitive, so
                // "Not verified " does not contain "Verified " and stays uncoloured.
                if (cellValue.Contains(_constErrorStatus))
                {
                    e.Appearance.ForeColor = Color.Red;
                }
                else if (cellValue.Contains(_constInsufficientCriteriaStatus))
                {
                    e.Appearance.ForeColor = Color.Gray;
                }
                else if (cellValue.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria)))
                {
                    e.Appearance.ForeColor = Color.Red;
                }
                else if (cellValue.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate)))
                {
                    e.Appearance.ForeColor = Color.Green;
                }
                else if (cellValue.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.NewHealthIdentifier)))
                {
                    e.Appearance.ForeColor = Color.Green;
                }
                else if (cellValue.Contains(FormatLookupStatus(ClientHealthIdentifierUpdateStatus.Unchanged)))
                {
                    e.Appearance.ForeColor = Color.Green;
                }

                // This test is separate from the chain above, so an unverified or resolved suffix
                // turns the cell red whatever colour was set before.
                if (cellValue.Contains(_constNOCSpecialCaseAlertUnverified) | cellValue.Contains(_constNOCSpecialCaseAlertResolved))
                {
                    e.Appearance.ForeColor = Color.Red;
                }
            }
        }

        /// <summary>
        /// Joins a status word and a special-case suffix with a space. Example: NewHealthIdentifier
        /// with None gives "Found " with a trailing space. AlertUnverified replaces the status
        /// word, giving "Discard (unverified)" whatever the status was. A status not listed leaves
        /// the status word empty.
        /// </summary>
        private string FormatLookupStatus(ClientHealthIdentifierUpdateStatus status, HIServiceSpecialCaseManager.NOCSpecialCase specialCase = HIServiceSpecialCaseManager.NOCSpecialCase.None)
        {
            var sLookupStatus = "";
            var sSpecialCaseAlert = "";
            switch (status)
            {
                case ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria:
                    {
                        sLookupStatus = "Discard (matching criteria)";
                        break;
                    }

                case ClientHealthIdentifierUpdateStatus.DiscardedNotVerified:
                    {
                        sLookupStatus = "Not verified";
                        break;
                    }

                case ClientHealthIdentifierUpdateStatus.NewHealthIdentifier:
                    {
                        sLookupStatus = "Found";
                        break;
                    }

                case ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate:
                    {
                        sLookupStatus = "Found (duplicate)";
                        break;
                    }

                case ClientHealthIdentifierUpdateStatus.NoHealthIdentifier:
                    {
                        sLookupStatus = "Not found";
                        break;
                    }

                case ClientHealthIdentifierUpdateStatus.Removed:
                    {
                        sLookupStatus = "Removed";
                        break;
                    }

                case ClientHealthIdentifierUpdateStatus.Unchanged:
                    {
                        sLookupStatus = "Verified";
                        break;
                    }
            }

            switch (specialCase)
            {
                case HIServiceSpecialCaseManager.NOCSpecialCase.AlertNumberStatusChanged:
                    {
                        sSpecialCaseAlert = _constNOCSpecialCaseAlertStatusChanged;
                        break;
                    }

                case HIServiceSpecialCaseManager.NOCSpecialCase.AlertDeceasedStatusChanged:
                    {
                        sSpecialCaseAlert = _constNOCSpecialCaseAlertDeceasedStatusChanged;
                        break;
                    }

                case HIServiceSpecialCaseManager.NOCSpecialCase.AlertUnverified:
                    {
                        sLookupStatus = "Discard";
                        sSpecialCaseAlert = _constNOCSpecialCaseAlertUnverified;
                        break;
                    }

                case HIServiceSpecialCaseManager.NOCSpecialCase.ReVerifyResolvedIHI:
                    {
                        sLookupStatus = "Discard";
                        sSpecialCaseAlert = _constNOCSpecialCaseAlertResolved;
                        break;
                    }
            }

            return sLookupStatus + " " + sSpecialCaseAlert;
        }

        /// <summary>
        /// Returns default(T) for a null value, e.g. Guid.Empty for a missing ClientGUID; otherwise
        /// converts with the Visual Basic runtime's generic conversion.
        /// </summary>
        private T GetGridValue<T>(object value)
        {
            T TValue = default;
            if (value is object)
                TValue = Conversions.ToGenericParameter<T>(value);
            return TValue;
        }

        /// <summary>
        /// Unbound columns are created visible and typed String, so the grid asks
        /// CustomUnboundColumnData for their values; bound columns read FieldName from the data
        /// source. Every column refuses focus, and edits are allowed only when IsReadOnly is false.
        /// </summary>
        private void AddColumn(string Name, string FieldName, string Caption, bool IsReadOnly, bool isUnbound = false, bool IsHidden = false, bool isBold = false)
        {
            GridColumn col;
            var localGridView1 = base.GridView1;
            if (isUnbound)
            {
                col = localGridView1.Columns.AddVisible(FieldName);
                col.UnboundType = DevExpress.Data.UnboundColumnType.String;
            }
            else
            {
                col = localGridView1.Columns.Add();
            }
            col.FieldName = FieldName;
            col.Name = Name;
            col.Caption = Caption;
            if (isBold)
                col.AppearanceCell.Font = new Font(base.GridView1.PaintAppearance.Row.Font, FontStyle.Bold);
            // Appends at the current visible count, so each new visible column goes after the ones
            // already added.
            if (!IsHidden)
                col.VisibleIndex = base.GridView1.VisibleColumns.Count;
            col.OptionsColumn.AllowEdit = !IsReadOnly;
            col.OptionsColumn.AllowFocus = false;
            localGridView1 = null;
        }

        // allows us to display the progress "dialog" while waiting for the HI batch
        // to populate
        private HIServiceSearchBatch __hiServiceBatch;

        /// <summary>
        /// Swapping batches moves the progress handler. A new delegate for the same method compares
        /// equal, so -= detaches it from the old batch before += attaches it to the new one,
        /// leaving one subscription from this setter per batch.
        /// </summary>
        private HIServiceSearchBatch _hiServiceBatch
        {
            get
            {
                return __hiServiceBatch;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler = new HIServiceSearchBatch.ProgressUpdateEventHandler(_hiServiceBatch_ProgressUpdate);
                if (__hiServiceBatch != null)
                {
                    __hiServiceBatch.ProgressUpdate -= handler;
                }

                __hiServiceBatch = value;
                if (__hiServiceBatch != null)
                {
                    __hiServiceBatch.ProgressUpdate += handler;
                }
            }
        }

        /// <summary>
        /// Example: currentIndex 2 and totalCount 5 give "Contacting HI Service (2 of 5)..."; a
        /// totalCount of 1 gives "Contacting HI Service...".
        /// </summary>
        private void _hiServiceBatch_ProgressUpdate(int currentIndex, int totalCount)
        {
            string message = "Contacting HI Service";

            if (totalCount > 1)
                message += " (" + currentIndex + " of " + totalCount + ")";

            message += "...";

            My.MyProject.Forms.MainForm.ShowNewWaitDialog(message);
        }


    }
}
