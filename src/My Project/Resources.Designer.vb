Namespace My.Resources

    'The bitmaps Form1.Designer.vb reads, from "My Project/Resources.resx".
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Server1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property 最大化() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("最大化"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 最小化() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("最小化"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 关闭() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("关闭"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DM_20230415112133_001_1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DM_20230415112133_001_1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DM_20230416182316_001_1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DM_20230416182316_001_1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小当家() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小当家"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小福贵() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小福贵"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
