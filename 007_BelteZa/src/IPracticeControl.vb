''' <summary>
''' Defines a control that is placed into a DevExpress LayoutControl, is filled from client history
''' or consultation records, and exposes Save.
''' </summary>
Public Interface IPracticeControl
    Property Title As String
    Property ConsultationField As String
    Property LayoutItemName As String
    Sub LoadControl(ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA)
    Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory)
    ''' <summary>
    ''' Arguments are ByRef, so an implementation can replace the caller's references.
    ''' </summary>
    Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client)
    Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ByRef ClientName As String)
    Sub Save()
End Interface
