Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The images of My/Resources.resx, looked up by name.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ObnoVik.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetImage(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property UA() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("UA")
            End Get
        End Property

        Friend ReadOnly Property USA_flag_24() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("USA_flag_24")
            End Get
        End Property

        Friend ReadOnly Property __() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("__")
            End Get
        End Property

        Friend ReadOnly Property ajax_loader() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ajax_loader")
            End Get
        End Property

        Friend ReadOnly Property application_put() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("application_put")
            End Get
        End Property

        Friend ReadOnly Property bg_header_inner() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("bg_header_inner")
            End Get
        End Property

        Friend ReadOnly Property delete() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("delete")
            End Get
        End Property

        Friend ReadOnly Property door() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("door")
            End Get
        End Property

        Friend ReadOnly Property file_broken() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("file_broken")
            End Get
        End Property

        Friend ReadOnly Property firsttimerun() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("firsttimerun")
            End Get
        End Property

        Friend ReadOnly Property flag_canada1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_canada1")
            End Get
        End Property

        Friend ReadOnly Property flag_denmark() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_denmark")
            End Get
        End Property

        Friend ReadOnly Property flag_finland() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_finland")
            End Get
        End Property

        Friend ReadOnly Property flag_france() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_france")
            End Get
        End Property

        Friend ReadOnly Property flag_germany() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_germany")
            End Get
        End Property

        Friend ReadOnly Property flag_ireland_24() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_ireland_24")
            End Get
        End Property

        Friend ReadOnly Property flag_netherlands() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_netherlands")
            End Get
        End Property

        Friend ReadOnly Property flag_norway24() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_norway24")
            End Get
        End Property

        Friend ReadOnly Property flag_russia() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_russia")
            End Get
        End Property

        Friend ReadOnly Property flag_schweiz() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_schweiz")
            End Get
        End Property

        Friend ReadOnly Property flag_sweden() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_sweden")
            End Get
        End Property

        Friend ReadOnly Property flag_uk_24() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("flag_uk_24")
            End Get
        End Property

        Friend ReadOnly Property folder() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("folder")
            End Get
        End Property

        Friend ReadOnly Property hammer_screwdriver() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("hammer_screwdriver")
            End Get
        End Property

        Friend ReadOnly Property header_outer1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("header_outer1")
            End Get
        End Property

        Friend ReadOnly Property help() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("help")
            End Get
        End Property

        Friend ReadOnly Property ico_connect() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_connect")
            End Get
        End Property

        Friend ReadOnly Property ico_connection() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_connection")
            End Get
        End Property

        Friend ReadOnly Property ico_connectionguard() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_connectionguard")
            End Get
        End Property

        Friend ReadOnly Property ico_country_selection() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_country_selection")
            End Get
        End Property

        Friend ReadOnly Property ico_dashboard1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_dashboard1")
            End Get
        End Property

        Friend ReadOnly Property ico_disconnect() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_disconnect")
            End Get
        End Property

        Friend ReadOnly Property ico_euro() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_euro")
            End Get
        End Property

        Friend ReadOnly Property ico_gear() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_gear")
            End Get
        End Property

        Friend ReadOnly Property ico_globe() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_globe")
            End Get
        End Property

        Friend ReadOnly Property ico_lightning() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_lightning")
            End Get
        End Property

        Friend ReadOnly Property ico_monitor() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_monitor")
            End Get
        End Property

        Friend ReadOnly Property ico_month() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_month")
            End Get
        End Property

        Friend ReadOnly Property ico_months() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_months")
            End Get
        End Property

        Friend ReadOnly Property ico_settings() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_settings")
            End Get
        End Property

        Friend ReadOnly Property ico_tvstations() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_tvstations")
            End Get
        End Property

        Friend ReadOnly Property ico_unknown() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_unknown")
            End Get
        End Property

        Friend ReadOnly Property ico_userbilling() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ico_userbilling")
            End Get
        End Property

        Friend ReadOnly Property icon_support() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("icon_support")
            End Get
        End Property

        Friend ReadOnly Property icon_user() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("icon_user")
            End Get
        End Property

        Friend ReadOnly Property loading_ani() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("loading_ani")
            End Get
        End Property

        Friend ReadOnly Property luxembourg_flag() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("luxembourg_flag")
            End Get
        End Property

        Friend ReadOnly Property package_applications() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("package_applications")
            End Get
        End Property

        Friend ReadOnly Property page_white_world() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("page_white_world")
            End Get
        End Property

        Friend ReadOnly Property panel() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("panel")
            End Get
        End Property

        Friend ReadOnly Property pvpn_bg_connecting() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("pvpn_bg_connecting")
            End Get
        End Property

        Friend ReadOnly Property pvpn_bg_insecure() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("pvpn_bg_insecure")
            End Get
        End Property

        Friend ReadOnly Property pvpn_bg_secure() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("pvpn_bg_secure")
            End Get
        End Property

        Friend ReadOnly Property splash2() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("splash2")
            End Get
        End Property

        Friend ReadOnly Property ui_icon_vpn() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("ui_icon_vpn")
            End Get
        End Property

        Friend ReadOnly Property warning() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("warning")
            End Get
        End Property

        Friend ReadOnly Property world() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("world")
            End Get
        End Property
    End Module
End Namespace
