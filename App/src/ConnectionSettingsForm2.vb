' Lets the user pick one of several head-office database entries kept in the registry as
' semicolon-separated strings, test a SQL Server connection to it, and save the pick. LoadSettings
' splits each string into parallel lists and fills ComboBox1 with the names. SaveSettings and
' TestButton_Click both index those lists with ComboBox1.SelectedIndex, so LoadSettings, run on
' Load, must come first. The port and flag fields are read from the registry at the same time and
' are used by both the save and the test.
Imports Microsoft.Win32
Imports System.Data.SqlClient

Public NotInheritable Class ConnectionSettingsForm2

    ''' <summary>
    ''' The four lists are parallel: element k of each describes the same connection, and ComboBox1
    ''' item k shows nameList(k).
    ''' </summary>
    Private serverList As List(Of String) = New List(Of String)
    Private nameList As List(Of String) = New List(Of String)
    Private userList As List(Of String) = New List(Of String)
    Private passwordList As List(Of String) = New List(Of String)

    Private port As Integer
    ''' <summary>
    ''' When False the test uses SQL login with the stored user and password; when True it uses
    ''' Integrated Security.
    ''' </summary>
    Private flag As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SaveSettings()
        Try
            DataAccess.RegistryStore.SetValue("AnaMerkezFiyatAyarlari", True, RegistryValueKind.DWord)
            ' Only the selected element is written back. For example, an AnaMerkezDBName of "A;B"
            ' with index 1 selected is saved as "B".
            DataAccess.RegistryStore.SetValue("AnaMerkezDBName", serverList(ComboBox1.SelectedIndex), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue("AnaMerkezName", nameList(ComboBox1.SelectedIndex), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue("AnaMerkezYoneticiUserName", userList(ComboBox1.SelectedIndex), RegistryValueKind.String)
            ' The password is encrypted with LicenseManager.CipherKey before it is stored.
            DataAccess.RegistryStore.SetValue("AnaMerkezYoneticiPassword", LicenseManager.EncryptText(passwordList(ComboBox1.SelectedIndex), LicenseManager.CipherKey), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue("AnaMerkezYerelSunucuKullan", flag, RegistryValueKind.DWord)
            DataAccess.RegistryStore.SetValue("AnaMerkezDBPort", port.ToString, RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue("AnaMerkezDBServerName", String.Empty, RegistryValueKind.String)

            ' The change of mode takes effect only after all values are written, and the ribbon is
            ' refreshed to match.
            DataAccess.IsLocalMode = True
            Call UpdateManager.RefreshRibbonStatus(False, True)

        Catch ex As Exception
            ' A SelectedIndex of -1 makes the list indexing throw, and the error lands here as a
            ' 10-second alert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub LoadSettings()
        Try
            Dim myString As String = CStr(DataAccess.RegistryStore.GetValue("AnaMerkezDBName", String.Empty))
            serverList = myString.Split(";"c).ToList

            myString = CStr(DataAccess.RegistryStore.GetValue("AnaMerkezName", String.Empty))
            nameList = myString.Split(";"c).ToList

            myString = CStr(DataAccess.RegistryStore.GetValue("AnaMerkezYoneticiUserName", String.Empty))
            userList = myString.Split(";"c).ToList

            myString = CStr(DataAccess.RegistryStore.GetValue("AnaMerkezYoneticiPassword", String.Empty))
            passwordList = myString.Split(";"c).ToList

            ' The port defaults to 10 when the value is missing.
            port = CInt(DataAccess.RegistryStore.GetValue("AnaMerkezDBPort", 10))
            flag = CBool(DataAccess.RegistryStore.GetValue("AnaMerkezYerelSunucuKullan", False))

            Dim i, j As Integer
            Dim str As String
            ' The loop is bounded by serverList but reads nameList, so nameList needs at least as
            ' many entries as serverList.
            For j = 0 To serverList.Count - 1
                ComboBox1.Items.Add(nameList(j))
            Next
            ' The whole stored name string is compared with each item. If several items match, the
            ' last match stays selected.
            str = CStr(DataAccess.RegistryStore.GetValue("AnaMerkezName", String.Empty))
            For i = 0 To ComboBox1.Items.Count - 1
                If ComboBox1.Items(i) = str Then
                    ComboBox1.SelectedIndex = i
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ' FORM YÜKLENİYOR
    Private Sub ConnectionSettingsForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadSettings()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' The form closes whether or not the save succeeds; SaveSettings reports its own errors.
        Try
            SaveSettings()
        Catch ex As Exception
        Finally
            Close()
        End Try
    End Sub

    Private Sub TestButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TestButton.Click
        Dim cnn As New SqlConnection
        Try
            If flag = False Then
                DataAccess.BaseUrl = "Data Source=" & serverList(ComboBox1.SelectedIndex) & ";Initial Catalog=" & nameList(ComboBox1.SelectedIndex) & ";Persist Security Info=True;User ID=" & userList(ComboBox1.SelectedIndex) & ";Password=" & passwordList(ComboBox1.SelectedIndex) & ";"
            Else
                DataAccess.BaseUrl = "Data Source=" & serverList(ComboBox1.SelectedIndex) & ";Initial Catalog=" & nameList(ComboBox1.SelectedIndex) & ";Persist Security Info=True;Integrated Security=True;"
            End If

            ' The port value becomes the connect timeout in seconds. For example, port 10 appends
            ' "packet size=4096;connect timeout=10;".
            DataAccess.BaseUrl = DataAccess.BaseUrl & "packet size=4096;connect timeout=" & port & ";"

            ' DataAccess.BaseUrl stays set to this test string afterwards, whether or not the
            ' connection opens.
            cnn.ConnectionString = DataAccess.BaseUrl
            cnn.Open()

            GridHelper.ShowErrorAlert(TranslationModule.Translate("Ana Merkez veritabanına başarıyla bağlanıldı"), 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Ana Merkez veritabanına bağlantı başarısız"), 10000)
        Finally
            ' The connection is closed and disposed on both the success and the failure path.
            cnn.Close()
            cnn.Dispose()
        End Try

    End Sub

End Class
