' Maps one row of the MBSImportHistory table, recording an import: its type, the date and name of
' the file, the count of items updated, and integer values named ImportedByUser and UpdatedByUser.
' The GUID key is filled in by AfterConstruction for new objects, and every property writes
' through SetPropertyValue so the session tracks changes. FieldsClass and the shared Fields
' instance provide typed operands for querying these records.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("MBSImportHistory")>
    Partial Public Class MBSImportHistory
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) tells XPO not to generate the key, so AfterConstruction supplies a new Guid.
        ''' A caller who replaces it must keep it unique, or saving the row will collide with an
        ''' existing key.
        ''' </summary>
        Private fMBSImportHistoryGUID As Guid
        <Key(False)>
        Public Property MBSImportHistoryGUID() As Guid
            Get
                Return fMBSImportHistoryGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("MBSImportHistoryGUID", fMBSImportHistoryGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' ImportType is capped at 50 characters, wider than the 10-character codes on MBS.
        ''' </summary>
        Private fImportType As String
        <Size(50)>
        Public Property ImportType() As String
            Get
                Return fImportType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ImportType", fImportType, value)
            End Set
        End Property
        Private fFileDate As DateTime
        Public Property FileDate() As DateTime
            Get
                Return fFileDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("FileDate", fFileDate, value)
            End Set
        End Property
        ''' <summary>
        ''' FileImported holds up to 255 characters for the imported file's name.
        ''' </summary>
        Private fFileImported As String
        <Size(255)>
        Public Property FileImported() As String
            Get
                Return fFileImported
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FileImported", fFileImported, value)
            End Set
        End Property
        ''' <summary>
        ''' ItemsUpdated is an Integer count that defaults to 0, so a history row saved before the
        ''' count is assigned reports zero items.
        ''' </summary>
        Private fItemsUpdated As Integer
        Public Property ItemsUpdated() As Integer
            Get
                Return fItemsUpdated
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ItemsUpdated", fItemsUpdated, value)
            End Set
        End Property
        ''' <summary>
        ''' ImportedByUser and UpdatedByUser are plain Integer columns, not references to another
        ''' persistent object. XPO loads no related object for them, and both default to 0.
        ''' </summary>
        Private fImportedByUser As Integer
        Public Property ImportedByUser() As Integer
            Get
                Return fImportedByUser
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ImportedByUser", fImportedByUser, value)
            End Set
        End Property
        Private fUpdatedByUser As Integer
        Public Property UpdatedByUser() As Integer
            Get
                Return fUpdatedByUser
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("UpdatedByUser", fUpdatedByUser, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Uses Session.DefaultSession. To save the history row in the same session as the objects
        ''' an import changes, use the session constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Calls the base first, then assigns the key through the property so that the session
        ''' tracks the new value.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            MBSImportHistoryGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' Created on the first use of Fields and then shared by every caller.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Shadows the base FieldsClass. Its constants must stay equal to the names passed to
        ''' SetPropertyValue above.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const MBSImportHistoryGUIDFieldName As String = "MBSImportHistoryGUID"
            Public Const ImportTypeFieldName As String = "ImportType"
            Public Const FileDateFieldName As String = "FileDate"
            Public Const FileImportedFieldName As String = "FileImported"
            Public Const ItemsUpdatedFieldName As String = "ItemsUpdated"
            Public Const ImportedByUserFieldName As String = "ImportedByUser"
            Public Const UpdatedByUserFieldName As String = "UpdatedByUser"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each access creates a new operand. MBSImportHistory.Fields.FileDate, for example,
            ''' can be passed to a SortProperty to order history rows by file date.
            ''' </summary>
            Public ReadOnly Property MBSImportHistoryGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MBSImportHistoryGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ImportType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ImportTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property FileDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FileDateFieldName))
                End Get
            End Property
            Public ReadOnly Property FileImported() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FileImportedFieldName))
                End Get
            End Property
            Public ReadOnly Property ItemsUpdated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ItemsUpdatedFieldName))
                End Get
            End Property
            Public ReadOnly Property ImportedByUser() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ImportedByUserFieldName))
                End Get
            End Property
            Public ReadOnly Property UpdatedByUser() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UpdatedByUserFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
