Namespace vellaLix.Data
    Partial Public Class MPBaseObject
        ''' <summary>
        ''' True for an object not yet saved, or one with property changes since it was loaded or
        ''' saved.
        ''' </summary>
        Public Function HasChanges() As Boolean
            Return Session.IsNewObject(Me) OrElse Changes.Count > 0
        End Function
    End Class
End Namespace
