Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The program's unit of work: every screen reads and saves its persistent objects through
    ''' one of these, made on XpoDefault.DataLayer unless a data layer is given.
    ''' </summary>
    Public Class UOWBPA
        Inherits DevExpress.Xpo.UnitOfWork

        Public Sub New()
            MyBase.New(XpoDefault.DataLayer)
        End Sub

        Public Sub New(ByVal layer As IDataLayer)
            MyBase.New(layer)
        End Sub
    End Class
End Namespace
