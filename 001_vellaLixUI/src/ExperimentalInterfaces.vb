' Declares the view contracts that presenter code drives: an invoice splitter, maintenance screens
' with navigation and grid editing, and reminder-template and SMS views. IMaintenanceControl adds
' record navigation and delete to IMaintenanceControlGrid, which itself extends the presenter-side
' grid contract, so an implementer must satisfy all three. Sequential, byte-packed structures
' mirror a native token-privilege layout, and RestartOptions lists the actions for ending a
' session.
Imports DevExpress.Xpo

Namespace vellaLix.UI
#Region "Interfaces"

Public Interface IInvoiceSplitter

    Property ThirdPartyAmount() As Decimal

    Property ClientAmount() As Decimal

    Property ClientGUID() As Guid

    Property ThirdPartyGuid() As Guid

    ''' <summary>
    ''' Write-only, so the presenter pushes the biller choices in but cannot read them back through
    ''' this interface.
    ''' </summary>
    WriteOnly Property ThirdPartyBillerList() As DevExpress.Xpo.XPCollection(Of Data.Client)
End Interface

Public Interface IMaintenanceControl
    Inherits IMaintenanceControlGrid

    Sub MoveFirst()
    Sub MoveLast()
    Sub MoveNext()
    Sub MovePrev()

    Sub Delete()

    ReadOnly Property MaintenanceDataSet() As DataSet

End Interface

Public Interface IMaintenanceControlGrid
    Inherits MPPresenter.IMaintenanceControlGrid
    Sub ApplyChanges()
    Sub AddNew()
    Sub Cancel()

    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Sub DeleteRecord()
    Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean)
    Sub ShowRelatedRecords()
    Function HasChanges() As Boolean
    Function IsValid() As Boolean

End Interface

Public Interface IReminderTemplate
    Property ReminderTemplateList() As DevExpress.Xpo.XPCollection(Of Data.Templates)
    WriteOnly Property ContactTypeList() As DevExpress.Xpo.XPCollection(Of Data.ContactTypes)

End Interface

Public Interface ISMSMultiple

    Property RecipientList() As List(Of Data.ClientSegment)
    Property Message() As String
End Interface

Public Interface ISMSSingle
    WriteOnly Property ClientList() As ICollection(Of Data.UserVisibleClientList)
    Property ClientGUID() As Guid

    Property CountryID() As String
    Property MobileNumber() As String
    WriteOnly Property MobileNumberList() As ArrayList
    Property Message() As String
    WriteOnly Property SMSTemplateList() As DevExpress.Xpo.XPCollection(Of Data.Templates)

End Interface

#End Region ' INTERFACES

#Region "Permission"


''' <summary>
''' Pack:=1 with sequential layout keeps the fields in declared order with no padding, so the
''' structure matches a native layout byte for byte.
''' </summary>
<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)> _
Friend Structure LUID
    Friend LowPart As Integer
    Friend HighPart As Integer
End Structure

<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)> _
Friend Structure TOKEN_PRIVILEGES
    Friend PrivilegeCount As Integer
    ''' <summary>
    ''' A single inline entry rather than an array, so the structure has room for one privilege.
    ''' </summary>
    Friend Privileges As LUID_AND_ATTRIBUTES
End Structure

<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)> _
Friend Structure LUID_AND_ATTRIBUTES
    Friend pLuid As LUID
    Friend Attributes As Integer
End Structure

#End Region

Public Enum RestartOptions As Integer
    'Log off the current user
    LogOff = 0
    'Shutdown and then reset power (Fully off and on)
    PowerOff = &H8
    'Reboot after shutdown
    Reboot = &H2
    'Shutdown with no reboot
    ShutDown = &H1
    ''' <summary>
    ''' Suspend and Hibernate take negative values, which keeps them apart from the non-negative
    ''' values of the other members.
    ''' </summary>
    Suspend = -1
    Hibernate = -2
End Enum
End Namespace
