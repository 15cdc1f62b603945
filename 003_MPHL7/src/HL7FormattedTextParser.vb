Option Strict On

''' <summary>
''' Text helpers for the documents put into HL7 messages.
''' </summary>
Public Class HL7FormattedTextParser

    ''' <summary>
    ''' The text's UTF-8 bytes in base64 (used for the RTF document in an ED observation).
    ''' </summary>
    Public Shared Function Base64Encode(plainText As String) As String
        Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(plainText))
    End Function

    ''' <summary>
    ''' Removes what may not stand in an HL7 text field: line feeds (a CR alone marks a line
    ''' break, a lone LF becomes a CR) and control characters other than CR and tab.
    ''' </summary>
    Public Shared Function RemoveInvalidChars(text As String) As String
        If String.IsNullOrEmpty(text) Then Return text
        text = text.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
        Dim sb As New System.Text.StringBuilder(text.Length)
        For Each c As Char In text
            If Not Char.IsControl(c) OrElse c = ControlChars.Cr OrElse c = ControlChars.Tab Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

End Class
