' Shows a dialog for choosing a statement kind (full history, a date range or a single month) and
' hands the choice back through read-only properties. Changing the radio group shows only the
' inputs that kind needs. Each editor's change event copies its value into a backing field. The OK
' handler rereads the kind, checks the fields that kind needs, and only then returns an OK result,
' so callers should read the properties only after OK.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask

Namespace vellaLix.UI
Public Class StatementSelector

    ''' <summary>
    ''' 0 is full history, 1 is date range and 2 is month, matching the case comments below.
    ''' </summary>
    Private _statementType As Integer = 0
    Private _monthYear As String
    ''' <summary>
    ''' Stays Date.MinValue until DateEdit1 changes, and the OK handler treats that value as "no
    ''' date picked".
    ''' </summary>
    Private _startDate As Date
    Private _endDate As Date

    Public Sub New()
        InitializeComponent()
        Me.TopMost = True
        Me.Icon = My.Resources.bpa

        ' Accepts month 01 to 12, a separator, then two year digits, e.g. "03/24"; the default
        ' below uses MM/yy so it fits the mask.
        MonthEdit1.Properties.Mask.EditMask = "(0[1-9]|1[012])\R/\d{2}"
        MonthEdit1.Properties.Mask.MaskType = MaskType.RegEx
        MonthEdit1.EditValue = Today.ToString("MM/yy")

    End Sub

    Public ReadOnly Property StatementType() As Integer
        Get
            Return _statementType
        End Get
    End Property
    Private Sub rgrpLocations_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles rgrpStatementInfo.EditValueChanged
        _statementType = rgrpStatementInfo.EditValue

        Select Case _statementType
            Case 0 'full history 
                Me.LayoutControlGroupDateRange.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.LayoutControlMonth.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 1 ' date range
                Me.LayoutControlGroupDateRange.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.LayoutControlMonth.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 2 '  month
                Me.LayoutControlGroupDateRange.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.LayoutControlMonth.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' An unknown value leaves the panels as they were.
            Case Else
        End Select

    End Sub
    Public ReadOnly Property MonthYear() As String
        Get
            Return _monthYear
        End Get
    End Property
    Public ReadOnly Property StartDate() As Date
        Get
            Return _startDate
        End Get
    End Property
    Public ReadOnly Property EndDate() As Date
        Get
            Return _endDate
        End Get
    End Property


    Private Sub DateEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles DateEdit1.EditValueChanged
        _startDate = DateEdit1.EditValue

    End Sub

    Private Sub DateEdit2_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles DateEdit2.EditValueChanged
        _endDate = DateEdit2.EditValue
    End Sub

    Private Sub MonthEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles MonthEdit1.EditValueChanged
        _monthYear = MonthEdit1.EditValue
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        _statementType = rgrpStatementInfo.EditValue

        Select Case _statementType
            Case 1 'validate date range 
                ' Leaving early keeps the dialog open with the error text shown and no
                ' DialogResult set.
                If Date.MinValue.Equals(StartDate) Then
                    DateEdit1.ErrorText = "Invalid Date"
                    Exit Sub
                Else
                    DateEdit1.ErrorText = ""
                End If
                If Date.MinValue.Equals(EndDate) Then
                    DateEdit2.ErrorText = "Invalid Date"
                    Exit Sub
                Else
                    DateEdit2.ErrorText = ""
                End If

            Case 2
                ' A month that is unset or empty blocks OK in the same way.
                If String.IsNullOrEmpty(MonthYear) Then
                    MonthEdit1.ErrorText = "Invalid Date"
                    Exit Sub
                Else
                    MonthEdit1.ErrorText = ""
                End If

        End Select

        ' Kind 0 and any unlisted value skip all checks and close at once.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
