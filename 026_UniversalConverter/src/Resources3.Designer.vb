'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")> _
Friend NotInheritable Class Resources3

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringTable.ns(-1266371663), GetType(Resources3).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  Returns the culture used for all resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    Friend Shared Function LocalizedText01() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266371700), resourceCulture)
    End Function

    Friend Shared Function LocalizedText02() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266371980), resourceCulture)
    End Function

    Friend Shared Function LocalizedText03() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372015), resourceCulture)
    End Function

    Friend Shared Function LocalizedText04() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372048), resourceCulture)
    End Function

    Friend Shared Function LocalizedText05() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372079), resourceCulture)
    End Function

    Friend Shared Function LocalizedText06() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266371841), resourceCulture)
    End Function

    Friend Shared Function LocalizedText07() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266371877), resourceCulture)
    End Function

    Friend Shared Function LocalizedText08() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266371904), resourceCulture)
    End Function

    Friend Shared Function LocalizedText09() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266371921), resourceCulture)
    End Function

    Friend Shared Function LocalizedText10() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266371958), resourceCulture)
    End Function

    Friend Shared Function LocalizedText11() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372248), resourceCulture)
    End Function

    Friend Shared Function LocalizedText12() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372276), resourceCulture)
    End Function

    Friend Shared Function LocalizedText13() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372299), resourceCulture)
    End Function

    Friend Shared Function LocalizedText14() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372322), resourceCulture)
    End Function

    Friend Shared Function LocalizedText15() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372350), resourceCulture)
    End Function

    Friend Shared Function LocalizedText16() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372108), resourceCulture)
    End Function

    Friend Shared Function LocalizedText17() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372142), resourceCulture)
    End Function

    Friend Shared Function LocalizedText18() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372166), resourceCulture)
    End Function

    Friend Shared Function LocalizedText19() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372192), resourceCulture)
    End Function

    Friend Shared Function LocalizedText20() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372202), resourceCulture)
    End Function

    Friend Shared Function LocalizedText21() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372482), resourceCulture)
    End Function

    Friend Shared Function LocalizedText22() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372508), resourceCulture)
    End Function

    Friend Shared Function LocalizedText23() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372529), resourceCulture)
    End Function

    Friend Shared Function LocalizedText24() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372565), resourceCulture)
    End Function

    Friend Shared Function LocalizedText25() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372578), resourceCulture)
    End Function

    Friend Shared Function LocalizedText26() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372605), resourceCulture)
    End Function

    Friend Shared Function LocalizedText27() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372363), resourceCulture)
    End Function

    Friend Shared Function LocalizedText28() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372388), resourceCulture)
    End Function

    Friend Shared Function LocalizedText29() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372420), resourceCulture)
    End Function

    Friend Shared Function LocalizedText30() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372444), resourceCulture)
    End Function

    Friend Shared Function LocalizedText31() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266372478), resourceCulture)
    End Function

    Friend Shared Function LocalizedText32() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266368662), resourceCulture)
    End Function

    Friend Shared Function LocalizedText33() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266368668), resourceCulture)
    End Function

    Friend Shared Function LocalizedText34() As String
        Return GetResourceManager().GetString(StringTable.ns(-1266368696), resourceCulture)
    End Function

End Class
