Namespace My.Resources

    ''' <summary>
    ''' The project's own resources from Resources.resx: the art and the sounds.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("game.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property you() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("you"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property you_lolwut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("you_lolwut"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property them() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("them"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property life() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("life"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mute() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mute"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property muzz() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("muzz"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exp5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exp5"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mouse_over() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("mouse_over")
            End Get
        End Property

        Friend ReadOnly Property fire() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("fire")
            End Get
        End Property

        Friend ReadOnly Property exp() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("exp")
            End Get
        End Property

        Friend ReadOnly Property gameover() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("gameover")
            End Get
        End Property

        Friend ReadOnly Property complete() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("complete")
            End Get
        End Property
    End Module
End Namespace
