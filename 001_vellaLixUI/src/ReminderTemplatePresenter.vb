' Presents reminder templates for editing by loading them, along with a filtered set of contact
' types, into collections that share a single unit of work on the default XPO data layer. The
' constructor passes both collections to the view, and Update saves any edits made to them.
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class ReminderTemplatePresenter
    Private _view As IReminderTemplate
    Private _ContactTypeList As XPCollection(Of ContactTypes)
    Private _ReminderTemplateList As XPCollection(Of Data.Templates)
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IReminderTemplate)
        _view = view
        Init()
    End Sub

    Private Sub Init()
        ' The unit of work must be created first, because both collections are bound to it when
        ' they are constructed.
        uOW = New UnitOfWork(XpoDefault.DataLayer)
        ReminderTemplateList = New XPCollection(Of Data.Templates)(uOW)
        ' This loads only the contact types whose ReminderTemplateTypes field equals 1.
        ContactTypeList = New XPCollection(Of ContactTypes)(uOW, ContactTypes.Fields.ReminderTemplateTypes = 1)
        _view.ReminderTemplateList = ReminderTemplateList
        _view.ContactTypeList = ContactTypeList
    End Sub

    Public Property ContactTypeList() As XPCollection(Of ContactTypes)
        Get
            Return _ContactTypeList
        End Get
        Set(value As XPCollection(Of ContactTypes))
            _ContactTypeList = value
        End Set
    End Property

    Public Property ReminderTemplateList() As XPCollection(Of Data.Templates)
        Get
            Return _ReminderTemplateList
        End Get
        Set(value As XPCollection(Of Data.Templates))
            _ReminderTemplateList = value
        End Set
    End Property


    Public Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
        Set(ByVal value As UnitOfWork)
            _uOW = value
        End Set
    End Property

    ''' <summary>
    ''' Edits made through either collection stay pending in the shared unit of work until this
    ''' commits them together.
    ''' </summary>
    Public Sub Update()
        uOW.CommitChanges()
    End Sub

End Class
End Namespace
