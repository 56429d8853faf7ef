' Loads one configuration record into the form's editors and writes it back when the user
' generates. On load it checks feature 45 and the license, reads the schema of the configuration
' table, builds a field list from it and fills the editors from that record. The load and the save
' both use the same control list, schema and row count. The position of each control in that list
' pairs it with a loaded value in lstResControl. A successful save reloads the license state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Form di configurazione modalita' voucher di sistema
''' </summary>
Public Class GeneratorForm

    ''' <summary>
    ''' Table name used for the schema lookup, the count query, the field list and the update
    ''' statement.
    ''' </summary>
    Private cConfigFileName As String = CallerVerifier.GetString2(-1144329556)

    ''' <summary>
    ''' Custom configuration record for this setting form
    ''' </summary>
    Private rowSetup As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    ''' <summary>
    ''' Editors bound to record fields. The load replaces this list with the one from
    ''' CollectFormControls, so the save uses that list.
    ''' </summary>
    Private lstControlsSetting As List(Of Control) = New List(Of Control)
    Private cStrSezioneConfig As String
    Private cStrCustViewName As String
    ''' <summary>
    ''' Row count passed to both the reader and the update builder. It is set to 1 on load, so the
    ''' form handles a single record.
    ''' </summary>
    Private nViewRows As Integer

    ''' <summary>
    ''' One string per control, in the same order as lstControlsSetting.
    ''' </summary>
    Private lstResControl As List(Of String) = New List(Of String)
    ''' <summary>
    ''' True only while loaded values are being written into the editors.
    ''' </summary>
    Private _modificheForm As Boolean

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Seeds the list with five editors and sets a view name. Both are overwritten later in the
    ''' load.
    ''' </summary>
    Private Sub setControlEnabled()

        cStrCustViewName = CallerVerifier.GetString2(-1142358415)

        lstControlsSetting.Add(PageCountEdit)
        lstControlsSetting.Add(LimitEdit)
        lstControlsSetting.Add(FullRunCheck)
        lstControlsSetting.Add(FlagCheck)
        lstControlsSetting.Add(ExportCheck)

    End Sub

    Private Sub GeneratorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try

            ' Feature 45 is checked here, and the same number is shown in the error text.
            If Not MainMenuHelper.IsFeatureAllowed(45, CallerVerifier.GetString2(-1144247508)) Then

                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 45 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()

            End If

            If Not AppHelper.IsLicenseValid Then

                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 45 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()

            End If

            ' A schema with no Fields closes the form before any query runs.
            rowSetup = DataAccess2.GetTableSchema(cConfigFileName)

            If rowSetup.Fields Is Nothing Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()
                Exit Sub

            End If

            cStrSezioneConfig = CallerVerifier.GetString2(-1144475816)

            setControlEnabled()
            fill_Form()

            ' From here on, the controls matched to the schema replace the five seeded editors.
            lstControlsSetting = GridHelper.CollectFormControls(Me, rowSetup)

            ' Builds a count query for the table. When it returns 0, BaseUrl falls back to a fixed
            ' string instead.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144325981) & cConfigFileName
            If DataAccess.ExecuteScalarInt(DataAccess.BaseUrl, 30) = 0 Then
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1142358067)
            End If

            nViewRows = 1

            ' Replaces the earlier view name with a field list built from the schema.
            cStrCustViewName = SqlClauseBuilder.BuildArrayValueList(cConfigFileName, rowSetup.Fields, True)

            ' Creates one blank slot per control, for example five empty strings for five
            ' controls, so the reader has a place for each value.
            lstResControl = DataAccess.CreateBlankStrings(lstControlsSetting.Count)
            DataAccess2.FillControlsFromReader(lstResControl, cStrCustViewName, cStrSezioneConfig, nViewRows, String.Empty, 10, Nothing)

            ' The flag brackets the fill so that values set by code can be told apart from user
            ' edits.
            _modificheForm = True

            GridHelper.FillControlValues(0, Me, lstControlsSetting, lstResControl)
            _modificheForm = False

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The form is translated whether the load succeeded, failed or closed early.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub

    Private Sub fill_Form()

        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Chiude il form senza salvare
    ''' </summary>
    Private Sub ExitItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExitItem.ItemClick

        Me.Close()
    End Sub

    ''' <summary>
    ''' Competa il controllo sui valori in maschera prima di inviarli in DBMS
    ''' </summary>
    Private Function checkValoriOK() As Boolean

        Try

            Return True

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Sub GenerateItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GenerateItem.ItemClick

        Try

            ' Validation gate. Nothing is written when it returns False.
            If Not checkValoriOK() Then

                Exit Sub

            End If

            Dim lstParametri As List(Of String) = New List(Of String)
            ' The update is built from the same controls, schema and row count as the load, so
            ' field order matches.
            lstParametri.Add(CStr(DataAccess2.BuildUpdateSql(Me, cConfigFileName, cStrSezioneConfig, rowSetup, lstControlsSetting, nViewRows, Nothing, Nothing, String.Empty, False, String.Empty)))

            ' On success, the license state is reloaded so the new settings take effect. On
            ' failure, a timed alert is shown with 10000 as its duration argument.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, lstParametri, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                MainMenuHelper.LoadLicenseState()

                GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1142358237)))

            Else

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142374158)), 10000)

            End If


        Catch ex As Exception
            ' Errors from building or running the update are shown and the form stays open.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
