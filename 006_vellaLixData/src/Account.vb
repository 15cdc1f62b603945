' Maps the Account table to an XPO persistent object holding a GUID key, a code of up to 50
' characters and a name of up to 100. Every setter goes through SetPropertyValue so the session
' sees the change. A new object gets a fresh GUID during construction. The shared Fields object
' supplies typed operands for building criteria on these three columns.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Account")>
    Partial Public Class Account
        Inherits MPBaseObject
        Private fAccountGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO does not generate this key; AfterConstruction supplies it, so
        ''' setting AccountGUID later replaces that value before the first save.
        ''' </summary>
        <Key(False)>
        Public Property AccountGUID() As Guid
            Get
                Return fAccountGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue compares the old and new values, stores into the field by
                ' reference and raises the change notification that marks the object dirty for the
                ' next commit.
                SetPropertyValue("AccountGUID", fAccountGUID, value)
            End Set
        End Property
        Private fAccountCode As String
        <Size(50)>
        Public Property AccountCode() As String
            Get
                Return fAccountCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AccountCode", fAccountCode, value)
            End Set
        End Property
        Private fAccountName As String
        <Size(100)>
        Public Property AccountName() As String
            Get
                Return fAccountName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AccountName", fAccountName, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds to Session.DefaultSession, so objects built this way are saved through that shared
        ''' session rather than one passed in.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            AccountGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first read and reused afterwards; Shadows hides the base Fields, so
                ' Account.Fields returns the Account-specific operands.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const AccountGUIDFieldName As String = "AccountGUID"
            Public Const AccountCodeFieldName As String = "AccountCode"
            Public Const AccountNameFieldName As String = "AccountName"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AccountGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AccountGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AccountCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AccountCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property AccountName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AccountNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
