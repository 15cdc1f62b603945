' Drives a single-client SMS form through the ISMSSingle view. The constructor fills the view's
' client and template lists, and SendMessage checks settings, normalizes the typed mobile number
' and sends the message. One SMSHelper instance is created first and handed to the uSMS sender, so
' the account check and the reply option come from the object the sender was built with. Sending
' goes through uSMS.SendMessage, or through an email-to-SMS gateway when the provider is SMSGlobal
' with replies set to 1. Every failure is shown in a message box and returned as False.
Imports vellaLix.UI.SMSHelper
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Namespace vellaLix.UI

    Public Class SMSSinglePresenter

        ''' <summary>
        ''' Stored from the constructor argument and used by every later member to read input and
        ''' push lists.
        ''' </summary>
        Dim _view As ISMSSingle
        Dim _SMS As uSMS
        Dim _smsHelper As SMSHelper

        ''' <summary>
        ''' The helper must exist before uSMS is built, since uSMS receives it in its constructor.
        ''' </summary>
        Sub New(ByVal view As ISMSSingle)

            _view = view
            _smsHelper = New SMSHelper()
            _SMS = New uSMS(_smsHelper)
            FillClientList()

            ' Templates are loaded in their own new UnitOfWork on the default XPO data layer,
            ' filtered by ContactTypeID 3.
            Dim tlist As New XPCollection(Of Data.Templates)(New UnitOfWork(XpoDefault.DataLayer), DevExpress.Data.Filtering.CriteriaOperator.Parse("ContactTypeID = 3"))
            view.SMSTemplateList = tlist

        End Sub

        Private Sub FillClientList()

            ' The five False flags are passed as they stand; the returned collection goes straight
            ' to the view.
            Dim clientList As ICollection(Of UserVisibleClientList) = PermissionsManager.ClientList(False, False, False, False, False)
            _view.ClientList = clientList

        End Sub

        ''' <summary>
        ''' Checks run in order: account details, then connectivity, then number formatting, so even
        ''' an empty number needs a working connection to return True.
        ''' </summary>
        Function SendMessage(ByVal ClientGUID As Guid) As Boolean

            If _smsHelper.SMSDetailsEntered = False Then
                XtraMessageBox.Show("SMS Account Information has not been entered in the Options form.",
                                    "SMS Account Details Check",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation)
                Return False
            End If

            If Not _SMS.CheckInternet Then
                XtraMessageBox.Show(String.Format("Unable to connect to the SMS Service Provider.{0}Please check your " &
                                                  "internet connection is active and double check that the SMS Account details " &
                                                  "(inc username and password) are correctly entered.", vbNewLine), "Connection Test",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation)
                Return False
            End If

            Try
                With _SMS
                    Dim MobileNumber As String = _view.MobileNumber
                    ' Only "+" is removed before the empty check, so a number made only of spaces
                    ' is not treated as empty here.
                    MobileNumber = Replace(MobileNumber, "+", "")
                    If String.Empty.Equals(MobileNumber) Then
                        Return True 'so that it is considered 'successful' even though no sms was sent due to empty phone number
                    End If
                    ' Up to two leading zeros are stripped. For example, "07700 900123" with
                    ' CountryID "44" becomes "7700 900123", then "447700 900123", then
                    ' "447700900123" once spaces are removed.
                    If MobileNumber.StartsWith("0") Then
                        MobileNumber = Mid(MobileNumber, 2)
                    End If
                    If MobileNumber.StartsWith("0") Then
                        MobileNumber = Mid(MobileNumber, 2)
                    End If
                    ' The prefix test runs before spaces, "*" and "-" are removed, so separators
                    ' inside the country code can still cause a second prefix.
                    If Not MobileNumber.StartsWith(_view.CountryID) Then
                        MobileNumber = _view.CountryID & MobileNumber
                    End If
                    MobileNumber = Replace(MobileNumber, " ", "")
                    MobileNumber = Replace(MobileNumber, "*", "")
                    MobileNumber = Replace(MobileNumber, "-", "")
                    .Sendername = My.MyApplication.MPS.SMSHeader
                    Dim msg As String = ""
                    ' For a provider not listed here, msg stays empty, and the check below treats
                    ' that as success.
                    Select Case .SMSProvider
                        Case ApplicationEnums.SMSProvider.SMSAsia,
                             ApplicationEnums.SMSProvider.Intergage,
                             ApplicationEnums.SMSProvider.VoipMS,
                             ApplicationEnums.SMSProvider.Transmit,
                             ApplicationEnums.SMSProvider.SMSGlobal,
                             ApplicationEnums.SMSProvider.ThaiBulkSMS,
                             ApplicationEnums.SMSProvider.SMSPortal,
                             ApplicationEnums.SMSProvider.Mosms,
                             ApplicationEnums.SMSProvider.ShadowSMS

                            If (My.MyApplication.MPS.SMSProvider = "SMSGlobal") AndAlso (My.MyApplication.MPS.SMSGlobalReplies = 1) Then 'Use the Email2SMS Gateway instead

                                Dim Email As New MPPresenter.uEmail(My.MyApplication.MPS)
                                ' The cleaned number becomes the mailbox part of the gateway
                                ' address.
                                Dim GateWayAddress As String = String.Format("{0}@email.smsglobal.com", MobileNumber)
                                Email.Sendername = "Clinic Messaging"
                                Email.AdhocEmailSubjectLine = "Clinic Messaging Adhoc SMS"
                                Email.SMTPServer = My.MyApplication.MPS.SMTPServer
                                Email.SMTPSendFromAddress = My.MyApplication.MPS.UserEmailAddress
                                Email.SMTPSendFromName = "Clinic Messaging"
                                Email.SMTPUsername = My.MyApplication.MPS.SMTPUsername
                                Email.SMTPPassword = My.MyApplication.MPS.SMTPPassword
                                Email.UseSSL = My.MyApplication.MPS.SMTPUseSSL
                                Email.SMTPPort = My.MyApplication.MPS.SMTPPort
                                Dim TO_list As New List(Of String)
                                TO_list.Add(GateWayAddress)
                                If Email.SendEmailEx(TO_list, _view.Message, uEmail.EmailMessageType.Adhoc, Nothing, False, True, "") = False Then
                                    msg = "ERR"
                                Else
                                    msg = "EMAIL2SMS_OK"
                                    ' MessageBody is set on the uSMS object before
                                    ' AddToContactHistory, which is not given the message text as
                                    ' an argument.
                                    .MessageBody = _view.Message
                                    .AddToContactHistory(ClientGUID, Nothing, MobileNumber, CalledFromTasks:=False)
                                    XtraMessageBox.Show("Message successfully sent", "Message sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If

                            Else 'regular

                                ' The provider result is a string, and only a leading "ERR" marks
                                ' it as a failure.
                                msg = .SendMessage(_view.Message, MobileNumber, _SMS.Sendername, ClientGUID, Nothing, False, _smsHelper.ReplyOption)

                            End If

                    End Select
                    ' Email failures set msg to the bare text "ERR", so that is all the error box
                    ' shows in that case.
                    If msg.StartsWith("ERR") Then
                        XtraMessageBox.Show(msg,
                                            "Error sending message",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Error)
                        Return False
                    Else
                        Return True
                    End If
                End With
            Catch ex As Exception
                ' Any exception raised while formatting or sending ends up here and yields False.
                XtraMessageBox.Show(String.Format("Error sending SMS - Message Details:{0}{1}", vbNewLine, ex.Message),
                                        "SMS Error",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Uses the ClientGUID currently held by the view, not the one passed to SendMessage.
        ''' </summary>
        Sub GetMobileNumbers()

            _view.MobileNumberList = _SMS.GetMobilePhones(_view.ClientGUID)

        End Sub

    End Class

End Namespace
