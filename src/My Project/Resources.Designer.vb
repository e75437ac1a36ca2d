Namespace My.Resources
    ''' <summary>The images of My Project\Resources.resx (blank placeholders in Resources\).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("VellaTix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetBitmap(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Form_Menu_Toolbar_Background() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Form_Menu_Toolbar_Background")
            End Get
        End Property

        Friend ReadOnly Property HD_share() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("HD_share")
            End Get
        End Property

        Friend ReadOnly Property Options() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Options")
            End Get
        End Property

        Friend ReadOnly Property file_temp() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("file_temp")
            End Get
        End Property

        Friend ReadOnly Property header_menu() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("header_menu")
            End Get
        End Property

        Friend ReadOnly Property home() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("home")
            End Get
        End Property

        Friend ReadOnly Property install() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("install")
            End Get
        End Property

        Friend ReadOnly Property install_48() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("install_48")
            End Get
        End Property

        Friend ReadOnly Property options_48() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("options_48")
            End Get
        End Property

        Friend ReadOnly Property recovery() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("recovery")
            End Get
        End Property

        Friend ReadOnly Property recovery_48() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("recovery_48")
            End Get
        End Property

        Friend ReadOnly Property update() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("update")
            End Get
        End Property

        Friend ReadOnly Property update_small() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("update_small")
            End Get
        End Property

        Friend ReadOnly Property x_PLAN_logo() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("x_PLAN_logo")
            End Get
        End Property

        Friend ReadOnly Property db_download() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("db_download")
            End Get
        End Property

        Friend ReadOnly Property ok() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ok")
            End Get
        End Property

        Friend ReadOnly Property stop_alt() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("stop_alt")
            End Get
        End Property
    End Module
End Namespace
