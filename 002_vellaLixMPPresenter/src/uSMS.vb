Imports System.Linq
Imports System.Net.NetworkInformation
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data
Imports vellaLix.MPHL7.SMSCentralXML

''' <summary>
''' Sends SMS through the provider the settings name, by way of its SMSInfo class (ISMSInfo), and
''' records what was sent in the client's contact history. Username and Password start as the
''' provider's login and may be replaced (the Reminders options page tests other values).
''' </summary>
Public Class uSMS
    Implements ISMS

    Private Const CONTACT_TYPE_SMS As String = "SMS"

    Private ReadOnly _helper As ISMSHelper
    Private _lastMessageID As String

    Public Sub New(ByVal helper As ISMSHelper)
        _helper = helper
        Username = helper.SMSUsername
        Password = helper.SMSPassword
    End Sub

    Public Property Username As String Implements ISMS.Username
    Public Property Password As String Implements ISMS.Password
    Public Property Sendername As String
    Public Property ClientGUID As Guid
    Public Property MessageBody As String

    ''' <summary>
    ''' The provider's SMSInfo class, logged in with Username and Password.
    ''' </summary>
    Private Function Provider() As ISMSInfo
        Select Case _helper.Provider
            Case ApplicationEnums.SMSProvider.SMSCentral
                Return New SMSInfoSMSCentral(Me)
            Case ApplicationEnums.SMSProvider.MessageMedia
                Return New SMSInfoMessageMedia(Me)
        End Select
        Throw New NotSupportedException(String.Format("Sending through {0} is not available.", _helper.Provider))
    End Function

    ''' <summary>
    ''' True when this computer has a working network connection.
    ''' </summary>
    Public Function CheckInternet() As Boolean
        Return NetworkInterface.GetIsNetworkAvailable() AndAlso
            NetworkInterface.GetAllNetworkInterfaces().Any(Function(n) n.OperationalStatus = OperationalStatus.Up AndAlso
                                                                      n.NetworkInterfaceType <> NetworkInterfaceType.Loopback)
    End Function

    ''' <summary>
    ''' The provider's balance, or "Not Available" when no login is set or the provider can't be
    ''' asked.
    ''' </summary>
    Public Function GetSMSBalance() As String
        If Not _helper.SMSDetailsEntered() Then Return "Not Available"
        Try
            Return Provider().QueryBalance()
        Catch ex As Exception
            Return "Not Available"
        End Try
    End Function

    ''' <summary>
    ''' Sends one message. The answer is the provider's message id, or text starting with "ERR"
    ''' when the message was not sent. A real message (not a test) to a known client is recorded
    ''' in the client's contact history.
    ''' </summary>
    Public Function SendMessage(ByVal message As String, ByVal mobileNumber As String, ByVal senderName As String,
                                ByVal clientGUID As Guid, ByVal referralGUID As Guid, ByVal isTest As Boolean, ByVal replyOption As Integer) As String
        If String.IsNullOrWhiteSpace(mobileNumber) Then Return "ERR No mobile number"
        If String.IsNullOrEmpty(message) Then Return "ERR No message text"
        Dim result As String
        Try
            result = Provider().SendMsg(message, mobileNumber, senderName, replyOption)
        Catch ex As Exception
            Return "ERR " & ex.Message
        End Try
        If String.IsNullOrEmpty(result) Then Return "ERR No answer from the SMS provider"
        If result.StartsWith("ERR", StringComparison.Ordinal) Then Return result

        _lastMessageID = result
        If Not isTest AndAlso clientGUID <> Guid.Empty Then
            MessageBody = message
            AddToContactHistory(clientGUID, referralGUID, mobileNumber, False)
        End If
        Return result
    End Function

    ''' <summary>
    ''' The client's mobile numbers.
    ''' </summary>
    Public Function GetMobilePhones(ByVal clientGUID As Guid) As ArrayList
        Dim numbers As New ArrayList()
        Using uow As New UnitOfWork
            Dim client As Client = uow.GetObjectByKey(Of Client)(clientGUID)
            If client Is Nothing Then Return numbers
            For Each p As Phone In client.Phones
                If p.PhoneType IsNot Nothing AndAlso p.PhoneType.IsMobilePhoneType AndAlso Not String.IsNullOrWhiteSpace(p.PhoneNo) Then
                    numbers.Add(p.PhoneNo)
                End If
            Next
        End Using
        Return numbers
    End Function

    ''' <summary>
    ''' Records the message (MessageBody) sent to the mobile number in the client's contact
    ''' history, with the provider's message id so that its delivery can be checked.
    ''' CalledFromTasks marks a message sent from a task, which is completed when sent.
    ''' </summary>
    Public Sub AddToContactHistory(ByVal clientGUID As Guid, ByVal referralGUID As Guid, ByVal mobileNumber As String, ByVal CalledFromTasks As Boolean)
        Using uow As New UnitOfWork
            Dim client As Client = uow.GetObjectByKey(Of Client)(clientGUID)
            If client Is Nothing Then Return
            Dim contact As New Contacts(uow)
            contact.Client = client
            contact.ContactTypes = uow.FindObject(Of ContactTypes)(New BinaryOperator("ContactType", CONTACT_TYPE_SMS))
            contact.ContactDate = Today
            contact.ContactTime = Now
            contact.MessageDetail = String.Format("SMS to {0}: {1}", mobileNumber, MessageBody)
            contact.SMSMsgID = _lastMessageID
            contact.ReferralGUID = referralGUID
            contact.Completed = CalledFromTasks
            If PermissionsManager.CurrentUser IsNot Nothing Then contact.UserID = PermissionsManager.CurrentUser.UserID
            uow.CommitChanges()
        End Using
    End Sub

End Class
