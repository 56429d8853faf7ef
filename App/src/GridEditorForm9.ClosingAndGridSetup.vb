' Handles the two closing events of the grid editor form and builds the grid's column editors and
' layout. FormClosing runs first: if the grid holds pending changes or deletions, it asks whether
' to save, and can cancel the close. FormClosed then saves the window bounds. It updates the
' lookup editor or repository given to the form only when _hasChanges is set, and finally clears
' the form's entry in ServiceRegistry. ConfigureRepositoryItems attaches lookup and search editors
' to named columns. ConfigureGridColumns sets widths, captions, formats, footer summaries and
' colors. Both setup methods stop at the first exception and report it with a timed alert.
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridEditorForm9
    Inherits XtraForm

    ''' <summary>
    ''' Saves the window bounds first, then touches the lookup editor and repository only when
    ''' _hasChanges is set. Every exception is swallowed so closing never fails. A failure here also
    ''' skips the SetGridEditorForm9 reset at the end.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If _hasChanges Then
                If _lookUpEdit IsNot Nothing Then
                    GridHelper.RefreshLookUpValue(_lookUpEdit)
                    ' Both sides of And are evaluated. The branch runs only when the editor's
                    ' current value fails validation and the grid now has more data rows than the
                    ' count saved in _rowCount. For example, with _rowCount = 5 and DataRowCount =
                    ' 6, an invalid value is replaced. With 5 rows it is kept even if invalid.
                    If Not GridHelper.ValidateLookUpEdit(_lookUpEdit, String.Empty, False, False) And DataGridView.DataRowCount > _rowCount Then
                        ' The query text is two fixed fragments joined with _keyField and
                        ' _caption. The integer it returns becomes the editor's value, so the
                        ' editor points at a value read from the data source.
                        _lookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & _keyField & CallerVerifier.GetString2(-1144201438) & _caption)
                    End If
                End If
                ' Runs separately from the lookup-editor branch above, so when both references are
                ' set, both are refreshed.
                If _lookUpRepository IsNot Nothing Then
                    GridHelper.InitLookUpRepository(_lookUpRepository)
                End If
            End If
            ' Clears the form reference held by the registry once closing work is done.
            ServiceRegistry.SetGridEditorForm9(Nothing)
        Catch

        End Try
    End Sub

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception inside the prompt or the save is swallowed. e.Cancel keeps whatever value
        ' it had been given before the failure.
        Try
            ' When _closeRequested is set, the form closes with no check for unsaved edits.
            If _closeRequested Then
                Return
            End If
            ' The prompt appears only when GridHelper reports pending changes or deletions, with
            ' _hiddenColumns passed as the helper's second argument.
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, _hiddenColumns) Then
                ' Button2 (No) is the default button, so pressing Enter closes the form without
                ' saving. No falls through both branches below and leaves e.Cancel False.
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If answer = DialogResult.Yes Then
                    ' Commits the value still held in the open cell editor to the row, so the row
                    ' update and save that follow include it.
                    DataGridView.CloseEditor()
                    ' When UpdateCurrentRow returns False, SaveChanges is not called and the form
                    ' stays open. A failed save leaves the changes pending and keeps it open too.
                    If DataGridView.UpdateCurrentRow Then
                        SaveChanges(False)
                    Else
                        e.Cancel = True
                    End If
                    If GridHelper.HasPendingChangesOrDeletions(DataGridView, _hiddenColumns) Then e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    ' Cancel keeps the form open and leaves all edits pending.
                    e.Cancel = True
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each block follows the same order: set Tag, bind the item using that Tag, add it to
    ''' DataGrid.RepositoryItems, then make it the ColumnEdit of one named column. Tag must be set
    ''' before binding because it is passed as the binding's source argument. An exception stops the
    ''' remaining blocks, and editors attached before it stay in place.
    ''' </summary>
    Private Sub ConfigureRepositoryItems()
        Try
            _lookUpRepositoryMain.Tag = CallerVerifier.GetString2(-1144888848)
            ' Binds a file-based lookup. The second argument is the Tag set on the line above, and
            ' the key argument is the same one passed to every bind call in this method. The
            ' trailing 14 is passed through unchanged.
            GridHelper.BindRepositoryLookUpFromFile(_lookUpRepositoryMain, _lookUpRepositoryMain.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_lookUpRepositoryMain)
            ' Columns are found by field name. If the name does not match a grid column, this line
            ' fails and the catch below shows the alert.
            DataGridView.Columns(CallerVerifier.GetString2(-1144141484)).ColumnEdit = _lookUpRepositoryMain

            ' The Tag is built from three pieces: a fixed prefix, text from
            ' DataAccess.FormatLabelText, and a fixed suffix. BindSearchLookUpFromQuery then
            ' receives it as the query source.
            _searchRepositoryTwo.Tag = CallerVerifier.GetString2(-1144889031) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(_searchRepositoryTwo, _searchRepositoryTwo.View, _searchRepositoryTwo.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)
            DataGrid.RepositoryItems.Add(_searchRepositoryTwo)
            DataGridView.Columns(CallerVerifier.GetString2(-1144212385)).ColumnEdit = _searchRepositoryTwo
            ' The popup's auto-filter row and a find panel that always stays visible let the user
            ' narrow the list before choosing.
            _searchRepositoryTwo.View.OptionsView.ShowAutoFilterRow = True
            _searchRepositoryTwo.View.OptionsFind.AlwaysVisible = True

            ' Uses the same key and display arguments as _searchRepositoryTwo, but a different Tag
            ' and target column.
            _searchRepositoryOne.Tag = CallerVerifier.GetString2(-1144888521)
            GridHelper.BindSearchLookUpFromQuery(_searchRepositoryOne, _searchRepositoryOne.View, _searchRepositoryOne.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)
            DataGrid.RepositoryItems.Add(_searchRepositoryOne)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597757)).ColumnEdit = _searchRepositoryOne
            _searchRepositoryOne.View.OptionsView.ShowAutoFilterRow = True
            _searchRepositoryOne.View.OptionsFind.AlwaysVisible = True

            ' _searchLookUpSecond, _searchLookUpThird and _searchLookUpFirst receive identical
            ' Tags and binding arguments. Each is still a separate repository item bound to its
            ' own column, so changing one block does not affect the other two.
            _searchLookUpSecond.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromQuery(_searchLookUpSecond, _searchLookUpSecond.View, _searchLookUpSecond.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True)
            DataGrid.RepositoryItems.Add(_searchLookUpSecond)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597601)).ColumnEdit = _searchLookUpSecond
            _searchLookUpSecond.View.OptionsView.ShowAutoFilterRow = True
            _searchLookUpSecond.View.OptionsFind.AlwaysVisible = True

            ' Same source and binding as the block above; only the target column differs.
            _searchLookUpThird.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromQuery(_searchLookUpThird, _searchLookUpThird.View, _searchLookUpThird.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True)
            DataGrid.RepositoryItems.Add(_searchLookUpThird)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597672)).ColumnEdit = _searchLookUpThird
            _searchLookUpThird.View.OptionsView.ShowAutoFilterRow = True
            _searchLookUpThird.View.OptionsFind.AlwaysVisible = True

            ' Same source and binding as the two blocks above. Its column also gets a width and
            ' caption in ConfigureGridColumns.
            _searchLookUpFirst.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromQuery(_searchLookUpFirst, _searchLookUpFirst.View, _searchLookUpFirst.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True)
            DataGrid.RepositoryItems.Add(_searchLookUpFirst)
            DataGridView.Columns(CallerVerifier.GetString2(-1144216835)).ColumnEdit = _searchLookUpFirst
            _searchLookUpFirst.View.OptionsView.ShowAutoFilterRow = True
            _searchLookUpFirst.View.OptionsFind.AlwaysVisible = True

            ' FormatLabelText gets an empty second argument here, unlike the search lookups above,
            ' which pass a second text.
            _lookUpRepositoryTwo.Tag = CallerVerifier.GetString2(-1144888000) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144447410), String.Empty, False) & CallerVerifier.GetString2(-1144887589)
            ' Uses the same file-based binding as _lookUpRepositoryMain, with a different fourth
            ' argument and the same trailing 14.
            GridHelper.BindRepositoryLookUpFromFile(_lookUpRepositoryTwo, _lookUpRepositoryTwo.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144887620), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_lookUpRepositoryTwo)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597316)).ColumnEdit = _lookUpRepositoryTwo

            _lookUpRepositoryThree.Tag = CallerVerifier.GetString2(-1144887679) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144447147), String.Empty, False) & CallerVerifier.GetString2(-1144887804)
            GridHelper.BindRepositoryLookUpFromFile(_lookUpRepositoryThree, _lookUpRepositoryThree.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144887299), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_lookUpRepositoryThree)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597432)).ColumnEdit = _lookUpRepositoryThree

        Catch ex As Exception
            ' Shows a fixed prefix plus the exception text, with 10000 passed as the alert's
            ' duration.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs in this order: hide the key column, set widths, set captions, apply the date format,
    ''' set numeric decimals, add footer summaries, share one numeric editor, and color cells. An
    ''' exception skips every later step, so reordering changes what survives a failure.
    ''' </summary>
    Private Sub ConfigureGridColumns(view As GridView)
        Try
            ' Hides the same column whose name is passed as the key argument to every binding in
            ' ConfigureRepositoryItems.
            DataGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            DataGridView.Columns(CallerVerifier.GetString2(-1144374752)).Width = 55

            DataGridView.Columns(CallerVerifier.GetString2(-1144141484)).Width = 60
            DataGridView.Columns(CallerVerifier.GetString2(-1144212385)).Width = 150

            DataGridView.Columns(CallerVerifier.GetString2(-1144104745)).Width = 110
            DataGridView.Columns(CallerVerifier.GetString2(-1144597757)).Width = 140
            DataGridView.Columns(CallerVerifier.GetString2(-1144216835)).Width = 130
            DataGridView.Columns(CallerVerifier.GetString2(-1144597432)).Width = 140
            DataGridView.Columns(CallerVerifier.GetString2(-1144597316)).Width = 120

            DataGridView.Columns(CallerVerifier.GetString2(-1144887358)).Width = 120
            DataGridView.Columns(CallerVerifier.GetString2(-1144887343)).Width = 120

            DataGridView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 70

            DataGridView.Columns(CallerVerifier.GetString2(-1144122866)).Width = 70

            DataGridView.Columns(CallerVerifier.GetString2(-1144010416)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144125052)).Width = 60
            DataGridView.Columns(CallerVerifier.GetString2(-1144110079)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144113078)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144887390)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144887373)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144887410)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144887408)).Width = 90
            DataGridView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 180

            DataGridView.Columns(CallerVerifier.GetString2(-1144216835)).Width = 130
            DataGridView.Columns(CallerVerifier.GetString2(-1144216835)).Width = 130
            DataGridView.Columns(CallerVerifier.GetString2(-1144598252)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144597841)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144597917)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144597984)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144597532)).Width = 80

            ' Captions for these columns are assigned here, after all widths are set. Several of
            ' the columns are the ones given editors in ConfigureRepositoryItems.
            DataGridView.Columns(CallerVerifier.GetString2(-1144598252)).Caption = CallerVerifier.GetString2(-1144887452)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597841)).Caption = CallerVerifier.GetString2(-1144887471)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597917)).Caption = CallerVerifier.GetString2(-1144887538)

            DataGridView.Columns(CallerVerifier.GetString2(-1144597984)).Caption = CallerVerifier.GetString2(-1144677278)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597532)).Caption = CallerVerifier.GetString2(-1144887093)
            DataGridView.Columns(CallerVerifier.GetString2(-1144104745)).Caption = CallerVerifier.GetString2(-1144887136)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597757)).Caption = CallerVerifier.GetString2(-1144887115)
            ' This caption reuses the text passed as the display argument to the three shared
            ' search lookups.
            DataGridView.Columns(CallerVerifier.GetString2(-1144216835)).Caption = CallerVerifier.GetString2(-1144046671)

            DataGridView.Columns(CallerVerifier.GetString2(-1144597432)).Caption = CallerVerifier.GetString2(-1144887162)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597316)).Caption = CallerVerifier.GetString2(-1144887187)
            DataGridView.Columns(CallerVerifier.GetString2(-1144887358)).Caption = CallerVerifier.GetString2(-1144887230)
            DataGridView.Columns(CallerVerifier.GetString2(-1144887343)).Caption = CallerVerifier.GetString2(-1144887255)
            DataGridView.Columns(CallerVerifier.GetString2(-1144597601)).Caption = CallerVerifier.GetString2(-1144284467)
            DataGridView.Columns(CallerVerifier.GetString2(-1144126548)).Caption = CallerVerifier.GetString2(-1144887242)
            DataGridView.Columns(CallerVerifier.GetString2(-1144122866)).Caption = CallerVerifier.GetString2(-1144887269)
            DataGridView.Columns(CallerVerifier.GetString2(-1144010416)).Caption = CallerVerifier.GetString2(-1144191410)
            DataGridView.Columns(CallerVerifier.GetString2(-1144125052)).Caption = CallerVerifier.GetString2(-1144886786)
            DataGridView.Columns(CallerVerifier.GetString2(-1144110079)).Caption = CallerVerifier.GetString2(-1144212019)
            DataGridView.Columns(CallerVerifier.GetString2(-1144113078)).Caption = CallerVerifier.GetString2(-1144031158)


            DataGridView.Columns(CallerVerifier.GetString2(-1144887390)).Caption = CallerVerifier.GetString2(-1144102471)
            DataGridView.Columns(CallerVerifier.GetString2(-1144887390)).Caption = CallerVerifier.GetString2(-1144886833)

            DataGridView.Columns(CallerVerifier.GetString2(-1144887373)).Caption = CallerVerifier.GetString2(-1144344629)
            DataGridView.Columns(CallerVerifier.GetString2(-1144887410)).Caption = CallerVerifier.GetString2(-1144886832)
            DataGridView.Columns(CallerVerifier.GetString2(-1144887408)).Caption = CallerVerifier.GetString2(-1144886907)
            DataGridView.Columns(CallerVerifier.GetString2(-1144123118)).Caption = CallerVerifier.GetString2(-1144230783)

            Dim culture As New CultureInfo(CallerVerifier.GetString2(-1144886974))
            ' FormatType must be DateTime so the FormatString below is applied as a date pattern
            ' to the column's values.
            With DataGridView.Columns(CallerVerifier.GetString2(-1144104745))
                .DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                .DisplayFormat.FormatString = CallerVerifier.GetString2(-1144886946)
            End With

            ' Two decimals for most numeric columns. The second column here gets zero decimals, so
            ' it shows whole numbers.
            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144010416), 2)
            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144125052), 0)
            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144110079), 2)

            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144113078), 2)
            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144887390), 2)
            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144887373), 2)

            ' Footer summaries follow the same decimals as the display formats above. The two
            ' columns with zero decimals in their summaries are the two shaded LightCoral below.
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144010416), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144110079), String.Empty, 2)

            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144113078), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144887390), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144887373), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144126548), String.Empty, 0)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144122866), String.Empty, 0)

            ' One precision editor instance is shared by five columns, so changing its settings
            ' later affects all five at once.
            _textRepository = GridHelper.CreatePrecisionTextEdit(2, 2)
            DataGridView.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = _textRepository
            DataGridView.Columns(CallerVerifier.GetString2(-1144110079)).ColumnEdit = _textRepository
            DataGridView.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = _textRepository

            DataGridView.Columns(CallerVerifier.GetString2(-1144887390)).ColumnEdit = _textRepository
            DataGridView.Columns(CallerVerifier.GetString2(-1144887373)).ColumnEdit = _textRepository

            ' The two zero-decimal summary columns get LightCoral cells. One two-decimal column
            ' gets LightCyan.
            DataGridView.Columns(CallerVerifier.GetString2(-1144126548)).AppearanceCell.BackColor = Color.LightCoral
            DataGridView.Columns(CallerVerifier.GetString2(-1144122866)).AppearanceCell.BackColor = Color.LightCoral
            DataGridView.Columns(CallerVerifier.GetString2(-1144887390)).AppearanceCell.BackColor = Color.LightCyan

        Catch ex As Exception
            ' Uses a different message prefix than ConfigureRepositoryItems, so the alert shows
            ' which setup step failed.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
