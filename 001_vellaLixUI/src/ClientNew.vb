Imports DevExpress.XtraEditors.Controls
Imports Vintasoft.Twain
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports vellaLix.Data.clsEnums

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ClientNew
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IClientNew, IClientAccess

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. On the finalizer path,
        ' disposing is False and other managed objects may already be gone. The null check covers
        ' a form whose designer code never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form releases its own handle and child controls here. It runs whether or not
        ' disposing is True, so it must stay outside the If.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ddReferredByClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

#Region "Private members"

    ''' <summary>
    ''' This form implements both IClientNew and IClientAccess. It therefore keeps a separate
    ''' presenter for each interface.
    ''' </summary>
    Private presenter As ClientNewPresenter
    Private presenterClientAccess As ClientAccessPresenter
    Private _client As Client
    ''' <summary>
    ''' This field shares its name with the data class vellaLix.Data.ClientAccess. Inside this
    ''' class the bare name ClientAccess resolves to this grid, not to the type.
    ''' </summary>
    Friend WithEvents ClientAccess As ClientAccessGrid

    Private _clientID As Guid
    ''' <summary>
    ''' These XPO collections are typed to Users, PhoneType and ClientAccess records. They are
    ''' Nothing until assigned, so code reading them must run after they are set.
    ''' </summary>
    Private _practitionerList As XPCollection(Of Users)
    Private _phoneTypes As XPCollection(Of PhoneType)
    ''' <summary>
    ''' Because the ClientAccess field shadows the type name, the element type must stay fully
    ''' qualified here. Shortening it to ClientAccess would no longer compile as a type.
    ''' </summary>
    Private _NotPermittedUsers As XPCollection(Of vellaLix.Data.ClientAccess)

#End Region

End Class
End Namespace
