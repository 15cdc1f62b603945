' Maps the CustomListField table. Each row is a named field of up to 100 characters tied to a list
' by a Guid value, with flags for showing a date, notes and two checkboxes, and a title of up to
' 50 characters for each checkbox. The list is held as a raw Guid, not an object reference, so XPO
' neither loads the list nor keeps an association, and queries match on the Guid value. A new
' object gets its own Guid key in AfterConstruction, setters route through SetPropertyValue for
' change tracking, and FieldsClass supplies criteria paths for every column.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CustomListField")>
    Partial Public Class CustomListField
        Inherits MPBaseObject
        Private fCustomListFieldGUID As Guid
        ''' <summary>
        ''' Assigned in code, not by the database. A row that never passed through AfterConstruction
        ''' would carry Guid.Empty and clash with any other such row.
        ''' </summary>
        <Key(False)>
        Public Property CustomListFieldGUID() As Guid
            Get
                Return fCustomListFieldGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListFieldGUID", fCustomListFieldGUID, value)
            End Set
        End Property
        Private fCustomListGUID As Guid
        ''' <summary>
        ''' Stored as a bare Guid. A value matching no list is not caught here, and Guid.Empty means
        ''' no list has been set. To find a list's fields, compare this value with that list's key
        ''' in a criterion.
        ''' </summary>
        Public Property CustomListGUID() As Guid
            Get
                Return fCustomListGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CustomListGUID", fCustomListGUID, value)
            End Set
        End Property
        Private fCustomListFieldName As String
        <Size(100)>
        Public Property CustomListFieldName() As String
            Get
                Return fCustomListFieldName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CustomListFieldName", fCustomListFieldName, value)
            End Set
        End Property
        Private fShowDate As Boolean
        ''' <summary>
        ''' The Show flags are False on a new object, so each section stays off until it is set.
        ''' </summary>
        Public Property ShowDate() As Boolean
            Get
                Return fShowDate
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ShowDate", fShowDate, value)
            End Set
        End Property
        Private fShowNotes As Boolean
        Public Property ShowNotes() As Boolean
            Get
                Return fShowNotes
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ShowNotes", fShowNotes, value)
            End Set
        End Property
        Private fShowCheckbox1 As Boolean
        Public Property ShowCheckbox1() As Boolean
            Get
                Return fShowCheckbox1
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ShowCheckbox1", fShowCheckbox1, value)
            End Set
        End Property
        Private fShowCheckbox2 As Boolean
        Public Property ShowCheckbox2() As Boolean
            Get
                Return fShowCheckbox2
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ShowCheckbox2", fShowCheckbox2, value)
            End Set
        End Property
        Private fCheckbox1Title As String
        ''' <summary>
        ''' Each title pairs by number with its ShowCheckbox flag. Nothing here ties the two
        ''' together, so a title can be stored while its checkbox is hidden.
        ''' </summary>
        <Size(50)>
        Public Property Checkbox1Title() As String
            Get
                Return fCheckbox1Title
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Checkbox1Title", fCheckbox1Title, value)
            End Set
        End Property
        Private fCheckbox2Title As String
        <Size(50)>
        Public Property Checkbox2Title() As String
            Get
                Return fCheckbox2Title
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Checkbox2Title", fCheckbox2Title, value)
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
            CustomListFieldGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first read without a path prefix and reused afterwards.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The constants repeat the literals passed to SetPropertyValue. Renaming a property means
        ''' changing its literal, constant and operand together.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const CustomListFieldGUIDFieldName As String = "CustomListFieldGUID"
            Public Const CustomListGUIDFieldName As String = "CustomListGUID"
            Public Const CustomListFieldNameFieldName As String = "CustomListFieldName"
            Public Const ShowDateFieldName As String = "ShowDate"
            Public Const ShowNotesFieldName As String = "ShowNotes"
            Public Const ShowCheckbox1FieldName As String = "ShowCheckbox1"
            Public Const ShowCheckbox2FieldName As String = "ShowCheckbox2"
            Public Const Checkbox1TitleFieldName As String = "Checkbox1Title"
            Public Const Checkbox2TitleFieldName As String = "Checkbox2Title"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property CustomListFieldGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListFieldGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns a plain operand rather than a nested field class, because the list is kept
            ''' as a Guid value. Criteria compare it directly with a list key.
            ''' </summary>
            Public ReadOnly Property CustomListGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CustomListFieldName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CustomListFieldNameFieldName))
                End Get
            End Property
            Public ReadOnly Property ShowDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ShowDateFieldName))
                End Get
            End Property
            Public ReadOnly Property ShowNotes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ShowNotesFieldName))
                End Get
            End Property
            Public ReadOnly Property ShowCheckbox1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ShowCheckbox1FieldName))
                End Get
            End Property
            Public ReadOnly Property ShowCheckbox2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ShowCheckbox2FieldName))
                End Get
            End Property
            Public ReadOnly Property Checkbox1Title() As OperandProperty
                Get
                    ' The two title operands follow the same pattern as the flags: each wraps one
                    ' column name, with any prefix this instance was built with.
                    Return New OperandProperty(GetNestedName(Checkbox1TitleFieldName))
                End Get
            End Property
            Public ReadOnly Property Checkbox2Title() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Checkbox2TitleFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
