' Checks the licence and the server connection, asks the server through the
' Update_Pobierz_Informacje stored procedure for the current release details, shows them, and on
' confirmation downloads and unpacks the update, then starts an installer or the application and
' ends the current process. Load_Formularz runs from the Load event (unless GetMainForm5 returns a
' form) and again from a label click, and fills the class fields that Next_Click later reads: the
' base download URL, the package name, the file count and the optional single-package URL kept in
' LabelControl_Wersja_Modul. The start button goes through Download_Update_Plik, which asks the
' user before calling Next_Click. Each step is logged newest-first into List_Log_Pobierania, whose
' items are drawn with wrapped text at measured heights.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.IO
Imports Microsoft.Win32

Public NotInheritable Class UpdateForm2

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' These fields are shared: Load_Formularz fills them from the stored procedure outputs and
    ''' Next_Click reads them. They are never reset, so a repeated Load_Formularz keeps the earlier
    ''' value wherever an output comes back as DBNull.
    ''' </summary>
    Dim Login_Uzytkownika As String = String.Empty
    Dim Haslo_Uzytkownika As String = String.Empty
    ''' <summary>
    ''' Set True only when the licence flag query returns nonzero, and only then are the licence
    ''' serial and version code read as the stored procedure login.
    ''' </summary>
    Dim Blokada_Dostepu_Pobierania As Boolean = False
    Dim Folder_Aplikacji As String
    Dim Wynik_Logowania As Integer = 0
    Dim Numer_Wersji_Programu As String = String.Empty
    Dim Komunikat_Bledu As String = String.Empty
    Dim Nazwa_Programu As String = String.Empty
    Dim Opis_Zmian_w_Modulu As String = String.Empty
    Dim Adres_Pobierania As String = String.Empty
    Dim Numer_Wersji_Wydania As String = String.Empty
    Dim Nazwa_Modulu_Pro As String = String.Empty
    Dim Data_Wersji_Programu As String = String.Empty
    Dim Nazwa_Modulu_EFL As String = String.Empty
    Dim Rozmiar_Modulu As String = String.Empty
    Dim Info_Modul_Raportu As String = String.Empty
    Dim Ilosc_Plikow_Int As Integer = 0
    Dim Id_Wersji_Modulu As String
    Dim Folder_Pobierania As String
    Dim Nazwa_pliku_Pierwszego_Pliku As String
    Dim Nazwa_Instalatora As String
    Dim Nowa_Wersja_Modulu_Do_Zapisu As String


    ''' <summary>
    ''' Queries the server for release details and fills the labels and fields that Next_Click
    ''' needs. On a refused login it hides the details group and disables the start button; on
    ''' success it shows them and enables the button.
    ''' </summary>
    Private Sub Load_Formularz()
        Try
            ' Without an active connection the start button is disabled, a warning is shown, and
            ' nothing else here runs.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("LiczbaDokumentowMiesiecznie") = 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Brak licencji na program" & vbNewLine & "Skontaktuj się z dystrybutorem programu "), TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Close does not leave this method. Blokada_Dostepu_Pobierania stays False, so
                    ' execution skips the credential checks and continues with empty login values.
                    Me.Close()
                Else
                    Blokada_Dostepu_Pobierania = True
                End If
            Else
                Me.SimpleButton_Rozpocznij_Pobieranie.Enabled = False
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Brak polączenia z serwerem" & vbNewLine & "Sprawdź połączenie z internetem"), TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If Blokada_Dostepu_Pobierania = True Then

                ' The licence serial acts as the login and the version code as the password.
                ' Either one being empty shows an error and stops before the server is called.
                Login_Uzytkownika = LicenseManager.ReadLicenseSerial()
                If Login_Uzytkownika.Length > 0 Then
                    Haslo_Uzytkownika = LicenseManager.GetVersionCode()
                    If Haslo_Uzytkownika.Length = 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144190112)), TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144189719)), TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            ' Activation is attempted before the connection is reopened, so the stored procedure
            ' below runs on an open CommandConnection.
            LicenseManager.TryActivateOnline(False, False)
            DataAccess.ReopenConnection(DataAccess.CommandConnection)

            ' Login and password are sent as varchar(7) and varchar(12), so longer values are cut
            ' to those lengths. A size of -1 declares the varchar(max) outputs.
            Dim Com2 As New SqlCommand("Update_Pobierz_Informacje", DataAccess.CommandConnection)
            Com2.CommandType = CommandType.StoredProcedure
            Com2.Parameters.Add("@Login_Uzytkownika", SqlDbType.VarChar, 7)
            Com2.Parameters("@Login_Uzytkownika").Value = Login_Uzytkownika
            Com2.Parameters.Add("@Haslo_Uzytkownika", SqlDbType.VarChar, 12)
            Com2.Parameters("@Haslo_Uzytkownika").Value = Haslo_Uzytkownika
            Com2.Parameters.Add("@Rozpocznij_Import", SqlDbType.Int)
            Com2.Parameters("@Rozpocznij_Import").Value = 1
            Com2.Parameters.Add("@Blad_Logowania", SqlDbType.Int)
            Com2.Parameters("@Blad_Logowania").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Komunikat_Bledu", SqlDbType.VarChar, -1)
            Com2.Parameters("@Komunikat_Bledu").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Nazwa_Programu", SqlDbType.VarChar, 100)
            Com2.Parameters("@Nazwa_Programu").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Numer_Wersji_Programu", SqlDbType.VarChar, 10)
            Com2.Parameters("@Numer_Wersji_Programu").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Dane_Sprzedawcy", SqlDbType.VarChar, 12)
            Com2.Parameters("@Dane_Sprzedawcy").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Data_Wydania_Programu", SqlDbType.VarChar, 10)
            Com2.Parameters("@Data_Wydania_Programu").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Nazwa_Programu_EFL", SqlDbType.VarChar, 12)
            Com2.Parameters("@Nazwa_Programu_EFL").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Numer_Wersji_Programu_EFL", SqlDbType.VarChar, 10)
            Com2.Parameters("@Numer_Wersji_Programu_EFL").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Wersja_Bazy_Danych_Programu", SqlDbType.VarChar, -1)
            Com2.Parameters("@Wersja_Bazy_Danych_Programu").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Opis_Zmian_w_Programe", SqlDbType.VarChar, -1)
            Com2.Parameters("@Opis_Zmian_w_Programe").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Ilosc_Plikow", SqlDbType.VarChar, -1)
            Com2.Parameters("@Ilosc_Plikow").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@JAR_Modul", SqlDbType.SmallInt)
            Com2.Parameters("@JAR_Modul").Direction = ParameterDirection.Output
            Com2.Parameters.Add("@Info_Modul", SqlDbType.VarChar, -1)
            Com2.Parameters("@Info_Modul").Direction = ParameterDirection.Output
            Com2.ExecuteNonQuery()

            ' Every output is copied only when it is not DBNull; otherwise the field keeps its
            ' current value.
            If Not Com2.Parameters("@Blad_Logowania").Value Is DBNull.Value Then
                Wynik_Logowania = Com2.Parameters("@Blad_Logowania").Value
            End If

            ' A zero result, including the case where no result came back on a first call, shows
            ' the server's message and blocks downloading.
            If Wynik_Logowania = 0 Then
                If Not Com2.Parameters("@Komunikat_Bledu").Value Is DBNull.Value Then
                    Komunikat_Bledu = Com2.Parameters("@Komunikat_Bledu").Value
                End If
                DevExpress.XtraEditors.XtraMessageBox.Show(Komunikat_Bledu, TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.XtraGroupControl1.Visible = False
                Me.SimpleButton_Rozpocznij_Pobieranie.Enabled = False
            Else
                ' The outputs are not stored in fields of the same name: @Dane_Sprzedawcy goes
                ' into Numer_Wersji_Programu, @Opis_Zmian_w_Programe into Adres_Pobierania,
                ' @Wersja_Bazy_Danych_Programu into Opis_Zmian_w_Modulu and @JAR_Modul into
                ' Ilosc_Plikow_Int. Later code depends on these exact assignments.
                If Not Com2.Parameters("@Dane_Sprzedawcy").Value Is DBNull.Value Then
                    Numer_Wersji_Programu = Com2.Parameters("@Dane_Sprzedawcy").Value
                End If
                If Not Com2.Parameters("@Numer_Wersji_Programu").Value Is DBNull.Value Then
                    Numer_Wersji_Wydania = Com2.Parameters("@Numer_Wersji_Programu").Value
                End If
                If Not Com2.Parameters("@Nazwa_Programu_EFL").Value Is DBNull.Value Then
                    Nazwa_Modulu_Pro = Com2.Parameters("@Nazwa_Programu_EFL").Value
                End If
                If Not Com2.Parameters("@Data_Wydania_Programu").Value Is DBNull.Value Then
                    Data_Wersji_Programu = Com2.Parameters("@Data_Wydania_Programu").Value
                End If
                If Not Com2.Parameters("@Numer_Wersji_Programu_EFL").Value Is DBNull.Value Then
                    Nazwa_Modulu_EFL = Com2.Parameters("@Numer_Wersji_Programu_EFL").Value
                End If
                If Not Com2.Parameters("@Nazwa_Programu").Value Is DBNull.Value Then
                    Nazwa_Programu = Com2.Parameters("@Nazwa_Programu").Value
                End If
                If Not Com2.Parameters("@Opis_Zmian_w_Programe").Value Is DBNull.Value Then
                    Adres_Pobierania = Com2.Parameters("@Opis_Zmian_w_Programe").Value
                End If
                If Not Com2.Parameters("@Ilosc_Plikow").Value Is DBNull.Value Then
                    Rozmiar_Modulu = Com2.Parameters("@Ilosc_Plikow").Value
                End If
                If Not Com2.Parameters("@Wersja_Bazy_Danych_Programu").Value Is DBNull.Value Then
                    Opis_Zmian_w_Modulu = Com2.Parameters("@Wersja_Bazy_Danych_Programu").Value
                End If
                If Not Com2.Parameters("@JAR_Modul").Value Is DBNull.Value Then
                    Ilosc_Plikow_Int = Com2.Parameters("@JAR_Modul").Value
                End If
                If Not Com2.Parameters("@Info_Modul").Value Is DBNull.Value Then
                    Info_Modul_Raportu = Com2.Parameters("@Info_Modul").Value
                End If

                ' This label shows the running assembly's version, while the other labels show the
                ' server's release data for comparison.
                Me.LabelControl_Nazwa_Programu.Text = My.Application.Info.Version.ToString
                Me.LabelControl8.Text = Nazwa_Modulu_EFL
                Me.LabelControl_Suma_Plikow.Text = Nazwa_Modulu_Pro
                Me.LabelControl_Nazwa_Modulu.Text = Data_Wersji_Programu
                Me.LabelControl6.Text = Numer_Wersji_Programu
                Me.LabelControl_Numer_Wersji.Text = Numer_Wersji_Wydania
                Me.LabelControl_Wersja_Programu.Text = Rozmiar_Modulu
                Me.Memo_Opis_Zmian.Text = Opis_Zmian_w_Modulu

                ' A non-empty @Info_Modul makes Next_Click take the single-package path, and it
                ' reads the download URL back from this label's Text, so changing this text
                ' changes what is downloaded.
                If Info_Modul_Raportu.Length > 0 Then
                    Me.LabelControl14.Visible = True
                    Me.LabelControl_Wersja_Modul.Visible = True
                    Me.LabelControl_Wersja_Modul.Text = Info_Modul_Raportu
                End If

                Me.LabelControl7.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144386183)) & CStr(Ilosc_Plikow_Int)

                ' The value from @Dane_Sprzedawcy, with its suffix trimmed, becomes the last
                ' segment of the base URL. Next_Click appends file names to this URL.
                Id_Wersji_Modulu = CStr(LicenseManager.TrimVersionSuffix(Numer_Wersji_Programu))
                Adres_Pobierania = AppHelper.CombineUrlSegments(Adres_Pobierania, Id_Wersji_Modulu)

                Me.XtraGroupControl1.Visible = True
                Me.SimpleButton_Rozpocznij_Pobieranie.Enabled = True
            End If

        Catch ex As Exception
            ' Any failure, including a failing stored procedure, is only shown to the user; the
            ' button and group keep their previous state.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a confirmation text from translated pieces, joined by separators and including
    ''' MainMenuHelper.ServerAddress, and runs the download only on Yes.
    ''' </summary>
    Private Sub Download_Update_Plik()
        Try
            Dim Prefix_Variable As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            Prefix_Variable = Prefix_Variable & TranslationModule.Translate(CallerVerifier.GetString2(-1144389080)) & CallerVerifier.GetString2(-1144108132)
            Prefix_Variable = Prefix_Variable & TranslationModule.Translate(CallerVerifier.GetString2(-1144388713)) & CallerVerifier.GetString2(-1144066716) & MainMenuHelper.ServerAddress & CallerVerifier.GetString2(-1144388400)
            Prefix_Variable = Prefix_Variable & TranslationModule.Translate(CallerVerifier.GetString2(-1144388434)) & CallerVerifier.GetString2(-1144108132)
            Prefix_Variable = Prefix_Variable & TranslationModule.Translate(CallerVerifier.GetString2(-1144388119)) & CallerVerifier.GetString2(-1144108132)
            Prefix_Variable &= TranslationModule.Translate(CallerVerifier.GetString2(-1144388278))

            ' The default button is the second one (No), so pressing Enter does not start the
            ' download. No and Cancel both do nothing.
            If DevExpress.XtraEditors.XtraMessageBox.Show(Prefix_Variable, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Next_Click()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Downloads and unpacks the update into a freshly emptied download folder, then starts the
    ''' next program and ends this process. If any step fails or is stopped, the method simply
    ''' returns, and Finally enables the button again.
    ''' </summary>
    Private Sub Next_Click()
        Me.SimpleButton_Rozpocznij_Pobieranie.Enabled = False
        Dim Nazawa_Dla_Instalatora_EXE As String
        Dim SqlParameters As List(Of SqlParameter)
        Dim SqlParameter_Nazwa_Dokumentu As SqlParameter
        Dim dt As DataTable
        Dim Sciezka_Aplikacji As String
        Dim Folder_Docelowy As String
        Try
            ' Both folders come from the settings registry key. A missing entry reads as an empty
            ' string.
            Folder_Aplikacji = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty))
            Folder_Pobierania = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty))
            ' With no stored download folder, a subfolder of the application folder is used and
            ' saved, so later runs use the same path.
            If Folder_Pobierania = String.Empty Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144005980), AppHelper.CombinePathSegments(Folder_Aplikacji, CallerVerifier.GetString2(-1144143716)), RegistryValueKind.String)
                Folder_Pobierania = AppHelper.CombinePathSegments(Folder_Aplikacji, CallerVerifier.GetString2(-1144143716))
            End If

            Nazwa_pliku_Pierwszego_Pliku = AppHelper.CombinePathSegments(Folder_Pobierania, Nazwa_Programu)
            ' An existing download folder is deleted with all its contents and created again, so
            ' every run starts empty and any earlier downloads are lost.
            If Not Directory.Exists(Folder_Pobierania) Then
                Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144388297)) & Folder_Pobierania)
                Directory.CreateDirectory(Folder_Pobierania)
            Else
                Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144387886)) & Folder_Pobierania)
                Directory.Delete(Folder_Pobierania, True)
                Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144388297)) & Folder_Pobierania)
                Directory.CreateDirectory(Folder_Pobierania)
            End If


            ' PerformStep after zeroing counts the main package as one step. For example, with
            ' Ilosc_Plikow_Int = 3 and two file rows, the bar goes 1, 2, 3.
            Me.ProgressBar_Pobieranie.Properties.Step = 1
            Me.ProgressBar_Pobieranie.Properties.PercentView = True
            Me.ProgressBar_Pobieranie.Properties.Maximum = Ilosc_Plikow_Int
            Me.ProgressBar_Pobieranie.Properties.Minimum = 0
            Me.ProgressBar_Pobieranie.EditValue = 0
            Me.ProgressBar_Pobieranie.PerformStep()
            Me.ProgressBar_Pobieranie.Update()


            ' Single-package path: the URL in LabelControl_Wersja_Modul is saved under its own
            ' file name, unpacked, and its installer is started.
            If Info_Modul_Raportu.Length > 0 Then
                Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144386212)) & Me.LabelControl_Wersja_Modul.Text)

                Nazwa_pliku_Pierwszego_Pliku = AppHelper.CombinePathSegments(Folder_Pobierania, Path.GetFileName(Me.LabelControl_Wersja_Modul.Text))

                If FileDownloader.DownloadFile(Me.LabelControl_Wersja_Modul.Text,
                            Nazwa_pliku_Pierwszego_Pliku, Me.ProgressBar_Info_Pierwszego_Pliku, Me.LabelControl_Data_Publikacji, Me.LabelControl16, True, False) Then
                    Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144388076)) & Nazwa_pliku_Pierwszego_Pliku)

                    ' The installer path is the application folder plus the URL's file name
                    ' without its extension and a fixed suffix. The same path is given to the
                    ' extraction call.
                    Nazawa_Dla_Instalatora_EXE = AppHelper.CombinePathSegments(Folder_Aplikacji, Path.GetFileNameWithoutExtension(Me.LabelControl_Wersja_Modul.Text) & CallerVerifier.GetString2(-1144387828))
                    Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144385853)) & Nazawa_Dla_Instalatora_EXE)

                    ArchiveService.ExtractZipWithLog(Nazwa_pliku_Pierwszego_Pliku, Folder_Pobierania, True, Nazawa_Dla_Instalatora_EXE,
                                     Me.List_Log_Pobierania)

                    Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)))
                    ' End stops the whole application right after the installer is started. A
                    ' failed download here logs nothing, and the method just returns.
                    Process.Start(Nazawa_Dla_Instalatora_EXE)
                    End
                End If
            Else
                ' Multi-file path: the main package is downloaded from the base URL plus
                ' Nazwa_Programu, and then each file listed by the server.
                Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144388025)) & Nazwa_pliku_Pierwszego_Pliku)
                Me.LabelControl2.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144146270)) & CallerVerifier.GetString2(-1144118488) & Me.ProgressBar_Pobieranie.EditValue.ToString & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144118488) & Ilosc_Plikow_Int.ToString
                If FileDownloader.DownloadFile(AppHelper.CombineUrlSegments(Adres_Pobierania, Nazwa_Programu), Nazwa_pliku_Pierwszego_Pliku,
                            Me.ProgressBar_Info_Pierwszego_Pliku, Me.LabelControl_Data_Publikacji, Me.LabelControl16, True, False) Then
                    Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144388076)) & Nazwa_pliku_Pierwszego_Pliku)

                    ' The installer name falls back to a fixed default when the setting is
                    ' missing. Only an empty stored value stops the update.
                    Nazwa_Instalatora = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144387673), CallerVerifier.GetString2(-1144135622)))
                    If Nazwa_Instalatora = String.Empty Then
                        MessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144387657)) & Nazwa_Instalatora, TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    Nowa_Wersja_Modulu_Do_Zapisu = Nazwa_Instalatora & CallerVerifier.GetString2(-1144387828)
                    ' The main package is unpacked into the download folder. The last argument
                    ' points to a file in the application folder built from the installer name
                    ' plus a suffix.
                    ArchiveService.ExtractZipWithLog(Nazwa_pliku_Pierwszego_Pliku, Folder_Pobierania, True, AppHelper.CombinePathSegments(Folder_Aplikacji, Nazwa_Instalatora & CallerVerifier.GetString2(-1144387815)), Me.List_Log_Pobierania)


                    ' The login result from Load_Formularz is passed as a Double parameter to
                    ' select the file list.
                    SqlParameters = New List(Of SqlParameter)
                    SqlParameter_Nazwa_Dokumentu = New SqlParameter()
                    SqlParameter_Nazwa_Dokumentu.ParameterName = "@Blad_Logowania"
                    SqlParameter_Nazwa_Dokumentu.DbType = DbType.Double
                    SqlParameter_Nazwa_Dokumentu.Value = Wynik_Logowania
                    SqlParameters.Add(SqlParameter_Nazwa_Dokumentu)

                    dt = DataAccess.LoadDataTable(CallerVerifier.GetString2(-1144385884), SqlParameters,
                   CallerVerifier.GetString2(-1144099859), String.Empty, 10)

                    ' Each row advances the progress bar and label by one before its file is
                    ' fetched, so the count already includes the file in progress.
                    For Each dr As DataRow In dt.Rows
                        Me.ProgressBar_Pobieranie.PerformStep()
                        Me.ProgressBar_Pobieranie.Update()
                        Me.LabelControl2.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144146270)) & CallerVerifier.GetString2(-1144118488) & Me.ProgressBar_Pobieranie.EditValue.ToString & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144118488) & Ilosc_Plikow_Int.ToString
                        ' The local name is taken from one column plus a fixed suffix, while the
                        ' URL name comes from a different column, so the two need not match.
                        Sciezka_Aplikacji = AppHelper.CombinePathSegments(Folder_Pobierania, dr(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144173060))

                        Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144385895)) & Sciezka_Aplikacji)
                        If FileDownloader.DownloadFile(AppHelper.CombineUrlSegments(Adres_Pobierania, CStr(dr(CallerVerifier.GetString2(-1144385954)))),
                Sciezka_Aplikacji, Me.ProgressBar_Info_Pierwszego_Pliku, Me.LabelControl_Data_Publikacji,
                Me.LabelControl16, True, False) Then
                            Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144386015)) & Sciezka_Aplikacji)
                            ' A column value of 1 sends the unpacked files to the application
                            ' folder; any other value sends them under
                            ' MainMenuHelper.ServerAddress.
                            If dr(CallerVerifier.GetString2(-1144385556)) = 1 Then
                                Folder_Docelowy = Folder_Aplikacji
                            Else
                                Folder_Docelowy = MainMenuHelper.ServerAddress
                            End If
                            ArchiveService.ExtractZipWithLog(Sciezka_Aplikacji, Folder_Pobierania, CBool(dr(CallerVerifier.GetString2(-1144385551))), AppHelper.CombinePathSegments(Folder_Docelowy, CStr(dr(CallerVerifier.GetString2(-1144385599)))), Me.List_Log_Pobierania)
                        Else
                            ' The first failed file download ends the method: the remaining rows
                            ' are skipped and nothing is started.
                            Exit Sub
                        End If
                    Next


                    Me.List_Log_Pobierania.Items.Insert(0, TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)))
                    ' Both logging calls swallow their own errors, so a failed log write cannot
                    ' stop the restart below.
                    Try
                        StartupUpdater.LogStartupVersion()
                    Catch ex3 As Exception
                    End Try

                    Try
                        StartupUpdater.LogMachineDetails(LicenseManager.FormatVersionCode(Numer_Wersji_Programu))
                    Catch ex3 As Exception
                    End Try

                    ' The first executable is started if it exists in the application folder;
                    ' otherwise the second one is. End then stops this process.
                    If File.Exists(AppHelper.CombinePathSegments(Folder_Aplikacji, CallerVerifier.GetString2(-1144190787))) Then
                        Process.Start(AppHelper.CombinePathSegments(Folder_Aplikacji, CallerVerifier.GetString2(-1144190787)))
                    Else
                        Process.Start(AppHelper.CombinePathSegments(Folder_Aplikacji, CallerVerifier.GetString2(-1144387334)))
                    End If
                    End
                End If
            End If

        Catch ex As Exception
            ' Errors go to the top of the log as well as to a message box. Finally then enables
            ' the start button again.
            Me.List_Log_Pobierania.Items.Insert(0, ex.Message.ToString)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.SimpleButton_Rozpocznij_Pobieranie.Enabled = True
        End Try
    End Sub


    Private Sub SimpleButton_Rozpocznij_Pobieranie_Click(sender As Object, e As EventArgs) Handles SimpleButton_Rozpocznij_Pobieranie.Click
        Download_Update_Plik()
    End Sub

    ''' <summary>
    ''' Closes straight away when ServiceRegistry.GetMainForm5 returns a form. Finally still
    ''' translates the controls in that case and after errors.
    ''' </summary>
    Private Sub UpdateForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If ServiceRegistry.GetMainForm5() IsNot Nothing Then
                Me.Close()
                Exit Sub
            End If

            Me.Load_Formularz()
        Catch ex As Exception
            ' Load errors are shown as a timed alert instead of a modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Owner-draws each log entry by painting its background and then its text inside the item
    ''' bounds. e.Handled = True stops the default drawing from painting over it.
    ''' </summary>
    Private Sub List_Aktualizacja_Pobieranie_DrawItem(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles List_Log_Pobierania.DrawItem
        Dim listbox As ListBoxControl = CType(sender, ListBoxControl)
        e.Appearance.DrawBackground(e.Cache, e.Bounds)
        DevExpress.Utils.Text.TextUtils.DrawString(e.Graphics, listbox.GetItemText(e.Index), listbox.Appearance.Font,
                                                    listbox.Appearance.ForeColor, e.Bounds)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Sets each log item's height to its text measured at the list's client width, so long
    ''' messages wrap, plus 5 pixels of spacing. For example, text measured at 32 pixels high gives
    ''' an item 37 pixels high.
    ''' </summary>
    Private Sub List_Aktualizacja_Pobieranie_MeasureItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles List_Log_Pobierania.MeasureItem
        Dim listbox As ListBoxControl = CType(sender, ListBoxControl)
        Dim text As String = listbox.GetItemText(e.Index)
        Dim itemSize As Size = DevExpress.Utils.Text.TextUtils.GetStringSize(e.Graphics, text, listbox.Appearance.Font, StringFormat.GenericDefault, listbox.ClientRectangle.Width)
        e.ItemHeight = itemSize.Height + 5
    End Sub

    Private Sub SimpleButton_Zamknij_Ok_Click(sender As Object, e As EventArgs) Handles BT_Formularz_Logu.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the server query again without resetting the fields first, so labels and URLs are
    ''' refreshed only from outputs that are not DBNull.
    ''' </summary>
    Private Sub LabelControl_Duzy_Pobieranie_Click(sender As Object, e As EventArgs) Handles LabelControl_Duzy_Pobieranie.Click
        Load_Formularz()
    End Sub
End Class
