Partial Public Class uSMS

    ''' <summary>
    ''' The provider the settings name, which this instance sends through.
    ''' </summary>
    Public ReadOnly Property SMSProvider As ApplicationEnums.SMSProvider
        Get
            Return _helper.Provider
        End Get
    End Property

End Class
