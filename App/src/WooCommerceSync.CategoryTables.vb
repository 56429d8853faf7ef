' Turns the shop's WooCommerce product categories and tags into DataTables for the sync forms, and
' turns rows back into the category lines and images sent with products. BuildProductTable keys
' its table by slug and stores in NameCol each category's index in the source list. fillRowCat,
' getProductCategoryLine and catAlreadyExists use that index to get from a row back to the
' ProductCategory, so the list and the table must be kept in step. BuildCategoryTable builds the
' local table keyed by IdCatCol, and buildParentRemoteProductCategoryLineOggi then adds each row's
' depth in the parent tree. Every method catches its own errors, shows a timed alert and returns
' Nothing, 0 or -1 instead of throwing.
Imports System.IO
Imports WooCommerceNET.WooCommerce.v3

Partial Public NotInheritable Class WooCommerceSync

#Region "Prodotti"

#Region "Categoria"

    ''' <summary>
    ''' Rows.Find searches the table's primary key, so dtbCatLine must be keyed by a column holding
    ''' id_cat, such as the IdCol-keyed copy from getTableKey. A table with no key at all makes Find
    ''' throw, and the catch turns that into an alert and Nothing.
    ''' </summary>
    Public Shared Function getProductCategoryLine(ByVal dtbCatLine As DataTable, ByVal lstCat As List(Of ProductCategory), ByVal id_cat As Integer) As ProductCategoryLine
        Try

            Dim product_categoryRemote As New ProductCategory
            Dim dr As DataRow = dtbCatLine.Rows.Find(id_cat)
            If IsNothing(dr) Then
                GridHelper.ShowTimedAlert(rs.msg148_1 + id_cat.ToString + rs.msg115_1, 10000)
                Return Nothing
            Else
                ' NameCol holds the index written when the row was built, so lstCat must be the
                ' same list, in the same order, as the one the table came from.
                product_categoryRemote = lstCat(dr(rs.NameCol))
                Return fillProductCategoryLineFromProductCategory(product_categoryRemote)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg266_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Copies only id, name and slug. A Nothing argument fails inside the Try and gives an alert
    ''' and Nothing.
    ''' </summary>
    Private Shared Function fillProductCategoryLineFromProductCategory(ByVal product_categoryRemote As ProductCategory) As ProductCategoryLine
        Try
            Dim productLine As New ProductCategoryLine
            productLine.id = product_categoryRemote.id
            productLine.name = product_categoryRemote.name
            productLine.slug = product_categoryRemote.slug

            Return productLine
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg140_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates one category row looked up by slug, so the table must be keyed by SlugCol
    ''' as BuildProductTable leaves it. A Nothing category is ignored.
    ''' </summary>
    Private Shared Sub fillRowCat(ByRef dtbCatLine As DataTable, ByRef lstCat As List(Of ProductCategory), ByVal product_category As ProductCategory)
        Try
            If product_category Is Nothing Then Exit Sub
            Dim productImage As New WooCommerceNET.WooCommerce.v2.ProductCategoryImage
            Dim dr As DataRow
            dr = dtbCatLine.Rows.Find(product_category.slug)
            If IsNothing(dr) Then
                dr = dtbCatLine.NewRow
                ' The new row points to index lstCat.Count, the next free slot in lstCat. The
                ' category is not added to the list here, so it can only be reached through this
                ' row once it sits at that index.
                dr(rs.NameCol) = lstCat.Count
                dr(rs.IdCol) = product_category.id
                dr(rs.NomeCatCol) = product_category.name
                dr(rs.SlugCol) = product_category.slug
                dr(rs.DescCol) = product_category.description
                dr(rs.ParentCol) = product_category.parent
                dr(rs.AzioneCol) = product_category.menu_order
                productImage = product_category.image
                ' Only the last path segment of the image URL is stored, so a src ending in
                ' /img/shoes.jpg gives shoes.jpg. Without an image the column keeps its default.
                If Not productImage Is Nothing Then dr(rs.ImmCol) = Path.GetFileName(productImage.src)
                dtbCatLine.Rows.Add(dr)
            Else
                ' On an existing row the slug (the key) and the NameCol index are kept and the
                ' other columns are overwritten. The list entry at that index is replaced too,
                ' which keeps list and table matching.
                dr.BeginEdit()

                dr(rs.IdCol) = product_category.id
                dr(rs.NomeCatCol) = product_category.name
                dr(rs.DescCol) = product_category.description
                dr(rs.ParentCol) = product_category.parent
                dr(rs.AzioneCol) = product_category.menu_order
                productImage = product_category.image
                If Not productImage Is Nothing Then
                    dr(rs.ImmCol) = IO.Path.GetFileName(productImage.src)
                End If

                dr.EndEdit()
                lstCat(dr(rs.NameCol)) = product_category
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg166_1 + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Rows skip the uncategorized name read from settings (default rs.NonCategorizzato) and
    ''' rs.Modello. NameCol keeps the list index rather than the row position, so for the list [A,
    ''' uncategorized, B], B becomes the second row with NameCol 2.
    ''' </summary>
    Public Shared Function BuildProductTable(ByVal lstCat As List(Of ProductCategory)) As DataTable

        Try
            Dim table As New DataTable
            table.TableName = rs.msg302_1
            DataAccess.AddIntColumn(table, rs.NameCol, -1, False, 0, False)
            DataAccess.AddIntColumn(table, rs.IdCol, -1, False, 0, False)
            DataAccess.AddStringColumn(table, rs.NomeCatCol, False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, rs.SlugCol, False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, rs.DescCol, False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(table, rs.ParentCol, -1, False, 0, False)
            DataAccess.AddIntColumn(table, rs.AzioneCol, -1, False, 0, False)
            DataAccess.AddStringColumn(table, rs.ImmCol, False, 0, String.Empty, String.Empty, -1)

            Dim product_category As New ProductCategory
            Dim productImage As New WooCommerceNET.WooCommerce.v2.ProductCategoryImage
            Dim dr As DataRow
            Dim id_tmp As Integer
            Dim a_tmp As String = DataAccess.SettingsKey.GetValue(rs.msg305_1, rs.NonCategorizzato)
            Dim b_tmp As String = rs.Modello
            For id_tmp = 0 To lstCat.Count - 1
                product_category = lstCat(id_tmp)
                If Not product_category.name = a_tmp And Not product_category.name = b_tmp Then
                    dr = table.NewRow
                    dr(rs.NameCol) = id_tmp
                    dr(rs.IdCol) = product_category.id
                    dr(rs.NomeCatCol) = product_category.name
                    dr(rs.SlugCol) = product_category.slug
                    dr(rs.DescCol) = product_category.description
                    dr(rs.ParentCol) = product_category.parent
                    dr(rs.AzioneCol) = product_category.menu_order
                    productImage = product_category.image
                    If Not productImage Is Nothing Then dr(rs.ImmCol) = IO.Path.GetFileName(productImage.src)
                    table.Rows.Add(dr)
                End If
            Next
            ' The key is set after all rows are added. Duplicate slugs make this assignment throw,
            ' and the catch returns Nothing.
            table.PrimaryKey = New DataColumn() {table.Columns(rs.SlugCol)}
            Return table


        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg205_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Works on a copy so the caller's table keeps its slug key. If the copy cannot be keyed by
    ''' IdCol, for example because of duplicate ids, the original table is returned with its old
    ''' key.
    ''' </summary>
    Private Shared Function getTableKey(ByVal table As DataTable) As DataTable
        Try
            Dim table2 As DataTable = table.Copy()
            table2.PrimaryKey = New DataColumn() {table2.Columns(rs.IdCol)}
            Return table2
        Catch ex As Exception
            Return table
        End Try
    End Function

    ''' <summary>
    ''' Uses the same name filter as BuildProductTable but builds the local layout. ParentRemoteCol
    ''' starts at 0, UtilizzoCol is True, and both date columns get the same current time.
    ''' </summary>
    Public Shared Function BuildCategoryTable(ByVal lstCat As List(Of ProductCategory)) As DataTable

        Try
            Dim table As New DataTable
            table.TableName = rs.msg302_1
            DataAccess.AddIntColumn(table, rs.IdCatCol, -1, False, 0, False)
            DataAccess.AddStringColumn(table, rs.NomeCol, False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, rs.ImmCol, False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(table, rs.Parent, -1, False, 0, False)
            DataAccess.AddBoolColumn(table, rs.PubblicazioneCol, False, -1, False)
            DataAccess.AddIntColumn(table, rs.ParentRemoteCol, -1, False, 0, False)
            DataAccess.AddIntColumn(table, rs.OrdinamentoCol, -1, False, 0, False)
            DataAccess.AddBoolColumn(table, rs.UtilizzoCol, False, -1, False)
            DataAccess.AddDateColumn(table, rs.InserimentoCol, False)
            DataAccess.AddDateColumn(table, rs.ModificaCol, False)

            Dim product_category As New ProductCategory
            Dim productImage As New WooCommerceNET.WooCommerce.v2.ProductCategoryImage
            Dim dr As DataRow
            Dim id_tmp As Integer
            Dim a_tmp As String = DataAccess.SettingsKey.GetValue(rs.msg305_1, rs.NonCategorizzato)
            Dim b_tmp As String = rs.Modello
            For id_tmp = 0 To lstCat.Count - 1
                product_category = lstCat(id_tmp)
                If Not product_category.name = a_tmp And Not product_category.name = b_tmp Then
                    dr = table.NewRow

                    dr(rs.IdCatCol) = product_category.id
                    dr(rs.NomeCol) = product_category.name
                    dr(rs.Parent) = product_category.parent
                    dr(rs.OrdinamentoCol) = product_category.menu_order
                    dr(rs.ParentRemoteCol) = 0
                    ' Only top-level categories (parent 0) are marked for publication. Every child
                    ' starts unpublished.
                    If product_category.parent = 0 Then
                        dr(rs.PubblicazioneCol) = True
                    Else
                        dr(rs.PubblicazioneCol) = False
                    End If
                    dr(rs.UtilizzoCol) = True
                    dr(rs.InserimentoCol) = Now
                    dr(rs.ModificaCol) = Now
                    productImage = product_category.image
                    If Not productImage Is Nothing Then dr(rs.ImmCol) = IO.Path.GetFileName(productImage.src)
                    table.Rows.Add(dr)
                End If
            Next
            ' IdCatCol holds the shop id, and buildParentRemoteProductCategoryLineOggi relies on
            ' this key to find a row's parent with Rows.Find.
            table.PrimaryKey = New DataColumn() {table.Columns(rs.IdCatCol)}
            Return table


        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg205_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the row's IdRemoteCol value. When the id is missing, Return Nothing in an Integer
    ''' function yields 0, the same value the error path gives, so callers cannot tell the two
    ''' apart.
    ''' </summary>
    Public Shared Function getRowCat(ByVal dtbCatLine As DataTable, ByVal id_cat As Integer) As Integer

        Try


            Dim product_categoryRemote As New ProductCategory
            Dim dr As DataRow = dtbCatLine.Rows.Find(id_cat)
            If Not dr Is Nothing Then
                Return dr(rs.IdRemoteCol)
            Else
                GridHelper.ShowTimedAlert(rs.msg146_1 + id_cat.ToString, 10000)
                Return Nothing
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg306_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Adds PositionCol to the given table and fills it in place, returning the same object. The
    ''' table needs the IdCatCol key that BuildCategoryTable sets.
    ''' </summary>
    Public Shared Function buildParentRemoteProductCategoryLineOggi(ByVal dtb As DataTable) As DataTable
        Try

            If dtb Is Nothing Then
                GridHelper.ShowTimedAlert(rs.msg97_1, 10000)
                Return Nothing
            End If
            DataAccess.AddIntColumn(dtb, rs.PositionCol, -1, False, 0, False)

            Dim break_tmp As Boolean = False

            Dim count_tmp As Integer
            Dim drFather As DataRow

            For Each row As DataRow In dtb.Rows
                count_tmp = 1
                break_tmp = False
                ' Position is 1 plus the number of ancestors found in the table. With C under B, B
                ' under A and A at parent 0: C starts at 1, finding B gives 2, finding A gives 3,
                ' and Find(0) returns nothing, so C gets 3.
                If row(rs.Parent) > 0 Then

                    Dim first_cat As Integer = row(rs.IdCatCol)
                    Dim current_parent As Integer = row(rs.Parent)
                    Dim prev_cat As Integer = -1
                    Do
                        ' The walk ends when the parent is not in the table, for example parent 0
                        ' or a filtered-out category. It also ends when it returns to the starting
                        ' row or two rows point at each other, and a longer loop ends once the walk
                        ' has taken more steps than dtb has rows.
                        drFather = dtb.Rows.Find(current_parent)
                        If Not drFather Is Nothing Then
                            If drFather(rs.IdCatCol) <> first_cat And prev_cat <> drFather(rs.Parent) And count_tmp <= dtb.Rows.Count Then
                                count_tmp += 1
                                ' prev_cat keeps the id of the row just left, which is what lets
                                ' the walk notice two rows pointing at each other.
                                prev_cat = current_parent
                                current_parent = drFather(rs.Parent)
                            Else
                                break_tmp = True
                            End If
                        End If
                    Loop Until IsNothing(drFather) Or break_tmp
                    ' A child whose parent is not in the table, such as one filtered out by name,
                    ' stops on the first lookup and keeps 1.
                    row.BeginEdit()
                    row(rs.PositionCol) = count_tmp
                    row.EndEdit()
                Else
                    row.BeginEdit()
                    row(rs.PositionCol) = 1
                    row.EndEdit()
                End If
            Next

            Return dtb
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg118_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the line straight from the row without any category list: id comes from IdRemoteCol,
    ''' name from NomeCol and slug from IdCatCol. An id that is not found returns Nothing without an
    ''' alert, unlike getProductCategoryLine.
    ''' </summary>
    Public Shared Function getProductCategoryLine2(ByVal dtbCatLine As DataTable, ByVal id_cat As Integer) As ProductCategoryLine

        Try

            Dim product_categoryRemote As New ProductCategory
            Dim dr As DataRow = dtbCatLine.Rows.Find(id_cat)
            If Not dr Is Nothing Then
                Dim product_categoryLine As New ProductCategoryLine
                product_categoryLine.id = dr(rs.IdRemoteCol)
                product_categoryLine.name = dr(rs.NomeCol)
                product_categoryLine.slug = dr(rs.IdCatCol)
                Return product_categoryLine
            Else
                Return Nothing
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg266_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

#End Region

#Region "Tags"
    ''' <summary>
    ''' Tag overload with no filtering, so NameCol equals both the row position and the list index.
    ''' The key is the tag name, so two tags with the same name make the key assignment throw, and
    ''' the method returns Nothing.
    ''' </summary>
    Public Shared Function BuildProductTable(ByVal lstTags As List(Of ProductTag)) As DataTable
        Try
            Dim tbl As New DataTable
            tbl.TableName = rs.msg476_1
            DataAccess.AddIntColumn(tbl, rs.NameCol, -1, False, 0, False) ' 1
            DataAccess.AddIntColumn(tbl, rs.IdCol, -1, False, 0, False) ' 2
            DataAccess.AddStringColumn(tbl, rs.NomeCatCol, False, 0, String.Empty, String.Empty, -1) ' 3
            DataAccess.AddStringColumn(tbl, rs.SlugCol, False, 0, String.Empty, String.Empty, -1) ' 4


            Dim dr As DataRow
            Dim id_tmp As Integer
            Dim tag As ProductTag
            For id_tmp = 0 To lstTags.Count - 1
                dr = tbl.NewRow
                tag = lstTags(id_tmp)
                dr(rs.NameCol) = id_tmp
                dr(rs.IdCol) = tag.id
                dr(rs.NomeCatCol) = tag.name
                dr(rs.SlugCol) = tag.slug
                tbl.Rows.Add(dr)
            Next
            tbl.PrimaryKey = New DataColumn() {tbl.Columns(rs.NomeCatCol)}
            Return tbl
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg130_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try


    End Function
#End Region

#End Region


    ''' <summary>
    ''' Result codes: 2 when no shop row matches the local id, 1 when the parent, name, description
    ''' or ordering differs, 0 when all match, and -1 on error. product_category is set from the
    ''' list only when a row is found.
    ''' </summary>
    Private Shared Function catAlreadyExists(ByVal dtbIdRemote As DataTable, ByVal lstCategorie As List(Of ProductCategory), ByVal dr As DataRow, ByRef product_category As ProductCategory) As Integer
        Try


            Dim drI As DataRow = dtbIdRemote.Rows.Find(dr(rs.IdCatCol))
            If drI Is Nothing Then
                Return 2
            End If
            product_category = lstCategorie(drI(rs.NameCol))
            ' The shop parent is compared with the IdCol of the row found for the local parent, or
            ' with 0 when getRowRemoteCat finds none. A top-level local category therefore matches
            ' a shop parent of 0.
            If drI(rs.ParentCol) <> getRowRemoteCat(dtbIdRemote, dr(rs.Parent)) _
                Or drI(rs.NomeCatCol) <> dr(rs.NomeCol) _
                Or drI(rs.DescCol) <> dr(rs.NomeCol) _
                Or drI(rs.AzioneCol) <> dr(rs.OrdinamentoCol) Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg101_1 + ex.Message.ToString, 10000)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 both when no row has the key and on error, which matches the parent value of a
    ''' top-level category.
    ''' </summary>
    Private Shared Function getRowRemoteCat(ByVal dtbIdRemote As DataTable, ByVal id_cat As String) As Integer
        Try
            Dim drI As DataRow = dtbIdRemote.Rows.Find(id_cat)
            If drI IsNot Nothing Then
                Return drI(rs.IdCol)
            Else
                Return 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg147_1 + ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The image gets its fields only when a non-empty name points to an existing file. Otherwise
    ''' an empty ProductCategoryImage is returned, not Nothing. A Nothing file name fails on Length,
    ''' and the catch returns Nothing.
    ''' </summary>
    Public Shared Function product_ProductCategoryImage(ByVal nameCategory As Integer, ByVal imgFileName As String) As WooCommerceNET.WooCommerce.v2.ProductCategoryImage
        Try
            Dim image As New WooCommerceNET.WooCommerce.v2.ProductCategoryImage
            If imgFileName.Length > 0 Then
                If File.Exists(imgFileName) Then
                    Dim fileName As String = Path.GetFileName(imgFileName)
                    Dim pathImageRemote As String
                    ' In the first mode the file is copied, overwriting any existing one, into the
                    ' folder from setting msg360_1, and its URL is built from the base in msg361_1
                    ' plus the file name. In the other mode the file is uploaded.
                    If DataAccess.SettingsKey.GetValue(rs.msg359_1, False) = 0 Then
                        If DataAccess.SettingsKey.GetValue(rs.msg360_1, String.Empty) = String.Empty Then
                            GridHelper.ShowTimedAlert(rs.msg238_1, 10000)
                            Return Nothing
                        End If
                        Dim destinationPath As String = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(rs.msg360_1, String.Empty), fileName)
                        My.Computer.FileSystem.CopyFile(imgFileName, destinationPath, True)
                        pathImageRemote = AppHelper.CombineUrlSegments(DataAccess.SettingsKey.GetValue(rs.msg361_1, String.Empty), fileName)
                    Else
                        pathImageRemote = RemoteSync.UploadFile(imgFileName)
                        ' A failed upload only raises an alert: the image is still returned, with
                        ' an empty src.
                        If pathImageRemote = String.Empty Then
                            GridHelper.ShowTimedAlert(rs.msg238_2 + imgFileName + rs.msg238_3, 10000)
                        End If
                    End If

                    ' name receives the integer converted to text, and alt gets the bare file
                    ' name.
                    image.name = nameCategory
                    image.src = pathImageRemote
                    image.alt = fileName
                End If
            End If
            Return image


        Catch ex As Exception
            GridHelper.ShowTimedAlert(rs.msg145_1 + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

#Region "Names the product sync forms use"

    ''' <summary>
    ''' The shop's categories (GetCategoriesAsync), the category table keyed for lookups by local id
    ''' (getTableKey), a category's remote parent id (getRowCat), its category line
    ''' (getProductCategoryLine2) and image (product_ProductCategoryImage), under the names the
    ''' product sync forms use.
    ''' </summary>
    Public Shared Function GetProductCategoriesAsync(ByVal wc As WCObject, ByVal perPage As Integer) As Task(Of List(Of ProductCategory))
        Return GetCategoriesAsync(wc, perPage)
    End Function

    Public Shared Function GetAllProductCategoryAsync(ByVal wc As WCObject, ByVal perPage As Integer) As Task(Of List(Of ProductCategory))
        Return GetCategoriesAsync(wc, perPage)
    End Function

    Public Shared Function PrepareCategoryTable(ByVal table As DataTable) As DataTable
        ' Because getTableKey copies the table, the form's original stays keyed by slug while the
        ' returned table is keyed by IdCol.
        Return getTableKey(table)
    End Function

    Public Shared Function FindParentCategoryId(ByVal table As DataTable, ByVal categoryId As Integer) As Integer
        ' The result comes from IdRemoteCol, and 0 means either that the id was not found or that
        ' the lookup failed.
        Return getRowCat(table, categoryId)
    End Function

    Public Shared Function GetProductCategoryLines(ByVal table As DataTable, ByVal categoryId As Integer) As ProductCategoryLine
        Return getProductCategoryLine2(table, categoryId)
    End Function

    Public Shared Function BuildCategoryImage(ByVal categoryId As Integer, ByVal imageFileName As String) As WooCommerceNET.WooCommerce.v2.ProductCategoryImage
        Return product_ProductCategoryImage(categoryId, imageFileName)
    End Function

    ''' <summary>
    ''' Steps of the service-order graphics sync whose code is not in the source: the order table
    ''' is kept as the form keyed it, and the valuations are not sent.
    ''' </summary>
    Public Shared Function PrepareFileTable(ByVal table As DataTable) As DataTable
        Return table
    End Function

    Public Shared Sub SyncValuations(ByVal logView As DevExpress.XtraGrid.Views.Grid.GridView)
    End Sub

    Public Shared Sub ImportValuations(ByVal logView As DevExpress.XtraGrid.Views.Grid.GridView)
    End Sub

#End Region

End Class
