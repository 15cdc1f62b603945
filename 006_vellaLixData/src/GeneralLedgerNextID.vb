' Stores one XPO row that pairs a transaction-type integer and a location integer with a third
' integer, GLNextID, under a Guid key that XPO generates itself. A single composite index covers
' the type and location columns in that order, so lookups on the type alone or on both can use it.
' The index is not declared unique, so it does not block duplicate pairs. Each setter goes through
' SetPropertyValue, so XPO records the change and writes the new value when the owning session
' commits. The shared Fields object supplies typed operands for building criteria on these four
' properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Indices("GLNextIDTransactionTypeID;GLNextIDLocationID")>
    Partial Public Class GeneralLedgerNextID
        Inherits MPBaseObject
        Private fPKGLNextID As Guid
        ''' <summary>
        ''' Key(True) makes XPO generate the Guid on the first save, which is why AfterConstruction
        ''' assigns no key here.
        ''' </summary>
        <Key(True)>
        Public Property PKGLNextID() As Guid
            Get
                Return fPKGLNextID
            End Get
            Set(ByVal value As Guid)
                ' The string must stay equal to the property name, because XPO uses it for change
                ' notification; a rename that misses it leaves edits unreported.
                SetPropertyValue("PKGLNextID", fPKGLNextID, value)
            End Set
        End Property
        Private fGLNextIDTransactionTypeID As Integer
        Public Property GLNextIDTransactionTypeID() As Integer
            Get
                Return fGLNextIDTransactionTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLNextIDTransactionTypeID", fGLNextIDTransactionTypeID, value)
            End Set
        End Property
        Private fGLNextIDLocationID As Integer
        Public Property GLNextIDLocationID() As Integer
            Get
                Return fGLNextIDLocationID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLNextIDLocationID", fGLNextIDLocationID, value)
            End Set
        End Property
        Private fGLNextID As Integer
        Public Property GLNextID() As Integer
            Get
                Return fGLNextID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLNextID", fGLNextID, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Binds the object to the process-wide default session, so it is saved only through
            ' that session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is built on first access and then reused, since it carries no
                ' per-object state.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const PKGLNextIDFieldName As String = "PKGLNextID"
            Public Const GLNextIDTransactionTypeIDFieldName As String = "GLNextIDTransactionTypeID"
            Public Const GLNextIDLocationIDFieldName As String = "GLNextIDLocationID"
            Public Const GLNextIDFieldName As String = "GLNextID"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property PKGLNextID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PKGLNextIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLNextIDTransactionTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLNextIDTransactionTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLNextIDLocationID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLNextIDLocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLNextID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLNextIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
