''' <summary>
''' The program's string resources (Resources.resx, hsRes.resx and Language.resx beside this
''' file), holding just the names the code uses. Their text is not in the source, so each entry
''' holds its own name.
''' </summary>
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private languageMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Language() As Global.System.Resources.ResourceManager
            Get
                If languageMan Is Nothing Then
                    languageMan = New Global.System.Resources.ResourceManager("Language", GetType(Resources).Assembly)
                End If
                Return languageMan
            End Get
        End Property

        Friend ReadOnly Property str0040() As String
            Get
                Return ResourceManager.GetString("str0040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str0328() As String
            Get
                Return ResourceManager.GetString("str0328", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str0354() As String
            Get
                Return ResourceManager.GetString("str0354", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str0362() As String
            Get
                Return ResourceManager.GetString("str0362", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str0364() As String
            Get
                Return ResourceManager.GetString("str0364", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str0716() As String
            Get
                Return ResourceManager.GetString("str0716", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1934() As String
            Get
                Return ResourceManager.GetString("str1934", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2397() As String
            Get
                Return ResourceManager.GetString("str2397", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2408() As String
            Get
                Return ResourceManager.GetString("str2408", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2409() As String
            Get
                Return ResourceManager.GetString("str2409", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2753() As String
            Get
                Return ResourceManager.GetString("str2753", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2806() As String
            Get
                Return ResourceManager.GetString("str2806", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2810() As String
            Get
                Return ResourceManager.GetString("str2810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2811() As String
            Get
                Return ResourceManager.GetString("str2811", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2815() As String
            Get
                Return ResourceManager.GetString("str2815", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2817() As String
            Get
                Return ResourceManager.GetString("str2817", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2822() As String
            Get
                Return ResourceManager.GetString("str2822", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2927() As String
            Get
                Return ResourceManager.GetString("str2927", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3008() As String
            Get
                Return ResourceManager.GetString("str3008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3009() As String
            Get
                Return ResourceManager.GetString("str3009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3010() As String
            Get
                Return ResourceManager.GetString("str3010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3137() As String
            Get
                Return ResourceManager.GetString("str3137", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3146() As String
            Get
                Return ResourceManager.GetString("str3146", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3147() As String
            Get
                Return ResourceManager.GetString("str3147", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3150() As String
            Get
                Return ResourceManager.GetString("str3150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3151() As String
            Get
                Return ResourceManager.GetString("str3151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3152() As String
            Get
                Return ResourceManager.GetString("str3152", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3153() As String
            Get
                Return ResourceManager.GetString("str3153", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str32() As String
            Get
                Return ResourceManager.GetString("str32", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str33() As String
            Get
                Return ResourceManager.GetString("str33", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_adakah_perlu_padam_rekod() As String
            Get
                Return ResourceManager.GetString("x_adakah_perlu_padam_rekod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_adakah_perlu_simpan_segera() As String
            Get
                Return ResourceManager.GetString("x_adakah_perlu_simpan_segera", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_column_tag_not_integer() As String
            Get
                Return ResourceManager.GetString("x_column_tag_not_integer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_default() As String
            Get
                Return ResourceManager.GetString("x_default", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_dr_column_name() As String
            Get
                Return ResourceManager.GetString("x_dr_column_name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_field_title_kata_laluan_pengguna() As String
            Get
                Return ResourceManager.GetString("x_field_title_kata_laluan_pengguna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_field_title_nama_pengguna() As String
            Get
                Return ResourceManager.GetString("x_field_title_nama_pengguna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_field_title_peringkat() As String
            Get
                Return ResourceManager.GetString("x_field_title_peringkat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_isrecordID() As String
            Get
                Return ResourceManager.GetString("x_isrecordID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_kata_laluan_pengguna() As String
            Get
                Return ResourceManager.GetString("x_kata_laluan_pengguna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_modul_borang() As String
            Get
                Return ResourceManager.GetString("x_modul_borang", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_nama_pengguna() As String
            Get
                Return ResourceManager.GetString("x_nama_pengguna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_notice() As String
            Get
                Return ResourceManager.GetString("x_notice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_openquery() As String
            Get
                Return ResourceManager.GetString("x_openquery", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_padam_rekod() As String
            Get
                Return ResourceManager.GetString("x_padam_rekod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_pengguna_diharamkan_buka_fungsi() As String
            Get
                Return ResourceManager.GetString("x_pengguna_diharamkan_buka_fungsi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_peringkat() As String
            Get
                Return ResourceManager.GetString("x_peringkat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_pilihan_dari() As String
            Get
                Return ResourceManager.GetString("x_pilihan_dari", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_pilihan_dari_sambung() As String
            Get
                Return ResourceManager.GetString("x_pilihan_dari_sambung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_ralat() As String
            Get
                Return ResourceManager.GetString("x_ralat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_record_id() As String
            Get
                Return ResourceManager.GetString("x_record_id", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_senarai_maklumat_tidak_dijumpai() As String
            Get
                Return ResourceManager.GetString("x_senarai_maklumat_tidak_dijumpai", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property x_sila_hubungi_mis() As String
            Get
                Return ResourceManager.GetString("x_sila_hubungi_mis", resourceCulture)
            End Get
        End Property

    End Module

    Friend Module hsRes

        Private resourceMan As Global.System.Resources.ResourceManager

        Private Function GetResourceManager() As Global.System.Resources.ResourceManager
            If resourceMan Is Nothing Then
                resourceMan = New Global.System.Resources.ResourceManager("hsRes", GetType(hsRes).Assembly)
            End If
            Return resourceMan
        End Function

        Friend ReadOnly Property AccountNo() As String
            Get
                Return GetResourceManager().GetString("AccountNo", Nothing)
            End Get
        End Property

        Friend ReadOnly Property Customer() As String
            Get
                Return GetResourceManager().GetString("Customer", Nothing)
            End Get
        End Property

        Friend ReadOnly Property MEMBERSHIPNO() As String
            Get
                Return GetResourceManager().GetString("MEMBERSHIPNO", Nothing)
            End Get
        End Property

        Friend ReadOnly Property Status() As String
            Get
                Return GetResourceManager().GetString("Status", Nothing)
            End Get
        End Property

        Friend ReadOnly Property TransHistoryView() As String
            Get
                Return GetResourceManager().GetString("TransHistoryView", Nothing)
            End Get
        End Property

        Friend ReadOnly Property ValueDate() As String
            Get
                Return GetResourceManager().GetString("ValueDate", Nothing)
            End Get
        End Property

        Friend ReadOnly Property tranm() As String
            Get
                Return GetResourceManager().GetString("tranm", Nothing)
            End Get
        End Property

    End Module
End Namespace
