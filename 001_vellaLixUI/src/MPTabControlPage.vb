' DevExpress tab page that carries a client GUID, template name and appointment GUID.
Imports DevExpress.XtraTab

Namespace vellaLix.UI
Public Class MPTabControlPage
    Inherits XtraTabPage

    Property ClientGUID() As Guid

    Property TemplateName() As String

    Property AppointmentGUID() As Guid
End Class
End Namespace
