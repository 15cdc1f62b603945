' Edits an existing third-party billing client or creates a new one, acting as the view for a
' presenter that reads and writes the client's addresses, phones and email. The view interface
' also has setters that fill the postcode and payment type lookups. The constructor receives the
' grid's collection and selected client. On load, the presenter is created, a new record is added
' when none was selected, and the editors are filled from the record. OK copies editor values back
' during validation and then saves. Cancel drops changes in the presenter's session.
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.Data


Namespace vellaLix.UI
Public Class ThirdPartyAddition
    Implements vellaLix.MPPresenter.IThirdPartyAddition

    ''' <summary>
    ''' Created in the Load handler, not the constructor, and used afterwards by loading, validation
    ''' and cancel.
    ''' </summary>
    Private presenter As ThirdPartyAdditionPresenter

    Private _clientList As XPCollection(Of Client)
    Private _clientRecord As Client

    Public Property ClientList As XPCollection(Of Data.Client) Implements IThirdPartyAddition.ClientList
        Get
            Return _clientList
        End Get
        Set(value As XPCollection(Of Client))
            _clientList = value
        End Set
    End Property

    Public Property ClientRecord As Data.Client Implements IThirdPartyAddition.ClientRecord
        Get
            Return _clientRecord
        End Get
        Set(value As Client)
            _clientRecord = value
        End Set
    End Property

    ''' <summary>
    ''' Passing Nothing as the selected client puts the form in add mode, which the Load handler
    ''' then handles.
    ''' </summary>
    Sub New(ByVal dataSourceFromGrid As XPCollection(Of Client), ByVal selectedClientFromGrid As Client)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _clientList = dataSourceFromGrid
        _clientRecord = selectedClientFromGrid

    End Sub

    Private Sub ThirdPartyAddition_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The presenter receives this form so it can reach ClientRecord and ClientList through the
        ' interface. It must exist before the record creation and editor loading below.
        presenter = New ThirdPartyAdditionPresenter(Me)

        ' In add mode, the new record is appended to the grid's own collection, so the grid's data
        ' source holds it as soon as the form loads.
        If _clientRecord Is Nothing Then
            _clientRecord = presenter.CreateNewThirdPartyRecord()
            _clientList.Add(_clientRecord)
        End If

        LoadDataToEditors()
        Me.Text = "Third Party Biller - Editing"

    End Sub

    Public WriteOnly Property PostcodeList As XPCollection(Of Postcode) Implements IThirdPartyAddition.PostcodeList
        Set(value As XPCollection(Of Postcode))
            ' ValueMember "This" makes EditValue the Postcode object itself. This matches
            ' assigning homeAddress.Postcode on load and passing EditValue to SetClientAddress on
            ' save.
            Dim lookupProperties As RepositoryItemLookUpEdit = PostcodeIDLookUpEdit.Properties
            lookupProperties.DataSource = value
            lookupProperties.DisplayMember = "Suburb"
            lookupProperties.ValueMember = "This"
            lookupProperties.ShowHeader = False
        End Set
    End Property

    ''' <summary>
    ''' The record is saved only when validation succeeds. If Save throws, the message is shown and
    ''' the form stays open without setting DialogResult.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If ValidateThirdParty() Then
            Try
                _clientRecord.Save()
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error Saving Details", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub LoadDataToEditors()
        FirstNameTextEdit.Text = _clientRecord.FirstName
        LastNameTextEdit.Text = _clientRecord.LastName
        NotesMemoEdit.Text = _clientRecord.Notes
        ddPreferredPaymentMethod.EditValue = _clientRecord.PreferredPaymentTypeGUID

        ' Contact details are fetched by type name ("Home", "Work", "Fax"). When one is missing,
        ' its editors keep whatever they held before.
        Dim homeAddress As Address = presenter.GetClientAddress("Home")
        If homeAddress IsNot Nothing Then
            AddressLine1TextEdit.Text = homeAddress.AddressLine1
            AddressLine2TextEdit.Text = homeAddress.AddressLine2
            PostcodeIDLookUpEdit.EditValue = homeAddress.Postcode
        End If

        Dim workPhone As Phone = presenter.GetClientPhone("Work")
        If workPhone IsNot Nothing Then PhoneNoTextEdit.Text = workPhone.PhoneNo

        Dim clientEmail As Email = presenter.GetClientEmail()
        If clientEmail IsNot Nothing Then EmailAddressTextEdit.Text = clientEmail.EmailAddress

        Dim faxPhone As Phone = presenter.GetClientPhone("Fax")
        If faxPhone IsNot Nothing Then PhoneNoTextEdit1.Text = faxPhone.PhoneNo

    End Sub

    ''' <summary>
    ''' Validation also copies editor values into the record and into the presenter. A later check
    ''' returning False can therefore leave earlier fields already written, such as the names when
    ''' the address check fails.
    ''' </summary>
    Private Function ValidateThirdParty() As Boolean

        Try

            If String.IsNullOrEmpty(FirstNameTextEdit.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("First Name or Organisation field must be filled in before saving", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Else
                _clientRecord.FirstName = FirstNameTextEdit.Text
            End If

            _clientRecord.LastName = LastNameTextEdit.Text
            _clientRecord.Notes = NotesMemoEdit.Text

            If ddPreferredPaymentMethod.EditValue IsNot Nothing Then _clientRecord.PreferredPaymentTypeGUID = ddPreferredPaymentMethod.EditValue

            ' Address lines and suburb must be given together. For example, Line1 "12 Main St"
            ' with no suburb fails here, and a suburb with both lines empty fails on the next
            ' branch. When all three are empty, no home address is set.
            If (AddressLine1TextEdit.Text <> "" Or AddressLine2TextEdit.Text <> "") AndAlso IsNothing(PostcodeIDLookUpEdit.EditValue) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Suburb field must be filled in before saving, if you have entered Address Line1 or Address Line2", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf PostcodeIDLookUpEdit.EditValue IsNot Nothing AndAlso AddressLine1TextEdit.Text = "" AndAlso AddressLine2TextEdit.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Address Line1 or Address Line2 must be filled in before saving, if you have entered ASuburb field", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Else
                If (AddressLine1TextEdit.Text <> "" Or AddressLine2TextEdit.Text <> "") AndAlso PostcodeIDLookUpEdit.EditValue IsNot Nothing Then presenter.SetClientAddress("Home", AddressLine1TextEdit.Text, AddressLine2TextEdit.Text, PostcodeIDLookUpEdit.EditValue)
            End If

            ' Work phone, email and fax are passed to the presenter on every successful pass, even
            ' when their editors are empty.
            presenter.SetClientPhone("Work", PhoneNoTextEdit.Text)
            presenter.SetClientEmail(EmailAddressTextEdit.Text)
            presenter.SetClientPhone("Fax", PhoneNoTextEdit1.Text)

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error Validating Information - please check all fields" & vbCrLf & ex.Message, "Unable to validate entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Return True

    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Unsaved changes in the presenter's session are discarded. DialogResult is not set to OK,
        ' so the caller can tell the edit was not saved.
        presenter.DataSession.DropChanges()
        Me.Close()
    End Sub

    Public WriteOnly Property PaymentTypeList As XPCollection(Of PaymentTypes) Implements IThirdPartyAddition.PaymentTypeList
        Set(value As XPCollection(Of PaymentTypes))
            Dim lookupProperties As RepositoryItemLookUpEdit = Me.ddPreferredPaymentMethod.Properties
            lookupProperties.DisplayMember = "PaymentType"
            ' ValueMember is PaymentTypeGUID, so EditValue holds the GUID that is copied into
            ' PreferredPaymentTypeGUID.
            lookupProperties.ValueMember = "PaymentTypeGUID"
            lookupProperties.DataSource = value
            lookupProperties.ShowHeader = False
        End Set
    End Property

    Private Sub ddPreferredPaymentMethod_KeyDown(sender As Object, e As KeyEventArgs) Handles ddPreferredPaymentMethod.KeyDown
        ' Delete clears the lookup by setting DBNull.Value. DBNull.Value is not Nothing, so the
        ' check before copying to PreferredPaymentTypeGUID still passes and the value is assigned.
        If e.KeyCode = Keys.Delete Then
            Me.ddPreferredPaymentMethod.EditValue = DBNull.Value
        End If
    End Sub

End Class
End Namespace
