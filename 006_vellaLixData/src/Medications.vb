' Maps the Medications table to a lookup object with a self-generated GUID key and one
' 255-character name column. Edits pass through SetPropertyValue into MPBaseObject's Changes, and
' FieldsClass gives the two property names for criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Medications")>
    Partial Public Class Medications
        Inherits MPBaseObject
        Private fMedicationGUID As Guid
        ''' <summary>
        ''' With Key(False), XPO supplies no value, so the class must set one before the first save.
        ''' </summary>
        <Key(False)>
        Public Property MedicationGUID() As Guid
            Get
                Return fMedicationGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("MedicationGUID", fMedicationGUID, value)
            End Set
        End Property
        Private fMedication As String
        ''' <summary>
        ''' Size(255) governs the column width when XPO creates the table.
        ''' </summary>
        <Size(255)>
        Public Property Medication() As String
            Get
                Return fMedication
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Medication", fMedication, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Attaches the new object to XPO's default session instead of a caller-supplied one.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' The key is set through the property setter, so it shows up in Changes. A new medication
        ''' therefore has one Change entry before any other field is touched.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            MedicationGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created once on first use and reused; FieldsClass keeps no state tied to one
                ' object.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const MedicationGUIDFieldName As String = "MedicationGUID"
            Public Const MedicationFieldName As String = "Medication"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property MedicationGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MedicationGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Medication() As OperandProperty
                Get
                    ' Through Fields this yields "Medication"; inside a prefixed FieldsClass it
                    ' would yield "prefix.Medication".
                    Return New OperandProperty(GetNestedName(MedicationFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
