' Maps the ReferralSource lookup table: each row is a GUID key and a text of up to 100 characters.
' Referrers keeps a source only as a bare ReferralSourceGUID value, with no object reference to
' this class. A new object takes a fresh key in AfterConstruction, and FieldsClass supplies
' criteria operands for both properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ReferralSource")>
    Partial Public Class ReferralSource
        Inherits MPBaseObject
        Private fReferralSourceGUID As Guid
        <Key(False)>
        Public Property ReferralSourceGUID() As Guid
            Get
                Return fReferralSourceGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferralSourceGUID", fReferralSourceGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The underscore keeps the property name apart from the class name, while Persistent maps
        ''' it to the ReferralSource column; criteria name the property, SQL sees the column.
        ''' </summary>
        Private fReferralSource_ As String
        <Size(100), Persistent("ReferralSource")>
        Public Property ReferralSource_() As String
            Get
                Return fReferralSource_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferralSource_", fReferralSource_, value)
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
            ReferralSourceGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' Created on the first read of Fields and reused after that.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ReferralSourceGUIDFieldName As String = "ReferralSourceGUID"
            ''' <summary>
            ''' Property name with underscore, the name criteria resolve, not the column name.
            ''' </summary>
            Public Const ReferralSource_FieldName As String = "ReferralSource_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ReferralSourceGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralSourceGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralSource_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralSource_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
