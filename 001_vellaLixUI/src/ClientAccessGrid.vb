' A grid control that lists which users may access a client record and at what level for
' consultations, history, demographics and documents. Setting PermittedUsers binds the collection
' to the grid, and LoadData attaches the shared lookup editors from the main form's repository.
' The two validation functions and the primary checkbox handler all work on that same collection.
' The row style handler colours rows red by rules that closely mirror the validation checks, and
' editing any permission cell flags that row as manually updated.
Imports vellaLix.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class ClientAccessGrid
    Implements MPPresenter.IClientAccessGrid

    Dim _permittedUsers As DevExpress.Xpo.XPCollection(Of ClientAccess)
    Private _view As MPPresenter.IClientAccess

    Public Sub New(ByVal View As MPPresenter.IClientAccess)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _view = View
    End Sub

    Public Sub LoadData() Implements MPPresenter.IClientAccessGrid.LoadData
        Me.grdPermitted.ExternalRepository = MainForm.mpPersistentRepository

        Me.colConsultations1.ColumnEdit = Me.grdPermitted.ExternalRepository.Items("ddConsulationPermissions")
        Me.colHistory1.ColumnEdit = Me.grdPermitted.ExternalRepository.Items("ddHistoryPermissions")
        ' Demographics uses the same editor as History, so both columns offer the same choices.
        Me.colDemographics1.ColumnEdit = Me.grdPermitted.ExternalRepository.Items("ddHistoryPermissions")
        Me.colDocuments.ColumnEdit = Me.grdPermitted.ExternalRepository.Items("ddDocumentPermissions")

        Me.colUserID1.ColumnEdit = Me.grdPermitted.ExternalRepository.Items("ddUsersAll")
        ' The user column still shows the lookup's display text, but its drop-down never opens, so
        ' the user cannot be picked from a list in the grid.
        CType((Me.colUserID1.ColumnEdit), DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never

        gvPermitted.BestFitColumns(True)
    End Sub

    Property PermittedUsers() As DevExpress.Xpo.XPCollection(Of ClientAccess) Implements MPPresenter.IClientAccessGrid.PermittedUsers
        Get
            Return _permittedUsers
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of ClientAccess))
            _permittedUsers = value
            Me.grdPermitted.DataSource = _permittedUsers
        End Set
    End Property

    ReadOnly Property UserID() As Object Implements MPPresenter.IClientAccessGrid.UserID
        Get
            ' The value comes from whichever row has focus, so callers must focus the intended row
            ' first.
            Return gvPermitted.GetFocusedRowCellValue(colUserID1)
        End Get
    End Property

    Public Sub DeleteRow() Implements MPPresenter.IClientAccessGrid.DeleteRow
        gvPermitted.DeleteRow(gvPermitted.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' Only the first record flagged as primary is judged. The result is True only if none of its
    ''' four areas is NoAccess. The result is False when no primary record exists, including when
    ''' the collection is empty.
    ''' </summary>
    Public Function ValidatePrimary() As Boolean Implements MPPresenter.IClientAccessGrid.ValidatePrimary
        For Each user As ClientAccess In _permittedUsers
            If user.PrimaryPractitioner Then
                If user.Demographics = ClientAccess.SecurityLevels.NoAccess Or user.History = ClientAccess.SecurityLevels.NoAccess Or user.Consultations = ClientAccess.SecurityLevels.NoAccess Or user.Documents = ClientAccess.SecurityLevels.NoAccess Then
                    Return False
                Else
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    Public Function ValidateUserPermissions() As Boolean Implements MPPresenter.IClientAccessGrid.ValidateUserPermissions
        Dim valid As Boolean = True    'Assume True Unless Post invalid validation
        For Each user As ClientAccess In _permittedUsers
            ' Consultation access needs both demographics and history, and history access needs
            ' demographics. For example, Consultations above NoAccess with History at NoAccess
            ' marks the set invalid. Every record is checked rather than returning early, and
            ' documents are never tested.
            If user.Consultations > ClientAccess.SecurityLevels.NoAccess And (user.Demographics = ClientAccess.SecurityLevels.NoAccess Or user.History = ClientAccess.SecurityLevels.NoAccess) Then
                valid = False
            ElseIf user.History > ClientAccess.SecurityLevels.NoAccess And user.Demographics = ClientAccess.SecurityLevels.NoAccess Then
                valid = False
            End If
        Next
        Return valid
    End Function

    Private Sub chkPrimary_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrimary.CheckedChanged
        If DirectCast(sender, CheckEdit).Checked Then
            Dim focusedRecordId As Object = gvPermitted.GetFocusedRowCellValue(colClientAccessGUID1)
            ' The handler is detached while other records are changed, so it cannot run again
            ' during the loop. It is reattached afterwards.
            RemoveHandler chkPrimary.CheckedChanged, AddressOf chkPrimary_CheckedChanged
            For Each user As ClientAccess In _permittedUsers
                ' Every record whose GUID differs from the focused row's loses the primary flag,
                ' leaving at most one primary after a check.
                If Not user.ClientAccessGUID.Equals(focusedRecordId) Then
                    user.PrimaryPractitioner = False
                End If
            Next
            AddHandler chkPrimary.CheckedChanged, AddressOf chkPrimary_CheckedChanged
        End If
    End Sub

    Private Sub gvPermitted_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvPermitted.CellValueChanged
        Select Case e.Column.Name
            Case colConsultations1.Name, colDemographics1.Name, colHistory1.Name, colDocuments.Name
                ' Only the four permission columns set this flag; edits to the user or primary
                ' columns leave it untouched.
                gvPermitted.SetRowCellValue(e.RowHandle, colManualUpdate, True)
        End Select
    End Sub

    Private Sub gvPermitted_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvPermitted.RowCellStyle
        ' A stored value of 0 counts as no access here. For a primary row, only consultations,
        ' history and demographics are tested, not documents.
        If Convert.ToBoolean(gvPermitted.GetRowCellValue(e.RowHandle, "PrimaryPractitioner")) AndAlso (Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "Consultations")) = 0 Or Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "History")) = 0 Or Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "Demographics")) = 0) Then
            e.Appearance.ForeColor = Color.Red
        ElseIf Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "Consultations")) > 0 AndAlso (Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "History")) = 0 Or Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "Demographics")) = 0) Then
            e.Appearance.ForeColor = Color.Red
        ElseIf Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "History")) > 0 AndAlso Convert.ToInt32(gvPermitted.GetRowCellValue(e.RowHandle, "Demographics")) = 0 Then
            e.Appearance.ForeColor = Color.Red
        ElseIf (gvPermitted.IsRowSelected(e.RowHandle)) Then
            ' Selected rows on a HighlightText or white background keep their current text colour.
            ' Other selected rows switch to HighlightText.
            If e.Appearance.BackColor = Color.FromKnownColor(KnownColor.HighlightText) Then

            ElseIf e.Appearance.BackColor = Color.FromKnownColor(KnownColor.White) Then

            Else
                e.Appearance.ForeColor = Color.FromKnownColor(KnownColor.HighlightText)
            End If

        Else
            ' Unselected rows that pass every rule are reset to WindowText, which clears any
            ' earlier red.
            e.Appearance.ForeColor = Color.FromKnownColor(KnownColor.WindowText)

        End If
    End Sub
End Class
End Namespace
