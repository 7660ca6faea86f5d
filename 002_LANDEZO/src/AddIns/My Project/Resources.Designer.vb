'------------------------------------------------------------------------------
' My.Resources of the transcoder: the images in Resources.resx (blank placeholders).
'------------------------------------------------------------------------------
Namespace My.Resources
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Private Function GetImage(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name, resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property about() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("about")
            End Get
        End Property

        Friend ReadOnly Property cd_music() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("cd_music")
            End Get
        End Property

        Friend ReadOnly Property document_music() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("document_music")
            End Get
        End Property

        Friend ReadOnly Property exchange1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("exchange1")
            End Get
        End Property

        Friend ReadOnly Property floppy_disk() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("floppy_disk")
            End Get
        End Property

        Friend ReadOnly Property folder() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("folder")
            End Get
        End Property

        Friend ReadOnly Property gear1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("gear1")
            End Get
        End Property

        Friend ReadOnly Property gear_replace() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("gear_replace")
            End Get
        End Property

        Friend ReadOnly Property gears_run() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("gears_run")
            End Get
        End Property

        Friend ReadOnly Property gears_stop() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("gears_stop")
            End Get
        End Property

        Friend ReadOnly Property logopng() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("logopng")
            End Get
        End Property

        Friend ReadOnly Property media_pause2() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("media_pause2")
            End Get
        End Property

        Friend ReadOnly Property media_play1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("media_play1")
            End Get
        End Property

        Friend ReadOnly Property media_step_back1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("media_step_back1")
            End Get
        End Property

        Friend ReadOnly Property media_step_forward1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("media_step_forward1")
            End Get
        End Property

        Friend ReadOnly Property media_stop1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("media_stop1")
            End Get
        End Property

        Friend ReadOnly Property navigate_right() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("navigate_right")
            End Get
        End Property

        Friend ReadOnly Property preferences() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("preferences")
            End Get
        End Property

        Friend ReadOnly Property preferences1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("preferences1")
            End Get
        End Property

        Friend ReadOnly Property social_facebook_box_blue_32() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("social_facebook_box_blue_32")
            End Get
        End Property

        Friend ReadOnly Property social_twitter_box_blue_32() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("social_twitter_box_blue_32")
            End Get
        End Property

        Friend ReadOnly Property stockbroker3() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("stockbroker3")
            End Get
        End Property

        Friend ReadOnly Property table_row_edit() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("table_row_edit")
            End Get
        End Property

        Friend ReadOnly Property users_family() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("users_family")
            End Get
        End Property

        Friend ReadOnly Property window_sidebar1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("window_sidebar1")
            End Get
        End Property

        Friend ReadOnly Property window_sidebar2() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("window_sidebar2")
            End Get
        End Property

        Friend ReadOnly Property about1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("about1")
            End Get
        End Property

        Friend ReadOnly Property blue() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("blue")
            End Get
        End Property

        Friend ReadOnly Property check() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("check")
            End Get
        End Property

        Friend ReadOnly Property frog() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("frog")
            End Get
        End Property

        Friend ReadOnly Property mError() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("mError")
            End Get
        End Property

        Friend ReadOnly Property spectrum() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("spectrum")
            End Get
        End Property

        Friend ReadOnly Property summer() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("summer")
            End Get
        End Property

        Friend ReadOnly Property underwater() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("underwater")
            End Get
        End Property

        Friend ReadOnly Property wave() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("wave")
            End Get
        End Property
    End Module
End Namespace
