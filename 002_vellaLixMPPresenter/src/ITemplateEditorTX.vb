' Contract the letter editor's presenter fills and reads. It carries the user, client and
' appointment identifiers, XPO collections of client data and snippets, a set of DataTables for
' merge fields and their values, and the e-mail fields. The three loading methods open a file or a
' named template, with flags for a save prompt, label templates and reloads.
Imports vellaLix.Data
Imports DevExpress.Xpo

''' <summary>
''' The letter editor: the merge-field lists and data of client, appointment, consultation and
''' referrer, the letter templates, and the loading of a letter or template.
''' </summary>
Public Interface ITemplateEditorTX

    Property UserID As Integer
    Property ClientGUID As Guid
    Property AppointmentGUID() As Guid
    Property ClientList() As ICollection(Of UserVisibleClientList)
    Property ClientData As XPCollection(Of Client)
    Property ClientHistory As XPCollection(Of ClientHistory)
    Property ClientAppointmentList As XPDataView
    Property SnippetItems As XPCollection(Of SnippetCategory)

    ''' <summary>
    ''' Appointment, consultation, referrer, address, e-mail and phone each have an Items table and
    ''' a Data table. Client and client history have only an Items table here; ClientData above is
    ''' an XPO collection instead.
    ''' </summary>
    Property ClientItems As DataTable
    Property ClientTables As DataTable
    Property ClientAddressItems As DataTable
    Property ClientAddressData As DataTable
    Property ClientEmailItems As DataTable
    Property ClientEmailData As DataTable
    Property ClientPhoneItems As DataTable
    Property ClientPhoneData As DataTable
    Property ClientHistoryItems As DataTable
    Property AppointmentItems As DataTable
    Property AppointmentData As DataTable
    Property ConsultationItems As DataTable
    Property ConsultationData As DataTable
    Property ReferrerItems As DataTable
    Property ReferrerData As DataTable
    Property LetterTemplateList As DataTable

    Property EmailSubject As String
    Property FileAttachment As String
    Property Recipients As String()
    ''' <summary>
    ''' SelectedTemplate names a template, and TemplateLocation holds a location string beside it.
    ''' </summary>
    Property SelectedTemplate As String
    Property TemplateLocation As String
    ''' <summary>
    ''' LayoutFilePath is read-only through this interface, so only the view supplies it.
    ''' </summary>
    ReadOnly Property LayoutFilePath As String

    Sub LoadFileMain(filename As String, IsTemplate As Boolean, RequireSavePrompt As Boolean, IsNewLabelTemplate As Boolean)
    ''' <summary>
    ''' The two LoadTemplate overloads differ only by the IsNewLabelTemplate flag.
    ''' </summary>
    Sub LoadTemplate(TemplateName As String, RequireSavePrompt As Boolean, IsReload As Boolean)
    Sub LoadTemplate(TemplateName As String, RequireSavePrompt As Boolean, IsNewLabelTemplate As Boolean, IsReload As Boolean)

End Interface
