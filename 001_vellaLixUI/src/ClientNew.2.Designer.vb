Namespace vellaLix.UI
    Partial Class ClientNew
        Inherits DevExpress.XtraEditors.XtraForm

        Friend WithEvents FirstNameTextEdit As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lcMain As DevExpress.XtraLayout.LayoutControl
        Friend WithEvents txtFriendlyClientID As DevExpress.XtraEditors.TextEdit
        Friend WithEvents LastNameTextEdit As DevExpress.XtraEditors.TextEdit
        Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
        Friend WithEvents lstPossibleMatches As DevExpress.XtraEditors.ListBoxControl
        Friend WithEvents PhoneTypeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents PhoneNoTextEdit As DevExpress.XtraEditors.TextEdit
        Friend WithEvents EmailAddressTextEdit As DevExpress.XtraEditors.TextEdit
        Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
        Friend WithEvents Email_ReminderCheckEdit As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents Phone_ReminderCheckEdit As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents SMS_ReminderCheckEdit As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents lcgMain As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents deBirthdate As DevExpress.XtraEditors.DateEdit
        Friend WithEvents tePreferredName As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lueMaritalStatus As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents lueSuburb As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents teAddressLine2 As DevExpress.XtraEditors.TextEdit
        Friend WithEvents teAddressLine1 As DevExpress.XtraEditors.TextEdit
        Friend WithEvents lueTitle As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents luePaymentType As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents lueHealthFund As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents lueEthnicity As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents lueOccupation As DevExpress.XtraEditors.LookUpEdit
        Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents panelBottom As DevExpress.XtraEditors.PanelControl
        Friend WithEvents lcBottom As DevExpress.XtraLayout.LayoutControl
        Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents panelTop As DevExpress.XtraEditors.PanelControl
        Friend WithEvents layoutTop As DevExpress.XtraLayout.LayoutControl
        Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents labelTitle As DevExpress.XtraEditors.LabelControl
        Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
        Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents ddbLayout As DevExpress.XtraEditors.DropDownButton
        Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents pmLayoutOption As DevExpress.XtraBars.PopupMenu
        Friend WithEvents bbiCustomizeLayout As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents bbiResetlayout As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents bmLayoutOption As DevExpress.XtraBars.BarManager
        Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
        Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
        Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
        Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
        Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    End Class
End Namespace
