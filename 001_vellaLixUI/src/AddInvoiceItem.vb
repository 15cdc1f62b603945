' Runs a dialog for adding one account item to an invoice, writing the choices into the
' InvoiceItemAddition object the caller passes in and closing with OK or Cancel. On load it fills
' the item grid, the uninvoiced appointments of the relevant client and, for third-party payments,
' a client list. Picking a client stores it at once and reloads that client's appointments.
' Focusing a grid row decides whether an appointment may be chosen. Adding checks the client and
' appointment rules before copying the focused row's values and closing.
#Region " Imports "
Imports vellaLix.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports vellaLix.Data.Utils
#End Region

Namespace vellaLix.UI
Public Class AddInvoiceItem

    ''' <summary>
    ''' The client dropdown appears only for third-party payments. For any other entry type it keeps
    ''' its designer visibility.
    ''' </summary>
    Sub New(ByRef lInvoiceItemAddition As InvoiceItemAddition)

        InitializeComponent()
        ' This is a Shared DevExpress setting, so it affects every popup editor in the process,
        ' not just this form's.
        DevExpress.XtraEditors.Popup.SimplePopupBaseForm.ForceRemotingCompatibilityMode = True
        Me._invoiceItemAddition = lInvoiceItemAddition

        Select Case Me._invoiceItemAddition.ClientEntryTypeID

            Case ApplicationEnums.ClientType.Client

                Me.ddClientLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Case ApplicationEnums.ClientType.ThirdPartyPayment

                Me.ddClientLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        End Select

        Me.Icon = My.Resources.bpa

    End Sub

#Region " Vars "
    Private _invoiceItemAddition As InvoiceItemAddition
    ''' <summary>
    ''' Stays Nothing until GetAppointments loads it. The focused-row handler reads it to pick the
    ''' appointment placeholder text.
    ''' </summary>
    Private _clientAppts As ICollection(Of ClientAppointmentsNotInvoiced)
#End Region

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        AddItem()

    End Sub

    ''' <summary>
    ''' Validation runs in order: the client for third-party payments first, then the consultation
    ''' appointment. Each failure returns early and leaves the dialog open. TopMost is cleared
    ''' before each message box so the box is not hidden behind this form.
    ''' </summary>
    Private Sub AddItem()

        If Me._invoiceItemAddition.ClientEntryTypeID = ApplicationEnums.ClientType.ThirdPartyPayment Then

            ' A missing value and Guid.Empty both count as no client selected.
            If Not IsNothing(ddClient.EditValue) Then
                If Not Guid.Empty.Equals(ddClient.EditValue) Then
                    Me._invoiceItemAddition.ReferencedClientGUID = ddClient.EditValue
                Else
                    Me.TopMost = False
                    DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Client before attempting to add an Item", "Third Party Invoice - No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            Else
                Me.TopMost = False
                DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Client before attempting to add an Item", "Third Party Invoice - No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

        End If

        ' Item, description and price all come from whichever grid row is focused when Add or
        ' double-click fires.
        Me._invoiceItemAddition.ItemGUID = gvAccountItems.GetFocusedRowCellValue(colItemGUID)

        ' A DBNull or empty appointment value is stored as Guid.Empty, meaning no appointment.
        If IsDBNull(Me.ddAppointments.EditValue) OrElse Guid.Empty.Equals(Me.ddAppointments.EditValue) Then
            Me._invoiceItemAddition.AppointmentGUID = Guid.Empty
        Else
            Me._invoiceItemAddition.AppointmentGUID = Me.ddAppointments.EditValue
        End If

        ' A consultation item needs an appointment only on Fee invoices. For example, a
        ' consultation with Guid.Empty is rejected on a Fee invoice but accepted on any other
        ' invoice type.
        If CBool(gvAccountItems.GetFocusedRowCellValue(colIsConsultationType)) = True Then
            If _invoiceItemAddition.AppointmentGUID = Guid.Empty AndAlso _invoiceItemAddition.InvoiceTypeID = TransactionType.Fee Then
                Me.TopMost = False
                DevExpress.XtraEditors.XtraMessageBox.Show("A Consultation Item has been selected, but no corresponding Appointment has been selected." & vbNewLine & "Please select an Appointment Date before continuing",
                                                "Appointment not selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        Me._invoiceItemAddition.Description = gvAccountItems.GetFocusedRowCellValue(colItemDescription).ToString
        Me._invoiceItemAddition.Amount = gvAccountItems.GetFocusedRowCellValue(colItemSellPrice).ToString

        DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' Only the item and appointment are cleared, so the caller sees no selection. A client chosen
    ''' in the dropdown stays in ReferencedClientGUID.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me._invoiceItemAddition.ItemGUID = Nothing
        Me._invoiceItemAddition.AppointmentGUID = Nothing

        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Appointment loading errors go to Raygun tagged with the current user's name, and the dialog
    ''' still opens with an empty appointment list. For third-party payments, GetClients may set
    ''' ddClient's value, which fires EditValueChanged and reloads appointments.
    ''' </summary>
    Private Sub AddInvoiceItem_Load(sender As Object, e As EventArgs) Handles Me.Load

        GetItems()

        Try
            GetAppointments()
        Catch ex As Exception
            My.MyApplication.RayGun.SendInBackground(ex,
                                                     Nothing,
                                                     Nothing,
                                                     New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
        End Try

        If Me._invoiceItemAddition.ClientEntryTypeID = ApplicationEnums.ClientType.ThirdPartyPayment Then
            GetClients()
        End If

    End Sub

    Private Sub GetClients()

        Dim Clients As ICollection(Of Data.UserVisibleClientList) = Data.PermissionsManager.ClientList(False, False, False, False, False)

        With Me.ddClient.Properties

            .DataSource = Clients

            .ValueMember = "ClientGUID"

            ' The user's name-order preference decides both the displayed text and which name
            ' column shows in the dropdown.
            If My.MyApplication.MPS.ClientNameLastFirst Then
                .DisplayMember = "ClientLastFirstName"
                .Columns("ClientFirstLastName").Visible = False
                .Columns("ClientLastFirstName").Visible = True
            Else
                .DisplayMember = "ClientFirstLastName"
                .Columns("ClientLastFirstName").Visible = False
                .Columns("ClientFirstLastName").Visible = True
            End If

            .SortColumnIndex = 0

        End With

        ' When an original referencing client exists, it is preselected. It is locked unless the
        ' multiple-clients-per-invoice setting allows changing it.
        Dim MultipleClientsPerInvoice As Boolean = Data.Utils.GetMultipleClientsPerInvoice

        ' Set the Client to the original Referencing Client
        If Not Guid.Empty.Equals(Me._invoiceItemAddition.ReferencedClientGUID) Then
            Me.ddClient.EditValue = Me._invoiceItemAddition.ReferencedClientGUID
            If Not MultipleClientsPerInvoice Then Me.ddClient.Enabled = False
        End If

    End Sub

    Private Sub GetItems()

        Dim AccountItems As XPDataView = Data.vwAccountItems.GetData
        Me.grdAccountItems.DataSource = AccountItems

    End Sub

    ''' <summary>
    ''' The client comes from the charged client for Client entries and from the referenced client
    ''' for third-party payments. For any other entry type ClientGUID stays Guid.Empty. The Empty
    ''' check then returns without touching the existing list.
    ''' </summary>
    Private Sub GetAppointments()

        Dim ClientGUID As Guid
        Select Case Me._invoiceItemAddition.ClientEntryTypeID

            Case ApplicationEnums.ClientType.Client
                ClientGUID = Me._invoiceItemAddition.ClientGUIDToBeCharged

            Case ApplicationEnums.ClientType.ThirdPartyPayment
                ClientGUID = Me._invoiceItemAddition.ReferencedClientGUID

        End Select

        If IsNothing(ClientGUID) OrElse ClientGUID.Equals(Guid.Empty) Then Exit Sub

        ' A new unit of work on the default data layer runs the stored procedure, passing the
        ' client GUID as its single operand.
        Dim uow As New Data.UOWBPA(XpoDefault.DataLayer)

        Me._clientAppts = uow.GetObjectsFromSproc(Of ClientAppointmentsNotInvoiced) _
                            ("sp_ClientAppointmentsNotInvoiced",
                             New OperandValue(ClientGUID))

        With Me.ddAppointments.Properties
            .DataSource = Me._clientAppts

            ' The display and value members are set only when the procedure returned a collection.
            If Not IsNothing(Me._clientAppts) Then

                .DisplayMember = "AppointmentStartTime"
                .ValueMember = "AppointmentGUID"

            End If
        End With

    End Sub

    Private Sub gvAccountItems_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvAccountItems.DoubleClick

        AddItem()

    End Sub

    ''' <summary>
    ''' A negative row handle means no data row is focused, so Add is disabled. Otherwise the
    ''' appointment dropdown is enabled only for consultation items. When no appointment is chosen,
    ''' its placeholder says whether any appointments exist, asks for a selection, or reads Not
    ''' Applicable.
    ''' </summary>
    Private Sub gvAccountItems_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvAccountItems.FocusedRowChanged

        If e.FocusedRowHandle >= 0 Then

            Me.ddAppointments.Enabled = CBool(gvAccountItems.GetFocusedRowCellValue(colIsConsultationType))

            If Me.ddAppointments.Enabled AndAlso IsNothing(Me.ddAppointments.EditValue) Then
                If IsNothing(Me._clientAppts) OrElse Me._clientAppts.Count = 0 Then
                    Me.ddAppointments.Properties.NullText = "[No Appointments available for Invoicing]"
                Else
                    Me.ddAppointments.Properties.NullText = "[Select an Appointment Date/Time]"
                End If
            ElseIf IsNothing(Me.ddAppointments.EditValue) Then
                Me.ddAppointments.Properties.NullText = "[Not Applicable]"
            End If

            btnAdd.Enabled = True

        Else
            btnAdd.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The new client is written to the addition object before appointments reload, because
    ''' GetAppointments reads ReferencedClientGUID. An appointment already selected is not cleared
    ''' here.
    ''' </summary>
    Private Sub ddClient_EditValueChanged(sender As Object, e As EventArgs) Handles ddClient.EditValueChanged

        Me._invoiceItemAddition.ReferencedClientGUID = ddClient.EditValue
        GetAppointments()

    End Sub

End Class
End Namespace
