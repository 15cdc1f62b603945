Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Ledger entries with their payment type and client, for the daily summary.
    ''' </summary>
    <Persistent("vwDailyTransactionSummary")>
    Partial Public Class vwDailyTransactionSummary
        Inherits MPBaseObject
        Private fGLGUID As Guid
        <Key(False)>
        Public Property GLGUID() As Guid
            Get
                Return fGLGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLGUID", fGLGUID, value)
            End Set
        End Property
        Private fGLTransactionDateTime As DateTime
        Public Property GLTransactionDateTime() As DateTime
            Get
                Return fGLTransactionDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("GLTransactionDateTime", fGLTransactionDateTime, value)
            End Set
        End Property
        Private fGLTransactionTypeID As Integer
        Public Property GLTransactionTypeID() As Integer
            Get
                Return fGLTransactionTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLTransactionTypeID", fGLTransactionTypeID, value)
            End Set
        End Property
        Private fGLLocationID As Integer
        Public Property GLLocationID() As Integer
            Get
                Return fGLLocationID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLLocationID", fGLLocationID, value)
            End Set
        End Property
        Private fPaymentType As String
        <Size(50)>
        Public Property PaymentType() As String
            Get
                Return fPaymentType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PaymentType", fPaymentType, value)
            End Set
        End Property
        Private fGLAmount As Decimal
        Public Property GLAmount() As Decimal
            Get
                Return fGLAmount
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("GLAmount", fGLAmount, value)
            End Set
        End Property
        Private fClientFirstLastName As String
        <Size(200)>
        Public Property ClientFirstLastName() As String
            Get
                Return fClientFirstLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClientFirstLastName", fClientFirstLastName, value)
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
        End Sub
        ''' <summary>
        ''' The entries from fromDate up to (not including) toDate.
        ''' </summary>
        Public Shared Function GetData(ByVal fromDate As Date, ByVal toDate As Date) As XPDataView
            Return ViewData.DataView(GetType(vwDailyTransactionSummary), "WHERE GLTransactionDateTime >= @p0 AND GLTransactionDateTime < @p1 ORDER BY GLTransactionDateTime", fromDate, toDate)
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLTransactionDateTimeFieldName As String = "GLTransactionDateTime"
            Public Const GLTransactionTypeIDFieldName As String = "GLTransactionTypeID"
            Public Const GLLocationIDFieldName As String = "GLLocationID"
            Public Const PaymentTypeFieldName As String = "PaymentType"
            Public Const GLAmountFieldName As String = "GLAmount"
            Public Const ClientFirstLastNameFieldName As String = "ClientFirstLastName"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property GLGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionDateTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLLocationID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLLocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PaymentType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PaymentTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property GLAmount() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLAmountFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientFirstLastNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
