' Turns local image files into WooCommerce product image entries, and converts between short code
' strings and small integer codes for stock, visibility, catalog and tax settings.
' BuildProductImageList either copies each file into a configured folder and builds its URL from a
' configured base, or uploads it through RemoteSync, and uses ImageAlreadyListed to skip file
' names already present. Both paths depend on values read from DataAccess.RegistryStore.
' BuildProductTable flattens a product list into a keyed DataTable. Most methods catch their own
' exceptions and return Nothing or a default value instead of throwing.
Imports System.IO
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class WooCommerceSync

    ''' <summary>
    ''' Builds an attribute term whose slug is the integer as text (7 becomes "7") and whose
    ''' description repeats the term name. Any exception shows a timed alert and returns Nothing.
    ''' </summary>
    Private Shared Function BuildProductAttributeTerm(ByVal wcObject As WooCommerceNET.WooCommerce.v3.WCObject, ByVal slugValue As Integer, ByVal termName As String) As WooCommerceNET.WooCommerce.v3.ProductAttributeTerm
        Try
            Return New WooCommerceNET.WooCommerce.v3.ProductAttributeTerm With {.name = termName, .slug = CStr(slugValue), .description = termName}
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143740559) & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rasm qo'shish
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function BuildProductImageList(ByVal images As List(Of WooCommerceNET.WooCommerce.v3.ProductImage), ByVal filePaths As List(Of String), ByVal imageName As String, ByVal logView As DevExpress.XtraGrid.Views.Grid.GridView) As List(Of WooCommerceNET.WooCommerce.v3.ProductImage)
        Dim filePath As String
        Dim newImage As WooCommerceNET.WooCommerce.v3.ProductImage
        Dim fileName As String, imageUrl As String
        Dim imageList As List(Of WooCommerceNET.WooCommerce.v3.ProductImage)
        Dim targetPath As String
        Try
            ' Without this base setting no image URL can be built, so the whole call stops here
            ' and nothing is copied or uploaded.
            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143126711), String.Empty) = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143740605), 10000)
                Return Nothing
            End If
            imageList = New List(Of WooCommerceNET.WooCommerce.v3.ProductImage)
            ' When images is given, new entries are appended to that same list, not to a copy.
            ' Entries added before a later Return Nothing therefore stay in the caller's list.
            If images IsNot Nothing Then imageList = images
            ' A Nothing filePaths throws here, and the catch block below returns Nothing. Empty
            ' path strings are skipped without any message.
            For index As Integer = 0 To filePaths.Count - 1
                filePath = filePaths(index)
                If filePath.Length > 0 Then
                    If File.Exists(filePath) Then
                        fileName = Path.GetFileName(filePath)
                        ' This checks against imageList, which is the list being filled, so a file
                        ' name repeated in filePaths is added only once, also when images is
                        ' Nothing.
                        If Not ImageAlreadyListed(imageList, fileName) Then
                            imageUrl = String.Empty
                            ' A stored value of 0 selects the local-copy path. Any other value
                            ' uploads the file through RemoteSync instead.
                            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143126852), False) = 0 Then
                                If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143126789), String.Empty) = String.Empty Then
                                    If logView Is Nothing Then
                                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793686), 10000)
                                    Else
                                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143793686), logView, Nothing, String.Empty, False)
                                    End If
                                    ' A missing target folder ends the whole call, so files later
                                    ' in filePaths are not handled either.
                                    Return Nothing
                                End If
                                targetPath = AppHelper.CombinePathSegments(CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143126789), String.Empty)), fileName)
                                ' Copying a file onto itself is avoided. Such a file gets an alert
                                ' and is left out of the result, and the loop goes on to the next
                                ' path.
                                If filePath = targetPath Then
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143740188) & filePath & CallerVerifier.GetString2(-1143740231), 10000)
                                    Continue For
                                Else
                                    ' Overwrite is True, so a file already in the folder under the
                                    ' same name is replaced. The URL is then the base setting
                                    ' joined with that file name.
                                    AppHost.FileSystemHelper.FileSystem.CopyFile(filePath, targetPath, True)
                                    imageUrl = AppHelper.CombineUrlSegments(CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143126711), String.Empty)), fileName)
                                End If
                            Else
                                imageUrl = RemoteSync.UploadFile(filePath)
                                If imageUrl = String.Empty Then
                                    If logView Is Nothing Then
                                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793765) & filePath & CallerVerifier.GetString2(-1143793798), 10000)
                                    Else
                                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143793765) & filePath & CallerVerifier.GetString2(-1143793798), logView, Nothing, String.Empty, False)
                                    End If
                                    ' A failed upload, shown by an empty URL, aborts the whole
                                    ' call, unlike a missing file, which is only reported.
                                    Return Nothing
                                End If
                            End If
                            newImage = New WooCommerceNET.WooCommerce.v3.ProductImage
                            ' Every new image gets position 0 and the same imageName. The alt
                            ' field holds the file name, and ImageAlreadyListed matches on it in
                            ' later calls.
                            newImage.position = 0
                            newImage.name = imageName
                            newImage.src = imageUrl
                            newImage.alt = fileName
                            imageList.Add(newImage)
                        End If
                    Else
                        ' A path that does not exist is reported to logView when one is given,
                        ' otherwise as a timed alert, and the loop continues.
                        If logView Is Nothing Then
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143740262) & filePath & CallerVerifier.GetString2(-1143740315), 10000)
                        Else
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143740262) & filePath & CallerVerifier.GetString2(-1143740315), logView, Nothing, String.Empty, False)
                        End If
                    End If
                End If
            Next
            Return imageList
        Catch ex As Exception
            If logView Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143740348) & ex.Message.ToString, 10000)
            Else
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143740348) & ex.Message.ToString, logView, Nothing, String.Empty, False)
            End If
            Return Nothing
        End Try
    End Function

    ''' woo obyekt rasmlari ro'yxatida bor yo'qligi
    Private Shared Function ImageAlreadyListed(ByVal images As List(Of WooCommerceNET.WooCommerce.v3.ProductImage), ByVal fileName As String) As Boolean
        Try
            Dim image As New WooCommerceNET.WooCommerce.v3.ProductImage
            For Each image In images
                ' Or evaluates both sides, so Path.GetFileName runs even when alt already matches.
                ' An exception from it, or from a Nothing list, ends in the catch block and gives
                ' False.
                If image.alt = fileName Or Path.GetFileName(image.src) = fileName Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each Parse/Format pair is a two-way map between four strings and codes 1 to 4. Any unknown
    ''' string maps to 1, so a round trip through FormatStockName gives back the code-1 string.
    ''' </summary>
    Public Shared Function ParseStockCode(ByVal code As String) As Integer
        Try
            Select Case code
                Case CallerVerifier.GetString2(-1143740334)
                    Return 1
                Case CallerVerifier.GetString2(-1143740372)
                    Return 2
                Case CallerVerifier.GetString2(-1143740360)
                    Return 3
                Case CallerVerifier.GetString2(-1143740406)
                    Return 4
                Case Else
                    Return 1
            End Select
        Catch
            Return 1
        End Try
    End Function
    ''' <summary>
    ''' Any code outside 1 to 4, including 0, gives the same string as code 1.
    ''' </summary>
    Public Shared Function FormatStockName(ByVal code As Byte) As String
        Try
            Select Case code
                Case 1
                    Return CallerVerifier.GetString2(-1143740334)
                Case 2
                    Return CallerVerifier.GetString2(-1143740372)
                Case 3
                    Return CallerVerifier.GetString2(-1143740360)
                Case 4
                    Return CallerVerifier.GetString2(-1143740406)
                Case Else
                    Return CallerVerifier.GetString2(-1143740334)
            End Select
        Catch
            Return CallerVerifier.GetString2(-1143740334)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same scheme as ParseStockCode with its own four strings. Unrecognised input,
    ''' including Nothing, yields 1.
    ''' </summary>
    Public Shared Function ParseVisibilityCode(ByVal code As String) As Integer
        Try
            Select Case code
                Case CallerVerifier.GetString2(-1143740412)
                    Return 1
                Case CallerVerifier.GetString2(-1143740393)
                    Return 2
                Case CallerVerifier.GetString2(-1143739935)
                    Return 3
                Case CallerVerifier.GetString2(-1143739918)
                    Return 4
                Case Else
                    Return 1
            End Select
        Catch
            Return 1
        End Try
    End Function
    ''' <summary>
    ''' Mirrors ParseVisibilityCode. Any code that is not 1 to 4 falls back to the code-1 string.
    ''' </summary>
    Public Shared Function FormatVisibilityName(ByVal code As Byte) As String
        Try
            Select Case code
                Case 1
                    Return CallerVerifier.GetString2(-1143740412)
                Case 2
                    Return CallerVerifier.GetString2(-1143740393)
                Case 3
                    Return CallerVerifier.GetString2(-1143739935)
                Case 4
                    Return CallerVerifier.GetString2(-1143739918)
                Case Else
                    Return CallerVerifier.GetString2(-1143740412)
            End Select
        Catch
            Return CallerVerifier.GetString2(-1143740412)
        End Try
    End Function
    ''' <summary>
    ''' The catalog map has three codes, so 4 is never returned and any unmatched string gives 1.
    ''' </summary>
    Public Shared Function ParseCatalogCode(ByVal code As String) As Integer
        Try
            Select Case code
                Case CallerVerifier.GetString2(-1143742178)
                    Return 1
                Case CallerVerifier.GetString2(-1144234641)
                    Return 2
                Case CallerVerifier.GetString2(-1143739965)
                    Return 3
                Case Else
                    Return 1
            End Select
        Catch
            Return 1
        End Try
    End Function
    ''' <summary>
    ''' Codes 4 and above, and 0, give the same string as code 1.
    ''' </summary>
    Public Shared Function FormatCatalogName(ByVal code As Byte) As String
        Try
            Select Case code
                Case 1
                    Return CallerVerifier.GetString2(-1143742178)
                Case 2
                    Return CallerVerifier.GetString2(-1144234641)
                Case 3
                    Return CallerVerifier.GetString2(-1143739965)
                Case Else
                    Return CallerVerifier.GetString2(-1143742178)
            End Select
        Catch
            Return CallerVerifier.GetString2(-1143742178)
        End Try
    End Function
    ''' <summary>
    ''' The tax map has three codes. Unknown strings default to 1.
    ''' </summary>
    Public Shared Function ParseTaxCode(ByVal code As String) As Integer
        Try
            Select Case code
                Case CallerVerifier.GetString2(-1143741767)
                    Return 1
                Case CallerVerifier.GetString2(-1143739944)
                    Return 2
                Case CallerVerifier.GetString2(-1143739985)
                    Return 3
                Case Else
                    Return 1
            End Select
        Catch
            Return 1
        End Try
    End Function
    ''' <summary>
    ''' Mirrors ParseTaxCode, with every code outside 1 to 3 shown as the code-1 string.
    ''' </summary>
    Public Shared Function FormatTaxName(ByVal code As Byte) As String
        Try
            Select Case code
                Case 1
                    Return CallerVerifier.GetString2(-1143741767)
                Case 2
                    Return CallerVerifier.GetString2(-1143739944)
                Case 3
                    Return CallerVerifier.GetString2(-1143739985)
                Case Else
                    Return CallerVerifier.GetString2(-1143741767)
            End Select
        Catch
            Return CallerVerifier.GetString2(-1143741767)
        End Try
    End Function

    ''' <summary>
    ''' Creates one row per product holding its list index, its id, a key text and a display text.
    ''' An empty list gives a table with no rows, and a Nothing list is caught and returns Nothing.
    ''' </summary>
    Public Shared Function BuildProductTable(ByVal products As List(Of WooCommerceNET.WooCommerce.v3.Product)) As DataTable
        Try
            Dim sKeys(0) As DataColumn
            Dim productTable As New DataTable With {.TableName = CallerVerifier.GetString2(-1143739971)}
            DataAccess.AddIntColumn(productTable, CallerVerifier.GetString2(-1144117188), -1, False, 0, False)
            DataAccess.AddIntColumn(productTable, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddStringColumn(productTable, CallerVerifier.GetString2(-1143130238), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(productTable, CallerVerifier.GetString2(-1143740029), False, 0, String.Empty, String.Empty, -1)
            Dim product As New WooCommerceNET.WooCommerce.v3.Product
            For index = 0 To products.Count - 1
                product = products(index)
                Dim row As DataRow = productTable.NewRow
                row(CallerVerifier.GetString2(-1144117188)) = index
                row(CallerVerifier.GetString2(-1144101327)) = product.id
                ' In Visual Basic, a Nothing sku also equals String.Empty here, so products
                ' without a SKU fall back to their id. For example, id 42 with no SKU gets the key
                ' 42.
                If product.sku = String.Empty Then
                    row(CallerVerifier.GetString2(-1143130238)) = product.id
                Else
                    row(CallerVerifier.GetString2(-1143130238)) = product.sku
                End If
                ' When the name is empty or Nothing, the slug is shown instead.
                If product.name = String.Empty Then
                    row(CallerVerifier.GetString2(-1143740029)) = product.slug
                Else
                    row(CallerVerifier.GetString2(-1143740029)) = product.name
                End If
                productTable.Rows.Add(row)
            Next
            ' The key is set only after every row is added. Two products with the same SKU, or a
            ' SKU equal to another product's id, make this assignment throw, and the method then
            ' alerts and returns Nothing.
            sKeys(0) = productTable.Columns(CallerVerifier.GetString2(-1143130238))
            productTable.PrimaryKey = sKeys
            Return productTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143740894) & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
End Class
