' Contact detail export view: a read-only user ID, the contact DataTable, address and phone type
' lookups, and the grid view.
Imports DevExpress.Xpo
Imports vellaLix.Data

Public Interface IContactDetailExport
    ReadOnly Property UserID() As Integer
    Property ContactDetailList() As DataTable
    Property AddressTypeList() As XPCollection(Of AddressType)
    Property PhoneTypeList() As XPCollection(Of PhoneType)
    Property gView() As DevExpress.XtraGrid.Views.Grid.GridView
End Interface
