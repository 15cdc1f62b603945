Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class GeneralLedger
        ''' <summary>
        ''' A payment that has been taken to the bank (the banking report ticks it), and the day it was.
        ''' </summary>
        Private fGLPaymentBanked As Boolean
        Public Property GLPaymentBanked() As Boolean
            Get
                Return fGLPaymentBanked
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("GLPaymentBanked", fGLPaymentBanked, value)
            End Set
        End Property
        Private fGLPaymentBankedDate As DateTime
        Public Property GLPaymentBankedDate() As DateTime
            Get
                Return fGLPaymentBankedDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("GLPaymentBankedDate", fGLPaymentBankedDate, value)
            End Set
        End Property
    End Class
End Namespace
