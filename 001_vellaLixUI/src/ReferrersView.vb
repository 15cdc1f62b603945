' Partial DevExpress user control acting as the referrers view for a presenter and a maintenance
' grid; this part holds its disposal logic and shared fields.
Imports DevExpress.XtraEditors.Controls

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReferrersView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IReferrers, IMaintenanceControlGrid

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs either way, so base resources are released even when no container
        ' exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ReadOnly, so the presenter can only be assigned during construction.
    ''' </summary>
    Dim ReadOnly presenter As MPPresenter.ReferrersPresenter
    Dim _baseMaintenance As MPPresenter.IBaseMaintenance
    Private ReadOnly _readOnly As Boolean
    Const IDField As String = "ReferrerGUID"
    Const FieldName As String = "ReferrerLastFirstName"
    Dim _secureMessagingProvider As MPPresenter.ApplicationEnums.SecureMessagingProvider

    Private _fp As ReportFlyoutWarning

End Class
End Namespace
