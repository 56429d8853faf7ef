' Loads one record into the editor form and refreshes everything that depends on its id.
' ShowRecord stores the id, fills the input controls and the window title, then calls RefreshData,
' which reloads the main and detail grids, lays out their columns and lookup editors, and
' refreshes the status lookup and detail fields. UpdateBarCaptions can also add per-record counts
' to the bar item captions. Each query is built as text into the shared DataAccess.ControlTypeName
' just before the call that runs it, so a query must always be set right before it is used. Every
' method except SetBarItemsVisible catches its own exceptions, either showing a timed alert or
' ignoring them, so a failed step leaves the form partly filled rather than stopping the caller.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab

Partial Public NotInheritable Class EntryEditorForm2
    Inherits XtraForm

    ''' <summary>
    ''' Declared WithEvents so Handles clauses in this class can attach to them; the KeyDown
    ''' handlers of GetMainGrid and GetDetailGrid, MainGridView.InvalidRowException and
    ''' GetTabControl39.SelectedPageChanged use this.
    ''' </summary>
    Friend WithEvents GetCheckBox1 As CheckEdit
    Friend WithEvents GetText4 As TextEdit
    Friend WithEvents GetTextEdit23 As TextEdit
    Friend WithEvents GetViewMenu As BarSubItem
    Friend WithEvents GetStaticItem17 As BarStaticItem
    Friend WithEvents GetStaticItem18 As BarStaticItem
    Friend WithEvents GetMainGrid As GridControl
    Friend WithEvents GetDetailGrid As GridControl
    Friend WithEvents MainGridView As GridView
    Friend WithEvents GetDetailGridView As GridView
    Friend WithEvents GetCategoryLookup As LookUpEdit
    Friend WithEvents NameEdit As TextEdit
    Friend WithEvents DepartmentEdit As TextEdit
    Friend WithEvents GetSearchBox As TextEdit
    Friend WithEvents GetText5 As TextEdit
    Friend WithEvents GetTextBox1 As TextEdit
    Friend WithEvents GetText07 As TextEdit
    Friend WithEvents GetFilterComboBox As ComboBoxEdit
    Friend WithEvents GetComboBox01 As ComboBoxEdit
    Friend WithEvents GetBarButton15 As BarButtonItem
    Friend WithEvents GetImportItem As BarButtonItem
    Friend WithEvents PassiveCountItem As BarButtonItem
    Friend WithEvents GetBarButton22 As BarButtonItem
    Friend WithEvents GetBarButton82 As BarButtonItem
    Friend WithEvents GetExportItem2 As BarButtonItem
    Friend WithEvents GetBarButton04 As BarButtonItem
    Friend WithEvents GetBarButton1 As BarButtonItem
    Friend WithEvents GetTotalBox As TextEdit
    Friend WithEvents GetBarCheck01 As BarCheckItem
    Friend WithEvents GetTabControl39 As XtraTabControl
    Friend WithEvents GetTabPage2 As XtraTabPage
    Friend WithEvents GetCommandButton21 As BarButtonItem
    Friend WithEvents GetToolBar7 As Bar
    Friend WithEvents GetCommandButton3 As BarButtonItem
    Friend WithEvents GetCommandButton4 As BarButtonItem
    Friend WithEvents CommandButton5 As BarButtonItem
    Friend WithEvents GetCommandButton6 As BarButtonItem

    ''' <summary>
    ''' Repository editor for the detail grid; ConfigureLookUps stores its query text in Tag, binds
    ''' it and makes it the editor of one detail column.
    ''' </summary>
    Dim DetailLookUp As RepositoryItemLookUpEdit

    Private Sub ShowRecord(recordId As Integer)
        Try
            ' The id is stored first because every later step, including the grid loads in
            ' RefreshData, builds its query text from _currentId.
            _currentId = recordId

            ClearInputs()

            ResetFilterLists()

            ' The record is read with _selectSql filtered on _keyColumn with the id as text. The
            ' same StringList3 and _formControls are passed to both calls, so FillControlValues
            ' works from what this call left there.
            DataAccess2.FillControlsFromReader(StringList3, _selectSql, _keyColumn, _currentId.ToString, String.Empty, 10S, _formControls)
            GridHelper.FillControlValues(0, Me, _formControls, StringList3)

            ' Called directly with Nothing for sender and arguments, so the checkbox caption
            ' matches the state just loaded.
            ToggleCheckCaption(Nothing, Nothing)

            ' Flag10 depends on the simple-mode setting and on GetCheckBox1 being unchecked; when
            ' it is True, the title below leaves out GetTextEdit23's text.
            Flag10 = AppHelper.GetPasswordPolicyFlag(MainMenuHelper.IsSimpleMode, Me.GetCheckBox1.Checked = False)
            ' The title is a translated prefix, a separator, GetText4's text, another separator
            ' and then GetTextEdit23's text or an empty string. IIf evaluates both branches, so
            ' GetTextEdit23.Text is read either way.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144046671)) + CallerVerifier.GetString2(-1144346843) + Me.GetText4.Text + CallerVerifier.GetString2(-1144120496) & IIf(Flag10, String.Empty, Me.GetTextEdit23.Text)

            ' True skips UpdateBarCaptions, so opening a record does not run the count queries.
            RefreshData(True)

            If Not _gridView Is Nothing Then UpdateCaptions()

        Catch ex As System.Exception
            ' The second argument, 10000, is the same duration used by every alert in this class.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142105189) + ex.Message.ToString, 10000)
        Finally
            ' These steps run whether or not the load failed, so edit state and the view menu are
            ' always reset.
            ApplyEditState(MainMenuHelper.IsConfigured)
            Me.GetViewMenu.ClearLinks()

            ' Cleared last, after all the control changes above, because those changes can fire
            ' the MarkDirty handlers; the record therefore opens as unchanged.
            _isDirty = False
        End Try
    End Sub

    ''' <summary>
    ''' Shows the row count of _gridView in GetStaticItem18 and the focused row position in
    ''' GetStaticItem17; with no view both get fixed texts, and any error is ignored.
    ''' </summary>
    Private Sub UpdateCaptions()
        Try
            If _gridView Is Nothing Then
                Me.GetStaticItem18.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + CallerVerifier.GetString2(-1144246595)
                Me.GetStaticItem17.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                ' The row count fills the format placeholder, e.g. 25 rows gives the translated
                ' text followed by 25.
                Me.GetStaticItem18.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + CallerVerifier.GetString2(-1144246646), _gridView.RowCount)
                ' Row handles start at 0, so handle 0 is shown as 1.
                Me.GetStaticItem17.Caption = (_gridView.FocusedRowHandle + 1).ToString
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LoadPrimaryData()
        Try
            ' Keys that the delete handlers collected for the old rows are dropped, so they are
            ' not passed to the next SaveMainGrid after the grid gets new rows.
            _mainDeletedKeys.Clear()
            ' The select text is kept in a field because SaveMainGrid passes _mainSelectSql to
            ' SaveModifiedGridRows.
            _mainSelectSql = CallerVerifier.GetString2(-1142105195)
            ' The where clause puts the record id between two fixed texts, so the grid only shows
            ' rows of the current record.
            _mainWhereClause = CallerVerifier.GetString2(-1144911928) + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            _mainQuery = DataAccess.JoinNonEmpty(_mainSelectSql, _mainWhereClause, String.Empty)

            ' If FillDataTable throws, the assignment is skipped and the grid keeps its previous
            ' data source.
            Me.GetMainGrid.DataSource = DataAccess2.FillDataTable(_mainQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors LoadPrimaryData for the detail grid, with its own deleted-key list and select text
    ''' but the same where texts.
    ''' </summary>
    Private Sub LoadSecondaryData()
        Try
            _detailDeletedKeys.Clear()
            _detailSelectSql = CallerVerifier.GetString2(-1142104848)
            _detailWhereClause = CallerVerifier.GetString2(-1144911928) + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            _detailQuery = DataAccess.JoinNonEmpty(_detailSelectSql, _detailWhereClause, String.Empty)

            Me.GetDetailGrid.DataSource = DataAccess2.FillDataTable(_detailQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshData(skipBarCaptions As Boolean)
        Try
            If _currentId.ToString.Length > 0 Then
                LoadPrimaryData()
                LoadSecondaryData()
                ' Layouts are applied only after both data sources are set, because the views'
                ' columns come from the loaded tables.
                GridHelper.ApplyColumnLayout(Me.MainGridView, _mainColumns, _mainColumnNames)
                GridHelper.ApplyColumnLayout(Me.DetailGridView, _detailColumns, _detailColumnNames)

                ' Lookup editors and column settings look up columns by name, so they must follow
                ' the layout calls above.
                ConfigureLookUps()
                ConfigureGridColumns()
                UpdateStatusIcon()

                ' ShowRecord passes True, so only other callers that pass False refresh the count
                ' captions.
                If Not skipBarCaptions Then
                    UpdateBarCaptions()
                End If
            Else
                Me.GetMainGrid.DataSource = Nothing
                Me.GetDetailGrid.DataSource = Nothing
            End If
            ' During a save the status lookup and detail fields are left alone.
            If _savingRecord = False Then
                ' UpdateStatusTag runs first because LoadDetailFields validates GetCategoryLookup,
                ' whose list UpdateStatusTag binds again.
                UpdateStatusTag()
                LoadDetailFields()
            End If

        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142104923) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills eight editors from the first row of a query for the current record and the selected
    ''' category. The rows come through SqlClient or OleDb depending on DataAccess.IsDirty.
    ''' </summary>
    Private Sub LoadDetailFields()

        Try
            ' Needs a valid category and a saved record (id above zero); otherwise the fields are
            ' cleared. And evaluates both sides, so the lookup is always validated.
            If GridHelper.ValidateLookUpEdit(Me.GetCategoryLookup, String.Empty, False, False) And _currentId > 0 Then
                ' The query text joins several qualified names with the id and the category's
                ' EditValue; it goes into the shared ControlTypeName, which the reader call below
                ' reads.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142104905) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489928) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142104987) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144920682), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142105015) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142104995) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489835) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142105050) + _currentId.ToString + CallerVerifier.GetString2(-1142104726) & Me.GetCategoryLookup.EditValue & CallerVerifier.GetString2(-1144051193)
                ' Both branches fill the same eight editors from the same column names; only the
                ' provider and connection string differ.
                If DataAccess.IsDirty Then
                    Dim sqlReader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        ' Only the first row is read. With no rows the editors keep whatever they
                        ' held before.
                        If sqlReader.HasRows Then
                            sqlReader.Read()
                            ' A DBNull column value cannot convert to String, so it throws, the
                            ' outer Catch shows an alert, and the remaining editors keep their old
                            ' values.
                            Me.NameEdit.Text = sqlReader.Item(CallerVerifier.GetString2(-1144117404))
                            Me.DepartmentEdit.Text = sqlReader.Item(CallerVerifier.GetString2(-1144489344))
                            Me.GetSearchBox.Text = sqlReader.Item(CallerVerifier.GetString2(-1142104759))
                            Me.GetText5.Text = sqlReader.Item(CallerVerifier.GetString2(-1142104741))
                            Me.GetTextBox1.Text = sqlReader.Item(CallerVerifier.GetString2(-1142104791))
                            Me.GetText07.Text = sqlReader.Item(CallerVerifier.GetString2(-1144123753))
                            Me.GetFilterComboBox.Text = sqlReader.Item(CallerVerifier.GetString2(-1144489285))
                            Me.GetComboBox01.Text = sqlReader.Item(CallerVerifier.GetString2(-1144489292))

                        End If
                    Finally
                        ' Closed in Finally so the reader is released even when an assignment
                        ' above throws.
                        sqlReader.Close()
                    End Try
                    sqlReader = Nothing
                Else
                    ' The OleDb path uses DataAccess2's connection string but the query text built
                    ' above.
                    Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If oleReader.HasRows Then
                            oleReader.Read()
                            Me.NameEdit.Text = oleReader.Item(CallerVerifier.GetString2(-1144117404))
                            Me.DepartmentEdit.Text = oleReader.Item(CallerVerifier.GetString2(-1144489344))
                            Me.GetSearchBox.Text = oleReader.Item(CallerVerifier.GetString2(-1142104759))
                            Me.GetText5.Text = oleReader.Item(CallerVerifier.GetString2(-1142104741))
                            Me.GetTextBox1.Text = oleReader.Item(CallerVerifier.GetString2(-1142104791))
                            Me.GetText07.Text = oleReader.Item(CallerVerifier.GetString2(-1144123753))
                            Me.GetFilterComboBox.Text = oleReader.Item(CallerVerifier.GetString2(-1144489285))
                            Me.GetComboBox01.Text = oleReader.Item(CallerVerifier.GetString2(-1144489292))

                        End If
                    Finally
                        oleReader.Close()
                    End Try
                    oleReader = Nothing
                End If

            Else
                ' Runs when there is no valid category or the record is new.
                ClearFields()
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142104773) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Each column is found by name, so a missing column throws; the lines after it are skipped and
    ''' the alert shows.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        Try
            ' The key column is pinned left and hidden. The same name is passed as the value field
            ' to every lookup binding in ConfigureLookUps.
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' Widths are in pixels, e.g. 120 here and 50 for the narrow code columns.
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 120
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144117404)).Width = 150
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144118496)).Width = 50
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144390300)).Width = 50
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144181384)).Width = 100
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144390225)).Width = 50

            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144098548)).Width = 60
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144117398)).Width = 60
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144117424)).Width = 80
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144117386)).Width = 70
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144117435)).Width = 100

            ' The detail grid hides its key column the same way as the main grid.
            Me.DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            Me.DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.DetailGridView.Columns(CallerVerifier.GetString2(-1144484059)).Width = 200

            ' Headers are made bold only after the widths are set, with one call for each column.
            GridHelper.MakeColumnHeaderBold(Me.MainGridView, CallerVerifier.GetString2(-1144123753))
            GridHelper.MakeColumnHeaderBold(Me.MainGridView, CallerVerifier.GetString2(-1144117404))
            GridHelper.MakeColumnHeaderBold(Me.DetailGridView, CallerVerifier.GetString2(-1144484059))
            GridHelper.MakeColumnHeaderBold(Me.MainGridView, CallerVerifier.GetString2(-1144117398))

        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099484) + ex.Message.ToString, 10000)
        End Try

    End Sub


    ''' <summary>
    ''' For each of four repository editors the query text goes into Tag, Tag is bound, the editor
    ''' is added to its grid's RepositoryItems, and it becomes one column's editor. The editor is
    ''' added to the grid before it becomes that column's editor.
    ''' </summary>
    Private Sub ConfigureLookUps()
        Try
            ' Tag is built first and then passed as its own query argument to the binding call; 14
            ' is passed to every binding in this method.
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1142980900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1142980618)
            GridHelper.BindRepositoryLookUpFromFile(CategoryLookUp, CategoryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), False, 14)
            Me.GetMainGrid.RepositoryItems.Add(CategoryLookUp)
            MainGridView.Columns(CallerVerifier.GetString2(-1144181384)).ColumnEdit = CategoryLookUp

            ' Same pattern for a second main-grid column; only the texts passed to FormatLabelText
            ' and the binding differ.
            RepositoryLookUp2.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryLookUp2, RepositoryLookUp2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 14)
            Me.GetMainGrid.RepositoryItems.Add(RepositoryLookUp2)
            MainGridView.Columns(CallerVerifier.GetString2(-1144390225)).ColumnEdit = RepositoryLookUp2

            RepositoryLookUp3.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryLookUp3, RepositoryLookUp3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 14)
            Me.GetMainGrid.RepositoryItems.Add(RepositoryLookUp3)
            MainGridView.Columns(CallerVerifier.GetString2(-1144390300)).ColumnEdit = RepositoryLookUp3

            ' The detail editor passes an empty string for the second FormatLabelText argument and
            ' for the binding's fifth argument, unlike the three main-grid editors.
            DetailLookUp.Tag = CallerVerifier.GetString2(-1142104779) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143647695), String.Empty, False) & CallerVerifier.GetString2(-1142104402)
            GridHelper.BindRepositoryLookUpFromFile(DetailLookUp, DetailLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), String.Empty, False, 14)
            Me.GetDetailGrid.RepositoryItems.Add(DetailLookUp)
            DetailGridView.Columns(CallerVerifier.GetString2(-1144484059)).ColumnEdit = DetailLookUp
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519356) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the standalone category lookup to a list filtered by the current id; on failure the
    ''' lookup keeps its old list.
    ''' </summary>
    Private Sub UpdateStatusTag()
        Try
            ' The id sits between two fixed texts and before the formatted label, so the list
            ' changes with every record shown.
            Me.GetCategoryLookup.Tag = (CallerVerifier.GetString2(-1142104417) + _currentId.ToString + CallerVerifier.GetString2(-1144219520)) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), String.Empty, False) & CallerVerifier.GetString2(-1142104112)
            GridHelper.BindLookUpFromFile(Me.GetCategoryLookup, Me.GetCategoryLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118336), String.Empty, False, 12)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Sets the plain captions first, then, when GetBarCheck01 is checked, adds a count in
    ''' parentheses-like suffix texts to each one.
    ''' </summary>
    Private Sub UpdateBarCaptions()
        Try

            Me.GetBarButton15.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143681872))
            Me.GetImportItem.Caption = CallerVerifier.GetString2(-1144223961)
            Me.PassiveCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144022312))
            Me.GetBarButton22.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144845480))
            Me.GetBarButton82.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181))
            Me.GetExportItem2.Caption = BaseCaption
            Me.GetBarButton04.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144332885))
            Me.GetBarButton1.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039))
            ' The total is read before the check below, so it refreshes even when counts are
            ' turned off.
            Me.GetTotalBox.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144848180) + _currentId.ToString)
            ' Unchecked means the plain captions above are final and no count queries run.
            If Me.GetBarCheck01.Checked = False Then Exit Sub


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142104191) + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim count As Integer
            Dim idList As String = String.Empty
            ' The id-list filter applies only when the boolean setting is true and the list
            ' setting is not empty; And reads both settings every time.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                ' Semicolons become commas, e.g. "3;7;9" becomes "3,7,9", before the list is
                ' placed between two fixed texts.
                idList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1142104251) + idList + CallerVerifier.GetString2(-1144051193)

            End If


            ' A positive LineCount adds one more condition with that number as text.
            If FormLauncher.LineCount > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1142104262) + FormLauncher.LineCount.ToString + CallerVerifier.GetString2(-1144219520)
            End If
            ' The count runs on the text just built in ControlTypeName, which the next query
            ' overwrites.
            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            Me.GetBarButton15.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143681872)) + CallerVerifier.GetString2(-1144066716) + count.ToString + CallerVerifier.GetString2(-1144100262)



            ' GetImportItem shows the same count as GetBarButton15, with a different leading text.
            Me.GetImportItem.Caption = CallerVerifier.GetString2(-1142104315) + count.ToString + CallerVerifier.GetString2(-1144100262)

            ' Its own Try keeps a failed count here from stopping the later captions;
            ' PassiveCountItem then keeps its plain caption.
            Try

                ' Same two optional filters as above, with different fixed texts joining them.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142120202) + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                    idList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1142104251) + idList + CallerVerifier.GetString2(-1144051193)
                End If
                If FormLauncher.LineCount > 0 Then
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1142120310) + FormLauncher.LineCount.ToString + CallerVerifier.GetString2(-1144219520)
                End If
                count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

                Me.PassiveCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144022312)) + CallerVerifier.GetString2(-1144066716) + count.ToString + CallerVerifier.GetString2(-1144100262)
            Catch ex As Exception

            End Try


            ' This count comes from SalesReports rather than from a query built here.
            count = SalesReports.GetCountTotal(_currentId)
            Me.GetBarButton22.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144845480)) + CallerVerifier.GetString2(-1144066716) + count.ToString + CallerVerifier.GetString2(-1144100262)

            ' The totals tab is reloaded only when it is the selected page, so hidden totals are
            ' not recalculated.
            If GetTabControl39.SelectedTabPage Is GetTabPage2 Then LoadTabData()


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144245291) + _currentId.ToString + CallerVerifier.GetString2(-1142120298)

            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Me.GetBarButton82.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) + CallerVerifier.GetString2(-1144066716) + count.ToString + CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142120327) + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            ' BaseCaption is used as is, without Translate, as the plain caption set above is.
            Me.GetExportItem2.Caption = BaseCaption + CallerVerifier.GetString2(-1144066716) + DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString + CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142120410) + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            Me.GetBarButton04.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144332885)) + CallerVerifier.GetString2(-1144066716) + DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString + CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142119961) + _currentId.ToString + CallerVerifier.GetString2(-1144100262)

            Me.GetBarButton1.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039)) + CallerVerifier.GetString2(-1144066716) + DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString + CallerVerifier.GetString2(-1144100262)

        Catch ex As Exception
            ' A failure here leaves the remaining items with the plain captions set at the top.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142120027) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The command button and toolbar are hidden for a new record; the six bar items are hidden
    ''' only when no grid and no view are attached.
    ''' </summary>
    Private Sub UpdateVisibility()
        Try
            Me.GetCommandButton21.Visibility = IIf(_isNewRecord = False, BarItemVisibility.Always, BarItemVisibility.Never)
            Me.GetToolBar7.Visible = Not _isNewRecord
            ' And requires both to be Nothing; if either is set, the items stay visible.
            If _grid Is Nothing And _gridView Is Nothing Then
                SetBarItemsVisible(False)
            Else
                SetBarItemsVisible(True)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' True maps to BarItemVisibility.Always and False to Never, and all six items get the same
    ''' value.
    ''' </summary>
    Private Sub SetBarItemsVisible(visible As Boolean)
        Me.GetCommandButton3.Visibility = IIf(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.GetCommandButton4.Visibility = IIf(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.CommandButton5.Visibility = IIf(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.GetCommandButton6.Visibility = IIf(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.GetStaticItem17.Visibility = IIf(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.GetStaticItem18.Visibility = IIf(visible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub


End Class
