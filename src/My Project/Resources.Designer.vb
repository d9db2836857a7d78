Namespace My.Resources

    ''' <summary>
    ''' The program's images (blank placeholders), read from My Project\Resources.resx.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("TelneTo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Bitmap_0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap_0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SumWelcome() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SumWelcome", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WelcomeTxt() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WelcomeTxt", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _exit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_exit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_xp_terminal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_xp_terminal", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bottom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edu_languages() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edu_languages", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_games() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_games", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_inbox() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_inbox", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_new() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_new", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ico_edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_new() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icon_new", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kate", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kcontrol() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kcontrol", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kgpg_key2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kgpg_key2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kopete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kopete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("login", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property move_f() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("move_f", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property player_pause() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("player_pause", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property player_play() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("player_play", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property player_stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("player_stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property redo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("redo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tab_remove() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tab_remove", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property undo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("undo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wizard", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property www() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("www", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xmag() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("xmag", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
