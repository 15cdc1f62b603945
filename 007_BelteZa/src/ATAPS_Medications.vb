''' <summary>
''' Declares a public class that has no fields, properties or methods, so it holds no state.
''' </summary>
Public Class ATAPS_Medications

End Class
