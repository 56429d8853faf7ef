'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module ImageResources
    
    Private _resourceManager As Global.System.Resources.ResourceManager
    
    Private _resourceCulture As Global.System.Globalization.CultureInfo
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(_resourceManager, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(CallerVerifier.GetString2(-1143808102), GetType(ImageResources).Assembly)
            _resourceManager = temp
        End If
        Return _resourceManager
    End Function
    
    '''<summary>
    '''  Returns the culture that overrides the current thread's CurrentUICulture
    '''  for all resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return _resourceCulture
    End Function
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Sub SetResourceCulture(ByVal culture As Global.System.Globalization.CultureInfo)
        _resourceCulture = culture
    End Sub
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap124() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808105), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap210() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808134), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap310() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808137), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap410() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143204623), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap510() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808187), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap610() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808171), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap710() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808224), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap810() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808205), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap910() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808242), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1011() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808231), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1111() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143808236), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap125() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824160), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap133() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1144064780), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap143() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824142), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap153() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824188), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap163() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824210), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap173() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824208), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap183() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824230), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap193() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824273), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap203() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824308), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap213() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824350), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap223() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824384), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap233() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823898), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap243() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823932), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap253() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823942), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap263() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823976), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap273() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824002), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap283() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824051), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap293() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824036), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap303() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143052058), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap313() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824093), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap323() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824068), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap333() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143824122), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap343() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823640), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap353() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823630), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap363() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823676), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap373() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823698), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap383() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823694), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap393() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823737), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap403() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823724), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap413() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823751), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap423() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823794), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap433() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823791), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap443() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823834), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap453() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823863), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap463() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823848), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap473() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143204697), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap483() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823379), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap493() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823374), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap503() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823419), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap513() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823448), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap523() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823439), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap533() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823469), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap543() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823516), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap553() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823542), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap563() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823521), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap573() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823560), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap583() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823614), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap593() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823126), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap603() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823118), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap613() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823164), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap623() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823187), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap633() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823183), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap643() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823205), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap653() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823251), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap663() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823260), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap673() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823285), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap683() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823266), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap693() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823327), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap703() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823305), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap713() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823355), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap723() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822869), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap733() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822855), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap743() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822897), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap753() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822894), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap763() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822939), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap773() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822962), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap783() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822953), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap793() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822984), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap803() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823039), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap813() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823062), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap823() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823053), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap833() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143823099), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap843() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822609), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap853() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822607), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap863() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822629), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap873() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822675), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap883() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822665), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap893() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822695), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap903() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822743), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap913() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822727), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap923() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822775), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap933() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822768), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap943() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822785), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap953() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822842), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap963() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822355), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap973() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143204658), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap983() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822348), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap993() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822376), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1004() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822420), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1014() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822416), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1024() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822449), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1034() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822442), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1044() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822477), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1054() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822504), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1064() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822557), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1074() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822538), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1084() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822590), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1094() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822573), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1104() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822112), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1114() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1144098548), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1124() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822095), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1134() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822141), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1144() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822114), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1154() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822168), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1164() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822150), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1174() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822200), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1184() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822191), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1194() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822233), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1204() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822218), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1214() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822245), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1223() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822302), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
    
End Module
