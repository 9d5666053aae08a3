Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Spell_Editor.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property angelofdeath() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("angelofdeath", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property armageddon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("armageddon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property balloon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("balloon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blast() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blast", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bloodlust() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bloodlust", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property boat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("boat", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property convert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("convert", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property earthquake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("earthquake", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property erode() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("erode", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property firestorm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firestorm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property firewarrior() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firewarrior", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flatten() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("flatten", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gangelofdeath() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gangelofdeath", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gballoon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gballoon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gblast() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gblast", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gboat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gboat", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gconvert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gconvert", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gearthquake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gearthquake", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gerode() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gerode", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gfirestorm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gfirestorm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gfirewarrior() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gfirewarrior", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gflatten() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gflatten", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gghostarmy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gghostarmy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ghostarmy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ghostarmy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ghut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ghut", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ghypnotise() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ghypnotise", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ginvisibility() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ginvisibility", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property glandbridge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glandbridge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property glightning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glightning", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gmagicalshield() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gmagicalshield", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gspy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gspy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gswamp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gswamp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gswarm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gswarm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gtemple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gtemple", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gtornado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gtornado", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gtower() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gtower", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gvolcano() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gvolcano", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gwarrior() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gwarrior", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hut", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hypnotise() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hypnotise", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invisibility() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invisibility", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l0", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property l9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("l9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property la() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("la", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property landbridge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("landbridge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ld() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ld", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property le() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("le", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lf", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lh", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property li() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("li", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lightning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lightning", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lj() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lj", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ll() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ll", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ln() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ln", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lq() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lq", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ls() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ls", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lt", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lv", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lx() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lx", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ly() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ly", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lz", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magicalshield() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("magicalshield", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property o00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("o00", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property o02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("o02", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property o03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("o03", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property o04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("o04", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property o05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("o05", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property o06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("o06", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property o07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("o07", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property spy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property swamp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("swamp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property swarm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("swarm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property teleport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teleport", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("temple", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tornado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tornado", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tower() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tower", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volcano() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volcano", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warrior() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warrior", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
