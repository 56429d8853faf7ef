' Runs the settings form's load. The handler first checks feature 173 and reports it when it isn't
' allowed. It then gives each lookup a composed source string in its Tag, binds the lookup from
' that Tag through GridHelper, and runs LoadSettings, PopulateSkinNames and FillBarItemCaptions in
' that order. LoadSemicolonPairs and LoadColumnsFromText take a semicolon-separated string and
' load its entries into two-column grids. SetupItemComboColumns attaches a shared combo editor to
' the first grid, and only the first time it runs. ToggleCustomFields, the caption and form
' translation run in Finally, so they happen however the load ends.
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class SettingsForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Bound to MyBase.Load despite its name, so it runs before the form is first shown. Me.Close()
    ''' below does not return from this method, so after the denial message the bindings and the
    ''' Finally block still execute.
    ''' </summary>
    Private Sub OnFormShown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The id 173 is checked here and also inserted into the error text, between a
            ' translated prefix and a separator, followed by AppHelper.AppInfo.
            If (Not MainMenuHelper.IsFeatureAllowed(173, CallerVerifier.GetString2(-1144247508))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 173 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Each lookup's Tag is built first and then read back with CStr(Tag) as the binder's
            ' source argument, so Tag is the one place the source string for that control lives;
            ' change the Tag composition, not the bind call, to change what is loaded.
            _lookUpEdit5.Tag = CallerVerifier.GetString2(-1144281851) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(_lookUpEdit5, CStr(_lookUpEdit5.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' _lookUpEdit6, GetLookUp2 and ModeLookup are given the identical Tag expression and
            ' identical bind arguments, so they load the same list.
            _lookUpEdit6.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(_lookUpEdit6, CStr(_lookUpEdit6.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            _lookUpEdit7.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(_lookUpEdit7, CStr(_lookUpEdit7.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            _lookUpEdit8.Tag = CallerVerifier.GetString2(-1142094736) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(_lookUpEdit8, CStr(_lookUpEdit8.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' SortLookup shares the first argument pattern with its neighbours but ends with a
            ' different closing fragment and passes a different fourth argument to the binder.
            SortLookup.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(SortLookup, CStr(SortLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)

            _lookUpEdit1.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(_lookUpEdit1, CStr(_lookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)

            ' Here the Tag interleaves fixed fragments with TranslationModule.Translate results,
            ' so the listed entries follow the current UI language rather than coming from
            ' FormatLabelText.
            _lookUpEdit2.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1144164754)) & CallerVerifier.GetString2(-1143353850) & TranslationModule.Translate(CallerVerifier.GetString2(-1142431475)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1142431466)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430981)) & CallerVerifier.GetString2(-1144310041) & TranslationModule.Translate(CallerVerifier.GetString2(-1142431026)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(_lookUpEdit2, CStr(_lookUpEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            ' _lookUpEdit4 and _lookUpEdit3 use the same expression, which splices
            ' DataAccess.ExportFolderName into the source between two fixed fragments; if that
            ' value changes, both lookups change together.
            _lookUpEdit4.Tag = CallerVerifier.GetString2(-1142094341) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(_lookUpEdit4, CStr(_lookUpEdit4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            _lookUpEdit3.Tag = CallerVerifier.GetString2(-1142094341) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(_lookUpEdit3, CStr(_lookUpEdit3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' The only database-bound control here: BindSearchLookUpFromDatabase also receives the
            ' popup view from Properties.View, and two True flags where the file binders pass
            ' False and 12.
            _searchLookUpEdit1.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(_searchLookUpEdit1, _searchLookUpEdit1.Properties.View, CStr(_searchLookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            GetLookUp2.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(GetLookUp2, CStr(GetLookUp2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' Built like _lookUpEdit2's Tag but with more translated labels between the fixed
            ' fragments, and bound with the same fourth argument as _lookUpEdit2.
            GetLookUp1.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1142431019)) & CallerVerifier.GetString2(-1143353850) & TranslationModule.Translate(CallerVerifier.GetString2(-1142431116)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430769)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430936)) & CallerVerifier.GetString2(-1144310041) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430582)) & CallerVerifier.GetString2(-1144288047) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430651)) & CallerVerifier.GetString2(-1144288146) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430704)) & CallerVerifier.GetString2(-1142430253) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430333)) & CallerVerifier.GetString2(-1142430438) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430043)) & CallerVerifier.GetString2(-1144287817) & TranslationModule.Translate(CallerVerifier.GetString2(-1142430192)) & CallerVerifier.GetString2(-1142429864) & TranslationModule.Translate(CallerVerifier.GetString2(-1142429899)) & CallerVerifier.GetString2(-1142429583) & TranslationModule.Translate(CallerVerifier.GetString2(-1142429650)) & CallerVerifier.GetString2(-1142429231) & TranslationModule.Translate(CallerVerifier.GetString2(-1142429298)) & CallerVerifier.GetString2(-1142429391) & TranslationModule.Translate(CallerVerifier.GetString2(-1142428946)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(GetLookUp1, CStr(GetLookUp1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            GetLookUp3.Tag = CallerVerifier.GetString2(-1142429117) & TranslationModule.Translate(CallerVerifier.GetString2(-1142429141)) & CallerVerifier.GetString2(-1142429174)
            GridHelper.BindLookUpFromFile(GetLookUp3, CStr(GetLookUp3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            CategoryLookup.Tag = CallerVerifier.GetString2(-1142428805) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144862939), String.Empty, False) & CallerVerifier.GetString2(-1142428898)
            ' CategoryLookup is the only binding that passes a different third argument from the
            ' rest of the file-based lookups.
            GridHelper.BindLookUpFromFile(CategoryLookup, CStr(CategoryLookup.Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1144861573), String.Empty, False, 12)

            ModeLookup.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(ModeLookup, CStr(ModeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' _lookUpEdit9 and LookupChoice02 (below) are the file bindings that pass a non-empty
            ' fifth argument; LookupChoice02 also calls FormatLabelText with True instead of
            ' False.
            _lookUpEdit9.Tag = CallerVerifier.GetString2(-1142428469) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(_lookUpEdit9, CStr(_lookUpEdit9.Tag), CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)

            LookupChoice01.Tag = CallerVerifier.GetString2(-1144245501) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144245108)
            GridHelper.BindLookUpFromFile(LookupChoice01, CStr(LookupChoice01.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242360), String.Empty, False, 12)

            LookupChoice02.Tag = CallerVerifier.GetString2(-1144244239) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144244396), True) & CallerVerifier.GetString2(-1144244421)
            GridHelper.BindLookUpFromFile(LookupChoice02, CStr(LookupChoice02.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242420), False, 12)

            ' These three steps run only after every binding above succeeded, because the Try
            ' stops at the first exception.
            LoadSettings()

            PopulateSkinNames()

            FillBarItemCaptions()

        Catch ex As Exception
            ' One failure here skips every later binding, LoadSettings, the skin list and the
            ' bar captions for this load.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Called as an event handler with no sender or args. Because it sits in Finally, it
            ' runs after a denied feature check and after a failed binding alike.
            ToggleCustomFields(Nothing, Nothing)
            ' The caption is the translated title with DataAccess.RegistryPath appended directly,
            ' with no separator added here.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142428582)) & DataAccess.RegistryPath
            ' Translation runs last, after the caption is set, so it also covers text assigned
            ' earlier in this handler.
            TranslationModule.TranslateForm(Me, _barManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the caption of every item in the main bar manager, in collection order, into
    ''' _comboBox1. Any exception is swallowed, leaving the combo unfilled without a message.
    ''' </summary>
    Private Sub FillBarItemCaptions()
        Try
            Dim list As New List(Of String)

            For Each item As DevExpress.XtraBars.BarItem In AppHost.AppHost.AppHost.MainBarManager.Items
                list.Add(item.Caption)
            Next

            GridHelper.FillComboBoxItems(_comboBox1, list, True, 12, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Turns a string such as "A&lt;m&gt;B;C&lt;m&gt;D" into grid rows (A,B) and (C,D), where
    ''' &lt;m&gt; is the marker looked up below. Each call builds a fresh DataTable and rebinds it,
    ''' so earlier rows are discarded. A null value fails at Split and is reported through the timed
    ''' alert.
    ''' </summary>
    Public Sub LoadSemicolonPairs(ByVal value As String)
        Try
            Dim text As Integer
            Dim list As New List(Of String)()

            ' Replaces the empty list created above; empty entries from ";;" or a trailing ";" are
            ' kept here and skipped in the loop.
            list = value.Split(";"c).ToList()

            Dim position As Integer
            Dim dt As New DataTable(CallerVerifier.GetString2(-1144099859))
            Call DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144325792), False, 0, String.Empty, String.Empty, -1)
            Call DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144325805), False, 0, String.Empty, String.Empty, -1)

            GetGrid1.DataSource = dt
            ' The columns are looked up by name only after DataSource is set, since the view
            ' creates them from dt's columns.
            _gridView1.Columns(CallerVerifier.GetString2(-1144325792)).Width = 200
            _gridView1.Columns(CallerVerifier.GetString2(-1144325805)).Width = 200

            ' Attached before any row is added, so both columns already use the combo editor when
            ' the rows appear.
            SetupItemComboColumns()

            Dim leftPart As String
            Dim rightPart As String

            For text = 0 To list.Count - 1
                If list(text).Length > 0 Then
                    ' Entries without the marker are skipped silently, and only the first
                    ' occurrence splits the entry.
                    position = list(text).IndexOf(CallerVerifier.GetString2(-1144132237))
                    If position > -1 Then
                        leftPart = list(text).Substring(0, position)
                        ' The +2 skips two characters from the marker's start. For a 10-character
                        ' entry with the marker at position 3, leftPart is characters 0–2 and
                        ' rightPart is the 5 characters from index 5 to the end.
                        rightPart = list(text).Substring(position + 2, list(text).Length - position - 2)

                        ' AddNewRow focuses the new row, so FocusedRowHandle addresses it.
                        ' UpdateCurrentRow then commits it to dt before the next entry adds
                        ' another row.
                        _gridView1.AddNewRow()
                        _gridView1.SetRowCellValue(_gridView1.FocusedRowHandle, _gridView1.Columns(CallerVerifier.GetString2(-1144325792)), leftPart)
                        _gridView1.SetRowCellValue(_gridView1.FocusedRowHandle, _gridView1.Columns(CallerVerifier.GetString2(-1144325805)), rightPart)
                        _gridView1.UpdateCurrentRow()
                    End If
                End If
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The Contains check makes this run once per grid. Later calls reuse the same combo, so its
    ''' printer-name list is not refreshed. Both columns share this single editor, and failures are
    ''' swallowed.
    ''' </summary>
    Private Sub SetupItemComboColumns()
        Try
            If Not GetGrid1.RepositoryItems.Contains(_comboBoxItem) Then
                Dim names As List(Of String)
                names = AppHelper.GetPrinterNamesWithExtras(True, True)

                ' The names come from AppHelper.GetPrinterNamesWithExtras; the same list feeds
                ' both columns through the one repository item.
                Call GridHelper.FillRepositoryComboBoxItems(_comboBoxItem, names, True, 12)

                GetGrid1.RepositoryItems.Add(_comboBoxItem)
                _gridView1.Columns(CallerVerifier.GetString2(-1144325792)).ColumnEdit = _comboBoxItem
                _gridView1.Columns(CallerVerifier.GetString2(-1144325805)).ColumnEdit = _comboBoxItem
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same split-at-marker parsing as LoadSemicolonPairs, but into a decimal column and
    ''' an integer column on ItemsGrid. Each half is passed to its typed column as the raw
    ''' substring. Each call rebinds a new DataTable.
    ''' </summary>
    Public Sub LoadColumnsFromText(ByVal value As String)
        Try
            Dim text As Integer
            Dim list As New List(Of String)()

            list = value.Split(";"c).ToList()

            Dim position As Integer
            Dim dt As New DataTable(CallerVerifier.GetString2(-1144099859))
            ' The decimal column is added with True and the integer column with False in their
            ' second arguments, so the two columns are configured differently by DataAccess.
            Call DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1144099950), True, String.Empty, Decimal.Zero, -1)
            Call DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1144895936), -1, False, 0, False)

            ItemsGrid.DataSource = dt
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144099950)).Width = 100
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144895936)).Width = 100

            Dim leftPart As String
            Dim rightPart As String
            For text = 0 To list.Count - 1
                If list(text).Length > 0 Then
                    position = list(text).IndexOf(CallerVerifier.GetString2(-1144132237))
                    If position > -1 Then
                        leftPart = list(text).Substring(0, position)
                        rightPart = list(text).Substring(position + 2, list(text).Length - position - 2)

                        ItemsGridView.AddNewRow()
                        ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144099950)), leftPart)
                        ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144895936)), rightPart)
                        ItemsGridView.UpdateCurrentRow()
                    End If
                End If
            Next

            ' The editors are attached after the rows are loaded, so they affect display and later
            ' editing, not the parsing above. The left column is shown with 2 decimals.
            _repositoryTextEdit1 = GridHelper.CreatePrecisionTextEdit(2, 2)
            ItemsGrid.RepositoryItems.Add(_repositoryTextEdit1)
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144099950)).ColumnEdit = _repositoryTextEdit1
            Call GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144099950), 2)

            ' This reuses the _repositoryTextEdit1 field. Afterwards it refers to this 0-decimal
            ' editor, while the 2-decimal one stays attached through the grid's RepositoryItems
            ' and the first column.
            _repositoryTextEdit1 = GridHelper.CreatePrecisionTextEdit(0, 0)
            ItemsGrid.RepositoryItems.Add(_repositoryTextEdit1)
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144895936)).ColumnEdit = _repositoryTextEdit1
            Call GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144895936), 0)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills SkinComboBox with the name of every skin registered in DevExpress's default
    ''' SkinManager. BeginUpdate/EndUpdate wrap the adds, so the editor refreshes once. Sorted is
    ''' set before EndUpdate, so the list is shown in alphabetical order. Errors are swallowed.
    ''' </summary>
    Private Sub PopulateSkinNames()
        Try
            Dim items As DevExpress.XtraEditors.Controls.ComboBoxItemCollection
            items = SkinComboBox.Properties.Items
            items.BeginUpdate()
            For Each skin As DevExpress.Skins.SkinContainer In DevExpress.Skins.SkinManager.Default.Skins
                items.Add(skin.SkinName)
            Next
            SkinComboBox.Properties.Sorted = True
            items.EndUpdate()
        Catch
        End Try
    End Sub

End Class
