' Provides a form for composing and sending a single SMS to one client, working through an
' SMSSinglePresenter that is created with the form itself as its argument. The ISMSSingle members
' are the form's surface toward that presenter: list properties fill the client, mobile number and
' template drop-downs, and ClientGUID, Message, MobileNumber and CountryID carry the message
' details. Choosing a client reloads that client's mobile numbers. Choosing a template fills the
' message box, with appointment tags expanded when an appointment id was given. Send runs through
' OKClose, which asks the presenter to send.
Namespace vellaLix.UI
Public Class SMSSingle
    Implements ISMSSingle

#Region " Private Members "

    Private presenter As SMSSinglePresenter
    Private AppointmentId As Guid
    Private PractitionerID As Integer
#End Region

#Region " New "

    ''' <summary>
    ''' ClientGUID is assigned before the EditValueChanged handlers are attached at the end. Its
    ''' setter writes ddClient.EditValue, so the client and template handlers do not fire during
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal _SMSClientGuid As Guid, ByVal _AppointmentId As Guid, Optional ByVal _practitionerID As Integer = 0, Optional ByVal _FullName As String = "")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        presenter = New SMSSinglePresenter(Me)

        If "".Equals(_FullName) Then
            Text = "Send SMS..."
        Else
            Text = "Send SMS - " & _FullName
        End If

        btnPrint.Visible = False
        btnApply.Visible = False
        ' Order matters here. OK takes Cancel's old spot before Cancel moves into Apply's spot,
        ' which fills the gap left by the hidden Apply button.
        btnOK.Location = btnCancel.Location
        btnCancel.Location = btnApply.Location
        btnOK.Text = "Send"

        ClientGUID = _SMSClientGuid
        AppointmentId = _AppointmentId
        PractitionerID = _practitionerID

        If Not IsNothing(ClientGUID) Then
            ' Loads the mobile numbers for the client passed in, through the presenter.
            presenter.GetMobileNumbers()
        End If
        ' Seeds the country code box from application settings. Its change handler copies the
        ' value into _countryID.
        txtCountryCode.EditValue = CStr(My.MyApplication.MPS.CountryCode)
        ' Add any initialization after the InitializeComponent() call.
        AddHandler ddClient.EditValueChanged, AddressOf ddClient_EditValueChanged
        AddHandler ddSMSTempate.EditValueChanged, AddressOf ddSMSTempate_EditValueChanged
    End Sub
#End Region

#Region " Close Routine "

    ''' <summary>
    ''' The form stays open when sending reports failure or when chkCloseAfterSend is unchecked, so
    ''' the user can send again.
    ''' </summary>
    Protected Overrides Sub OKClose()
        If ProcessMessage(ClientGUID) Then
            If chkCloseAfterSend.Checked Then
                Me.Close()
            End If
        End If
    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' 160 characters is the limit for the warning. At 160 the label stays black and regular; at
    ''' 161 it turns red and bold and lblWarning appears.
    ''' </summary>
    Private Sub txtMsg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMsg.TextChanged
        lblSMSCharCount.Text = txtMsg.Text.Length.ToString
        If txtMsg.Text.Length <= 160 Then
            lblSMSCharCount.ForeColor = Color.Black
            lblSMSCharCount.Font = New Font(lblSMSCharCount.Font.FontFamily, lblSMSCharCount.Font.Size, FontStyle.Regular)
            lblWarning.Visible = False
        Else
            lblSMSCharCount.ForeColor = Color.Red
            lblSMSCharCount.Font = New Font(lblSMSCharCount.Font.FontFamily, lblSMSCharCount.Font.Size, FontStyle.Bold)
            lblWarning.Visible = True
        End If

        ' Keeps _message in step with the text box so the Message property returns what is on
        ' screen, including template text written by code.
        _message = txtMsg.Text

    End Sub

    Protected Overrides Sub CancelEdit()
        Me.Close()
    End Sub

#End Region

#Region " Helper Methods "

    Private Function ProcessMessage(ByVal ClientGUID As Guid) As Boolean
        Return presenter.SendMessage(ClientGUID)
    End Function

#End Region

#Region "SingleSMS Interface"

    Private _clientGUID As Guid
    Public Property ClientGUID() As Guid Implements ISMSSingle.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(ByVal lgUID As Guid)
            ' The equality check stops a loop. Writing ddClient.EditValue raises
            ' ddClient_EditValueChanged, which assigns ClientGUID again with the same value and so
            ' does not write back.
            If _clientGUID <> lgUID Then
                _clientGUID = lgUID
                ddClient.EditValue = _clientGUID
            End If
        End Set
    End Property

    Private _countryID As String
    Public Property CountryID() As String Implements ISMSSingle.CountryID
        Get
            ' Falls back to the configured country code when the box was never set or was cleared.
            If IsNothing(_countryID) OrElse _countryID = String.Empty Then
                Return My.MyApplication.MPS.CountryCode.ToString()
            Else
                Return _countryID
            End If
        End Get
        Set(ByVal value As String)
            _countryID = value
        End Set
    End Property


    Private _message As String
    Public Property Message() As String Implements ISMSSingle.Message
        Get
            Return _message
        End Get
        Set(ByVal value As String)
            _message = value
        End Set
    End Property

    Public Property MobileNumber() As String Implements ISMSSingle.MobileNumber
        Get
            Return ddMobileNumber.SelectedItem.ToString
        End Get
        Set(ByVal lPhoneNumber As String)
            ddMobileNumber.SelectedItem = lPhoneNumber
        End Set
    End Property

    ''' <summary>
    ''' Runs on user selection after construction. It syncs ClientGUID, retitles the form with the
    ''' client's display text and reloads the number list.
    ''' </summary>
    Private Sub ddClient_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ClientGUID = ddClient.EditValue
        Me.Text = ddClient.Properties.GetDisplayText(ClientGUID)
        presenter.GetMobileNumbers()

    End Sub

    ''' <summary>
    ''' Send stays disabled until at least one number is loaded. With several numbers, the first one
    ''' ending in "*" wins over index 0. For example, ["0400", "0411*"] selects "0411*". An empty
    ''' list leaves Send disabled and shows the placeholder text.
    ''' </summary>
    Public WriteOnly Property MobileNumberList() As ArrayList Implements ISMSSingle.MobileNumberList
        Set(ByVal value As ArrayList)
            ddMobileNumber.Properties.Items.Clear()
            ddMobileNumber.EditValue = Nothing

            btnOK.Enabled = False

            Dim newCount As Integer = value.Count
            If newCount > 0 Then
                ddMobileNumber.Properties.Items.AddRange(value)
                ddMobileNumber.SelectedIndex = 0
                If newCount > 1 Then
                    For Each item As String In ddMobileNumber.Properties.Items
                        If item.EndsWith("*") Then
                            ddMobileNumber.SelectedItem = item
                            Exit For
                        End If
                    Next
                End If
                btnOK.Enabled = True
            Else
                ddMobileNumber.Properties.NullText = "No mobile number listed"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Binds clients by ClientGUID. The display column follows the ClientNameLastFirst setting, and
    ''' an ascending sort is set only in the first-last branch.
    ''' </summary>
    Public WriteOnly Property ClientList() As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList) Implements ISMSSingle.ClientList
        Set(ByVal value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))
            With ddClient.Properties
                .DataSource = value
                .ValueMember = "ClientGUID"
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    .DisplayMember = "ClientLastFirstName"
                    .Columns("ClientFirstLastName").Visible = False
                    .Columns("ClientLastFirstName").Visible = True
                Else
                    .DisplayMember = "ClientFirstLastName"
                    .Columns("ClientLastFirstName").Visible = False
                    .Columns("ClientFirstLastName").Visible = True
                    .Columns("ClientFirstLastName").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                End If
            End With

        End Set
    End Property

    ''' <summary>
    ''' An empty box makes _countryID empty, so the CountryID getter returns the configured default
    ''' again.
    ''' </summary>
    Private Sub txtCountryCode_EditValueChanged(sender As Object, e As EventArgs) Handles txtCountryCode.EditValueChanged
        _countryID = txtCountryCode.Text
    End Sub

    Public WriteOnly Property SMSTemplateList() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Templates) Implements ISMSSingle.SMSTemplateList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Templates))
            With ddSMSTempate.Properties
                .DataSource = value
                .DisplayMember = "TemplateName"
                .ValueMember = "TemplateID"
            End With
        End Set
    End Property

    ''' <summary>
    ''' Looks up the chosen template (ContactTypeID 3 with the selected TemplateID) and the
    ''' practitioner user by PractitionerID, each through its own UnitOfWork. With a non-empty
    ''' AppointmentId, MessageTransformer replaces the tags using the practitioner's name and the
    ''' default date format; otherwise the raw template text is used. Setting txtMsg.Text raises
    ''' TextChanged, which refreshes the character count and _message.
    ''' </summary>
    Private Sub ddSMSTempate_EditValueChanged(sender As Object, e As EventArgs)
        If Not ddSMSTempate.EditValue Is Nothing Then
            Dim uowData As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
            Dim LetterTemplate As vellaLix.Data.Templates = Nothing
            Dim uow As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
            Dim fltLetterTemplate As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("ContactTypeID = 3 AND TemplateID = ?", ddSMSTempate.EditValue)
            LetterTemplate = uow.FindObject(Of Data.Templates)(fltLetterTemplate)

            Dim user As Data.Users = uowData.GetObjectByKey(Of Data.Users)(Me.PractitionerID)

            txtMsg.Text = LetterTemplate.TemplateText
            ''process tags and replace with appointment data
            ''#AppointDate#, #AppointTime#, #AppointDateTime#, #LocationName#, #AptDuration#, #AptDescription#, #MonthYear#,#ClientFirstName#
            Dim messageProcessor As New MPPresenter.MessageTransformer
            If Not Me.AppointmentId = Guid.Empty Then
                txtMsg.Text = messageProcessor.ProcessReminderMessage(LetterTemplate.TemplateText, Me.AppointmentId, user.UserFirstLastName, My.MyApplication.MPS.DefaultDateFormat)
            Else
                txtMsg.Text = LetterTemplate.TemplateText
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
