' Pushes local product categories to a WooCommerce store, deletes single remote categories and
' reads every remote product tag. Both category routines share one preamble: they refuse to run
' when remote sync is disabled or the store key is empty, require SetFlagAsync(False) to succeed,
' then build a WCObject from three stored settings plus a computed flag. SyncCategoriesAsync pairs
' a local category table with the store's category list and a sorted tree, then walks the tree in
' ascending order of one column, letting catAlreadyExists choose whether to create a category,
' update it through UploadCategoryImageAsync, or leave it alone. Every method turns exceptions
' into a False or Nothing result, reported through a timed alert.
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class WooCommerceSync
#Region "WooCommerce// Category //"
    ''' <summary>
    ''' Returns True only when every tree row was processed without a failed create or update; a
    ''' Nothing logGridView sends per-row messages to timed alerts instead of log rows.
    ''' </summary>
    Public Shared Async Function SyncCategoriesAsync(ByVal logGridView As GridView) As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000) : Return False
            End If
            Dim storeKey As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If storeKey.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000) : Return False
            End If
            If logGridView IsNot Nothing Then GridHelper.BindNoteColumn(logGridView.GridControl, logGridView, False)
            ' This must succeed before any store request is made; a False result aborts the sync
            ' without an alert of its own.
            If Not Await SetFlagAsync(False) Then Return False

            Dim useSsl As Boolean = True
            ' The stored value is inspected late-bound: one property is read from it, then a
            ' member is called with one argument. A True result clears the flag passed as
            ' RestAPI's fourth argument; otherwise it stays True. A missing member throws at
            ' runtime and ends in the Catch.
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then useSsl = False
            Dim api As RestAPI = New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), useSsl)
            Dim wcClient As WCObject = New WCObject(api)

            Dim categoryQuery As String = CallerVerifier.GetString2(-1143794249) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143203453), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143795436)
            Dim categoryTable As DataTable = DataAccess2.FillDataTable(categoryQuery, CallerVerifier.GetString2(-1143314294))
            If categoryTable Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794977), 10000) : Return False
            End If
            ' Keying the local table is what lets Rows.Find below look up a tree row's matching
            ' local category by the same column.
            categoryTable.PrimaryKey = New DataColumn() {categoryTable.Columns(CallerVerifier.GetString2(-1144428399))}
            ' Adds a Boolean column, defaulting to False, to the local table before any row is
            ' matched.
            DataAccess.AddBoolColumn(categoryTable, CallerVerifier.GetString2(-1144109796), False, -1, False)

            Dim categories As List(Of ProductCategory) = New List(Of ProductCategory)
            ' Remote categories are fetched through GetCategoriesAsync with 100 as its second
            ' argument; this list is extended as categories are created, so later checks see them.
            categories = Await GetCategoriesAsync(wcClient, 100)
            Dim productTable As DataTable = BuildProductTable(categories)
            If productTable Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794819), 10000) : Return False
            End If

            Dim rowIndex As Integer = 0
            Dim sourceTable As DataTable = RemoteSync.LoadSortedTree(String.Empty, String.Empty)
            sourceTable.PrimaryKey = New DataColumn() {sourceTable.Columns(CallerVerifier.GetString2(-1144428399))}
            Dim unmatched As Boolean
            ' Each pass raises rowIndex by one and handles only the tree rows whose level column
            ' equals it, so all rows with value 1 go before those with value 2. The loop stops at
            ' the first value that no row carries: with rows at 1, 2 and 4, rowIndex 3 matches
            ' nothing and the rows at 4 are never visited. Each pass scans the whole table.
            Do
                unmatched = True
                rowIndex += 1
                For Each sourceRow As DataRow In sourceTable.Rows
                    If sourceRow(CallerVerifier.GetString2(-1143201004)) = rowIndex Then
                        unmatched = False
                        Dim targetRow As DataRow = categoryTable.Rows.Find(sourceRow(CallerVerifier.GetString2(-1144428399)))
                        Dim candidate As ProductCategory = Nothing
                        ' catAlreadyExists returns the action code and may fill candidate with the
                        ' matching remote category; 2 creates a new one, 1 updates candidate, and
                        ' any other code skips the row.
                        Dim syncAction As Integer = catAlreadyExists(productTable, categories, targetRow, candidate)
                        Dim savedCategory As ProductCategory
                        If syncAction = 2 Then
                            savedCategory = Await add(wcClient, productTable, targetRow)
                            If savedCategory Is Nothing Then
                                ' The first failure stops the whole sync; categories created or
                                ' updated earlier in the run are not reverted.
                                If logGridView IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143794562) & targetRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794311) & targetRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1143794593), logGridView, Nothing, String.Empty, False) Else GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794562) & targetRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794311) & targetRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1143794593), 10000)
                                Return False
                            End If
                            If logGridView IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143794562) & targetRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794311) & targetRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1143794010), logGridView, Nothing, String.Empty, False)
                            ' Appending the new category lets rows in later passes find it when
                            ' catAlreadyExists checks against this list.
                            categories.Add(savedCategory)
                        ElseIf syncAction = 1 Then
                            savedCategory = Await UploadCategoryImageAsync(wcClient, productTable, targetRow, candidate)
                            If savedCategory Is Nothing Then
                                If logGridView IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143794562) & targetRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794311) & targetRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1143794198), logGridView, Nothing, String.Empty, False) Else GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794562) & targetRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794311) & targetRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1143794198), 10000)
                                Return False
                            End If
                            If logGridView IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143794562) & targetRow(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143794311) & targetRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1143794041), logGridView, Nothing, String.Empty, False)
                        End If
                    End If
                Next
            Loop While Not unmatched

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794080), 10000)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794006) & ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    Public Shared Async Function DeleteCategoryAsync(ByVal categoryId As Integer) As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then Return False
            Dim storeKey As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If storeKey.Length = 0 Then Return False
            If Not Await SetFlagAsync(False) Then Return False

            Dim useSsl As Boolean = True
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then useSsl = False
            Dim api As RestAPI = New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), useSsl)
            Dim wcClient As WCObject = New WCObject(api)

            Dim category As ProductCategory = New ProductCategory()
            ' The second argument asks WooCommerce to force the delete. CULng throws
            ' OverflowException for a negative id, e.g. -1, which the Catch turns into an alert
            ' and False.
            category = Await wcClient.Category.Delete(CULng(categoryId), True)
            ' The silent guards above and a Nothing reply all give False without an alert; only
            ' exceptions show one.
            If category Is Nothing Then Return False
            Dim categoryIdText As String = CStr(category.id.Value)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793607) & ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Callers must check for Nothing, which means a request failed, as opposed to an empty list
    ''' for a store with no tags.
    ''' </summary>
    Public Shared Async Function GetTagsAsync(ByVal wcClient As WCObject) As Task(Of List(Of ProductTag))
        Try
            Dim allTags As List(Of ProductTag) = New List(Of ProductTag)
            Dim pageTags As List(Of ProductTag) = New List(Of ProductTag)
            Dim pageIndex As Integer = 1
            Dim hasMore As Boolean = True
            ' Pages are requested from 1 upward until one comes back empty: at 10 tags per page,
            ' 25 tags fill pages 1 to 3 and page 4 ends the loop, costing four requests.
            Do While hasMore
                pageTags = Await wcClient.Tag.GetAll(New Dictionary(Of String, String) From {{"page", pageIndex.ToString()}})
                ' A Nothing page would throw here and end in the Catch, so the tags gathered so
                ' far are dropped and Nothing is returned.
                If pageTags.Count > 0 Then
                    allTags.AddRange(pageTags)
                    pageIndex += 1
                Else
                    hasMore = False
                End If
            Loop
            Return allTags
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793900) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function
#End Region
End Class
