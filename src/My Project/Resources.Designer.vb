Namespace My.Resources
    ''' <summary>
    ''' The library's own images, read from My Project/Resources.resx.
    ''' </summary>
    Friend Module Resources
        Friend ReadOnly Property chart_32() As System.Drawing.Bitmap
            Get
                Return CType(New Global.System.Resources.ResourceManager("StatisticLibrary.Resources", GetType(Resources).Assembly).GetObject("chart_32"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
