' Edits a packed, semicolon-separated set of connection fields and writes the result back to a
' caller's text box or grid cell. The constructor takes the current packed value and an optional
' target. On load, txtconnectload splits that value into seven fields and fills the editors. The
' test button builds a SQL Server connection string into DataAccess.BaseUrl and opens a connection
' to check it. OK repacks the editors through txtconnectsave and closes the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient

Public NotInheritable Class ConnectionStringForm

    ''' <summary>
    ''' Together with the column name and row number, this grid view is the write-back target used
    ''' by txtconnectsave; the text box is a separate, independent target.
    ''' </summary>
    Private Latest_Gorsel_Number As DevExpress.XtraGrid.Views.Grid.GridView
    Private Latest_Column_Name As String
    Private Latest_Row_Number As Integer
    Private Latest_TextEdit As TextEdit
    Private Object_BindingValue As String
    Private data() As String
    ''' <summary>
    ''' txtconnectsave joins with this separator, but txtconnectload splits on a literal ';', so
    ''' both must change together.
    ''' </summary>
    Private Ayirici_Character As String = ";"

    ''' <summary>
    ''' A grid target needs both colname and rownumber. Without them the defaults are an empty name
    ''' and row -1.
    ''' </summary>
    Public Sub New(ByVal baglanti_degeri As String,
                   Optional txt_yaz As TextEdit = Nothing,
                       Optional grid_yaz As DevExpress.XtraGrid.Views.Grid.GridView = Nothing,
                       Optional colname As String = "",
                       Optional rownumber As Integer = -1)
        MyBase.New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Object_BindingValue = baglanti_degeri
        Latest_TextEdit = txt_yaz
        Latest_Gorsel_Number = grid_yaz
        Latest_Column_Name = colname
        Latest_Row_Number = rownumber
    End Sub

    Private Sub ConnectionStringForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txtconnectload()
            ' Runs only after the fields load without an exception. The Finally block translates
            ' the form even when loading fails.
            SplashScreenManager.CloseForm(False)
        Catch ext As Exception
            GridHelper.ShowTimedAlert(ext.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub txtconnectsave()
        Try
            Dim only_for_fun As String = String.Empty
            ' Field order matches the indexes read in txtconnectload. For example, server S,
            ' database D, user U, password P, checked, timeout 15 and no path give
            ' "S;D;U;P;sa;15;".
            only_for_fun = ServerEdit.Text & Ayirici_Character & DatabaseEdit.Text + Ayirici_Character & UserEdit.Text + Ayirici_Character & PasswordEdit.Text + Ayirici_Character & IIf(IntegratedSecurityCheck.Checked, "sa", "olmasin") & Ayirici_Character & TimeoutSpinEdit.Text & Ayirici_Character & FilePathEdit.Text
            If Latest_TextEdit IsNot Nothing Then
                Latest_TextEdit.Text = only_for_fun
            End If
            If Latest_Gorsel_Number IsNot Nothing Then
                Latest_Gorsel_Number.SetRowCellValue(Latest_Row_Number, Latest_Gorsel_Number.Columns(Latest_Column_Name), only_for_fun)
            End If
        Catch ext As Exception
            GridHelper.ShowTimedAlert(ext.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub txtconnectload()
        Try
            ' An empty value leaves the editors untouched. A value with fewer than seven parts
            ' throws while indexing and is swallowed, so the fields before the gap stay filled.
            If Object_BindingValue.Length > 0 Then
                data = Object_BindingValue.Split(";"c)
                ServerEdit.Text = data(0)
                DatabaseEdit.Text = data(1)
                UserEdit.Text = data(2)
                PasswordEdit.Text = data(3)
                ' Only the exact text "olmasin" clears the check. Any other value, including "sa",
                ' sets it.
                If data(4) = "olmasin" Then IntegratedSecurityCheck.Checked = False Else IntegratedSecurityCheck.Checked = True
                TimeoutSpinEdit.Text = data(5)
                FilePathEdit.Text = data(6)
            End If
        Catch
        End Try
    End Sub

    Private Sub btnconnectiontest_Click(sender As Object, e As EventArgs) Handles TestButton.Click
        Dim objConnection = New SqlConnection
        Try
            ' A non-empty file path takes priority over the database name and always uses
            ' integrated security.
            If FilePathEdit.Text.Length > 0 Then
                If System.IO.File.Exists(FilePathEdit.Text) = False Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("Dosya Yolunuz Hatalı {0} lütfen düzeltin"), FilePathEdit.Text), TranslationModule.Translate("Dosya Yolu Hata Mesajı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Try
                    ' Failures here are ignored, so the connection test still runs.
                    DataAccess.RunShellCommandAlt(ServerEdit.Text, Nothing, False, True)
                Catch
                End Try
                DataAccess.BaseUrl = "Server=" & ServerEdit.Text & ";Initial Catalog=" & FilePathEdit.Text & ";Integrated Security=True;"
            Else
                If IntegratedSecurityCheck.Checked = False Then
                    ' The builder's string gets a trailing ';' so the timeout appended below forms
                    ' a separate key.
                    DataAccess.BaseUrl = (New SqlConnectionStringBuilder With {.DataSource = ServerEdit.Text, .InitialCatalog = DatabaseEdit.Text, .UserID = UserEdit.Text, .Password = PasswordEdit.Text}).ConnectionString & ";"
                Else
                    DataAccess.BaseUrl = "Server=" & ServerEdit.Text & ";Database=" & DatabaseEdit.Text & ";Integrated Security=True;"
                End If
            End If
            ' For example, server .\X, database D, integrated security and timeout 15 give
            ' "Server=.\X;Database=D;Integrated Security=True;Connect Timeout=15;".
            DataAccess.BaseUrl &= "Connect Timeout=" & TimeoutSpinEdit.Text & ";"
            objConnection.ConnectionString = DataAccess.BaseUrl
            ' If Open throws, control goes to the Catch message. DataAccess.BaseUrl keeps the new
            ' string either way.
            objConnection.Open()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Bağlantınız Başarılı Kaydet Düğmesine Basıp Çıkınız."), 5000)
        Catch
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Bağlantınız Başarısız! Ya veri tabanı kapalı yada Kullanıcı adınız veya şifre hatalı yada server türkçe karakter adı var ise yine Hata verir."), 10000)
        Finally
            ' The connection is closed and disposed whether the test passed or failed.
            objConnection.Close()
            objConnection.Dispose()
        End Try
    End Sub

    Private Sub checksis_CheckedChanged(sender As Object, e As EventArgs) Handles IntegratedSecurityCheck.CheckedChanged
        ' User and password are editable only while integrated security is unchecked.
        UserEdit.Enabled = IntegratedSecurityCheck.Checked = False
        PasswordEdit.Enabled = IntegratedSecurityCheck.Checked = False
    End Sub

    Private Sub Tamam_btn_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Try
            txtconnectsave()
            ' txtconnectsave catches its own errors, so the form closes even if the write-back
            ' fails.
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub ConnectionString_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F11 And e.Alt And e.Shift Then
            ' Alt+Shift+F11 switches the password between masked and plain text.
            If PasswordEdit.Properties.PasswordChar = "*" Then
                PasswordEdit.Properties.PasswordChar = Chr(0)
            Else
                PasswordEdit.Properties.PasswordChar = "*"c
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ServerEdit.Text = ".\INSTANCE1"
        End If
    End Sub

    Private Sub btndosyasec_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            ' Any exception from the dialog leaves the current path unchanged.
            FilePathEdit.Text = AppHelper.BrowseForFilteredFile("Veritabani_Ayni_Klasor_Hatirla", FilePathEdit.Text, False, TranslationModule.Translate("Yedekleme Klasörünü Seçin ..:"), String.Empty)
        Catch
        End Try
    End Sub

    Private Sub btnbaglantisilme_Click(sender As Object, e As EventArgs) Handles ClearServerButton.Click
        ServerEdit.Text = ".\INSTANCE1"
    End Sub

    Private Sub txtyedekleme_limiti_EditValueChanged(sender As Object, e As EventArgs) Handles FilePathEdit.EditValueChanged
        ' The database name is disabled while a file path is set, because the test uses the path
        ' as the catalog instead.
        If (FilePathEdit.Text.Length > 0) Then
            DatabaseEdit.Enabled = False
        Else
            DatabaseEdit.Enabled = True
        End If
    End Sub
End Class
