' Exposes images from the program's embedded resources as parameterless accessors: many return a
' Bitmap and IconResource returns an Icon. Each accessor builds its resource key at call time by
' passing a fixed Integer to CallerVerifier.GetString2. It then asks the manager from
' GetResourceManager for the object under that key in _resourceCulture, and casts the result to
' the declared type. The accessors keep no state of their own and read the manager and the culture
' again on every call, so a change to _resourceCulture affects the next call of any accessor. They
' need no particular call order.
Partial Friend Module ImageResources

#Region "bitmap"

    ''' <summary>
    ''' Returns the bitmap stored under the key that GetString2 yields for this function's number.
    ''' Every BitmapResource function below follows the same three steps and differs only in that
    ''' number. The function name plays no part in which resource is read, so renaming or reordering
    ''' these functions changes nothing. Changing the number changes the image returned.
    ''' </summary>
    Friend Function BitmapResource001() As System.Drawing.Bitmap
        ' GetObject returns Nothing when no resource with this key exists in the culture chain, so
        ' a key that is not in the resources gives Nothing here, not an exception. GetObject
        ' throws ArgumentNullException if the key is Nothing. It throws
        ' MissingManifestResourceException when no neutral resources can be found for the manager
        ' at all.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819356), _resourceCulture)
        ' CType passes Nothing through unchanged, so callers must allow for a Nothing bitmap when
        ' the key is absent. If the resource under this key is not a Bitmap, for instance an Icon
        ' or a string, CType throws InvalidCastException at this point rather than returning
        ' Nothing.
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    ''' <summary>
    ''' The Integer handed to GetString2 is the only part of the body that differs from one accessor
    ''' to the next, so adding an image means copying any accessor and changing just that argument
    ''' and the function name.
    ''' </summary>
    Friend Function BitmapResource002() As System.Drawing.Bitmap
        ' VB evaluates GetResourceManager() first, then the GetString2 argument, then reads
        ' _resourceCulture, and only then calls GetObject. An exception from GetString2 therefore
        ' surfaces after the manager has been obtained but before any lookup happens.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819340), _resourceCulture)
        ' obj is typed Object because GetObject returns Object, and under Option Strict On the
        ' explicit CType is what lets it be returned as a Bitmap without a compile error about
        ' narrowing.
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    ''' <summary>
    ''' Nothing is cached here. Each call repeats the manager call, the key computation and the
    ''' GetObject lookup, so a caller that paints this image often can keep the result it receives
    ''' once instead of calling again.
    ''' </summary>
    Friend Function BitmapResource003() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819389), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource004() As System.Drawing.Bitmap
        ' When _resourceCulture is Nothing, GetObject uses the calling thread's CurrentUICulture
        ' instead. The image chosen can then depend on which thread calls this accessor, if
        ' threads have different UI cultures.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819370), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    ''' <summary>
    ''' Module members are implicitly Shared, so code in the assembly calls this as
    ''' BitmapResource005() or ImageResources.BitmapResource005() with no instance, and Friend keeps
    ''' it out of reach of other assemblies.
    ''' </summary>
    Friend Function BitmapResource005() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819398), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource006() As System.Drawing.Bitmap
        ' GetObject matches the key with case sensitivity unless IgnoreCase is set on the manager.
        ' The string GetString2 returns must therefore equal the stored resource name exactly,
        ' letter case included, or the result is Nothing.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819442), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource007() As System.Drawing.Bitmap
        ' Culture fallback runs from specific to general. For example, with _resourceCulture set
        ' to fr-CA, the key is sought in fr-CA resources, then in fr, then in the neutral
        ' resources, and the first match wins. Nothing comes back only when all three lack the
        ' key.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819438), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource008() As System.Drawing.Bitmap
        ' A Nothing result reaches the caller with no error raised here. Assigning it to a
        ' PictureBox.Image simply shows no picture, while reading Width or Height on it throws
        ' NullReferenceException later, at the caller.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819482), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource009() As System.Drawing.Bitmap
        ' No accessor in this module catches exceptions. A failure inside GetResourceManager,
        ' GetString2, GetObject or the cast therefore propagates unchanged to whoever called the
        ' accessor.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819472), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource010() As System.Drawing.Bitmap
        ' The accessors share no helper function, so a change to how lookup works, such as a
        ' different culture argument or a cache, has to be repeated in each bitmap accessor and in
        ' IconResource.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819513), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource011() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819503), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource012() As System.Drawing.Bitmap
        ' System.Drawing.Bitmap is NotInheritable, so the cast succeeds only for an object whose
        ' runtime type is exactly Bitmap, or for Nothing. An image stored as another Image
        ' subclass, such as a Metafile, makes this line throw.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819039), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource013() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819020), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource014() As System.Drawing.Bitmap
        ' The return types are written fully qualified as System.Drawing.Bitmap, so these
        ' accessors compile whether or not the file imports System.Drawing.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819066), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource015() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819052), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource016() As System.Drawing.Bitmap
        ' The returned Bitmap implements IDisposable. Nothing in this module disposes it or holds
        ' on to it after returning, so whatever happens to it afterwards is decided by the caller.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819078), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource017() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819128), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource018() As System.Drawing.Bitmap
        ' Because the key is computed on every call rather than stored in a field, the accessor's
        ' behaviour follows whatever GetString2 returns for this argument at the moment of the
        ' call.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819106), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource019() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819156), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource020() As System.Drawing.Bitmap
        ' GetObject, the GetString2 call and the cast all run in the caller's thread. A call from
        ' a UI event handler therefore does the lookup synchronously before the handler continues.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819149), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource021() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819172), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource022() As System.Drawing.Bitmap
        ' A resource that exists under the key but holds a string or a byte array, rather than an
        ' image, passes GetObject without error and fails only at the CType on the next line.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819203), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource023() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143819234), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource024() As System.Drawing.Bitmap
        ' Each accessor returns as soon as the cast finishes and performs no check on the image's
        ' size, pixel format or frame count. Any such requirement belongs to the caller.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818753), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource025() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818764), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource026() As System.Drawing.Bitmap
        ' The lookup uses the culture in _resourceCulture, not a culture passed by the caller.
        ' Asking for an image in a different culture therefore means changing that field, which
        ' then affects every accessor.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818810), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource027() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818839), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource028() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818830), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource029() As System.Drawing.Bitmap
        ' The argument here is a negative Integer literal like all the others. It is passed
        ' exactly as written, and the accessor does no arithmetic on it before GetString2 receives
        ' it.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1144181396), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource030() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818861), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource031() As System.Drawing.Bitmap
        ' If GetResourceManager returned Nothing, the GetObject call on it would throw
        ' NullReferenceException before any key lookup, since VB does not guard a member call on a
        ' Nothing instance.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818888), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource032() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818939), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource033() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818962), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource034() As System.Drawing.Bitmap
        ' Callers that store the Bitmap in a control and later call this accessor again receive
        ' the result of a fresh lookup. Whether two calls yield the same object is decided inside
        ' GetObject, not by this code.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818952), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource035() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818998), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource036() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818980), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource037() As System.Drawing.Bitmap
        ' Renaming this function is safe for lookup, but every call site that names
        ' BitmapResource037 must be renamed with it, because the name is how the rest of the
        ' program reaches this image.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818513), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource038() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818499), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource039() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818552), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource040() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818544), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource041() As System.Drawing.Bitmap
        ' Changing the argument here silently redirects every caller of this accessor to whatever
        ' resource the new key names. No compile error marks the change, so the only check is
        ' running the code that shows the image.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818588), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource042() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818616), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource043() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818596), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource044() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818639), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource045() As System.Drawing.Bitmap
        ' When the neutral resources cannot be found at all, this accessor, like the others,
        ' throws before returning, even if earlier accessor calls in the same session have
        ' succeeded with other keys.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818667), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource046() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818743), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource047() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818259), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource048() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818302), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource049() As System.Drawing.Bitmap
        ' Since the cast sits outside any Try block, a wrong-typed resource under this key makes
        ' the accessor throw on every call, not just the first, because nothing here remembers an
        ' earlier failure.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818330), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource050() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818342), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource051() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818398), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource052() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818423), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource053() As System.Drawing.Bitmap
        ' The function takes no parameters, so the key and the culture are the only inputs to the
        ' lookup. The same argument and the same _resourceCulture always lead to the same
        ' GetObject request.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818415), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource054() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818449), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource055() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818446), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource056() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818495), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource057() As System.Drawing.Bitmap
        ' A caller that needs this image as an Image can use the result directly, because Bitmap
        ' derives from Image. Going the other way, from Image to Bitmap, needs its own cast at the
        ' call site.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818480), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource058() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818014), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource059() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817988), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource060() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818034), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource061() As System.Drawing.Bitmap
        ' An empty or whitespace key from GetString2 does not throw ArgumentNullException.
        ' GetObject treats it as an ordinary name and returns Nothing unless a resource is stored
        ' under it.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818024), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource062() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818079), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource063() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818102), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource064() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818093), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource065() As System.Drawing.Bitmap
        ' These functions return an object but do not modify the resource store. Drawing on the
        ' returned Bitmap changes only that object, and leaves the data GetObject reads from
        ' unchanged.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818140), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource066() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818163), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource067() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818158), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource068() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818201), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource069() As System.Drawing.Bitmap
        ' The culture argument is read at the moment of the call. If another thread changes
        ' _resourceCulture while this line runs, which culture is used depends on when the field
        ' is read, since nothing here synchronises access to it.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818190), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource070() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143818235), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource071() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817752), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource072() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817729), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource073() As System.Drawing.Bitmap
        ' This accessor and its neighbours can be called in any order and any number of times.
        ' None depends on another having run first, because each builds its own key and performs
        ' its own lookup.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817780), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource074() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817770), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource075() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817800), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource076() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817803), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource077() As System.Drawing.Bitmap
        ' As in every bitmap accessor here, a key naming an icon resource fails at the Bitmap
        ' cast. An icon has to be read through an accessor that casts to Icon, as IconResource
        ' does.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817829), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource078() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817879), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource079() As System.Drawing.Bitmap
        ' This is the last bitmap accessor before IconResource. The #Region directives around
        ' IconResource only group code in the editor and do not change how any accessor is
        ' compiled or looked up.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817857), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

#End Region

#Region "Icon"

    ''' <summary>
    ''' Returns the icon stored under the key that GetString2 yields for this number. It uses the
    ''' same culture and the same lookup path as the bitmap functions.
    ''' </summary>
    Friend Function IconResource() As System.Drawing.Icon
        ' A missing key gives Nothing here. Resolution follows the same culture fallback as the
        ' bitmaps.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817907), _resourceCulture)
        ' The cast is to Icon, not Bitmap. If the resource under this key is stored as a bitmap,
        ' this line throws InvalidCastException. Changing the stored resource's type therefore
        ' needs this return type and cast changed together.
        Return CType(obj, System.Drawing.Icon)
    End Function

#End Region

#Region "bitmap"

    ''' <summary>
    ''' These bitmap accessors behave exactly like the ones before the Icon region. Each one hands
    ''' its own number to GetString2, looks the resulting key up with _resourceCulture, and casts
    ''' the result to Bitmap. Nothing passes through, and a resource of another type throws.
    ''' </summary>
    Friend Function BitmapResource081() As System.Drawing.Bitmap
        ' The accessors after the Icon region use the same GetResourceManager and the same
        ' _resourceCulture as those before it, so a culture change reaches both groups and
        ' IconResource at once.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817897), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource082() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817924), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource083() As System.Drawing.Bitmap
        ' System.Drawing.Icon offers ToBitmap, so a caller that needs a Bitmap version of the icon
        ' can convert the result of IconResource rather than adding a second copy of the image as
        ' a Bitmap resource.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817982), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource084() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817961), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource085() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817498), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource086() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817525), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource087() As System.Drawing.Bitmap
        ' The argument here is not in numeric order with its neighbours, and no order is required.
        ' Each accessor's argument is independent, and only the key GetString2 derives from it
        ' matters to GetObject.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143568266), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource088() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817532), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource089() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817555), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource090() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817550), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource091() As System.Drawing.Bitmap
        ' If two accessors' arguments lead GetString2 to the same key, both return the same
        ' resource. Nothing in the module checks for such duplicates, so a new argument should be
        ' checked by calling the accessor and looking at the image.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817594), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource092() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817622), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource093() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817603), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource094() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817664), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource095() As System.Drawing.Bitmap
        ' The result of GetObject is assigned to a local only so it can be cast on the next line.
        ' The local is not used anywhere else and does not outlive the call.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817685), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource096() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817666), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource097() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817727), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource098() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817235), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource099() As System.Drawing.Bitmap
        ' Because these accessors are Friend members of a module, unit tests in a separate
        ' assembly can reach them only if that assembly has been granted access to Friend members,
        ' for example through InternalsVisibleTo.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817271), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource100() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817251), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource101() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817260), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource102() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817312), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource103() As System.Drawing.Bitmap
        ' A caller that disposes the returned Bitmap affects only that object. The next call still
        ' performs a full lookup and returns whatever GetObject provides then.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817296), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource104() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817341), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource105() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817314), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource106() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817367), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource107() As System.Drawing.Bitmap
        ' Exceptions thrown here carry the GetObject or cast stack frame but not the key string
        ' itself. Diagnosing a missing image therefore starts from which accessor threw, not from
        ' the message.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817372), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource108() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817355), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource109() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817380), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource110() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817413), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource111() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817463), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource112() As System.Drawing.Bitmap
        ' When adding or removing accessors, keep the key call and the culture argument exactly as
        ' in the others. A lookup written with GetObject(key) alone would ignore _resourceCulture
        ' and fall back to CurrentUICulture.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817441), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource113() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143816979), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource114() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143816988), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource115() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143816972), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource116() As System.Drawing.Bitmap
        ' Returning Bitmap rather than Object means a mistaken caller assignment, such as storing
        ' the result in an Icon variable, fails at compile time instead of at run time.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817000), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource117() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817054), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource118() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817036), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource119() As System.Drawing.Bitmap
        ' The argument here is far from its neighbours' values. That has no effect on lookup,
        ' because the accessor passes the number straight to GetString2 and relies only on the key
        ' that comes back.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143397823), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource120() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817088), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource121() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817059), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource122() As System.Drawing.Bitmap
        ' Every call in this module reaches GetObject through the same three-step body, so
        ' performance and failure behaviour are the same for each bitmap. None of them is slower
        ' or safer to call than the rest because of its position.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817108), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource123() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817096), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function BitmapResource124() As System.Drawing.Bitmap
        ' As the final accessor, this one ends the module's run of bitmap lookups. A new accessor
        ' added after it needs the same body and its own argument, and nothing else in the module
        ' has to change.
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143817137), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

#End Region

End Module
