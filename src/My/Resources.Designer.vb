Namespace My.Resources

    ''' <summary>
    ''' The images of My/Resources.resx, read by name from the embedded
    ''' CWcheat_Database_Editor.Resources table.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CWcheat_Database_Editor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property GAMESHAR() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GAMESHAR"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UtilityText() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UtilityText"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Web_GlobalAppClass() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Web_GlobalAppClass"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cab() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cab"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calc_SC() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calc_SC"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checked() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("checked"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cwcheat() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cwcheat"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_16x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_16x"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property download() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eftproject_107() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eftproject_107"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property explorer_108() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("explorer_108"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property htmled_2361() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("htmled_2361"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property msvbprj_4557() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("msvbprj_4557"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property newfolder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("newfolder"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property open_folder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("open_folder"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pec_MAINICON() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pec_MAINICON"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save_bmp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_bmp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property shell32_156() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("shell32_156"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property shell32_243() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("shell32_243"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sony_playstation() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sony_playstation"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property umd() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("umd"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unchecked() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unchecked"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
