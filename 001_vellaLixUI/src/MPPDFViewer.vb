Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Shows a PDF: a client's stored document (its location as kept in Contacts.DocumentLocation, under the
''' local or network document folder) or a file given by its full path.
''' </summary>
Public Class MPPDFViewer

    Private _clientGuid As Guid

    Public Sub LoadPDF(fileLocation As String, ClientGuid As System.Guid)
        _clientGuid = ClientGuid
        Dim path As String = FindDocument(fileLocation)
        If path Is Nothing Then
            XtraMessageBox.Show("The document could not be found." & vbNewLine & fileLocation, "PDF Viewer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        PdfViewer1.LoadDocument(path)
        Me.Text = System.IO.Path.GetFileName(path)
    End Sub

    ''' <summary>
    ''' A stored location (\{client}\{file}) is looked for in the local document folder first, then in the
    ''' network one; any other name is taken as a path.
    ''' </summary>
    Private Function FindDocument(fileLocation As String) As String
        If My.Computer.FileSystem.FileExists(fileLocation) AndAlso Not fileLocation.StartsWith("\") Then Return fileLocation
        Dim localPath As String = String.Format("{0}{1}", My.MyApplication.MPS.LocalDocumentFolder, fileLocation)
        If My.Computer.FileSystem.FileExists(localPath) Then Return localPath
        Dim remote As String = My.MyApplication.MPS.RemoteDocumentPath
        If Not String.IsNullOrEmpty(remote) Then
            If Not remote.ToLower.EndsWith("documents") Then remote = remote.TrimEnd("\"c) & "\Documents"
            Dim networkPath As String = String.Format("{0}{1}", remote, fileLocation)
            If My.Computer.FileSystem.FileExists(networkPath) Then Return networkPath
        End If
        If My.Computer.FileSystem.FileExists(fileLocation) Then Return fileLocation
        Return Nothing
    End Function

    Private Sub MPPDFViewer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        PdfViewer1.CloseDocument()
    End Sub

End Class
End Namespace
