''' <summary>
''' The results of an Argus address book search, in the shape SecureIDSearchForm binds
''' (field names of its Argus grid columns).
''' </summary>
Public Class ArgusResultsFinal

    Public Class ServicePractitioner
        Public Property service_foreign_key As String
        Public Property service_sitename As String
        Public Property service_servicename As String
        Public Property prac_givenname As String
        Public Property prac_sn As String
        Public Property prac_foreign_key As String
        Public Property service_e_capable As Boolean
        Public Property argus_email As String
    End Class

End Class
