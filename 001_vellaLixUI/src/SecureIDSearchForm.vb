' A modal dialog searches one of three secure messaging directories (ReferralNet, VelviTia or
' Argus), shows the matches in a grid and returns the person the user picks. The constructor fixes
' the provider for the life of the form and swaps the grid's main view and labels to match it.
' Both btnSearch and btnOK branch on that same _provider field, so the search routine that fills a
' view and the process routine that reads its focused row always belong together. Callers should
' check for DialogResult.OK before reading the result properties, because each one is set only on
' its own provider's OK path.
Option Strict On

Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Namespace vellaLix.UI
Public Class SecureIDSearchForm
    ' Is a pop up Modal form to retrieve the CorrespondenceID

    Dim _provider As MPPresenter.ApplicationEnums.SecureMessagingProvider
    ''' <summary>
    ''' Holds the service key and the practitioner key joined by a hyphen. It is set only by
    ''' ProcessArgusAddress and stays Nothing otherwise.
    ''' </summary>
    Dim _argusSelectedAddress As String
    ''' <summary>
    ''' Set only by ProcessReferralNetID, from the trimmed "id" cell of the focused row.
    ''' </summary>
    Dim _referralNetSelectedAddress As String

    ''' <summary>
    ''' The provider chosen here cannot change later, because every later dispatch reads _provider.
    ''' </summary>
    Sub New(ByVal MessagingProvider As MPPresenter.ApplicationEnums.SecureMessagingProvider, Optional ByVal ProviderIDToSearch As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _provider = MessagingProvider
        ' Each provider gets its own result view and labels. ProviderIDToSearch is used only for
        ' VelviTia.
        Select Case _provider
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.ReferralNet
                Me.grdResults.MainView = Me.gvReferralNet
                Me.btnOK.Text = "Add/Update selected ReferralNet User ID"
                Me.txtSearchText.ToolTipTitle = "Search for ReferralNet User"
                Me.VelviTiaSearchTypeLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.VelviTia
                Me.VelviTiaSearchTypeLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.ArgusSearchTypeLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.grdResults.MainView = Me.gvVelviTia
                Me.btnOK.Text = "Add/Update selected VelviTia ID"
                ' The value 0 selects search by ID. VelviTiaSearch tests for exactly 0 and treats
                ' any other value as a name search.
                Me.rgrpVelviTiaSearch.EditValue = 0
                Me.txtSearchText.ToolTipTitle = "Search for VelviTia User"
                ' The prefilled text is not searched automatically, so the user still has to press
                ' Search.
                If Not String.IsNullOrEmpty(ProviderIDToSearch) Then Me.txtSearchText.Text = ProviderIDToSearch
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.Argus
                Me.grdResults.MainView = Me.gvArgus
                Me.btnOK.Text = "Add/Update selected Argus AddressBook ID"
                Me.VelviTiaSearchTypeLayoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select

    End Sub

    ''' <summary>
    ''' Routes the click to the search routine for the current provider. A provider value outside
    ''' these three cases does nothing.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        Select Case _provider
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.ReferralNet
                Me.ReferralNetSearch()
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.VelviTia
                Me.VelviTiaSearch()
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.Argus
                Me.ArgusSearch()
        End Select

    End Sub

    Private Sub VelviTiaSearch()

        ' Only an empty string is rejected, so a search term made only of spaces still goes to the
        ' service.
        Dim searchterm As String = Me.txtSearchText.Text

        ' Don't allow empty search string
        If searchterm.Length = 0 Then
            XtraMessageBox.Show("Please enter a search term before searching", "No Search Term entered", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim res As String

        ' A new client is built for each search from the server address and HTTP port in the
        ' application settings.
        Dim hl7 As New MPHL7.HL7_VelviTia(My.MyApplication.MPS.CapricornServerAddress, My.MyApplication.MPS.CapricornHTTPPort)

        If Me.rgrpVelviTiaSearch.EditValue.Equals(0) Then
            res = hl7.SearchByID(searchterm)
        Else
            ' search by name
            res = hl7.SearchByName(searchterm)
        End If

        ' The client reports success with the literal string "OK". Any other return value is shown
        ' as the error text, and the grid keeps whatever it showed before.
        If res = "OK" Then
            ' Binds the list that the client filled during the SearchByID or SearchByName call.
            Me.grdResults.DataSource = hl7.MOSearchResult.list
        Else
            XtraMessageBox.Show(res, "Error getting search results", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub ReferralNetSearch()

        Dim searchterm As String = Me.txtSearchText.Text

        ' Don't allow empty search string
        If searchterm.Length = 0 Then
            XtraMessageBox.Show("Please enter a search term before searching", "No Search Term entered", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        Dim hl7 As New MPHL7.HL7_ReferralNet

        Try

            ' Credentials and the certificate thumbprint come from the application settings.
            ' Exceptions raised by the call are handled by the Catch below.
            Dim ReferralNetDataTable As System.Data.DataTable = hl7.Search(My.MyApplication.MPS.ReferralNetID, My.MyApplication.MPS.ReferralNetPassword, My.MyApplication.MPS.ReferralNetCertificateThumbprint, searchterm)

            ' Only Nothing counts as "no match". A table with zero rows is still bound, which
            ' leaves an empty grid and shows no message.
            If Not IsNothing(ReferralNetDataTable) Then

                Me.grdResults.DataSource = ReferralNetDataTable

                ' These column names are expected in the table that Search returns. Some are
                ' hidden and the name columns get readable captions.
                Me.gvReferralNet.Columns.Item("Status").Visible = False
                Me.gvReferralNet.Columns.Item("Address").Visible = False
                Me.gvReferralNet.Columns.Item("TelephoneNumber").Visible = False
                Me.gvReferralNet.Columns.Item("StatusMessage").Visible = False
                Me.gvReferralNet.Columns.Item("firstName").Caption = "First Name"
                Me.gvReferralNet.Columns.Item("middleName").Caption = "Middle Name"
                Me.gvReferralNet.Columns.Item("lastName").Caption = "Last Name"

                ' Making the view read-only means the grid only selects a row. btnOK then reads
                ' the focused row.
                Me.gvReferralNet.OptionsBehavior.Editable = False

            Else
                XtraMessageBox.Show("No matching person found in the ReferralNet Web Service",
                                    "Not Found", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error attempting Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub

    Private Sub ArgusSearch()

        Try

            ' The wait dialog is shown before connecting. Each early exit and the Catch hide it
            ' before showing a message box, so the box is not covered.
            MainForm.ShowNewWaitDialog("Searching...")
            Dim HL7_Argus As New MPHL7.HL7_ArgusWeb

            Dim errmsg As String = ""
            Dim urlAddress = String.Format("http://{0}:{1}/ArgusWebServiceAPI/ArgusWebServiceAPI_V2", My.MyApplication.MPS.ArgusServerHostname, My.MyApplication.MPS.ArgusServerPort)

            ' Init returns False on failure and fills errmsg by reference. That text is appended
            ' to the URL in the message.
            If Not HL7_Argus.Init(My.MyApplication.MPS.ArgusClientUsername, My.MyApplication.MPS.ArgusClientPassword, urlAddress, errmsg) Then

                MainForm.HideNewWaitDialog()
                XtraMessageBox.Show(String.Format("Error connecting to Argus Database{0}URL:{1}{0}{2}", vbNewLine, urlAddress, errmsg), "Bp Allied - Argus Connection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            End If

            Dim results As New List(Of MPHL7.ArgusResultsFinal.ServicePractitioner)

            Dim searchterm As String = Me.txtSearchText.Text
            ' Unlike the other two searches, the empty-term check runs only after a connection has
            ' been set up.
            If searchterm.Length = 0 Then
                MainForm.HideNewWaitDialog()
                XtraMessageBox.Show("Please enter a search term before searching", "No Search Term entered", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The results list is passed in for SearchArgus to fill. The radio group's value is
            ' cast to the client's search-type enum.
            HL7_Argus.SearchArgus(searchterm, CType(Me.rgrpArgusSearchType.EditValue, MPHL7.HL7_ArgusWeb.ArgusSearchType), results)

            ' The list is wrapped in a BindingSource and the main view is set again before
            ' binding, so gvArgus shows the rows.
            Dim bs As New BindingSource()
            bs.DataSource = results
            bs.DataMember = ""
            Me.grdResults.MainView = Me.gvArgus
            Me.grdResults.DataSource = bs
            Me.grdResults.DataMember = ""
            Me.gvArgus.BestFitColumns()

            ' The grid is bound even when nothing was found, so this message appears over an empty
            ' grid.
            If IsNothing(results) OrElse results.Count = 0 Then
                MainForm.HideNewWaitDialog()
                XtraMessageBox.Show("No matching person found in your Argus Address Book" & vbNewLine &
                                    "Please make sure that the Argus Address book is populated before adding to Bp Allied",
                                                        "Not Found", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            MainForm.HideNewWaitDialog()
            XtraMessageBox.Show(ex.Message, "Error attempting Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
        ' Runs after the Try block, so the wait dialog is also hidden when the search completes
        ' normally.
        MainForm.HideNewWaitDialog()

    End Sub

    ''' <summary>
    ''' Reads the focused row of the view that belongs to _provider, which is the view the
    ''' constructor installed.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Select Case _provider
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.ReferralNet
                Me.ProcessReferralNetID()
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.VelviTia
                Me.ProcessVelviTiaID()
            Case MPPresenter.ApplicationEnums.SecureMessagingProvider.Argus
                Me.ProcessArgusAddress()
        End Select

    End Sub

    Private Sub ProcessArgusAddress()

        ' A negative row handle means no data row has focus, for example when the grid is empty.
        If Me.gvArgus.FocusedRowHandle < 0 Then
            XtraMessageBox.Show("Please select an Argus user before proceeding - or click cancel to close this form",
                                "No Row Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' For example, service key 12 and practitioner key 34 give "12-34".
        _argusSelectedAddress = String.Format("{0}-{1}", gvArgus.GetFocusedRowCellValue(gvArgus.Columns(colservice_foreign_key.FieldName)), _
                                        gvArgus.GetFocusedRowCellValue(gvArgus.Columns(colprac_foreign_key.FieldName)))

        ' Setting DialogResult before Close makes ShowDialog return OK to the caller.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ProcessReferralNetID()

        If Me.gvReferralNet.FocusedRowHandle < 0 Then
            XtraMessageBox.Show("Please select an ReferralNet user before proceeding - or click cancel to close this form",
                                "No Row Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Drops the first eleven characters of the displayed id. For a 15-character id the last 4
        ' are kept, and text shorter than 11 characters makes Substring throw.
        _referralNetSelectedAddress = gvReferralNet.GetFocusedRowCellDisplayText("id").Substring(11)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ProcessVelviTiaID()

        ' grab the relevant data and close the form
        If Me.gvVelviTia.FocusedRowHandle < 0 Then
            XtraMessageBox.Show("Please select a VelviTia user before proceeding - or click cancel to close this form",
                                "No Record Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Copies the display text of the StaffID1, givenName and familyName cells into the public
        ' properties that the caller reads after OK.
        Me.VelviTiaID = Me.gvVelviTia.GetFocusedRowCellDisplayText("StaffID1")
        Me.ReferrerFirstName = Me.gvVelviTia.GetFocusedRowCellDisplayText("givenName")
        Me.ReferrerLastName = Me.gvVelviTia.GetFocusedRowCellDisplayText("familyName")

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub


    ''' <summary>
    ''' Read-only to callers. It is meaningful only after an Argus dialog has closed with OK.
    ''' </summary>
    Public ReadOnly Property ArgusSelectedAddress As String
        Get
            Return Me._argusSelectedAddress
        End Get
    End Property

    Public ReadOnly Property ReferralNetSelectedAddress As String
        Get
            Return Me._referralNetSelectedAddress
        End Get
    End Property

    ''' <summary>
    ''' Set only by ProcessVelviTiaID. For the other providers these stay Nothing.
    ''' </summary>
    Public Property VelviTiaID As String
    Public Property ReferrerFirstName As String
    Public Property ReferrerLastName As String

    ''' <summary>
    ''' Leaves every selection field untouched, so callers must rely on DialogResult.Cancel.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub rgrpVelviTiaSearch_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpVelviTiaSearch.EditValueChanged

        Dim VelviTiaearchType As Integer = CType(Me.rgrpVelviTiaSearch.EditValue, Integer)

    End Sub

    Private Sub gvArgus_DoubleClick(sender As Object, e As EventArgs) Handles gvArgus.DoubleClick

    End Sub

    ''' <summary>
    ''' OK is enabled only while the focused Argus row is marked e-capable. When focus moves to a
    ''' negative handle, the button keeps its previous state.
    ''' </summary>
    Private Sub gvArgus_FocusedRowChanged(sender As Object, e As Base.FocusedRowChangedEventArgs) Handles gvArgus.FocusedRowChanged

        If Me.gvArgus.FocusedRowHandle >= 0 Then
            If CType(Me.gvArgus.GetFocusedRowCellValue(Me.gvArgus.Columns(Me.colservice_e_capable.FieldName)), Boolean) Then
                Me.btnOK.Enabled = True
            Else
                Me.btnOK.Enabled = False
            End If
        End If

    End Sub
End Class
End Namespace
