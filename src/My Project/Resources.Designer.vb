Namespace My.Resources

    'プロジェクトの画像リソース（Resources.resx）を読み込みます。
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("パチンコ攻略データ帳_プロ用_.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property P_Data_ロゴ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_Data_ロゴ"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ソフトの操作方法() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ソフトの操作方法"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property データの取り方1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("データの取り方1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property データの取り方2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("データの取り方2"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
