Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Files a document for a client: the file is copied into the client's folder under the document
''' folder (&lt;folder&gt;\&lt;ClientGUID&gt;\&lt;name&gt;) and a Contacts row of the given contact type
''' records it, with DocumentLocation relative to the document folder ("\&lt;ClientGUID&gt;\&lt;name&gt;").
''' </summary>
Public Class ClientDocumentSave

    ''' <summary>
    ''' The contact type of filed documents (the contact list opens these rows' files).
    ''' </summary>
    Public Const DocumentContactTypeID As Integer = 4

    Private _documentFolder As String
    Private _moveFile As Boolean

    ''' <summary>
    ''' Files into the local document folder of this computer's settings and keeps the original.
    ''' </summary>
    Public Sub New()
        Me.New("", False)
    End Sub

    ''' <summary>
    ''' documentFolder "" means the local document folder of this computer's settings; moveFile
    ''' deletes the original once it is copied.
    ''' </summary>
    Public Sub New(ByVal documentFolder As String, ByVal moveFile As Boolean)
        _documentFolder = documentFolder
        _moveFile = moveFile
    End Sub

    Public ReadOnly Property DocumentFolder As String
        Get
            If String.IsNullOrEmpty(_documentFolder) Then Return CalteBex.Config.LocalDocumentFolder
            Return _documentFolder
        End Get
    End Property

    ''' <summary>
    ''' Returns the stored location of the document. A name already used in the client's folder
    ''' gets " (n)" added before its extension.
    ''' </summary>
    Public Function SaveDocumentProcess(ByVal clientGUID As Guid, ByVal filePath As String, ByVal fileName As String, ByVal contactType As ApplicationEnums.ContactType) As String
        Return SaveDocumentProcess(clientGUID, filePath, fileName, contactType, fileName, 0)
    End Function

    Friend Function SaveDocumentProcess(ByVal clientGUID As Guid, ByVal filePath As String, ByVal fileName As String, ByVal contactType As ApplicationEnums.ContactType,
                                        ByVal description As String, ByVal userID As Integer) As String
        Dim clientFolder As String = Path.Combine(DocumentFolder, clientGUID.ToString)
        Directory.CreateDirectory(clientFolder)

        Dim name As String = Path.GetFileName(fileName)
        Dim target As String = Path.Combine(clientFolder, name)
        Dim n As Integer = 1
        While File.Exists(target)
            target = Path.Combine(clientFolder, String.Format("{0} ({1}){2}", Path.GetFileNameWithoutExtension(name), n, Path.GetExtension(name)))
            n += 1
        End While
        File.Copy(filePath, target)
        If _moveFile Then File.Delete(filePath)

        Dim location As String = String.Format("\{0}\{1}", clientGUID, Path.GetFileName(target))
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim contact As New Contacts(uow)
            contact.Client = uow.GetObjectByKey(Of Client)(clientGUID)
            contact.ContactTypes = GetContactType(uow, DocumentContactTypeID, "Document")
            contact.ContactDate = Today
            contact.ContactTime = Now
            ' Invoices and vouchers filed as documents say so in their description.
            If contactType = ApplicationEnums.ContactType.Invoice Then description = "Invoice - " & description
            contact.MessageDetail = description
            contact.DocumentLocation = location
            contact.UserID = userID
            uow.CommitChanges()
        End Using
        Return location
    End Function

    ''' <summary>
    ''' The ContactTypes row with this id; made with the given name if the table lacks it.
    ''' </summary>
    Friend Shared Function GetContactType(ByVal uow As Session, ByVal contactTypeID As Integer, ByVal name As String) As ContactTypes
        Dim ct As ContactTypes = uow.FindObject(Of ContactTypes)(New BinaryOperator("ContactTypeID", contactTypeID))
        If ct Is Nothing Then
            ct = New ContactTypes(uow) With {.ContactTypeID = contactTypeID, .ContactType = name}
        End If
        Return ct
    End Function

End Class
