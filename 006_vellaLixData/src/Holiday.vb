' Maps rows of the Holiday table to an XPO object holding a title, a display name, two DateTime
' values named Date and OccursOn, a location and an active flag. AfterConstruction gives each new
' holiday a random Guid key and sets nothing else. As a result, IsActive starts as False and both
' dates start as DateTime.MinValue until they are assigned. The nested FieldsClass supplies the
' matching property paths for CriteriaOperator filters.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Holiday")>
    Partial Public Class Holiday
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) leaves the key to code; the Guid comes from AfterConstruction.
        ''' </summary>
        Private fHolidayGUID As Guid
        <Key(False)>
        Public Property HolidayGUID() As Guid
            Get
                Return fHolidayGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("HolidayGUID", fHolidayGUID, value)
            End Set
        End Property
        Private fTitle As String
        ''' <summary>
        ''' Title and DisplayName are separate 100-character columns, and nothing here fills one
        ''' from the other.
        ''' </summary>
        <Size(100)>
        Public Property Title() As String
            Get
                Return fTitle
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Title", fTitle, value)
            End Set
        End Property
        Private fDisplayName As String
        <Size(100)>
        Public Property DisplayName() As String
            Get
                Return fDisplayName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DisplayName", fDisplayName, value)
            End Set
        End Property
        Private fDate As DateTime
        ''' <summary>
        ''' Date is a Visual Basic keyword, so the property name is bracketed; the name string
        ''' passed to SetPropertyValue is plain Date.
        ''' </summary>
        Public Property [Date]() As DateTime
            Get
                Return fDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("Date", fDate, value)
            End Set
        End Property
        Private fOccursOn As DateTime
        ''' <summary>
        ''' A second DateTime kept independently of Date; this class neither compares nor
        ''' synchronises the two.
        ''' </summary>
        Public Property OccursOn() As DateTime
            Get
                Return fOccursOn
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("OccursOn", fOccursOn, value)
            End Set
        End Property
        Private fLocation As String
        <Size(100)>
        Public Property Location() As String
            Get
                Return fLocation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Location", fLocation, value)
            End Set
        End Property
        Private fIsActive As Boolean
        ''' <summary>
        ''' A Boolean defaults to False, so a newly built holiday is inactive until a caller sets
        ''' this.
        ''' </summary>
        Public Property IsActive() As Boolean
            Get
                Return fIsActive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsActive", fIsActive, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Joins Session.DefaultSession when no session is given.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            HolidayGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows replaces the base Fields for this type; the instance is created lazily and kept
        ''' in the shared field.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const HolidayGUIDFieldName As String = "HolidayGUID"
            Public Const TitleFieldName As String = "Title"
            Public Const DisplayNameFieldName As String = "DisplayName"
            ''' <summary>
            ''' The constant holds Date without brackets because it is a string, and that string is
            ''' the name XPO resolves in criteria.
            ''' </summary>
            Public Const DateFieldName As String = "Date"
            Public Const OccursOnFieldName As String = "OccursOn"
            Public Const LocationFieldName As String = "Location"
            Public Const IsActiveFieldName As String = "IsActive"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property HolidayGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HolidayGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Title() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TitleFieldName))
                End Get
            End Property
            Public ReadOnly Property DisplayName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DisplayNameFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Brackets are needed here again because the path property shares the keyword name.
            ''' </summary>
            Public ReadOnly Property [Date]() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DateFieldName))
                End Get
            End Property
            Public ReadOnly Property OccursOn() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OccursOnFieldName))
                End Get
            End Property
            Public ReadOnly Property Location() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationFieldName))
                End Get
            End Property
            Public ReadOnly Property IsActive() As OperandProperty
                Get
                    ' Path for IsActive; comparing it with True in a filter selects active
                    ' holidays.
                    Return New OperandProperty(GetNestedName(IsActiveFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
