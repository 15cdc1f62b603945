' Declares a DevExpress XtraForm that implements ISelectRecipient and holds its own state. That
' state is a set of layout items for referrer details, a bar manager with large buttons, a data
' navigator and an XPO collection, plus private fields for a presenter, a Referrers record, a
' SecureMessagingProvider and a messaging ID. Dispose releases the designer's component container
' before the base form cleans up.
#Region " Imports "

Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports vellaLix.MPPresenter.ApplicationEnums

#End Region
Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SelectRecipient
    Inherits DevExpress.XtraEditors.XtraForm
    Implements ISelectRecipient

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, when managed objects may still be
        ' touched. From a finalizer it is False, so the container is skipped. The Nothing check
        ' covers a form whose designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs last and in both cases, so the form's own handles and child controls
        ' are released after the container is gone.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these items. Assigning a new instance to one of
    ''' these fields moves its handlers from the old object to the new one. Friend opens each field
    ''' to the whole assembly.
    ''' </summary>
    Friend WithEvents ItemForReferrerSuburb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerPostcode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerStateRegion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerFullNameAndTitle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForReferrerTitleGUID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerFirstName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerLastName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerOrganisation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerPhone1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerPhone2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerFax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerAddressLine1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerAddressLine2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerPostcodeGUID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerProviderID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferralSourceGUID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForArgusEmailAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerSecureMessagingProvider As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForReferralNetUserID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForVelviTiaUserID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A LookUpEdit shows a display member while storing a separate value member for whichever
    ''' secure messaging provider is picked.
    ''' </summary>
    Friend WithEvents ReferrerSecureMessagingProviderLookupEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The BarManager owns Bar1, Bar3 and the large button items. It docks those bars through the
    ''' four barDockControl fields.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barbtnitmNew As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmDelete As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barbtnitmSend As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmCancel As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A DataNavigator steps through the records of whatever data source it is given, and it keeps
    ''' its own current position.
    ''' </summary>
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents barbtnitmSave As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents baritmReferrerInfo As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' An XPCollection loads persistent XPO objects through a session when it is first read, not
    ''' when it is declared.
    ''' </summary>
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection

#Region " Variables "

    ''' <summary>
    ''' Fields declared with Dim at class level are Private. This Boolean and OKToClose both start
    ''' as False until code sets them.
    ''' </summary>
    Dim CheckedForUnsaved As Boolean
    Dim _presenter As SelectRecipientPresenter
    Dim _recipient As Referrers
    Dim _secureMessagingProvider As SecureMessagingProvider
    ''' <summary>
    ''' Starts as Nothing, not an empty string, until a value is assigned.
    ''' </summary>
    Dim _messagingID As String
    Dim OKToClose As Boolean
#End Region

End Class
End Namespace
