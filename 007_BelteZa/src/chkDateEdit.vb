Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' DateEdit1 starts disabled and is editable only while CheckEdit1 is checked; unchecking always
''' wipes the date to DBNull.
''' </summary>
Public Class chkDateEdit
    Private Sub CheckEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles CheckEdit1.EditValueChanged

        ' Do not enter a date if: 
        ' * the checkbox is NOT checked, or
        ' * blank / Null - don't want to trigger auto audits 
        Select Case CheckEdit1.Checked

            Case True                               ' Yes - enable date entry
                DateEdit1.Enabled = True

            Case False, Nothing                     ' no / Null; clear date 
                DateEdit1.Enabled = False
                ' Force Null into the field
                DateEdit1.EditValue = DBNull.Value

        End Select
    End Sub
End Class
