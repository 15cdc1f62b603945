' Maps a CustomListValue row, which ties together a client, a consultation, a custom list field
' and a custom list item by their GUIDs. It also carries a date, unbounded notes and two boolean
' flags. Every link is a plain Guid column, so criteria match the links by value and nothing loads
' or checks the rows they point to. A new object receives its own random key in AfterConstruction,
' while setters route through SetPropertyValue so the Session tracks changes until commit.
' FieldsClass, reached through the shared Fields property, supplies the column names and
' OperandProperty objects for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CustomListValue")>
    Partial Public Class CustomListValue
        Inherits MPBaseObject
        Private fCustomListValueGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO will not generate this key, so the GUID set in AfterConstruction is
        ''' the value persisted.
        ''' </summary>
        <Key(False)>
        Public Property CustomListValueGUID() As Guid
            Get
                Return fCustomListValueGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListValueGUID", fCustomListValueGUID, value)
            End Set
        End Property
        Private fClientGUID As Guid
        ''' <summary>
        ''' A Guid property that was never set stays Guid.Empty. A criterion comparing ClientGUID to
        ''' a real client's GUID will therefore not match such rows.
        ''' </summary>
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fConsultationGUID As Guid
        ''' <summary>
        ''' ConsultationGUID has no reference mapping either, so a row can name a consultation that
        ''' no longer exists.
        ''' </summary>
        Public Property ConsultationGUID() As Guid
            Get
                Return fConsultationGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ConsultationGUID", fConsultationGUID, value)
            End Set
        End Property
        Private fCustomListFieldGUID As Guid
        ''' <summary>
        ''' The field and the item are stored independently, and nothing here checks that the item
        ''' belongs to the list the field uses.
        ''' </summary>
        Public Property CustomListFieldGUID() As Guid
            Get
                Return fCustomListFieldGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListFieldGUID", fCustomListFieldGUID, value)
            End Set
        End Property
        Private fCustomListItemGUID As Guid
        ''' <summary>
        ''' This column has the same name as CustomListItem.CustomListItemGUID. Because it is not
        ''' declared as a reference, any lookup of the item must compare the two GUIDs itself, for
        ''' example by filtering CustomListItem on Fields.CustomListItemGUID.
        ''' </summary>
        Public Property CustomListItemGUID() As Guid
            Get
                Return fCustomListItemGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListItemGUID", fCustomListItemGUID, value)
            End Set
        End Property
        Private fValueDate As DateTime
        ''' <summary>
        ''' DateTime is a value type, so an unset date holds DateTime.MinValue rather than Nothing.
        ''' </summary>
        Public Property ValueDate() As DateTime
            Get
                Return fValueDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ValueDate", fValueDate, value)
            End Set
        End Property
        Private fValueNotes As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps the notes to an unbounded text column instead of XPO's
        ''' default string length.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property ValueNotes() As String
            Get
                Return fValueNotes
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ValueNotes", fValueNotes, value)
            End Set
        End Property
        Private fValueCheckbox1 As Boolean
        ''' <summary>
        ''' Boolean fields default to False, so a new row saves both flags as False unless a caller
        ''' sets them.
        ''' </summary>
        Public Property ValueCheckbox1() As Boolean
            Get
                Return fValueCheckbox1
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ValueCheckbox1", fValueCheckbox1, value)
            End Set
        End Property
        Private fValueCheckbox2 As Boolean
        Public Property ValueCheckbox2() As Boolean
            Get
                Return fValueCheckbox2
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ValueCheckbox2", fValueCheckbox2, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            CustomListValueGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' The FieldsClass is created lazily on first access and then shared. Shadows hides
        ''' MPBaseObject.Fields so that the members specific to this type are visible.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Every operand getter below builds a new OperandProperty on each call, so one operand can
        ''' be used in a criterion without affecting another.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const CustomListValueGUIDFieldName As String = "CustomListValueGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const ConsultationGUIDFieldName As String = "ConsultationGUID"
            Public Const CustomListFieldGUIDFieldName As String = "CustomListFieldGUID"
            Public Const CustomListItemGUIDFieldName As String = "CustomListItemGUID"
            Public Const ValueDateFieldName As String = "ValueDate"
            Public Const ValueNotesFieldName As String = "ValueNotes"
            Public Const ValueCheckbox1FieldName As String = "ValueCheckbox1"
            Public Const ValueCheckbox2FieldName As String = "ValueCheckbox2"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' This form takes a parent property path. It lets another class's FieldsClass expose
            ''' these fields under its own reference, the way DocumentPermission does for Users and
            ''' Client.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property CustomListValueGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListValueGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ConsultationGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ConsultationGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CustomListFieldGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListFieldGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CustomListItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ValueDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ValueDateFieldName))
                End Get
            End Property
            Public ReadOnly Property ValueNotes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ValueNotesFieldName))
                End Get
            End Property
            Public ReadOnly Property ValueCheckbox1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ValueCheckbox1FieldName))
                End Get
            End Property
            Public ReadOnly Property ValueCheckbox2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ValueCheckbox2FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
