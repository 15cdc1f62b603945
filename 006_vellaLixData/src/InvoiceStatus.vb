' Maps rows of the InvoiceStatus table to an XPO object with an Integer key and a status text
' stored in a column also named InvoiceStatus. AfterConstruction assigns nothing here, so the
' caller must set InvoiceStatusID before a new row is saved.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("InvoiceStatus")>
    Partial Public Class InvoiceStatus
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) turns off generation, and an Integer field starts at zero, so a new object
        ''' holds 0 until it is assigned.
        ''' </summary>
        Private fInvoiceStatusID As Integer
        <Key(False)>
        Public Property InvoiceStatusID() As Integer
            Get
                Return fInvoiceStatusID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("InvoiceStatusID", fInvoiceStatusID, value)
            End Set
        End Property
        Private fInvoiceStatus_ As String
        ''' <summary>
        ''' The underscore separates the property from the class name; Persistent keeps the column
        ''' name InvoiceStatus with a length of 50.
        ''' </summary>
        <Size(50), Persistent("InvoiceStatus")>
        Public Property InvoiceStatus_() As String
            Get
                Return fInvoiceStatus_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("InvoiceStatus_", fInvoiceStatus_, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Only calls the base; no key or default is set here.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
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
            Public Const InvoiceStatusIDFieldName As String = "InvoiceStatusID"
            Public Const InvoiceStatus_FieldName As String = "InvoiceStatus_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Path for the integer key, used by filters that match a status by its ID.
            ''' </summary>
            Public ReadOnly Property InvoiceStatusID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceStatusIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceStatus_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceStatus_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
