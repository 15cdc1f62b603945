' A user control for maintaining referrer records: a grid and a detail layout form share one
' binding source, so the row focused or clicked in the grid is the row edited in the form. A
' ReferrersPresenter built in the constructor supplies the referrer list and unit of work, and the
' lookup lists (titles, referral sources, postcodes, messaging providers) arrive through
' write-only properties that bind each list to its editors. Permission checks at construction make
' the editors read-only or disable buttons, and deletion checks the same permission again.
' Deletion also goes through a referential integrity check before the object is deleted.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting
Namespace vellaLix.UI
Partial Public Class ReferrersView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IReferrers, IMaintenanceControlGrid

    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        InitializeComponent()

        ' The flyout has to exist before anything uses _fp, because DeleteRecord and the Load
        ' handler both set its message and show it.
        InitialiseFlyout()
        Global.vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        XpCollection1.Session = Nothing

        ' The presenter is given this view through the IReferrers interface.
        presenter = New ReferrersPresenter(Me)

        _baseMaintenance = BaseMaintenance

        Me.MaintenanceGridControl.UseEmbeddedNavigator = False

        ' confirm permissions
        If Not PermissionsManager.HasPermission(3002) Then btnDelete.Enabled = False
        If Not PermissionsManager.HasPermission(3001) Then
            Me.ReferrerTitleGUIDLookUpEdit.ReadOnly = True
            Me.ReferrerFirstNameTextEdit.ReadOnly = True
            Me.ReferrerLastNameTextEdit.ReadOnly = True
            Me.txtHPII.ReadOnly = True
            Me.txtHPIO.ReadOnly = True
            Me.ReferrerPhone1TextEdit.ReadOnly = True
            Me.ReferrerPhone2TextEdit.ReadOnly = True
            Me.ReferrerFaxTextEdit.ReadOnly = True
            Me.ReferrerAddressLine1TextEdit.ReadOnly = True
            Me.ReferrerAddressLine2TextEdit.ReadOnly = True
            Me.PostcodeLookUpEdit.ReadOnly = True
            Me.ReferrerEmailTextEdit.ReadOnly = True
            Me.ReferrerSecureMessagingProviderLookupEdit.ReadOnly = True
            Me.ArgusEmailAddressTextEdit.ReadOnly = True
            Me.ReferralNetUserIDTextEdit.ReadOnly = True
            Me.ReferralNetSearchButton.Enabled = False
            Me.ArgusSearchButton.Enabled = False
            Me.VelviTiaUserIDTextEdit.ReadOnly = True
            Me.VelviTiaSearchButton.Enabled = False
            Me.ReferrerInactiveCheckEdit.ReadOnly = True
            Me.ReferralSourceGUIDLookUpEdit.ReadOnly = True
            Me.ReferrerATAPSCodeTextEdit.ReadOnly = True
            Me.ReferrerATAPSTypeTextEdit.ReadOnly = True
            Me.btnAddReferrer.Enabled = False
            Me.ReferrerOrganisationTextEdit.ReadOnly = True
            Me.ReferrerProviderIDTextEdit.ReadOnly = True
            Me.rgrpPostcodeStateLookup.ReadOnly = True
            _readOnly = True
        End If
    End Sub

    Public WriteOnly Property TitlesList As XPCollection(Of Titles) Implements IReferrers.TitlesList
        Set(value As XPCollection(Of Titles))
            ' One titles collection feeds both the grid's lookup (ddTitle) and the detail form's
            ' lookup. Both show Title and store TitleGUID, so the two editors agree on the stored
            ' value.
            Me.ddTitle.DataSource = value
            Me.ddTitle.DisplayMember = "Title"
            Me.ddTitle.ValueMember = "TitleGUID"
            Me.ReferrerTitleGUIDLookUpEdit.Properties.DataSource = value

            Me.ReferrerTitleGUIDLookUpEdit.Properties.DisplayMember = "Title"
            Me.ReferrerTitleGUIDLookUpEdit.Properties.ValueMember = "TitleGUID"
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        ' The find-panel text is cleared first, so a search typed earlier doesn't filter the grid
        ' while the new row is added.
        Me.gvReferrers.FindFilterText = ""
        Me.ReferrersBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If Me.IsValid() Then
            ' EndEdit pushes any pending edit in the bound controls into the current object before
            ' the presenter saves. IsValid returns True unconditionally, so this branch always
            ' runs.
            Me.ReferrersBindingSource.EndEdit()
            Me.presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        Me.ReferrersBindingSource.CancelEdit()
    End Sub

    Public Property ReferrersList() As XPCollection(Of Referrers) Implements IReferrers.ReferrersList
        Get
            ' The getter returns the presenter's list, not the value last passed to the setter.
            Return presenter.ReferrersList
        End Get

        Set(ByVal Value As XPCollection(Of Referrers))
            With Me.ReferrersBindingSource
                ' Binding is suspended while the data source is swapped, then resumed. Both the
                ' grid and the layout form are pointed at the same binding source, which keeps the
                ' detail form on the grid's current row.
                .SuspendBinding()
                .DataSource = Value
                .ResumeBinding()
            End With
            Me.MaintenanceGridControl.DataSource = Me.ReferrersBindingSource
            Me.DataLayoutControl1.DataSource = Me.ReferrersBindingSource
        End Set
    End Property

    Private Sub gvReferrers_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles gvReferrers.FocusedRowObjectChanged
        ' An inactive referrer gets a pink tint behind the first and last name editors. Setting
        ' BackColor to Nothing (Color.Empty) returns them to the default appearance.
        If CBool(Me.gvReferrers.GetFocusedRowCellValue(Me.colIsInactive)) = True Then
            Me.ReferrerFirstNameTextEdit.BackColor = Color.FromArgb(255, 192, 192)
            Me.ReferrerLastNameTextEdit.BackColor = Color.FromArgb(255, 192, 192)
        Else
            Me.ReferrerFirstNameTextEdit.BackColor = Nothing
            Me.ReferrerLastNameTextEdit.BackColor = Nothing
        End If
    End Sub

    Private Sub gvReferrers_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvReferrers.FocusedRowChanged

    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvReferrers.InitNewRow
        ' Each new row starts with 0 in the colReferrerInactive column.
        Me.gvReferrers.SetFocusedRowCellValue(Me.colReferrerInactive, 0)
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The grid's main view is switched to gvPrint and its columns are best-fitted before the
        ' export. Afterwards the main view is set back to gvReferrers so editing continues in the
        ' normal view. The export title carries the current date as year, month and day digits.
        MaintenanceGridControl.MainView = gvPrint
        gvPrint.BestFitColumns()
        MainForm.ExportReportToExcel(gvReferrers, String.Format("Data Maintenance - Referrers ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
        MaintenanceGridControl.MainView = gvReferrers
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview is only opened when DevExpress reports printing as available. Otherwise
        ' the user gets an information message instead.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles gvReferrers.KeyDown
        ' Handled is set so the grid doesn't also act on the Delete key after DeleteRecord runs.
        If e.KeyCode = Keys.Delete Then
            Me.DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As Guid) As Boolean Implements IReferrers.CanDeleteRecord
        Dim MRI As MaintenanceReferentialIntegrity
        ' Whether the referrer is still referenced elsewhere is decided by
        ' MaintenanceReferentialIntegrity.OKToDelete for the Referrers table.
        MRI = New MaintenanceReferentialIntegrity
        Return MRI.OKToDelete(ApplicationEnums.MaintenanceTables.Referrers, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        ' Permission 3002 is checked again here because the Delete key reaches this method even
        ' when btnDelete was disabled in the constructor.
        If Not PermissionsManager.HasPermission(3002) Then
            _fp.SetMessage("Sorry, you are not allowed to delete this item. Please contact your administrator for assistance.")
            ShowFlyoutWarning()
        Else
            Dim mResult As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)

            If mResult = DialogResult.OK Then

                Dim RecordID As Guid = Guid.Empty
                Dim RecordName As String = String.Empty
                ' The ID and display name come from the focused grid row through GetRecord.
                GetRecord(RecordID, RecordName)

                If CanDeleteRecord(RecordID) Then
                    ' The referrer object is found by its ID in the presenter's list. If no object
                    ' matches, nothing is deleted.
                    Dim Ref As Referrers = ReferrersList.Lookup(RecordID)
                    If Not Ref Is Nothing Then
                        Ref.Delete()
                    End If
                Else
                    ' When the referrer is still referenced, the related records are shown instead
                    ' of deleting it.
                    _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.Referrers, RecordID, RecordName, False)
                End If
            End If
        End If
    End Sub

    Public WriteOnly Property ReferralSource() As XPCollection(Of ReferralSource) Implements IReferrers.ReferralSource
        Set(ByVal Value As XPCollection(Of ReferralSource))
            ' As with titles, one referral source collection feeds both the grid lookup and the
            ' detail lookup, with the GUID property name taken from the generated field metadata.
            Me.ddReferralSource.DataSource = Value
            Me.ddReferralSource.DisplayMember = "ReferralSource"
            Me.ddReferralSource.ValueMember = Data.ReferralSource.Fields.ReferralSourceGUID.PropertyName
            Me.ReferralSourceGUIDLookUpEdit.Properties.DataSource = Value
            Me.ReferralSourceGUIDLookUpEdit.Properties.DisplayMember = "ReferralSource"
            Me.ReferralSourceGUIDLookUpEdit.Properties.ValueMember = Data.ReferralSource.Fields.ReferralSourceGUID.PropertyName
        End Set
    End Property

    Public WriteOnly Property PostcodeList() As XPCollection(Of Postcode) Implements IReferrers.PostcodeList
        Set(ByVal Value As XPCollection(Of Postcode))
            With Me.PostcodeLookUpEdit.Properties
                .DataSource = Value
                ' The display member follows the postcode/suburb radio group: "Postcode" shows the
                ' postcode, and any other value shows the suburb. This matches
                ' rgrpPostcodeStateLookup_EditValueChanged.
                Dim t As String = rgrpPostcodeStateLookup.EditValue
                If t = "Postcode" Then
                    .DisplayMember = Data.Postcode.Fields.Postcode_.PropertyName
                Else
                    .DisplayMember = Data.Postcode.Fields.Suburb.PropertyName
                End If

                .ValueMember = Data.Postcode.Fields.PostcodeGUID.PropertyName
                ' The GUID column is hidden so only the readable columns appear in the dropdown.
                .Columns("PostcodeGUID").Visible = False
            End With
        End Set
    End Property

    Public Property SecureMessagingProvider As ApplicationEnums.SecureMessagingProvider Implements IReferrers.SecureMessagingProvider
        Get
            Return _secureMessagingProvider
        End Get
        Set(Value As ApplicationEnums.SecureMessagingProvider)
            _secureMessagingProvider = Value
        End Set
    End Property

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' EndEdit runs first so an unfinished edit in the bound controls reaches the object before
        ' the unit of work is asked whether it is tracking changes.
        Me.ReferrersBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty

        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.Referrers, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        ' The ID and name are read from the focused row through the columns named by IDField and
        ' FieldName. Both are passed ByRef so callers receive both values.
        RecordID = Me.gvReferrers.GetFocusedRowCellValue(Me.gvReferrers.Columns(IDField))
        RecordName = Me.gvReferrers.GetFocusedRowCellDisplayText(Me.gvReferrers.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.gvReferrers
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.gvReferrers.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        ' Turning on the filter row also applies a PowderBlue row background and even/odd row
        ' appearances. Any active filter is cleared on every call, whether the row is shown or
        ' hidden.
        Me.gvReferrers.Appearance.Row.BackColor = Color.PowderBlue
        Me.gvReferrers.Appearance.Row.Options.UseBackColor = True
        Me.gvReferrers.OptionsView.EnableAppearanceEvenRow = True
        Me.gvReferrers.OptionsView.EnableAppearanceOddRow = True
        Me.gvReferrers.ActiveFilter.Clear()
    End Sub

    Private Sub ReferrersMainView_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each provider's user ID editor and search button are disabled through their layout items
        ' when the application settings mark that provider as inactive.
        If Not My.MyApplication.MPS.ReferralNetActive Then
            Me.ReferralNetUserIDLayoutControlItem.Control.Enabled = False
            Me.ReferralNetSearchLayoutControlItem.Control.Enabled = False
        End If

        If Not My.MyApplication.MPS.ArgusActive Then
            Me.ArgusEmailAddressLayoutItem.Control.Enabled = False
            Me.ArgusSearchLayoutControlItem.Control.Enabled = False
        End If

        If Not My.MyApplication.MPS.VelviTiaActive Then
            Me.VelviTiaLayoutControlItem.Control.Enabled = False
            Me.VelviTiaSearchLayoutControlItem.Control.Enabled = False
        End If
    End Sub

    Private Sub ArgusSearchButton_Click(sender As Object, e As EventArgs) Handles ArgusSearchButton.Click
        Dim s As New SecureIDSearchForm(ApplicationEnums.SecureMessagingProvider.ARGUS, "")
        s.StartPosition = FormStartPosition.CenterParent
        ' The chosen value is written into the editor only when the search dialog returns OK.
        ' Cancelling leaves the existing text as it was.
        If s.ShowDialog() = DialogResult.OK Then
            Me.ArgusEmailAddressTextEdit.Text = s.ArgusSelectedAddress
        End If
    End Sub

    Private Sub ReferralNetSearchButton_Click(sender As Object, e As EventArgs) Handles ReferralNetSearchButton.Click
        Dim s As New SecureIDSearchForm(ApplicationEnums.SecureMessagingProvider.REFERRALNET, "")
        s.StartPosition = FormStartPosition.CenterParent
        If s.ShowDialog() = DialogResult.OK Then
            Me.ReferralNetUserIDTextEdit.Text = s.ReferralNetSelectedAddress
        End If
    End Sub

    Private Sub VelviTiaSearchButton_Click(sender As Object, e As EventArgs) Handles VelviTiaSearchButton.Click
        ' Only the VelviTia search gets the current text as its starting value; the other
        ' searches start empty.
        Dim s As New SecureIDSearchForm(ApplicationEnums.SecureMessagingProvider.VELVITIA, Me.VelviTiaUserIDTextEdit.Text)
        s.StartPosition = FormStartPosition.CenterParent
        If s.ShowDialog() = DialogResult.OK Then
            Me.VelviTiaUserIDTextEdit.Text = s.VelviTiaID
        End If
    End Sub

    Private Sub ReferrerSecureMessagingProviderComboBox_EditValueChanged(sender As Object, e As EventArgs) Handles ReferrerSecureMessagingProviderLookupEdit.EditValueChanged
        ' A DBNull or empty value is replaced with NONE. Assigning EditValue here raises this
        ' handler again, and that second pass does the cast below with NONE.
        If (IsDBNull(Me.ReferrerSecureMessagingProviderLookupEdit.EditValue) OrElse Me.ReferrerSecureMessagingProviderLookupEdit.EditValue.Equals(String.Empty)) Then _
            Me.ReferrerSecureMessagingProviderLookupEdit.EditValue = ApplicationEnums.SecureMessagingProvider.NONE

        Me.SecureMessagingProvider = CType(Me.ReferrerSecureMessagingProviderLookupEdit.EditValue, ApplicationEnums.SecureMessagingProvider)

        ' Only the text editor and search button of the selected provider are enabled. For
        ' example, ARGUS enables only the Argus email editor and Argus search button, and NONE
        ' disables all six.
        Me.ArgusEmailAddressTextEdit.Enabled = (SecureMessagingProvider = ApplicationEnums.SecureMessagingProvider.ARGUS)
        Me.ReferralNetUserIDTextEdit.Enabled = (SecureMessagingProvider = ApplicationEnums.SecureMessagingProvider.REFERRALNET)
        Me.VelviTiaUserIDTextEdit.Enabled = (SecureMessagingProvider = ApplicationEnums.SecureMessagingProvider.VELVITIA)

        Me.ArgusSearchButton.Enabled = (SecureMessagingProvider = ApplicationEnums.SecureMessagingProvider.ARGUS)
        Me.ReferralNetSearchButton.Enabled = (SecureMessagingProvider = ApplicationEnums.SecureMessagingProvider.REFERRALNET)
        Me.VelviTiaSearchButton.Enabled = (SecureMessagingProvider = ApplicationEnums.SecureMessagingProvider.VELVITIA)
    End Sub

    Public WriteOnly Property SecureMessagingProviderList As DataTable Implements IReferrers.SecureMessagingProviderList
        Set(Value As DataTable)
            With Me.ReferrerSecureMessagingProviderLookupEdit.Properties
                .DataSource = Value
                ' The table needs at least three columns: column 0 is the stored value, column 2
                ' is shown to the user, and column 1 isn't used here.
                .ValueMember = Value.Columns(0).ColumnName
                .DisplayMember = Value.Columns(2).ColumnName
            End With
        End Set
    End Property


    Public Sub ShowFlyoutWarning()
        Me._fp.FlyoutPanel1.ShowPopup()
    End Sub

    Public Sub InitialiseFlyout()
        Me._fp = New ReportFlyoutWarning()
        ' The flyout is anchored to this control and added to its Controls, then hidden straight
        ' away until a message needs to be shown.
        _fp.FlyoutPanel1.OwnerControl = Me
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

    Private Sub btnAddReferrer_Click(sender As Object, e As EventArgs) Handles btnAddReferrer.Click
        AddNew()
    End Sub

    Private Sub ReferrersView_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.MaintenanceGrid.OptionsView.ShowGroupPanel = False
        If _readOnly Then
            _fp.SetMessage("This screen is Read Only")
            ShowFlyoutWarning()
        End If
        ' The postcode lookup starts in suburb mode. Setting this value raises
        ' rgrpPostcodeStateLookup_EditValueChanged, which sets the display member.
        rgrpPostcodeStateLookup.EditValue = "Suburb"
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        DeleteRecord()
    End Sub

    Private Sub rgrpPostcodeStateLookup_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpPostcodeStateLookup.EditValueChanged
        Dim t As String = rgrpPostcodeStateLookup.EditValue
        If t = "Postcode" Then
            PostcodeLookUpEdit.Properties.DisplayMember = Data.Postcode.Fields.Postcode_.PropertyName
        Else
            PostcodeLookUpEdit.Properties.DisplayMember = Data.Postcode.Fields.Suburb.PropertyName
        End If
        ' Refresh redraws the editor so the current value appears with the new display member.
        PostcodeLookUpEdit.Refresh()
    End Sub

    Private Sub gvReferrers_MouseDown(sender As Object, e As MouseEventArgs) Handles gvReferrers.MouseDown
        Dim hi As GridHitInfo
        Dim pt As New Point
        Dim v As ColumnView = CType(gvReferrers, ColumnView)
        ' MousePosition is in screen coordinates, so it is converted to the grid control's client
        ' coordinates before the hit test.
        pt = v.GridControl.PointToClient(MousePosition)

        '****
        'Note: We must use the base view's (gridview or advanced bandedgridview) CalcHitInfo method here.
        'This is because the type of mouse hit info that they return differs from what the columnview returns
        '****
        hi = gvReferrers.CalcHitInfo(pt)

        If hi.InDataRow = True Then
            ' RowHandle is a position in the view, which can be sorted or filtered.
            ' GetDataSourceRowIndex maps it back to the list index, so the binding source (and the
            ' detail form) moves to the clicked row as soon as the mouse goes down.
            ReferrersBindingSource.CurrencyManager.Position = v.GetDataSourceRowIndex(hi.RowHandle)
        End If
    End Sub
End Class
End Namespace
