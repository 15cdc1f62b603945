' Shows a dialog where the user chooses whether an invoice is for the client or for a third party,
' and if a third party, which one. On Load the form creates a CreateInvoicePresenter and passes
' itself in, and that presenter works with the form through the ICreateInvoice properties: the
' third-party list, the selected GUIDs and the invoice type. Choosing invoice type 3 shows and
' enables the third-party drop-down. OK closes the dialog with DialogResult.OK only after a third
' party is chosen for that type.
Option Explicit On
Imports DevExpress.XtraEditors
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class CreateInvoice
  Implements MPPresenter.ICreateInvoice

  Private Sub rgrpInvoiceType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgrpInvoiceType.EditValueChanged

    ' Only values 1 and 3 are handled; any other value leaves the drop-down's visibility and
    ' enabled state unchanged.
    Select Case CInt(rgrpInvoiceType.EditValue)

      Case 1
        dd3rdPartyLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        dd3rdParty.Enabled = False

      Case 3
        dd3rdPartyLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        dd3rdParty.Enabled = True

    End Select

  End Sub

#Region " Property Access "
  WriteOnly Property ThirdPartyList() As DevExpress.Xpo.XPCollection(Of Client) Implements ICreateInvoice.ThirdPartyList
    Set(ByVal value As DevExpress.Xpo.XPCollection(Of Client))

      With dd3rdParty.Properties
        .ValueMember = "ClientGUID"
        .DisplayMember = "ClientFirstLastName"
      End With
      ' Hides the ClientLastFirstName column, so the list shows only first-last names.
      dd3rdParty.Properties.Columns("ClientLastFirstName").Visible = False

      ' Adds a first-name ascending sort to the collection before it is bound as the data source.
      value.Sorting.Add(New DevExpress.Xpo.SortProperty(Client.Fields.FirstName, DevExpress.Xpo.DB.SortingDirection.Ascending))

      dd3rdParty.Properties.DataSource = value

    End Set
  End Property

  Property ClientOrThirdPartyInvoice() As ApplicationEnums.ClientType Implements ICreateInvoice.ClientOrThirdPartyInvoice
    Get
      Return rgrpInvoiceType.EditValue
    End Get
    Set(ByVal value As ApplicationEnums.ClientType)
      rgrpInvoiceType.EditValue = value
    End Set
  End Property

  Property ThirdPartyGUID() As Guid Implements ICreateInvoice.ThirdPartyGUID
    Get
      ' When nothing is selected, Nothing converts to Guid.Empty for this Guid result.
      Return If(dd3rdParty.EditValue Is Nothing, Nothing, CType(dd3rdParty.EditValue, Guid))
    End Get
    Set(ByVal value As Guid)
      dd3rdParty.EditValue = value
    End Set
  End Property

#End Region

  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

    If ClientOrThirdPartyInvoice = 3 Then

      ' Passes only when a non-empty GUID is selected.
      If Not IsNothing(ThirdPartyGUID) AndAlso
        Not Guid.Empty.Equals(ThirdPartyGUID) Then
        'do nothing

      Else

        XtraMessageBox.Show("Please select a Third Party to be Invoiced before continuing",
                            "Third Party not selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        ' Leaves the dialog open with DialogResult unset, so the user can pick a third party and
        ' press OK again.
        Exit Sub     'out of handler

      End If

    End If

    Me.DialogResult = System.Windows.Forms.DialogResult.OK

    Me.Close()

  End Sub

  Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    Me.Close()

  End Sub

  Private Sub CreateInvoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    Me.Icon = My.Resources.bpa
    presenter = New CreateInvoicePresenter(Me)

  End Sub

  Property ClientGUID() As System.Guid Implements MPPresenter.ICreateInvoice.ClientGUID
    Get
      Return _clientGUID
    End Get
    Set(ByVal Value As System.Guid)
      _clientGUID = Value
    End Set
  End Property
  Private _clientGUID As Guid
  Private presenter As CreateInvoicePresenter

  ''' <summary>
  ''' Stores the client GUID before Load runs, so it is already set when the presenter is created.
  ''' </summary>
  Sub New(clientGUID As Guid)
    MyBase.New()
    InitializeComponent()
    _clientGUID = clientGUID
  End Sub


  WriteOnly Property ThirdPartyBillableGUID() As Guid Implements ICreateInvoice.ThirdPartyBillableGUID
    Set(ByVal value As Guid)

      dd3rdParty.EditValue = value

      ' A non-empty GUID switches to type 3, and the EditValueChanged handler then shows the
      ' drop-down. Guid.Empty switches to type 1 and hides it.
      If Not Guid.Empty.Equals(value) Then
        rgrpInvoiceType.EditValue = 3
      Else
        rgrpInvoiceType.EditValue = 1
      End If

    End Set
  End Property

End Class
End Namespace
