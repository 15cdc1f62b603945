' A dialog that splits a consultation total between the client and a chosen third-party biller.
' The constructor stores the client GUID and the total, fills both the client amount and total
' boxes with the full total, and then creates the presenter with the form itself. The biller list
' is bound through a write-only property that sorts and displays names in the configured order.
' Editing the third-party amount recalculates the client share as the remainder. OK closes the
' dialog with an OK result only after a biller is chosen and the two shares add up to the total.
Namespace vellaLix.UI
Public Class InvoiceSplitter
    Implements IInvoiceSplitter
    Private presenter As InvoiceSplitterPresenter
    Private _clientAmount As Decimal
    Private _thirdPartyAmount As Decimal
    Private _totalAmount As Decimal
    Private _clientGUID As Guid

    Public Sub New(ByVal lClientGUID As System.Guid, ByVal lTotalAmount As Decimal)

        ' This call is required by the designer.
        InitializeComponent()
        Me.Icon = My.Resources.bpa
        ' Add any initialization after the InitializeComponent() call.
        _clientGUID = lClientGUID
        _totalAmount = lTotalAmount
        ' The client box starts at the full total, but the ClientAmount and ThirdPartyAmount
        ' fields stay zero until the third-party amount is edited.
        Me.txtClientAmount.EditValue = _totalAmount
        Me.txtTotal.EditValue = _totalAmount
        Me.presenter = New InvoiceSplitterPresenter(Me)
    End Sub

    Public Property ClientAmount As Decimal Implements IInvoiceSplitter.ClientAmount
        Get
            Return _clientAmount
        End Get
        Set(ByVal value As Decimal)
            _clientAmount = value
        End Set
    End Property
    Public Property ThirdPartyAmount As Decimal Implements IInvoiceSplitter.ThirdPartyAmount
        Get
            Return _thirdPartyAmount
        End Get
        Set(ByVal value As Decimal)
            _thirdPartyAmount = value
        End Set
    End Property
    Public Property ThirdPartyGuid As Guid Implements IInvoiceSplitter.ThirdPartyGuid
        Get
            Return Me.dd3rdParty.EditValue
        End Get
        Set(ByVal value As Guid)
            Me.dd3rdParty.EditValue = value
        End Set
    End Property
    Public WriteOnly Property ThirdPartyBillerList As DevExpress.Xpo.XPCollection(Of Data.Client) Implements IInvoiceSplitter.ThirdPartyBillerList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Client))
            With dd3rdParty.Properties
                ' The name-order setting picks one name column to display and sort by, and hides
                ' the other column so the list shows a single name per row.
                Select Case My.MyApplication.MPS.ClientNameLastFirst
                    Case True
                        .DisplayMember = "ClientLastFirstName"
                        dd3rdParty.Properties.Columns("ClientFirstLastName").Visible = False
                        value.Sorting.Add(New DevExpress.Xpo.SortProperty("ClientLastFirstName", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Case False
                        .DisplayMember = "ClientFirstLastName"
                        dd3rdParty.Properties.Columns("ClientLastFirstName").Visible = False
                        value.Sorting.Add(New DevExpress.Xpo.SortProperty("ClientFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
                End Select
                .DataSource = value
                ' Binding the value to ClientGUID makes the editor's EditValue the selected
                ' biller's GUID, which ThirdPartyGuid returns.
                .ValueMember = Data.Client.Fields.ClientGUID.PropertyName
            End With
        End Set
    End Property
    Public Property ClientGUID As Guid Implements IInvoiceSplitter.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(ByVal value As Guid)
            _clientGUID = value
        End Set
    End Property

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' A missing or empty GUID means no biller was chosen, so the dialog stays open.
        If IsNothing(Me.ThirdPartyGuid) OrElse Guid.Empty.Equals(Me.ThirdPartyGuid) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Third Party to be Invoiced before continuing",
                                                       "Third Party not selected",
                                                       MessageBoxButtons.OK,
                                                       MessageBoxIcon.Exclamation)
        ElseIf IsNothing(Me.ClientAmount) OrElse IsNothing(Me.ThirdPartyAmount) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please enter amounts in both the Client and Third Party Amount fields",
                                                       "Values Missing",
                                                       MessageBoxButtons.OK,
                                                       MessageBoxIcon.Exclamation)
        ElseIf Not (Me.ClientAmount + Me.ThirdPartyAmount) = _totalAmount Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Client + Third Party Amounts must equal the Amount to be charged for the Consultation",
                                                       "Values don't add to total",
                                                       MessageBoxButtons.OK,
                                                       MessageBoxIcon.Exclamation)
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtAmount_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtThirdPartyAmount.EditValueChanged

        ' OK is disabled while either box holds a non-numeric value, such as after the field is
        ' cleared, so a partial entry cannot be confirmed.
        If Not IsNumeric(txtClientAmount.EditValue) OrElse Not IsNumeric(txtThirdPartyAmount.EditValue) Then
            Me.btnOK.Enabled = False
        Else
            Me.ThirdPartyAmount = CDec(txtThirdPartyAmount.EditValue)
            ' The client share is always derived as the remainder. With a total of 100 and a
            ' third-party amount of 30, the client box becomes 70. No handler here listens to the
            ' client box, so this assignment does not trigger a recalculation.
            txtClientAmount.EditValue = _totalAmount - Me.ThirdPartyAmount
            Me.ClientAmount = CDec(txtClientAmount.EditValue)
            Me.btnOK.Enabled = True
        End If

    End Sub
End Class
End Namespace
