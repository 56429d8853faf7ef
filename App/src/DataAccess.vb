' Keeps the program's shared database connections, registry keys and connection fields, and the
' helpers that fill, read and test them. SaveRegistrySettings writes a fixed set of defaults into
' SettingsKey and applies the background image from them. ReadPrimaryValue, ReadSecondaryValue,
' ReadTertiaryValue, CheckAndUpgradeKey and BuildStatusText open one subkey under the hive picked
' by UseMachineHive. LoadConnectionSettings fills ServerHost, DatabaseName, UserLogin and
' UserPassword, and BuildConnectionString turns them into the text opened on CommandConnection.
' SettingsKey is read and written here but never assigned, so it must be set before any method
' that touches it runs.
Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataAccess
    ''' <summary>
    ''' Shared fields hold one copy for the whole process, so every form sees the same connections,
    ''' readers and settings.
    ''' </summary>
    Public Shared IsSetupDone As Boolean = False
    Public Shared IsSaved As Boolean = False
    Public Shared ConnectionString As String
    ''' <summary>
    ''' Also handed out through ConnectionString3, which returns this same object rather than a new
    ''' connection.
    ''' </summary>
    Public Shared Connection As New SqlConnection
    Public Shared ConnectionString2 As String
    ''' <summary>
    ''' Opened by LoadConnectionSettings with ConnectionString2 and closed there before its text is
    ''' replaced.
    ''' </summary>
    Public Shared CommandConnection As New SqlConnection
    Public Shared BackupConnection As New SqlConnection
    Public Shared ActiveConnectionString As String
    Public Shared PrimaryReader As SqlDataReader
    Public Shared CurrentReader As SqlDataReader
    Public Shared TertiaryReader As SqlDataReader
    Public Shared ServerAddress As String
    ''' <summary>
    ''' BuildStatusText builds its result in this field, so it keeps the last text, or a partly
    ''' built one, after that call.
    ''' </summary>
    Public Shared ControlTypeName As String
    Public Shared IsRegistryReset As Boolean = False
    ''' <summary>
    ''' Picks Registry.LocalMachine when True and Registry.CurrentUser when False for every subkey
    ''' opened in this class.
    ''' </summary>
    Public Shared UseMachineHive As Boolean = False
    ''' <summary>
    ''' Added after a fixed prefix to form the subkey path; RegistryRootName starts from the same
    ''' GetString2 argument, so both begin equal.
    ''' </summary>
    Public Shared RegistryPath As String = CallerVerifier.GetString2(-1144518613)
    Public Shared RegistryRootName As String = CallerVerifier.GetString2(-1144518613)
    Public Shared RegistryValueName As String = CallerVerifier.GetString2(-1144518598)
    Public Shared BackupKey As RegistryKey
    Public Shared ProfileKey As RegistryKey
    ''' <summary>
    ''' Written by SaveRegistrySettings and read by CheckAndUpgradeKey, HasStoredLicense,
    ''' HasStoredValue and BuildStatusText.
    ''' </summary>
    Public Shared SettingsKey As RegistryKey
    Public Shared LegacyKey As RegistryKey
    ''' <summary>
    ''' These four are filled by LoadConnectionSettings and read by BuildConnectionString and,
    ''' through it, TestActiveConnection.
    ''' </summary>
    Public Shared ServerHost As String
    Public Shared DatabaseName As String
    Public Shared UserLogin As String
    Public Shared UserPassword As String
    ''' <summary>
    ''' BuildAltConnectionString overwrites these four on every call, so anything stored in them
    ''' beforehand is replaced.
    ''' </summary>
    Public Shared AltServerHost As String
    Public Shared AltDatabaseName As String
    Public Shared AltUserLogin As String
    Public Shared AltUserPassword As String
    Public Shared ReservedValue As String
    Public Shared IsDirty As Boolean = False
    Public Shared IsAutoStartEnabled As Boolean = True
    ' Read by the forms under these names; nothing in the source sets them except IsLocalMode and
    ' the query text BaseUrl, which the forms set themselves.
    Public Shared IsLocalMode As Boolean = False
    Public Shared BaseUrl As String
    Public Shared BaseFolder As String = String.Empty
    Public Shared SelectCommand As String
    Public Shared Yes2 As String
    Public Shared No2 As String

    ''' <summary>
    ''' The main connection (Connection) under the name some forms use when they run a statement or
    ''' reopen it before a fill.
    ''' </summary>
    Public Shared ReadOnly Property ConnectionString3 As SqlConnection
        Get
            ' SqlConnection is a reference type, so closing or reopening the returned object acts
            ' on Connection itself.
            Return Connection
        End Get
    End Property

    ''' <summary>
    ''' The settings key under the name some forms use.
    ''' </summary>
    Public Shared ReadOnly Property RegistryStore As RegistryKey
        Get
            ' Returns Nothing until SettingsKey has been assigned.
            Return SettingsKey
        End Get
    End Property
    Private Shared ServerComboBox As ComboBox
    Private Shared DatabaseLookUp As LookUpEdit
    Private Shared TrustedConnectionCheck As CheckBox
    Private Shared ActiveHostControl As Control
    ''' <summary>
    ''' ConfigFileName and FalseText come from the same GetString2 argument, so they start out as
    ''' equal text.
    ''' </summary>
    Public Shared AppDataFolderName As String = CallerVerifier.GetString2(-1144129865), ConfigFileName As String = CallerVerifier.GetString2(-1144518654), FalseText As String = CallerVerifier.GetString2(-1144518654), ExportFolderName As String = CallerVerifier.GetString2(-1144004860), LogFolderName As String = CallerVerifier.GetString2(-1144074046), DefaultBackgroundPath As String = CallerVerifier.GetString2(-1144194814), LastOpenedName As String = CallerVerifier.GetString2(-1144518626)

    ''' <summary>
    ''' Every write sits in one Try with an empty Catch: the first failure, such as SettingsKey
    ''' being Nothing, silently skips all later writes while the ones already done stay stored.
    ''' </summary>
    Public Shared Sub SaveRegistrySettings() ' Kişisel Ayar Kayıt Defteri Girdileri
        Try
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144101506), RegistryValueKind.String) ' Program Güncellemesi
            ' A Boolean written as DWord is stored as 1 for True and 0 for False; the checks
            ' against 0 in CheckAndUpgradeKey and BuildStatusText read flags of this form.
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144518361), False, RegistryValueKind.DWord) ' Genel Ayarlar / Diğer Ayarlar / Tıklama Sistemi / Çift Tık
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144518391), False, RegistryValueKind.DWord) ' Modül / sysano
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144520225), True, RegistryValueKind.DWord) ' Açılışta Otomatik Giriş
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144324900), True, RegistryValueKind.DWord) ' Otomatik Veritabanı Seçimi
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144519995), True, RegistryValueKind.DWord) ' Genel Ayarlar / Program Başlangıç
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144518379), CallerVerifier.GetString2(-1144517897), RegistryValueKind.String) ' Genel Ayarlar / Görünüm / Menü
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517947), CallerVerifier.GetString2(-1144517974), RegistryValueKind.String) ' Genel Ayarlar / Görünüm / ComboBox
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144507771), CallerVerifier.GetString2(-1144507783), RegistryValueKind.String) ' Genel Ayarlar / Görünüm / Renk Şeması
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517959), CallerVerifier.GetString2(-1144518015), RegistryValueKind.String) ' Genel Ayarlar / Görünüm / Simge Boyutu
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517986), CallerVerifier.GetString2(-1144518045), RegistryValueKind.String)
            ' DefaultTitle 1 picks one mode text and file name, any other value the other pair;
            ' both paths are joined onto MainMenuHelper.ServerAddress.
            If MainMenuHelper.DefaultTitle = 1 Then
                SettingsKey.SetValue(CallerVerifier.GetString2(-1144518017), CallerVerifier.GetString2(-1144291504), RegistryValueKind.String) ' Masaüstü Arkaplanı / Kullanım Türü
                SettingsKey.SetValue(CallerVerifier.GetString2(-1144518067), AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CallerVerifier.GetString2(-1144518059)), RegistryValueKind.String)
            Else
                SettingsKey.SetValue(CallerVerifier.GetString2(-1144518017), CallerVerifier.GetString2(-1144518089), RegistryValueKind.String) ' Masaüstü Arkaplanı / Kullanım Türü
                SettingsKey.SetValue(CallerVerifier.GetString2(-1144518067), AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CallerVerifier.GetString2(-1144518137)), RegistryValueKind.String)
            End If
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144518124), CallerVerifier.GetString2(-1144118448), RegistryValueKind.String) ' Masaüstü Arkaplanı / Resim Şekli
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517641), False, RegistryValueKind.DWord) ' Bağlantı / Bağlantı Ufak
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517670), CallerVerifier.GetString2(-1144517714), RegistryValueKind.String) ' Bağlantı / Bağlantı Server
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517703), CallerVerifier.GetString2(-1144517747), RegistryValueKind.String) ' Bağlantı / Bağlantı UserID
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517730), CallerVerifier.GetString2(-1144517786), RegistryValueKind.String) ' Bağlantı / Bağlantı Password
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517773), CallerVerifier.GetString2(-1144033397), RegistryValueKind.String) ' Bağlantı / Bağlantı Port
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517823), CallerVerifier.GetString2(-1144245441), RegistryValueKind.String) ' Bağlantı / Bağlantı Database
            ' The integer 8 written with the String kind is stored as the text "8".
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517845), 8, RegistryValueKind.String) ' Bağlantı / Bağlantı Ayar Başlat Aralığı
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517827), 8, RegistryValueKind.String) ' Bağlantı / Bağlantı Ayar Günlükle Aralığı
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144189534), String.Empty, RegistryValueKind.String) ' Bağlantı / Bölge Bağlantı List
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144189649), String.Empty, RegistryValueKind.String) ' Bağlantı / Seri Numarası Adı
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144336600), True, RegistryValueKind.DWord) ' Bağlantı / Kullanıcı Türü Gelişmiş
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517861), CallerVerifier.GetString2(-1144099316), RegistryValueKind.String) ' Güncelleme / Güncelleme Denetim Türü
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517408), CallerVerifier.GetString2(-1144099316), RegistryValueKind.String) ' Güncelleme / Son Güncelleme Denetimi
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517392), False, RegistryValueKind.DWord) ' Güncelleme / Zamanı Geçen Program Güncellemesi Varlığı
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144011262), AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CallerVerifier.GetString2(-1144517436)), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144215133), AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CallerVerifier.GetString2(-1144517447)), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144347090), AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CallerVerifier.GetString2(-1144517490)), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517526), False, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517517), True, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144247033), True, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144340446), True, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517566), True, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517585), String.Empty, RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517578), False, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517607), False, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517140), False, RegistryValueKind.DWord)
            ' Reads back the path just written; the image is loaded only if that file exists,
            ' otherwise the current background stays.
            If File.Exists(CStr(SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty))) Then
                ' The old image is kept until the new one is assigned, so the form never holds an
                ' image that has already been disposed.
                Dim previousImage As Image = AppHost.AppHost.AppHost().BackgroundImage
                AppHost.AppHost.AppHost().BackgroundImage = Image.FromFile(CStr(SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty)))
                If previousImage IsNot Nothing Then previousImage.Dispose()
                ' The default 2 applies only if the value is missing; if converting the stored
                ' text to ImageLayout throws, the Catch skips every write after this block.
                AppHost.AppHost.AppHost().BackgroundImageLayout = CType(SettingsKey.GetValue(CallerVerifier.GetString2(-1144518124), 2), ImageLayout)
            End If
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517136), CallerVerifier.GetString2(-1144099316), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517154), True, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517212), True, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517245), False, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517227), False, RegistryValueKind.DWord)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144245441), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144033904), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144101506), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144101506), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144505134), CallerVerifier.GetString2(-1144505153), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144143618), CallerVerifier.GetString2(-1144517251), RegistryValueKind.String)
            SettingsKey.SetValue(CallerVerifier.GetString2(-1144517303), True, RegistryValueKind.DWord)
        Catch ' Geçersiz anahtar oluşursa
        End Try
    End Sub

    ''' <summary>
    ''' The three Read functions share the hive choice and subkey path and differ only in the value
    ''' name they return.
    ''' </summary>
    Public Shared Function ReadPrimaryValue() As String
        Dim hive As RegistryKey
        If UseMachineHive = True Then
            hive = Registry.LocalMachine
        Else
            hive = Registry.CurrentUser
        End If
        ' The key is opened read-only. There is no Try, so a denial reaches the caller. A missing
        ' key or value gives empty text.
        Using userKey As RegistryKey = hive.OpenSubKey(CallerVerifier.GetString2(-1144517296) & RegistryPath, False)
            If userKey Is Nothing Then
                Return String.Empty
            Else
                Return CStr(userKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty))
            End If
        End Using
    End Function

    ''' <summary>
    ''' Same steps as ReadPrimaryValue for another value name; a denied open is not caught here
    ''' either.
    ''' </summary>
    Public Shared Function ReadSecondaryValue() As String
        Dim hive As RegistryKey
        If UseMachineHive = True Then
            hive = Registry.LocalMachine
        Else
            hive = Registry.CurrentUser
        End If
        Using userKey As RegistryKey = hive.OpenSubKey(CallerVerifier.GetString2(-1144517296) & RegistryPath, False)
            If userKey Is Nothing Then
                Return String.Empty
            Else
                Return CStr(userKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty))
            End If
        End Using
    End Function

    ''' <summary>
    ''' Same steps again; a missing key or value gives empty text.
    ''' </summary>
    Public Shared Function ReadTertiaryValue() As String
        Dim hive As RegistryKey
        If UseMachineHive = True Then
            hive = Registry.LocalMachine
        Else
            hive = Registry.CurrentUser
        End If
        Using userKey As RegistryKey = hive.OpenSubKey(CallerVerifier.GetString2(-1144517296) & RegistryPath, False)
            If userKey Is Nothing Then
                Return String.Empty
            Else
                Return CStr(userKey.GetValue(CallerVerifier.GetString2(-1144303721), String.Empty))
            End If
        End Using
    End Function

    ''' <summary>
    ''' Returns True only when it has rewritten the stored name in encrypted form; every other path,
    ''' including an exception, ends with False.
    ''' </summary>
    Public Shared Function CheckAndUpgradeKey() As Boolean
        Dim userKey As RegistryKey = Nothing
        Try
            Dim hive As RegistryKey
            If UseMachineHive = True Then
                hive = Registry.LocalMachine
            Else
                hive = Registry.CurrentUser
            End If
            ' The key is opened writable so the name can be rewritten; if that is denied, the
            ' Catch shows the error for 10000 ms and the function returns False.
            userKey = hive.OpenSubKey(CallerVerifier.GetString2(-1144517296) & RegistryPath, True)
            If userKey Is Nothing Then
                Return False
            Else
                ' This flag is read from SettingsKey, while the checks below read the subkey
                ' opened above.
                If SettingsKey.GetValue(CallerVerifier.GetString2(-1144303704), 0) = 0 Then
                    Return False
                Else
                    ' A non-blank value here means there is nothing to encrypt; BuildStatusText
                    ' takes the same value to pick its first form.
                    If userKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty).ToString.Trim.Length > 0 Then
                        Return False
                    Else
                        If userKey.GetValue(CallerVerifier.GetString2(-1144303759), 0) = 0 Then
                            Dim storedName As String = CStr(userKey.GetValue(CallerVerifier.GetString2(-1144303776), String.Empty))
                            ' Only a non-empty name that lacks the suffix is encrypted;
                            ' DecryptIfNeeded tests the same suffix to decide whether to decrypt.
                            If storedName.Length > 0 And Not storedName.EndsWith(CallerVerifier.GetString2(-1144252835)) Then
                                Dim encryptedName As String = LicenseManager.EncryptText(storedName, LicenseManager.CipherKey)
                                userKey.SetValue(CallerVerifier.GetString2(-1144303776), encryptedName, RegistryValueKind.String)
                                ' The alert is shown for 5000 ms before True is returned.
                                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144517344), 5000)
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000) ' Kayıt Defteri Uyarı
        Finally
            ' Runs on every path, including the early Returns, so the writable key is always
            ' closed.
            If userKey IsNot Nothing Then userKey.Close()
        End Try
    End Function

    ''' <summary>
    ''' Text ending in the suffix is decrypted; any other text, or a failed decryption, comes back
    ''' unchanged, so callers cannot tell a failure from plain text. A Nothing value throws in
    ''' EndsWith and Nothing is returned.
    ''' </summary>
    Public Shared Function DecryptIfNeeded(value As String) As String
        Try
            If value.EndsWith(CallerVerifier.GetString2(-1144252835)) Then
                Return LicenseManager.DecryptText(value, LicenseManager.CipherKey)
            Else
                Return value
            End If
        Catch ' Hatalıysa direk ver
            Return value
        End Try
    End Function

    ''' <summary>
    ''' Any stored value counts as present; SaveRegistrySettings writes this name as a DWord, and
    ''' CStr turns both 1 and 0 into non-empty text, so after that save this returns True.
    ''' </summary>
    Public Shared Function HasStoredLicense() As Boolean ' Kayıtlııysa True Yoksa False
        Dim storedValue As String = CStr(SettingsKey.GetValue(CallerVerifier.GetString2(-1144520225), String.Empty))
        If storedValue = String.Empty Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Shared Function HasStoredValue() As Boolean ' Kayıtlııysa True Yoksa False
        ' Reads the value name ReadPrimaryValue reads, but from SettingsKey instead of the hive
        ' subkey.
        Dim storedValue As String = CStr(SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty))
        If storedValue = String.Empty Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Leaves CommandConnection open with ConnectionString2 on success; on an empty host or any
    ''' exception it clears ConnectionString2 and sets UseCache to False.
    ''' </summary>
    Public Shared Sub LoadConnectionSettings() ' Ana Program Bağlantı Anahtarı Önce
        Try
            If FormLauncher.UseCache = True Then
                ' Genel Program
                ServerHost = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144516877), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                DatabaseName = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144516959), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                UserLogin = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144516969), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                UserPassword = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144517051), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                ServerHost = LicenseManager.DecryptText(ServerHost, LicenseManager.CipherKey)
                DatabaseName = LicenseManager.DecryptText(DatabaseName, LicenseManager.CipherKey)
                UserLogin = LicenseManager.DecryptText(UserLogin, LicenseManager.CipherKey)
                UserPassword = LicenseManager.DecryptText(UserPassword, LicenseManager.CipherKey)
            Else
                ' The host is always empty on this branch, so the check below clears
                ' ConnectionString2 and UseCache stays False.
                ServerHost = String.Empty
                DatabaseName = CallerVerifier.GetString2(-1144517109)
                UserLogin = CallerVerifier.GetString2(-1144517093)
                UserPassword = String.Empty
            End If
            If ServerHost.Length > 0 Then
                ' The text of an open SqlConnection cannot be changed, so the connection is closed
                ' first.
                If CommandConnection.State = ConnectionState.Open Then
                    CommandConnection.Close()
                End If
                ' The timeout 12 is placed in the text as "12".
                ConnectionString2 = BuildConnectionString(12)
                CommandConnection.ConnectionString = ConnectionString2
                CommandConnection.Open()
            Else
                ConnectionString2 = String.Empty
                FormLauncher.UseCache = False
            End If
        Catch
            ConnectionString2 = String.Empty
            FormLauncher.UseCache = False
        End Try
    End Sub

    ''' <summary>
    ''' Joins fixed pieces with the four shared fields; VB's &amp; treats Nothing as empty text, so
    ''' a string is built even before LoadConnectionSettings has filled them.
    ''' </summary>
    Public Shared Function BuildConnectionString(timeout As Integer) As String ' Bağlantı Dizesi 1
        Try
            Return CallerVerifier.GetString2(-1144303439) & ServerHost & CallerVerifier.GetString2(-1144303482) & DatabaseName & CallerVerifier.GetString2(-1144303506) & UserLogin & CallerVerifier.GetString2(-1144303490) & UserPassword & CallerVerifier.GetString2(-1144517102) & timeout.ToString & CallerVerifier.GetString2(-1144516614)
        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Function BuildAltConnectionString(timeout As Integer) As String ' Bağlantı Dizesi 2
        Try
            ' Uses fixed values instead of the fields LoadConnectionSettings fills, joined with
            ' the same pieces as BuildConnectionString.
            AltServerHost = CallerVerifier.GetString2(-1144516694)
            AltDatabaseName = CallerVerifier.GetString2(-1144516727)
            AltUserLogin = CallerVerifier.GetString2(-1144516707)
            AltUserPassword = CallerVerifier.GetString2(-1144516753)
            Return CallerVerifier.GetString2(-1144303439) & AltServerHost & CallerVerifier.GetString2(-1144303482) & AltDatabaseName & CallerVerifier.GetString2(-1144303506) & AltUserLogin & CallerVerifier.GetString2(-1144303490) & AltUserPassword & CallerVerifier.GetString2(-1144517102) & timeout.ToString & CallerVerifier.GetString2(-1144516614)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns a Boolean held in an Object: False for empty text, a missing or nonexistent path,
    ''' bad connection text or a failed Open, True only when a new connection opens.
    ''' </summary>
    Public Shared Function TestConnectionString(value As String, showMessage As Boolean) As Object ' Bağlantı Testi
        Try
            ' In VB, comparing a Nothing string with String.Empty gives True, so Nothing also
            ' returns False here.
            If value = String.Empty Then
                If showMessage = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516744)), TranslationModule.Translate(CallerVerifier.GetString2(-1144516807)), MessageBoxButtons.OK) ' Bağlantı Testi
                End If
                Return False
            End If
            ' When this piece is present, ParseTitleField must return a path to a file that exists
            ' before a connection is tried.
            If value.Contains(CallerVerifier.GetString2(-1144516842)) Then
                Dim filePath As String = ParseTitleField(value) ' Sertifika Yeri Bul
                If filePath = String.Empty Then
                    If showMessage = True Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516353)), TranslationModule.Translate(CallerVerifier.GetString2(-1144516807)), MessageBoxButtons.OK, MessageBoxIcon.Error) ' Hata, Sertifika Yolu Bulunamadı.
                    End If
                    Return False
                Else
                    If Not File.Exists(filePath) Then
                        If showMessage = True Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516454)) & CallerVerifier.GetString2(-1144108132) & filePath, TranslationModule.Translate(CallerVerifier.GetString2(-1144516807)), MessageBoxButtons.OK, MessageBoxIcon.Error) ' Hata, Geçersiz Sertifika Yolu
                        End If
                        Return False
                    End If
                End If
            End If
        Catch ex As Exception ' Hata
            If showMessage = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516593)) & CallerVerifier.GetString2(-1144516150) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144516807)), MessageBoxButtons.OK, MessageBoxIcon.Error) ' Bağlantı Hatası
            Return False
        End Try
        Dim testConnection As New SqlConnection
        Try
            ' Text the connection cannot parse throws here and lands in the Catch, giving False.
            testConnection.ConnectionString = value
            testConnection.Open()
            If showMessage = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516156)), TranslationModule.Translate(CallerVerifier.GetString2(-1144076152)), MessageBoxButtons.OK) ' Bağlantı Testi
            Return True
        Catch ex As Exception ' Hata
            If showMessage = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516593)) & CallerVerifier.GetString2(-1144516150) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144516807)), MessageBoxButtons.OK, MessageBoxIcon.Error) ' Bağlantı Hatası
            Return False
        Finally
            ' The test connection is closed on every path, so it never stays open after the check.
            testConnection.Close()
        End Try
    End Function

    Public Shared Function TestActiveConnection(showMessage As Boolean) As Object ' Ana Program Bağlantı Testi
        ' Returns False without any message when UseCache is False, even if showMessage is True.
        If FormLauncher.UseCache = False Then Return False
        Dim testConnection As New SqlConnection
        Try
            ' Built from the shared fields, so the test reflects the values left by the last
            ' LoadConnectionSettings.
            testConnection.ConnectionString = BuildConnectionString(12)
            If testConnection.ConnectionString = String.Empty Then
                If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144516807)), MessageBoxButtons.OK) ' Ana Programa Bağlanılamadı.
                Return False
            End If
            testConnection.Open()
            If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516156)), TranslationModule.Translate(CallerVerifier.GetString2(-1144076152)), MessageBoxButtons.OK) ' Ana Bağlantı Testi
            Return True
        Catch
            ' Unlike TestConnectionString, this message carries no exception text.
            If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144516593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144516807)), MessageBoxButtons.OK) ' Genel Programa Bağlanılamadı
            Return False
        Finally
            testConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Always ends by calling Open; failures in Close or Open, such as empty connection text, reach
    ''' the caller.
    ''' </summary>
    Public Shared Sub ReopenConnection(target As SqlConnection) ' Bağlantı Durumunu Kontrol Et
        Select Case target.State
            Case ConnectionState.Open
                target.Close()
                target.Open()
            Case ConnectionState.Closed
                target.Open()
            ' Covers states such as Broken or Connecting, which are closed first so Open starts
            ' from Closed.
            Case Else
                target.Close()
                target.Open()
        End Select
    End Sub

    ''' <summary>
    ''' Returns empty text when the subkey is missing, when includeAll is False and the SettingsKey
    ''' flag is 0, or on any exception.
    ''' </summary>
    Public Shared Function BuildStatusText(includeAll As Boolean) As String
        Dim userKey As RegistryKey = Nothing
        Try
            Dim hive As RegistryKey
            If UseMachineHive = True Then
                hive = Registry.LocalMachine
            Else
                hive = Registry.CurrentUser
            End If
            userKey = hive.OpenSubKey(CallerVerifier.GetString2(-1144517296) & RegistryPath, False)
            If userKey Is Nothing Then
                Return String.Empty
            End If
            If Not includeAll Then
                ' The same flag CheckAndUpgradeKey checks; includeAll skips this test.
                If SettingsKey.GetValue(CallerVerifier.GetString2(-1144303704), 0) = 0 Then Return String.Empty
            End If
            If userKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty).ToString.Trim.Length > 0 Then
                ' A non-blank value here picks the short form, built from the primary value and
                ' this value.
                ControlTypeName = CallerVerifier.GetString2(-1144303539) & userKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144516173) & userKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty) & CallerVerifier.GetString2(-1144028248)
            Else
                ' A zero here picks the branch that includes the stored name, run through
                ' DecryptIfNeeded, so plain and encrypted names both come out readable.
                If userKey.GetValue(CallerVerifier.GetString2(-1144303759), 0) = 0 Then
                    ' The default for this value is the same text LoadConnectionSettings uses for
                    ' UserLogin when UseCache is False.
                    ControlTypeName = CallerVerifier.GetString2(-1144303439) & userKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144516255) & userKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144516278) & userKey.GetValue(CallerVerifier.GetString2(-1144303721), CallerVerifier.GetString2(-1144517093)) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144516261) & DecryptIfNeeded(CStr(userKey.GetValue(CallerVerifier.GetString2(-1144303776), String.Empty))) & CallerVerifier.GetString2(-1144028248)
                Else
                    ControlTypeName = CallerVerifier.GetString2(-1144303539) & userKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144516309) & userKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty) & CallerVerifier.GetString2(-1144028248) & CallerVerifier.GetString2(-1144516293)
                End If
                ControlTypeName += CallerVerifier.GetString2(-1144516348)
            End If
            ' Appended to every form, with a fixed default when the value is missing.
            ControlTypeName += CallerVerifier.GetString2(-1144303602) & userKey.GetValue(CallerVerifier.GetString2(-1144303801), CallerVerifier.GetString2(-1144110061)) & CallerVerifier.GetString2(-1144028248)
            Return ControlTypeName
        Catch
            Return String.Empty
        Finally
            ' Closes the subkey on every return, including the early empty ones.
            If userKey IsNot Nothing Then userKey.Close()
        End Try
    End Function

End Class
