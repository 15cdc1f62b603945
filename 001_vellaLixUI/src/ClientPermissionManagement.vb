' A dialog for viewing and editing which client permissions a role holds, as the view behind
' IClientPermissionManagement, with ClientPermissionManagementPresenter doing the loading, saving
' and discarding. Permission objects enter through the RolePermissions setter. Each stored
' Permitted flag is replayed through UpdatePermissionList, so the checkboxes and their enabled
' states follow the same dependency rules as a user's clicks. Checkbox states are written back
' into the objects only inside HasChanges, which runs on OK and before the selected role changes.
' While rules are applied, the checkbox handlers are detached so that setting Checked in code does
' not call back into the rules.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
''' <summary>
''' The chk CheckedChanged handlers have no Handles clause, so AddHandlers and RemoveHandlers alone
''' decide when a click reaches UpdatePermissionList.
''' </summary>
Public Class ClientPermissionManagement
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IClientPermissionManagement

#Region "Declarations"

    ''' <summary>
    ''' Stays Nothing until the constructor's last step; the lookup's event handlers test it so that
    ''' events raised during construction neither prompt nor load.
    ''' </summary>
    Private presenter As ClientPermissionManagementPresenter

#End Region


#Region "Properties"

    Public Property RoleID As Integer Implements IClientPermissionManagement.RoleID
        Get
            ' EditValue is an Object converted implicitly to Integer; with no role selected it is
            ' Nothing and the property yields 0.
            Return RoleLookUpEdit.EditValue
        End Get
        Set(ByVal value As Integer)
            ' Assigning here raises the lookup's EditValueChanging and EditValueChanged events,
            ' which can prompt to save and can reload the permissions.
            RoleLookUpEdit.EditValue = value
        End Set
    End Property
    Public WriteOnly Property Roles As XPCollection(Of Data.Role) Implements IClientPermissionManagement.Roles
        Set(ByVal value As XPCollection(Of Data.Role))
            ' Binds the collection as the lookup's list of choices; the selected role itself comes
            ' from EditValue.
            Me.RoleLookUpEdit.Properties.DataSource = value
        End Set
    End Property
    Public Property RolePermissions As XPCollection(Of Data.RolePermissions) Implements IClientPermissionManagement.RolePermissions
        Get
            Return _rolePermissions
        End Get
        Set(ByVal value As XPCollection(Of Data.RolePermissions))
            _rolePermissions = value
            ' Applying the rules on assignment means whoever supplies the collection also
            ' refreshes the checkboxes. The value must not be Nothing, because For Each cannot
            ' enumerate Nothing.
            SetRolePermissions()
        End Set
    End Property
    Private _rolePermissions As XPCollection(Of Data.RolePermissions)

#End Region

#Region "Event Routines"
    Public Sub New(ByVal roleID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        ' The presenter does not exist yet, so the change events raised by this assignment fall
        ' through their guards and nothing is loaded.
        Me.RoleID = roleID
        ' Created last, after the role is set, and given this form as its view.
        presenter = New ClientPermissionManagementPresenter(Me)

    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Detaching a handler that is not attached does nothing. Every AddHandlers call in this form
    ''' comes after this, so each handler stays attached at most once; without that pairing, one
    ''' click would run UpdatePermissionList more than once.
    ''' </summary>
    Private Sub RemoveHandlers()
        RemoveHandler chk4000.CheckedChanged, AddressOf chk4000_CheckedChanged
        RemoveHandler chk4001.CheckedChanged, AddressOf chk4001_CheckedChanged
        RemoveHandler chk4002.CheckedChanged, AddressOf chk4002_CheckedChanged
        RemoveHandler chk4003.CheckedChanged, AddressOf chk4003_CheckedChanged
        RemoveHandler chk4004.CheckedChanged, AddressOf chk4004_CheckedChanged
        RemoveHandler chk4005.CheckedChanged, AddressOf chk4005_CheckedChanged
        RemoveHandler chk4006.CheckedChanged, AddressOf chk4006_CheckedChanged
        RemoveHandler chk4007.CheckedChanged, AddressOf chk4007_CheckedChanged
        RemoveHandler chk4008.CheckedChanged, AddressOf chk4008_CheckedChanged
        RemoveHandler chk4009.CheckedChanged, AddressOf chk4009_CheckedChanged
        RemoveHandler chk4010.CheckedChanged, AddressOf chk4010_CheckedChanged
        RemoveHandler chk4020.CheckedChanged, AddressOf chk4020_CheckedChanged
        RemoveHandler chk4021.CheckedChanged, AddressOf chk4021_CheckedChanged
        RemoveHandler chk4022.CheckedChanged, AddressOf chk4022_CheckedChanged
        RemoveHandler chk4019.CheckedChanged, AddressOf chk4019_CheckedChanged
    End Sub
    ''' <summary>
    ''' None of these handlers is attached until the first UpdatePermissionList or Clear runs,
    ''' because both end here.
    ''' </summary>
    Private Sub AddHandlers()
        AddHandler chk4000.CheckedChanged, AddressOf chk4000_CheckedChanged
        AddHandler chk4001.CheckedChanged, AddressOf chk4001_CheckedChanged
        AddHandler chk4002.CheckedChanged, AddressOf chk4002_CheckedChanged
        AddHandler chk4003.CheckedChanged, AddressOf chk4003_CheckedChanged
        AddHandler chk4004.CheckedChanged, AddressOf chk4004_CheckedChanged
        AddHandler chk4005.CheckedChanged, AddressOf chk4005_CheckedChanged
        AddHandler chk4006.CheckedChanged, AddressOf chk4006_CheckedChanged
        AddHandler chk4007.CheckedChanged, AddressOf chk4007_CheckedChanged
        AddHandler chk4008.CheckedChanged, AddressOf chk4008_CheckedChanged
        AddHandler chk4009.CheckedChanged, AddressOf chk4009_CheckedChanged
        AddHandler chk4010.CheckedChanged, AddressOf chk4010_CheckedChanged
        AddHandler chk4020.CheckedChanged, AddressOf chk4020_CheckedChanged
        AddHandler chk4021.CheckedChanged, AddressOf chk4021_CheckedChanged
        AddHandler chk4022.CheckedChanged, AddressOf chk4022_CheckedChanged
        AddHandler chk4019.CheckedChanged, AddressOf chk4019_CheckedChanged
    End Sub
    ''' <summary>
    ''' Rules are applied in the order the collection yields. A later entry overrides enabled and
    ''' checked states set by an earlier one. For example, if 4000 is processed as permitted and
    ''' 4004 comes later as not permitted, the 4004 rule disables and unchecks 4005 through 4010.
    ''' </summary>
    Private Sub SetRolePermissions()
        For Each rp As RolePermissions In RolePermissions
            ' An ID outside the handled set matches no case in UpdatePermissionList and changes no
            ' checkbox.
            UpdatePermissionList(rp.Permissions.ID, rp.Permitted)
        Next
    End Sub
    Private Sub RoleLookUpEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoleLookUpEdit.EditValueChanged
        ' Skips the reload during construction, while presenter is Nothing, and when the selection
        ' is cleared.
        If Not IsNothing(presenter) AndAlso Not IsNothing(Me.RoleLookUpEdit.EditValue) Then
            presenter.LoadRolePermissions()
        End If
    End Sub
    ''' <summary>
    ''' Has a side effect: it copies every handled checkbox into its RolePermissions object before
    ''' asking the presenter. Permission IDs not listed keep their Permitted value.
    ''' </summary>
    Private Function HasChanges() As Boolean
        For Each rp As RolePermissions In RolePermissions
            Select Case rp.Permissions.ID
                Case 4000 : rp.Permitted = chk4000.Checked
                Case 4001 : rp.Permitted = chk4001.Checked
                Case 4002 : rp.Permitted = chk4002.Checked
                Case 4003 : rp.Permitted = chk4003.Checked
                Case 4004 : rp.Permitted = chk4004.Checked
                Case 4005 : rp.Permitted = chk4005.Checked
                Case 4006 : rp.Permitted = chk4006.Checked
                Case 4007 : rp.Permitted = chk4007.Checked
                Case 4008 : rp.Permitted = chk4008.Checked
                Case 4009 : rp.Permitted = chk4009.Checked
                Case 4010 : rp.Permitted = chk4010.Checked
                Case 4020 : rp.Permitted = chk4020.Checked
                Case 4021 : rp.Permitted = chk4021.Checked
                Case 4022 : rp.Permitted = chk4022.Checked
                Case 4019 : rp.Permitted = chk4019.Checked
            End Select
        Next

        ' Asked only after the write-back, so the answer covers the objects as they now hold the
        ' checkbox states.
        Return presenter.HasChanges()
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Set before the check, so the result is OK whether or not there was anything to save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If HasChanges() Then
            presenter.Update()
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without setting DialogResult.
        presenter.DiscardChanges()
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Handlers are off, so the rules in UpdatePermissionList do not run for these assignments.
        ' The objects pick up the new states only when HasChanges runs.
        RemoveHandlers()
        ' Eleven (enabled, unchecked) pairs, one for each box from 4000 to 4010, which leaves them
        ' all selectable and cleared.
        UpdateCheckBoxes( _
            True, False, _
            True, False, _
            True, False, _
            True, False, _
            True, False, _
            True, False, _
            True, False, _
            True, False, _
            True, False, _
            True, False, _
            True, False)
        ' Marks the role as having no access. Boxes 4020 to 4022 keep their current state.
        Me.chk4019.Checked = True

        AddHandlers()
    End Sub

    ''' <summary>
    ''' Each handler passes its own permission ID and new state to UpdatePermissionList, which
    ''' adjusts the dependent boxes.
    ''' </summary>
    Private Sub chk4000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4000, chk4000.Checked)
    End Sub

    Private Sub chk4001_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4001, chk4001.Checked)
    End Sub

    Private Sub chk4002_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4002, chk4002.Checked)
    End Sub

    Private Sub chk4003_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4003, chk4003.Checked)
    End Sub

    Private Sub chk4004_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4004, chk4004.Checked)
    End Sub

    Private Sub chk4005_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4005, chk4005.Checked)
    End Sub

    Private Sub chk4006_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4006, chk4006.Checked)
    End Sub

    Private Sub chk4007_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4007, chk4007.Checked)
    End Sub

    Private Sub chk4008_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4008, chk4008.Checked)
    End Sub

    Private Sub chk4009_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4009, chk4009.Checked)
    End Sub

    Private Sub chk4010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4010, chk4010.Checked)
    End Sub

    Private Sub chk4020_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4020, chk4020.Checked)
    End Sub

    Private Sub chk4021_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4021, chk4021.Checked)
    End Sub

    Private Sub chk4022_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4022, chk4022.Checked)
    End Sub

    Private Sub chk4019_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdatePermissionList(4019, chk4019.Checked)
    End Sub

    ''' <summary>
    ''' Takes an (Enabled, Checked) pair for each box from 4000 to 4010 in ascending order.
    ''' Arguments 2k+1 and 2k+2 go to box 4000+k, so arguments 9 and 10 set chk4004. Boxes 4019 to
    ''' 4022 are not covered.
    ''' </summary>
    Private Sub UpdateCheckBoxes( _
        ByVal _4000Enabled As Boolean, ByVal _4000Checked As Boolean, ByVal _4001Enabled As Boolean, ByVal _4001Checked As Boolean, ByVal _4002Enabled As Boolean, ByVal _4002Checked As Boolean,
        ByVal _4003Enabled As Boolean, ByVal _4003Checked As Boolean, ByVal _4004Enabled As Boolean, ByVal _4004Checked As Boolean, ByVal _4005Enabled As Boolean, ByVal _4005Checked As Boolean,
        ByVal _4006Enabled As Boolean, ByVal _4006Checked As Boolean, ByVal _4007Enabled As Boolean, ByVal _4007Checked As Boolean, ByVal _4008Enabled As Boolean, ByVal _4008Checked As Boolean,
        ByVal _4009Enabled As Boolean, ByVal _4009Checked As Boolean, ByVal _4010Enabled As Boolean, ByVal _4010Checked As Boolean)
        With Me
            .chk4000.Enabled = _4000Enabled
            If Not IsNothing(_4000Checked) Then
                .chk4000.Checked = _4000Checked
            End If
            .chk4001.Enabled = _4001Enabled
            If Not IsNothing(_4001Checked) Then
                .chk4001.Checked = _4001Checked
            End If
            .chk4002.Enabled = _4002Enabled
            If Not IsNothing(_4002Checked) Then
                .chk4002.Checked = _4002Checked
            End If
            .chk4003.Enabled = _4003Enabled
            If Not IsNothing(_4003Checked) Then
                .chk4003.Checked = _4003Checked
            End If
            .chk4004.Enabled = _4004Enabled
            If Not IsNothing(_4004Checked) Then
                .chk4004.Checked = _4004Checked
            End If
            .chk4005.Enabled = _4005Enabled
            If Not IsNothing(_4005Checked) Then
                .chk4005.Checked = _4005Checked
            End If
            .chk4006.Enabled = _4006Enabled
            If Not IsNothing(_4006Checked) Then
                .chk4006.Checked = _4006Checked
            End If
            .chk4007.Enabled = _4007Enabled
            If Not IsNothing(_4007Checked) Then
                .chk4007.Checked = _4007Checked
            End If
            .chk4008.Enabled = _4008Enabled
            If Not IsNothing(_4008Checked) Then
                .chk4008.Checked = _4008Checked
            End If
            .chk4009.Enabled = _4009Enabled
            If Not IsNothing(_4009Checked) Then
                .chk4009.Checked = _4009Checked
            End If
            .chk4010.Enabled = _4010Enabled
            If Not IsNothing(_4010Checked) Then
                .chk4010.Checked = _4010Checked
            End If
        End With
    End Sub
    ''' <summary>
    ''' Applies the dependency rule for one permission after it becomes checked or unchecked. It is
    ''' used both for user clicks and for replaying stored data.
    ''' </summary>
    Private Sub UpdatePermissionList(ByVal PermissionID As Integer, ByVal checked As Boolean)

        ' Because selected is True, "Case selected" matches a checked box and "Case Else" an
        ' unchecked one.
        Dim selected As Boolean = True

        ' Without this, each Checked assignment below would raise its handler and re-enter this
        ' method.
        RemoveHandlers()

        Select Case PermissionID

            Case 4000 ' View All Clients
                Select Case checked
                    Case selected
                        ' Checking 4000 enables and checks chk4000, and disables and unchecks
                        ' chk4004 (arguments 9 and 10).
                        UpdateCheckBoxes(True, True, True, Nothing, True, Nothing, True, Nothing, False, False, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                    Case Else
                        ' Unchecking 4000 leaves it enabled but cleared, and disables and unchecks
                        ' 4001 through 4004.
                        UpdateCheckBoxes(True, False, False, False, False, False, False, False, False, False, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                End Select
            Case 4001 ' Edit All Clients
                Select Case checked
                    Case selected
                        ' Checking 4001 forces 4000 on and locks it, and disables and unchecks
                        ' 4004, 4005 and 4006.
                        UpdateCheckBoxes(False, True, True, True, True, Nothing, True, Nothing, False, False, False, False, False, False, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                    Case Else
                        ' Unchecking 4001 clears it, and disables and unchecks 4003.
                        UpdateCheckBoxes(True, Nothing, True, False, True, Nothing, False, False, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                End Select
            Case 4002 ' View All Histories && Consultations
                Select Case checked
                    Case selected
                        ' Checking 4002 forces 4000 on and locks it, and disables and unchecks
                        ' 4004, 4006 and 4008.
                        UpdateCheckBoxes(False, True, True, Nothing, True, True, True, Nothing, False, False, True, Nothing, False, False, True, Nothing, False, False, True, Nothing, True, Nothing)
                    Case Else
                        ' Unchecking 4002 clears it and disables 4003 and 4004, unchecking 4003.
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, False, False, False, False, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                End Select
            Case 4003 ' Edit All Histories && Consultations
                Select Case checked
                    Case selected
                        ' Checking 4003 forces 4000 through 4002 on and locks them, and disables
                        ' 4004 through 4010, unchecking 4004 to 4009.
                        UpdateCheckBoxes(False, True, False, True, False, True, True, True, False, False, False, False, False, False, False, False, False, False, False, False, False, Nothing)
                    Case Else
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, False, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                End Select
            Case 4004 ' View Own Clients Only
                Select Case checked
                    Case selected
                        ' Checking 4004 enables and unchecks 4000 through 4003 and checks 4004.
                        UpdateCheckBoxes(True, False, True, False, True, False, True, False, True, True, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                    Case Else
                        ' Unchecking 4004 clears it, and disables and unchecks 4005 through 4010.
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, False, False, False, False, False, False, False, False, False, False, False, False, False)
                End Select
            Case 4005 ' Edit Own Clients
                Select Case checked
                    Case selected
                        ' Checking 4005 disables and unchecks 4000 through 4003, and forces 4004
                        ' on and locks it.
                        UpdateCheckBoxes(False, False, False, False, False, False, False, False, False, True, True, True, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                    Case Else
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, False, False, False, False, False, False, False, False, False, False, False, False)
                End Select
            Case 4006 ' View Own Clients History && All Consultations
                Select Case checked
                    Case selected
                        ' Checking 4006 disables and unchecks 4000 through 4003 and 4008 through
                        ' 4010, and forces 4004 on and locks it.
                        UpdateCheckBoxes(False, False, False, False, False, False, False, False, False, True, True, Nothing, True, True, True, Nothing, False, False, False, False, False, False)
                    Case Else
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, False, True, Nothing, True, Nothing, True, Nothing, True, Nothing)
                End Select
            Case 4007 ' Edit Own Clients History && All Consultations
                Select Case checked
                    Case selected
                        ' Checking 4007 forces 4004 through 4006 on and locks them, and disables
                        ' and unchecks 4001, 4003 and 4008 through 4010.
                        UpdateCheckBoxes(True, Nothing, False, False, True, Nothing, False, False, False, True, False, True, False, True, True, True, False, False, False, False, False, False)
                    Case Else
                        ' Unchecking 4007 clears it, and disables and unchecks 4008.
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, False, False, False, True, Nothing, True, Nothing)
                End Select
            Case 4008 ' View Own Client Histories && Own Consultations
                Select Case checked
                    Case selected
                        ' Checking 4008 disables and unchecks 4000 through 4003 and 4005 through
                        ' 4007, and forces 4004 on and locks it.
                        UpdateCheckBoxes(False, False, False, False, False, False, False, False, False, True, False, False, False, False, False, False, True, True, True, Nothing, True, Nothing)
                    Case Else
                        ' Unchecking 4008 clears it, and disables and unchecks 4009 and 4010.
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, False, False, False, False, False)
                End Select
            Case 4009 ' Edit Own Client Histories && Own Consultations
                Select Case checked
                    Case selected
                        ' Checking 4009 forces 4004, 4005 and 4008 on and locks them, and disables
                        ' and unchecks 4000 through 4003, 4006 and 4007.
                        UpdateCheckBoxes(False, False, False, False, False, False, False, False, False, True, False, True, False, False, False, False, False, True, True, True, True, Nothing)
                    Case Else
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, False, True, Nothing)
                End Select
            Case 4010 ' Edit Own Consultations && View Other Consultations
                Select Case checked
                    Case selected
                        ' Checking 4010 forces 4004, 4005 and 4008 on and locks them, and disables
                        ' and unchecks the other boxes below it.
                        UpdateCheckBoxes(False, False, False, False, False, False, False, False, False, True, False, True, False, False, False, False, False, True, False, False, True, True)
                    Case Else
                        UpdateCheckBoxes(True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, Nothing, True, False)
                End Select
            Case 4019 ' No Access
                ' Boxes 4019 to 4022 only mirror their own value and impose no rule on the others.
                ' After a click the value is already in place; during a replay this loads the
                ' stored flag.
                Me.chk4019.Checked = checked
            Case 4020 ' View all documents && add new ones 
                Me.chk4020.Checked = checked
            Case 4021 ' View, open && edit all documents 
                Me.chk4021.Checked = checked
            Case 4022 ' View, open && edit own documents 
                Me.chk4022.Checked = checked
        End Select

        ' Reattached once all the assignments are done, which keeps each handler attached exactly
        ' once.
        AddHandlers()
    End Sub

    Private Sub RoleLookUpEdit_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RoleLookUpEdit.EditValueChanging
        ' AndAlso keeps HasChanges, and its write-back, from running during construction or while
        ' no role is selected.
        If Not IsNothing(presenter) AndAlso Not IsNothing(Me.RoleLookUpEdit.EditValue) AndAlso HasChanges() Then
            ' Check with user to determine if they need to save changes
            Select Case XtraMessageBox.Show("Save Changes?", "Client Permissions", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    ' Saves under the role still selected, since the new value is not applied
                    ' until this handler returns.
                    presenter.Update()
                Case Windows.Forms.DialogResult.No
                    ' Drops the edits, including the values HasChanges just copied in, before the
                    ' next role loads.
                    presenter.DiscardChanges()
                Case Else ' Cancel
                    ' Cancelling the change keeps the current role, so EditValueChanged does not
                    ' fire and nothing reloads.
                    e.Cancel = True
            End Select
        End If
    End Sub

#End Region


End Class
End Namespace
