' Defines the contract for a transactions report view, extending IReport. Lookup lists are
' write-only, so callers can hand them to the view but never read them back through this
' interface.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface ITransactions
    Inherits IReport

    Property TransactionList() As System.Data.DataSet

    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)

    WriteOnly Property PaymentMethodList() As XPCollection(Of PaymentTypes)

    WriteOnly Property LocationList() As XPCollection(Of Locations)

    WriteOnly Property PractitionerList() As XPView

    ''' <summary>
    ''' Date bounds are strings, so parsing and validation fall to whoever implements or reads them.
    ''' </summary>
    Property FromDate() As String
    Property ToDate() As String

End Interface
