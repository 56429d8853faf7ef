Option Strict On
Option Explicit On

Imports System

Partial Friend Module ImageResources

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0012() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822327), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0022() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822320), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0032() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821825), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0042() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821874), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0052() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821905), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0062() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821897), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0072() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821948), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0082() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821931), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0092() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821953), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0102() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822015), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0112() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822038), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0122() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822020), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0132() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143822075), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0142() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821585), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0152() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821574), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0162() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821617), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0172() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821604), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0182() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821661), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0192() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821646), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0202() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821695), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0212() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821680), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0222() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821721), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0232() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821757), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0242() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821784), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0252() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821771), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0262() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821806), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0272() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821313), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0282() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821372), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0292() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821407), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0302() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821426), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0312() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821463), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0322() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821451), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0332() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821487), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0342() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821507), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0352() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821543), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0362() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821083), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0372() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821071), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0382() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821116), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0392() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821142), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0402() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821121), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0412() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821172), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0422() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821160), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0432() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821201), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0442() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821197), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0452() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821244), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0462() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821267), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0472() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821258), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0482() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821281), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0492() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820829), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0502() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820809), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0512() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820837), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0522() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820881), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0532() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820866), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Function GetIcon() As System.Drawing.Icon
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1144074388), _resourceCulture)
        Return CType(obj, System.Drawing.Icon)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0542() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820914), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0552() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820902), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0562() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820906), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0572() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820956), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0582() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820978), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0592() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820971), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0602() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820996), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0612() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821055), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0622() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143821034), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0632() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820549), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0642() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820600), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0652() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820579), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0662() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820639), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0672() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820612), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0682() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820671), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0692() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820696), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0702() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820678), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0712() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820723), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0722() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820718), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0732() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820766), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0742() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820750), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0752() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820798), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0762() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820782), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0772() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820318), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0782() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820326), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0792() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820366), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0802() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820438), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0812() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820478), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0822() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820452), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0832() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820486), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0842() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820544), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0852() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820050), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0862() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820044), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0872() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820070), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0882() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820120), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0892() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820098), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0902() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820160), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0912() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820182), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0922() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820164), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0932() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820218), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0942() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820248), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0952() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820231), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0962() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820275), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0972() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819798), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0982() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819801), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap0992() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819786), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1005() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819815), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1015() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819860), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1025() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819849), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1035() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819878), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1045() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819923), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1055() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819915), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1065() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819939), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1075() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819995), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1085() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820019), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1095() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143820011), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1105() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819527), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1115() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819581), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1125() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819563), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1135() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819589), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1145() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819637), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1155() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819621), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1165() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819669), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1175() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819658), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1185() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819695), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1195() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819716), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1205() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819745), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1215() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819270), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1224() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819325), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1232() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819306), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

End Module
