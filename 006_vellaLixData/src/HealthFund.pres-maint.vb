' Adds six persisted properties to the partial HealthFund class. Each is written through
' SetPropertyValue with a name string that must match the property, so that XPO records the
' change. The Size attributes set the column widths: 8 characters for the identifier, 10 for the
' bank ID and 100 for the bank name.
Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The fund's identifier (PHF00000), its settlement and bank, whether it is offered, and whether
    ''' it came with the system (not editable), as the health funds grid shows them.
    ''' </summary>
    Partial Public Class HealthFund
        Private fHealthFundID As String
        ''' <summary>
        ''' Eight characters is exactly the length of the identifier form in the summary, so any
        ''' longer value does not fit the column.
        ''' </summary>
        <Size(8)>
        Public Property HealthFundID() As String
            Get
                Return fHealthFundID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HealthFundID", fHealthFundID, value)
            End Set
        End Property
        Private fCSCSettlement As Boolean
        Public Property CSCSettlement() As Boolean
            Get
                Return fCSCSettlement
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("CSCSettlement", fCSCSettlement, value)
            End Set
        End Property
        Private fEnabled As Boolean
        Public Property Enabled() As Boolean
            Get
                Return fEnabled
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Enabled", fEnabled, value)
            End Set
        End Property
        Private fBankID As String
        <Size(10)>
        Public Property BankID() As String
            Get
                Return fBankID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BankID", fBankID, value)
            End Set
        End Property
        Private fBankName As String
        <Size(100)>
        Public Property BankName() As String
            Get
                Return fBankName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BankName", fBankName, value)
            End Set
        End Property
        Private fSystem As Boolean
        ''' <summary>
        ''' The brackets escape the name so it is not read as the System namespace; the string
        ''' passed to SetPropertyValue is the plain name System.
        ''' </summary>
        Public Property [System]() As Boolean
            Get
                Return fSystem
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("System", fSystem, value)
            End Set
        End Property
    End Class
End Namespace
