Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The user's Google calendar settings that Options_Users binds and MPGCal reads: the Google
    ''' login, the calendar's id, and the access code (kept encrypted in GooglePwd).
    ''' </summary>
    Partial Public Class Users
        Private fGoogleLogin As String
        <Size(255)>
        Public Property GoogleLogin() As String
            Get
                Return fGoogleLogin
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GoogleLogin", fGoogleLogin, value)
            End Set
        End Property
        Private fGCalId As String
        <Size(255)>
        Public Property GCalId() As String
            Get
                Return fGCalId
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GCalId", fGCalId, value)
            End Set
        End Property

        ''' <summary>
        ''' The access code in clear; stored encrypted in GooglePwd (empty when there is none).
        ''' </summary>
        <NonPersistent()>
        Public Property UnEncryptedGooglePW() As String
            Get
                If String.IsNullOrEmpty(GooglePwd) Then Return ""
                Return CalteBex.Config.Decrypt(GooglePwd, True)
            End Get
            Set(ByVal value As String)
                GooglePwd = If(String.IsNullOrEmpty(value), Nothing, CalteBex.Config.Encrypt(value, True))
            End Set
        End Property
    End Class
End Namespace
