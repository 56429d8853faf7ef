' Collects a filter value, a numeric range and up to two sort fields, builds query texts from
' them, and either previews a report bound to the fetched rows or opens a grid window that
' receives the query text. Load runs a feature permission check and then LoadParameters, which
' sets the defaults and reads the range bounds. FilterButton holds shared state for every query
' builder: its Tag carries the chosen filter value and its TabIndex is a flag, where 1 means a
' specific value is required and 0 means all values. DataAccess.IsDirty selects between two forms
' of each query and of each sort field table, and it also decides whether sorting is embedded in
' the query or applied to the rows afterwards. BuildSortExpression can throw
' OperationCanceledException after showing its own message, and the click handlers ignore that
' exception silently.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportParametersForm4
    ''' <summary>
    ''' Filter passed to the constructor. A non-empty value puts LoadParameters into single-value
    ''' mode, with TabIndex set to 1 and the value in FilterButton.Tag.
    ''' </summary>
    Private initialFilter As String
    Private selectedCount As Integer
    ''' <summary>
    ''' Count returned by the compoIDEdit scalar query in LoadParameters. It is shown on
    ''' FilterButton and is passed again to UpdateCountButton whenever the lookup changes.
    ''' </summary>
    Private filterCount As Integer

    ''' <summary>
    ''' Only stores the filter. All loading happens in the Load handler, after the designer controls
    ''' exist.
    ''' </summary>
    Sub New(Optional filter As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        initialFilter = filter

    End Sub

    Private Sub ReportParametersForm4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' When feature 110 is not allowed, the splash screen is closed before the error box so the
        ' box is not left behind it, and then Close is requested.
        Try

            'Security Module
            If MainMenuHelper.IsFeatureAllowed(110, CallerVerifier.GetString2(-1144247508)) = False Then SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate("Bu işlem için yetkiniz bulunmamaktadır!" & vbCr & "İşlem Kodu: ") & 110 & (vbCr & "Kullanıcı: ") & AppHelper.AppInfo, TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Close()

            'Parametreler
            LoadParameters()

            ' The export group and the layout path are used only when both conditions hold. The
            ' default path combines the user name with cache.dat, and RefreshButton later loads a
            ' report layout from that path.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Swiss" Then
                ExportPath.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "cache.dat")
            Else
                ExportGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when the
            ' permission check or loading throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Resets every input to its defaults and re-reads the count and range values. CancelButton
    ''' also calls this method to undo user edits.
    ''' </summary>
    Private Sub LoadParameters()

        Try

            ' The primary sort defaults to the translated "A3" and the secondary sort to blank.
            ' GetSortField compares against the same translated text, so the first run sorts on
            ' one field.
            SecondCombo.EditValue = TranslationModule.Translate("A3")
            FirstCombo.EditValue = String.Empty

            If initialFilter.Length > 0 Then
                FilterButton.Tag = initialFilter
                FilterButton.TabIndex = 1
                FilterButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate("EvcID"))
            Else
                ' ControlTypeName is shared state. Here it holds the count query, and ViewerButton
                ' later overwrites it with BuildQuery's text. If the count is 42, the button reads
                ' "<translated EvcID> | [ 42 ]".
                DataAccess.ControlTypeName = "compoIDEdit"
                filterCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

                FilterButton.Text = String.Format("{0} | [ {1} ]", TranslationModule.Translate("EvcID"), filterCount)
                FilterButton.Tag = String.Empty
                FilterButton.TabIndex = 0
            End If

            ' The same "compoID" key is stored in LastReportPath and in the lookup's Tag, and
            ' BindLookUpFromFile binds the lookup using it.
            AppHelper.LastReportPath = "compoID"

            ReportLookUp.Tag = AppHelper.LastReportPath
            GridHelper.BindLookUpFromFile(ReportLookUp, ReportLookUp.Tag, "Parametre", "Firmanın bağlı olduğu IDyi temsil eder.", String.Empty, False, 12)

            ' Both bounds are decimals read through scalar queries built from the current filter
            ' state. BuildQuery later narrows them by 0.01 at each end.
            ToDate.EditValue = DataAccess2.ExecuteScalarDecimal(BuildToValueQuery())
            FromDate.EditValue = DataAccess2.ExecuteScalarDecimal(BuildFromValueQuery())

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the rows, sorts them when the query did not, adds a second settings table, and
    ''' previews one of three possible reports.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click

        Try

            Cursor = Cursors.WaitCursor

            ' In single-value mode an empty Tag means no value was picked, so the run stops here.
            ' Finally still restores the cursor.
            If FilterButton.Tag.ToString.Length = 0 And FilterButton.TabIndex = 1 Then XtraMessageBox.Show(TranslationModule.Translate("Lütfen EvcID değeri belirtin yada değeri toplu bırakın."), TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub

            Dim dtt As New DataTable
            ' BuildQuery can throw OperationCanceledException through BuildSortExpression, which
            ' has already shown its message, so the empty Catch ends the run quietly.
            dtt = DataAccess2.FillDataTable(BuildQuery(), "dtOdeme")

            Dim rep As XtraReport, xp As SalesSummaryReport2, xsb As SummaryReport2

            ' The non-dirty form of BuildQuery carries no sort. The rows are therefore ordered
            ' here using the comma-joined expression (addPrefix False), and ToTable materialises
            ' that order into a new table.
            If DataAccess.IsDirty = False Then
                Dim dtv As DataView = dtt.DefaultView
                dtv.Sort = BuildSortExpression(False)
                dtt = dtv.ToTable
            End If

            ' The first table is the main data and supplies DataMember. The second comes from
            ' BuildSettingsSummary as dtGidisDetay. Copies are added, so the dataset holds its own
            ' tables.
            Dim ds As New DataSet
            ds.Tables.Add(dtt.Copy())
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "dtGidisDetay").Copy())

            ' Under the same condition as in Load, the report is a layout loaded from ExportPath.
            ' A Nothing result skips the preview without any message.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Swiss" Then
                rep = GridHelper.LoadReportLayout(ExportPath.Text, False)
                If Not rep Is Nothing Then
                    rep.DataSource = ds
                    rep.DataMember = ds.Tables(0).TableName
                    rep.ShowPreview()
                End If
            Else
                ' ReportTypeCheck chooses between the two built-in report classes. Both branches
                ' translate the report before previewing it and write the same log entry with code
                ' 11.
                If ReportTypeCheck.Checked Then

                    xp = New SalesSummaryReport2
                    xp.DataSource = ds
                    xp.DataMember = ds.Tables(0).TableName
                    TranslationModule.TranslateReport(xp)
                    xp.ShowPreview()
                    MainMenuHelper.WriteLog(11, "KAYIT ÖNİZLENDİ")

                Else

                    xsb = New SummaryReport2
                    xsb.DataSource = ds
                    xsb.DataMember = ds.Tables(0).TableName
                    TranslationModule.TranslateReport(xsb)
                    xsb.ShowPreview()
                    MainMenuHelper.WriteLog(11, "KAYIT ÖNİZLENDİ")

                End If
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Joins three display-text parts with "&amp;&amp;", then adds a toolBarRef section with the
    ''' optional filter column and the prefixed sort, then a row with the To and From values. Unlike
    ''' BuildQuery, the range is not narrowed by 0.01 here.
    ''' </summary>
    Private Function BuildSummaryQuery() As String

        Dim strsel As String = String.Empty
        ' An extra fromCheck=False row is appended only when SummaryCheck is unchecked.
        If SummaryCheck.Checked = False Then strsel = "<row><column colId=""fromCheck"" action=""set value"" value=""False""/></row>"

        Return "" + MainMenuHelper.BuildDisplayText("ambar", CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) + "&&" +
               MainMenuHelper.BuildDisplayText("sube", CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) + "&&" +
               MainMenuHelper.BuildDisplayText("projeID", CallerVerifier.GetString2(-1144184623), MainMenuHelper.FeatureFourEnabled, String.Empty) + ";<toolBarRef><row>" &
               IIf(FilterButton.TabIndex = 0, String.Empty, "<column colId=""ResetParamButtonText"" action=""set value"" value=""" & FilterButton.Tag & """/>") &
               BuildSortExpression(True) &
               "</toolBarRef><row><column colId=""RangeText"" action=""set value"" value=""" &
               AppHelper.NormalizeDecimalPoint(ToDate.EditValue) &
               """/><column colId=""RangeStartText"" action=""set value"" value=""" &
               AppHelper.NormalizeDecimalPoint(FromDate.EditValue) &
               """/></row>" &
               strsel
    End Function

    ''' <summary>
    ''' Builds the main data query in one of two forms, chosen by IsDirty. Only the dirty form
    ''' appends the prefixed sort at the end. The other form leaves sorting to RefreshButton. Both
    ''' forms narrow the range inward: a To of 100 and a From of 10 are written as 99.99 and 10.01
    ''' after NormalizeDecimalPoint.
    ''' </summary>
    Private Function BuildQuery() As String

        Dim strsel As String = String.Empty
        ' The single-line Else binds to the inner If. When SummaryCheck is checked, strsel stays
        ' empty. When it is unchecked, the dirty form adds WEBPrintCheck=True and the other form
        ' adds fromCheck=False.
        If SummaryCheck.Checked = False Then If DataAccess.IsDirty = True Then strsel = "<row><column colId=""WEBPrintCheck"" action=""set value"" value=""True""/></row>" Else strsel = "<row><column colId=""fromCheck"" action=""set value"" value=""False""/></row>"

        If DataAccess.IsDirty = True Then
            Return "" + MainMenuHelper.BuildDisplayText("ambar", CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText("sube", CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText("projeID", CallerVerifier.GetString2(-1144184623), MainMenuHelper.FeatureFourEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142170108), "Letter", MainMenuHelper.FeatureThreeEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142169629), "Legal", MainMenuHelper.FeatureThreeEnabled, String.Empty) + CallerVerifier.GetString2(-1142169616) +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142169667), CallerVerifier.GetString2(-1144315958), MainMenuHelper.FeatureThreeEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142169704), CallerVerifier.GetString2(-1144181396), MainMenuHelper.FeatureEightEnabled, String.Empty) + CallerVerifier.GetString2(-1142169750) &
                   IIf(FilterButton.TabIndex = 0, String.Empty, "<column colId=""ResetParamButtonText"" action=""set value"" value=""" & FilterButton.Tag & """/>") &
                   CallerVerifier.GetString2(-1144361774) &
                   CallerVerifier.GetString2(-1142183111) &
                   AppHelper.NormalizeDecimalPoint(ToDate.EditValue - 0.01) &
                   CallerVerifier.GetString2(-1142182672) &
                   AppHelper.NormalizeDecimalPoint(FromDate.EditValue + 0.01) &
                   CallerVerifier.GetString2(-1144155616) &
                   strsel &
                   BuildSortExpression(True)

        Else
            Return "" + MainMenuHelper.BuildDisplayText("ambar", CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText("sube", CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText("projeID", CallerVerifier.GetString2(-1144184623), MainMenuHelper.FeatureFourEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142170108), "Letter", MainMenuHelper.FeatureThreeEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142169629), "Legal", MainMenuHelper.FeatureThreeEnabled, String.Empty) + CallerVerifier.GetString2(-1142169616) +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142169667), CallerVerifier.GetString2(-1144315958), MainMenuHelper.FeatureThreeEnabled, String.Empty) + "&&" +
                   MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142169704), CallerVerifier.GetString2(-1144181396), MainMenuHelper.FeatureEightEnabled, String.Empty) + CallerVerifier.GetString2(-1142182775) &
                   IIf(FilterButton.TabIndex = 0, String.Empty, "<column colId=""ResetParamButtonText"" action=""set value"" value=""" & FilterButton.Tag & """/>") &
                   CallerVerifier.GetString2(-1144157973) &
                   CallerVerifier.GetString2(-1142179391) &
                   AppHelper.NormalizeDecimalPoint(ToDate.EditValue - 0.01) &
                   """/><column colId=""RangeStartText"" action=""set value"" value=""" &
                   AppHelper.NormalizeDecimalPoint(FromDate.EditValue + 0.01) &
                   """/></row>" &
                   strsel

        End If
    End Function

    ''' <summary>
    ''' Wraps the optional filter column between a fixed opening and closing text, picked by
    ''' IsDirty. The closing text for each mode is the same one that BuildToValueQuery uses.
    ''' </summary>
    Private Function BuildFromValueQuery() As String
        If DataAccess.IsDirty = True Then
            Return CallerVerifier.GetString2(-1142179436) &
                   IIf(FilterButton.TabIndex = 0, String.Empty, "<column colId=""ResetParamButtonText"" action=""set value"" value=""" & FilterButton.Tag & """/>") &
                   CallerVerifier.GetString2(-1144954948)
        Else
            Return CallerVerifier.GetString2(-1142193817) &
                   IIf(FilterButton.TabIndex = 0, String.Empty, "<column colId=""ResetParamButtonText"" action=""set value"" value=""" & FilterButton.Tag & """/>") &
                   CallerVerifier.GetString2(-1144100262)
        End If
    End Function

    ''' <summary>
    ''' Counterpart of BuildFromValueQuery for the upper bound. LoadParameters calls it first and
    ''' assigns its result to ToDate.
    ''' </summary>
    Private Function BuildToValueQuery() As String
        If DataAccess.IsDirty = True Then
            Return CallerVerifier.GetString2(-1142191414) &
                   IIf(FilterButton.TabIndex = 0, String.Empty, "<column colId=""ResetParamButtonText"" action=""set value"" value=""" & FilterButton.Tag & """/>") &
                   CallerVerifier.GetString2(-1144954948)
        Else
            Return CallerVerifier.GetString2(-1142189372) &
                   IIf(FilterButton.TabIndex = 0, String.Empty, "<column colId=""ResetParamButtonText"" action=""set value"" value=""" & FilterButton.Tag & """/>") &
                   CallerVerifier.GetString2(-1144100262)
        End If
    End Function

    ''' <summary>
    ''' SecondCombo gives the primary sort field and SecondCheck its direction. FirstCombo gives the
    ''' secondary field and FirstCheck its direction. A secondary field without a primary one shows
    ''' an error and cancels the run. addPrefix is True when the result is embedded in a query
    ''' text.
    ''' </summary>
    Private Function BuildSortExpression(addPrefix As Boolean) As String

        Try

            Dim firstField As String = String.Empty
            Dim secondField As String = String.Empty
            ' SecondCombo supplies the primary field and FirstCombo the secondary one, despite the
            ' local variable names.
            firstField = GetSortField(SecondCombo)
            secondField = GetSortField(FirstCombo)

            If secondField.Length > 0 And firstField.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The Catch filter at the end lets this exception pass up to the click handlers,
                ' which ignore it because the message has already been shown.
                Throw New OperationCanceledException()
            End If

            Dim sortText As String
            If firstField.Length > 0 Then
                ' The prefix is added only when the text is embedded in a query. SecondCheck
                ' chooses which of the two direction suffixes follows the field.
                sortText = IIf(addPrefix, CallerVerifier.GetString2(-1144148638), String.Empty) & firstField & IIf(SecondCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                ' With no primary field there is no sort at all. The invalid case of a secondary
                ' field without a primary one has already been handled above.
                Return String.Empty
            End If

            ' The secondary field is appended only after a primary one exists, joined with "&&" in
            ' query text and with a comma for DataView.Sort.
            If secondField.Length > 0 Then sortText = sortText + (IIf(addPrefix, "&&", ",") & secondField & IIf(FirstCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))

            Return sortText

        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            ' Any other error is shown as an alert and turns into an empty sort, so the query or
            ' the DataView stays unsorted instead of failing.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Maps the translated text shown in a combo to a field name, using a separate table for each
    ''' IsDirty mode. A blank or unknown value falls to Case Else and returns empty, which
    ''' BuildSortExpression treats as no field.
    ''' </summary>
    Private Function GetSortField(sender As DevExpress.XtraEditors.ComboBoxEdit) As String

        If DataAccess.IsDirty = True Then

            Select Case sender.EditValue

                Case TranslationModule.Translate("A4")
                    Return CallerVerifier.GetString2(-1142187472)

                Case TranslationModule.Translate("A3")
                    Return CallerVerifier.GetString2(-1142187027)

                Case TranslationModule.Translate("Letter")
                    Return CallerVerifier.GetString2(-1142187020)

                Case TranslationModule.Translate("Legal")
                    Return CallerVerifier.GetString2(-1142187053)

                Case TranslationModule.Translate("Executive")
                    Return CallerVerifier.GetString2(-1142187104)

                Case TranslationModule.Translate("Folio")
                    Return CallerVerifier.GetString2(-1142187117)

                Case TranslationModule.Translate("Envelope")
                    Return CallerVerifier.GetString2(-1142187188)

                Case Else
                    Return String.Empty

            End Select
        Else

            ' In this mode, A4, Letter, Legal and Envelope map to their own literal names. These
            ' names are the fields that DataView.Sort uses in RefreshButton.
            Select Case sender.EditValue

                Case TranslationModule.Translate("A4")
                    Return "A4"

                Case TranslationModule.Translate("A3")
                    Return CallerVerifier.GetString2(-1144046671)

                Case TranslationModule.Translate("Letter")
                    Return "Letter"

                Case TranslationModule.Translate("Legal")
                    Return "Legal"

                Case TranslationModule.Translate("Executive")
                    Return CallerVerifier.GetString2(-1142187223)

                Case TranslationModule.Translate("Folio")
                    Return CallerVerifier.GetString2(-1142187252)

                Case TranslationModule.Translate("Envelope")
                    Return "Envelope"

                Case Else
                    Return String.Empty

            End Select

        End If

    End Function

    Private Sub ViewerButton_Click(sender As Object, e As EventArgs) Handles ViewerButton.Click

        Try

            Cursor = Cursors.WaitCursor

            ' This is the same single-value guard as in RefreshButton. Without it, a query with an
            ' empty ResetParamButtonText value would be sent.
            If FilterButton.Tag.ToString.Length = 0 And FilterButton.TabIndex = 1 Then XtraMessageBox.Show(TranslationModule.Translate("Lütfen EvcID değeri belirtin yada değeri toplu bırakın."), TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub

            ' The query is stored in the shared ControlTypeName and passed to the grid form from
            ' there. In the non-dirty form the query carries no sort.
            DataAccess.ControlTypeName = BuildQuery()
            Dim wrt As New List(Of String), wrtFormat As New List(Of String)

            wrt.Add("Photoshop Files|*.psd|Adobe PDF Dosyaları (*.pdf)|*.pdf|PNG (*.png)|*.png|GIF (*.gif)|*.gif|PhotoShop Files(*.psd)|*.psd|TGA Files (*.tga)|*.tga|TIFF (*.tif;*.tiff)|*.tif;*.tiff|BMP (*.bmp)|*.bmp|JPEG File Interchange Format (*.jpg)|*.jpg")
            wrtFormat.Add("Parametre")

            ' A new grid form is created and owned only when ActivateOwnedForm returns False for
            ' this title.
            If Not FormLauncher.ActivateOwnedForm(Me, "Alıcı Makbuz Listesi") Then
                Dim frmdf As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Alıcı Makbuz Listesi"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, wrt, wrtFormat, Nothing, Nothing, Nothing)
                AddOwnedForm(frmdf)
                frmdf.Show()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the check editor's label in step with its value. This check sets the direction of the
    ''' primary sort.
    ''' </summary>
    Private Sub SecondCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondCheck.EditValueChanged

        AppHelper.UpdateCheckLabel(SecondCheck)

    End Sub

    ''' <summary>
    ''' Keeps the check editor's label in step with its value. This check sets the direction of the
    ''' secondary sort.
    ''' </summary>
    Private Sub FirstCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstCheck.EditValueChanged

        AppHelper.UpdateCheckLabel(FirstCheck)

    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click

        ' Restores the defaults and repeats the count and range queries, so any filter chosen in
        ' the dialog is discarded.
        LoadParameters()

    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click

        ' The button itself is handed to the selection dialog, and the query builders afterwards
        ' read its Tag and TabIndex. A form shown with ShowDialog is not disposed on close, so
        ' Dispose is called explicitly.
        Dim frm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, FilterButton, TranslationModule.Translate("EvcID"), Nothing)
        AddOwnedForm(frm)
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click

        ' The browse result replaces ExportPath, which RefreshButton uses as the layout file path.
        ExportPath.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), ExportPath.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)

    End Sub

    Private Sub ReportTypeCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ReportTypeCheck.CheckedChanged

        ' Only under the export condition does switching the report type swap the layout file
        ' between two names under the user folder. Otherwise the path is left unchanged.
        If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Swiss" Then
            If ReportTypeCheck.Checked Then
                ExportPath.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142186779))
            Else
                ExportPath.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "cache.dat")
            End If
        End If

    End Sub

    Private Sub ReportLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles ReportLookUp.EditValueChanged

        ' Refreshes FilterButton from the lookup's new value, passing the count loaded in
        ' LoadParameters.
        MainMenuHelper.UpdateCountButton(ReportLookUp, FilterButton, filterCount)

    End Sub

End Class
