' A user control, hosted inside an InvoiceMasterView, edits one refund stored as a GeneralLedger
' record that is bound to its fields through RefundBindingSource. LoadRefund creates a
' RefundPresenter over this view and asks it for the refund by GUID. The presenter works with the
' view through the IRefundView members: Refund, the lookup lists, uow and EnableControls. Save,
' delete and close all finish in ReloadTransactions, which hands control back to the parent view.
' Button availability combines the parent's edit permission with the EnableControls flag.
Imports vellaLix.MPPresenter
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class RefundView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRefundView

    Private _clientGUID As Guid

    Private _refund As GeneralLedger

    ''' <summary>
    ''' The parent must not be Nothing, since most members dereference _parentView; its DummyGL
    ''' gives the binding source a data source before any real refund is loaded.
    ''' </summary>
    Public Sub New(ParentView As InvoiceMasterView)
        InitializeComponent()

        _parentView = ParentView
        Me.Refund = _parentView.DummyGL
    End Sub

    ''' <summary>
    ''' ClientGUID is copied from the parent first, so it is already set when the presenter is
    ''' created and asked for the refund.
    ''' </summary>
    Public Sub LoadRefund(RefundGUID As Guid) Implements IRefundView.LoadRefund
        Me.ClientGUID = _parentView.ClientGUID

        ' create the presenter and retrieve the refund details
        presenter = New RefundPresenter(Me)
        presenter.GetRefund(RefundGUID)

        ' disable delete if user does not have correct permissions
        If Not _parentView.CanDelete Then
            Me.btnDelete.Enabled = False
        End If

        ' set enabled/disabled state of all fields
        Me.EnableControls = True

    End Sub

    Public Property Refund As GeneralLedger Implements IRefundView.Refund
        Get
            Return _refund
        End Get
        Set(value As GeneralLedger)
            _refund = value
            ' load the value into the screen
            ' need to wrap the value in the refund binding source
            Try
                ' Binding is suspended while the data source is swapped, and any exception from
                ' suspending is ignored so the assignment still goes ahead.
                Me.RefundBindingSource.SuspendBinding()
            Catch ex As Exception

            End Try

            ' When the value is Nothing, the field is cleared but the binding source keeps its
            ' previous data source and stays suspended.
            If Not IsNothing(_refund) Then
                Me.RefundBindingSource.DataSource = _refund

                Me.RefundBindingSource.ResumeBinding()
                ' set start of txt history
                Me.cm.Position = 0

            End If
        End Set
    End Property

    ''' <summary>
    ''' The binding manager from the form's BindingContext for RefundBindingSource, used above to
    ''' reset the current position.
    ''' </summary>
    Private ReadOnly Property cm() As BindingManagerBase
        Get
            Return Me.BindingContext(RefundBindingSource)
        End Get
    End Property

    Public Property ClientGUID As Guid Implements IRefundView.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(value As Guid)
            _clientGUID = value
        End Set
    End Property

    Private _parentView As InvoiceMasterView

    ''' <summary>
    ''' The Edit button depends only on CanEdit, so the user can re-enable the screen after
    ''' ReloadTransactions passes False. For example, CanEdit True with value False leaves Edit
    ''' enabled and disables Save, Close, Delete and Notes.
    ''' </summary>
    Public WriteOnly Property EnableControls As Boolean Implements IRefundView.EnableControls
        Set(value As Boolean)
            Dim EditEnabled = _parentView.CanEdit()

            btnEdit.Enabled = EditEnabled
            btnClose.Enabled = EditEnabled And value
            btnDelete.Enabled = EditEnabled And PermissionsManager.HasPermission(2003) And value

            btnSave.Enabled = EditEnabled And value


            RefundNotes.Enabled = EditEnabled And value
            ' Notes are made read-only exactly when they are disabled, so the two states never
            ' disagree.
            RefundNotes.Properties.ReadOnly = Not RefundNotes.Enabled

        End Set
    End Property

    Private _locationList As XPCollection(Of Locations)

    Public Property LocationList As XPCollection(Of Locations) Implements IRefundView.LocationList
        Get
            Return _locationList
        End Get
        Set(value As XPCollection(Of Locations))
            _locationList = value

            ' The lookup stores LocationID in the bound field and shows the Location text.
            With LocationLookupEdit.Properties
                .DataSource = value
                .ValueMember = "LocationID"
                .DisplayMember = "Location"

            End With


        End Set
    End Property

    Public WriteOnly Property PaymentTypesList As XPCollection(Of PaymentTypes) Implements IRefundView.PaymentTypesList
        Set(Value As XPCollection(Of PaymentTypes))
            ' The bound field receives PaymentTypeGUID, while the list shows the PaymentType name.
            With Me.RefundMethodLookUpEdit.Properties
                .DataSource = Value
                .ValueMember = "PaymentTypeGUID"
                .DisplayMember = "PaymentType"

            End With
        End Set
    End Property

    Public WriteOnly Property UsersList As XPCollection(Of Users) Implements IRefundView.UsersList
        Set(Value As XPCollection(Of Users))
            RefundProcessedByLookUpEdit.Properties.DataSource = Value
            With RefundProcessedByLookUpEdit.Properties
                .DataSource = Value
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"

            End With
        End Set
    End Property

    Private _uow As UOWBPA

    ''' <summary>
    ''' Created lazily on the first read, on the default XPO data layer, unless a unit of work has
    ''' already been assigned through the setter.
    ''' </summary>
    Public Property uow As UOWBPA Implements IRefundView.uow
        Get
            If IsNothing(_uow) Then
                _uow = New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
            End If
            Return _uow
        End Get
        Set(value As UOWBPA)
            _uow = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the list of users available on screen
    ''' </summary>
    Public Sub SetUserList() Implements IRefundView.SetUserList
        Me.UsersList = My.MyApplication.ActiveUserList
    End Sub

    ''' <summary>
    ''' Sets the current screen into edit mode by enabling controls
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' enable the screen
        EnableControls = True

    End Sub

    Private presenter As RefundPresenter

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveRefund()
    End Sub

    ''' <summary>
    ''' EndEdit pushes any pending control edits into the GeneralLedger object before the presenter
    ''' saves it; without it the last edited value may not be saved.
    ''' </summary>
    Private Sub SaveRefund()

        Me.RefundBindingSource.EndEdit()
        presenter.SaveRefund()
        ReloadTransactions()
    End Sub

    ''' <summary>
    ''' Deletes the refund
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Msg As String = ""

        ' The message is built in two parts: an optional export warning, then the
        ' irreversible-deletion prompt.
        If presenter.CheckIfExportedToXero(presenter.RefundGUID) Then
            Msg = "As this refund has been assigned to a payment and exported to Xero you will need to duplicate any changes made here in Xero as well." & Environment.NewLine
        End If

        Msg = Msg & "Deleting/Voiding a Refund cannot be reversed." & vbCrLf & vbCrLf & "Continue?"


        If XtraMessageBox.Show(Msg, "Confirm deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' if the user clicks yes, delete the refund

            ' do an UndoEdit/CancelEdit on the data binding manager to ensure the object is not marked as dirty and saved with other objects
            Me.RefundBindingSource.CancelEdit()

            ' The current user is passed to the presenter before it deletes the refund.
            presenter.LoggedInUser = My.MyApplication.CurrentUser
            presenter.DeleteRefund()
            Me.Visible = False
            ReloadTransactions()
        End If
    End Sub

    ''' <summary>
    ''' The refund GUID is read from the presenter first. The fields are then disabled, and the
    ''' parent refreshes its list and reopens the transaction with that GUID.
    ''' </summary>
    Private Sub ReloadTransactions()
        Dim tempguid As Guid = presenter.RefundGUID


        Me.EnableControls = False

        _parentView.ReloadTransactionList()
        _parentView.LoadTransaction(tempguid)

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' do an UndoEdit/CancelEdit on the data binding manager to ensure the object is not marked as dirty and saved with other objects
        Me.RefundBindingSource.CancelEdit()
        ' The edit is cancelled before the control is hidden, so no pending changes stay on the
        ' bound object.
        Me.Visible = False
        ReloadTransactions()

    End Sub

    ''' <summary>
    ''' Clicking the amount link opens the refund's linked payment in the parent view, using the
    ''' presenter's PaymentGUID.
    ''' </summary>
    Private Sub RefundAmount_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles RefundAmount.OpenLink
        _parentView.LoadTransaction(presenter.PaymentGUID)
    End Sub
End Class
End Namespace
