' Sets up the record grid's column editors, computed columns and layout. RefreshSearchLookUp
' builds query text into the search repository item's Tag, binds it and attaches it to the account
' column. ConfigureLookUpColumns calls it first, then builds the category lookup and numeric text
' editors once and gives each column one of them. FormLauncher flags pick, column by column, the
' shared calculator editor or a text editor. ConfigureGridView sets fonts, adds the unbound
' columns through AddComputedColumns, then hides, sizes and formats columns by field name.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

#Region "Consulta de datos"

#Region "Lookup"

    ''' <summary>
    ''' Metodo para la realizacion de la busqueda en la base de datos
    ''' </summary>
    ''' <param name="forceReload"></param>
    Private Sub RefreshSearchLookUp(forceReload As Boolean)

        ' Any exception here shows a timed alert for 10000 ms with a prefix and the message.
        ' Nothing is rethrown, so the caller goes on with whatever binding the item already had.
        Try

            ' The source is rebuilt only when the item has no data source yet or forceReload is
            ' True. A first call binds, and later calls with False keep the existing source. The
            ' filter-row and find-panel settings after this block run in both cases.
            If Not GridHelper.HasSearchLookUpDataSource(_searchLookUpItem) Or forceReload Then

                ' Default source text. When IsDirty is set, the same switch that picks the SQL
                ' Server reader in BuildIdList, it is replaced by text that embeds
                ' DataAccess.ExportFolderName.
                Dim sourceText As String = CallerVerifier.GetString2(-1142754406)

                If DataAccess.IsDirty Then

                    sourceText = CallerVerifier.GetString2(-1142754437) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1142754469)

                End If

                ' Join, order and filter start at their defaults. filterText stays empty, so no
                ' extra condition is added unless primaryLookUp validates below.
                Dim joinText As String = CallerVerifier.GetString2(-1142754513)
                Dim orderText As String = CallerVerifier.GetString2(-1142749975)
                Dim filterText As String = String.Empty
                ' A valid primaryLookUp selection feeds its display Text into the join and its
                ' EditValue into the filter, and switches the order text. A new selection changes
                ' the list only after a call with forceReload True, since a call with False keeps
                ' the bound source.
                If GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False) Then
                    joinText = CallerVerifier.GetString2(-1142754264) + primaryLookUp.Text + CallerVerifier.GetString2(-1144186110)
                    orderText = CallerVerifier.GetString2(-1142750173)
                    filterText = CallerVerifier.GetString2(-1142754017) & primaryLookUp.EditValue & CallerVerifier.GetString2(-1144219520)
                End If
                ' The query is one string in a fixed order: optional prefix, join, separator,
                ' backend part, edition name, source, order, filter, end. The prefix is included
                ' only when CodeChars(2), the third character with zero-based indexing, matches.
                ' Inside it ServerMode 1 picks one piece and any other value the other. IIf
                ' evaluates both branches before choosing.
                _searchLookUpItem.Tag = CallerVerifier.GetString2(-1142409018) &
                          IIf(FormLauncher.CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1143286069) & IIf(DatabaseHelper.ServerMode = 1, CallerVerifier.GetString2(-1144249874), CallerVerifier.GetString2(-1144247675)) & CallerVerifier.GetString2(-1143286053), String.Empty) &
                          CallerVerifier.GetString2(-1142749838) &
                          joinText &
                          CallerVerifier.GetString2(-1144066343) &
                          IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1143014582), CallerVerifier.GetString2(-1143014145)) &
                          CallerVerifier.GetString2(-1143014224) &
                          MainMenuHelper.EditionName &
                          CallerVerifier.GetString2(-1143014397) &
                          CallerVerifier.GetString2(-1142749451) &
                          sourceText &
                          CallerVerifier.GetString2(-1142749222) &
                          orderText &
                          filterText &
                          CallerVerifier.GetString2(-1143203302)

                ' The Tag text is the query. The value member is the same column name used as the
                ' value member by every lookup bound in this form.
                GridHelper.BindSearchLookUpFromQuery(_searchLookUpItem, _searchLookUpItem.View, _searchLookUpItem.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)

                ' The item is added to the grid's repository and set as the editor of the column
                ' RecalculateRow reads the account from.
                _gridControl.RepositoryItems.Add(_searchLookUpItem)
                _gridView2.Columns(CallerVerifier.GetString2(-1144315611)).ColumnEdit = _searchLookUpItem

                ' The stored setting is used as the font size through New Font(String, Single). A
                ' setting that does not convert to a number throws here and ends in the alert.
                _searchLookUpItem.View.Appearance.HeaderPanel.Font = New Font(CallerVerifier.GetString2(-1144102588), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397)))
                _searchLookUpItem.View.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397)))

            End If

            ' These two options are set on every call, even when the bound source is reused.
            _searchLookUpItem.View.OptionsView.ShowAutoFilterRow = True

            _searchLookUpItem.View.OptionsFind.AlwaysVisible = True

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143013445) + ex.Message.ToString(), 10000)

        End Try

    End Sub

    ''' <summary>
    ''' Metodo para la creacion de los repositorios
    ''' </summary>
    Private Sub ConfigureLookUpColumns()

        ' Errors show only the exception message, with no prefix, for 10000 ms.
        Try

            '#########################################################################################################################
            '                       Repositorio Lookup Edit
            '#########################################################################################################################'

            RefreshSearchLookUp(False)

            ' The whole block runs only while the category lookup has no data source. The numeric
            ' text editors are created inside it, so a later call leaves every column with the
            ' editors it already has.
            If Not GridHelper.HasLookUpDataSource(_categoryLookupEditor) Then

                ' The source text is kept in Tag and handed to the binding from there, the same
                ' pattern as the form's other lookups.
                _categoryLookupEditor.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) &
                          CallerVerifier.GetString2(-1144246428)

                GridHelper.BindRepositoryLookUpFromFile(_categoryLookupEditor, _categoryLookupEditor.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)

                _gridControl.RepositoryItems.Add(_categoryLookupEditor)
                _gridView2.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = _categoryLookupEditor
                ' Each editor gets its precision from one setting: UnitPrecision,
                ' QuantityPrecision, ColorSchemeIndex, or a fixed 2. For most columns this matches
                ' the decimals ConfigureGridView sets in that column's display format.
                _textItemPrimary = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
                _gridControl.RepositoryItems.Add(_textItemPrimary)

                _textItemSecondary = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
                _gridControl.RepositoryItems.Add(_textItemSecondary)

                _textItemAmount = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
                _gridControl.RepositoryItems.Add(_textItemAmount)

                _textItemFlag = GridHelper.CreatePrecisionTextEdit(2, 2)
                _gridControl.RepositoryItems.Add(_textItemFlag)
                _gridView2.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = _textItemFlag
                _gridView2.Columns(CallerVerifier.GetString2(-1144122903)).ColumnEdit = _textItemAmount
                _gridView2.Columns(CallerVerifier.GetString2(-1144229648)).ColumnEdit = _textItemFlag

                _gridView2.Columns(CallerVerifier.GetString2(-1143362181)).ColumnEdit = _textItemFlag

                _gridView2.Columns(CallerVerifier.GetString2(-1143362161)).ColumnEdit = _textItemFlag
                _gridView2.Columns(CallerVerifier.GetString2(-1143362093)).ColumnEdit = _textItemFlag

                ' One _amountCalcEditor instance is shared by every column these flags give it to,
                ' so a change to its properties shows in all of those columns.
                If FormLauncher.IsPosted Then

                    _gridControl.RepositoryItems.Add(_amountCalcEditor)
                    _gridView2.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = _amountCalcEditor

                Else

                    _gridView2.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = _textItemPrimary

                End If

                ' IsApproved switches both quantity-precision columns together, including the
                ' amount column that RecalculateRow writes.
                If FormLauncher.IsApproved Then

                    _gridControl.RepositoryItems.Add(_amountCalcEditor)
                    _gridView2.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = _amountCalcEditor

                    _gridControl.RepositoryItems.Add(_amountCalcEditor)
                    _gridView2.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = _amountCalcEditor

                Else

                    _gridView2.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = _textItemSecondary
                    _gridView2.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = _textItemSecondary

                End If

                If FormLauncher.IsCancelled Then

                    _gridControl.RepositoryItems.Add(_amountCalcEditor)
                    _gridView2.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = _amountCalcEditor

                Else

                    _gridView2.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = _textItemAmount

                End If

                If FormLauncher.IsPrinted Then

                    _gridControl.RepositoryItems.Add(_amountCalcEditor)
                    _gridView2.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = _amountCalcEditor

                Else

                    _gridView2.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = _textItemAmount

                End If

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)

        End Try

    End Sub

    ''' <summary>
    ''' Metodo para crear la columna de diferencia entre lo que se asigno a la bodega frente al conteo fisico
    ''' </summary>
    Private Sub AddComputedColumns()

        Try

            ' If the first computed column already exists the method returns, so repeated calls
            ' add no duplicates. This assumes all three columns were added together on the earlier
            ' call.
            If _gridView2.Columns(CallerVerifier.GetString2(-1144011206)) IsNot Nothing Then Exit Sub

            Dim seccion As New GridColumn()
            seccion.FieldName = CallerVerifier.GetString2(-1144011206)

            seccion.Caption = CallerVerifier.GetString2(-1144209964)

            ' The unbound column's decimal value comes only from its expression and cannot be
            ' edited. Its display format is a prefix with ColorSchemeIndex appended, so with
            ' ColorSchemeIndex 2 the digit "2" follows the prefix.
            seccion.UnboundType = UnboundColumnType.Decimal
            seccion.UnboundExpression = CallerVerifier.GetString2(-1144210045)

            seccion.OptionsColumn.AllowEdit = False
            seccion.DisplayFormat.FormatType = FormatType.Numeric
            seccion.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) + FormLauncher.ColorSchemeIndex.ToString()
            seccion.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            ' VisibleIndex 8 places the column ninth among the visible columns when it is added,
            ' since the index is zero-based.
            seccion.VisibleIndex = 8
            _gridView2.Columns.Add(seccion)

            ' The second unbound column gets VisibleIndex 100 but is hidden by ConfigureGridView
            ' and kept out of the customization form, so users cannot bring it back from there.
            seccion = New GridColumn()
            seccion.FieldName = CallerVerifier.GetString2(-1144745488)

            seccion.UnboundType = UnboundColumnType.Integer
            seccion.UnboundExpression = CallerVerifier.GetString2(-1144475816)

            seccion.OptionsColumn.AllowEdit = False
            seccion.VisibleIndex = 100
            seccion.OptionsColumn.ShowInCustomizationForm = False
            _gridView2.Columns.Add(seccion)
            ' An existing column is made read-only, tinted LemonChiffon and recaptioned.
            ' ConfigureGridView also passes it to HideGridColumn.
            _gridView2.Columns(CallerVerifier.GetString2(-1144745529)).OptionsColumn.AllowEdit = False
            _gridView2.Columns(CallerVerifier.GetString2(-1144745529)).AppearanceCell.BackColor = Color.LemonChiffon
            _gridView2.Columns(CallerVerifier.GetString2(-1144745529)).Caption = CallerVerifier.GetString2(-1144745513)

            seccion = New GridColumn()
            seccion.FieldName = CallerVerifier.GetString2(-1143014818)

            seccion.Caption = CallerVerifier.GetString2(-1142752631)

            seccion.UnboundType = UnboundColumnType.Decimal
            seccion.UnboundExpression = CallerVerifier.GetString2(-1142752656)

            seccion.OptionsColumn.AllowEdit = True
            ' The third column is placed right after another column, using that column's index at
            ' this moment. If that column is hidden its VisibleIndex is -1, so the new column gets
            ' index 0 and appears first.
            seccion.VisibleIndex = _gridView2.Columns(CallerVerifier.GetString2(-1144229648)).VisibleIndex + 1
            seccion.OptionsColumn.ShowInCustomizationForm = False
            _gridView2.Columns.Add(seccion)

            ' This column gets an editor only if ConfigureLookUpColumns has already created
            ' _textItemAmount.
            _gridView2.Columns(CallerVerifier.GetString2(-1143014818)).ColumnEdit = _textItemAmount


        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142749375) + ex.Message.ToString(), 10000)

        End Try

    End Sub

#End Region

    Private Sub ConfigureGridView(gridView As GridView)

        Try

            ' The main grid reads its font sizes from different settings keys and defaults than
            ' the search lookup's view.
            _gridView2.Appearance.HeaderPanel.Font = New Font(CallerVerifier.GetString2(-1144102588), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517773), CallerVerifier.GetString2(-1144033904)))
            _gridView2.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517823), CallerVerifier.GetString2(-1144033904)))
            ' This must run before the steps below, because they look up the unbound columns by
            ' field name. A missing column makes the indexer return Nothing, and setting its
            ' property throws into the Catch, skipping the rest of the layout.
            AddComputedColumns()

            ' Hidden columns stay in the data source and keep their values. They include the
            ' column BuildIdList joins and the id column CollectPendingRowIds reads.
            GridHelper.HideGridColumn(_gridView2, CallerVerifier.GetString2(-1144101327))

            GridHelper.HideGridColumn(_gridView2, CallerVerifier.GetString2(-1144745669))

            GridHelper.HideGridColumn(_gridView2, CallerVerifier.GetString2(-1144745488))

            GridHelper.HideGridColumn(_gridView2, CallerVerifier.GetString2(-1144506837))

            GridHelper.HideGridColumn(_gridView2, CallerVerifier.GetString2(-1144745529))

            ' The id column is hidden and also read-only, so its values can only come from loaded
            ' data.
            _gridView2.Columns(CallerVerifier.GetString2(-1144506837)).OptionsColumn.AllowEdit = False

            ' Widths are fixed pixel sizes by field name. If any named column is missing, the
            ' exception skips the decimal formatting below.
            _gridView2.Columns(CallerVerifier.GetString2(-1144315611)).Width = 80
            _gridView2.Columns(CallerVerifier.GetString2(-1144123753)).Width = 230
            _gridView2.Columns(CallerVerifier.GetString2(-1144309511)).Width = 80
            _gridView2.Columns(CallerVerifier.GetString2(-1144212466)).Width = 60
            _gridView2.Columns(CallerVerifier.GetString2(-1144126548)).Width = 55
            _gridView2.Columns(CallerVerifier.GetString2(-1144212035)).Width = 60
            _gridView2.Columns(CallerVerifier.GetString2(-1144212110)).Width = 60
            _gridView2.Columns(CallerVerifier.GetString2(-1144010416)).Width = 70
            _gridView2.Columns(CallerVerifier.GetString2(-1144123361)).Width = 50
            _gridView2.Columns(CallerVerifier.GetString2(-1144122903)).Width = 60
            _gridView2.Columns(CallerVerifier.GetString2(-1144011206)).Width = 70
            _gridView2.Columns(CallerVerifier.GetString2(-1143362181)).Width = 50
            _gridView2.Columns(CallerVerifier.GetString2(-1143362161)).Width = 50
            _gridView2.Columns(CallerVerifier.GetString2(-1143362093)).Width = 50
            _gridView2.Columns(CallerVerifier.GetString2(-1144125052)).Width = 40
            _gridView2.Columns(CallerVerifier.GetString2(-1144110079)).Width = 70
            _gridView2.Columns(CallerVerifier.GetString2(-1144113078)).Width = 80
            _gridView2.Columns(CallerVerifier.GetString2(-1144746504)).Width = 45
            _gridView2.Columns(CallerVerifier.GetString2(-1144123118)).Width = 80
            _gridView2.Columns(CallerVerifier.GetString2(-1144745529)).Width = 70
            _gridView2.Columns(CallerVerifier.GetString2(-1144229648)).Width = 40
            _gridView2.Columns(CallerVerifier.GetString2(-1143014818)).Width = 40


            ' Decimals come from the same FormLauncher precisions used when the text editors were
            ' created, or a fixed 2.
            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144126548), FormLauncher.UnitPrecision)

            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144212035), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144010416), FormLauncher.ColorSchemeIndex)

            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144122903), FormLauncher.ColorSchemeIndex)

            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144110079), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144113078), FormLauncher.ColorSchemeIndex)

            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144123361), 2)

            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1143362181), 2)
            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1143362161), 2)
            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1143362093), 2)

            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1144229648), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(_gridView2, CallerVerifier.GetString2(-1143014818), FormLauncher.ColorSchemeIndex)

            _gridView2.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            ' Column fixing follows a stored setting that defaults to empty. As the last step it
            ' is skipped whenever anything above throws.
            GridHelper.FixColumns(_gridControl, _gridView2, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480086), String.Empty))

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142749358) + ex.Message.ToString(), 10000)

        End Try

    End Sub

#End Region

End Class
