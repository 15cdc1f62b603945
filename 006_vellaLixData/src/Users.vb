' Declares the persistent core of Users: the generated integer key, names, sign-in data, the role
' number, contact and provider identifiers, Google sync state, printer and certificate choices,
' and the ProviderDetails collection. Each property reads a private backing field and writes
' through SetPropertyValue, so the owning session marks the object changed and saves it on commit.
' Other pieces of this partial class add invoice, calendar and profile columns, the clear-text
' wrappers over UserPassword and GooglePwd, the RoleName lookup and the UserFirstLastName alias.
' The nested FieldsClass turns each property name into a criteria operand, and the shared Fields
' instance serves as the root for those paths.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' A user of the program (practitioner or staff member); RoleID names the Role whose RolePermissions say what the user may do.
    ''' </summary>
    <Persistent("Users")>
    Partial Public Class Users
        Inherits MPBaseObject
        ''' <summary>
        ''' The key field holds 0 on a new user until the store assigns a value at save. Other rows
        ''' point to a user by this number: UserPermissions stores its User reference under UserID,
        ''' and GetList matches ClientAccess rows on [User.UserID].
        ''' </summary>
        Private fUserID As Integer
        <Key(True)>
        Public Property UserID() As Integer
            Get
                Return fUserID
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class writes through SetPropertyValue rather than assigning
                ' the field directly. This marks the object as changed so the session includes the
                ' new value when it commits.
                SetPropertyValue("UserID", fUserID, value)
            End Set
        End Property
        ''' <summary>
        ''' Only the Guid is stored here; no association is declared, so no title object loads with
        ''' the user.
        ''' </summary>
        Private fUserTitleGUID As Guid
        Public Property UserTitleGUID() As Guid
            Get
                Return fUserTitleGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("UserTitleGUID", fUserTitleGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' UserFirstLastName joins this name and UserLastName with a space: in memory through
        ''' Client.JoinNames, and in queries through the Concat alias.
        ''' </summary>
        Private fUserFirstName As String
        <Size(100)>
        Public Property UserFirstName() As String
            Get
                Return fUserFirstName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserFirstName", fUserFirstName, value)
            End Set
        End Property
        ''' <summary>
        ''' Limited to 100 characters, the same as the first name, and used by UserFirstLastName in
        ''' the same way.
        ''' </summary>
        Private fUserLastName As String
        <Size(100)>
        Public Property UserLastName() As String
            Get
                Return fUserLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserLastName", fUserLastName, value)
            End Set
        End Property
        ''' <summary>
        ''' This column is limited to 50 characters, half the length allowed for the first and last
        ''' names.
        ''' </summary>
        Private fUserName As String
        <Size(50)>
        Public Property UserName() As String
            Get
                Return fUserName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserName", fUserName, value)
            End Set
        End Property
        ''' <summary>
        ''' Holds only the encrypted form of the password. UnEncryptedPW reads and writes it,
        ''' storing Nothing when it is given an empty string.
        ''' </summary>
        Private fUserPassword As String
        <Size(255)>
        Public Property UserPassword() As String
            Get
                Return fUserPassword
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserPassword", fUserPassword, value)
            End Set
        End Property
        ''' <summary>
        ''' A new user starts with this flag False, because AfterConstruction sets nothing.
        ''' </summary>
        Private fMustChangePasswordAtLogin As Boolean
        Public Property MustChangePasswordAtLogin() As Boolean
            Get
                Return fMustChangePasswordAtLogin
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("MustChangePasswordAtLogin", fMustChangePasswordAtLogin, value)
            End Set
        End Property
        ''' <summary>
        ''' A plain Integer, not a reference, so nothing keeps it pointing at an existing Role.
        ''' RoleName fetches the Role with this key and returns "" when none is found.
        ''' </summary>
        Private fRoleID As Integer
        Public Property RoleID() As Integer
            Get
                Return fRoleID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("RoleID", fRoleID, value)
            End Set
        End Property
        ''' <summary>
        ''' A new user starts with UserEnabled False, the Boolean default, because nothing in the
        ''' constructors or AfterConstruction changes it.
        ''' </summary>
        Private fUserEnabled As Boolean
        Public Property UserEnabled() As Boolean
            Get
                Return fUserEnabled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UserEnabled", fUserEnabled, value)
            End Set
        End Property
        ''' <summary>
        ''' Both e-mail columns are 255 characters and are saved independently of each other.
        ''' </summary>
        Private fUserEmailAddress As String
        <Size(255)>
        Public Property UserEmailAddress() As String
            Get
                Return fUserEmailAddress
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserEmailAddress", fUserEmailAddress, value)
            End Set
        End Property
        Private fUserArgusEmailAddress As String
        <Size(255)>
        Public Property UserArgusEmailAddress() As String
            Get
                Return fUserArgusEmailAddress
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserArgusEmailAddress", fUserArgusEmailAddress, value)
            End Set
        End Property
        ''' <summary>
        ''' The provider identifiers here and below are 50-character text columns; nothing in this
        ''' class checks their format.
        ''' </summary>
        Private fUserHealthProviderID As String
        <Size(50)>
        Public Property UserHealthProviderID() As String
            Get
                Return fUserHealthProviderID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserHealthProviderID", fUserHealthProviderID, value)
            End Set
        End Property
        Private fUserVelviTiaID As String
        <Size(50)>
        Public Property UserVelviTiaID() As String
            Get
                Return fUserVelviTiaID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserVelviTiaID", fUserVelviTiaID, value)
            End Set
        End Property
        ''' <summary>
        ''' A 50-character text column, paired with the UseBusinessTyroMerchantID flag below.
        ''' </summary>
        Private fUserTyroMerchantID As String
        <Size(50)>
        Public Property UserTyroMerchantID() As String
            Get
                Return fUserTyroMerchantID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserTyroMerchantID", fUserTyroMerchantID, value)
            End Set
        End Property
        ''' <summary>
        ''' Stored next to UserTyroMerchantID, in the same way UserUseBusinessABN sits next to
        ''' UserABN; nothing in this class reads either value to choose between them.
        ''' </summary>
        Private fUseBusinessTyroMerchantID As Boolean
        Public Property UseBusinessTyroMerchantID() As Boolean
            Get
                Return fUseBusinessTyroMerchantID
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UseBusinessTyroMerchantID", fUseBusinessTyroMerchantID, value)
            End Set
        End Property
        ''' <summary>
        ''' Both notification flags below start False for a new user and are saved independently of
        ''' each other.
        ''' </summary>
        Private fSendEmailOnAppointmentChanges As Boolean
        Public Property SendEmailOnAppointmentChanges() As Boolean
            Get
                Return fSendEmailOnAppointmentChanges
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("SendEmailOnAppointmentChanges", fSendEmailOnAppointmentChanges, value)
            End Set
        End Property
        Private fSendDailyTaskList As Boolean
        Public Property SendDailyTaskList() As Boolean
            Get
                Return fSendDailyTaskList
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("SendDailyTaskList", fSendDailyTaskList, value)
            End Set
        End Property
        ''' <summary>
        ''' Size Unlimited maps to an unbounded text column, unlike the 255-character GooglePwd.
        ''' </summary>
        Private fGoogleToken As String
        <Size(SizeAttribute.Unlimited)>
        Public Property GoogleToken() As String
            Get
                Return fGoogleToken
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GoogleToken", fGoogleToken, value)
            End Set
        End Property
        ''' <summary>
        ''' A plain DateTime, so a user that has never been set holds DateTime.MinValue rather than
        ''' Nothing.
        ''' </summary>
        Private fLastLoggedOn As DateTime
        Public Property LastLoggedOn() As DateTime
            Get
                Return fLastLoggedOn
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("LastLoggedOn", fLastLoggedOn, value)
            End Set
        End Property
        ''' <summary>
        ''' Saved on its own, separately from GSyncDaysFwd and GSyncDaysPrev, which are declared in
        ''' another piece of this class.
        ''' </summary>
        Private fGoogleSyncEnabled As Boolean
        Public Property GoogleSyncEnabled() As Boolean
            Get
                Return fGoogleSyncEnabled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("GoogleSyncEnabled", fGoogleSyncEnabled, value)
            End Set
        End Property
        ''' <summary>
        ''' Holds the encrypted access code. UnEncryptedGooglePW returns "" when this is empty and
        ''' stores Nothing when it is given "".
        ''' </summary>
        Private fGooglePwd As String
        <Size(255)>
        Public Property GooglePwd() As String
            Get
                Return fGooglePwd
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GooglePwd", fGooglePwd, value)
            End Set
        End Property
        ''' <summary>
        ''' An Integer that defaults to 0; this class gives that number no other meaning.
        ''' </summary>
        Private fDefaultA4Printer As Integer
        Public Property DefaultA4Printer() As Integer
            Get
                Return fDefaultA4Printer
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("DefaultA4Printer", fDefaultA4Printer, value)
            End Set
        End Property
        ''' <summary>
        ''' Stored beside UserMedicareCertificateThumbprint as the paired flag for the practice's
        ''' certificate; nothing in this class reads either value to choose between them.
        ''' </summary>
        Private fUseBusinessMedicareCertificate As Boolean
        Public Property UseBusinessMedicareCertificate() As Boolean
            Get
                Return fUseBusinessMedicareCertificate
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UseBusinessMedicareCertificate", fUseBusinessMedicareCertificate, value)
            End Set
        End Property
        ''' <summary>
        ''' The thumbprint is kept as text of up to 100 characters.
        ''' </summary>
        Private fUserMedicareCertificateThumbprint As String
        <Size(100)>
        Public Property UserMedicareCertificateThumbprint() As String
            Get
                Return fUserMedicareCertificateThumbprint
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserMedicareCertificateThumbprint", fUserMedicareCertificateThumbprint, value)
            End Set
        End Property
        ''' <summary>
        ''' Nothing in this class sets this value, so it stays DateTime.MinValue until assigned from
        ''' outside.
        ''' </summary>
        Private fUsersTimestamp As DateTime
        Public Property UsersTimestamp() As DateTime
            Get
                Return fUsersTimestamp
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("UsersTimestamp", fUsersTimestamp, value)
            End Set
        End Property
        ''' <summary>
        ''' The association name must match the one on the ProviderDetails side so that the two ends
        ''' pair up. GetCollection loads the related rows on first access, within this object's
        ''' session.
        ''' </summary>
        <Association("Users-ProviderDetails")>
        Public ReadOnly Property ProviderDetails() As XPCollection(Of ProviderDetails)
            Get
                Return GetCollection(Of ProviderDetails)("ProviderDetails")
            End Get
        End Property
        ''' <summary>
        ''' XPO uses this constructor when it loads rows, and screens use it when they create users
        ''' in a UOWBPA.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Objects made with this constructor belong to Session.DefaultSession, so committing a
        ''' UOWBPA does not save them.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' AfterConstruction runs only for new objects. It adds nothing here, so every field keeps
        ''' its language default (0, False or Nothing), unlike UserPermissions, which assigns its
        ''' Guid key here.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' A single field set is shared by all callers; it is created on first read and kept
        ''' afterwards.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is built on the first call only, so every later call returns the
                ' same instance.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each property returns a new OperandProperty for its path. GetNestedName puts any prefix
        ''' given to the constructor in front of the name, so UserPermissions.Fields.User.UserName
        ''' gives the path User.UserName.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' These strings must equal the property names exactly. A renamed property whose
            ''' constant is left unchanged still compiles, but criteria built from the constant then
            ''' fail when they are evaluated.
            ''' </summary>
            Public Const UserIDFieldName As String = "UserID"
            Public Const UserTitleGUIDFieldName As String = "UserTitleGUID"
            Public Const UserFirstNameFieldName As String = "UserFirstName"
            Public Const UserLastNameFieldName As String = "UserLastName"
            Public Const UserNameFieldName As String = "UserName"
            Public Const UserPasswordFieldName As String = "UserPassword"
            Public Const MustChangePasswordAtLoginFieldName As String = "MustChangePasswordAtLogin"
            Public Const RoleIDFieldName As String = "RoleID"
            Public Const UserEnabledFieldName As String = "UserEnabled"
            Public Const UserEmailAddressFieldName As String = "UserEmailAddress"
            Public Const UserArgusEmailAddressFieldName As String = "UserArgusEmailAddress"
            Public Const UserHealthProviderIDFieldName As String = "UserHealthProviderID"
            Public Const UserVelviTiaIDFieldName As String = "UserVelviTiaID"
            Public Const UserTyroMerchantIDFieldName As String = "UserTyroMerchantID"
            Public Const UseBusinessTyroMerchantIDFieldName As String = "UseBusinessTyroMerchantID"
            Public Const SendEmailOnAppointmentChangesFieldName As String = "SendEmailOnAppointmentChanges"
            Public Const SendDailyTaskListFieldName As String = "SendDailyTaskList"
            Public Const GoogleTokenFieldName As String = "GoogleToken"
            Public Const LastLoggedOnFieldName As String = "LastLoggedOn"
            Public Const GoogleSyncEnabledFieldName As String = "GoogleSyncEnabled"
            Public Const GooglePwdFieldName As String = "GooglePwd"
            Public Const DefaultA4PrinterFieldName As String = "DefaultA4Printer"
            Public Const UseBusinessMedicareCertificateFieldName As String = "UseBusinessMedicareCertificate"
            Public Const UserMedicareCertificateThumbprintFieldName As String = "UserMedicareCertificateThumbprint"
            Public Const UsersTimestampFieldName As String = "UsersTimestamp"
            ''' <summary>
            ''' This names the collection property, not a column; criteria use it inside collection
            ''' operations.
            ''' </summary>
            Public Const ProviderDetailsFieldName As String = "ProviderDetails"
            ''' <summary>
            ''' Names the UserFirstLastName alias declared in another piece of this class, which is
            ''' not a stored column.
            ''' </summary>
            Public Const UserFirstLastNameFieldName As String = "UserFirstLastName"
            ''' <summary>
            ''' The root field set has no prefix, so its paths are the bare property names.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' The nested field set starts every path with propertyName, as
            ''' UserPermissions.FieldsClass.User does with "User".
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' The operand for the generated key; it is also the path UserPermissions reaches
            ''' through User.UserID.
            ''' </summary>
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserTitleGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserTitleGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserFirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserFirstNameFieldName))
                End Get
            End Property
            Public ReadOnly Property UserLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property UserName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserNameFieldName))
                End Get
            End Property
            ''' <summary>
            ''' The operand is built on the stored encrypted text, so a criterion compared with a
            ''' clear-text password does not match.
            ''' </summary>
            Public ReadOnly Property UserPassword() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserPasswordFieldName))
                End Get
            End Property
            Public ReadOnly Property MustChangePasswordAtLogin() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MustChangePasswordAtLoginFieldName))
                End Get
            End Property
            ''' <summary>
            ''' The operand is built on the stored role number, not on RoleName, which is
            ''' NonPersistent and cannot be used in database criteria.
            ''' </summary>
            Public ReadOnly Property RoleID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RoleIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserEnabled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserEnabledFieldName))
                End Get
            End Property
            Public ReadOnly Property UserEmailAddress() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserEmailAddressFieldName))
                End Get
            End Property
            Public ReadOnly Property UserArgusEmailAddress() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserArgusEmailAddressFieldName))
                End Get
            End Property
            Public ReadOnly Property UserHealthProviderID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserHealthProviderIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserVelviTiaID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserVelviTiaIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserTyroMerchantID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserTyroMerchantIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UseBusinessTyroMerchantID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UseBusinessTyroMerchantIDFieldName))
                End Get
            End Property
            Public ReadOnly Property SendEmailOnAppointmentChanges() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SendEmailOnAppointmentChangesFieldName))
                End Get
            End Property
            Public ReadOnly Property SendDailyTaskList() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SendDailyTaskListFieldName))
                End Get
            End Property
            ''' <summary>
            ''' A criterion on this operand works on the unbounded text column declared by the
            ''' property.
            ''' </summary>
            Public ReadOnly Property GoogleToken() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GoogleTokenFieldName))
                End Get
            End Property
            Public ReadOnly Property LastLoggedOn() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LastLoggedOnFieldName))
                End Get
            End Property
            Public ReadOnly Property GoogleSyncEnabled() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GoogleSyncEnabledFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Like UserPassword, this path names the encrypted value, so filters on it match only
            ''' the encrypted text.
            ''' </summary>
            Public ReadOnly Property GooglePwd() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GooglePwdFieldName))
                End Get
            End Property
            Public ReadOnly Property DefaultA4Printer() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DefaultA4PrinterFieldName))
                End Get
            End Property
            Public ReadOnly Property UseBusinessMedicareCertificate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UseBusinessMedicareCertificateFieldName))
                End Get
            End Property
            Public ReadOnly Property UserMedicareCertificateThumbprint() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserMedicareCertificateThumbprintFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Criteria on this path compare the stored DateTime, which is DateTime.MinValue when
            ''' it has never been set.
            ''' </summary>
            Public ReadOnly Property UsersTimestamp() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UsersTimestampFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Because ProviderDetails is a collection, this operand is meant for collection
            ''' criteria such as counts or Exists, not for direct comparison.
            ''' </summary>
            Public ReadOnly Property ProviderDetails() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ProviderDetailsFieldName))
                End Get
            End Property
            ''' <summary>
            ''' This operand resolves through the PersistentAlias, so the store evaluates Concat;
            ''' for example, first name "A" and last name "B" match 'A B'.
            ''' </summary>
            Public ReadOnly Property UserFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserFirstLastNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
