' Declares the fields of a DevExpress user control that implements IPracticeControl: layout items,
' a check editor, a delete button, and private state for a client, a Guid and XPO collections of
' referrals, postcodes and referrers.
Option Explicit On

Imports DevExpress.Xpo
Imports vellaLix.Data
Imports CalteBex
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.ComponentModel.TypeDescriptor
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ATAPS_Main
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ItemForicd_f91 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForicd_f98 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach handlers to this editor with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents st_family_based As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents st_family_based_layoutitem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDeleteReferral As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem


#Region ""


    ''' <summary>
    ''' At class level, Dim makes this field private, like the Private fields below.
    ''' </summary>
    Dim hostLayout As DevExpress.XtraLayout.LayoutControl
    Private _clientGUID As Guid

    Private client As vellaLix.Data.Client
    ''' <summary>
    ''' No collection is created here, so each stays Nothing until it is assigned.
    ''' </summary>
    Private referrals As XPCollection(Of vellaLix.Data.Referral)
    Private postcodes As XPCollection(Of vellaLix.Data.Postcode)
    Private referrers As XPCollection(Of vellaLix.Data.Referrers)

#End Region

End Class
