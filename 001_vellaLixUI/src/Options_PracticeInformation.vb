Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class Options_PracticeInformation
    Implements IOptionsBase
    Implements IOptions_PracticeInformation

    Private presenter As Options_PracticeInformationPresenter
    Private _divisionOfGeneralPractice As String
    ''' <summary>
    ''' Call this only once per instance. A second call would add a second binding to the same
    ''' EditValue property, which WinForms rejects.
    ''' </summary>
    Public Sub LoadSettings() Implements IOptionsBase.LoadSettings
        Call GetLocations()

        Call GetDivisionOfGeneralPractice()

        Call GetPostcodes()

        With My.MyApplication.MPS
            PracticeHealthIdentifierTextEdit.EditValue = .PracticeHPIO
            txtABN.Text = .ABN
        End With
        If String.IsNullOrEmpty(txtABN.Text) Then
            txtABN.Text = My.MyApplication.MPS.ABN
        End If
        teBankName.Text = CalteBex.Config.getDBOptionValue("Bank_Name", "")
        teBankSuburb.Text = CalteBex.Config.getDBOptionValue("Bank_Suburb", "")
        teBSBNumber.Text = CalteBex.Config.getDBOptionValue("Bank_BSB", "")
        teBankAccountNumber.Text = CalteBex.Config.getDBOptionValue("Bank_Account_Number", "")
        teBankAccountName.Text = CalteBex.Config.getDBOptionValue("Bank_Account_Name", "")
        PracticeNameTextEdit.EditValue = CalteBex.Config.getDBOptionValue("PracticeName", "Not Set")
        ' Falls back to "10" when no rate is stored. The editor is read-only, so the saved rate is
        ' whatever was loaded.
        txtGSTRate.EditValue = CalteBex.Config.getDBOptionValue("GSTRate", "10")
        txtNDISRegistrationNumber.EditValue = CalteBex.Config.getDBOptionValue("NDISRegistrationNumber", "")

        'locations
        LocationTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "Location")
        LocationAddressLine1TextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationAddressLine1")
        LocationAddressLine2TextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationAddressLine2")
        ' The designer sets the lookup's ValueMember to "This", so this binding must supply the
        ' Postcode object itself, which the "!" suffix does, rather than its key.
        PostcodeIDLookUpEdit.DataBindings.Add("EditValue", LocationsBindingSource, "Postcode!")
        LocationPhoneTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationPhone")
        LocationFaxTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationFax")
        LocationEmailTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationEmail")
        LocationColourColorEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationColour")
        txtLocationAbbreviation.DataBindings.Add("EditValue", LocationsBindingSource, "LocationAbbreviation")
        ddLocationType.DataBindings.Add("EditValue", LocationsBindingSource, "LocationTypeCode")
        chkLocationInactive.DataBindings.Add("EditValue", LocationsBindingSource, "LocationInactive")
        LocationIDTextEdit.DataBindings.Add("EditValue", LocationsBindingSource, "LocationID")
    End Sub

    Public Sub SaveSettings() Implements IOptionsBase.SaveSettings
        With My.MyApplication.MPS
            .PracticeHPIO = CStr(PracticeHealthIdentifierTextEdit.EditValue)
            .ABN = txtABN.Text
            ' The ABN goes to both the settings object and the "Bank_ABN" option, but loading
            ' reads only the settings object.
            CalteBex.Config.setDBOptionValue("Bank_ABN", txtABN.Text)
            CalteBex.Config.setDBOptionValue("Bank_Name", teBankName.Text)
            CalteBex.Config.setDBOptionValue("Bank_Suburb", teBankSuburb.Text)
            CalteBex.Config.setDBOptionValue("Bank_BSB", teBSBNumber.Text)
            CalteBex.Config.setDBOptionValue("Bank_Account_Number", teBankAccountNumber.Text)
            CalteBex.Config.setDBOptionValue("Bank_Account_Name", teBankAccountName.Text)
            CalteBex.Config.setDBOptionValue("GSTRate", txtGSTRate.Text)
            .PracticeName = PracticeNameTextEdit.Text
            CalteBex.Config.setDBOptionValue("PracticeName", PracticeNameTextEdit.Text)
            CalteBex.Config.setDBOptionValue("NDISRegistrationNumber", txtNDISRegistrationNumber.Text)
        End With
    End Sub

    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges
        Try
            ' Commits any pending edits on the current location row to the model before the
            ' presenter saves. Without this, the last typed change would be lost.
            LocationsBindingSource.EndEdit()

            presenter.ApplyChanges()
            UpdateDivisionOfGP()
            SaveSettings()

        Catch ex As Exception

        End Try
    End Function

    Private Sub GetLocations()
        ' Binding is suspended while the data source is swapped, so the bound editors refresh once
        ' against the new list.
        LocationsBindingSource.SuspendBinding()
        LocationsBindingSource.DataSource = presenter.ModelLocations
        LocationsBindingSource.ResumeBinding()
        ddLocationType.Properties.DataSource = presenter.ModelLocationTypes
        ' Both members use the code, so the dropdown shows the same value that is stored on the
        ' location.
        ddLocationType.Properties.ValueMember = "LocationTypeCode"
        ddLocationType.Properties.DisplayMember = "LocationTypeCode"

    End Sub

    Public WriteOnly Property PostcodeList As DevExpress.Xpo.XPCollection(Of Data.Postcode) Implements IOptions_PracticeInformation.PostcodeList
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Postcode))
            PostcodeIDLookUpEdit.Properties.DataSource = value
        End Set
    End Property

    Private Sub GetDivisionOfGeneralPractice()
        _divisionOfGeneralPractice = presenter.GetDivisionOfGeneralPractice
        txtDivisionOfGP.Text = _divisionOfGeneralPractice
    End Sub

    Private Sub PracticeHPIOTextEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PracticeHealthIdentifierTextEdit.Validating
        HIServiceFormHelper.Validate_HealthIdentifier(Me.PracticeHealthIdentifierTextEdit, Me.OptionsErrorProvider, True)
    End Sub

    ''' <summary>
    ''' The validators only flag the error provider. They leave e.Cancel alone, so focus can still
    ''' leave an invalid field.
    ''' </summary>
    Private Sub LocationTextEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles LocationTextEdit.Validating
        FormHelperModule.Validate_EmptyStringRule(Me.LocationTextEdit, Me.OptionsErrorProvider)
    End Sub

    Private Sub PostcodeIDLookUpEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PostcodeIDLookUpEdit.Validating
        FormHelperModule.Validate_EmptyStringRule(Me.PostcodeIDLookUpEdit, Me.OptionsErrorProvider)
    End Sub

    Property DivisionOfGeneralPractice As String Implements IOptions_PracticeInformation.DivisionOfGeneralPractice
        Get
            Return _divisionOfGeneralPractice

        End Get
        Set(value As String)
            _divisionOfGeneralPractice = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the field in step with the editor, so the presenter reads the current text through
    ''' DivisionOfGeneralPractice.
    ''' </summary>
    Private Sub txtDivisionOfGP_TextChanged(sender As Object, e As EventArgs) Handles txtDivisionOfGP.TextChanged
        _divisionOfGeneralPractice = txtDivisionOfGP.Text
    End Sub
    Private Sub Options_PracticeInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The presenter is created only here, so LoadSettings and ApplyChanges must not run before
        ' Load. Otherwise they dereference a null presenter.
        presenter = New Options_PracticeInformationPresenter(Me)

    End Sub

    Private Sub GetPostcodes()
        Me.PostcodeList = presenter.ModelPostcodes

    End Sub

    Private Sub UpdateDivisionOfGP()
        presenter.Update_DivisionOfGP()
    End Sub

End Class

End Namespace
