' Pushes a stock update for one local record to a WooCommerce store, reads store categories page
' by page, and turns tag names into product tag lines, creating any missing tags remotely.
' UpdateStatusAsync reads connection settings, finds the one matching remote product, fills in
' stock fields from a local query row, and sends the update. MapTagLinesAsync uses the caller's
' DataTable as a lookup that it also extends, so the same table can be reused across calls.
' Failures are shown to the user as timed alerts, and the methods return False or Nothing instead
' of throwing.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json
Imports System.Net
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Partial Public NotInheritable Class WooCommerceSync

	Public Shared Async Function UpdateStatusAsync(ByVal Page As Integer, ByVal StatusText As String, ByVal Flags As Byte) As Task(Of Boolean)
		Try
			' The wait form opens before any check, so every early Return below still passes
			' through the Finally block that closes it.
			SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
			If RemoteSync.IsDisabled Then
				GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
				Return False
			End If
			If StatusText = String.Empty Then
				GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797929), 10000)
				Return False
			End If
			Dim Endpoint As String = DatabaseHelper.BuildRecordText(0, String.Empty)
			If Endpoint.Length = 0 Then
				GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
				Return False
			End If
			If StatusText = String.Empty Then
				StatusText = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143797998) & CStr(Page))
			End If
			' A False result from SetFlagAsync stops the update before any remote call is made.
			If Not (Await SetFlagAsync(False)) Then
				Return False
			End If
			Dim IsDone As Boolean = True
			If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then
				IsDone = False
			End If
			' The store address and the two credential values are read from the same settings key
			' used just above.
			Dim Api As RestAPI = New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), IsDone, Nothing, Nothing, Nothing, Nothing)
			Dim Resource As WCObject = New WCObject(Api)
			Dim Product As Product = Nothing
			Dim productEndpoint = Resource.Product
			Dim Parameters As Dictionary(Of String, String) = New Dictionary(Of String, String)
			Parameters.Add(CallerVerifier.GetString2(-1143130238), StatusText)
			' The search filter is the status text, and the update goes ahead only when exactly
			' one product matches. With zero or several matches the user is alerted and the method
			' returns False.
			Dim Products As List(Of Product) = Await productEndpoint.GetAll(Parameters)
			Dim PageCount As Integer = 0
			If Products.Count = 1 Then
				Product = Products(0)
				' The product id is kept separately because the Update call below addresses the
				' product by this id.
				PageCount = CInt(Product.id)
			Else
				GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797568), 10000)
				Return False
			End If
			' Only a stored setting equal to 1 triggers the notice and the logged progress query
			' for this page.
			If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124051), False) = 1 Then
				ExportHelper.SendNotice(Page)
				Dim logMessage As String = CallerVerifier.GetString2(-1143797627) & Page.ToString() & CallerVerifier.GetString2(-1144100262)
				Dim logDetail As String = String.Empty
				Dim ProductIndex As Integer = 0
				DataAccess2.ExecuteNonQueryWithProgress(logMessage, logDetail, ProductIndex, 30)
			End If
			Dim Name As String
			' Flags picks which column of the row supplies the stock quantity: 0 chooses one
			' column and any other value chooses the other.
			If Flags = 0 Then
				Name = CallerVerifier.GetString2(-1144248438)
			Else
				Name = CallerVerifier.GetString2(-1143788151)
			End If
			Dim Sku As String = CallerVerifier.GetString2(-1143797690) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1145007570), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143797264) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143797323) & Page.ToString() & CallerVerifier.GetString2(-1144051193)
			Dim ProductsTable As DataTable = DataAccess2.FillDataTable(Sku, CallerVerifier.GetString2(-1143797353))
			' A null or empty result stops the update, because the stock fields below come only
			' from the first row.
			If ProductsTable Is Nothing OrElse ProductsTable.Rows.Count = 0 Then
				GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797408), 10000)
				Return False
			End If
			Dim Row As DataRow = ProductsTable.Rows(0)
			' Null columns are replaced with defaults before the row is read, so the conversions
			' below do not meet DBNull.
			DataAccess.FillNullColumnsWithDefaults(Row, False)
			' When this column is False, stock is not tracked and only a status derived from a
			' byte column is sent. Otherwise tracking is turned on and a quantity from the column
			' chosen by Flags is sent.
			If Row(CallerVerifier.GetString2(-1144249087)) = False Then
				Product.manage_stock = False
				Product.stock_status = FormatTaxName(CByte(Row(CallerVerifier.GetString2(-1144248355))))
			Else
				Product.manage_stock = True
				Product.stock_quantity = Convert.ToInt32(Row(Name))
			End If
			Product = Await Resource.Product.Update(CULng(PageCount), Product)
			GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143797453) & Row(CallerVerifier.GetString2(-1144247675)) & CallerVerifier.GetString2(-1143797012), 5000)
			Return True
		Catch [Error] As Exception
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797053) & [Error].Message.ToString(), 10000)
			Return False
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Function

	''' <summary>
	''' Requests one page at a time with a filter on the parent id, and stops at the first empty
	''' page. For example, if pages 1 and 2 hold categories and page 3 is empty, three requests are
	''' made and pages 1 and 2 are combined. On any error it alerts and returns Nothing, not a
	''' partial list.
	''' </summary>
	Public Shared Async Function GetCategoriesAsync(ByVal _wcObject As WCObject, ByVal _parentId As Integer) As Task(Of List(Of ProductCategory))
		Try
			Dim _allCategories As List(Of ProductCategory) = New List(Of ProductCategory)()
			Dim _pageCategories As List(Of ProductCategory) = New List(Of ProductCategory)()
			Dim _pageParams As Dictionary(Of String, String) = New Dictionary(Of String, String) From {{CallerVerifier.GetString2(-1143794544), CStr(_parentId)}}
			Dim _pageNumber As Integer = 1
			Dim _isLastPage As Boolean = False
			_pageParams.Add(CallerVerifier.GetString2(-1143794591), _pageNumber.ToString())
			While Not _isLastPage
				_pageCategories = Await _wcObject.Category.GetAll(_pageParams)
				If _pageCategories.Count > 0 Then
					_allCategories.AddRange(_pageCategories)
					_pageNumber += 1
					_pageParams(CallerVerifier.GetString2(-1143794591)) = _pageNumber.ToString()
				Else
					_isLastPage = True
				End If
			End While
			Return _allCategories
		Catch _error As Exception
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794267) & _error.Message.ToString(), 10000)
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' The result is the same list instance as _existingTagLines when that list is given, so
	''' anything added here also appears in the caller's list.
	''' </summary>
	Public Shared Async Function MapTagLinesAsync(ByVal _wcObject As WCObject, ByVal _existingTagLines As List(Of ProductTagLine), ByVal _tagNames As List(Of String), ByVal _tagTable As DataTable, ByVal _newTags As List(Of ProductTag)) As Task(Of List(Of ProductTagLine))
		Try
			Dim _resultTagLines As List(Of ProductTagLine) = New List(Of ProductTagLine)()
			If _existingTagLines IsNot Nothing Then
				_resultTagLines = _existingTagLines
			End If
			For _index As Integer = 0 To _tagNames.Count - 1
				Dim _found As Boolean = False
				If _existingTagLines IsNot Nothing Then
					For _existingIndex As Integer = 0 To _existingTagLines.Count - 1
						If _existingTagLines(_existingIndex).name = _tagNames(_index) Then
							If Not _resultTagLines.Contains(_existingTagLines(_existingIndex)) Then
								_resultTagLines.Add(_existingTagLines(_existingIndex))
							End If
							_found = True
							Exit For
						End If
					Next
				End If
				If _found Then
					Continue For
				End If
				' Rows.Find needs a primary key on _tagTable. The lookup uses the tag name as that
				' key.
				Dim _existingRow As DataRow = _tagTable.Rows.Find(_tagNames(_index))
				Dim _tag As ProductTag = New ProductTag()
				Dim _tagLine As ProductTagLine = New ProductTagLine()
				If _existingRow IsNot Nothing Then
					_tagLine.id = DirectCast(_existingRow(CallerVerifier.GetString2(-1143282918)), ULong?)
					_tagLine.name = CStr(_existingRow(CallerVerifier.GetString2(-1144117929)))
					_tagLine.slug = CStr(_existingRow(CallerVerifier.GetString2(-1144005774)))
					_resultTagLines.Add(_tagLine)
				Else
					_tag.name = _tagNames(_index)
					' A new tag uses its name as its slug, and Tag.Add returns the stored tag
					' carrying the id the store assigned.
					_tag.slug = _tagNames(_index)
					_tag = Await _wcObject.Tag.Add(_tag)
					_tagLine.id = _tag.id
					_tagLine.name = _tag.name
					_tagLine.slug = _tag.slug
					_newTags.Add(_tag)
					_resultTagLines.Add(_tagLine)
					' Adding the created tag to _tagTable means a repeated name later in _tagNames
					' is found by Rows.Find and is not created again. The first column is numbered
					' by the running count of _newTags, so the third tag created gets 3.
					Dim _newRow As DataRow = _tagTable.NewRow()
					_newRow(CallerVerifier.GetString2(-1143793869)) = _newTags.Count
					_newRow(CallerVerifier.GetString2(-1143282918)) = _tag.id
					_newRow(CallerVerifier.GetString2(-1144117929)) = _tag.name
					_newRow(CallerVerifier.GetString2(-1144005774)) = _tag.slug
					_tagTable.Rows.Add(_newRow)
				End If
			Next
			Return _resultTagLines
		Catch _error As Exception
			' On failure it returns Nothing, but tags already created remain in the store, in
			' _newTags and in _tagTable.
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793908) & _error.Message.ToString(), 10000)
			Return Nothing
		End Try
	End Function
End Class
