Namespace vellaLix.UI.Imaging.Codecs
    ''' <summary>File dialog filters for the image formats the viewer can save.</summary>
    Public Class CodecsFileFilters
        ''' <summary>Sets the dialog's filter to the formats an image merged with its annotations can be saved in
        ''' (the encoder follows the extension); with onlyMultipage, TIFF alone, the one that holds many pages.</summary>
        Public Shared Sub SetFiltersWithAnnotations(dialog As System.Windows.Forms.FileDialog, onlyMultipage As Boolean)
            If onlyMultipage Then
                dialog.Filter = "TIFF Files|*.tif;*.tiff"
            Else
                dialog.Filter = "JPEG Files|*.jpg;*.jpeg|PNG Files|*.png|BMP Files|*.bmp|GIF Files|*.gif|TIFF Files|*.tif;*.tiff"
            End If
            dialog.FilterIndex = 1
        End Sub
    End Class
End Namespace
