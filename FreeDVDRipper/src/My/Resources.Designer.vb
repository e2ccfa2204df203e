Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FreeDVDRipper.Resources", GetType(Resources).Assembly)
                End If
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

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property AVI_11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AVI_11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property Apple_TV() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Apple_TV", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property Calidad_Media_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Calidad_Media_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property Calidad_standar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Calidad_standar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property FLV_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FLV_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property HTC() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HTC", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property Ipad1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ipad1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property Ipad_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ipad_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property Ipod() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ipod", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property MP3_7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MP3_7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property MP4_player1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MP4_player1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property PSP2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PSP2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property Quality_High() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Quality_High", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property RM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property WAV_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WAV_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property WMA1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WMA1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property WMV1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WMV1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property _3GP1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3GP1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property _3GP_42() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3GP_42", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property alta_deficnicion_1080() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alta_deficnicion_1080", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property alta_definicion_720() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alta_definicion_720", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property avidemux1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("avidemux1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property blackberry() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blackberry", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property calidad_portable() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calidad_portable", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property calidad_web() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calidad_web", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property contact() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contact", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property dialog_cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dialog_cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property extra6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("extra6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property favorites() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("favorites", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property folder_movies() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_movies", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property ksirc_11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ksirc_11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property ksmiletris() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ksmiletris", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property mail() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property media_optical_dvd_video() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_optical_dvd_video", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property message() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("message", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property mp4_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mp4_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property mpg__2_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mpg__2_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property play1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property question() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("question", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property tools_wizard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tools_wizard", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property windows_mobile1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("windows_mobile1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>A blank placeholder image.</summary>
        Friend ReadOnly Property wizard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wizard", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
