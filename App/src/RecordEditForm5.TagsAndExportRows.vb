' Binds the form's lookup and search-lookup editors, builds the export rows for the current
' record, and runs a few checks used before saving, submitting or opening details. Each editor's
' Tag is first set to a text built from CallerVerifier.GetString2 values, settings-registry values
' and DataAccess helpers. That same Tag is then passed to GridHelper to fill the editor, so the
' Tag always holds the source the editor was last bound from. RenderPrimaryTags calls
' RenderTitleTag first and RenderSummaryTags last, and RenderSummaryTags calls ApplyGridFilter
' after binding the product search lookup. Several methods reuse DataAccess.ControlTypeName as
' scratch space for the command text they build and run, so it only ever holds the last command
' built.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Read together with Flag30 in RenderPrimaryTags: when either is True, LookUpSelector01 is
    ''' bound and SecondLookUpEdit is skipped. Nothing in this file assigns it.
    ''' </summary>
    Private _isExtendedMode As Boolean

    ''' <summary>
    ''' Entry point for binding most editors; everything runs inside one Try, so an exception at any
    ''' step skips every later binding, including RenderSummaryTags, and shows a single timed alert.
    ''' </summary>
    Private Sub RenderPrimaryTags()
        Try
            ' Status is loaded for the posting group before any editor is bound.
            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
            ' Passing False means the first branch of RenderTitleTag is taken only for an existing
            ' record, not forced.
            RenderTitleTag(False)

            ' Both settings reads are evaluated because the condition uses And rather than
            ' AndAlso. The filtered format is chosen only when the flag equals 1 and the code list
            ' is non-empty; otherwise the unfiltered format below is used.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341015), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Length > 0 Then
                ' The stored list may use semicolons, which become commas before insertion, for
                ' example "A;B;C" becomes "A,B,C".
                Dim filterCodes As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Replace(";"c, ","c)
                _query = String.Format(CallerVerifier.GetString2(-1142765435), filterCodes, DataAccess.AppDataFolderName, DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144244396), False))
            Else
                _query = String.Format(CallerVerifier.GetString2(-1142764813), DataAccess.AppDataFolderName, DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144244396), False))
            End If

            ' RegionLookUp and StatusLookUp receive the identical _query and identical binding
            ' arguments, so they are filled from the same source.
            RegionLookUp().Tag = _query
            ' The trailing False and 12 are passed unchanged to every BindLookUpFromFile call in
            ' this file.
            GridHelper.BindLookUpFromFile(RegionLookUp(), RegionLookUp().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            StatusLookUp().Tag = _query
            GridHelper.BindLookUpFromFile(StatusLookUp(), StatusLookUp().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            ' LookupEditor01 differs from the others by passing a non-empty fifth argument to the
            ' binder and a second argument to FormatLabelText.
            LookupEditor01().Tag = CallerVerifier.GetString2(-1142764723) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144399821), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1143353982)
            GridHelper.BindLookUpFromFile(LookupEditor01(), LookupEditor01().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144853244), CallerVerifier.GetString2(-1144246835), False, 12)

            CategoryLookUp().Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(CategoryLookUp(), CategoryLookUp().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)
            RegionLookUp2().Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(RegionLookUp2(), RegionLookUp2().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)

            ' Each of these three editors is bound only when its FormLauncher code is non-empty;
            ' with an empty code the editor keeps whatever Tag and data it already had.
            If FormLauncher.PostalCode.Length > 0 Then
                BillingLookUp().Tag = CallerVerifier.GetString2(-1142275014) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144726482), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
                GridHelper.BindLookUpFromFile(BillingLookUp(), BillingLookUp().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)
            End If
            If FormLauncher.CountryCode.Length > 0 Then
                CountryLookUp().Tag = CallerVerifier.GetString2(-1143589584) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144894471), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
                GridHelper.BindLookUpFromFile(CountryLookUp(), CountryLookUp().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)
            End If
            If FormLauncher.CurrencyCode.Length > 0 Then
                ProfileLookUp.Tag = CallerVerifier.GetString2(-1142764512) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144894644), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
                GridHelper.BindLookUpFromFile(ProfileLookUp, ProfileLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)
            End If

            ' This binding and the SecondLookUpEdit one below are mutually exclusive, because the
            ' later condition requires Not (Flag30 Or _isExtendedMode).
            If Flag30 Or _isExtendedMode Then
                LookUpSelector01().Tag = CallerVerifier.GetString2(-1143635169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
                GridHelper.BindLookUpFromFile(LookUpSelector01(), LookUpSelector01().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144255698), False, 12)
            End If

            ' SecondLookUpEdit is bound from the database only when there are active filters,
            ' DataAccess.IsDirty is True and neither extended flag is set.
            If FormLauncher.ActiveFilterCount > 0 And DataAccess.IsDirty And Not (Flag30 Or _isExtendedMode) Then
                SecondLookUpEdit().Tag = CallerVerifier.GetString2(-1143182148)
                GridHelper.BindSearchLookUpFromDatabase(SecondLookUpEdit(), SecondLookUpEdit().Properties.View, SecondLookUpEdit().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1143181760), True, True)
                ' The auto-filter row is forced on here, unlike the product search editors, which
                ' read it from settings.
                SecondLookUpEdit().Properties.View.OptionsView.ShowAutoFilterRow = True
                ' State01 is refreshed only on this path; otherwise it keeps its earlier value.
                State01 = PaymentGateway2.LoadStoredResponse()
            End If

            ' CategoryLookUp is bound a second time here, which replaces the Tag and data set
            ' earlier in this method.
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1142764077) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144463751), String.Empty, False) & CallerVerifier.GetString2(-1142764194)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CategoryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144031413), String.Empty, False, 12)

            ' Runs only if every step above succeeded; RenderSummaryTags has its own Try, so its
            ' failures do not reach the alert below.
            RenderSummaryTags()
        Catch ex As Exception
            ' Every timed alert in this file passes 10000 as its second argument.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143181333) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one long Tag for ProductSearchLookUp and reuses it for SearchSelector01 and
    ''' SearchSelector02, then binds ThemeLookUp and LanguageLookUp from file.
    ''' </summary>
    Private Sub RenderSummaryTags()
        Try
            Dim scopeFilter As String = CallerVerifier.GetString2(-1142764285)
            ' The scope piece depends only on DataAccess.IsDirty; typeFilter below is fixed.
            If DataAccess.IsDirty Then scopeFilter = CallerVerifier.GetString2(-1142763805)
            Dim typeFilter As String = CallerVerifier.GetString2(-1142763812)

            ' Each BuildDisplayText piece is gated by a MainMenuHelper feature flag;
            ' FeatureFourEnabled controls three of the six pieces, and Text02 is inserted near the
            ' end of the text.
            ProductSearchLookUp().Tag = CallerVerifier.GetString2(-1143496461) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143496486) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143276779), CallerVerifier.GetString2(-1144100244)), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143496539) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143496582) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1144316162), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144921261), CallerVerifier.GetString2(-1143259959), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1144184595), MainMenuHelper.FeatureFiveEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & scopeFilter & CallerVerifier.GetString2(-1142763948) & typeFilter & CallerVerifier.GetString2(-1142763979) & Text02 & CallerVerifier.GetString2(-1142984275)

            GridHelper.BindSearchLookUpFromDatabase(ProductSearchLookUp(), ProductSearchLookUp().Properties.View, ProductSearchLookUp().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144074188), True, True)

            ' The column is looked up by field name after binding; if binding did not create it,
            ' the lookup returns Nothing and the column is left untouched.
            Dim calcColumn As DevExpress.XtraGrid.Columns.GridColumn = ProductSearchLookUp().Properties.View.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144224148))
            If calcColumn IsNot Nothing Then
                ' Setting the unbound type to Integer makes the grid treat this column's values as
                ' integers.
                calcColumn.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            End If

            ' Runs after binding so the new-record filter applies to the freshly filled view.
            ApplyGridFilter()

            ' The setting defaults to False when absent, so the auto-filter row stays hidden
            ' unless the setting is present and converts to True.
            ProductSearchLookUp().Properties.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False))

            ' SearchSelector01 and SearchSelector02 copy the product Tag and the same binding
            ' arguments, but they do not receive the integer column type or the active filter
            ' applied to ProductSearchLookUp.
            SearchSelector01().Tag = ProductSearchLookUp().Tag
            GridHelper.BindSearchLookUpFromDatabase(SearchSelector01(), SearchSelector01().Properties.View, SearchSelector01().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144074188), True, True)
            SearchSelector01().Properties.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False))

            SearchSelector02().Tag = ProductSearchLookUp().Tag
            GridHelper.BindSearchLookUpFromDatabase(SearchSelector02(), SearchSelector02().Properties.View, SearchSelector02().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144074188), True, True)
            SearchSelector02().Properties.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False))

            ' ThemeLookUp and LanguageLookUp insert the same FormatLabelText value into two
            ' different format strings.
            ThemeLookUp.Tag = String.Format(CallerVerifier.GetString2(-1142763776), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(ThemeLookUp, ThemeLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            LanguageLookUp.Tag = String.Format(CallerVerifier.GetString2(-1142763043), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(LanguageLookUp, LanguageLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142120912) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Builds and binds CategoryLookUp2's Tag in one of three forms: the existing-record form when
    ''' _isNewRecord2 is False or force is True; otherwise a code-list form when the settings flag
    ''' is 1 and the list is non-empty; otherwise a form using ExportFolderName. The last two forms
    ''' both include Text01.
    ''' </summary>
    Private Sub RenderTitleTag(force As Boolean)
        Try
            Dim userFilter As String = CallerVerifier.GetString2(-1142762961)
            ' The user piece depends on DataAccess.IsDirty and is shared by all three forms.
            If DataAccess.IsDirty Then userFilter = CallerVerifier.GetString2(-1142762544)
            ' force lets a caller rebuild the existing-record form even for a new record;
            ' RenderPrimaryTags always passes False.
            If Not _isNewRecord2 Or force Then
                CategoryLookUp2().Tag = CallerVerifier.GetString2(-1142762721) & userFilter & CallerVerifier.GetString2(-1142762378) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015532), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142762453) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142762433), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142762492) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142762002), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142762037) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1142762238), False) & CallerVerifier.GetString2(-1144341662)
            ElseIf DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143073003), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty).ToString.Length > 0 Then
                ' Semicolons become commas, so "X;Y" is inserted as "X,Y".
                Dim codeList As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty).ToString.Replace(";"c, ","c)
                CategoryLookUp2().Tag = CallerVerifier.GetString2(-1142761745) & userFilter & CallerVerifier.GetString2(-1142762378) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015532), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142762453) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142762433), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142762492) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142762002), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142761920) & codeList & CallerVerifier.GetString2(-1143120759) & Text01 & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1142762238), False) & CallerVerifier.GetString2(-1144341662)
            Else
                CategoryLookUp2().Tag = CallerVerifier.GetString2(-1142761745) & userFilter & CallerVerifier.GetString2(-1142762378) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015532), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142762453) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142762433), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142762492) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142762002), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142761594) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144461672) & Text01 & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1142762238), False) & CallerVerifier.GetString2(-1144341662)
            End If
            ' Binding happens once after the branch, so every form goes through the same binder
            ' arguments.
            GridHelper.BindLookUpFromFile(CategoryLookUp2(), CategoryLookUp2().Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1142761276), False, 12)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142071013) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Applies a fixed filter to the product search view for a new record, and clears and disables
    ''' it otherwise. Exceptions are swallowed, leaving the view's filter as it was.
    ''' </summary>
    Private Sub ApplyGridFilter()
        Try
            If _isNewRecord2 Then
                ProductSearchLookUp().Properties.View.ActiveFilterString = CallerVerifier.GetString2(-1142761335)
                ProductSearchLookUp().Properties.View.ActiveFilterEnabled = True
                ' Only the new-record branch refreshes the data so the filter takes effect at
                ' once; the clearing branch does not call RefreshData.
                ProductSearchLookUp().Properties.View.RefreshData()
            Else
                ProductSearchLookUp().Properties.View.ActiveFilterString = String.Empty
                ProductSearchLookUp().Properties.View.ActiveFilterEnabled = False
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Returns True when saving should stop, either because duplicates were found or because the
    ''' check failed. The check runs only when PageSize is positive, DataAccess.IsDirty is True and
    ''' auto start is enabled; in every other case it returns False without querying.
    ''' </summary>
    Private Function ValidateDuplicateCode(code As String) As Boolean
        Try
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty And DataAccess.IsAutoStartEnabled Then
                ' The same code is inserted five times into the command text, which is stored in
                ' the shared ControlTypeName.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142685508) & code & CallerVerifier.GetString2(-1142685571) & code & CallerVerifier.GetString2(-1142685608) & code & CallerVerifier.GetString2(-1142685638) & code & CallerVerifier.GetString2(-1142685670) & code & CallerVerifier.GetString2(-1144100262)
                Dim duplicates As String = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                ' Any non-empty result counts as a duplicate and is shown between two translated
                ' texts in the error box.
                If duplicates.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142685191)) & CallerVerifier.GetString2(-1144118488) & duplicates & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1144833677)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failed check returns True, so errors block the caller just as a duplicate would.
            Return True
        End Try
    End Function
    Private Sub OnCloseItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' kapat
        Me.Close()
    End Sub
    ''' <summary>
    ''' Appends rows to Items09: one leading row carrying _selectedId for an existing record, then
    ''' one row per Numbers1 entry. Numbers1 and Amounts1 are read at the same index. Exceptions are
    ''' swallowed, so rows added before a failure stay and the rest are skipped.
    ''' </summary>
    Private Sub BuildExportRows()
        Try
            If Not _isNewRecord2 Then Items09.Add(CallerVerifier.GetString2(-1142761368) & _selectedId.ToString & CallerVerifier.GetString2(-1144253922))
            Dim index As Integer
            Dim quantity As Decimal
            For index = 0 To Numbers1.Count - 1
                ' quantity is the rounded sum of one DetailGridView column over the rows whose
                ' grouping column matches Numbers1(index).
                quantity = GridHelper.SumGridColumnRounded(DetailGridView(), CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144506837), CStr(Numbers1(index)), True)

                ' A new record uses a fixed text instead of _selectedId. Every number has commas
                ' replaced by periods, so "12,5" is written as "12.5". The third value is quantity
                ' divided by Amounts1(index): a quantity of 30 with an amount of 12 gives 2.5. The
                ' last four values are further rounded column sums for the same Numbers1 entry.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142761428) & IIf(_isNewRecord2, CallerVerifier.GetString2(-1144518802), _selectedId.ToString) & CallerVerifier.GetString2(-1144066343) & Numbers1(index).ToString & CallerVerifier.GetString2(-1144120393) &
                    Amounts1(index).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343) &
                    (quantity / Amounts1(index)).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343) &
                    quantity.ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343) &
                    GridHelper.SumGridColumnRounded(DetailGridView(), CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144506837), CStr(Numbers1(index)), True).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343) &
                    GridHelper.SumGridColumnRounded(DetailGridView(), CallerVerifier.GetString2(-1144011206), CallerVerifier.GetString2(-1144506837), CStr(Numbers1(index)), True).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343) &
                    GridHelper.SumGridColumnRounded(DetailGridView(), CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144506837), CStr(Numbers1(index)), True).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343) &
                    GridHelper.SumGridColumnRounded(DetailGridView(), CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144506837), CStr(Numbers1(index)), True).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144253922)
                Items09.Add(DataAccess.ControlTypeName)
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Sends integer row ids through ExportHelper.SendIntBatch, but only when the scalar check for
    ''' CategoryLookUp2's value returns non-zero. If EditValue is Nothing, ToString throws and the
    ''' error box below is shown.
    ''' </summary>
    Private Sub SubmitSelectedRows()
        Dim index As Integer
        Dim ids As List(Of Integer)
        Dim pendingIndex As Integer
        Dim rowId As Integer
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143406055) & CategoryLookUp2().EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            ' A result of 0 ends the method silently, and nothing is sent.
            If DataAccess2.ExecuteScalarShort(DataAccess.ControlTypeName) = 0 Then Exit Sub

            ids = New List(Of Integer)
            For index = 0 To DetailGridView().DataRowCount - 1
                ' Values are converted with ToInt32Safe before being added, one id per data row in
                ' visible order.
                rowId = AppHelper.ToInt32Safe(DetailGridView().GetRowCellValue(index, DetailGridView().Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))))
                ids.Add(rowId)
            Next
            For pendingIndex = 0 To _pendingItems.Count - 1
                ids.Add(rowId)
            Next

            ' A False result from SendIntBatch only shows a translated error; the ids are not
            ' retried.
            If Not ExportHelper.SendIntBatch(ids, False, Nothing) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142761031)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142760862) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when no record is selected. When the setting equals 1, it shows or activates an
    ''' owned ItemEditorForm2; otherwise it runs the print job runner with fixed arguments.
    ''' </summary>
    Private Sub OpenEntryDetail()
        Try
            If _selectedId = 0 Then Exit Sub
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142477504), False) = 1 Then
                ' ActivateOwnedForm returning True means a matching owned form already exists, so
                ' no second editor is created.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143840447)) Then
                    ' CInt throws when CategoryLookUp2 has no convertible value; the catch then
                    ' shows a timed alert.
                    Dim editor As New ItemEditorForm2(CStr(_selectedId), CInt(CategoryLookUp2().EditValue))
                    ' Adding the editor as an owned form keeps it tied to this form's lifetime and
                    ' lets ActivateOwnedForm find it on the next call.
                    Me.AddOwnedForm(editor)
                    editor.Show()
                End If
            Else
                ' This path passes _isNewRecord, which is a separate field from the _isNewRecord2
                ' used elsewhere in this file.
                ReportContext.PrintJobRunner.Run(Me, _selectedId, _isNewRecord, False, True, Decimal.Zero, Decimal.Zero, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142760834) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the scalar count is 10 or more: a count of 9 gives False, while 10 gives
    ''' True. Any exception also returns True, so a failed count is treated as the limit being
    ''' reached.
    ''' </summary>
    Private Function IsLimitReached() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143775507)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count >= 10 Then Return True
            Return False
        Catch
            Return True
        End Try
    End Function


End Class
