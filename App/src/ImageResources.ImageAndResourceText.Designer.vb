Partial Friend Module ImageResources

    Friend Function Image1() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773804), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image2() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773852), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image3() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773836), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image4() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773884), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image5() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773868), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image6() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773894), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image7() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773944), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image8() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773922), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image9() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773460), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image10() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773454), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image11() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773477), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image12() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773524), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image13() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773515), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image14() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773538), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image15() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773594), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image16() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773621), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image17() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773608), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image18() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773651), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image19() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773646), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image20() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773689), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image21() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773668), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image22() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773214), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image23() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773200), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image24() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773242), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image25() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773228), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image26() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773276), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image27() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773260), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image28() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773308), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image29() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773292), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image30() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1144063492), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image31() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773340), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image32() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773364), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image33() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773356), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image34() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773379), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image35() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773434), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image36() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772945), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image37() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772930), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image38() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772986), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image39() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773014), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image40() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773007), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image41() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773026), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function ResourceText() As String
        Return GetResourceManager().GetString(CallerVerifier.GetString2(-1144515724), _resourceCulture)
    End Function

    Friend Function Image42() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773079), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image43() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773060), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image44() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773113), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image45() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773142), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image46() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773122), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image47() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773175), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image48() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773180), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image49() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143773161), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image50() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772677), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image51() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772721), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image52() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772718), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image53() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772764), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image54() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772786), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image55() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772770), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image56() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772829), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image57() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772816), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image58() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772860), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image59() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772888), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image60() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772868), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image61() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772928), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image62() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772908), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image63() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772422), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image64() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772472), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image65() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772450), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image66() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772500), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image67() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772494), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image68() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772514), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image69() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772561), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image70() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772552), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image71() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772605), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image72() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772586), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image73() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772615), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image74() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772660), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image75() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772649), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image76() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772174), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image77() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772195), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image78() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772232), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image79() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772261), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image80() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772314), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image81() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772351), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image82() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772372), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image83() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772401), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image84() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143771926), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image85() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143771915), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image86() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143771952), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image87() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143771981), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image88() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772002), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image89() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772039), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image90() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(CallerVerifier.GetString2(-1143772072), _resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function
End Module
