' MPSettings: how a setting is kept. Registry values go through CalteBex.Config's registry functions
' (user base first, then the machine base); typed values are stored as invariant text.
Imports System.Drawing
Imports System.Globalization
Imports CalteBex

Partial Public Class MPSettings

    ''' <summary>
    ''' Writes a value under the registry bases of CalteBex.Config (NDISReport, Options_AppointmentBook).
    ''' </summary>
    Public Shared Sub SetRegistryValue(ByVal keyToSet As String, ByVal valueToSet As String)
        ' A Nothing value is written as an empty string, which GetRegistryValue later reads as
        ' unset and answers with its default.
        Config.SetRegistryValue(keyToSet, If(valueToSet, String.Empty))
    End Sub

    ''' <summary>
    ''' Reads a registry value as the given type ("String", "Boolean", "Integer" …); defaultValue when
    ''' nothing is stored or the stored text is not of that type.
    ''' </summary>
    Public Shared Function GetRegistryValue(ByVal valueType As String, ByVal keyToGet As String, ByVal defaultValue As Object) As Object
        ' Nothing and an empty string both count as unset, so the caller's default comes back
        ' without any parsing.
        Dim stored As String = Config.GetRegistryValue(keyToGet)
        If String.IsNullOrEmpty(stored) Then Return defaultValue
        Try
            ' The type name is matched without regard to case, so "Integer", "int" and "INT32" all
            ' parse as an Integer. An unrecognised name such as "String" returns the stored text
            ' as it is.
            Select Case valueType.ToLowerInvariant()
                Case "boolean", "bool"
                    Return Boolean.Parse(stored)
                Case "integer", "int", "int32"
                    Return Integer.Parse(stored, CultureInfo.InvariantCulture)
                Case "double"
                    Return Double.Parse(stored, CultureInfo.InvariantCulture)
                Case "decimal"
                    Return Decimal.Parse(stored, CultureInfo.InvariantCulture)
                Case "date", "datetime"
                    ' RoundtripKind reads the "o" text written by ToStored(Date) back with its
                    ' original Kind, so a UTC value stays UTC.
                    Return Date.Parse(stored, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                Case Else
                    Return stored
            End Select
        Catch ex As FormatException
            ' Text of the wrong shape, such as "yes" read as "Boolean", gives the default instead
            ' of an exception.
            Return defaultValue
        End Try
    End Function

    Private Shared Function ReadString(ByVal key As String, ByVal defaultValue As String) As String
        Return CStr(GetRegistryValue("String", key, defaultValue))
    End Function

    Private Shared Function ReadBoolean(ByVal key As String, ByVal defaultValue As Boolean) As Boolean
        Return CBool(GetRegistryValue("Boolean", key, defaultValue))
    End Function

    Private Shared Function ReadInteger(ByVal key As String, ByVal defaultValue As Integer) As Integer
        Return CInt(GetRegistryValue("Integer", key, defaultValue))
    End Function

    Private Shared Function ReadDecimal(ByVal key As String, ByVal defaultValue As Decimal) As Decimal
        Return CDec(GetRegistryValue("Decimal", key, defaultValue))
    End Function

    Private Shared Function ReadDate(ByVal key As String, ByVal defaultValue As Date) As Date
        Return CDate(GetRegistryValue("Date", key, defaultValue))
    End Function

    Private Shared Function ReadColor(ByVal key As String, ByVal defaultValue As Color) As Color
        ' Nothing is passed as the default so that an unset or unparsable value can be told apart
        ' from a stored colour. For example, the text "-65536" becomes Color.FromArgb(-65536),
        ' opaque red.
        Dim argb As Object = GetRegistryValue("Integer", key, Nothing)
        If argb Is Nothing Then Return defaultValue
        Return Color.FromArgb(CInt(argb))
    End Function

    ' Options_ rows: the stored text, parsed as the setting's type.
    Private Shared Function ReadStringOption(ByVal stored As String, ByVal defaultValue As String) As String
        Return If(String.IsNullOrEmpty(stored), defaultValue, stored)
    End Function

    Private Shared Function ReadBooleanOption(ByVal stored As String, ByVal defaultValue As Boolean) As Boolean
        Dim result As Boolean
        ' TryParse accepts "True" or "false" in any case and fails on Nothing or any other text,
        ' which falls back to the default.
        Return If(Boolean.TryParse(stored, result), result, defaultValue)
    End Function

    Private Shared Function ReadIntegerOption(ByVal stored As String, ByVal defaultValue As Integer) As Integer
        Dim result As Integer
        ' The parse is culture-invariant, and NumberStyles.Integer allows only a sign and
        ' surrounding spaces, so "1,000" falls back to the default.
        Return If(Integer.TryParse(stored, NumberStyles.Integer, CultureInfo.InvariantCulture, result), result, defaultValue)
    End Function

    Private Shared Function ReadDoubleOption(ByVal stored As String, ByVal defaultValue As Double) As Double
        Dim result As Double
        ' NumberStyles.Float with the invariant culture takes "1.5" or "2e3" whatever the
        ' machine's culture, but it rejects thousands separators.
        Return If(Double.TryParse(stored, NumberStyles.Float, CultureInfo.InvariantCulture, result), result, defaultValue)
    End Function

    ''' <summary>
    ''' The options_ row CountryCode holds "au" or "nz" (Config.GetCountry); the setting is the dialling code.
    ''' </summary>
    Private Shared Function CountryCodeFromOption(ByVal stored As String) As Integer
        ' Only "nz", in any case, gives 64; "au", an empty value or any other text gives 61.
        Return If(String.Equals(stored, "nz", StringComparison.OrdinalIgnoreCase), 64, 61)
    End Function

    Private Shared Function CountryCodeToOption(ByVal code As Integer) As String
        ' Every code but 64 is written as "au", so a code such as 44 reads back as 61.
        Return If(code = 64, "nz", "au")
    End Function

    Private Shared Function ToStored(ByVal value As String) As String
        Return If(value, String.Empty)
    End Function

    Private Shared Function ToStored(ByVal value As Boolean) As String
        Return value.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToStored(ByVal value As Integer) As String
        Return value.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToStored(ByVal value As Double) As String
        Return value.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToStored(ByVal value As Decimal) As String
        Return value.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToStored(ByVal value As Date) As String
        ' The round-trip "o" pattern keeps full tick precision and the Kind, matching the
        ' RoundtripKind parse in GetRegistryValue.
        Return value.ToString("o", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToStored(ByVal value As Color) As String
        ' An empty colour is stored as an empty string, which reads back as unset, so ReadColor
        ' returns its default. Any other colour keeps only its ARGB integer and loses a
        ' known-colour name.
        Return If(value.IsEmpty, String.Empty, value.ToArgb().ToString(CultureInfo.InvariantCulture))
    End Function

End Class
