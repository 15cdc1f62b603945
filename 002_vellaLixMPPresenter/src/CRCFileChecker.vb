Imports System.IO

''' <summary>
''' The CRC-32 of a file (the common polynomial 0xEDB88320), as eight hexadecimal digits; the
''' program compares the checksums of a shipped file and the copy in use to see if it changed.
''' </summary>
Public Class CRCFileChecker

    Private Shared ReadOnly Table As UInteger() = BuildTable()

    Private Shared Function BuildTable() As UInteger()
        Dim result(255) As UInteger
        For n As UInteger = 0 To 255
            Dim c As UInteger = n
            For k As Integer = 0 To 7
                c = If((c And 1UI) <> 0, &HEDB88320UI Xor (c >> 1), c >> 1)
            Next
            result(CInt(n)) = c
        Next
        Return result
    End Function

    Public Shared Function GetCRC32(ByVal fileName As String) As String
        Dim crc As UInteger = &HFFFFFFFFUI
        Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim buffer(81919) As Byte
            Dim read As Integer = stream.Read(buffer, 0, buffer.Length)
            While read > 0
                For i As Integer = 0 To read - 1
                    crc = Table(CInt((crc Xor buffer(i)) And &HFFUI)) Xor (crc >> 8)
                Next
                read = stream.Read(buffer, 0, buffer.Length)
            End While
        End Using
        Return (crc Xor &HFFFFFFFFUI).ToString("X8")
    End Function

End Class
