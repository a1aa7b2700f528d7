Namespace My.Resources
''' <summary>
''' HideModuleName lets callers write My.Resources.ico_fett instead of naming the Resources module.
''' Each property below performs a fresh lookup through ResourceManager on every read.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Resources

    ''' <summary>
    ''' This stays Nothing until the first read of ResourceManager.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' While this stays Nothing, ResourceManager resolves each lookup against the current thread's
    ''' UI culture.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            ' The manager is created lazily and without a lock. Two threads arriving together may
            ' each build one, and the last assignment wins. Both instances read the same embedded
            ' resources.
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                ' The base name must match the root namespace plus the resource file name. If
                ' either is renamed without updating this string, every image lookup below throws
                ' MissingManifestResourceException.
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("miraTra.Resources", GetType(Resources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    ''' <summary>
    ''' Advanced browsability only hides this from IntelliSense by default. It remains callable from
    ''' any code in the assembly.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            ' This changes the culture for every later lookup in the whole module, not just for
            ' one caller. Setting it back to Nothing restores the thread UI culture rule.
            resourceCulture = value
        End Set
    End Property

    Friend ReadOnly Property ico_durchgestrichen() As System.Drawing.Bitmap
        Get
            ' The key must match the resource entry name exactly, because lookups are
            ' case-sensitive here. If no entry with this name exists, GetObject returns Nothing
            ' and this property returns Nothing rather than throwing.
            Dim obj As Object = ResourceManager.GetObject("ico_durchgestrichen", resourceCulture)
            ' CType of Nothing yields Nothing. If the entry exists but holds something other than
            ' a Bitmap, this throws InvalidCastException.
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_fett() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_fett", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_help() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_help", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_kursiv1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_kursiv1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_links() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_links", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_positionieren1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_positionieren1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_rechts() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_rechts", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_uhr() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_uhr", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_unterstrichen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_unterstrichen", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_bullet() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_bullet", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_numbered() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_numbered", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_kursiv() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_kursiv", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_down() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_down", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_start() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_start", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_run() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_run", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_pause() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_pause", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_pausing() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_pausing", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_stop() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_stop", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_up() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_up", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_bar() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_bar", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_clock() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_clock", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_ZeitAnzAus() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_ZeitAnzAus", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_ZeitAnzEin() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_ZeitAnzEin", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_AmEndeTon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_AmEndeTon", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_AmEndeStill() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_AmEndeStill", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_hidden() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_hidden", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_CtDn_opts() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_CtDn_opts", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_DispRes() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_DispRes", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_DispSwi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_DispSwi", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_EinzugGroesser() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_EinzugGroesser", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_EinzugKleiner() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_EinzugKleiner", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_zentr() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_zentr", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_zoom1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_zoom1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_zoomdown() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_zoomdown", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_zoomup() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_zoomup", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_sperren() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_sperren", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_rand() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_rand", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_lock24() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_lock24", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_positionieren() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_positionieren", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_schriftweg() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_schriftweg", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_SchriftGroesser() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_SchriftGroesser", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_SchriftKleiner() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_SchriftKleiner", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_ColChg() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_ColChg", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property eZettelAkt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("eZettelAkt", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property eZettelAus() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("eZettelAus", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property eZettelEin() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("eZettelEin", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property FensterHintergrund() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("FensterHintergrund", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_schriftlupe() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_schriftlupe", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_uhran() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_uhran", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property icois_pause() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("icois_pause", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property icois_play() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("icois_play", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property icois_stop() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("icois_stop", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ico_uhrjust() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ico_uhrjust", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property speakerfolder24() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("speakerfolder24", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property sw_bgfuss() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("sw_bgfuss", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property sw_bgkopf() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("sw_bgkopf", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property sw_bgnavi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("sw_bgnavi", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property transptest() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("transptest", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Module
End Namespace
