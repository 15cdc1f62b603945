' Maps one row of the CategoryExpenses table to an XPO persistent object holding a Guid key, a
' name of at most 100 characters and a capital flag. New objects get a fresh key in
' AfterConstruction. The nested FieldsClass, reached through the shared Fields property, supplies
' typed criteria operands whose names match the strings each setter passes to SetPropertyValue.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("CategoryExpenses")>
    Partial Public Class CategoryExpenses
        Inherits MPBaseObject
        Private fCategoryExpenseGUID As Guid
        ''' <summary>
        ''' XPO does not generate this key, so the Guid assigned in AfterConstruction is the value
        ''' that gets stored.
        ''' </summary>
        <Key(False)>
        Public Property CategoryExpenseGUID() As Guid
            Get
                Return fCategoryExpenseGUID
            End Get
            Set(ByVal value As Guid)
                ' The name string must match the property name, because SetPropertyValue raises
                ' the change notice that XPO tracks under that name.
                SetPropertyValue("CategoryExpenseGUID", fCategoryExpenseGUID, value)
            End Set
        End Property
        Private fCategoryExpense As String
        <Size(100)>
        Public Property CategoryExpense() As String
            Get
                Return fCategoryExpense
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CategoryExpense", fCategoryExpense, value)
            End Set
        End Property
        Private fIsCapital As Boolean
        Public Property IsCapital() As Boolean
            Get
                Return fIsCapital
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsCapital", fIsCapital, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' An object built this way belongs to XPO's default session, not to a session the
            ' caller supplies.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            CategoryExpenseGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Built on first read and reused after that. Shadows hides the base class's Fields, so
        ''' this returns the subclass that carries these operands.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Each constant repeats a string passed to SetPropertyValue, so renaming a property
            ''' means changing both.
            ''' </summary>
            Public Const CategoryExpenseGUIDFieldName As String = "CategoryExpenseGUID"
            Public Const CategoryExpenseFieldName As String = "CategoryExpense"
            Public Const IsCapitalFieldName As String = "IsCapital"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property CategoryExpenseGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CategoryExpenseGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property CategoryExpense() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CategoryExpenseFieldName))
                End Get
            End Property
            Public ReadOnly Property IsCapital() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsCapitalFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
