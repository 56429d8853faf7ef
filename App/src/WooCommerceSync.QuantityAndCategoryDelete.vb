' Two shared WooCommerce routines driven by local database tables. UpdateQuantityAsync selects
' product rows for either a phase or a secondary store, looks up each row's SKU through the
' WooCommerceNET REST client, and writes back stock management, status or quantity.
' DeleteWebCategoriesAsync matches local categories against the categories on the web store and
' deletes the matches, deepest tree level first. Both routines stop early when
' RemoteSync.IsDisabled is set, when DatabaseHelper.BuildRecordText returns empty text, or when
' SetFlagAsync(False) fails. Both build the REST client from the same "try", "pwd" and "log"
' settings.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraTab
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Security.Cryptography

Partial Public NotInheritable Class WooCommerceSync
    ''' <summary>
    ''' Returns True once the row loop finishes, even if no product was updated; returns False on
    ''' any early stop or exception. Phase takes precedence: Phase=3 with SecondaryStoreId=7 uses
    ''' the phase queries, while Phase=0 (or negative) with SecondaryStoreId=7 uses the store
    ''' queries.
    ''' </summary>
    Friend Shared Async Function UpdateQuantityAsync(Phase As Integer, SecondaryStoreId As Integer, IsRemote As Boolean, Status As Byte) As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then Return False
            ' With both selectors zero there is no row set to query, so nothing is attempted.
            If Phase = 0 And SecondaryStoreId = 0 Then Return False
            Dim Sku As String
            ' Status chooses which row column supplies stock_quantity later: 0 reads "cln", any
            ' other value reads "cvwc".
            If Status = 0 Then
                Sku = "cln"
            Else
                Sku = "cvwc"
            End If
            Dim Name As String
            Dim ProductTable As DataTable
            If Phase > 0 Then
                ' For remote runs, a scalar count of zero means there are no rows for this phase,
                ' so the routine stops before touching the web store.
                If IsRemote Then
                    Name = CallerVerifier.GetString2(-1143788912) + Phase.ToString + CallerVerifier.GetString2(-1144100262)
                    Dim FirstCount As Integer = DataAccess2.ExecuteScalarInt(Name)
                    If FirstCount = 0 Then Return False
                End If
                ' When this setting equals 1, a preparatory non-query runs before the select;
                ' DataAccess.IsDirty decides which of the two statements is used.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124051), False) = 1 Then
                    If DataAccess.IsDirty Then
                        Name = CallerVerifier.GetString2(-1143797026) + Phase.ToString + CallerVerifier.GetString2(-1144100262)
                    Else
                        Name = CallerVerifier.GetString2(-1143797195) + Phase.ToString + CallerVerifier.GetString2(-1144100262)
                    End If
                    Dim FirstCursor As Integer = 0
                    DataAccess2.ExecuteNonQueryWithProgress(Name, String.Empty, FirstCursor, 30)
                End If
                ' The phase number is concatenated into the SQL text, so the resulting row set
                ' depends entirely on Phase.
                Name = "SELECT * FROM " + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1145007570), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143796894) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143788787) + Phase.ToString + CallerVerifier.GetString2(-1144100262)
                ProductTable = DataAccess2.FillDataTable(Name, CallerVerifier.GetString2(-1144031639))
            Else
                ' Mirrors the phase branch, with SecondaryStoreId in place of Phase.
                If IsRemote Then
                    Name = CallerVerifier.GetString2(-1143788294) + SecondaryStoreId.ToString + CallerVerifier.GetString2(-1144100262)
                    Dim ImportedCount As Integer = DataAccess2.ExecuteScalarInt(Name)
                    If ImportedCount = 0 Then Return False
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124051), False) = 1 Then
                    If DataAccess.IsDirty Then
                        Name = CallerVerifier.GetString2(-1143796570) + SecondaryStoreId.ToString + CallerVerifier.GetString2(-1144100262)
                    Else
                        Name = CallerVerifier.GetString2(-1143796730) + SecondaryStoreId.ToString + CallerVerifier.GetString2(-1144100262)
                    End If
                    Dim FailedCount As Integer = 0
                    DataAccess2.ExecuteNonQueryWithProgress(Name, String.Empty, FailedCount, 30)
                End If
                Name = "SELECT * FROM " + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1145007570), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143796380) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143788079) + SecondaryStoreId.ToString + CallerVerifier.GetString2(-1144100262)
                ProductTable = DataAccess2.FillDataTable(Name, CallerVerifier.GetString2(-1144031639))
            End If
            ' A failed fill yields Nothing, which ends the run before any network call.
            If ProductTable Is Nothing Then Return False
            ' Begin processing table
            Dim Slug = DatabaseHelper.BuildRecordText(0, String.Empty)
            If Slug.Length = 0 Then Return False
            '
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Return False
            Dim Publish As Boolean = True
            ' Late-bound check on the "try" setting: a member is read from it, then another member
            ' is called with a fixed argument. A True result clears the flag passed as the
            ' RestAPI's fourth argument.
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue("try", String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then Publish = False
            Dim Api As New WooCommerceNET.RestAPI(DataAccess.SettingsKey.GetValue("try", String.Empty), DataAccess.SettingsKey.GetValue("pwd", String.Empty), DataAccess.SettingsKey.GetValue("log", String.Empty), Publish)
            Dim WooClient As New WooCommerceNET.WooCommerce.v3.WCObject(Api)
            Dim CurrentProduct As WooCommerceNET.WooCommerce.v3.Product = Nothing
            Dim ErrorLog As New List(Of String)
            '
            Dim LineIndex = 0
            ' Each row costs one GET, plus one PUT when the SKU resolves to a single product.
            For Each CurrentRow As Object In ProductTable.Rows
                Dim CurrentValue As String = CurrentRow("id")
                ' The row's "id" value is used as the SKU filter.
                Dim FoundProducts = Await WooClient.Product.GetAll(New Dictionary(Of String, String) From {
                    {"sku", CurrentValue}})
                Dim ProductId As Integer = 0
                ' Only an exact single match is updated; zero matches and duplicate SKUs both fall
                ' to the alert branch.
                If FoundProducts.Count = 1 Then
                    ' Update
                    CurrentProduct = FoundProducts(0)
                    ProductId = CInt(CurrentProduct.id)
                    ' When ManStk is False, stock tracking is turned off and the status comes from
                    ' FormatTaxName applied to a byte column. Otherwise tracking is on and the
                    ' quantity comes from the Status-chosen column.
                    If CurrentRow("ManStk") = False Then
                        CurrentProduct.manage_stock = False
                        CurrentProduct.stock_status = WooCommerceSync.FormatTaxName(CByte(CurrentRow(CallerVerifier.GetString2(-1144248355))))
                    Else
                        CurrentProduct.manage_stock = True
                        CurrentProduct.stock_quantity = Convert.ToInt32(CurrentRow(Sku))
                    End If
                    ' The product returned by the update replaces the local copy; LineIndex counts
                    ' only successful updates.
                    CurrentProduct = Await WooClient.Product.Update(ProductId, CurrentProduct)
                    LineIndex += 1
                Else
                    GridHelper.ShowTimedAlert("- item is not single!", 10000)
                End If
            Next
            '
            If LineIndex > 0 Then
                ' The alert reports the updated count when at least one product changed; otherwise
                ' it reports the total row count.
                GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143796040) + LineIndex.ToString + CallerVerifier.GetString2(-1144941363), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143796149) + ProductTable.Rows.Count.ToString + CallerVerifier.GetString2(-1144941363), 10000)
            End If
            Return True
        Catch [Error] As Exception
            ' Any exception, including REST failures partway through the loop, ends the run with
            ' False, and earlier updates stay applied.
            GridHelper.ShowTimedAlert("- Err:" + [Error].Message.ToString, 10000)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' ResultGrid is optional: when it is Nothing, per-category log rows are skipped but the
    ''' deletions still run.
    ''' </summary>
    Private Shared Async Function DeleteWebCategoriesAsync(ResultGrid As DevExpress.XtraGrid.Views.Grid.GridView) As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
                Return False
            End If
            ' The wait form opened here is closed in the Finally block, so every later return and
            ' every exception also closes it.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Dim StoreAddress = DatabaseHelper.BuildRecordText(0, String.Empty)
            If StoreAddress.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                Return False
            End If
            ' Prepares the grid's note column before log rows are appended to it.
            If ResultGrid IsNot Nothing Then GridHelper.BindNoteColumn(ResultGrid.GridControl, ResultGrid, False)
            '
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Return False
            Dim UseSecure As Boolean = True
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue("try", String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then UseSecure = False
            Dim ApiClient As New WooCommerceNET.RestAPI(DataAccess.SettingsKey.GetValue("try", String.Empty), DataAccess.SettingsKey.GetValue("pwd", String.Empty), DataAccess.SettingsKey.GetValue("log", String.Empty), UseSecure)
            Dim WooService As New WooCommerceNET.WooCommerce.v3.WCObject(ApiClient)
            '
            Dim CategoryQuery = "SELECT Category FROM " + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143203453), CallerVerifier.GetString2(-1144099316)) + "productcategory a"
            Dim CategoryTable = DataAccess2.FillDataTable(CategoryQuery, CallerVerifier.GetString2(-1143314294))
            If CategoryTable Is Nothing Then
                GridHelper.ShowTimedAlert("Err:Cant Get Category!", 10000)
                Return False
            End If
            ' Rows.Find in the loop requires a primary key on CategoryTable, otherwise it throws.
            CategoryTable.PrimaryKey = New DataColumn() {CategoryTable.Columns(CallerVerifier.GetString2(-1144428399))}
            DataAccess.AddBoolColumn(CategoryTable, CallerVerifier.GetString2(-1144109796), False, -1, False)
            '
            Dim CategoryList As New List(Of WooCommerceNET.WooCommerce.v3.ProductCategory)
            ' Web categories are fetched with 100 passed as the second argument. The list and its
            ' table form are both handed to catAlreadyExists for matching.
            CategoryList = Await WooCommerceSync.GetCategoriesAsync(WooService, 100)
            '
            Dim CategoryListTable As DataTable = WooCommerceSync.BuildProductTable(CategoryList)
            If CategoryListTable Is Nothing Then
                GridHelper.ShowTimedAlert("Error: No Categories in website! ", 10000)
                Return False
            End If
            ' The counter is decremented before each pass, so the passes handle deepness 4, 3, 2,
            ' 1 and 0 in that order. Children are therefore deleted before their parents, and rows
            ' with deepness outside 0–4 are never visited.
            Dim RemainingPasses = 5

            Dim LocalCategoryTable As DataTable = RemoteSync.LoadSortedTree(String.Empty, String.Empty)
            LocalCategoryTable.PrimaryKey = New DataColumn() {LocalCategoryTable.Columns(CallerVerifier.GetString2(-1144428399))}

            Dim AllMatched As Boolean

            Do
                AllMatched = True
                RemainingPasses -= 1
                For Each LocalRow As DataRow In LocalCategoryTable.Rows
                    ' Only rows whose deepness equals the current pass level are handled in this
                    ' pass.
                    If Not LocalRow.Item("deepness") = RemainingPasses Then Continue For
                    AllMatched = False
                    ' Looks up the local category row by the same key column used for
                    ' LocalCategoryTable.
                    Dim MatchedRow = CategoryTable.Rows.Find(LocalRow.Item(CallerVerifier.GetString2(-1144428399)))
                    Dim CategoryToDelete As WooCommerceNET.WooCommerce.v3.ProductCategory = Nothing
                    ' catAlreadyExists fills CategoryToDelete when a web category matches; when it
                    ' stays Nothing, the row is skipped.
                    Dim DeleteResult As Byte = WooCommerceSync.catAlreadyExists(CategoryListTable, CategoryList, MatchedRow, CategoryToDelete)
                    '
                    If CategoryToDelete Is Nothing Then Continue For
                    ' Deletes by the web category id and passes True as the force argument.
                    Await WooService.Category.Delete(CategoryToDelete.id.Value, True)
                    If ResultGrid IsNot Nothing Then GridHelper.AddTimestampedLogRow("- Deleting " & MatchedRow.Item(CallerVerifier.GetString2(-1144249907)) & "/" & MatchedRow.Item(CallerVerifier.GetString2(-1144428399)) & " ", ResultGrid, Nothing, String.Empty, False)
                Next
            Loop While RemainingPasses <> 0
            '
            If ResultGrid IsNot Nothing Then GridHelper.AddTimestampedLogRow("Finished!", ResultGrid, Nothing, String.Empty, False)
            GridHelper.ShowNotice("Finished!")
            Return True
        Catch CaughtError As Exception
            If ResultGrid IsNot Nothing Then GridHelper.AddTimestampedLogRow("Err:" + CaughtError.Message.ToString, ResultGrid, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert("Err:" + CaughtError.Message.ToString, 10000)
            Return False
        Finally
            ' Runs on success, on each early return and on errors alike.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

End Class
