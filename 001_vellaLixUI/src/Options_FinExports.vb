' Designer-side part of a DevExpress user control for finance-export options, implementing two
' MPPresenter interfaces. It declares the designer-placed layout items, editors and error
' providers, and releases the designer's component container when the control is disposed. The
' private fields hold a presenter, a settings object, two API base URLs, deposit account numbers,
' an API key and a flag. In this part those fields are only declared, so whatever fills and reads
' them works through the interfaces the class implements.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports vellaLix.MPData
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports vellaLix.MPExports

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Options_FinExports
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IOptionsBase, MPPresenter.IOptions_FinExports

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization,
        ' and the Nothing check avoids a null reference if the container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is True, so the control's own resources are
        ' released on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls with Handles clauses; generic names such
    ''' as TextEdit2 say nothing about their role, so the layout is the reliable guide to which
    ''' editor is which.
    ''' </summary>
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtXeroAPIKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' DXErrorProvider shows validation markers beside the editors it is given errors for.
    ''' </summary>
    Friend WithEvents DxErrorProvider3 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DxErrorProvider2 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtXeroDepositAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCreateXeroCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem

#Region "Fields and Properties"

    Dim presenter As MPPresenter.Options_FinExportsPresenter
    Dim _mPS As MPPresenter.MPSettings

    'MYOB
    'URL Constants
    Public Const LocalApiUrl As String = "http://localhost:8080/accountright"
    ''' <summary>
    ''' As Public Const values, these URLs are compiled into any referencing assembly, so changing
    ''' them requires rebuilding those assemblies.
    ''' </summary>
    Public Const CloudApiUrl As String = "http://desktop"

    Dim _mYOBDepositAccNo As String

    'Xero
    Dim _xeroAPIKey As String
    Dim _xeroDepositAccNo As String
    ''' <summary>
    ''' Unassigned, the strings above are Nothing and this Boolean is False, so code reading them
    ''' must handle those defaults.
    ''' </summary>
    Dim _xeroAppendClientIdToInvoiceNumber As Boolean

#End Region

End Class
End Namespace
