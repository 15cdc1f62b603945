' Looks up an item code, first as an MBS record and then as a DVA allied health item, and shows
' the fees and description of whichever is found. If neither is found, the dialog closes with
' Cancel. On Update it copies the edited values into public properties and returns OK, so the
' caller reads them only after OK. Which properties get set depends on which record was loaded.
Imports DevExpress.Xpo
Namespace vellaLix.UI
Public Class MBSLookup

    ''' <summary>
    ''' Declared without a type, so it holds the editor's value as Object to back BenefitFeeToSet.
    ''' </summary>
    Private _benefitFeeToSet
    Private _itemCode As String
    Private _mbsRecord As vellaLix.Data.MBS
    Private _dvaRecord As vellaLix.Data.DVAAlliedHealthItems

    Public Sub New(ItemCode As String)
        InitializeComponent()

        Me._itemCode = ItemCode

    End Sub

    Private Sub MBSLookup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim xSession As New UnitOfWork
        _mbsRecord = xSession.GetObjectByKey(Of vellaLix.Data.MBS)(_itemCode)

        ' The DVA lookup runs only when no MBS record matches, so an MBS item always takes
        ' priority.
        If IsNothing(_mbsRecord) Then
            ' Check if this item code if for a DVA item

            _dvaRecord = xSession.GetObjectByKey(Of vellaLix.Data.DVAAlliedHealthItems)(_itemCode)

            If IsNothing(_dvaRecord) Then
                ' MBS not found, DVA not found... cancel and exit
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            Else
                ' For DVA items the two benefit boxes stay empty.
                Me.txtScheduleFee.Text = _dvaRecord.Fee.ToString
                Me.txtItemCode.Text = _dvaRecord.ItemNum
                Me.txtDescription.Text = _dvaRecord.ItemDescription
            End If
        Else
            Me.txtBenefit75.Text = _mbsRecord.Benefit75
            Me.txtBenefit85.Text = _mbsRecord.Benefit85
            Me.txtScheduleFee.Text = _mbsRecord.ScheduleFee
            Me.txtItemCode.Text = _mbsRecord.ItemNum
            Me.txtDescription.Text = _mbsRecord.Description
        End If


    End Sub

    Public Property BenefitFeeToSet As Object
        Get
            Return _benefitFeeToSet
        End Get
        Set(value As Object)
            _benefitFeeToSet = value
        End Set
    End Property

    Public Property ScheduleFeeToSet As Object
    Public Property DVAFeeToSet As Object

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If IsNothing(_dvaRecord) Then
            ' Only the 85 benefit is returned; the 75 benefit is shown for reference only.
            Me.BenefitFeeToSet = txtBenefit85.EditValue
            Me.ScheduleFeeToSet = txtScheduleFee.EditValue
        Else
            ' Only adjusting Fee for DVA item
            Me.DVAFeeToSet = txtScheduleFee.EditValue
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
