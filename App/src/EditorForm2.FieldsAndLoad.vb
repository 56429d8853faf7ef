' Prepares an editor form on Load: it checks a feature permission, reads the schema for TableName,
' binds every lookup control, then collects the editable controls and fills them from the record
' whose key is 1. The path runs from LoadForm through ApplyControlTags,
' GridHelper.CollectFormControls, the SQL built by SqlClauseBuilder,
' DataAccess2.FillControlsFromReader into _items, and GridHelper.FillControlValues onto the
' controls. TableColumns, KeyColumn, _controls, _selectSql and _items are shared state set in that
' order. Each later step reads what an earlier one produced, so the sequence must be kept. The
' form is translated at the end whatever happened before.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Editor controls are declared WithEvents so that Handles clauses in other parts of this
    ''' partial class can bind to their events.
    ''' </summary>
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OwnerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OwnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LimitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LimitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActiveCheck2 As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Runs once when the form loads. Every failure inside the Try is reported in a message box,
    ''' and the Finally block still translates the form.
    ''' </summary>
    Private Sub LoadForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Checks permission for feature id 174. If it is denied, the error text is built from
            ' a translated string, the id itself, another string and AppHelper.AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(174, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(174) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The schema drives everything below: control collection, the select SQL and the fill.
            ' A schema without Fields therefore ends loading here.
            TableColumns = DataAccess2.GetTableSchema(TableName)
            If TableColumns.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                ' The Return still passes through Finally, so the form is translated even on this
                ' path.
                Return
            End If
            ' KeyColumn gets the same string that ApplyControlTags passes as the key argument to
            ' every lookup binding. It is later used as the key column when reading the record.
            KeyColumn = CallerVerifier.GetString2(-1144101327)
            ' Lookups receive their Tag and their data before the controls are collected and their
            ' values assigned.
            ApplyControlTags()
            ' _controls is built from the form and the schema together. Its Count sizes _items
            ' below.
            _controls = GridHelper.CollectFormControls(Me, TableColumns)

            ' BaseUrl is TableName appended to a fixed prefix string.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144325981) & TableName
            ' If the integer query on that BaseUrl returns 0, BaseUrl is replaced by a different
            ' fixed string. Otherwise the table-specific value stays.
            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then DataAccess.BaseUrl = CallerVerifier.GetString2(-1144326012)
            ' The record read below is the one whose KeyColumn value equals SelectedId, here 1.
            SelectedId = 1
            ' The select text covers all schema fields of TableName, with the final argument True.
            _selectSql = SqlClauseBuilder.BuildArrayValueList(TableName, TableColumns.Fields, True)
            ' One blank string per collected control. With 12 controls, for example, _items starts
            ' as 12 empty strings, so its length matches _controls when both reach
            ' FillControlValues.
            _items = DataAccess.CreateBlankStrings(_controls.Count)
            ' Reads the row for KeyColumn = SelectedId into _items, passing an empty string, the
            ' value 10 and Nothing as the remaining arguments.
            DataAccess2.FillControlsFromReader(_items, _selectSql, KeyColumn, SelectedId, String.Empty, 10, Nothing)
            ' _isLoaded is True only while FillControlValues assigns values, and is reset right
            ' after. If that call throws, the Catch below does not reset it, so it stays True.
            _isLoaded = True
            ' Copies _items onto _controls, starting at index 0.
            GridHelper.FillControlValues(0, Me, _controls, _items)
            _isLoaded = False
            ' ModeIndex is read after ApplyControlTags has bound ModeLookUp and after the fill.
            ' CInt turns a Nothing EditValue into 0, and a non-numeric value throws into the Catch
            ' below.
            ModeIndex = CInt(ModeLookUp.EditValue)
        Catch ex As Exception
            ' Only the exception message is shown. The form stays open after this error.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translating the form here covers the success path, both early-close paths and the
            ' error path.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup's Tag is built from string pieces and then passed back as the source argument of
    ''' its binding call, so the control keeps its source text in Tag. A single Try covers all
    ''' bindings, so one exception skips every binding after it.
    ''' </summary>
    Private Sub ApplyControlTags()
        Try
            ' Every binding in this method uses the same key argument. The fourth argument selects
            ' the shown member and varies by lookup.
            ListLookUp1.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(ListLookUp1, CStr(ListLookUp1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)

            ' AltPriorityLookUp and PriorityLookUp get identical tags and binding arguments. The
            ' pairs AltCountry/Country and AltState/State, and ListLookUp3/ListLookUp4, are
            ' likewise bound identically.
            AltPriorityLookUp.Tag = CallerVerifier.GetString2(-1144281851) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(AltPriorityLookUp, CStr(AltPriorityLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            PriorityLookUp.Tag = CallerVerifier.GetString2(-1144281851) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(PriorityLookUp, CStr(PriorityLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ListLookUp2.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(ListLookUp2, CStr(ListLookUp2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            AltCountryLookUp.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(AltCountryLookUp, CStr(AltCountryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            AltStateLookUp.Tag = CallerVerifier.GetString2(-1142094736) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(AltStateLookUp, CStr(AltStateLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            CountryLookUp.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(CountryLookUp, CStr(CountryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            StateLookUp.Tag = CallerVerifier.GetString2(-1142094736) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(StateLookUp, CStr(StateLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' These two tags insert DataAccess.Yes2 between fixed strings before the formatted
            ' label text.
            ListLookUp3.Tag = CallerVerifier.GetString2(-1142094341) & DataAccess.Yes2 & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(ListLookUp3, CStr(ListLookUp3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ListLookUp4.Tag = CallerVerifier.GetString2(-1142094341) & DataAccess.Yes2 & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(ListLookUp4, CStr(ListLookUp4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' This is the only lookup bound through its grid view via BindSearchLookUpFromDatabase
            ' rather than BindLookUpFromFile. It passes True for both trailing flags.
            SearchLookUp1.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUp1, SearchLookUp1.Properties.View, CStr(SearchLookUp1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            ' The Tag interleaves three translated item texts with fixed separators, so the mode
            ' items follow the current language. LoadForm later reads ModeLookUp.EditValue from
            ' this binding.
            ModeLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(ModeLookUp, CStr(ModeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            SortLookUp.Tag = CallerVerifier.GetString2(-1142094478) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144421866), String.Empty, False) & CallerVerifier.GetString2(-1144900334)
            GridHelper.BindLookUpFromFile(SortLookUp, CStr(SortLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144899845), String.Empty, False, 12)

            ' This tag is a single fixed string, with no formatted label text or translation.
            CcLookUp.Tag = CallerVerifier.GetString2(-1142094507)
            GridHelper.BindLookUpFromFile(CcLookUp, CStr(CcLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            ' Built in the same pattern as ModeLookUp, with the same separators but three other
            ' translated texts.
            FilterLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1142094209)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1142094246)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1142094287)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(FilterLookUp, CStr(FilterLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            CategoryLookUp.Tag = CallerVerifier.GetString2(-1144326028) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            ' This is the only binding here with a non-empty fifth argument.
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)
        Catch ex As Exception
            ' Errors surface as a timed alert with duration argument 10000, not as a modal box, so
            ' loading in LoadForm continues after a binding failure.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form. Its signature matches a bar item's ItemClick event.
    ''' </summary>
    Private Sub HandleCloseClick(sender As Object, e As ItemClickEventArgs)
        Me.Close()
    End Sub
End Class
