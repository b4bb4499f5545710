Namespace My.Resources

    'The pictures of Form1, read from Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("menu.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property as1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("as1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property as2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("as2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property as3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("as3"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
