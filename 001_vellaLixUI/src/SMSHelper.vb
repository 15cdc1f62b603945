' Resolves SMS credentials and options from application settings according to the configured
' provider string. The constructor maps that string once to a provider value and reply option,
' while the username and password properties re-read it on each call, so a later provider change
' reaches the credentials but not Provider or ReplyOption. SMSDetailsEntered depends on both
' credential properties.
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class SMSHelper
    Implements ISMSHelper

    ''' <summary>
    ''' An unrecognised provider string matches no case, leaving Provider at the enum's default
    ''' value and ReplyOption at 0.
    ''' </summary>
    Public Sub New()
        Select Case My.MyApplication.MPS.SMSProvider
            Case "SMSGlobal"
                Provider = MPPresenter.ApplicationEnums.SMSProvider.SMSGLOBAL
                ReplyOption = My.MyApplication.MPS.SMSGlobalReplies
            Case "SMSCentral"
                Provider = MPPresenter.ApplicationEnums.SMSProvider.SMSCENTRAL
                ' Disabled replies give -1, otherwise 0; the next case inverts the flag's sense,
                ' so a true check-replies setting gives 0.
                ReplyOption = If(My.MyApplication.MPS.DisableAllReplies = True, -1, 0)
            Case "MessageMedia"
                Provider = MPPresenter.ApplicationEnums.SMSProvider.MESSAGEMEDIA
                ReplyOption = If(My.MyApplication.MPS.MessageMediaCheckReplies = True, 0, -1)
        End Select
    End Sub

    Private _countryID As String
    Public Property CountryID As String Implements ISMSHelper.CountryID
        Get
            ' Nothing and an empty string both count as unset, so assigning either restores the
            ' application country code.
            If IsNothing(_countryID) OrElse _countryID = String.Empty Then
                Return My.MyApplication.MPS.CountryCode
            Else
                Return _countryID
            End If
        End Get
        Set(value As String)
            _countryID = value
        End Set
    End Property

    Public Function SMSDetailsEntered() As Boolean Implements ISMSHelper.SMSDetailsEntered
        ' VB string comparison treats Nothing as equal to String.Empty, and an unknown provider
        ' yields empty strings, so both cases return False.
        If SMSPassword = String.Empty OrElse SMSUsername = String.Empty Then
            Return False
        Else
            Return True
        End If
    End Function

    Public ReadOnly Property SMSUsername As String Implements ISMSHelper.SMSUsername
        Get
            Select Case My.MyApplication.MPS.SMSProvider
                Case "SMSGlobal"
                    Return My.MyApplication.MPS.SMSAUUsername
                Case "SMSCentral"
                    ' Returns the setting when it is non-empty and an empty string otherwise,
                    ' which also turns Nothing into an empty string.
                    Return If(My.MyApplication.MPS.SMSCentralUsername <> String.Empty, My.MyApplication.MPS.SMSCentralUsername, String.Empty)
                Case "MessageMedia"
                    Return My.MyApplication.MPS.MessageMediaUsername
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Public ReadOnly Property SMSPassword As String Implements ISMSHelper.SMSPassword
        Get
            Select Case My.MyApplication.MPS.SMSProvider
                Case "SMSGlobal"
                    Return My.MyApplication.MPS.SMSAUPassword
                Case "SMSCentral"
                    Return If(My.MyApplication.MPS.SMSCentralPassword <> String.Empty, My.MyApplication.MPS.SMSCentralPassword, String.Empty)
                Case "MessageMedia"
                    ' Unlike the other providers, this password comes from a configuration call
                    ' rather than an application setting.
                    Return CalteBex.Config.getMessageMediaPassword
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Private _sMSProvider As MPPresenter.ApplicationEnums.SMSProvider
    Public Property Provider As MPPresenter.ApplicationEnums.SMSProvider Implements ISMSHelper.Provider
        Get
            Return _sMSProvider
        End Get
        Set(value As MPPresenter.ApplicationEnums.SMSProvider)
            _sMSProvider = value
        End Set
    End Property

    Private _replyOption As Integer
    Public Property ReplyOption As Integer Implements ISMSHelper.ReplyOption
        Get
            Return _replyOption
        End Get
        Set(value As Integer)
            _replyOption = value
        End Set
    End Property

End Class
End Namespace
