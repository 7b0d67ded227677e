Option Strict On
Option Explicit On

'''<summary>
'''  A strongly-typed resource module, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module Resources2

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this module.
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New BlankResourceManager(StringTable.ns(-1266369026), GetType(Resources2).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  Returns the culture used for all resource lookups of this module.
    '''</summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource module.
    '''</summary>
    Friend Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap001() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369070), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap002() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266321633), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap003() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266416622), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap004() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369074), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap005() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369095), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap006() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369097), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap007() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369121), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap008() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369141), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap009() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369145), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap010() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369417), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap011() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369433), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap012() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369449), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap013() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369468), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap014() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369498), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap015() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369516), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap016() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369293), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap017() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369306), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap018() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369324), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap019() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369339), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap020() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369360), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap021() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369363), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap022() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369377), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap023() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369405), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap024() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369665), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap025() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369683), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap026() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369699), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap027() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369719), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap028() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369729), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap029() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369746), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap030() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369762), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap031() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369783), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap032() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369785), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap033() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369548), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap034() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369564), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap035() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369588), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap036() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369602), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap037() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266352149), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap038() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369619), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap039() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369634), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap040() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369656), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap041() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369925), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap042() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369931), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap043() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369954), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap044() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369970), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap045() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369997), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap046() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370011), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap047() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370034), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap048() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369800), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap049() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369812), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap050() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369840), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap051() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369858), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap052() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266415633), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap053() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369883), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap054() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369903), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap055() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266369916), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap056() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370197), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap057() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370210), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap058() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266415865), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap059() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266415812), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap060() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370238), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap061() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370243), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap062() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370257), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap063() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370279), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap064() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370296), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap065() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370297), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap066() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370070), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap067() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370085), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap068() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370103), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap069() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370120), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap070() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370142), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap071() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370155), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap072() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370434), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap073() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370462), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap074() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370476), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap075() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370511), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap076() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370535), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap077() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370551), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap078() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370319), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap079() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370341), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap080() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370360), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap081() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370361), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap082() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370392), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap083() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266370412), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap084() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374799), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap085() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374820), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap086() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374836), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap087() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374852), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap088() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374883), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap089() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374898), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap090() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374673), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap091() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374691), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap092() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374717), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap093() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374741), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap094() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374757), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap095() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374771), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap096() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375056), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap097() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375066), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap098() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375093), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap099() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375118), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Byte[].
    '''</summary>
    Friend Function GetBytes100() As Byte()
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375129), resourceCulture)
        Return CType(obj, Byte())
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Byte[].
    '''</summary>
    Friend Function GetBytes101() As Byte()
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375149), resourceCulture)
        Return CType(obj, Byte())
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Byte[].
    '''</summary>
    Friend Function GetBytes102() As Byte()
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375165), resourceCulture)
        Return CType(obj, Byte())
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Byte[].
    '''</summary>
    Friend Function GetBytes103() As Byte()
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374913), resourceCulture)
        Return CType(obj, Byte())
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap104() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374929), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap105() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374950), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap106() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374965), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap107() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374972), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap108() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266374991), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap109() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375003), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap110() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375029), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap111() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375306), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap112() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375323), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap113() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375352), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap114() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375355), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap115() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375390), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap116() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375396), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap117() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266413073), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap118() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375412), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap119() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375175), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap120() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375185), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap121() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375209), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Byte[].
    '''</summary>
    Friend Function GetBytes122() As Byte()
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375234), resourceCulture)
        Return CType(obj, Byte())
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Byte[].
    '''</summary>
    Friend Function GetBytes123() As Byte()
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375252), resourceCulture)
        Return CType(obj, Byte())
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap124() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375278), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap125() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375282), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap126() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375291), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap127() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375573), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap128() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375600), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap129() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375618), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap130() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375644), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap131() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375670), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap132() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375679), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap133() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375428), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap134() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375447), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap135() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375451), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap136() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375467), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap137() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375481), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap138() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375503), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap139() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375518), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap140() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375535), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap141() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375547), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Byte[].
    '''</summary>
    Friend Function GetBytes142() As Byte()
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375819), resourceCulture)
        Return CType(obj, Byte())
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap143() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375835), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap144() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375863), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap145() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266415659), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap146() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375877), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap147() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375883), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap148() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375898), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap149() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375919), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap150() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375686), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap151() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375697), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap152() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375720), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap153() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266330009), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap154() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375733), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap155() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375749), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap156() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375756), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap157() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375776), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap158() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375802), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap159() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376086), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap160() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376097), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap161() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376114), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap162() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376133), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap163() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376151), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap164() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376163), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap165() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376179), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap166() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375939), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap167() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375960), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap168() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375964), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap169() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375984), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap170() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266375999), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap171() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376022), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap172() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376036), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap173() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376057), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap174() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376336), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap175() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376348), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap176() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376382), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap177() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376400), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap178() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376413), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap179() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.ns(-1266376432), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  A ResourceManager that gives a blank 16x16 placeholder for an image it does not hold.
    '''</summary>
    Private Class BlankResourceManager
        Inherits Global.System.Resources.ResourceManager

        Friend Sub New(ByVal baseName As String, ByVal assembly As Global.System.Reflection.Assembly)
            MyBase.New(baseName, assembly)
        End Sub

        Public Overrides Function GetObject(ByVal name As String, ByVal culture As Global.System.Globalization.CultureInfo) As Object
            Try
                Return If(MyBase.GetObject(name, culture), New System.Drawing.Bitmap(16, 16))
            Catch ex As Global.System.Resources.MissingManifestResourceException
                Return New System.Drawing.Bitmap(16, 16)
            End Try
        End Function
    End Class

End Module
