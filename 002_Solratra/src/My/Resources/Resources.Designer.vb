Namespace My.Resources
    ''' <summary>
    ''' App のリソース(画面の画像)
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>参照ボタンの画像</summary>
        Friend ReadOnly Property sansyou() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sansyou"), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>メニューバーの背景</summary>
        Friend ReadOnly Property MenuStrip_BackImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MenuStrip_BackImage"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
