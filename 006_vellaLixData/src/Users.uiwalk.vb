Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The user's details that Options_Users binds and no other piece declares: iCal file, Google sync days,
    ''' online bookings, ABN and banking details, reminder templates (TemplateID, none for the practice's),
    ''' date of birth, qualifications, secure-messaging accounts, and the password in clear (kept encrypted in UserPassword).
    ''' </summary>
    Partial Public Class Users
        Private fiCalID As String
        <Size(255)>
        Public Property iCalID() As String
            Get
                Return fiCalID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("iCalID", fiCalID, value)
            End Set
        End Property
        Private fGSyncDaysFwd As Integer
        Public Property GSyncDaysFwd() As Integer
            Get
                Return fGSyncDaysFwd
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GSyncDaysFwd", fGSyncDaysFwd, value)
            End Set
        End Property
        Private fGSyncDaysPrev As Integer
        Public Property GSyncDaysPrev() As Integer
            Get
                Return fGSyncDaysPrev
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GSyncDaysPrev", fGSyncDaysPrev, value)
            End Set
        End Property
        Private fOnlineBookingDefaultDuration As Integer
        Public Property OnlineBookingDefaultDuration() As Integer
            Get
                Return fOnlineBookingDefaultDuration
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("OnlineBookingDefaultDuration", fOnlineBookingDefaultDuration, value)
            End Set
        End Property
        Private fOnlineBookingEnabled As Boolean
        Public Property OnlineBookingEnabled() As Boolean
            Get
                Return fOnlineBookingEnabled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("OnlineBookingEnabled", fOnlineBookingEnabled, value)
            End Set
        End Property
        Private fUserABN As String
        <Size(50)>
        Public Property UserABN() As String
            Get
                Return fUserABN
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserABN", fUserABN, value)
            End Set
        End Property
        Private fUserArgusPassword As String
        <Size(255)>
        Public Property UserArgusPassword() As String
            Get
                Return fUserArgusPassword
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserArgusPassword", fUserArgusPassword, value)
            End Set
        End Property
        Private fUserBankAccountName As String
        <Size(100)>
        Public Property UserBankAccountName() As String
            Get
                Return fUserBankAccountName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankAccountName", fUserBankAccountName, value)
            End Set
        End Property
        Private fUserBankAccountNumber As String
        <Size(50)>
        Public Property UserBankAccountNumber() As String
            Get
                Return fUserBankAccountNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankAccountNumber", fUserBankAccountNumber, value)
            End Set
        End Property
        Private fUserBankBSB As String
        <Size(20)>
        Public Property UserBankBSB() As String
            Get
                Return fUserBankBSB
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankBSB", fUserBankBSB, value)
            End Set
        End Property
        Private fUserBankBranch As String
        <Size(100)>
        Public Property UserBankBranch() As String
            Get
                Return fUserBankBranch
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankBranch", fUserBankBranch, value)
            End Set
        End Property
        Private fUserConfirmationSMSTemplate As Integer?
        Public Property UserConfirmationSMSTemplate() As Integer?
            Get
                Return fUserConfirmationSMSTemplate
            End Get
            Set(ByVal value As Integer?)
                SetPropertyValue("UserConfirmationSMSTemplate", fUserConfirmationSMSTemplate, value)
            End Set
        End Property
        Private fUserEmailTemplate As Integer?
        Public Property UserEmailTemplate() As Integer?
            Get
                Return fUserEmailTemplate
            End Get
            Set(ByVal value As Integer?)
                SetPropertyValue("UserEmailTemplate", fUserEmailTemplate, value)
            End Set
        End Property
        Private fUserSMSTemplate As Integer?
        Public Property UserSMSTemplate() As Integer?
            Get
                Return fUserSMSTemplate
            End Get
            Set(ByVal value As Integer?)
                SetPropertyValue("UserSMSTemplate", fUserSMSTemplate, value)
            End Set
        End Property
        Private fUserDateOfBirth As Date?
        Public Property UserDateOfBirth() As Date?
            Get
                Return fUserDateOfBirth
            End Get
            Set(ByVal value As Date?)
                SetPropertyValue("UserDateOfBirth", fUserDateOfBirth, value)
            End Set
        End Property
        Private fUserReferralNetAccount As String
        <Size(255)>
        Public Property UserReferralNetAccount() As String
            Get
                Return fUserReferralNetAccount
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserReferralNetAccount", fUserReferralNetAccount, value)
            End Set
        End Property
        Private fUserReferralNetAccountPassword As String
        <Size(255)>
        Public Property UserReferralNetAccountPassword() As String
            Get
                Return fUserReferralNetAccountPassword
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserReferralNetAccountPassword", fUserReferralNetAccountPassword, value)
            End Set
        End Property
        Private fUserUseBusinessABN As Boolean
        Public Property UserUseBusinessABN() As Boolean
            Get
                Return fUserUseBusinessABN
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UserUseBusinessABN", fUserUseBusinessABN, value)
            End Set
        End Property
        Private fUserUseBusinessBankingDetails As Boolean
        Public Property UserUseBusinessBankingDetails() As Boolean
            Get
                Return fUserUseBusinessBankingDetails
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UserUseBusinessBankingDetails", fUserUseBusinessBankingDetails, value)
            End Set
        End Property

        Private fPractitionerQualifications1 As String
        <Size(255)>
        Public Property PractitionerQualifications1() As String
            Get
                Return fPractitionerQualifications1
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PractitionerQualifications1", fPractitionerQualifications1, value)
            End Set
        End Property
        Private fPractitionerQualifications2 As String
        <Size(255)>
        Public Property PractitionerQualifications2() As String
            Get
                Return fPractitionerQualifications2
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PractitionerQualifications2", fPractitionerQualifications2, value)
            End Set
        End Property

        <NonPersistent()>
        Public Property UnEncryptedPW() As String
            Get
                If String.IsNullOrEmpty(UserPassword) Then Return ""
                Return CalteBex.Config.Decrypt(UserPassword, True)
            End Get
            Set(ByVal value As String)
                UserPassword = If(String.IsNullOrEmpty(value), Nothing, CalteBex.Config.Encrypt(value, True))
            End Set
        End Property
    End Class
End Namespace
