Imports DevExpress.Xpo
Imports System.Linq

Namespace vellaLix.Data
    Partial Public Class Locations
        ''' <summary>
        ''' "suburb state postcode" of the location's postcode, empty when it has none.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property SuburbPostcode() As String
            Get
                If Postcode Is Nothing Then Return ""
                Return String.Join(" ", New String() {Postcode.Suburb, Postcode.StateText, Postcode.Postcode_}.Where(Function(s) Not String.IsNullOrEmpty(s)))
            End Get
        End Property
    End Class
End Namespace
