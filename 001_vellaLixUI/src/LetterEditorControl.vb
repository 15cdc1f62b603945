' Subclasses the DevExpress rich text editor control without adding or changing any behaviour.
Namespace vellaLix.UI
Public Class LetterEditorControl
    Inherits DevExpress.XtraRichEdit.RichEditControl

End Class
End Namespace
