Imports System.IO
Imports vellaLix.Data

''' <summary>
''' Files an e-mail dropped on a client's contact list: the message is written as an .eml file and
''' filed as a document of the client, its description taken from the sender and subject.
''' </summary>
Public Class ClientEmailSave

    ''' <summary>
    ''' A message dragged from a mail program's folder list with no message data: the .eml and .msg
    ''' files the mail program wrote to the temporary folder for the drop (in the last minute) are
    ''' filed.
    ''' </summary>
    Public Sub SaveEmail(ByVal clientGUID As Guid)
        Dim docSave As New ClientDocumentSave()
        For Each dropped In Directory.GetFiles(Path.GetTempPath).Where(Function(f) f.EndsWith(".eml", StringComparison.OrdinalIgnoreCase) OrElse f.EndsWith(".msg", StringComparison.OrdinalIgnoreCase)).Where(Function(f) File.GetLastWriteTime(f) > Now.AddMinutes(-1))
            docSave.SaveDocumentProcess(clientGUID, dropped, Path.GetFileName(dropped), ApplicationEnums.ContactType.Document,
                                        Path.GetFileNameWithoutExtension(dropped), 0)
        Next
    End Sub

    Public Sub SaveEmail(ByVal clientGUID As Guid, ByVal msg As LumiSoft.Net.Mime.Mime)
        Dim subject As String = msg.MainEntity.Subject
        Dim tempFile As String = Path.Combine(Path.GetTempPath, String.Format("{0}.eml", SafeName(If(subject = "", "email", subject))))
        msg.ToFile(tempFile)
        Try
            Dim description As String = String.Format("E-mail from {0}: {1}", msg.MainEntity.From.ToAddressListString, subject)
            Call New ClientDocumentSave().SaveDocumentProcess(clientGUID, tempFile, Path.GetFileName(tempFile), ApplicationEnums.ContactType.Document, description, 0)
        Finally
            File.Delete(tempFile)
        End Try
    End Sub

    Private Shared Function SafeName(ByVal name As String) As String
        For Each ch In Path.GetInvalidFileNameChars
            name = name.Replace(ch, "_"c)
        Next
        Return name
    End Function

End Class
