' Loads a form whose fields come from a stored table schema, fills them with values read from the
' database, and on export writes them back as one SQL script. On load, the feature permission and
' schema are checked first, and the form closes if either fails. The schema, the collected
' controls, the domain and the reaction type are all kept in fields that export reuses. Export
' therefore relies on load having completed.
Imports DevExpress.XtraEditors

Public NotInheritable Class ExportForm
    ''' <summary>
    ''' Record id used both to fetch the schema on load and to build the update SQL on export.
    ''' </summary>
    Private yedekkayitid As String = "ykcupncw8q73q4c3c"
    Private yedekkayit As ProcessingState.ColumnLists = Nothing
    Private uyaripaneli As List(Of Control) = New List(Of Control)
    Private domain As String
    Private yedekdosyaaciklama As String
    Private hedefdb As String
    Private tepkimetipi As Integer
    Private bildirimler As List(Of String) = New List(Of String)
    Private yibek As Integer
    Private yazilacak As Boolean

    Public Sub New(tepkime As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Passed on to both the reader fill and the update SQL builder.
        tepkimetipi = tepkime
    End Sub

    Private Sub kyukle(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim spyetki As Integer = 6
            ' Permission 6 is checked against "spyetkiid". Nothing else on the form is loaded if
            ' this check fails.
            If Not MainMenuHelper.IsFeatureAllowed(spyetki, "spyetkiid") Then
                XtraMessageBox.Show(TranslationModule.Translate("Bu işlemi yapmaya yetkili değilsiniz. Gerekli izin: ") & spyetki.ToString & "/" & AppHelper.AppInfo, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            yedekkayit = DataAccess2.GetTableSchema(yedekkayitid)
            ' A schema without fields means the record could not be reached, so the form closes.
            If yedekkayit.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Yedek kaydına ulaşılamadı!"), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            domain = "Sql Server"
            kyukle2()
            uyaripaneli = GridHelper.CollectFormControls(Me, yedekkayit)
            yedekdosyaaciklama = SqlClauseBuilder.BuildArrayValueList(yedekkayitid, yedekkayit.Fields, True)
            ' One blank string is created per collected control, so the list matches the control
            ' count before it is filled.
            bildirimler = DataAccess.CreateBlankStrings(uyaripaneli.Count)
            DataAccess2.FillControlsFromReader(bildirimler, yedekdosyaaciklama, domain, tepkimetipi, String.Empty, 10, Nothing)
            ' The flag is True only for the duration of the control fill.
            yazilacak = True
            GridHelper.FillControlValues(0, Me, uyaripaneli, bildirimler)
            yazilacak = False
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even after an early close or an exception, so the form is always translated.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
        End Try
    End Sub

    Private Sub kyukle2()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub

    Private Function Kontrols() As Boolean
        Try
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub SubeIlet(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            If Not Kontrols() Then Exit Sub

            Dim kayitidlist As New List(Of String)

            ' Builds a single update script from the current control values.
            kayitidlist.Add(CStr(DataAccess2.BuildUpdateSql(Me, Me.yedekkayitid, Me.domain, Me.yedekkayit, uyaripaneli, Me.tepkimetipi, Nothing, Nothing, String.Empty, False, String.Empty)))

            If DataAccess2.RunScriptsWithProgressAndSql(Me, kayitidlist, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                ' The notice appears only when the "gist" setting equals 1; a missing setting
                ' defaults to False.
                If DataAccess.SettingsKey.GetValue("gist", False) = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                End If
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Uzak Listeleme yaparken hata oluştu"), 10000)
            End If
        Catch ex As Exception
            ' Any exception is shown as a timed alert rather than a modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
