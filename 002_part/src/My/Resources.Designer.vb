Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("携帯電話風ブラウザ.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property bar01() As System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("bar01"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zenteZo() As System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("zenteZo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
