Partial Friend Module ImageResources

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap01() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143831270), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap02() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830804), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap03() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830794), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap04() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830828), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap05() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830855), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap06() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830898), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap07() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830893), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap08() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830944), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap09() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830923), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1010() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830945), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1110() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143831007), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap122() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143831029), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap132() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143831011), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap142() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830553), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap152() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830583), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap162() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830573), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap172() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830619), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap182() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830641), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap192() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830628), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap202() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830687), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap212() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1144460776), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap222() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830666), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap232() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830693), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap242() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830744), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap252() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830724), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap262() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830784), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap272() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830764), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap282() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830280), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap292() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830324), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap302() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830306), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap312() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830359), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap322() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830344), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap332() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830391), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap342() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830371), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap352() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830406), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap362() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830457), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap372() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830485), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap382() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830465), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap392() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830525), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Icon tương tự (Icon).
    '''</summary>
    Friend Function GetIcon01() As System.Drawing.Icon
        Dim result As System.Drawing.Icon = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1144135622), _resourceCulture), System.Drawing.Icon)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap402() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830505), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một chuỗi được bản địa hóa.
    '''</summary>
    Friend Function GetString2() As String
        Return GetResourceManager().GetString(CallerVerifier.GetString2(-1143830022), _resourceCulture)
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap412() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830027), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap422() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830055), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap432() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830100), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap442() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830089), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap452() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830119), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap462() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830172), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap472() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830202), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap482() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830240), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap492() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830270), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap502() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829780), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap512() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829810), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap522() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829807), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap532() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829852), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap542() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829873), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap552() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829870), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap562() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829900), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap572() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829970), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap582() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143830016), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap592() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829524), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap602() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829560), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap612() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829548), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap622() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829584), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap632() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829604), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap642() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829637), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap652() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829694), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap662() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829719), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap672() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829712), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap682() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829729), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap692() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829740), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap702() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829276), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap712() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829302), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap722() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829288), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap732() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829336), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap742() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829316), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap752() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829376), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap762() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829393), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap772() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829392), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap782() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829409), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap792() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829466), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap802() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829491), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap812() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829484), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap822() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829005), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap832() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829030), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap842() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829087), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap852() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829065), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap862() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829115), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap872() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829141), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap882() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829127), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap892() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829169), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap902() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829153), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap912() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829197), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap922() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143829246), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap932() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828757), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap942() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828740), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap952() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828795), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap962() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828818), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap972() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828803), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap982() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828852), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap992() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828845), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1002() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828895), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1012() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828873), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1022() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828923), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1032() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828949), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1042() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828935), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1052() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828980), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1062() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828974), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1072() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828505), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1082() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828489), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1092() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828538), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1102() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828561), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1112() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828550), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Icon tương tự (Icon).
    '''</summary>
    Friend Function GetIcon02() As System.Drawing.Icon
        Dim result As System.Drawing.Icon = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828554), _resourceCulture), System.Drawing.Icon)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1122() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828587), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1132() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828661), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1142() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828654), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1152() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828679), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1162() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828735), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1172() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828247), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1182() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1144150869), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1192() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828239), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1202() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828283), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function

    '''<summary>
    '''  Tra cứu một tài nguyên hình ảnh được bản địa hóa cho System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap1212() As System.Drawing.Bitmap
        Dim result As System.Drawing.Bitmap = CType(GetResourceManager().GetObject(CallerVerifier.GetString2(-1143828311), _resourceCulture), System.Drawing.Bitmap)
        Return result
    End Function
End Module
