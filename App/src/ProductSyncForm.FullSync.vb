' Runs a full push of local catalogue data to a WooCommerce store through the WooCommerceNET REST
' client. After checking the module, the chosen options and the user's confirmation, it works in
' stages: an optional visibility-only pass that ends the run, then category rebuild or remapping,
' removal of remote products, per-row product re-creation, and a cross-sell update. Each stage
' loads rows with DataAccess2.FillDataTable into the shared _dataFilePath and _fileTable fields
' and logs progress to ResultGridView through GridHelper. CategoryTable receives remote category
' ids in the category stage before it is passed to GetProductCategoryLines, so the stages must
' keep this order.
Imports DevExpress.XtraEditors
Imports WooCommerceNET
Imports WooCommerceNET.Base
Imports WooCommerceNET.WooCommerce

Partial Public NotInheritable Class ProductSyncForm
    Inherits XtraForm

    ' The items the last run synchronised, cleared when a run starts; no piece declared it.
    Private _syncedItems As New List(Of String)

    ''' <summary>
    ''' Async Sub, so the caller cannot await it; every Await resumes on the UI thread, and any
    ''' exception reaching the outer Catch ends the whole run with only its message logged.
    ''' </summary>
    Private Async Sub HandleClickSafely2(sender As Object, e As EventArgs)
        Try

            ' The run goes ahead only when DatabaseHelper.ModuleId equals 2; any other value shows
            ' the message and returns before anything is touched.
            If DatabaseHelper.ModuleId <> 2 Then
                Dim msg As String = "This module is not available for Web"
                XtraMessageBox.Show(msg, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' At least one stage option must be set. EnableCheck selects category
            ' delete-and-recreate instead of remapping, ReadOnlyCheck enables product upload, and
            ' ExpandCheck enables the cross-sell pass.
            If EnableCheck.Checked = False And ReadOnlyCheck.Checked = False And ExpandCheck.Checked = False Then
                Dim msg As String = "No synchronization type choosen"
                XtraMessageBox.Show(msg, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The note column is bound before the first log row is written, so every later
            ' AddTimestampedLogRow call has a grid to write into.
            GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate("Starting synchronization"), ResultGridView, Nothing, String.Empty, False)

            ' An empty _outputFolder only raises a warning; the run still continues to the
            ' confirmation prompt.
            If _outputFolder = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("Product category not choosen"), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' The prompt text reads "all products" when RemoteSync.IsDisabled and "variants"
            ' otherwise. The default is the second button (No), so pressing Enter cancels.
            Dim Yes = XtraMessageBox.Show(String.Format(TranslationModule.Translate("Do you want to start the products synchronization for {0} ?"), IIf(RemoteSync.IsDisabled, TranslationModule.Translate("all products"), TranslationModule.Translate("variants"))), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Only Yes continues; No and Cancel both end the run with nothing changed.
            If Yes <> DialogResult.Yes Then
                Exit Sub
            End If

            LoadProgress.Properties.Step = 1
            LoadProgress.Properties.PercentView = True
            LoadProgress.Properties.Maximum = _pendingFiles.Length
            LoadProgress.Properties.Minimum = 0
            LoadProgress.EditValue = 0
            TargetLabel.Visible = True

            ' The label doubles as the run state: the Finally block sets it to "Stopped", and the
            ' stop check after product deletion compares against that text, so this assignment
            ' clears the value left by a previous run.
            TargetLabel.Text = TranslationModule.Translate("Deleting")

            ' Forces a repaint so the label and progress bar show before the first long awaited
            ' call.
            Me.Refresh()

            If RemoteSync.IsDisabled Then
                ShowHiddenCheck.Checked = True
            End If

            ' Runs only when the diagnostic setting reads as 1. It executes a statement built
            ' around the app data folder and config file names, then logs CategoryIndex, which
            ' starts at 0.
            If DataAccess.SettingsKey.GetValue("WooCommerceDiagnostic", False) = 1 Then
                Dim CategoryIndex As Integer = 0
                DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1142943468) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262), String.Empty, CategoryIndex, 30)
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143091294) & CategoryIndex.ToString() & CallerVerifier.GetString2(-1143091399), ResultGridView, Nothing, String.Empty, False)
            End If

            ' Row counter for the visibility pass; it is reset to 0 again when the product stage
            ' starts.
            Dim i As Integer = 0

            ' With DeleteProductsCheck set, the run only updates visibility for each loaded row
            ' and exits after the loop, skipping categories and products. If an exception occurs
            ' inside, it is logged here and execution falls through to the SetFlagAsync stage
            ' instead.
            If DeleteProductsCheck.Checked Then
                Try
                    ' The query is put together from fragments. RemoteSync.IsDisabled inserts one
                    ' extra fragment, and DataAccess.AppDataFolderName is spliced in near the end.
                    _dataFilePath = CallerVerifier.GetString2(-1144044582) & IIf(RemoteSync.IsDisabled, CallerVerifier.GetString2(-1143090625), String.Empty) & CallerVerifier.GetString2(-1142943069) & CallerVerifier.GetString2(-1142943074) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)

                    _fileTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1144031639))

                    ' A Nothing table from FillDataTable ends the run after logging.
                    If _fileTable Is Nothing Then
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142943168), ResultGridView, Nothing, String.Empty, False)
                        Exit Sub
                    End If

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142943211) & _fileTable.Rows.Count & CallerVerifier.GetString2(-1142942772), ResultGridView, Nothing, String.Empty, False)
                    ' The key column is the same one whose value is passed as the integer id to
                    ' UpdateVisibilityAsync below.
                    _fileTable.PrimaryKey = New DataColumn() {_fileTable.Columns(CallerVerifier.GetString2(-1144101327))}

                    For Each dr In _fileTable.Rows
                        i += 1

                        ' Logs a running position such as "3/40" together with COD_ITM and ART_DES
                        ' for the row.
                        GridHelper.AddTimestampedLogRow(i.ToString & "/" & _fileTable.Rows.Count & CallerVerifier.GetString2(-1142942805) & dr("COD_ITM") & CallerVerifier.GetString2(-1142942878) & dr("ART_DES"), ResultGridView, Nothing, String.Empty, False)

                        ' CaseCheck.Checked is passed for both flag parameters. The Boolean result
                        ' only chooses which of the two log messages is written; a False result
                        ' does not stop the loop.
                        If Await WooCommerceSync.UpdateVisibilityAsync(CInt(dr(CallerVerifier.GetString2(-1144101327))), CStr(dr("COD_ITM")), CaseCheck.Checked, CaseCheck.Checked) Then
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142942856) & dr("COD_ITM") & CallerVerifier.GetString2(-1144186110), ResultGridView, Nothing, String.Empty, False)
                        Else
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142942969) & dr("COD_ITM") & CallerVerifier.GetString2(-1144186110), ResultGridView, Nothing, String.Empty, False)
                        End If

                    Next
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142942558), ResultGridView, Nothing, String.Empty, False)
                    Exit Sub

                Catch ex As Exception
                    GridHelper.AddTimestampedLogRow(ex.Message.ToString, ResultGridView, Nothing, String.Empty, False)
                End Try
            End If

            ' A False result from SetFlagAsync ends the run without adding a log line here.
            If Not Await WooCommerceSync.SetFlagAsync(False) Then
                Exit Sub
            End If

            ' The flag starts True and is turned False when the late-bound CallByName chain
            ' returns True. That chain reads a property from the stored setting that is also used
            ' as the store address below, then calls a member on it with a fixed argument. In
            ' WooCommerceNET this fourth RestAPI argument decides whether the key and secret
            ' travel in the Authorization header.
            Dim authorizedHeader As Boolean = True
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then
                authorizedHeader = False
            End If

            ' The three settings supply the store address, consumer key and consumer secret;
            ' missing values fall back to an empty string.
            Dim restApi As RestAPI = New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), authorizedHeader)
            Dim wcObject As v3.WCObject = New v3.WCObject(restApi)

            _syncedItems.Clear()

            Dim ProductIds As List(Of Integer) = New List(Of Integer)
            ProductIds = DataAccess.ReadIntList(CallerVerifier.GetString2(-1144044582) & IIf(RemoteSync.IsDisabled, CallerVerifier.GetString2(-1143090625), String.Empty) & CallerVerifier.GetString2(-1142942643) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262))

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142942660)), ResultGridView, Nothing, String.Empty, False)

            Dim Categories As List(Of v3.ProductCategory) = New List(Of v3.ProductCategory)
            ' The remote category list is fetched once. Both the delete branch and the remap
            ' branch below work from this snapshot.
            Categories = Await WooCommerceSync.GetAllProductCategoryAsync(wcObject, 100)

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143798706)), ResultGridView, Nothing, String.Empty, False)

            Dim Category As v3.ProductCategory = New v3.ProductCategory
            Dim CategoryImage As v2.ProductCategoryImage = New v2.ProductCategoryImage

            ' The local category query is built around a qualified path from BuildQualifiedPath.
            _dataFilePath = CallerVerifier.GetString2(-1142942225) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142942244), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142942302)
            Dim CategoryTable As DataTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1144031639))

            If CategoryTable Is Nothing Then
                GridHelper.AddTimestampedLogRow("No active categories are found", ResultGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            ' COD_CAT is the key, so Rows.Find(Category.slug) in the remap branch matches a remote
            ' slug against COD_CAT.
            CategoryTable.PrimaryKey = New DataColumn() {CategoryTable.Columns("COD_CAT")}

            ' Adds the integer column into which remote category ids are later written, both after
            ' Category.Add and in the remap branch.
            DataAccess.AddIntColumn(CategoryTable, CallerVerifier.GetString2(-1143798479), -1, False, 0, False)
            ' PrepareCategoryTable replaces the table; a Nothing result ends the run after
            ' logging.
            CategoryTable = WooCommerceSync.PrepareCategoryTable(CategoryTable)

            If CategoryTable Is Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142942382), ResultGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            ' The excluded category name comes from the setting, with a default when it is unset.
            ' It and "Uncategorized" are the two remote categories skipped by the one-by-one
            ' delete and by the remap.
            Dim CategoryName As String = CStr(DataAccess.SettingsKey.GetValue("WooCommerceCategoryExcluded", "OLD:WooCommerce"))
            Dim categoryDefault As String = "Uncategorized"

            Dim foundRow As DataRow

            ' EnableCheck wipes remote categories and recreates them from CategoryTable. Without
            ' it, existing remote categories are linked to local rows through their numeric slug.
            If EnableCheck.Checked Then

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142942045), ResultGridView, Nothing, String.Empty, False)

                ' SortCheck chooses one batch DeleteRange over per-item deletes. The batch path
                ' passes every fetched category, including the two names the per-item path keeps.
                If SortCheck.Checked Then
                    Dim CategoriesForDelete As BatchObject(Of v3.ProductCategory) = Categories.Cast(Of BatchObject(Of v3.ProductCategory))()
                    Await wcObject.Category.DeleteRange(CategoriesForDelete)

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142942096), ResultGridView, Nothing, String.Empty, False)
                Else

                    For Each Category In Categories
                        If Category.name <> CategoryName And Category.name <> categoryDefault Then
                            ' Passing True as the second argument requests a permanent delete
                            ' rather than a move to trash.
                            Await wcObject.Category.Delete(Category.id, True)
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142942159) & Category.id & " - " & Category.name, ResultGridView, Nothing, String.Empty, False)
                        End If
                    Next

                End If
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941726), ResultGridView, Nothing, String.Empty, False)

                ' Creates categories level by level. On each pass, rows whose level column equals
                ' i_c are added, then i_c rises. For levels 1, 2 and 3, passes 1 to 3 each add
                ' rows; pass 4 adds none, leaves BatchDone True and ends the loop. A missing
                ' level, such as 1 then 3, stops the loop after the first empty pass.
                Dim i_c As Integer = 1
                Dim BatchDone As Boolean = False
                Do
                    BatchDone = True
                    For Each catRow In CategoryTable.Rows
                        If catRow(CallerVerifier.GetString2(-1143314310)) = i_c Then
                            Category = New v3.ProductCategory
                            BatchDone = False
                            ' Name and description both come from the same column.
                            Category.description = catRow(CallerVerifier.GetString2(-1144249907))
                            Category.name = catRow(CallerVerifier.GetString2(-1144249907))
                            ' The slug is set to COD_CAT, the same value the remap branch later
                            ' looks up by slug.
                            Category.slug = catRow("COD_CAT")
                            Category.menu_order = catRow(CallerVerifier.GetString2(-1144235068))

                            ' A positive parent value is resolved to a remote id through
                            ' FindParentCategoryId; this works because lower levels were created
                            ' in earlier passes. A result of 0 logs the row and ends the whole
                            ' run, leaving the categories already created on the store.
                            If catRow(CallerVerifier.GetString2(-1143203453)) > 0 Then
                                Dim parentId As Integer = WooCommerceSync.FindParentCategoryId(CategoryTable, CInt(catRow(CallerVerifier.GetString2(-1143203453))))
                                If parentId = 0 Then
                                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143794562) & catRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1142941773) & catRow(CallerVerifier.GetString2(-1143203453)), ResultGridView, Nothing, String.Empty, False)
                                    Exit Sub
                                End If
                                Category.parent = CULng(parentId)
                            Else
                                Category.parent = 0
                            End If

                            ' The image is built from COD_CAT and a second column of the row.
                            CategoryImage = WooCommerceSync.BuildCategoryImage(CInt(catRow("COD_CAT")), CStr(catRow(CallerVerifier.GetString2(-1144235139))))
                            Category.image = CategoryImage

                            ' Add returns the category as created by the server; its id is written
                            ' back into the row so child rows and products can refer to it.
                            Category = Await wcObject.Category.Add(Category)

                            ' BeginEdit and EndEdit bracket the write into the id column added
                            ' earlier.
                            catRow.BeginEdit()
                            catRow(CallerVerifier.GetString2(-1143798479)) = Category.id
                            catRow.EndEdit()

                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941912) & Category.id & " - " & Category.name, ResultGridView, Nothing, String.Empty, False)
                        End If
                    Next
                    i_c += 1
                Loop Until BatchDone

            Else

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941457), ResultGridView, Nothing, String.Empty, False)

                ' Remap branch: remote categories other than the two kept names are checked for a
                ' usable slug.
                For Each Category In Categories
                    If Category.name <> CategoryName And Category.name <> categoryDefault Then
                        ' An empty slug or a non-numeric slug is only logged; that category stays
                        ' unlinked and its local row keeps the value it started with.
                        If Category.slug = String.Empty Then
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941518) & Category.id & " - " & Category.name & CallerVerifier.GetString2(-1142941549), ResultGridView, Nothing, String.Empty, False)
                        ElseIf Not IsNumeric(Category.slug) Then
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941518) & Category.id & " - " & Category.name & CallerVerifier.GetString2(-1142941580) & Category.slug, ResultGridView, Nothing, String.Empty, False)
                        Else
                            ' A numeric slug such as "120" finds the row whose COD_CAT is 120 and
                            ' stores the remote id in it; a slug with no matching row is logged
                            ' and skipped.
                            foundRow = CategoryTable.Rows.Find(Category.slug)
                            If foundRow Is Nothing Then
                                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941518) & Category.id & " - " & Category.name & CallerVerifier.GetString2(-1142941215), ResultGridView, Nothing, String.Empty, False)
                            Else
                                foundRow.BeginEdit()
                                foundRow(CallerVerifier.GetString2(-1143798479)) = Category.id
                                foundRow.EndEdit()
                            End If
                        End If
                    End If
                Next
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941266), ResultGridView, Nothing, String.Empty, False)

            End If

            Dim Product As v3.Product = New v3.Product
            Dim ProductBatchIndex As Integer = 0

            ' All remote products are fetched before any are deleted. ProductTable is built from
            ' them, and the Rows.Find calls on it below depend on that table carrying a primary
            ' key.
            Dim Products As List(Of v3.Product) = Await WooCommerceSync.GetProductsAsync(wcObject, 100)

            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142941313)), ResultGridView, Nothing, String.Empty, False)

            Dim ProductTable As DataTable = WooCommerceSync.BuildProductTable(Products)
            If ProductTable Is Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941396), ResultGridView, Nothing, String.Empty, False)
                Exit Sub
            End If

            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940929), ResultGridView, Nothing, String.Empty, False)

            ' GroupCheck deletes every remote product in one batch. Otherwise only remote products
            ' whose key value has no matching COD_ITM among the local rows are deleted one by one.
            If GroupCheck.Checked Then

                Dim productsForDelete As BatchObject(Of v3.Product) = Products.Cast(Of BatchObject(Of v3.Product))()
                Await wcObject.Product.DeleteRange(productsForDelete)

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941004), ResultGridView, Nothing, String.Empty, False)
            Else

                _dataFilePath = CallerVerifier.GetString2(-1144044582) & IIf(RemoteSync.IsDisabled, CallerVerifier.GetString2(-1143090625), String.Empty) & CallerVerifier.GetString2(-1142941107) & CallerVerifier.GetString2(-1142943074) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                _fileTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1144031639))

                If _fileTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941173), ResultGridView, Nothing, String.Empty, False)
                    Exit Sub
                End If

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940714), ResultGridView, Nothing, String.Empty, False)
                ' Keying on COD_ITM lets each remote product be tested for a local counterpart
                ' with Rows.Find.
                _fileTable.PrimaryKey = New DataColumn() {_fileTable.Columns("COD_ITM")}

                For Each ProductRowValue In ProductTable.Rows
                    foundRow = _fileTable.Rows.Find(ProductRowValue(CallerVerifier.GetString2(-1143130238)))
                    If foundRow Is Nothing Then
                        ' The product id is converted with CULng for the Delete call, and the
                        ' second argument True makes the delete permanent.
                        Await wcObject.Product.Delete(CULng(ProductRowValue(CallerVerifier.GetString2(-1144101327))), True)
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940815) & ProductRowValue(CallerVerifier.GetString2(-1143130238)) & " - " & ProductRowValue(CallerVerifier.GetString2(-1143740029)), ResultGridView, Nothing, String.Empty, False)
                    End If
                Next

            End If

            ' DoEvents lets pending UI messages run, so a stop action that set the label to
            ' "Stopped" can be seen here. This is the only cancellation check in the method.
            Application.DoEvents()
            If TargetLabel.Text = TranslationModule.Translate("Stopped") Then
                Exit Sub
            End If

            Dim ImageView As DataView

            ' Product upload stage: every local row is pushed as a new remote product.
            If ReadOnlyCheck.Checked Then

                i = 0
                ' Loads the meta keys from a scalar query. When any keys exist, an extra fragment
                ' is added to the product query.
                WooCommerceSync.LoadMetaKeys(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142940892)))

                Dim ProductSku As String = String.Empty
                If WooCommerceSync.MetaKeys.Count > 0 Then
                    ProductSku = CallerVerifier.GetString2(-1143796220)
                End If

                _dataFilePath = CallerVerifier.GetString2(-1144044582) & IIf(RemoteSync.IsDisabled, CallerVerifier.GetString2(-1143090625), String.Empty) & CallerVerifier.GetString2(-1142940433) & CallerVerifier.GetString2(-1142940522) & CallerVerifier.GetString2(-1142940183) & CallerVerifier.GetString2(-1142940313) & ProductSku & CallerVerifier.GetString2(-1142943074) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                _fileTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1144031639))

                If _fileTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142943168), ResultGridView, Nothing, String.Empty, False)
                    Exit Sub
                End If

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940413), ResultGridView, Nothing, String.Empty, False)
                ' Keyed on the id column; the added integer column receives the remote product id
                ' after each Add.
                _fileTable.PrimaryKey = New DataColumn() {_fileTable.Columns(CallerVerifier.GetString2(-1144101327))}
                DataAccess.AddIntColumn(_fileTable, CallerVerifier.GetString2(-1143798479), -1, False, 0, False)

                _dataFilePath = CallerVerifier.GetString2(-1142939920) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                ' AttributeTable supplies extra image sources and TermTable supplies category
                ' links. A Nothing result from either only changes the log message.
                Dim AttributeTable As DataTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1143795371))
                If AttributeTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940066), ResultGridView, Nothing, String.Empty, False)
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142939667), ResultGridView, Nothing, String.Empty, False)
                End If

                _dataFilePath = CallerVerifier.GetString2(-1142939690) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                Dim TermTable As DataTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1143795166))
                If TermTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142939903), ResultGridView, Nothing, String.Empty, False)
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142890298), ResultGridView, Nothing, String.Empty, False)
                End If

                Dim Tags As List(Of v3.ProductTag) = New List(Of v3.ProductTag)
                Dim TagTable As DataTable = Nothing

                ' With the tag setting at 1, existing remote tags are deleted, either in one batch
                ' or one by one, and then fetched again. TagTable is built from what remains and
                ' is searched by tag name for each product.
                If DataAccess.SettingsKey.GetValue("WooCommerceUploadTags", False) = 1 Then

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142890339), ResultGridView, Nothing, String.Empty, False)
                    Tags = Await WooCommerceSync.GetTagsAsync(wcObject, 100)
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142890424) & Tags.Count.ToString() & CallerVerifier.GetString2(-1142890455), ResultGridView, Nothing, String.Empty, False)

                    If SortCheck.Checked Then
                        Dim TagBatch As BatchObject(Of v3.ProductTag) = Tags.Cast(Of BatchObject(Of v3.ProductTag))()
                        Await wcObject.Tag.DeleteRange(TagBatch)
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142890492), ResultGridView, Nothing, String.Empty, False)
                    Else
                        ' Each tag is deleted with False as the second argument, unlike the
                        ' permanent deletes used for categories and products.
                        For LineIndex As Integer = 0 To Tags.Count - 1
                            Await wcObject.Tag.Delete(Tags(LineIndex).id, False)
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142890047) & Tags(LineIndex).name, ResultGridView, Nothing, String.Empty, False)
                        Next
                    End If

                    ' The tags are fetched again so that TagTable reflects the store after the
                    ' delete.
                    Tags = Await WooCommerceSync.GetTagsAsync(wcObject, 100)
                    TagTable = WooCommerceSync.BuildProductTable(Tags)
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142890100), ResultGridView, Nothing, String.Empty, False)
                End If

                ' These lists are created once and cleared at the start of each row, so no values
                ' carry over from the previous product.
                Dim CategoryLines As List(Of v3.ProductCategoryLine) = New List(Of v3.ProductCategoryLine)
                Dim ImageUrls As List(Of String) = New List(Of String)
                Dim Images As List(Of v3.ProductImage) = New List(Of v3.ProductImage)
                Dim Dimensions As v3.ProductDimension = New v3.ProductDimension
                Dim Image As v3.ProductImage = New v3.ProductImage
                Dim ImageSources As List(Of String) = New List(Of String)
                Dim ImageIndex As Integer = 0

                For Each ImageRowValue In _fileTable.Rows
                    ' Replaces null column values with defaults before the CByte, Format and
                    ' comparison steps below read them.
                    DataAccess.FillNullColumnsWithDefaults(CType(ImageRowValue, DataRow), False)

                    ImageIndex += 1

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144074022) & ImageIndex & "/" & _failedCount & CallerVerifier.GetString2(-1142890159) & ImageRowValue("COD_ITM"), ResultGridView, Nothing, String.Empty, False)

                    ' Finds an existing remote product with the same COD_ITM. If one is found, its
                    ' id and name are kept so it can be deleted before the new Add; if not, 0
                    ' means there is nothing to delete.
                    foundRow = ProductTable.Rows.Find(ImageRowValue("COD_ITM"))
                    Dim ImageFileName As String
                    If foundRow Is Nothing Then
                        ProductBatchIndex = 0
                        ImageFileName = String.Empty
                    Else
                        ProductBatchIndex = CInt(foundRow(CallerVerifier.GetString2(-1144101327)))
                        ImageFileName = CStr(foundRow(CallerVerifier.GetString2(-1143740029)))
                    End If

                    Product = New v3.Product

                    ImageSources.Clear()
                    ' ART_DES_CAT, when non-empty, becomes the first image source, ahead of the
                    ' filtered attribute rows.
                    If ImageRowValue("ART_DES_CAT").ToString.Length > 0 Then
                        ImageSources.Add(ImageRowValue("ART_DES_CAT"))
                    End If

                    ImageView = AttributeTable.DefaultView
                    ' DefaultView is shared, so the row filter is replaced for each product. The
                    ' filter is built from fragments around this row's id value.
                    ImageView.RowFilter = CallerVerifier.GetString2(-1142889756) & ImageRowValue(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                    For Each ViewRow As DataRow In ImageView.ToTable.Rows
                        ImageSources.Add(ViewRow(CallerVerifier.GetString2(-1144235139)))
                    Next

                    ' BuildProductImageList receives the ordered sources, COD_ITM and the grid to
                    ' log into.
                    Images = WooCommerceSync.BuildProductImageList(Nothing, ImageSources, CStr(ImageRowValue("COD_ITM")), ResultGridView)
                    Product.images = Images

                    ImageUrls.Clear()
                    ' Collects the COD_CAT values linked to this row from TermTable, reusing the
                    ' ImageUrls list.
                    ImageView = TermTable.DefaultView
                    ImageView.RowFilter = CallerVerifier.GetString2(-1142889756) & ImageRowValue(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                    For Each CurrentRow As DataRow In ImageView.ToTable.Rows
                        ImageUrls.Add(CurrentRow("COD_CAT"))
                    Next

                    CategoryLines.Clear()
                    For TermCounter As Integer = 0 To ImageUrls.Count - 1
                        ' Each linked code is mapped through CategoryTable to a category line. A
                        ' Nothing result is dropped, so a product can end up with fewer categories
                        ' than it has links.
                        Dim CategoryLine As v3.ProductCategoryLine = WooCommerceSync.GetProductCategoryLines(CategoryTable, CInt(ImageUrls(TermCounter)))
                        If CategoryLine IsNot Nothing Then
                            CategoryLines.Add(CategoryLine)
                        End If
                    Next
                    Product.categories = CategoryLines

                    ' Meta data is built from the whole row.
                    Product.meta_data = WooCommerceSync.FillProductMeta(Nothing, CType(ImageRowValue, DataRow))

                    ' ePackageTipo holds tag names separated by ";", so "a;b" gives two names. A
                    ' name missing from TagTable is created on the store and added both to Tags
                    ' and as a new TagTable row, so a later product with the same name reuses it
                    ' instead of creating it again.
                    If DataAccess.SettingsKey.GetValue("WooCommerceUploadTags", False) = 1 AndAlso ImageRowValue("ePackageTipo").ToString.Length > 0 Then
                        Dim TagNames As List(Of String) = New List(Of String)
                        TagNames = ImageRowValue("ePackageTipo").ToString.Split(";"c).ToList
                        Dim TagLines As List(Of v3.ProductTagLine) = New List(Of v3.ProductTagLine)
                        For TagCounter As Integer = 0 To TagNames.Count - 1
                            foundRow = TagTable.Rows.Find(TagNames(TagCounter))
                            Dim Tag As v3.ProductTag = New v3.ProductTag
                            Dim TagLine As v3.ProductTagLine = New v3.ProductTagLine
                            If foundRow Is Nothing Then
                                Tag.name = TagNames(TagCounter)
                                Tag.slug = TagNames(TagCounter)
                                Tag = Await wcObject.Tag.Add(Tag)
                                TagLine.id = Tag.id
                                TagLine.name = Tag.name
                                TagLine.slug = Tag.slug
                                Tags.Add(Tag)
                                TagLines.Add(TagLine)
                                Dim TagRow As DataRow = TagTable.NewRow
                                ' The new row's first column takes Tags.Count, the position of the
                                ' tag just added to the list.
                                TagRow(CallerVerifier.GetString2(-1143793869)) = Tags.Count
                                TagRow(CallerVerifier.GetString2(-1143282918)) = Tag.id
                                TagRow(CallerVerifier.GetString2(-1144117929)) = Tag.name
                                TagRow(CallerVerifier.GetString2(-1144005774)) = Tag.slug
                                TagTable.Rows.Add(TagRow)
                            Else
                                TagLine.id = foundRow(CallerVerifier.GetString2(-1143282918))
                                TagLine.name = foundRow(CallerVerifier.GetString2(-1144117929))
                                TagLine.slug = foundRow(CallerVerifier.GetString2(-1144005774))
                                TagLines.Add(TagLine)
                            End If
                        Next
                        Product.tags = TagLines
                    End If

                    ' COD_ITM supplies both the sku and the slug, and the same value is used to
                    ' find the product again in later stages.
                    Product.sku = ImageRowValue("COD_ITM")
                    Product.slug = ImageRowValue("COD_ITM")

                    ' CByte conversion fails for values outside 0 to 255, and the outer Catch then
                    ' ends the whole run.
                    Product.type = WooCommerceSync.FormatVisibilityName(CByte(ImageRowValue("TYP_ITM")))
                    Product.status = WooCommerceSync.FormatStockName(CByte(ImageRowValue("MRK01_ITM")))
                    Product.name = ImageRowValue("ART_DES")
                    Product.short_description = ImageRowValue("ART_DES")
                    Product.description = ImageRowValue("ART_LDES")

                    ' Dimensions and weight are sent as text in the form "0.00", so 12.5 becomes
                    ' "12.50". The decimal separator follows the current culture.
                    Dimensions.width = Format(ImageRowValue("ePackageLarghezza"), "0.00")
                    Dimensions.height = Format(ImageRowValue("ePackageAltezza"), "0.00")
                    Dimensions.length = Format(ImageRowValue("ePackageProfondita"), "0.00")
                    Product.dimensions = Dimensions
                    Product.weight = Format(ImageRowValue("ePackagePeso"), "0.00")

                    Product.regular_price = ImageRowValue("PRZ02_ITM") 'Listino

                    ' The sale price, and any non-empty sale dates, are set only when PRZ01_ITM is
                    ' above 0. Each date fills both the local and the gmt field with the same
                    ' value.
                    If ImageRowValue("PRZ01_ITM") > 0 Then
                        Product.sale_price = ImageRowValue("PRZ01_ITM")

                        If Not AppHelper.IsNullOrEmptyValue(ImageRowValue("ART_DTDA")) Then
                            Product.date_on_sale_from = ImageRowValue("ART_DTDA")
                            Product.date_on_sale_from_gmt = ImageRowValue("ART_DTDA")
                        End If

                        If Not AppHelper.IsNullOrEmptyValue(ImageRowValue("ART_DTA")) Then
                            Product.date_on_sale_to = ImageRowValue("ART_DTA")
                            Product.date_on_sale_to_gmt = ImageRowValue("ART_DTA")
                        End If

                    End If

                    ' When FLA_QTA is False, stock is not managed and only a status derived from
                    ' MRK03_ITM is sent. Otherwise, the quantity NUM_Q_DIS is sent with stock
                    ' management enabled.
                    If ImageRowValue("FLA_QTA") = False Then
                        Product.manage_stock = False
                        Product.stock_status = WooCommerceSync.FormatTaxName(CByte(ImageRowValue("MRK03_ITM"))) ' Enumeration : instock, outofstock, onbackorder
                    Else
                        Product.manage_stock = True
                        Product.stock_quantity = ImageRowValue("NUM_Q_DIS") ' Stock Qty
                    End If

                    Product.tax_status = WooCommerceSync.FormatCatalogName(CByte(ImageRowValue("MRK02_ITM")))
                    Product._virtual = ImageRowValue("virtual")
                    Product.downloadable = ImageRowValue("downloadable")
                    Product.sold_individually = ImageRowValue("sold_individually")
                    Product.purchase_note = ImageRowValue("PurchaseNote")
                    Product.menu_order = ImageRowValue("NUM_POS_MENU")

                    ' An existing remote product with the same COD_ITM is deleted before the Add,
                    ' unless GroupCheck already batch-deleted every product. Each uploaded product
                    ' therefore receives a new remote id.
                    If ProductBatchIndex > 0 AndAlso Not GroupCheck.Checked Then
                        Await wcObject.Product.Delete(CULng(ProductBatchIndex), True)
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142889777) & ProductBatchIndex & " - " & ImageFileName, ResultGridView, Nothing, String.Empty, False)
                    End If

                    ' The created product's id is written into the row's added column.
                    Product = Await wcObject.Product.Add(Product)

                    ImageRowValue.BeginEdit()
                    ImageRowValue(CallerVerifier.GetString2(-1143798479)) = Product.id
                    ImageRowValue.EndEdit()

                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143797453) & ImageRowValue("COD_ITM") & CallerVerifier.GetString2(-1142889850), ResultGridView, Nothing, String.Empty, False)
                Next

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142889881), ResultGridView, Nothing, String.Empty, False)
            End If

            ' Cross-sell stage: local links are turned into remote product ids, and a product is
            ' updated when its set changes.
            If ExpandCheck.Checked Then

                _dataFilePath = CallerVerifier.GetString2(-1144044582) & IIf(RemoteSync.IsDisabled, CallerVerifier.GetString2(-1143090625), String.Empty) & CallerVerifier.GetString2(-1142940433) & CallerVerifier.GetString2(-1142940522) & CallerVerifier.GetString2(-1142940183) & CallerVerifier.GetString2(-1142889928) & CallerVerifier.GetString2(-1142943074) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                _fileTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1144031639))

                If _fileTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142943168), ResultGridView, Nothing, String.Empty, False)
                    Exit Sub
                End If

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940413), ResultGridView, Nothing, String.Empty, False)
                _fileTable.PrimaryKey = New DataColumn() {_fileTable.Columns(CallerVerifier.GetString2(-1144101327))}

                ' This query has no app data folder fragment. TagRowTable, keyed on the id column,
                ' translates a linked id into COD_ITM through FindRowValue.
                _dataFilePath = CallerVerifier.GetString2(-1142889483)
                Dim TagRowTable As DataTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1144031639))

                If TagRowTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142943168), ResultGridView, Nothing, String.Empty, False)
                    Exit Sub
                End If

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940413), ResultGridView, Nothing, String.Empty, False)
                TagRowTable.PrimaryKey = New DataColumn() {TagRowTable.Columns(CallerVerifier.GetString2(-1144101327))}

                _dataFilePath = CallerVerifier.GetString2(-1142889663) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                Dim TagLinkTable As DataTable = DataAccess2.FillDataTable(_dataFilePath, CallerVerifier.GetString2(-1143794837))
                If TagLinkTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142889306), ResultGridView, Nothing, String.Empty, False)
                Else
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142889345), ResultGridView, Nothing, String.Empty, False)
                End If

                ' Products are fetched again so that ids created in the upload stage are included.
                Products = Await WooCommerceSync.GetProductsAsync(wcObject, 100)

                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142889422)), ResultGridView, Nothing, String.Empty, False)

                ProductTable = WooCommerceSync.BuildProductTable(Products)
                If ProductTable Is Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142941396), ResultGridView, Nothing, String.Empty, False)
                    Exit Sub
                End If

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142940929), ResultGridView, Nothing, String.Empty, False)
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142888961), ResultGridView, Nothing, String.Empty, False)

                Dim ProductIdsToDelete As List(Of ULong) = New List(Of ULong)
                Dim CategoryIdsToDelete As List(Of ULong) = New List(Of ULong)

                For Each DeleteValue In _fileTable.Rows
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142889036) & DeleteValue("COD_ITM"), ResultGridView, Nothing, String.Empty, False)

                    foundRow = ProductTable.Rows.Find(DeleteValue("COD_ITM"))
                    If foundRow Is Nothing Then
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142144658) & DeleteValue("COD_ITM") & CallerVerifier.GetString2(-1142889125), ResultGridView, Nothing, String.Empty, False)
                    Else
                        ' A column of ProductTable is used as an index into Products, so it has to
                        ' hold each product's position in that list.
                        Product = Products(CInt(foundRow(CallerVerifier.GetString2(-1144117188))))
                        ' The product's current cross-sell list is kept aside for the comparison
                        ' below.
                        CategoryIdsToDelete = Product.cross_sell_ids

                        ImageView = TagLinkTable.DefaultView
                        ImageView.RowFilter = CallerVerifier.GetString2(-1142889756) & DeleteValue(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)

                        ' The new id list is rebuilt from scratch for each product.
                        ProductIdsToDelete.Clear()
                        For Each DeleteRow As DataRow In ImageView.ToTable.Rows
                            ' An empty string from FindRowValue means the linked id has no local
                            ' item; this is logged and skipped. Otherwise, the COD_ITM it returns
                            ' is mapped to a remote id, and only values above 0 are kept.
                            Dim ErrorText As String = SqlClauseBuilder.FindRowValue(TagRowTable, "COD_ITM", CInt(DeleteRow(CallerVerifier.GetString2(-1143134518))))
                            If ErrorText = String.Empty Then
                                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142889180) & DeleteRow(CallerVerifier.GetString2(-1143134518)) & CallerVerifier.GetString2(-1142888723), ResultGridView, Nothing, String.Empty, False)
                            Else
                                Dim RetryCount As Integer = SqlClauseBuilder.FindIntValueByKey(ProductTable, CallerVerifier.GetString2(-1144101327), ErrorText)
                                If RetryCount > 0 Then
                                    ProductIdsToDelete.Add(CULng(RetryCount))
                                End If
                            End If
                        Next

                        ' The product is updated only when AreSetsEqual reports a difference, so
                        ' unchanged products send no request.
                        If Not AreSetsEqual(ProductIdsToDelete, CategoryIdsToDelete) Then
                            Product.cross_sell_ids = ProductIdsToDelete
                            Product = Await wcObject.Product.Update(Product.id, Product)

                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143797453) & DeleteValue("COD_ITM") & CallerVerifier.GetString2(-1142888776), ResultGridView, Nothing, String.Empty, False)
                        End If
                    End If
                Next

            End If

            ' Reached only when no stage returned early; the same message is shown as an alert and
            ' logged.
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144061025), 5000)
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144061025), ResultGridView, Nothing, String.Empty, False)

        Catch ex As Exception
            ' Hides the label and sets it to "Stopped" whether the run finished, exited early or
            ' failed.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ResultGridView, Nothing, String.Empty, False)
        Finally
            TargetLabel.Visible = False
            TargetLabel.Text = TranslationModule.Translate("Stopped")
        End Try

    End Sub

End Class
