Namespace My.Resources
    ''' <summary>
    ''' The project's resources (My Project/Resources.resx): the six placement scheme pictures.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property P1_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P1_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P1_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P1_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P2_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P2_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P2_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P2_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P2_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P2_3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P2_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P2_4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
