Namespace My.Resources

    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Waermebrueckenkatalog.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Baustoffe_Vorlage_Gif() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Baustoffe_Vorlage_Gif"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Baustoffe_Vorlage1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Baustoffe_Vorlage1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Form_Ausdruck() As String
            Get
                Return ResourceManager.GetString("Form_Ausdruck")
            End Get
        End Property

        Friend ReadOnly Property Form_Zusammenstellung() As String
            Get
                Return ResourceManager.GetString("Form_Zusammenstellung")
            End Get
        End Property

        Friend ReadOnly Property hintergrund_blau() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hintergrund_blau"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_gallebex() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_gallebex"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Startbild_Logo_WBK_2009() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Startbild_Logo_WBK_2009"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
