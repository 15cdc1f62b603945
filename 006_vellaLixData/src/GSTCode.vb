' Maps one row of the GSTCode table through XPO: a Guid key, a short code of up to 20 characters
' and a decimal rate. Each property writes through SetPropertyValue so XPO records the change for
' the next commit. The shared FieldsClass names the three properties for building criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("GSTCode")>
    Partial Public Class GSTCode
        Inherits MPBaseObject
        Private fGSTCodeGUID As Guid
        ''' <summary>
        ''' With Key(False) XPO does not create the key, so only AfterConstruction gives a new code
        ''' its Guid.
        ''' </summary>
        <Key(False)>
        Public Property GSTCodeGUID() As Guid
            Get
                Return fGSTCodeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GSTCodeGUID", fGSTCodeGUID, value)
            End Set
        End Property
        Private fGSTCode_ As String
        ''' <summary>
        ''' Named with a trailing underscore because a member can't share the class's name;
        ''' Persistent maps it back to the GSTCode column.
        ''' </summary>
        <Size(20), Persistent("GSTCode")>
        Public Property GSTCode_() As String
            Get
                Return fGSTCode_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("GSTCode_", fGSTCode_, value)
            End Set
        End Property
        Private fGSTRate As Decimal
        ''' <summary>
        ''' Stored exactly as set: no rounding, range check or scale is applied here, so whatever
        ''' calculation reads it decides what the number means.
        ''' </summary>
        Public Property GSTRate() As Decimal
            Get
                Return fGSTRate
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GSTRate", fGSTRate, value)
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
            GSTCodeGUID = Guid.NewGuid()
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
            Public Const GSTCodeGUIDFieldName As String = "GSTCodeGUID"
            ''' <summary>
            ''' This is the property name "GSTCode_", which criteria must use; the column name
            ''' GSTCode would not resolve as a property.
            ''' </summary>
            Public Const GSTCode_FieldName As String = "GSTCode_"
            Public Const GSTRateFieldName As String = "GSTRate"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property GSTCodeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GSTCodeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GSTCode_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GSTCode_FieldName))
                End Get
            End Property
            Public ReadOnly Property GSTRate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GSTRateFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
