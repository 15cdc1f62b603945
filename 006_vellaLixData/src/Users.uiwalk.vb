' Adds profile, calendar, booking and messaging fields to Users. Every persistent property here is
' a private field with a setter through SetPropertyValue, so the owning session tracks the change
' and saves it on commit. UnEncryptedPW stores nothing itself: it converts between clear text and
' the encrypted UserPassword declared in the main Users piece. String columns are limited by Size
' to 255 characters. The nullable Integer and Date properties store database NULL when they hold
' Nothing.
Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The user's details that Options_Users binds and no other piece declares: iCal file, Google sync days,
    ''' online bookings, reminder templates (TemplateID, none for the practice's),
    ''' date of birth, qualifications, secure-messaging accounts, and the password in clear (kept encrypted in UserPassword).
    ''' </summary>
    Partial Public Class Users
        ''' <summary>
        ''' The Size attribute below caps the stored value at 255 characters.
        ''' </summary>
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
        ''' <summary>
        ''' Both sync ranges are plain Integers, so a new user holds 0 for each until they are set.
        ''' </summary>
        Private fGSyncDaysFwd As Integer
        Public Property GSyncDaysFwd() As Integer
            Get
                Return fGSyncDaysFwd
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GSyncDaysFwd", fGSyncDaysFwd, value)
            End Set
        End Property
        ''' <summary>
        ''' This is the counterpart of GSyncDaysFwd, set independently of it; nothing here checks
        ''' that either value is non-negative.
        ''' </summary>
        Private fGSyncDaysPrev As Integer
        Public Property GSyncDaysPrev() As Integer
            Get
                Return fGSyncDaysPrev
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GSyncDaysPrev", fGSyncDaysPrev, value)
            End Set
        End Property
        ''' <summary>
        ''' The unit of this duration is not fixed by this class; it is saved as an unchecked
        ''' Integer that defaults to 0.
        ''' </summary>
        Private fOnlineBookingDefaultDuration As Integer
        Public Property OnlineBookingDefaultDuration() As Integer
            Get
                Return fOnlineBookingDefaultDuration
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("OnlineBookingDefaultDuration", fOnlineBookingDefaultDuration, value)
            End Set
        End Property
        ''' <summary>
        ''' A new user starts with online bookings turned off, because Boolean defaults to False and
        ''' nothing here sets it.
        ''' </summary>
        Private fOnlineBookingEnabled As Boolean
        Public Property OnlineBookingEnabled() As Boolean
            Get
                Return fOnlineBookingEnabled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("OnlineBookingEnabled", fOnlineBookingEnabled, value)
            End Set
        End Property
        ''' <summary>
        ''' This value is saved exactly as given; no conversion is applied here.
        ''' </summary>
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
        ''' <summary>
        ''' Integer? lets "no template" be stored as NULL, which stays distinct from a template key
        ''' of 0.
        ''' </summary>
        Private fUserConfirmationSMSTemplate As Integer?
        Public Property UserConfirmationSMSTemplate() As Integer?
            Get
                Return fUserConfirmationSMSTemplate
            End Get
            Set(ByVal value As Integer?)
                SetPropertyValue("UserConfirmationSMSTemplate", fUserConfirmationSMSTemplate, value)
            End Set
        End Property
        ''' <summary>
        ''' This nullable template key follows the same rule as the SMS confirmation template:
        ''' Nothing is stored as NULL.
        ''' </summary>
        Private fUserEmailTemplate As Integer?
        Public Property UserEmailTemplate() As Integer?
            Get
                Return fUserEmailTemplate
            End Get
            Set(ByVal value As Integer?)
                SetPropertyValue("UserEmailTemplate", fUserEmailTemplate, value)
            End Set
        End Property
        ''' <summary>
        ''' The same rule holds here: Nothing is stored as NULL, while any number is kept as the key
        ''' given.
        ''' </summary>
        Private fUserSMSTemplate As Integer?
        Public Property UserSMSTemplate() As Integer?
            Get
                Return fUserSMSTemplate
            End Get
            Set(ByVal value As Integer?)
                SetPropertyValue("UserSMSTemplate", fUserSMSTemplate, value)
            End Set
        End Property
        ''' <summary>
        ''' Date? lets an unknown birth date stay NULL, rather than falling back to the earliest
        ''' DateTime as a plain Date would.
        ''' </summary>
        Private fUserDateOfBirth As Date?
        Public Property UserDateOfBirth() As Date?
            Get
                Return fUserDateOfBirth
            End Get
            Set(ByVal value As Date?)
                SetPropertyValue("UserDateOfBirth", fUserDateOfBirth, value)
            End Set
        End Property
        ''' <summary>
        ''' The account name and its password below are two separate columns that are saved
        ''' independently.
        ''' </summary>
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
        ''' <summary>
        ''' The password is stored as given, with no encryption wrapper in this class.
        ''' </summary>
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

        ''' <summary>
        ''' The two qualification lines are separate 255-character columns with no rule linking
        ''' them.
        ''' </summary>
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

        ''' <summary>
        ''' NonPersistent, so this property has no column of its own; every read decrypts
        ''' UserPassword and every write re-encrypts into it.
        ''' </summary>
        <NonPersistent()>
        Public Property UnEncryptedPW() As String
            Get
                ' An empty or missing stored value returns "" without calling Decrypt, so a user
                ' with no password reads as blank.
                If String.IsNullOrEmpty(UserPassword) Then Return ""
                Return CalteBex.Config.Decrypt(UserPassword, True)
            End Get
            Set(ByVal value As String)
                ' An empty input stores Nothing rather than encrypting "", so a round trip of ""
                ' comes back as "". The write goes through UserPassword, so the session still
                ' records the change.
                UserPassword = If(String.IsNullOrEmpty(value), Nothing, CalteBex.Config.Encrypt(value, True))
            End Set
        End Property
    End Class
End Namespace
