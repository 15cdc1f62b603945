' Adds the lanvitor64 bitmap property, read through the module's ResourceManager for
' resourceCulture.
Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property lanvitor64() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lanvitor64", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
