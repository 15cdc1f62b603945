Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter of the Invoices options page: the practice's invoice options (options_ rows, read as
''' the invoice screens read them) are shown when the page opens and stored as soon as each is
''' changed; the active locations fill the location drop-downs.
''' </summary>
Public Class Options_InvoicesPresenter

    Private Const OPTION_ALLOW_PRICE_EDITING As String = "AllowInvoicePriceEditing"
    Private Const OPTION_CONFIRM_PRINTED As String = "ConfirmInvoicePrintedOK"
    Private Const OPTION_MULTIPLE_CLIENTS As String = "MultipleClientsPerInvoice"
    Private Const OPTION_NUMBERING_PER_LOCATION As String = "Invoice_Numbering_Per_Location"

    Private _view As IOptions_Invoices
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IOptions_Invoices)
        _view = view
        _uOW = New UnitOfWork
        _view.AllowInvoicePriceEditing = IsSet(Config.getDBOptionValue(OPTION_ALLOW_PRICE_EDITING, ""))
        _view.ConfirmInvoicePrintedOK = Utils.GetConfirmInvoicePrintedOK()
        _view.AllowMultipleClientsPerInvoice = Utils.GetMultipleClientsPerInvoice()
        _view.InvoiceNumberingPerLocation = Config.GetInvoiceNumberingPerLocation()
        _view.Locations = New XPCollection(Of Locations)(_uOW,
            New BinaryOperator(Locations.Fields.LocationInactive.PropertyName, False),
            New SortProperty(Locations.Fields.Location.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    Private Shared Function IsSet(ByVal stored As String) As Boolean
        Return stored = "1" OrElse String.Equals(stored, "True", StringComparison.OrdinalIgnoreCase)
    End Function

    Public Sub SetAllowInvoicePriceEditing(ByVal allow As Boolean)
        Config.setDBOptionValue(OPTION_ALLOW_PRICE_EDITING, allow.ToString())
    End Sub

    Public Sub SetConfirmInvoicePrintedOK(ByVal confirm As Boolean)
        Config.setDBOptionValue(OPTION_CONFIRM_PRINTED, confirm.ToString())
    End Sub

    Public Sub SetMultipleClientsPerThirdPartyInvoice(ByVal allow As Boolean)
        Config.setDBOptionValue(OPTION_MULTIPLE_CLIENTS, allow.ToString())
    End Sub

    ''' <summary>
    ''' Stored as Yes/No, as Config.GetInvoiceNumberingPerLocation reads it.
    ''' </summary>
    Public Sub SetInvoiceNumberingPerLocation(ByVal perLocation As Boolean)
        Config.setDBOptionValue(OPTION_NUMBERING_PER_LOCATION, If(perLocation, "Yes", "No"))
    End Sub

End Class
