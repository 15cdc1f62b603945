Imports vellaLix.Data
Imports DevExpress.Xpo

''' <summary>
''' What a view that sends SMS or e-mail messages gives the sending code: the gateway login, the
''' mail host and sender, and the lists that record what was sent.
''' </summary>
Namespace EmailAndSMS

    Public Interface ISend
        ReadOnly Property SMSHeader As String
        ReadOnly Property SMSUsername As String
        ReadOnly Property SMSPassword As String
    End Interface

    Public Interface ISendEmail
        Inherits ISend
        ReadOnly Property SMTPHostIDAddress As String
        ReadOnly Property SendFromEmailAddress As String
    End Interface

    Public Interface ISendSMS
        Inherits ISend
        Property SMSMessageList As XPCollection(Of Contacts)
        WriteOnly Property SMSResultCodeList As DataTable
        ReadOnly Property UserName As String
    End Interface

End Namespace
