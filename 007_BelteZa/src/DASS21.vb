' Declares the state of a DevExpress user control that implements IPracticeControl. It holds
' designer-managed editors, layout items, a chart and two buttons. It also holds private fields
' for a client, an appointment, a consultation row and three integer scores. Because the class is
' Partial, every field here is shared with the rest of the class definition.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports vellaLix.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DASS21
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPracticeControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in the class hook these controls' events through Handles
    ''' clauses, and assigning a new instance to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Six answer controls, numbered 21 down to 16, all use the same rbDASS21 type, so any change
    ''' to that type affects each of them.
    ''' </summary>
    Friend WithEvents RbDASS21 As BelteZa.rbDASS21
    Friend WithEvents RbDASS20 As BelteZa.rbDASS21
    Friend WithEvents RbDASS19 As BelteZa.rbDASS21
    Friend WithEvents RbDASS18 As BelteZa.rbDASS21
    Friend WithEvents RbDASS17 As BelteZa.rbDASS21
    Friend WithEvents RbDASS16 As BelteZa.rbDASS21
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The anxiety and depression scores get numeric SpinEdit editors, while the stress score has
    ''' only an integer field below and no editor among these declarations.
    ''' </summary>
    Friend WithEvents txtAnxietyScore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtDepressionScore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDASSScores As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnDASSInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem

#Region "Fields"
    ''' <summary>
    ''' This is a plain LayoutControl without WithEvents, so its events cannot be bound through
    ''' Handles clauses.
    ''' </summary>
    Private hostLayout As LayoutControl
    Private _clientName As String
    Private _clientGUID As Guid
    Private _appointmentDate As Date
    ''' <summary>
    ''' Integer fields start at zero, so until they are assigned, every score reads as zero rather
    ''' than as absent.
    ''' </summary>
    Private _anxiety As Integer
    Private _depression As Integer
    Private _stress As Integer
    ''' <summary>
    ''' Consultation comes from the imported vellaLix.Data namespace; this field and the string
    ''' fields below start as Nothing until they are assigned.
    ''' </summary>
    Private consultationRow As Consultation
    Private _consultationField As String
    Private _layoutItemName As String
    Private _title As String

#End Region

End Class
