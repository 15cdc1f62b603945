Namespace vellaLix.UI
Partial Class HILookupComponent
    Inherits System.ComponentModel.Component

    Private WithEvents _healthIdentifierControl As DevExpress.XtraEditors.TextEdit
    Private WithEvents _findControl As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _firstNameControl As DevExpress.XtraEditors.TextEdit
    Private WithEvents _lastNameControl As DevExpress.XtraEditors.TextEdit
    Private WithEvents _dobControl As DevExpress.XtraEditors.DateEdit
    Private WithEvents _genderControl As DevExpress.XtraEditors.ImageComboBoxEdit
    Private WithEvents _medicareNumberControl As DevExpress.XtraEditors.TextEdit
    Private WithEvents _medicareIRNControl As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents _dvaNumberControl As DevExpress.XtraEditors.TextEdit
    Private WithEvents _healthFundNumberControl As DevExpress.XtraEditors.TextEdit
    Private WithEvents _ndisNumberControl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolTipController As New DevExpress.Utils.ToolTipController
    Private WithEvents _practitionerControl As DevExpress.XtraEditors.LookUpEdit

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  Do not modify it
    'using the code editor.
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Me.ToolTipController = New DevExpress.Utils.ToolTipController(Me.components)
    End Sub

End Class
End Namespace
