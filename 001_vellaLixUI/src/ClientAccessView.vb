' A dialog that decides which users may open one client's records, with a permitted grid and a
' not-permitted grid. The view implements IClientAccess, and a ClientAccessPresenter built on it
' supplies the unit of work (UOW) and saves. Moving a user in either direction builds a new
' ClientAccess for that user and client in the presenter's UOW, adds it to the target collection
' and deletes the focused row from the source grid. OK saves only after both of the permitted
' grid's checks pass.
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Namespace vellaLix.UI
Public Class ClientAccessView
    Implements IClientAccess
    Private AccessPermittedGrid As ClientAccessGrid
    Private _permittedUsers As XPCollection(Of ClientAccess)
    Private _notPermittedUsers As XPCollection(Of ClientAccess)
    Public Property ClientGUID As Guid Implements IClientAccess.ClientGUID
    Dim presenter As ClientAccessPresenter
    Private _practitionerList As XPCollection(Of Users)
    Sub New(ByVal _clientGUID As Guid)
        InitializeComponent()

        Me.Icon = My.Resources.bpa

        ' The result starts as Cancel, so closing through the Cancel button or the window frame
        ' reports Cancel; only a successful OK changes it.
        Me.DialogResult = DialogResult.Cancel

        ClientGUID = _clientGUID
        ' PermittedUsers reads and writes go straight to this grid, so it is created and placed in
        ' the layout before the presenter is built with this view.
        AccessPermittedGrid = New ClientAccessGrid(Me)
        LayoutControlItem2.Control = AccessPermittedGrid

        presenter = New ClientAccessPresenter(Me, False)

        'dont allow the add
        grdNotPermitted.ExternalRepository = MainForm.mpPersistentRepository
        ' The user column uses the shared "ddUsersAll" lookup from the main form's repository to
        ' display user IDs.
        Me.colUserID.ColumnEdit = grdNotPermitted.ExternalRepository.Items.Item("ddUsersAll")

        ' The dropdown is turned off so a user cannot be re-picked in this grid; rows change only
        ' through the buttons or a double-click. The cast requires the repository item to be a
        ' lookup edit.
        CType(colUserID.ColumnEdit, RepositoryItemLookUpEdit).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never

        AddHandler AccessPermittedGrid.gvPermitted.DoubleClick, AddressOf gvPermitted_DoubleClick

        LoadAccessPermittedGrid()
    End Sub

    Private Sub gvPermitted_DoubleClick(sender As Object, e As EventArgs)
        'move to non permitted
        Dim det As MouseEventArgs = CType(e, MouseEventArgs)
        ' The hit test limits the move to double-clicks on a data row, so clicks on headers or
        ' empty space do nothing.
        Dim hitInfo = AccessPermittedGrid.gvPermitted.CalcHitInfo(det.Location)
        If hitInfo.InRow Then
            ProcessNotPermitted()
        End If
    End Sub

    Private Sub LoadAccessPermittedGrid()
        AccessPermittedGrid.LoadData()
    End Sub
    ''' <summary>
    ''' Builds a rule that paints one column's cell tomato where the expression is true, on the
    ''' permitted grid's view.
    ''' </summary>
    Private Function CreateConditionRule(ByVal Field As String, ByVal expression As String) As DevExpress.XtraGrid.GridFormatRule
        Dim fcr As New GridFormatRule
        Dim frce As New FormatConditionRuleExpression()
        frce.Appearance.BackColor = Color.Tomato
        frce.Appearance.Options.UseBackColor = True
        frce.Expression = expression
        ' False keeps the colour on the single cell instead of the whole row.
        fcr.ApplyToRow = False
        fcr.Column = AccessPermittedGrid.gvPermitted.Columns(Field)
        fcr.Rule = frce
        Return fcr
    End Function
    Public Property PermittedUsers As XPCollection(Of ClientAccess) Implements IClientAccess.PermittedUsers
        Get
            Return AccessPermittedGrid.PermittedUsers

        End Get
        Set(value As XPCollection(Of ClientAccess))
            AccessPermittedGrid.PermittedUsers = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike PermittedUsers, this collection is held here and bound directly to grdNotPermitted.
    ''' </summary>
    Public Property NotPermittedUsers As XPCollection(Of ClientAccess) Implements IClientAccess.NotPermittedUsers
        Get
            Return _notPermittedUsers

        End Get
        Set(value As XPCollection(Of ClientAccess))
            _notPermittedUsers = value
            ' Assigning a new collection rebinds the grid, so it always shows the latest
            ' collection set.
            grdNotPermitted.DataSource = _notPermittedUsers


        End Set
    End Property
    Public ReadOnly Property ActiveUserList As XPCollection(Of Users) Implements IClientAccess.ActiveUserList
        Get
            Return My.MyApplication.ActiveUserList
        End Get
    End Property
    Public ReadOnly Property DisabledUserList As XPCollection(Of Users) Implements IClientAccess.DisabledUserList
        Get
            Return My.MyApplication.DisabledUserList
        End Get
    End Property

    Public Property PractitionerList As XPCollection(Of Users) Implements IClientAccess.PractitionerList
        Get
            ' Loaded lazily from the application-wide list on first read, unless a setter supplied
            ' a list first.
            If IsNothing(_practitionerList) Then
                _practitionerList = My.MyApplication.PractitionerList
            End If
            Return _practitionerList
        End Get
        Set(value As XPCollection(Of Users))
            _practitionerList = value
        End Set
    End Property

    Private Sub btOK_Click(sender As Object, e As EventArgs) Handles btOK.Click

        ' The primary practitioner is checked first, then the per-user permissions; save, OK
        ' result and close happen only when both pass.
        If AccessPermittedGrid.ValidatePrimary Then
            If AccessPermittedGrid.ValidateUserPermissions Then
                presenter.SaveChanges()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                XtraMessageBox.Show("Please set Demographics and History permissions if Consultation permissions are set for the Practitioner in RED before proceeding.", "No Primary Practitioner selected", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If

        Else
            XtraMessageBox.Show("Please set the Primary Practitioner and permissions to a value other than None before proceeding.", "No Primary Practitioner selected", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Return
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPermitted_Click(sender As Object, e As EventArgs) Handles btnPermitted.Click
        ProcessPermitted()

    End Sub

    Private Sub btnNotPermitted_Click(sender As Object, e As EventArgs) Handles btnNotPermitted.Click
        ProcessNotPermitted()

    End Sub

    Private Sub gvNotPermitted_DoubleClick(sender As Object, e As EventArgs) Handles gvNotPermitted.DoubleClick
        'move to permitted
        Dim det As MouseEventArgs = CType(e, MouseEventArgs)
        Dim hitInfo = gvNotPermitted.CalcHitInfo(det.Location)
        If hitInfo.InRow Then
            ProcessPermitted()

        End If
    End Sub

    Private Sub ProcessPermitted()
        ' With no focused row the value is Nothing and nothing moves.
        Dim UserID = gvNotPermitted.GetFocusedRowCellValue(colUserID)
        If Not IsNothing(UserID) Then
            'add new permitted user
            Dim perm = New ClientAccess(presenter.UOW)
            perm.User = presenter.UOW.GetObjectByKey(Of Users)(UserID)
            perm.Client = presenter.UOW.GetObjectByKey(Of Client)(ClientGUID)
            perm.PrimaryPractitioner = False

            Dim ClientAccessHelper As New ClientAccessHelper
            ' Permissions start from the defaults for the user's role rather than all None.
            ClientAccessHelper.SetDefaultClientAccessPermissions(perm.User.RoleID, False, False, Nothing, perm)
            perm.ManualUpdate = True
            PermittedUsers.Add(perm)
            ' The row is deleted only after the add, so the user is never missing from both grids.
            gvNotPermitted.DeleteRow(gvNotPermitted.FocusedRowHandle)
        End If
    End Sub
    Public Sub ProcessNotPermitted() Implements IClientAccess.ProcessNotPermitted
        ' The permitted grid reports the focused user; Nothing skips the move.
        Dim UserID = AccessPermittedGrid.UserID
        If Not IsNothing(UserID) Then
            'add new non-permitted user
            Dim perm = New ClientAccess(presenter.UOW)
            perm.User = presenter.UOW.GetObjectByKey(Of Users)(UserID)
            perm.Client = presenter.UOW.GetObjectByKey(Of Client)(ClientGUID)
            perm.PrimaryPractitioner = False
            ' All four areas are set to None, so a user moved out keeps no access to this client.
            perm.History = ClientDetailAccess.None
            perm.Consultations = ClientDetailAccess.None
            perm.Demographics = ClientDetailAccess.None
            perm.Documents = ClientDetailAccess.None
            perm.ManualUpdate = True
            NotPermittedUsers.Add(perm)
            ' Removes the moved user from the permitted grid after the add.
            AccessPermittedGrid.DeleteRow()
        End If
    End Sub
End Class
End Namespace
