Namespace My.Resources

    ''' <summary>
    ''' The program's own images, kept in My\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PelriRa.NX.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '読み込めない写真のサムネール
        Friend ReadOnly Property BadImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BadImage"), System.Drawing.Bitmap)
            End Get
        End Property

        '写真のない記録に表示する画像
        Friend ReadOnly Property giftPhoto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("giftPhoto"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
