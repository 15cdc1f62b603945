Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CategoryExpenses")>
    Partial Public Class CategoryExpenses
        Inherits MPBaseObject
        Private fCategoryExpensesGUID As Guid
        <Key(False)>
        Public Property CategoryExpensesGUID() As Guid
            Get
                Return fCategoryExpensesGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("CategoryExpensesGUID", fCategoryExpensesGUID, value)
            End Set
        End Property
        Private fCategoryExpenses_ As String
        <Size(100), Persistent("CategoryExpenses")>
        Public Property CategoryExpenses_() As String
            Get
                Return fCategoryExpenses_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CategoryExpenses_", fCategoryExpenses_, value)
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
            CategoryExpensesGUID = Guid.NewGuid()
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
            Public Const CategoryExpensesGUIDFieldName As String = "CategoryExpensesGUID"
            Public Const CategoryExpenses_FieldName As String = "CategoryExpenses_"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property CategoryExpensesGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CategoryExpensesGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CategoryExpenses_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CategoryExpenses_FieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
