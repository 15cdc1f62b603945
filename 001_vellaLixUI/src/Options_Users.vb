' Declares the fields of a DevExpress XtraUserControl that edits a Data.Users record. Its fields
' are text, check, date and lookup editors, a data navigator, a BindingSource, an error provider,
' a grid with lookup-based column editors and a search lookup, placed through a LayoutControl. The
' class implements IUsers and IOptionsBase, so it must supply every member of both interfaces.
' Editors and layout items are Friend WithEvents fields, so handlers can attach with Handles
' clauses and move to a new instance whenever a field is reassigned. A few private fields hold the
' edited user, a presenter and two Boolean flags.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors.DXErrorProvider
Imports vellaLix.Data
Imports DevExpress.Data.Filtering
Imports vellaLix.ClientDataSet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms
Imports MPGCal

Namespace vellaLix.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Options_Users
    Inherits DevExpress.XtraEditors.XtraUserControl

    Implements IUsers, IOptionsBase

    ''' <summary>
    ''' Standard designer container for components that are not child controls; disposing it
    ''' disposes each component added to it, so a component created outside it needs its own
    ''' disposal.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Editors bound through it show and write the item at its current Position; a pending edit
    ''' reaches that item only when the binding source ends the edit or the position moves.
    ''' </summary>
    Friend WithEvents UsersBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' A LookUpEdit stores the ValueMember key of the chosen row and displays its DisplayMember
    ''' text; an EditValue key missing from its data source shows no matching row.
    ''' </summary>
    Friend WithEvents UserTitleGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UserFirstNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserLastNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserPasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserEmailAddressTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MustChangePasswordAtLoginCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConfirmPasswordTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' EditValue is Nothing when the editor is cleared, so code reading the date has to allow for a
    ''' null value.
    ''' </summary>
    Friend WithEvents DateOfBirthDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents UserIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PractitionerQualifications1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PractitionerQualifications2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordEncryptedTextEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Marks editors with error icons set per control; an error stays on an editor until it is
    ''' replaced or cleared, and HasErrors reports whether any editor still carries one.
    ''' </summary>
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents chkEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtUserABN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkUseBusinessABN As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Its buttons move, append, remove and end edits on the list behind its DataSource, acting on
    ''' the list position rather than on individual editors.
    ''' </summary>
    Friend WithEvents UsersDataNavigator As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents chkUseBusinessBankingInfo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtUserBankBranch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUserAccountName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUserAccountNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUserBSB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ArgusEmailAddressTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferralNetIDTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWindowsUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddTemplatesEmail As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddTemplatesSMS As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Places controls only through LayoutControlItems, each wrapping one control; hiding an item
    ''' hides its control, and removing a control without its item leaves an empty cell.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtWindowsUsernameLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkEnabledLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataNavigator As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Hosts layout groups as tab pages; only the items on the selected page are visible at a time.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents lgrpUserDetails As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgrpBanking As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lgrpUserBankingDetails As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lgrpProviderIDs As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Shows its rows through gvPractitionerProviders; the GridColumn fields below belong to that
    ''' view, and each RepositoryItem editor is an in-place editor that a column references, so one
    ''' repository item serves every cell of that column.
    ''' </summary>
    Friend WithEvents grdMultipleProviderIDs As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPractitionerProviders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProviderDetailsGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PractitionerLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colLocationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LocationLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colHealthFundGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HealthFundLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colProviderNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMultipleProviderIDsLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A SimpleLabelItem is a layout item with text and no hosted control, so its caption is
    ''' changed through the item itself.
    ''' </summary>
    Friend WithEvents lblCurrentlyEditing As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkUseBusinessMedicareCertificate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUseBusinessMedicareCertificateLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblCertificateExplain As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Loads persistent objects through an XPO session, by default on first access, and its
    ''' contents follow its criteria and session.
    ''' </summary>
    Friend WithEvents xpcRoles As DevExpress.Xpo.XPCollection
    Friend WithEvents colAuthGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AuthGroupLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProviderActiveCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents txtUserTyroMerchantID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkTyroMerchantID As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciUserTyroMerchantID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddTemplatesSMSConfirmation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciSMSConfirmationTemplate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Each SimpleButton reports presses through its Click event; as WithEvents fields they can be
    ''' wired with Handles clauses.
    ''' </summary>
    Friend WithEvents btnClearCredentials As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearCredentialsLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnResetPermissionsForUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnResetPermissionsForUserLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFutureAppointments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFutureAppointmentsLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Unlike the other lgrp fields this is a GroupControl, an ordinary control that the layout
    ''' places through lgrpUserMedicareCertificateLayoutControlItem.
    ''' </summary>
    Friend WithEvents lgrpUserMedicareCertificate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnCheckCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInstallUserMedicareCert As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblUserCertificateInstalled As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lgrpUserMedicareCertificateLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UserSearchLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Lists its rows in SearchLookUpEdit1View with a find panel; the two colUserSearch columns
    ''' decide what is shown and searched.
    ''' </summary>
    Friend WithEvents ddUserSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUserSearchUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserSearchUserFirstLastName As DevExpress.XtraGrid.Columns.GridColumn

#Region "Private Fields"

    ''' <summary>
    ''' Private Boolean that starts False; it is separate from the inherited DesignMode property,
    ''' which is True only when the control is sited in a designer.
    ''' </summary>
    Private _designMode As Boolean

    'Google Cal
    Private _googleCal As Main

    ''' <summary>
    ''' Starts False and is not linked to any editor by declaration, so any code that edits a
    ''' password has to set and reset it itself.
    ''' </summary>
    Private _passwordChanged As Boolean
    ''' <summary>
    ''' Holds one Data.Users object and is Nothing until assigned, so members that read it need it
    ''' set first.
    ''' </summary>
    Private _user As Data.Users
#End Region

    ''' <summary>
    ''' Declared outside the Private Fields region; it is Nothing until assigned, so calls through
    ''' it need an instance first.
    ''' </summary>
    Private _UsersPresenter As MPPresenter.UsersPresenter


End Class
End Namespace
