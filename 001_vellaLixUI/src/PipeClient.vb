Imports System.IO
Imports System.IO.Pipes
Imports System.Security.Principal
Imports System.Text

Namespace vellaLix.UI
Public Class PipeClient
    Dim numClients As Integer = 1

    Public Sub Start(Args As String)
        ' With an empty Args nothing connects or sends. Only the first character is sent.
        If Args.Length > 0 Then
            Dim pipeClient As New NamedPipeClientStream(".", "syncpipe",
                                                PipeDirection.InOut, PipeOptions.None,
                                                TokenImpersonationLevel.Impersonation)

            ' This waits with no timeout until the pipe server accepts.
            pipeClient.Connect()

            Dim ss As New StreamString(pipeClient)
            ' Validate the server's signature string.
            If ss.ReadString() = "syncServiceListening" Then
                ' The client security token is sent with the first write.
                ' Send the sync action to the server.
                MsgBox("Action : " & Args(0))
                ss.WriteString(Args(0))

            End If
            pipeClient.Close()
        End If

    End Sub

End Class


' Defines the data protocol for reading and writing strings
' on our stream. Prefix each string with the length of the 
' string as a two-byte value followed by the string itself.
Public Class StreamString
    Private ioStream As Stream
    Private streamEncoding As UnicodeEncoding

    Public Sub New(ioStream As Stream)
        Me.ioStream = ioStream
        ' UTF-16 little-endian with no byte order mark, so each character takes two bytes.
        streamEncoding = New UnicodeEncoding(False, False)
    End Sub

    Public Function ReadString() As String
        Dim strSize As Int32 = 0
        ' The length prefix is big-endian. For example, bytes 1 and 4 give 260.
        strSize = ioStream.ReadByte() * 256
        strSize += CInt(ioStream.ReadByte())
        Dim inBuffer As Byte() = New Byte(strSize - 1) {}
        ioStream.Read(inBuffer, 0, strSize)
        Return streamEncoding.GetString(inBuffer)
    End Function

    Public Function WriteString(outString As String) As Integer
        Dim outBuffer As Byte() = streamEncoding.GetBytes(outString)
        Dim len As Int32 = outBuffer.Length
        ' The prefix holds at most 65535.
        If len > UInt16.MaxValue Then
            len = CInt(UInt16.MaxValue)
        End If
        ' For example, 300 bytes go out as 1 then 44.
        ioStream.WriteByte(CByte(len \ 256))
        ioStream.WriteByte(CByte(len And 255))
        ioStream.Write(outBuffer, 0, outBuffer.Length)
        ioStream.Flush()

        ' The count includes the two prefix bytes.
        Return outBuffer.Length + 2
    End Function
End Class
End Namespace
