' Imports products and categories from a WooCommerce store through WooCommerceNET, turns them into
' script lines run through DataAccess2, and can also download product images to a local folder.
' The three handlers that talk to the store share the same gate: RemoteSync.IsDisabled must be
' False, DatabaseHelper.p_Sub_SubCarpetas must equal 2, and a RestAPI is then built from the
' WebSiteAdd, ConsumerKey and ConsumerSecret settings. PickFolderButton_Click shows products in a
' RowSelectionForm that receives PickFolderButton, and StartSyncButton_Click and
' ExportButton_Click later read that button's Tag as a comma-separated filter. ImportedCsv is
' shared form state: the sync fills it and ShowLogMenuItem_Click replays it into the log grid.
' Progress and log lines go to ProgressBar and ProductGridView.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Public NotInheritable Class ProductImportForm
#Region "Version Preparada para siguientes desarrollos"
    Dim Grid1Identifier As String = String.Empty
    Dim prestashopfolderStigma As String()
    ''' <summary>
    ''' Reused in StartSyncButton_Click as scratch for each generated script line just before it is
    ''' added to ImportedCsv, so only the last line built remains after a run.
    ''' </summary>
    Dim Grid1FolderID As String
    ''' <summary>
    ''' Script lines built by StartSyncButton_Click; cleared after the user confirms a run and
    ''' otherwise kept, so ShowLogMenuItem_Click can replay the last run's lines, including a run
    ''' that stopped partway.
    ''' </summary>
    Dim ImportedCsv As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Prefix placed before some generated lines; StartSyncButton_Click resets it before each loop
    ''' that uses it.
    ''' </summary>
    Dim Separador As String
    Dim inicialRow As Integer = 0
    Dim FinalRow As Integer = 0
    Dim GridView1InitialRowHandle As Integer = 0
    Dim GridView1FinaldRowHandle As Integer = 0
    Dim cargaMasiva As Integer = 0
    Dim ColumnaTablaFinal As DataTable
    ''' <summary>
    ''' Set from DatabaseHelper.BuildRecordText(0, String.Empty) by the sync and selection handlers;
    ''' an empty result stops either run before any product request.
    ''' </summary>
    Dim SearchString As String

#End Region

    ''' <summary>
    ''' Tests the connection with the same record text the store handlers use as their gate; any
    ''' exception is shown through ShowTimedAlert instead of escaping the click.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            DatabaseHelper.TestConnection(DatabaseHelper.BuildRecordText(0, String.Empty), True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a single EntryEditForm3 owned by this form: ActivateOwnedForm is tried first, and a
    ''' new instance is created and owned only when it returns False. Exceptions are caught and
    ''' ignored here, so a failure to open the form does not stop Load.
    ''' </summary>
    Private Sub OpenEntryForm()
#Region "AddOwnedForm"
        Try
            If FormLauncher.ActivateOwnedForm(Me, "EntryEditForm3") Then
            Else
                Dim Form = New EntryEditForm3()
                Me.AddOwnedForm(Form)
                Form.Show()
            End If
        Catch ex As Exception
        End Try

#End Region
    End Sub

    ''' <summary>
    ''' Loads settings before anything reads DatabaseHelper values, then fills the two text edits
    ''' and binds both lookups. When LineSeparator is empty, the wait form is closed, an error box
    ''' is shown and the entry form opens, but loading continues. TranslateForm sits in Finally, so
    ''' the form is translated even after an error, which is both logged to the grid and shown as an
    ''' alert.
    ''' </summary>
    Private Sub ProductImportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            DatabaseHelper.LoadSettings()
            OutputFolderEdit.Text = DatabaseHelper.MiCategoriaPrestashop
            SiteUrlEdit.Text = DatabaseHelper.LineSeparator


            If DatabaseHelper.LineSeparator = String.Empty Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No ha configurado la ID de la Plantilla Referencia para las imagenes pequeñas"), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call OpenEntryForm()
            End If

            StatusLookUp.Tag = "" & DataAccess.FormatLabelText("StatusLookUp", "", False) & ""
            ' The value member given here matches the Else branch of GetRateColumnName, the column
            ' the sync and selection handlers later read from StatusLookUp.
            GridHelper.BindLookUpFromFile(StatusLookUp, StatusLookUp.Tag, "", "ObtnerColumnaPorCategoria(Grid1FolderID)", "", False, 12)

            CategoryLookUp.Tag = "CKEDITOR.replace( 'ps_legend',{toolbar : [{ name: " & DataAccess.FormatLabelText("", String.Empty, False) & " }]"
            GridHelper.BindLookUpFromFile(CategoryLookUp, CategoryLookUp.Tag, "", "", String.Empty, False, 12)

            ' An empty Tag together with TabIndex 0 means no filter; the sync and export handlers
            ' only filter products when Tag is non-empty.
            PickFolderButton.Tag = String.Empty
            PickFolderButton.TabIndex = 0


        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ProductGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Compares only row counts: two Nothing tables count as equal, equal counts give True and
    ''' different counts give False. If exactly one table is Nothing, the Rows access throws and the
    ''' Catch returns False, so (Nothing, empty table) gives False.
    ''' </summary>
    Private Function IsEqualDataTable(dt1 As DataTable, dt2 As DataTable) As Boolean
        Try
            If (dt1 Is Nothing And dt2 Is Nothing) Then
                Return True
            End If
            If (Not (dt1.Rows.Count = dt2.Rows.Count)) Then
                Return False
            Else
                IsEqualDataTable = True
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Chooses the StatusLookUp column by MainMenuHelper.EditionName; its value is divided by 100
    ''' and passed to BuildProductDataSet. Any edition not listed falls back to the same column as
    ''' Venezuela.
    ''' </summary>
    Private Function GetRateColumnName() As String
        Select Case MainMenuHelper.EditionName
            Case "Venezuela"
                Return "ObtnerColumnaPorCategoria(Grid1FolderID)"
            Case "Colombia"
                Return "ObtenerSKuPorID"
            Case "Panama"
                Return ""
            Case Else
                Return "ObtnerColumnaPorCategoria(Grid1FolderID)"
        End Select
    End Function

    ''' <summary>
    ''' Full sync. It checks the gates and both lookups, fetches all products, optionally narrows
    ''' them to the ids in PickFolderButton.Tag, and asks for confirmation. It then fetches
    ''' categories and appends script lines to ImportedCsv in a fixed order: category rows,
    ''' top-level categories, second-level then third-level categories, product rows,
    ''' product-category paths, then two more product tables. One of two DataAccess2 runners
    ''' executes them, followed by RunSyncAsync and SetCategorySlugsToIdsAsync. Every early Exit Sub
    ''' still passes through Finally.
    ''' </summary>
    Private Async Sub StartSyncButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartSyncButton.Click
        Dim IsLocal As Boolean
        Dim restAPI As RestAPI
        Dim _wc As WCObject
        Dim FilteredByCategory As Boolean
        Dim cl As DateTime
        Dim pl As List(Of Product)
        Dim trts As TimeSpan
        Dim intPl As Integer
        Dim rep As List(Of String)
        Dim TempData As List(Of Product)
        Dim RowCount As Integer
        Dim Categories As List(Of ProductCategory)
        Dim CategoryTable As DataTable
        Dim SubCategoryLines As List(Of String)
        Dim SecondPrefix As String
        Dim Level As Integer
        Dim ParentId As Integer
        Dim ParentRow As DataRow
        Dim ProductData As DataSet
        Dim ProductTable As DataTable
        Dim ProductCategoryTable As DataTable
        Dim LevelPath As String
        Dim SecondTable As DataTable
        Dim ThirdTable As DataTable
        Dim Affected As Integer

        ' Disabled here and re-enabled only in Finally, so a second click cannot start an
        ' overlapping run while the awaits below yield to the UI.
        StartSyncButton.Enabled = False
        Try
            If RemoteSync.IsDisabled Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not (DatabaseHelper.p_Sub_SubCarpetas = 2) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Lamentablemente, esta opción no está disponible en el Info. Sistema. Command line Ventas 2 SERVER now", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            GridHelper.BindNoteColumn(ProductGrid, ProductGridView, False)
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Call GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Conexion a WooComerce"), ProductGridView, Nothing, String.Empty, False)
            ' SetFlagAsync(False) must succeed before any API call; on False the handler itself
            ' shows nothing and ends.
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Exit Sub

            'obtener una conexión a la API
            IsLocal = True
            ' IsLocal starts True and becomes False when the lowercased WebSiteAdd passes this
            ' Contains test; it is the last argument to RestAPI.
            If DataAccess.SettingsKey.GetValue("WebSiteAdd", String.Empty).ToLower.Contains("") Then
                IsLocal = False
            End If
            restAPI = New RestAPI(DataAccess.SettingsKey.GetValue("WebSiteAdd", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerKey", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerSecret", String.Empty), IsLocal)
            'Crea objeto para todos los endpoinds
            _wc = New WCObject(restAPI)

            ' An empty record text stops the run after the connection object is built but before
            ' any product request.
            SearchString = DatabaseHelper.BuildRecordText(0, String.Empty)
            If SearchString = String.Empty Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            FilteredByCategory = False
            cl = Now()
            Call GridHelper.AddTimestampedLogRow("Cargando Productos de API", ProductGridView, Nothing, String.Empty, False)
            ' GetProductsAsync is called with 100 here and in the other two store handlers; the
            ' time from cl to its return is logged rounded to three decimals, so 2.34567 seconds
            ' logs as 2.346.
            pl = Await WooCommerceSync.GetProductsAsync(_wc, 100)
            trts = Now.Subtract(cl)
            GridHelper.AddTimestampedLogRow("Productos Cargados: " & pl.Count.ToString & " en " & Math.Round(trts.TotalSeconds, 3).ToString, ProductGridView, Nothing, String.Empty, False)

            intPl = pl.Count

            ' Zero products only raises an alert; the run still reaches the confirmation below.
            If intPl = 0 Then
                GridHelper.ShowTimedAlert("No se pudieron Recuperar los Productos de la API", 10000)
            ElseIf PickFolderButton.Tag.Length = 0 And (PickFolderButton.TabIndex = 1) Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Imprimiendo Imagenes para la categoria seleccionada: "), ProductGridView, Nothing, String.Empty, False)
            ElseIf PickFolderButton.Tag.Length > 0 Then

                ' Tag is split on commas, so "12,40" yields two entries, and only products whose
                ' id matches one of them are kept. FilteredByCategory then changes which extra
                ' lines are written and which runner executes the script.
                rep = PickFolderButton.Tag.ToString.Split(","c).ToList

                GridHelper.AddTimestampedLogRow("Encontrada(s) ⇲ " & rep.Count.ToString & " Categoria(s) Asociada(s)", ProductGridView, Nothing, String.Empty, False)
                TempData = New List(Of Product)
                For Each i In pl
                    If rep.Contains(i.id.Value) Then
                        TempData.Add(i)
                    End If
                Next

                pl = TempData
                FilteredByCategory = True
                GridHelper.AddTimestampedLogRow("Validando Categorías y obteniendo productos según lo elegido en el movimiento recopilador de fotos: " & pl.Count.ToString, ProductGridView, Nothing, String.Empty, False)
            End If

            SplashScreenManager.CloseForm(False)
            ' Only an explicit Yes continues; No, Cancel or closing the box ends the run, and No
            ' is the default button. The count shown is intPl, taken before any filtering.
            If Not (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("" & CStr(intPl) & ""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ' The bar is reset to a fixed 0 to 15 range here and later passed to the script
            ' runner.
            ProgressBar.Properties.Maximum = 15
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            CancelButton.Visible = True
            CancelButton.Text = TranslationModule.Translate("")
            Me.Refresh()
            ' Clearing happens only after confirmation, so a declined run leaves the previous
            ' run's lines available to ShowLogMenuItem_Click.
            ImportedCsv.Clear()
            RowCount = 0

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)
            Categories = New List(Of ProductCategory)
            GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
            cl = Now()
            Categories = Await WooCommerceSync.GetCategoriesAsync(_wc, 100)
            trts = Now.Subtract(cl)
            GridHelper.AddTimestampedLogRow("" & CStr(Categories.Count) & "" & Math.Round(trts.TotalSeconds, 3).ToString, ProductGridView, Nothing, String.Empty, False)

            ' A Nothing table ends the run with only a log line; every level lookup below uses
            ' this table.
            CategoryTable = WooCommerceSync.BuildCategoryTable(Categories)
            If CategoryTable Is Nothing Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)

            ' With IncludeCategoriesCheck on, three fixed lines lead the script list.
            If IncludeCategoriesCheck.Checked Then
                ImportedCsv.Add("")
                ImportedCsv.Add("")
                ImportedCsv.Add("")
            End If

            ' DoEvents lets a pending Cancel click run. CancelButton_Click sets the text to the
            ' translated "Copiar Grid1", which this comparison detects; the same check repeats
            ' after each long stage.
            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate("Copiar Grid1") Then Exit Sub

            RowCount = 0
            ' The IsDirty and FilteredByCategory lines bracket each BuildNamedValueRows block, and
            ' an unfiltered run gets one extra line before each block.
            If DataAccess.IsDirty Then ImportedCsv.Add("")
            If Not FilteredByCategory Then ImportedCsv.Add("")
            ' A False result ends the run before anything is executed, since the runners are only
            ' reached at the very end.
            If Not DataAccess.BuildNamedValueRows(CategoryTable, "", ImportedCsv, ProductGridView, RowCount, True) Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow("" & RowCount.ToString, ProductGridView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate("Copiar Grid1") Then Exit Sub

            DataAccess.AddIntColumn(CategoryTable, "", -1, False, 0, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            Separador = ""
            ' Rows whose checked value is 0 are written first and marked with 1, so every
            ' top-level line precedes deeper ones; each name goes through TruncateWithWarning with
            ' a limit of 50.
            For Each row As DataRow In CategoryTable.Rows
                If row("") = 0 Then
                    Grid1FolderID = Separador & row("") & "" & AppHelper.TruncateWithWarning(CStr(row("")), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & ""
                    ImportedCsv.Add(Grid1FolderID)
                    row.BeginEdit()
                    row("") = 1
                    row.EndEdit()
                End If
            Next
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            SubCategoryLines = New List(Of String)
            If DataAccess.IsDirty Then ImportedCsv.Add("")
            Separador = ""
            SecondPrefix = ""
            ' Rows with a positive value are classified by climbing parents with Rows.Find, which
            ' requires CategoryTable to carry a primary key.
            For Each row As DataRow In CategoryTable.Rows
                If row("") > 0 Then
                    Level = 1
                    ParentId = CInt(row(""))
                    ' Level starts at 1 and rises for each parent found, stopping when a parent is
                    ' missing or Level reaches 3. Example: row C whose parent B and grandparent A
                    ' are both found gives 3; if B is found but its parent is not, 2; if B is
                    ' missing, Level stays 1 and the row writes nothing. Deeper rows still stop at
                    ' 3.
                    Do
                        ParentRow = CategoryTable.Rows.Find(ParentId)
                        If ParentRow IsNot Nothing Then
                            Level += 1
                            ParentId = CInt(ParentRow(""))
                        End If
                    Loop Until ParentRow Is Nothing Or Level = 3

                    ' Level 2 lines go straight into ImportedCsv while Level 3 lines wait in
                    ' SubCategoryLines, so all second-level lines come before any third-level line
                    ' whatever the table order; each row gets its level written back.
                    If Level = 2 Then
                        Grid1FolderID = Separador & row("") & "" & AppHelper.TruncateWithWarning(CStr(row("")), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "" & row("") & ""
                        ImportedCsv.Add(Grid1FolderID)
                        row.BeginEdit()
                        row("") = Level
                        row.EndEdit()
                    ElseIf Level = 3 Then
                        Grid1FolderID = SecondPrefix & row("") & "" & AppHelper.TruncateWithWarning(CStr(row("")), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & "" & row("") & ""
                        SubCategoryLines.Add(Grid1FolderID)
                        row.BeginEdit()
                        row("") = Level
                        row.EndEdit()
                    End If
                End If
            Next
            If DataAccess.IsDirty Then ImportedCsv.Add("")
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            For index = 0 To SubCategoryLines.Count - 1
                ImportedCsv.Add(SubCategoryLines(index))
            Next
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            ' The StatusLookUp value from GetRateColumnName is divided by 100 before CDec, so 7.5
            ' gives 0.075. The three checkboxes and both lookup values pass through unchanged;
            ' both lookups were validated above before CInt converts them.
            ProductData = WooCommerceSync.BuildProductDataSet(pl, CDec(StatusLookUp.GetColumnValue(GetRateColumnName()) / 100), IncludeVariationsCheck.Checked, IncludeImagesCheck.Checked, ShowOnlyActiveCheck.Checked, CInt(CategoryLookUp.EditValue), CInt(StatusLookUp.EditValue))
            If ProductData Is Nothing Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            ProductTable = ProductData.Tables("")
            If ProductTable Is Nothing Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")
            If Not FilteredByCategory Then ImportedCsv.Add("")
            If Not DataAccess.BuildNamedValueRows(ProductTable, "", ImportedCsv, ProductGridView, RowCount, True) Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow("" & RowCount.ToString, ProductGridView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            Application.DoEvents()
            If CancelButton.Text = TranslationModule.Translate("Copiar Grid1") Then Exit Sub

            RowCount = 0
            If Not FilteredByCategory Then ImportedCsv.Add("")

            ' BuildCategoryTable is given the product list here, producing the per-product
            ' category rows whose paths are built below.
            ProductCategoryTable = WooCommerceSync.BuildCategoryTable(pl)
            If ProductCategoryTable Is Nothing Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)
            If Not DataAccess.BuildNamedValueRows(ProductCategoryTable, "", ImportedCsv, ProductGridView, RowCount, False) Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow("" & RowCount.ToString, ProductGridView, Nothing, String.Empty, False)

            Separador = ""
            LevelPath = String.Empty
            ' Each path starts with the tag of the row's own category, then adds tags of ancestors
            ' while the parent id is positive, skipping ancestors whose checked value is 4 or
            ' more. The climb also stops at a parent not found, and the last character is dropped
            ' before the line is added. A category id absent from CategoryTable leaves ParentRow
            ' Nothing, and the resulting exception ends the run in the Catch.
            For Each item As Object In ProductCategoryTable.Rows
                ParentRow = CategoryTable.Rows.Find(item(""))
                LevelPath = BuildLevelTag(CByte(ParentRow("")), CInt(ParentRow(""))) & ""
                ParentId = CInt(ParentRow(""))
                While ParentId > 0
                    ParentRow = CategoryTable.Rows.Find(ParentId)
                    If ParentRow IsNot Nothing Then
                        If ParentRow("") < 4 Then
                            LevelPath = LevelPath & BuildLevelTag(CByte(ParentRow("")), CInt(ParentRow(""))) & ""
                        End If
                        ParentId = CInt(ParentRow(""))
                    Else
                        Exit While
                    End If
                End While
                Grid1FolderID = Separador & LevelPath.Substring(0, LevelPath.Length - 1) & "" & item("")
                ImportedCsv.Add(Grid1FolderID)
            Next

            ' A Nothing table here is logged but does not exit; BuildNamedValueRows still receives
            ' it.
            SecondTable = ProductData.Tables("")
            If SecondTable Is Nothing Then GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")
            If Not FilteredByCategory Then ImportedCsv.Add("")
            If Not DataAccess.BuildNamedValueRows(SecondTable, "", ImportedCsv, ProductGridView, RowCount, False) Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow("" & RowCount.ToString, ProductGridView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            ThirdTable = ProductData.Tables("")
            If ThirdTable Is Nothing Then GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")
            If Not FilteredByCategory Then ImportedCsv.Add("")
            If Not DataAccess.BuildNamedValueRows(ThirdTable, "", ImportedCsv, ProductGridView, RowCount, True) Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow("" & RowCount.ToString, ProductGridView, Nothing, String.Empty, False)
            If DataAccess.IsDirty Then ImportedCsv.Add("")

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)

            ' A run filtered by PickFolderButton.Tag uses the bar-item runner. A full run uses the
            ' SQL runner. After the scripts succeed, RunSyncAsync and SetCategorySlugsToIdsAsync run in that
            ' order; if either returns False, only its log line is skipped.
            If FilteredByCategory Then
                ' Both runners get ImportedCsv, 300 and ProgressBar. If the runner returns False,
                ' none of the follow-up calls run, including ShowCapacityWarning.
                If DataAccess2.RunScriptsWithBarItem(Me, ImportedCsv, 300, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True) Then
                    GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                    If Await WooCommerceSync.RunSyncAsync() Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)
                    GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                    If Await WooCommerceSync.SetCategorySlugsToIdsAsync() Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)
                    GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                    ExportHelper.ShowCapacityWarning()
                End If
            Else
                If DataAccess2.RunScriptsWithProgressAndSql(Me, ImportedCsv, 300, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                    If Await WooCommerceSync.RunSyncAsync() Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)
                    GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                    If Await WooCommerceSync.SetCategorySlugsToIdsAsync() Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(""), ProductGridView, Nothing, String.Empty, False)
                    GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                    ExportHelper.ShowCapacityWarning()
                End If
            End If

            ' With VerboseCheck on, one extra non-query built from DataAccess.ExportFolderName
            ' runs after the scripts, with Affected reset to 0 and an empty connection string
            ' passed.
            If VerboseCheck.Checked Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Dim Sql As String = "" & DataAccess.ExportFolderName & ""
                Dim Connection As String = String.Empty
                Affected = 0
                DataAccess2.ExecuteNonQueryWithProgress(Sql, Connection, Affected, 30)
            End If

            GridHelper.AddTimestampedLogRow("Proceso Descargar Imagenes Completado", ProductGridView, Nothing, String.Empty, False)
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ProductGridView, Nothing, String.Empty, False)
        Finally
            ' Resetting CancelButton.Text to the cancel marker here means the next run must first
            ' set the button's own text before showing it, or its cancel checks would stop it at
            ' once.
            SplashScreenManager.CloseForm(False)
            StartSyncButton.Enabled = True
            CancelButton.Visible = False
            CancelButton.Text = TranslationModule.Translate("Copiar Grid1")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a tag from id for levels 1, 2 and 3 and returns String.Empty for any other level, so
    ''' such categories add nothing to a path. Callers convert the level with CByte, which throws
    ''' for values outside 0 to 255.
    ''' </summary>
    Private Function BuildLevelTag(ByVal level As Byte, ByVal id As Integer) As String
        If level = 1 Then
            Return "" & id.ToString
        ElseIf level = 2 Then
            Return "" & id.ToString
        ElseIf level = 3 Then
            Return "" & id.ToString
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Makes the same BindNoteColumn call each store handler makes before it starts logging.
    ''' </summary>
    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        GridHelper.BindNoteColumn(ProductGrid, ProductGridView, False)
    End Sub

    ''' <summary>
    ''' Exports ProductGridView through GridHelper, passing ProgressBar and StatusLabel along.
    ''' </summary>
    Private Sub ReportMenuItem_Click(sender As Object, e As EventArgs) Handles ReportMenuItem.Click
        GridHelper.ExportGridToFile(ProductGridView, ProgressBar, StatusLabel, False, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Replays ImportedCsv into the log grid one line per step, with the bar ranged from 0 to the
    ''' line count so it ends full (250 lines give Maximum 250 and 250 steps). An empty list only
    ''' gives a warning, and DoEvents on each line keeps the form repainting during long lists.
    ''' </summary>
    Private Sub ShowLogMenuItem_Click(sender As Object, e As EventArgs) Handles ShowLogMenuItem.Click
        Try
            If ImportedCsv.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                StatusLabel.Text = TranslationModule.Translate("")
                ProgressBar.Properties.Maximum = ImportedCsv.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For index = 0 To ImportedCsv.Count - 1
                    Me.ProgressBar.PerformStep()
                    Me.ProgressBar.Update()
                    Application.DoEvents()
                    GridHelper.AddTimestampedLogRow(ImportedCsv(index), ProductGridView, Nothing, String.Empty, False)
                Next
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

#Region "Metodos para manejar indicadores visuales de estado de conexión y letras alternated por cada fila"


    ''' <summary>
    ''' Numbers rows from 1 in the indicator column, so RowHandle 0 shows 1. Negative handles are
    ''' left alone, and any exception while drawing is ignored.
    ''' </summary>
    Private Sub ProductGridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles ProductGridView.CustomDrawRowIndicator
        Try
            Dim View As GridView = CType(sender, GridView)
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

    Private Sub CopyButton_Click(sender As Object, e As EventArgs) Handles CopyButton.Click
        GridHelper.BindNoteColumn(ProductGrid, ProductGridView, False)
    End Sub

    ''' <summary>
    ''' Same activate-or-create pattern as OpenEntryForm, here for LookUpValueForm and without a
    ''' Try.
    ''' </summary>
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        If FormLauncher.ActivateOwnedForm(Me, "LookUpValueForm") Then
        Else
            Dim Form = New LookUpValueForm()
            Me.AddOwnedForm(Form)
            Form.Show()
        End If
    End Sub

    Private Sub ShowAdvancedCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ShowAdvancedCheck.CheckedChanged
        If ShowAdvancedCheck.Checked Then
            ShowAdvancedCheck.Text = TranslationModule.Translate("Con imágenes")
        Else
            ShowAdvancedCheck.Text = TranslationModule.Translate("")
        End If
    End Sub

    ''' <summary>
    ''' Cancellation is signalled only through this text. The sync reads it at its next check after
    ''' a DoEvents call, so the stage already in progress finishes first.
    ''' </summary>
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        CancelButton.Text = TranslationModule.Translate("Copiar Grid1")
        CancelButton.Visible = False
    End Sub

    ''' <summary>
    ''' ShowOnlyActiveCheck.Checked is also passed to BuildProductDataSet by the sync and selection
    ''' handlers.
    ''' </summary>
    Private Sub ShowOnlyActiveCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ShowOnlyActiveCheck.CheckedChanged
        If ShowOnlyActiveCheck.Checked Then
            ShowOnlyActiveCheck.Text = ""
        Else
            ShowOnlyActiveCheck.Text = "Carrusel Masivo"
        End If
    End Sub

    ''' <summary>
    ''' Runs the same gates, lookup checks, connection and product fetch as StartSyncButton_Click
    ''' and builds the product DataSet with the same arguments, then shows its table in a modal
    ''' RowSelectionForm. Zero products only raises an alert, and the form still opens if a table
    ''' comes back.
    ''' </summary>
    Private Async Sub PickFolderButton_Click(sender As Object, e As EventArgs) Handles PickFolderButton.Click
        Dim IsLocal As Boolean
        Dim restAPI As RestAPI
        Dim _wc As WCObject
        Dim cl As DateTime
        Dim pl As List(Of Product)
        Dim trts As TimeSpan
        Dim intPl As Integer
        Dim ProductData As DataSet
        Dim ProductTable As DataTable
        Dim SelectionForm As RowSelectionForm
        Try
            If RemoteSync.IsDisabled Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not (DatabaseHelper.p_Sub_SubCarpetas = 2) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Lamentablemente, esta opción no está disponible en el Info. Sistema. Command line Ventas 2 SERVER now", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            GridHelper.BindNoteColumn(ProductGrid, ProductGridView, False)
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Call GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Conexion a WooComerce"), ProductGridView, Nothing, String.Empty, False)
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Exit Sub

            'obtener una conexión a la API
            IsLocal = True
            If DataAccess.SettingsKey.GetValue("WebSiteAdd", String.Empty).ToLower.Contains("") Then
                IsLocal = False
            End If
            restAPI = New RestAPI(DataAccess.SettingsKey.GetValue("WebSiteAdd", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerKey", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerSecret", String.Empty), IsLocal)
            'Crea objeto para todos los endpoinds
            _wc = New WCObject(restAPI)

            SearchString = DatabaseHelper.BuildRecordText(0, String.Empty)
            If SearchString = String.Empty Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            cl = Now()
            Call GridHelper.AddTimestampedLogRow("Cargando Productos de API", ProductGridView, Nothing, String.Empty, False)
            pl = Await WooCommerceSync.GetProductsAsync(_wc, 100)
            trts = Now.Subtract(cl)
            GridHelper.AddTimestampedLogRow("Productos Cargados: " & pl.Count.ToString & " en " & Math.Round(trts.TotalSeconds, 3).ToString, ProductGridView, Nothing, String.Empty, False)

            intPl = pl.Count
            If intPl = 0 Then
                GridHelper.ShowTimedAlert("No se pudieron Recuperar los Productos de la API", 10000)
            End If

            ProductData = WooCommerceSync.BuildProductDataSet(pl, CDec(StatusLookUp.GetColumnValue(GetRateColumnName()) / 100), IncludeVariationsCheck.Checked, IncludeImagesCheck.Checked, ShowOnlyActiveCheck.Checked, CInt(CategoryLookUp.EditValue), CInt(StatusLookUp.EditValue))
            If ProductData Is Nothing Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            ProductTable = ProductData.Tables("")
            If ProductTable Is Nothing Then
                GridHelper.AddTimestampedLogRow("", ProductGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            SplashScreenManager.CloseForm(False)
            ' PickFolderButton is handed to the dialog; StartSyncButton_Click and
            ' ExportButton_Click read that button's Tag afterwards as their comma-separated
            ' filter.
            SelectionForm = New RowSelectionForm(ProductTable, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PickFolderButton, "")
            Me.AddOwnedForm(SelectionForm)
            SelectionForm.ShowDialog()
        Catch ex As Exception
            ' CloseForm runs in both Catch and Finally, so the wait form is already gone when the
            ' alert shows.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs three fixed scripts through the same SQL runner as the full sync, with 30 in place of
    ''' 300. Its Boolean result is not used, so only exceptions surface, as an alert.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            Dim Scripts As New List(Of String)
            Scripts.Add("")
            Scripts.Add("")
            Scripts.Add("")
            DataAccess2.RunScriptsWithProgressAndSql(Me, Scripts, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads every image of each fetched product into the folder in OutputFolderEdit, then
    ''' opens that folder. It uses the same gates and connection as the sync but skips the lookup
    ''' checks, applies the PickFolderButton.Tag filter in the same way, and neither writes script
    ''' lines nor touches ImportedCsv.
    ''' </summary>
    Private Async Sub ExportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportButton.Click
        Dim IsLocal As Boolean
        Dim restAPI As RestAPI
        Dim _wc As WCObject
        Dim pl As List(Of Product)
        Dim intPl As Integer
        Dim rep As List(Of String)
        Dim TempData As List(Of Product)
        Try
            If RemoteSync.IsDisabled Then
                DevExpress.XtraEditors.XtraMessageBox.Show("", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not (DatabaseHelper.p_Sub_SubCarpetas = 2) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Lamentablemente, esta opción no está disponible en el Info. Sistema. Command line Ventas 2 SERVER now", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            GridHelper.BindNoteColumn(ProductGrid, ProductGridView, False)
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
#Region "Conectar a Woocommerce"

            Call GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Conexion a WooComerce"), ProductGridView, Nothing, String.Empty, False)
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Exit Sub

            'obtener una conexión a la API
            IsLocal = True
            If DataAccess.SettingsKey.GetValue("WebSiteAdd", String.Empty).ToLower.Contains("") Then
                IsLocal = False
            End If
            restAPI = New RestAPI(DataAccess.SettingsKey.GetValue("WebSiteAdd", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerKey", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerSecret", String.Empty), IsLocal)
            'Crea objeto para todos los endpoinds
            _wc = New WCObject(restAPI)
#End Region

            Call GridHelper.AddTimestampedLogRow("Cargando Productos de API", ProductGridView, Nothing, String.Empty, False)

            pl = Await WooCommerceSync.GetProductsAsync(_wc, 100)
            GridHelper.AddTimestampedLogRow("Productos Cargados: " & pl.Count.ToString & " en ", ProductGridView, Nothing, String.Empty, False)

            intPl = pl.Count

            If intPl = 0 Then
                GridHelper.ShowTimedAlert("No se pudieron Recuperar los Productos de la API", 10000)
            ElseIf PickFolderButton.Tag.Length = 0 And (PickFolderButton.TabIndex = 1) Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Imprimiendo Imagenes para la categoria seleccionada: "), ProductGridView, Nothing, String.Empty, False)
            ElseIf PickFolderButton.Tag.Length > 0 Then

                rep = PickFolderButton.Tag.ToString.Split(","c).ToList

                GridHelper.AddTimestampedLogRow("Encontrada(s) ⇲ " & rep.Count.ToString & " Categoria(s) Asociada(s)", ProductGridView, Nothing, String.Empty, False)
                TempData = New List(Of Product)
                For Each i In pl
                    ' The empty Then with an Else keeps exactly the products whose id is in rep,
                    ' the same result as the sync filter.
                    If Not rep.Contains(i.id.Value) Then
                    Else
                        TempData.Add(i)
                    End If
                Next

                pl = TempData
                GridHelper.AddTimestampedLogRow("Validando Categorías y obteniendo productos según lo elegido en el movimiento recopilador de fotos: " & pl.Count.ToString, ProductGridView, Nothing, String.Empty, False)
            End If

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ' One bar step per product, so the bar ends full after the last product even when some
            ' products have no images; TryDownloadFile also receives ProgressBar.
            ProgressBar.Properties.Maximum = pl.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            Dim productsss As Product = New Product
            Dim productsImage As ProductImage = New ProductImage
            Dim productsImages As List(Of ProductImage)
            For index = 0 To pl.Count - 1
                Me.ProgressBar.PerformStep()
                Me.ProgressBar.Update()
                Application.DoEvents()

                productsss = pl(index)
                productsImages = productsss.images
                ' Products with a Nothing or empty image list are skipped. Otherwise image 0 is
                ' logged and downloaded first and the inner loop covers images 1 onward, so three
                ' images give one first download and two in the loop.
                If productsImages Is Nothing Then Continue For
                If productsImages.Count <= 0 Then Continue For
                productsImage = productsImages(0)

                'Caso de un solo producto
                Call GridHelper.AddTimestampedLogRow("Información de Imagen: " & productsImage.src, ProductGridView, Nothing, String.Empty, False)
                ' The local name is the last segment of the image source placed under
                ' OutputFolderEdit.Text, so two images with the same file name map to the same
                ' path.
                Dim relativeNamefile As String = IO.Path.GetFileName(productsImage.src)
                Dim imageFile As String = IO.Path.Combine(OutputFolderEdit.Text, relativeNamefile)
                Dim Res As String = FileDownloader.TryDownloadFile(productsImage.src, imageFile, ProgressBar, Nothing, Nothing)
                ' A non-empty result from TryDownloadFile is a message to log; an empty result
                ' logs nothing.
                If Not Res = String.Empty Then
                    Call GridHelper.AddTimestampedLogRow(Res, ProductGridView, Nothing, String.Empty, False)
                End If

                'Caso de varios productos
                For index2 = 1 To productsImages.Count - 1

                    relativeNamefile = IO.Path.GetFileName(productsImages(index2).src)
                    imageFile = IO.Path.Combine(OutputFolderEdit.Text, relativeNamefile)
                    Res = FileDownloader.TryDownloadFile(productsImages(index2).src, imageFile, ProgressBar, Nothing, Nothing)
                    If Res = String.Empty Then
                    Else
                        Call GridHelper.AddTimestampedLogRow(Res, ProductGridView, Nothing, String.Empty, False)
                    End If

                Next
            Next

            ' The folder is opened and the completion alert shown even when some downloads logged
            ' messages.
            AppHelper.OpenDirectoryPath(OutputFolderEdit.Text)

            GridHelper.ShowErrorAlert("Proceso Descargar Imagenes Completado", 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the same folder ExportButton_Click downloads into.
    ''' </summary>
    Private Sub OpenOutputButton_Click(sender As Object, e As EventArgs) Handles OpenOutputButton.Click
        AppHelper.OpenDirectoryPath(OutputFolderEdit.Text)
    End Sub

End Class
