' Adds the practitioner's own invoice details to Users: an ABN and a bank account (BSB, branch,
' number and account name). Two flags choose the practice's ABN or the practice's bank details
' instead. Each property keeps a private field and writes through SetPropertyValue, so the session
' marks the object changed and saves the value on commit. Every string here is limited to 100
' characters by its Size attribute.
Imports DevExpress.Xpo
Imports System

Namespace vellaLix.Data
    Partial Public Class Users
        ''' <summary>
        ''' The Size attribute below limits the column to 100 characters; a longer value fails when
        ''' it is saved.
        ''' </summary>
        Private fUserABN As String
        ''' <summary>
        ''' The practitioner's own ABN, printed on invoices when the practice's is not used.
        ''' </summary>
        <Size(100)>
        Public Property UserABN() As String
            Get
                Return fUserABN
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserABN", fUserABN, value)
            End Set
        End Property
        ''' <summary>
        ''' A new user starts with this flag False, because nothing in this class sets it.
        ''' </summary>
        Private fUserUseBusinessABN As Boolean
        ''' <summary>
        ''' Invoices carry the practice's ABN rather than the practitioner's.
        ''' </summary>
        Public Property UserUseBusinessABN() As Boolean
            Get
                Return fUserUseBusinessABN
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("UserUseBusinessABN", fUserUseBusinessABN, value)
            End Set
        End Property
        ''' <summary>
        ''' The bank details are kept as text rather than numbers, so leading zeros and spacing
        ''' survive exactly as entered.
        ''' </summary>
        Private fUserBankBSB As String
        <Size(100)>
        Public Property UserBankBSB() As String
            Get
                Return fUserBankBSB
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankBSB", fUserBankBSB, value)
            End Set
        End Property
        ''' <summary>
        ''' The branch is free text and is saved independently of the BSB; nothing here checks that
        ''' the two agree.
        ''' </summary>
        Private fUserBankBranch As String
        <Size(100)>
        Public Property UserBankBranch() As String
            Get
                Return fUserBankBranch
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankBranch", fUserBankBranch, value)
            End Set
        End Property
        Private fUserBankAccountNumber As String
        <Size(100)>
        Public Property UserBankAccountNumber() As String
            Get
                Return fUserBankAccountNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankAccountNumber", fUserBankAccountNumber, value)
            End Set
        End Property
        Private fUserBankAccountName As String
        <Size(100)>
        Public Property UserBankAccountName() As String
            Get
                Return fUserBankAccountName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("UserBankAccountName", fUserBankAccountName, value)
            End Set
        End Property
        ''' <summary>
        ''' Like UserUseBusinessABN, this starts False for a new user. It is a single switch that
        ''' covers all four bank fields above together.
        ''' </summary>
        Private fUserUseBusinessBankingDetails As Boolean
        ''' <summary>
        ''' Invoices carry the practice's bank account rather than the practitioner's (BSB, branch, number, name above).
        ''' </summary>
        Public Property UserUseBusinessBankingDetails() As Boolean
            Get
                Return fUserUseBusinessBankingDetails
            End Get
            Set(ByVal value As Boolean)
                ' Only the flag is changed; the practitioner's own bank fields keep their stored
                ' values when it is turned on.
                SetPropertyValue("UserUseBusinessBankingDetails", fUserUseBusinessBankingDetails, value)
            End Set
        End Property
    End Class
End Namespace
