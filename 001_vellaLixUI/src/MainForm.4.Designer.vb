Imports PelvaRio
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraSpellChecker
Imports LumiSoft.Net
Imports BelteZa
Imports BelteZa.MPUserControls
Imports MPData
Imports MPData.DomainObjects
Imports MPData.DataObjects
Imports MPGCal
Imports MPHL7
Imports MPPresenter
Imports MPSync
Imports TelriRa
Imports Mindscape.Raygun4Net
Imports System.Net.Mail
Imports System.Security.Cryptography.Pkcs
Imports MPMYOB
Imports Newtonsoft.Json
Imports MPData.Maintenance
Imports DevExpress.Data
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports System.Xml.XPath
Imports MPData.Faxing
Imports DevExpress.Printing.Core

Namespace vellaLix.UI
Partial Public Class MainForm

    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Designer"

    Friend WithEvents sharedImageColl16 As DevExpress.Utils.ImageCollection

    Friend WithEvents DefaultToolTipController1 As DevExpress.Utils.DefaultToolTipController
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents alertBtnAck As DevExpress.XtraBars.Alerter.AlertButton
    Friend WithEvents alertBtnAckAll As DevExpress.XtraBars.Alerter.AlertButton
    Friend WithEvents alertBtnAckDiscard As DevExpress.XtraBars.Alerter.AlertButton
    Friend WithEvents alertBtnAckDiscardAll As DevExpress.XtraBars.Alerter.AlertButton
    Friend WithEvents NavBarControlMain As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents navgrpReports As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navgrpAppointments As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navgrpClients As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navgrpInvoices As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navgrpDataMaintenance As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navgrpReminders As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer4 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ddLocationsAll As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddLocationsActive As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddUsersAll As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddUsersActive As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddConsulationPermissions As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddHistoryPermissions As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddDocumentPermissions As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents NavBarGroupControlContainer5 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents navgrpLetters As DevExpress.XtraNavBar.NavBarGroup
    Private WithEvents tmrOnlineBanking As System.Windows.Forms.Timer
    Friend WithEvents treelistDataMaintenance As DevExpress.XtraTreeList.TreeList
    Friend WithEvents treelistcolMaintenanceItemID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents treelistLetters As DevExpress.XtraTreeList.TreeList
    Friend WithEvents treelistcolLetters As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents treelistcolImageIndex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents treelistcolMaintenance As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents treelistcolMaintenanceItem As DevExpress.XtraTreeList.Columns.TreeListColumn

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim AlertButton1 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        Dim AlertButton2 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        Dim AlertButton3 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        Dim AlertButton4 As DevExpress.XtraBars.Alerter.AlertButton = New DevExpress.XtraBars.Alerter.AlertButton()
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.invoice_16h, "invoice_16h", GetType(My.Resources.Resources), 88)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(88, "invoice_16h")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.invoice_add_16, "invoice_add_16", GetType(My.Resources.Resources), 89)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(89, "invoice_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.invoice_clock_16, "invoice_clock_16", GetType(My.Resources.Resources), 90)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(90, "invoice_clock_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Invoicing, "Invoicing", GetType(My.Resources.Resources), 91)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(91, "Invoicing")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Italic, "Italic", GetType(My.Resources.Resources), 92)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(92, "Italic")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.labor_16, "labor_16", GetType(My.Resources.Resources), 93)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(93, "labor_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.lamp_config_16, "lamp_config_16", GetType(My.Resources.Resources), 94)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(94, "lamp_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.link_16, "link_16", GetType(My.Resources.Resources), 95)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(95, "link_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.list_16, "list_16", GetType(My.Resources.Resources), 96)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(96, "list_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.location_config_16, "location_config_16", GetType(My.Resources.Resources), 97)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(97, "location_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.location_info_16, "location_info_16", GetType(My.Resources.Resources), 98)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(98, "location_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.mail_16, "mail_16", GetType(My.Resources.Resources), 99)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(99, "mail_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.mail_add_16, "mail_add_16", GetType(My.Resources.Resources), 100)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(100, "mail_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.mail_info_16, "mail_info_16", GetType(My.Resources.Resources), 101)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(101, "mail_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.mail_lock_16, "mail_lock_16", GetType(My.Resources.Resources), 102)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(102, "mail_lock_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.mail_next_16, "mail_next_16", GetType(My.Resources.Resources), 103)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(103, "mail_next_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.MailChimp16, "MailChimp16", GetType(My.Resources.Resources), 104)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(104, "MailChimp16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.MYOB16, "MYOB16", GetType(My.Resources.Resources), 105)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(105, "MYOB16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.MYOB16A, "MYOB16A", GetType(My.Resources.Resources), 106)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(106, "MYOB16A")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.NDIS16, "NDIS16", GetType(My.Resources.Resources), 107)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(107, "NDIS16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.network_delete_16, "network_delete_16", GetType(My.Resources.Resources), 108)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(108, "network_delete_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.network_monitor_16, "network_monitor_16", GetType(My.Resources.Resources), 109)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(109, "network_monitor_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.network_ok_16, "network_ok_16", GetType(My.Resources.Resources), 110)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(110, "network_ok_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.network_ok_16_Dis, "network_ok_16_Dis", GetType(My.Resources.Resources), 111)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(111, "network_ok_16_Dis")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.next_16, "next_16", GetType(My.Resources.Resources), 112)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(112, "next_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.notes_16, "notes_16", GetType(My.Resources.Resources), 113)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(113, "notes_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.notes_add_16, "notes_add_16", GetType(My.Resources.Resources), 114)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(114, "notes_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.nurse_16, "nurse_16", GetType(My.Resources.Resources), 115)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(115, "nurse_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.nurse_write_16, "nurse_write_16", GetType(My.Resources.Resources), 116)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(116, "nurse_write_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Occupation16, "Occupation16", GetType(My.Resources.Resources), 117)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(117, "Occupation16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.ok_16, "ok_16", GetType(My.Resources.Resources), 118)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(118, "ok_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.okAll_16, "okAll_16", GetType(My.Resources.Resources), 119)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(119, "okAll_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.OutlookExport_16, "OutlookExport_16", GetType(My.Resources.Resources), 120)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(120, "OutlookExport_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.paragraph, "paragraph", GetType(My.Resources.Resources), 121)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(121, "paragraph")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.paste_16, "paste_16", GetType(My.Resources.Resources), 122)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(122, "paste_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.paste_16d, "paste_16d", GetType(My.Resources.Resources), 123)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(123, "paste_16d")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.payment_add_16, "payment_add_16", GetType(My.Resources.Resources), 124)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(124, "payment_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.payment_info_16, "payment_info_16", GetType(My.Resources.Resources), 125)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(125, "payment_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.pdf16, "pdf16", GetType(My.Resources.Resources), 126)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(126, "pdf16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.play_16, "play_16", GetType(My.Resources.Resources), 127)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(127, "play_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.preview_16, "preview_16", GetType(My.Resources.Resources), 128)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(128, "preview_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.printer_16, "printer_16", GetType(My.Resources.Resources), 129)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(129, "printer_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.printer_config_16, "printer_config_16", GetType(My.Resources.Resources), 130)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(130, "printer_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.provider_16, "provider_16", GetType(My.Resources.Resources), 131)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(131, "provider_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.quarantine_16, "quarantine_16", GetType(My.Resources.Resources), 132)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(132, "quarantine_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.redcross, "redcross", GetType(My.Resources.Resources), 133)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(133, "redcross")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.redFlag, "redFlag", GetType(My.Resources.Resources), 134)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(134, "redFlag")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.redo16, "redo16", GetType(My.Resources.Resources), 135)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(135, "redo16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.redo16_d, "redo16_d", GetType(My.Resources.Resources), 136)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(136, "redo16_d")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Referrer_16, "Referrer_16", GetType(My.Resources.Resources), 137)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(137, "Referrer_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Region_16, "Region_16", GetType(My.Resources.Resources), 138)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(138, "Region_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.reload_16, "reload_16", GetType(My.Resources.Resources), 139)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(139, "reload_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.role_16, "role_16", GetType(My.Resources.Resources), 140)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(140, "role_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.role_zoom_16, "role_zoom_16", GetType(My.Resources.Resources), 141)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(141, "role_zoom_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.save_as16, "save_as16", GetType(My.Resources.Resources), 142)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(142, "save_as16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Save16, "Save16", GetType(My.Resources.Resources), 143)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(143, "Save16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Save161, "Save161", GetType(My.Resources.Resources), 144)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(144, "Save161")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Scanner, "Scanner", GetType(My.Resources.Resources), 145)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(145, "Scanner")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.scissors_16, "scissors_16", GetType(My.Resources.Resources), 146)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(146, "scissors_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.scissors_16d, "scissors_16d", GetType(My.Resources.Resources), 147)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(147, "scissors_16d")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Search16, "Search16", GetType(My.Resources.Resources), 148)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(148, "Search16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.sign_dollar_info_16, "sign_dollar_info_16", GetType(My.Resources.Resources), 149)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(149, "sign_dollar_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.socket_refresh_16, "socket_refresh_16", GetType(My.Resources.Resources), 150)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(150, "socket_refresh_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.spell_check16, "spell_check16", GetType(My.Resources.Resources), 151)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(151, "spell_check16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.sphere_16, "sphere_16", GetType(My.Resources.Resources), 152)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(152, "sphere_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.sphere_ok_16, "sphere_ok_16", GetType(My.Resources.Resources), 153)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(153, "sphere_ok_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.spread_sheet_16, "spread_sheet_16", GetType(My.Resources.Resources), 154)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(154, "spread_sheet_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.spread_sheet_close_16, "spread_sheet_close_16", GetType(My.Resources.Resources), 155)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(155, "spread_sheet_close_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.spread_sheet_down_16, "spread_sheet_down_16", GetType(My.Resources.Resources), 156)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(156, "spread_sheet_down_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.star_16, "star_16", GetType(My.Resources.Resources), 157)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(157, "star_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.statistic_16, "statistic_16", GetType(My.Resources.Resources), 158)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(158, "statistic_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.stop_16, "stop_16", GetType(My.Resources.Resources), 159)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(159, "stop_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.SupportIcon, "SupportIcon", GetType(My.Resources.Resources), 160)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(160, "SupportIcon")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.taxes_16, "taxes_16", GetType(My.Resources.Resources), 161)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(161, "taxes_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.taxes_add_16, "taxes_add_16", GetType(My.Resources.Resources), 162)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(162, "taxes_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.taxes_info_16, "taxes_info_16", GetType(My.Resources.Resources), 163)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(163, "taxes_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.telephone_16, "telephone_16", GetType(My.Resources.Resources), 164)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(164, "telephone_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.telephone_add_16, "telephone_add_16", GetType(My.Resources.Resources), 165)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(165, "telephone_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.telephone_info_16, "telephone_info_16", GetType(My.Resources.Resources), 166)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(166, "telephone_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.time_frame_16, "time_frame_16", GetType(My.Resources.Resources), 167)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(167, "time_frame_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.undo16, "undo16", GetType(My.Resources.Resources), 168)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(168, "undo16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.undo16_d, "undo16_d", GetType(My.Resources.Resources), 169)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(169, "undo16_d")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.up_16, "up_16", GetType(My.Resources.Resources), 170)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(170, "up_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.user_16, "user_16", GetType(My.Resources.Resources), 171)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(171, "user_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.user_config_16, "user_config_16", GetType(My.Resources.Resources), 172)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(172, "user_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.user_info_16, "user_info_16", GetType(My.Resources.Resources), 173)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(173, "user_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.window_cancel_16, "window_cancel_16", GetType(My.Resources.Resources), 174)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(174, "window_cancel_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.window_lock_16, "window_lock_16", GetType(My.Resources.Resources), 175)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(175, "window_lock_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.windows_cancel_16, "windows_cancel_16", GetType(My.Resources.Resources), 176)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(176, "windows_cancel_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.WordExport16, "WordExport16", GetType(My.Resources.Resources), 177)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(177, "WordExport16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.world_16, "world_16", GetType(My.Resources.Resources), 178)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(178, "world_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.world_help_16, "world_help_16", GetType(My.Resources.Resources), 179)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(179, "world_help_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.world_unlock_16, "world_unlock_16", GetType(My.Resources.Resources), 180)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(180, "world_unlock_16")
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(181, "Tyro-logo-green-16x16.png")
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(182, "Tyro-logo-red-16x16.png")
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(183, "Tyro-logo-orange-16x16.png")
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(184, "Tyro-logo-blue-16x16.png")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.xero_16, "XERO16", GetType(My.Resources.Resources), 185)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(185, "XERO16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.exports_16, "EXPORTS16", GetType(My.Resources.Resources), 186)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(186, "EXPORTS16")
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(187, "Lock_16x16.png")
        Me.sharedImageColl16.ParentControl = Me
        '
        'NavBarGroupControlContainer4
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer4, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer4.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer4.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer4.Controls.Add(Me.treelistDataMaintenance)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(206, 273)
        Me.NavBarGroupControlContainer4.TabIndex = 5
        '
        'treelistDataMaintenance
        '
        Me.treelistDataMaintenance.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.treelistcolMaintenanceItemID, Me.treelistcolImageIndex, Me.treelistcolMaintenance, Me.treelistcolMaintenanceItem})
        Me.treelistDataMaintenance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treelistDataMaintenance.KeyFieldName = "MaintenanceItemID"
        Me.treelistDataMaintenance.Location = New System.Drawing.Point(0, 0)
        Me.treelistDataMaintenance.Name = "treelistDataMaintenance"
        Me.treelistDataMaintenance.OptionsBehavior.Editable = False
        Me.treelistDataMaintenance.OptionsBehavior.EnableFiltering = True
        Me.treelistDataMaintenance.OptionsBehavior.ExpandNodesOnFiltering = True
        Me.treelistDataMaintenance.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Smart
        Me.treelistDataMaintenance.OptionsFind.AllowFindPanel = True
        Me.treelistDataMaintenance.OptionsFind.AlwaysVisible = True
        Me.treelistDataMaintenance.OptionsFind.FindNullPrompt = "Search..."
        Me.treelistDataMaintenance.OptionsFind.ShowClearButton = False
        Me.treelistDataMaintenance.OptionsFind.ShowCloseButton = False
        Me.treelistDataMaintenance.OptionsFind.ShowFindButton = False
        Me.treelistDataMaintenance.OptionsView.ShowColumns = False
        Me.treelistDataMaintenance.OptionsView.ShowFilterPanelMode = DevExpress.XtraTreeList.ShowFilterPanelMode.Never
        Me.treelistDataMaintenance.OptionsView.ShowHorzLines = False
        Me.treelistDataMaintenance.OptionsView.ShowIndicator = False
        Me.treelistDataMaintenance.OptionsView.ShowRoot = False
        Me.treelistDataMaintenance.OptionsView.ShowVertLines = False
        Me.treelistDataMaintenance.SelectImageList = Me.sharedImageColl16
        Me.treelistDataMaintenance.Size = New System.Drawing.Size(206, 273)
        Me.treelistDataMaintenance.TabIndex = 0
        '
        'treelistcolMaintenanceItemID
        '
        Me.treelistcolMaintenanceItemID.Caption = "MaintenanceItemID"
        Me.treelistcolMaintenanceItemID.FieldName = "MaintenanceItemID"
        Me.treelistcolMaintenanceItemID.Name = "treelistcolMaintenanceItemID"
        Me.treelistcolMaintenanceItemID.Width = 93
        '
        'treelistcolImageIndex
        '
        Me.treelistcolImageIndex.Caption = "ImageIndex"
        Me.treelistcolImageIndex.FieldName = "ImageIndex"
        Me.treelistcolImageIndex.Name = "treelistcolImageIndex"
        Me.treelistcolImageIndex.Width = 93
        '
        'treelistcolMaintenance
        '
        Me.treelistcolMaintenance.Caption = "MaintenanceItemDescription"
        Me.treelistcolMaintenance.FieldName = "MaintenanceItemDescription"
        Me.treelistcolMaintenance.MinWidth = 52
        Me.treelistcolMaintenance.Name = "treelistcolMaintenance"
        Me.treelistcolMaintenance.Visible = True
        Me.treelistcolMaintenance.VisibleIndex = 0
        Me.treelistcolMaintenance.Width = 167
        '
        'treelistcolMaintenanceItem
        '
        Me.treelistcolMaintenanceItem.Caption = "MaintenanceItem"
        Me.treelistcolMaintenanceItem.FieldName = "This"
        Me.treelistcolMaintenanceItem.Name = "treelistcolMaintenanceItem"
        '
        'NavBarGroupControlContainer5
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer5, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer5.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer5.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer5.Controls.Add(Me.treelistLetters)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(206, 242)
        Me.NavBarGroupControlContainer5.TabIndex = 6
        '
        'treelistLetters
        '
        Me.treelistLetters.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.treelistcolLetters})
        Me.treelistLetters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treelistLetters.Location = New System.Drawing.Point(0, 0)
        Me.treelistLetters.Name = "treelistLetters"
        Me.treelistLetters.OptionsBehavior.Editable = False
        Me.treelistLetters.OptionsBehavior.EnableFiltering = True
        Me.treelistLetters.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Smart
        Me.treelistLetters.OptionsFind.AllowFindPanel = True
        Me.treelistLetters.OptionsFind.AlwaysVisible = True
        Me.treelistLetters.OptionsFind.FindNullPrompt = "Search..."
        Me.treelistLetters.OptionsFind.ShowClearButton = False
        Me.treelistLetters.OptionsFind.ShowCloseButton = False
        Me.treelistLetters.OptionsFind.ShowFindButton = False
        Me.treelistLetters.OptionsView.ShowColumns = False
        Me.treelistLetters.OptionsView.ShowHorzLines = False
        Me.treelistLetters.OptionsView.ShowIndicator = False
        Me.treelistLetters.OptionsView.ShowRoot = False
        Me.treelistLetters.OptionsView.ShowVertLines = False
        Me.treelistLetters.SelectImageList = Me.sharedImageColl16
        Me.treelistLetters.Size = New System.Drawing.Size(206, 242)
        Me.treelistLetters.TabIndex = 0
        '
        'treelistcolLetters
        '
        Me.treelistcolLetters.Caption = "treelistcolLetters"
        Me.treelistcolLetters.FieldName = "treelistcolLetters"
        Me.treelistcolLetters.MinWidth = 52
        Me.treelistcolLetters.Name = "treelistcolLetters"
        Me.treelistcolLetters.Visible = True
        Me.treelistcolLetters.VisibleIndex = 0
        Me.treelistcolLetters.Width = 93
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InActiveTabPageHeaderAndOnMouseHover
        Me.XtraTabbedMdiManager1.Controller = Me.BarAndDockingController1
        Me.XtraTabbedMdiManager1.FloatOnDoubleClick = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabbedMdiManager1.FloatOnDrag = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabbedMdiManager1.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.Always
        Me.XtraTabbedMdiManager1.MdiParent = Me
        Me.XtraTabbedMdiManager1.ToolTipController = Me.DefaultToolTipController1.DefaultController
        '
        'AlertControl1
        '
        AlertButton1.Hint = "Acknowledge & Save"
        AlertButton1.Image = My.Resources.ok_16
        AlertButton1.Name = "alertBtnAck"
        AlertButton2.Hint = "Acknowledge & Save all"
        AlertButton2.Image = My.Resources.okAll_16
        AlertButton2.Name = "alertBtnAckAll"
        AlertButton3.Hint = "Acknowledge & Discard"
        AlertButton3.Image = My.Resources.window_cancel_16
        AlertButton3.Name = "alertBtnAckDiscard"
        AlertButton4.Hint = "Acknowledge & Discard all"
        AlertButton4.Image = My.Resources.windows_cancel_16
        AlertButton4.Name = "alertBtnAckDiscardAll"
        Me.AlertControl1.Buttons.Add(AlertButton1)
        Me.AlertControl1.Buttons.Add(AlertButton2)
        Me.AlertControl1.Buttons.Add(AlertButton3)
        Me.AlertControl1.Buttons.Add(AlertButton4)
        '
        'NavBarControlMain
        '
        Me.NavBarControlMain.ActiveGroup = Me.navgrpReports
        Me.NavBarControlMain.AllowDrop = False
        Me.NavBarControlMain.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControlMain.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControlMain.Controls.Add(Me.navBarGroupControlContainerInvoices)
        Me.NavBarControlMain.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControlMain.Controls.Add(Me.navbargrpReportsControlContainer)
        Me.NavBarControlMain.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControlMain.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControlMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControlMain.DragDropFlags = DevExpress.XtraNavBar.NavBarDragDrop.None
        Me.NavBarControlMain.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.navgrpAppointments, Me.navgrpClients, Me.navgrpReports, Me.navgrpLetters, Me.navgrpInvoices, Me.navgrpDataMaintenance, Me.navgrpReminders})
        Me.NavBarControlMain.Location = New System.Drawing.Point(0, 143)
        Me.NavBarControlMain.Name = "NavBarControlMain"
        Me.NavBarControlMain.OptionsNavPane.ExpandedWidth = 206
        Me.NavBarControlMain.Size = New System.Drawing.Size(206, 317)
        Me.NavBarControlMain.SmallImages = Me.sharedImageColl16
        Me.NavBarControlMain.TabIndex = 3
        Me.NavBarControlMain.Text = "NavBarControlMain"
        Me.NavBarControlMain.View = New DevExpress.XtraNavBar.ViewInfo.SkinNavigationPaneViewInfoRegistrator()
        '
        'navgrpReports
        '
        Me.navgrpReports.Caption = "Reports"
        Me.navgrpReports.ControlContainer = Me.navbargrpReportsControlContainer
        Me.navgrpReports.Expanded = True
        Me.navgrpReports.GroupClientHeight = 193
        Me.navgrpReports.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navgrpReports.LargeImage = My.Resources.spread_sheet_32
        Me.navgrpReports.Name = "navgrpReports"
        Me.navgrpReports.SmallImageIndex = 154
        '
        'navgrpAppointments
        '
        Me.navgrpAppointments.Caption = "Appointments"
        Me.navgrpAppointments.ControlContainer = Me.NavBarGroupControlContainer1
        Me.navgrpAppointments.GroupClientHeight = 242
        Me.navgrpAppointments.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navgrpAppointments.LargeImage = My.Resources.calendar_month_32
        Me.navgrpAppointments.Name = "navgrpAppointments"
        Me.navgrpAppointments.SmallImage = My.Resources.calendar_month_16
        '
        'navgrpClients
        '
        Me.navgrpClients.Caption = "Clients"
        Me.navgrpClients.ControlContainer = Me.NavBarGroupControlContainer2
        Me.navgrpClients.GroupClientHeight = 281
        Me.navgrpClients.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navgrpClients.LargeImage = My.Resources.clients_32
        Me.navgrpClients.Name = "navgrpClients"
        Me.navgrpClients.SmallImage = My.Resources.clients_16
        '
        'navgrpLetters
        '
        Me.navgrpLetters.Caption = "Letters"
        Me.navgrpLetters.ControlContainer = Me.NavBarGroupControlContainer5
        Me.navgrpLetters.GroupClientHeight = 242
        Me.navgrpLetters.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navgrpLetters.LargeImage = My.Resources.document_write_32
        Me.navgrpLetters.Name = "navgrpLetters"
        Me.navgrpLetters.SmallImage = My.Resources.document_write_16
        '
        'navgrpInvoices
        '
        Me.navgrpInvoices.Caption = "Invoices"
        Me.navgrpInvoices.ControlContainer = Me.navBarGroupControlContainerInvoices
        Me.navgrpInvoices.GroupClientHeight = 273
        Me.navgrpInvoices.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navgrpInvoices.LargeImage = My.Resources.invoice_32
        Me.navgrpInvoices.Name = "navgrpInvoices"
        Me.navgrpInvoices.SmallImage = My.Resources.invoice_16
        '
        'navgrpDataMaintenance
        '
        Me.navgrpDataMaintenance.Caption = "Data Maintenance"
        Me.navgrpDataMaintenance.ControlContainer = Me.NavBarGroupControlContainer4
        Me.navgrpDataMaintenance.GroupClientHeight = 273
        Me.navgrpDataMaintenance.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navgrpDataMaintenance.LargeImage = My.Resources.ftp_site_config_32
        Me.navgrpDataMaintenance.Name = "navgrpDataMaintenance"
        Me.navgrpDataMaintenance.SmallImage = My.Resources.ftp_site_config_16
        '
        'navgrpReminders
        '
        Me.navgrpReminders.Caption = "Reminders"
        Me.navgrpReminders.ControlContainer = Me.NavBarGroupControlContainer3
        Me.navgrpReminders.GroupClientHeight = 272
        Me.navgrpReminders.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.navgrpReminders.LargeImage = My.Resources.time_frame_32
        Me.navgrpReminders.Name = "navgrpReminders"
        Me.navgrpReminders.SmallImage = My.Resources.time_frame_16
        '
        'mpPersistentRepository
        '
        Me.mpPersistentRepository.Items.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddLocationsAll, Me.ddLocationsActive, Me.ddUsersAll, Me.ddUsersActive, Me.ddConsulationPermissions, Me.ddHistoryPermissions, Me.ddDocumentPermissions})
        '
        'ddLocationsAll
        '
        Me.ddLocationsAll.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocationsAll.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")})
        Me.ddLocationsAll.DisplayMember = "Location"
        Me.ddLocationsAll.Name = "ddLocationsAll"
        Me.ddLocationsAll.ValueMember = "LocationID"
        '
        'ddLocationsActive
        '
        Me.ddLocationsActive.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocationsActive.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")})
        Me.ddLocationsActive.DisplayMember = "Location"
        Me.ddLocationsActive.Name = "ddLocationsActive"
        Me.ddLocationsActive.ValueMember = "LocationID"
        '
        'ddUsersAll
        '
        Me.ddUsersAll.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddUsersAll.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "UserFirstLastName")})
        Me.ddUsersAll.DisplayMember = "UserFirstLastName"
        Me.ddUsersAll.Name = "ddUsersAll"
        Me.ddUsersAll.ValueMember = "UserID"
        '
        'ddUsersActive
        '
        Me.ddUsersActive.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddUsersActive.DisplayMember = "UserFirstLastName"
        Me.ddUsersActive.Name = "ddUsersActive"
        Me.ddUsersActive.ValueMember = "UserID"
        '
        'ddConsulationPermissions
        '
        Me.ddConsulationPermissions.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddConsulationPermissions.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ConsultationPermissionId", "ConsultationPermissionId", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ConsultationPermission", "ConsultationPermission")})
        Me.ddConsulationPermissions.DisplayMember = "ConsultationPermission"
        Me.ddConsulationPermissions.Name = "ddConsulationPermissions"
        Me.ddConsulationPermissions.NullText = "<Select a Permission>"
        Me.ddConsulationPermissions.ShowHeader = False
        Me.ddConsulationPermissions.ValueMember = "ConsultationPermissionId"
        '
        'ddHistoryPermissions
        '
        Me.ddHistoryPermissions.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddHistoryPermissions.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HistoryPermissionId", "HistoryPermissionId", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HistoryPermission", "HistoryPermission")})
        Me.ddHistoryPermissions.DisplayMember = "HistoryPermission"
        Me.ddHistoryPermissions.Name = "ddHistoryPermissions"
        Me.ddHistoryPermissions.NullText = "<Select a Permission>"
        Me.ddHistoryPermissions.ShowHeader = False
        Me.ddHistoryPermissions.ValueMember = "HistoryPermissionId"
        '
        'ddDocumentPermissions
        '
        Me.ddDocumentPermissions.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddDocumentPermissions.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DocumentPermissionId", "DocumentPermissionId", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DocumentPermission", "DocumentPermission")})
        Me.ddDocumentPermissions.DisplayMember = "DocumentPermission"
        Me.ddDocumentPermissions.Name = "ddDocumentPermissions"
        Me.ddDocumentPermissions.NullText = "<Select a Permission>"
        Me.ddDocumentPermissions.ShowHeader = False
        Me.ddDocumentPermissions.ValueMember = "DocumentPermissionId"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 143)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit1.Size = New System.Drawing.Size(1185, 348)
        Me.PictureEdit1.TabIndex = 9
        '
        'MainForm
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[False]
        Me.DefaultToolTipController1.SetAllowHtmlText(Me, DevExpress.Utils.DefaultBoolean.[Default])
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1185, 491)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.NavBarControlMain)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MainForm"
        Me.Ribbon = Me.RibbonControl1
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Bp Allied"
        CType(Me.SuggestionsHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemoteSupportHyperlink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefreshSMSBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        CType(Me.tbpClientNav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpClientNav.ResumeLayout(False)
        Me.tbpClientMRU.ResumeLayout(False)
        CType(Me.pnlMRUClients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpPrevAppt.ResumeLayout(False)
        CType(Me.grdClientAppt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClientAppts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmAppMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollectionPins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckForUpdatesHyperlink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetworkMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GettingStartedHyperLinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.navBarGroupControlContainerInvoices.ResumeLayout(False)
        CType(Me.pnlMRUTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.navbargrpReportsControlContainer.ResumeLayout(False)
        CType(Me.treelistReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sharedImageColl16.ImageSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sharedImageColl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        CType(Me.treelistDataMaintenance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        CType(Me.treelistLetters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControlMain.ResumeLayout(False)
        CType(Me.ddLocationsAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocationsActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddUsersAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddUsersActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddConsulationPermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddHistoryPermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddDocumentPermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region 'Designer

End Class

End Namespace
