' Practice information page: the division text and a write-only postcode lookup.
Imports DevExpress.Xpo
Imports vellaLix.Data

Public Interface IOptions_PracticeInformation

    Property DivisionOfGeneralPractice() As String
    WriteOnly Property PostcodeList() As XPCollection(Of Postcode)

End Interface
