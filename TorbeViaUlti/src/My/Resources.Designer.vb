' The library's images. The original Resources.resx with its images is not part of the sources,
' so every image is a blank 16x16 placeholder of the size the buttons use.
Namespace My.Resources
    Friend Module Resources
        Private Function Blank() As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(16, 16)
        End Function
        Friend ReadOnly Property _exit() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property find() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property forbidden() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property refresh1() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
        Friend ReadOnly Property sign_stop() As System.Drawing.Bitmap
            Get
                Return Blank()
            End Get
        End Property
    End Module
End Namespace
