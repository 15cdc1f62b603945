Namespace vellaLix.Data
    Partial Public Class ClientAccess
        ''' <summary>
        ''' The access a user has to one area (Demographics, History, Consultations, Documents)
        ''' of a client's record.
        ''' </summary>
        Public Enum SecurityLevels
            NoAccess = 0
            ReadAccess = 1
            FullAccess = 2
        End Enum
    End Class
End Namespace
