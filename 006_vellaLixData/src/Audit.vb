' Defines the persisted Audit record, which holds the acting user's number, a timestamp, an action
' name, the audited record and its key, the property touched, and the property's old and new text.
' Every setter goes through SetPropertyValue with the property's own name, so the base object is
' told of each change instead of having the field written directly. The integer AuditID is
' generated by the data store, so nothing here assigns a key before saving. A shared FieldsClass,
' created on first use, exposes the same names as constants and as OperandProperty objects for
' building filter criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Audit")>
    Partial Public Class Audit
        Inherits MPBaseObject
        Private fAuditID As Integer
        ''' <summary>
        ''' Key(True) makes AuditID a store-generated key, so a new Audit holds 0 until it is saved
        ''' and receives its value.
        ''' </summary>
        <Key(True)>
        Public Property AuditID() As Integer
            Get
                Return fAuditID
            End Get
            Set(ByVal value As Integer)
                ' The first argument names the changed property and matches
                ' FieldsClass.AuditIDFieldName; each setter below follows the same pattern with
                ' its own name.
                SetPropertyValue("AuditID", fAuditID, value)
            End Set
        End Property
        Private fUserID As Integer
        ''' <summary>
        ''' UserID is a plain integer rather than a reference to a Users object, so Fields.UserID
        ''' gives a single column operand with no path into user fields.
        ''' </summary>
        Public Property UserID() As Integer
            Get
                Return fUserID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("UserID", fUserID, value)
            End Set
        End Property
        Private fAuditDate As DateTime
        Public Property AuditDate() As DateTime
            Get
                Return fAuditDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AuditDate", fAuditDate, value)
            End Set
        End Property
        Private fAction As String
        ''' <summary>
        ''' Size(50) declares Action's column at 50 characters, half the width of the AuditedRecord,
        ''' RecordKey and PropertyName columns below.
        ''' </summary>
        <Size(50)>
        Public Property Action() As String
            Get
                Return fAction
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Action", fAction, value)
            End Set
        End Property
        Private fAuditedRecord As String
        <Size(100)>
        Public Property AuditedRecord() As String
            Get
                Return fAuditedRecord
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AuditedRecord", fAuditedRecord, value)
            End Set
        End Property
        Private fRecordKey As String
        <Size(100)>
        Public Property RecordKey() As String
            Get
                Return fRecordKey
            End Get
            Set(ByVal value As String)
                SetPropertyValue("RecordKey", fRecordKey, value)
            End Set
        End Property
        Private fPropertyName As String
        <Size(100)>
        Public Property PropertyName() As String
            Get
                Return fPropertyName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PropertyName", fPropertyName, value)
            End Set
        End Property
        Private fOldValue As String
        ''' <summary>
        ''' Unlimited size lets OldValue and NewValue hold text of any length, unlike the bounded
        ''' columns above.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property OldValue() As String
            Get
                Return fOldValue
            End Get
            Set(ByVal value As String)
                SetPropertyValue("OldValue", fOldValue, value)
            End Set
        End Property
        Private fNewValue As String
        <Size(SizeAttribute.Unlimited)>
        Public Property NewValue() As String
            Get
                Return fNewValue
            End Get
            Set(ByVal value As String)
                SetPropertyValue("NewValue", fNewValue, value)
            End Set
        End Property
        ''' <summary>
        ''' As a Guid value, ClientGUID reads as Guid.Empty until something sets it.
        ''' </summary>
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Without a session argument, the object is bound to Session.DefaultSession and is saved
        ''' through whatever connection that shared session has.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Only calls the base, because AuditID comes from the store; the Guid-keyed classes below
        ''' assign their key at this point instead.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides MPBaseObject.Fields, so Audit.Fields returns the Audit set, while _Fields
        ''' caches the instance built on the first read.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Inheriting the base FieldsClass keeps MPBaseObject's operands reachable alongside
        ''' Audit's.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const AuditIDFieldName As String = "AuditID"
            Public Const UserIDFieldName As String = "UserID"
            Public Const AuditDateFieldName As String = "AuditDate"
            Public Const ActionFieldName As String = "Action"
            Public Const AuditedRecordFieldName As String = "AuditedRecord"
            Public Const RecordKeyFieldName As String = "RecordKey"
            Public Const PropertyNameFieldName As String = "PropertyName"
            Public Const OldValueFieldName As String = "OldValue"
            Public Const NewValueFieldName As String = "NewValue"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Passes a parent property name to the base so GetNestedName can build names under it
            ''' when Audit is reached through a reference.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each getter builds a new OperandProperty on every call, e.g. Audit.Fields.AuditDate
            ''' gives an operand for AuditDate that can go into a date comparison.
            ''' </summary>
            Public ReadOnly Property AuditID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuditIDFieldName))
                End Get
            End Property
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AuditDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuditDateFieldName))
                End Get
            End Property
            Public ReadOnly Property Action() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ActionFieldName))
                End Get
            End Property
            Public ReadOnly Property AuditedRecord() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AuditedRecordFieldName))
                End Get
            End Property
            Public ReadOnly Property RecordKey() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RecordKeyFieldName))
                End Get
            End Property
            Public ReadOnly Property PropertyName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PropertyNameFieldName))
                End Get
            End Property
            Public ReadOnly Property OldValue() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OldValueFieldName))
                End Get
            End Property
            Public ReadOnly Property NewValue() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NewValueFieldName))
                End Get
            End Property
            ''' <summary>
            ''' ClientGUID's operand is built the same way as the others; the last one in the set.
            ''' </summary>
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
