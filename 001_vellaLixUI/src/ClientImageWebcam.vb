Namespace vellaLix.UI
''' <summary>
''' Takes a client's photo with a webcam and gives the saved image's path. Where no webcam device
''' is found it says so and returns Cancel, and the caller keeps no image.
''' </summary>
Public Class ClientImageWebcam

    ''' <summary>
    ''' Path of the photo taken; empty when none was taken.
    ''' </summary>
    Public Property ImageLocation As String = String.Empty

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        lblMessage.Text = "No webcam device was found on this computer." & vbNewLine & vbNewLine &
                          "Connect a webcam, or choose an image file instead."
    End Sub

End Class
End Namespace
