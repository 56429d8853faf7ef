Partial Friend Module ImageResources

    Friend Function LoadBitmap001() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828291), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap002() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828351), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap003() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828331), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap004() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828377), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap005() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828363), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap006() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828389), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap007() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828433), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap008() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828429), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap009() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828473), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap010() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827989), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap011() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827976), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap012() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828019), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap013() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828014), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap014() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828057), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap015() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828044), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap016() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828071), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap017() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828116), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap018() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828110), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap019() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828160), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap020() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828138), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap021() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828188), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap022() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828214), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap023() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828200), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap024() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827732), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap025() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827723), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap026() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827745), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap027() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827807), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap028() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827785), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap029() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827839), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap030() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827820), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap031() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827841), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap032() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827902), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap033() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827881), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap034() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827905), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap035() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827961), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap036() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827473), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap037() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827472), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap038() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827495), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap039() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827550), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap040() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827569), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap041() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827564), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap042() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827593), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap043() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827630), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap044() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827674), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap045() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827702), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap046() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827682), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap047() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827229), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap048() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827216), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap049() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827245), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap050() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827296), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap051() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827318), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap052() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827300), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap053() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827354), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap054() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827378), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap055() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827371), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap056() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827396), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap057() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827429), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap058() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827436), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap059() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826971), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap060() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826997), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap061() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826983), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap062() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827025), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap063() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827009), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap064() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827065), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap065() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827089), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap066() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827083), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap067() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827117), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap068() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827143), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap069() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143827193), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap070() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826707), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap071() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826703), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap072() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143568316), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap073() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826747), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap074() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826775), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap075() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826755), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap076() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826816), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap077() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826837), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap078() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826818), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap079() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826879), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap080() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826861), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap081() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826906), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap082() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826935), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap083() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826916), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap084() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826457), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap085() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826486), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap086() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826467), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap087() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826528), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadIcon() As Icon
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826508), _resourceCulture)
        Return CType(obj, Icon)
    End Function

    Friend Function LoadBitmap089() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826530), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap090() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826592), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap091() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826613), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap092() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826594), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap093() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826651), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap094() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826628), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap095() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826686), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap096() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826672), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap097() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826183), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap098() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826237), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap099() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826219), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap100() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826241), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap101() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826303), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap102() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826325), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap103() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826308), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap104() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826363), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap105() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826386), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap106() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826383), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap107() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826404), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap108() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825921), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap109() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825984), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap110() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826015), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap111() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826046), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap112() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826077), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap113() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826059), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap114() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826081), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap115() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826143), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap116() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826161), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap117() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143826155), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap118() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825672), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap119() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825725), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap120() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825706), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap121() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825741), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap122() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825768), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap123() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825819), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

    Friend Function LoadBitmap124() As Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143825854), _resourceCulture)
        Return CType(obj, Bitmap)
    End Function

End Module
