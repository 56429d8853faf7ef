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
    

    ' The images the forms ask for under these names; each is looked up under its own name, except
    ' ToBillImage, FillDetailImage, TotalsImage and ShowFormImage, named for the item that shows
    ' them and looked up under their resource names.

    Friend Function _120() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("_120", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ToBillImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("aave", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function FillDetailImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("aavo", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function TotalsImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("aawg", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ShowFormImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("aaxk", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function AddressBook_16x16() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("AddressBook_16x16", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ButtonImage07() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ButtonImage07", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ClearFilter() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ClearFilter", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function CompanyImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("CompanyImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function DeactivateImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("DeactivateImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function done_all_32x32() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("done_all_32x32", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function EntypeEmail_32() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("EntypeEmail_32", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ExportImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ExportImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ExtraBitmap1() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ExtraBitmap1", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ExtraBitmap2() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ExtraBitmap2", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ExtraBitmap3() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ExtraBitmap3", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ExtraBitmap4() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ExtraBitmap4", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ExtraBitmap5() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ExtraBitmap5", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetAboutBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetAboutBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetAddBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetAddBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetBrowseBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetBrowseBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetClearAllBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetClearAllBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetCopyBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetCopyBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDefaultBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDefaultBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDeleteBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDeleteBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage01() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage01", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage02() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage02", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage03() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage03", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage04() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage04", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage05() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage05", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage06() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage06", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage07() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage07", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage08() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage08", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage09() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage09", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage10() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage10", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage11() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage11", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage12() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage12", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage13() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage13", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage14() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage14", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDenominationImage15() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDenominationImage15", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetDocumentTabBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetDocumentTabBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetEmailBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetEmailBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetExcelBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetExcelBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetExportBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetExportBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetFolderBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetFolderBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetFormImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetFormImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetInfoBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetInfoBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetInvisibleBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetInvisibleBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetItemBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetItemBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetLeftLogoBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetLeftLogoBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetLogoBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetLogoBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetLogoBitmap3() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetLogoBitmap3", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetLogoBitmap4() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetLogoBitmap4", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetMapsBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetMapsBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetMemoBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetMemoBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetNewPanelImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetNewPanelImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetOkBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetOkBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetOpenBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetOpenBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetOpenEditBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetOpenEditBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetPartialItemsBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetPartialItemsBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetPreviousBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetPreviousBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetProviderLogo() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetProviderLogo", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetResetImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetResetImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetReverseArrowBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetReverseArrowBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetRunButtonImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetRunButtonImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetSelectAllBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetSelectAllBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetSettingsImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetSettingsImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetShopBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetShopBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetSpinBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetSpinBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetSupportQrCode() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetSupportQrCode", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetTabBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetTabBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetUncheckBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetUncheckBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetUnlockBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetUnlockBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetViewBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetViewBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetViewImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetViewImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function GetWarningBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("GetWarningBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function HeaderBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("HeaderBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function HelpBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("HelpBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ImportBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ImportBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function InfoImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("InfoImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function LoadBitmapOpen() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("LoadBitmapOpen", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function LoadOpenSplitBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("LoadOpenSplitBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function LoadRefreshBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("LoadRefreshBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ManageCostImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ManageCostImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function NewTable_16x16() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("NewTable_16x16", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function SaveGlyph() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("SaveGlyph", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function SearchImage() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("SearchImage", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function TabPageImage02() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("TabPageImage02", _resourceCulture), System.Drawing.Bitmap)
    End Function

    Friend Function ToolsBitmap() As System.Drawing.Bitmap
        Return CType(GetResourceManager().GetObject("ToolsBitmap", _resourceCulture), System.Drawing.Bitmap)
    End Function
End Module
