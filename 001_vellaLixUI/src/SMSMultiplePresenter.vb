' Sends one SMS message to every selected recipient shown by the view, using `SMSHelper` for
' account settings and a `MPPresenter.uSMS` built on that same helper to do the sending.
' `SendMessage` first checks that account details exist and that the provider can be reached. It
' then loops over clients and their comma-separated mobile numbers, normalising each number before
' sending it.
Namespace vellaLix.UI
Public Class SMSMultiplePresenter
    Private _view As ISMSMultiple
    ''' <summary>
    ''' Built on the same `_smsHelper` instance, so the sender and the account checks read the same
    ''' settings.
    ''' </summary>
    Private _SMS As MPPresenter.uSMS
    Private _smsHelper As SMSHelper

    Public Sub New(ByVal view As ISMSMultiple)
        _view = view
        _smsHelper = New SMSHelper

        _SMS = New MPPresenter.uSMS(_smsHelper)

    End Sub

    Public Function SendMessage() As Boolean
        ' Stops before any network call when no account details are set, so nothing is sent
        ' partially.
        If Not _smsHelper.SMSDetailsEntered() Then
            DevExpress.XtraEditors.XtraMessageBox.Show("SMS Account Information has not been entered in the Options form.", "SMS Account Details Check", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If Not _SMS.CheckInternet() Then
            Dim NL As String = ControlChars.NewLine
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Unable to connect to the SMS Service Provider.{0}Please check your internet connection is active and double check that the SMS Account details (inc username and password) are correctly entered.", NL), "Connection Test", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' loop through the recipients
        For Each cs As Data.ClientSegment In _view.RecipientList

            If cs.IsSelected Then

                ' cater for multiple mobile phone nos
                Dim tmp As String() = cs.Client.MobilePhoneNumbers.Split(","c)

                ' send to each number in array
                For nCount As Integer = 0 To tmp.Length - 1

                    With _SMS
                        Dim strMobilePhone As String = tmp(nCount)
                        ' An empty entry, such as from a trailing comma, ends the loop for this
                        ' client, so numbers after it are skipped.
                        If String.Empty.Equals(strMobilePhone) Then Exit For
                        ' fix mobile phone number to include country code
                        If Not (strMobilePhone.Length = 11 AndAlso strMobilePhone.Substring(0, 2) = "61") Then
                            If strMobilePhone.StartsWith("0") Then
                                strMobilePhone = strMobilePhone.Substring(1, strMobilePhone.Length - 1)
                            End If
                            strMobilePhone = _smsHelper.CountryID & strMobilePhone
                        End If

                        'fix mobile phone number to remove spaces or weird characters entered by user which are not accepted by sms provider
                        strMobilePhone = Replace(strMobilePhone, " ", "")
                        strMobilePhone = Replace(strMobilePhone, "*", "")

                        .ClientGUID = cs.Client.ClientGUID
                        .MessageBody = _view.Message
                        .Sendername = My.MyApplication.MPS.SMSHeader
                        ' The sender name and `ClientGUID` are set on `_SMS` just above and then
                        ' passed back in, so they must be assigned first.
                        Dim response As String = .SendMessage(_view.Message, strMobilePhone, _SMS.Sendername, _SMS.ClientGUID, Nothing, False, _smsHelper.ReplyOption)

                        ' The first response starting with "ERR" aborts the whole run, so later
                        ' numbers and recipients are not sent.
                        If response.StartsWith("ERR") Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(response, "Error sending message", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            Return False
                        End If

                    End With

                Next
            End If

        Next

        Return False
    End Function

End Class

End Namespace
