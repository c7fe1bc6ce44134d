Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("White_Theme_Sample.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _1187() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1187", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _11871() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("11871", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aa12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aa12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property acog() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("acog", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property acr68() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("acr68", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ak47() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ak47", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ak47u() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ak47u", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Akimbo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Akimbo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property as50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("as50", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property assassin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("assassin", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property at4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("at4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property attachmensts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("attachmensts", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blastsh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blastsh", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blind() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blind", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bouncing_Betty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bouncing-Betty", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property breat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("breat", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("C4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Claymore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Claymore", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CM901() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CM901", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property damage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("damage", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Deadman() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Deadman", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property desert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desert", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dragunov() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dragunov", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property emp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("emp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property extrem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("extrem", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fad", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Final_Stand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Final Stand", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property finger() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("finger", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fiveseven() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fiveseven", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("flash", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fmg9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fmg9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("focus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property frag() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("frag", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property g18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("g18", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property g36c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("g36c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property granad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("granad", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property griff() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("griff", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hamr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hamr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hardliner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hardliner", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Heartbeat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Heartbeat", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hollow_Points() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hollow Points", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Holographic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Holographic", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hybrid() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hybrid", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property impact() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("impact", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property javelin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("javelin", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Juiced() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Juiced", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Kick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ksg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ksg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l118a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l118a", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lg6lsw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lg6lsw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property m16a4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("m16a4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property m320() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("m320", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property m4a1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("m4a1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property m60() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("m60", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property m82() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("m82", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magnum() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("magnum", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mags() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mags", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property marksman() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("marksman", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Martyrium() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Martyrium", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property melee() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("melee", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mg36() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mg36", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mk14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mk14", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mk46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mk46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mp412rex() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp412rex", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mp5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mp5k() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp5k", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mp7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mp9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property msr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("msr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MW3_Scrambler() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MW3_Scrambler", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MW3_Shotgun_attachment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MW3_Shotgun_attachment", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property overkill() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("overkill", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p90() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p90", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p99() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p99", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pkp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pkp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pm9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pm9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pp90m1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pp90m1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quickdra() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quickdra", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Range() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Range", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rapid() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rapid", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("recon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reddot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reddot", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Revenge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Revenge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rpg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rpg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rsass() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rsass", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property scarl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scarl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property scavanger() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scavanger", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Semtex() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Semtex", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Silencer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Silencer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sitrep() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sitrep", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property skorpion() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("skorpion", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property smaw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smaw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property smoke() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smoke", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property spas12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spas12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property speed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speed", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Stability() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Stability", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stalker() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stalker", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property steadyaim() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("steadyaim", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stinger() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stinger", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property störer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("störer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property striker() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("striker", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stun", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property taktikein() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("taktikein", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Thermal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Thermal", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Throwing_Knife() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Throwing-Knife", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property totenstille() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("totenstille", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tradar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tradar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property trophy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trophy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property type95() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("type95", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ump45() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ump45", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usas12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usas12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xm25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("xm25", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
