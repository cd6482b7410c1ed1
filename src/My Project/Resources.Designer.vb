Namespace My.Resources

    'The strongly typed resources of My Project/Resources.resx that the form reads.
    Friend Module Resources

        Friend ReadOnly ResourceManager As New Global.System.Resources.ResourceManager("iDownloader.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property paypal_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("paypal_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property website() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("website"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
