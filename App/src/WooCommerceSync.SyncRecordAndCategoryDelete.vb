' Removes records from a WooCommerce store through the WooCommerceNET v3 client. One method
' deletes a single product by id, and the other prunes the store's product categories that the
' local kategori_produk table does not hold. Both follow the same gate sequence before a RestAPI
' is built from the host, consumer key and secret stored in settings: remote sync must be enabled,
' the record text from DatabaseHelper must be non-empty, and SetFlagAsync(False) must succeed.
' Exceptions are caught, reported through GridHelper alerts and returned to callers as False.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraTab
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraGrid
Imports DevExpress.Office.Utils
Imports DevExpress.Utils

Partial Public NotInheritable Class WooCommerceSync
    ' The grosir (wholesale) product tab's title, logged and added as a column by
    ' DeleteUnmatchedCategoriesAsync. Its text is not in the source, so it holds its own name.
    Private Const JudulTabGrosirProduk As String = "JudulTabGrosirProduk"

    ''' <summary>
    ''' Returns True only when the store answers the deletion with the deleted product. A failed
    ''' gate returns False without any alert.
    ''' </summary>
    Public Shared Async Function SyncRecordAsync(ByVal _productId As Integer) As Task(Of Boolean)
        Try

            If RemoteSync.IsDisabled Then
                Return False
            End If

            Dim _siteUrl As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If _siteUrl.Length = 0 Then
                Return False
            End If

            Dim bw As Boolean = Await SetFlagAsync(False)
            If bw = False Then
                Return False
            End If

            Dim _secureConnection As Boolean = True
            ' A host containing "localhost", in any letter case, is reached without a secure
            ' connection, and every other host uses one.
            If DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.HostWp, String.Empty).ToLower().Contains("localhost") Then _secureConnection = False

            Dim _restApi As New WooCommerceNET.RestAPI(
                DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.HostWp, String.Empty),
                DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.ConsumerKeyWp, String.Empty),
                DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.ConsumerSecretWp, String.Empty),
                _secureConnection)
            Dim _wcObject As New WooCommerceNET.WooCommerce.v3.WCObject(_restApi)
            ''https://github.com/wooapi/woocommerce.net/wiki/Deleting-Records

            Dim _product = Await _wcObject.Product.Delete(CULng(_productId), force:=True)
            ' Delete was called with force:=True, which bypasses the store's trash. A Nothing
            ' result counts as a failed deletion.
            If _product Is Nothing Then
                Return False
            End If
            Dim _productIdText As String = _product.id.Value

            Return True
        Catch _error As Exception
            ' Any exception, from the gates or the REST call, is shown for 10000 ms and turned
            ' into False.
            GridHelper.ShowTimedAlert("Menghapus kategori produk: " & _error.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes each remote category except two protected names. Unless _skipTableBuild is True, it
    ''' also spares any category whose slug is found in the local kategori_produk table. Progress
    ''' rows are logged to _gridView when one is supplied.
    ''' </summary>
    Public Shared Async Function DeleteUnmatchedCategoriesAsync(ByVal _gridView As GridView, ByVal _skipTableBuild As Boolean) As Task(Of Boolean)
        Try

            If RemoteSync.IsDisabled Then
                GridHelper.ShowTimedAlert("Anda tidak diperkenankan mengakses data kategori produk.", 10000)
                Return False
            End If

            ' The wait form stays up until the Finally block closes it, which also runs on each
            ' early Return below.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            Dim _siteUrl As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If _siteUrl.Length = 0 Then
                GridHelper.ShowTimedAlert("Id Partner tidak tersedia", 10000)
                Return False
            End If

            If _gridView IsNot Nothing Then GridHelper.BindNoteColumn(_gridView.GridControl, _gridView, False)

            Dim bw As Boolean = Await SetFlagAsync(False)
            If bw = False Then
                Return False
            End If

            Dim _secureConnection As Boolean = True
            If DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.HostWp, String.Empty).ToLower().Contains("localhost") Then _secureConnection = False

            Dim _restApi As New WooCommerceNET.RestAPI(
                DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.HostWp, String.Empty),
                DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.ConsumerKeyWp, String.Empty),
                DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.ConsumerSecretWp, String.Empty),
                _secureConnection)
            Dim _wcObject As New WooCommerceNET.WooCommerce.v3.WCObject(_restApi)
            ''https://github.com/wooapi/woocommerce.net/wiki/Retrieving-All-Records
            Dim _remoteCategories As New List(Of WooCommerceNET.WooCommerce.v3.ProductCategory)
            ' All categories are fetched before any deletion starts, so the deletes in the loop do
            ' not change the list being iterated.
            _remoteCategories = Await GetCategoriesAsync(_wcObject, 100)

            If _gridView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(JudulTabGrosirProduk), _gridView, Nothing, String.Empty, False)

            Dim _categoryTable As DataTable = Nothing
            ' With _skipTableBuild True no local table is loaded, so no category can be matched
            ' and every unprotected one is deleted.
            If _skipTableBuild = False Then
                Dim _tableName As String = "kategori_produk"
                _categoryTable = DataAccess2.FillDataTable("SELECT * FROM kategori_produk", _tableName)
                If _categoryTable Is Nothing Then
                    If _gridView IsNot Nothing Then GridHelper.AddTimestampedLogRow(JudulTabGrosirProduk, _gridView, Nothing, String.Empty, False)
                    Return False
                End If

                ' Rows.Find below looks rows up by a category's slug through this primary key.
                ' Find throws when a table has no primary key.
                _categoryTable.PrimaryKey = {_categoryTable.Columns(KeyProduct.col2)}

                DataAccess.AddIntColumn(_categoryTable, JudulTabGrosirProduk, -1, False, 0, False)
            End If

            Dim _needsRemoval As Boolean = False
            If _gridView IsNot Nothing Then GridHelper.AddTimestampedLogRow(JudulTabGrosirProduk, _gridView, Nothing, String.Empty, False)

            ' The setting value, defaulting to PoscId, and the literal "Pes Tebal 0.9" name two
            ' categories that the loop never deletes, whatever their slug.
            Dim _protectedName As String = DataAccess.SettingsKey.GetValue(SolbetorGlobDeclPar.PoscSelretor_kategori_pes_tebal_id, SolbetorGlobDeclPar.PoscId)
            Dim _protectedAltName As String = "Pes Tebal 0.9"
            For Each _currentCategory In _remoteCategories
                If _currentCategory.name <> _protectedName And _currentCategory.name <> _protectedAltName Then
                    _needsRemoval = True

                    If _skipTableBuild = False Then
                        Dim _existingRow As DataRow = Nothing
                        ' For example, a category with slug "kaos" is kept if kategori_produk has
                        ' a row keyed "kaos" and deleted otherwise. A category with an empty slug
                        ' is always deleted.
                        If _currentCategory.slug <> String.Empty Then
                            _existingRow = _categoryTable.Rows.Find(_currentCategory.slug)
                            If _existingRow Is Nothing Then
                                _needsRemoval = True
                            Else
                                _needsRemoval = False
                                GridHelper.AddTimestampedLogRow("Skip insert kategori produk " & _currentCategory.id & ": " & _currentCategory.name, _gridView, Nothing, String.Empty, False)
                            End If
                        Else
                            _needsRemoval = True
                        End If
                    End If

                    If _needsRemoval Then
                        ' force:=True deletes the category permanently instead of trashing it. The
                        ' returned value is not used, so only an exception interrupts the loop.
                        Await _wcObject.Category.Delete(_currentCategory.id.Value, force:=True)
                        If _gridView IsNot Nothing Then
                            GridHelper.AddTimestampedLogRow("kategori produk dihapus " & _currentCategory.id & ": " & _currentCategory.name, _gridView, Nothing, String.Empty, False)
                        End If
                    End If
                End If
            Next

            GridHelper.ShowNotice(String.Empty)

            Return True
        Catch _syncException As Exception
            ' An exception on one category ends the loop, so later categories stay on the store.
            ' The alert shows for 10000 ms.
            GridHelper.ShowTimedAlert("Import kategori produk: " & _syncException.Message.ToString, 10000)
            Return False
        Finally
            ' CloseForm(False) runs on every exit path, including the disabled-access return that
            ' happens before the form is shown.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
End Class
