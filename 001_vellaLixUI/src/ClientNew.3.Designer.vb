Namespace vellaLix.UI
Partial Class ClientNew
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents bbiSaveLayout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSaveAsDefaultLayout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ddReferral As DevExpress.XtraEditors.LookUpEdit

    Friend WithEvents HealthIdentifierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFindHealthIdentifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HealthIdentifierStatusTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents hiLookup As HILookupComponent
    Friend WithEvents DVANumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MedicareExpiryDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MedicareNumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MedicareReferenceNumberList As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents ThirdPartyBillLookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClientAccessPopup As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents ddPractitionerList As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents ddGender As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlGroupHIService As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciPhoto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgColumn1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciPossibleMatchNote As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgColumn2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents item1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MedicareNumberLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MedicareExpiryDateLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DVANumberLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents item0 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSMSReminder As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPhoneReminder As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEmailReminder As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HealthFundNumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NDISNumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
