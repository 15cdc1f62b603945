Namespace vellaLix.UI
''' <summary>
''' Shows or hides the editor's Table Tools ribbon category on the UI thread (TemplateEditorDX).
''' </summary>
Public Delegate Sub showTableToolsRibbonPageCategory()
End Namespace
