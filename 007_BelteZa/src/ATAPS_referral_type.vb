''' <summary>
''' The ATAPS referral type picker: an image combo whose items (the referral type codes) the
''' form that hosts it sets.
''' </summary>
Public Class ATAPS_referral_type
    Inherits DevExpress.XtraEditors.ImageComboBoxEdit
End Class
