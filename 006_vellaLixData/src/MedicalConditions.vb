' Maps the MedicalConditions table to a lookup object with a GUID key and a description of up to
' 255 characters. AfterConstruction gives each new object its key. Edits reach MPBaseObject's
' Changes through SetPropertyValue, and FieldsClass supplies property names for filters.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("MedicalConditions")>
    Partial Public Class MedicalConditions
        Inherits MPBaseObject
        Private fMedicalConditionGUID As Guid
        ''' <summary>
        ''' XPO does not generate this key (Key(False)), so the value set in AfterConstruction is
        ''' the one inserted.
        ''' </summary>
        <Key(False)>
        Public Property MedicalConditionGUID() As Guid
            Get
                Return fMedicalConditionGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("MedicalConditionGUID", fMedicalConditionGUID, value)
            End Set
        End Property
        Private fMedicalConditionDescription As String
        ''' <summary>
        ''' Size(255) sets the column width XPO uses when it creates the schema.
        ''' </summary>
        <Size(255)>
        Public Property MedicalConditionDescription() As String
            Get
                Return fMedicalConditionDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MedicalConditionDescription", fMedicalConditionDescription, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Uses XPO's shared default session; an object made this way cannot be referenced from
            ' objects held in a different session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Setting the key here is recorded by MPBaseObject.OnChanged, so HasChanges is true for a
        ''' new object on two counts: it is new, and Changes holds the key entry.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            MedicalConditionGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const MedicalConditionGUIDFieldName As String = "MedicalConditionGUID"
            Public Const MedicalConditionDescriptionFieldName As String = "MedicalConditionDescription"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property MedicalConditionGUID() As OperandProperty
                Get
                    ' Built without a prefix, Fields gives "MedicalConditionGUID"; a prefixed
                    ' FieldsClass gives "prefix.MedicalConditionGUID".
                    Return New OperandProperty(GetNestedName(MedicalConditionGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property MedicalConditionDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MedicalConditionDescriptionFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
