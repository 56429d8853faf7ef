' Lets the user view and change application preferences kept under DataAccess.SettingsKey, which
' is used as a registry key. On load, each lookup and combo editor is filled from a file-based
' list. LoadSettings then copies every stored value into its control, turns a semicolon-separated
' string into the ColumnsView rows, and turns a JSON list of legend items into a table shown in
' EntriesView. SaveSettings runs the same path in reverse: it writes each control back under the
' same key names, joins the column rows into one string, serializes the grid rows back to JSON and
' passes two lookup values to FormLauncher. EntriesView shows a color column that is computed from
' a hidden string column through the unbound-data event.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32
Imports Newtonsoft.Json

Public NotInheritable Class PreferencesForm
    ''' <summary>
    ''' Scratch reference shared by the load loop in LoadColorItems and the rebuild loop in
    ''' SaveSettings; after either loop it holds the last item processed.
    ''' </summary>
    Private currentItem As BookingRules.LegendItem
    ''' <summary>
    ''' Filled by deserialization in LoadColorItems and rebuilt from the grid rows in SaveSettings
    ''' before serialization. It starts as an empty list, so Clear in SaveSettings works even if
    ''' loading stopped early.
    ''' </summary>
    Private items As New List(Of BookingRules.LegendItem)
    Private precisionEdit As RepositoryItemTextEdit
    ''' <summary>
    ''' Created once per form instance; the Contains check in LoadColorItems keeps it from being
    ''' bound and registered with the grid twice.
    ''' </summary>
    Private orientationLookUp As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Holds the last joined column string that SaveSettings wrote to the settings key.
    ''' </summary>
    Private columnsText As String
    ''' <summary>
    ''' Editor for the single column of ColumnsView, bound from file and attached once by
    ''' BindColumnLookUp.
    ''' </summary>
    Private columnLookUp As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' Each editor's list has to be bound before LoadSettings sets its value, so all binding
    ''' happens first. An exception from any binding call skips the remaining bindings and
    ''' LoadSettings but still reaches the Finally block.
    ''' </summary>
    Private Sub PreferencesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The composed string is stored in Tag and then read back with CStr as the source
            ' argument for the binding. LookupEdit2, LookupEdit1 and LookupEdit3 use the same
            ' composition, LookupEdit4 uses a different prefix and label, and both combos share a
            ' third one.
            Me.LookupEdit2.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.LookupEdit2, CStr(Me.LookupEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.LookupEdit1.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.LookupEdit1, CStr(Me.LookupEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.LookupEdit4.Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.LookupEdit4, CStr(Me.LookupEdit4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.LookupEdit3.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.LookupEdit3, CStr(Me.LookupEdit3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            Me.ComboEdit1.Tag = CallerVerifier.GetString2(-1144245169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244744), String.Empty, False) & CallerVerifier.GetString2(-1144244787)
            GridHelper.BindLookUpFromFile(Me.ComboEdit1, CStr(Me.ComboEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242397), String.Empty, False, 12)
            Me.ComboEdit2.Tag = CallerVerifier.GetString2(-1144245169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244744), String.Empty, False) & CallerVerifier.GetString2(-1144244787)
            GridHelper.BindLookUpFromFile(Me.ComboEdit2, CStr(Me.ComboEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242397), String.Empty, False, 12)

            Try
                ' LoadSettings has its own Try, so this handler is only reached by exceptions
                ' raised outside that method's block.
                LoadSettings()
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Because this runs in Finally, the caption (translated text followed by
            ' DataAccess.RegistryPath) and the form translation are applied even when binding or
            ' loading failed.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142428582)) & DataAccess.RegistryPath
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the legend grid from a JSON string. It creates a four-column table (string, int,
    ''' string, int) and binds it. It attaches the orientation lookup, hides the stored color-name
    ''' column and adds an unbound Object column that shows that name as a color. It then adds one
    ''' grid row for each deserialized item.
    ''' </summary>
    Public Sub LoadColorItems(ByVal json As String)
        Try
            ' A new table is created on every call, so calling this again replaces earlier rows
            ' instead of appending to them.
            Dim dt As New DataTable(CallerVerifier.GetString2(-1144099859))
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144246832), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1142957684), -1, False, 0, False)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144232501), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1142425052), -1, False, 0, False)
            Me.EntriesGrid.DataSource = dt
            Me.EntriesView.Columns(CallerVerifier.GetString2(-1144246832)).Width = 100
            Me.EntriesView.Columns(CallerVerifier.GetString2(-1142957684)).Width = 50
            Me.EntriesView.Columns(CallerVerifier.GetString2(-1144232501)).Width = 100
            Me.EntriesView.Columns(CallerVerifier.GetString2(-1142425052)).Width = 70
            If Not Me.EntriesGrid.RepositoryItems.Contains(Me.orientationLookUp) Then
                Me.orientationLookUp.Tag = CallerVerifier.GetString2(-1142425057)
                ' The trailing argument passed here is 14, while the form-level editors in the
                ' Load handler are bound with 12.
                GridHelper.BindRepositoryLookUpFromFile(Me.orientationLookUp, CStr(Me.orientationLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 14)
                Me.EntriesGrid.RepositoryItems.Add(Me.orientationLookUp)
                Me.EntriesView.Columns(CallerVerifier.GetString2(-1142425052)).ColumnEdit = Me.orientationLookUp

            End If
            ' The color name stays in the table so it can be saved as text; the visible color
            ' column below reads and writes it through EntriesView_CustomUnboundColumnData.
            Me.EntriesView.Columns(CallerVerifier.GetString2(-1144232501)).Visible = False
            ' The field name passed to AddField is not a table column, so the grid treats the
            ' column as unbound. Setting the VisibleIndex to the current column count places it
            ' last, and the Object type lets it hold Color values.
            Dim col As GridColumn = Me.EntriesView.Columns.AddField(CallerVerifier.GetString2(-1144217345))
            col.Caption = CallerVerifier.GetString2(-1144232501)
            col.VisibleIndex = Me.EntriesView.Columns.Count
            col.UnboundType = UnboundColumnType.Object

            Dim ce As New RepositoryItemColorEdit
            ce.ShowCustomColors = False
            col.ColumnEdit = ce

            ' Deserialization goes through the shared PaymentGateway2.JsonSettings, which is also
            ' used when SaveSettings serializes. Both directions therefore use the same settings.
            items = JsonConvert.DeserializeObject(Of List(Of BookingRules.LegendItem))(json, PaymentGateway2.JsonSettings)
            ' A null result is replaced with an empty list, so the loop adds no rows and
            ' SaveSettings still has a list to clear.
            If items Is Nothing Then
                items = New List(Of BookingRules.LegendItem)
            End If
            ' Each item is added through the grid rather than the table: AddNewRow focuses the new
            ' row, the four cells are set on FocusedRowHandle, and UpdateCurrentRow commits the
            ' row to the table before the next item is added.
            For Each item As BookingRules.LegendItem In items
                Me.currentItem = item

                Me.EntriesView.AddNewRow()
                Me.EntriesView.SetRowCellValue(Me.EntriesView.FocusedRowHandle, Me.EntriesView.Columns(CallerVerifier.GetString2(-1144246832)), Me.currentItem.Description)
                Me.EntriesView.SetRowCellValue(Me.EntriesView.FocusedRowHandle, Me.EntriesView.Columns(CallerVerifier.GetString2(-1142957684)), Me.currentItem.Meres)
                Me.EntriesView.SetRowCellValue(Me.EntriesView.FocusedRowHandle, Me.EntriesView.Columns(CallerVerifier.GetString2(-1144232501)), Me.currentItem.Color)
                Me.EntriesView.SetRowCellValue(Me.EntriesView.FocusedRowHandle, Me.EntriesView.Columns(CallerVerifier.GetString2(-1142425052)), Me.currentItem.Orientation)
                Me.EntriesView.UpdateCurrentRow()
            Next

            ' Sets up the int column with 0 decimals in both the editor and the display format, so
            ' values are edited and shown as whole numbers.
            precisionEdit = GridHelper.CreatePrecisionTextEdit(0, 0)
            Me.EntriesGrid.RepositoryItems.Add(precisionEdit)
            Me.EntriesView.Columns(CallerVerifier.GetString2(-1142957684)).ColumnEdit = precisionEdit
            GridHelper.FormatNumericColumnDecimals(Me.EntriesView, CallerVerifier.GetString2(-1142957684), 0)
        Catch ex As Exception
            ' The alert shows a fixed prefix followed by the exception text, with a duration
            ' argument of 10000.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143334102) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Turns a stored string into one row per element by splitting on ';'; for example "3;5;7"
    ''' gives three elements. An empty string still gives one empty element from Split, which is
    ''' passed on unchanged to CreateSingleIntColumnTable. If an exception occurs, the grid keeps
    ''' its previous source.
    ''' </summary>
    Public Sub BindColumns(ByVal text As String, ByVal view As GridView)
        Try
            Dim listSet As New List(Of String)
            listSet = text.Split(";"c).ToList
            Dim dt As DataTable = DataAccess.CreateSingleIntColumnTable(listSet, CallerVerifier.GetString2(-1144099841))
            view.GridControl.DataSource = dt
            ' The named column must exist after binding; BindColumnLookUp later attaches its
            ' editor to this same column.
            view.Columns(CallerVerifier.GetString2(-1144099841)).Width = 200
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Attaches the file-bound lookup to the column created by BindColumns, so it has to be called
    ''' after that binding. The Contains check binds and registers the editor only the first time.
    ''' </summary>
    Private Sub BindColumnLookUp()
        Try
            If Not Me.ColumnsGrid.RepositoryItems.Contains(Me.columnLookUp) Then
                Me.columnLookUp.Tag = CallerVerifier.GetString2(-1142424786) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
                GridHelper.BindRepositoryLookUpFromFile(Me.columnLookUp, CStr(Me.columnLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 14)
                Me.ColumnsGrid.RepositoryItems.Add(Me.columnLookUp)
                Me.ColumnsView.Columns(CallerVerifier.GetString2(-1144099841)).ColumnEdit = Me.columnLookUp
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads each preference from the settings key into its control, using a default when the value
    ''' is missing. An exception stops the remaining reads and shows the message. The two grids are
    ''' loaded last, and BindColumns must come before BindColumnLookUp.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            ' These controls were bound in the Load handler, so LoadLookUpValue can select the
            ' stored key among existing list entries.
            GridHelper.LoadLookUpValue(Me.LookupEdit2, CallerVerifier.GetString2(-1144451123))
            GridHelper.LoadLookUpValue(Me.LookupEdit1, CallerVerifier.GetString2(-1143258132))
            GridHelper.LoadLookUpValue(Me.LookupEdit3, CallerVerifier.GetString2(-1143590871))
            GridHelper.LoadLookUpValue(Me.ComboEdit1, CallerVerifier.GetString2(-1143589960))
            GridHelper.LoadLookUpValue(Me.ComboEdit2, CallerVerifier.GetString2(-1143589835))

            GridHelper.SetLookUpEditValue(Me.LookupEdit4, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143592894), String.Empty)), False)
            ' Colors are stored as Color.Name by SaveSettings and read back through
            ' Color.FromName, with a shared default name when the value is missing.
            Me.ColorPicker1.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594286), CallerVerifier.GetString2(-1144517974))))
            Me.ColorPicker2.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594305), CallerVerifier.GetString2(-1144517974))))
            Me.ColorPicker3.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594385), CallerVerifier.GetString2(-1144517974))))
            Me.ColorPicker4.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594423), CallerVerifier.GetString2(-1144517974))))
            Me.ColorPicker5.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594459), CallerVerifier.GetString2(-1144517974))))
            Me.ColorPicker6.Color = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142425692), CallerVerifier.GetString2(-1144517974))))

            ' Spin values are saved as strings, so CDec converts the stored text back to a
            ' Decimal. The first two spins share one default and the third has its own.
            Me.SpinEdit2.Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594709), CallerVerifier.GetString2(-1144186268)))
            Me.SpinEdit1.Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594698), CallerVerifier.GetString2(-1144186268)))
            Me.SpinEdit3.Value = CDec(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594733), CallerVerifier.GetString2(-1144033397)))

            ' Check states are saved as DWord, so the registry returns an integer that CBool maps
            ' back (0 gives False, anything else True). A missing value gives False for
            ' SpinCheckEdit and True for the five option checks.
            Me.SpinCheckEdit.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594247), False))
            Me.OptionCheck5.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594603), True))
            Me.OptionCheck4.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143594627), True))
            Me.OptionCheck3.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143554042), True))
            Me.OptionCheck2.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143553554), True))
            Me.OptionCheck1.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143553547), True))

            Me.PathEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143551801), String.Empty))

            ' The column list comes from a single string value under the settings key.
            BindColumns(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143595153), String.Empty)), Me.ColumnsView)

            BindColumnLookUp()
            ' Called last, after every simple control, so a failure while building the legend grid
            ' does not prevent the other values from loading.
            LoadColorItems(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143334074), String.Empty)))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Writes each control back under the key name LoadSettings reads, one SetValue at a time. If
    ''' an exception occurs partway, earlier values are already written and later ones, including
    ''' the grid data and the FormLauncher values, are skipped.
    ''' </summary>
    Private Sub SaveSettings()
        Try
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144451123), AppHelper.GetLookUpValueOrNull(Me.LookupEdit2, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143258132), AppHelper.GetLookUpValueOrNull(Me.LookupEdit1, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143590871), AppHelper.GetLookUpValueOrNull(Me.LookupEdit3, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143589960), AppHelper.GetLookUpValueOrNull(Me.ComboEdit1, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143589835), AppHelper.GetLookUpValueOrNull(Me.ComboEdit2, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143592894), AppHelper.GetLookUpValueOrNull(Me.LookupEdit4, False), RegistryValueKind.String)

            ' Color.Name is the form that Color.FromName reads back in LoadSettings.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594286), Me.ColorPicker1.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594305), Me.ColorPicker2.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594385), Me.ColorPicker3.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594423), Me.ColorPicker4.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594459), Me.ColorPicker5.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142425692), Me.ColorPicker6.Color.Name, RegistryValueKind.String)

            ' The Decimal is written with the String kind, so it is stored as text and parsed back
            ' with CDec on load.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594709), Me.SpinEdit2.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594698), Me.SpinEdit1.Value, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594709), Me.SpinEdit2.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594698), Me.SpinEdit1.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594733), Me.SpinEdit3.Value, RegistryValueKind.String)

            ' Booleans are written as DWord values (True as 1, False as 0), which CBool turns back
            ' into check states on load.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594247), Me.SpinCheckEdit.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594603), Me.OptionCheck5.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143594627), Me.OptionCheck4.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143554042), Me.OptionCheck3.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143553554), Me.OptionCheck2.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143553547), Me.OptionCheck1.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143551801), Me.PathEdit.Text, RegistryValueKind.String)

            'conserva il risultato
            Me.ColumnsView.CloseEditor()
            ' UpdateCurrentRow returns False when the focused row fails validation; in that case
            ' the stored column string is not replaced. Otherwise the values of that column in
            ' every row are joined into a single string.
            If Me.ColumnsView.UpdateCurrentRow Then
                Me.columnsText = GridHelper.JoinAllRowValues(Me.ColumnsView, CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143595153), Me.columnsText, RegistryValueKind.String)
            End If

            ' CloseEditor commits any in-cell edit first, so the value being typed is included in
            ' the saved data.
            Me.EntriesView.CloseEditor()
            ' When the focused row fails EntriesView_ValidateRow, the JSON setting is left as it
            ' was.
            If Me.EntriesView.UpdateCurrentRow Then
                items.Clear()
                ' DataRowCount counts only data rows, so the blank new-item row is not included.
                ' The color comes from the hidden string column, which the unbound color editor
                ' keeps updated, and a DBNull number cell would make CInt throw and end the save.
                For i As Integer = 0 To Me.EntriesView.DataRowCount - 1
                    Me.currentItem = New BookingRules.LegendItem
                    Me.currentItem.Description = CStr(Me.EntriesView.GetRowCellValue(i, CallerVerifier.GetString2(-1144246832)))
                    Me.currentItem.Meres = CInt(Me.EntriesView.GetRowCellValue(i, CallerVerifier.GetString2(-1142957684)))
                    Me.currentItem.Color = CStr(Me.EntriesView.GetRowCellValue(i, CallerVerifier.GetString2(-1144232501)))
                    Me.currentItem.Orientation = CInt(Me.EntriesView.GetRowCellValue(i, CallerVerifier.GetString2(-1142425052)))
                    items.Add(Me.currentItem)
                Next
                Dim ris As String = JsonConvert.SerializeObject(items, PaymentGateway2.JsonSettings)
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143334074), ris, RegistryValueKind.String)
            End If

            'Azzero eventualmente gli errori precedenti
            GridHelper.ShowWarningNotice(String.Empty)

            ' FormLauncher receives the chosen line and column counts. Zero is used when the
            ' lookup does not validate, for example when nothing is selected.
            If GridHelper.ValidateLookUpEdit(Me.LookupEdit2, String.Empty, False, False) Then
                FormLauncher.LineCount = CInt(Me.LookupEdit2.EditValue)
            Else
                FormLauncher.LineCount = 0
            End If
            If GridHelper.ValidateLookUpEdit(Me.LookupEdit1, String.Empty, False, False) Then
                FormLauncher.ColumnCount = CInt(Me.LookupEdit1.EditValue)
            Else
                FormLauncher.ColumnCount = 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' The form stays open after saving; closing is done separately through CloseButtonItem.
    ''' </summary>
    Private Sub SaveButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveButtonItem.ItemClick
        Try
            SaveSettings()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' chiude la maschera
    ''' </summary>
    Private Sub CloseButtonItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CloseButtonItem.ItemClick
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows the wait form, then activates an existing owned form found by name, or creates a
    ''' MainForm9 owned by this form. Because it is an owned form, it closes and minimizes with this
    ''' form. The Finally block closes the wait form whether or not opening succeeded.
    ''' </summary>
    Private Sub OpenDetailsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenDetailsButton.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143617658)) Then
                Dim im As New MainForm9
                Me.AddOwnedForm(im)
                im.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' cancella le righe selezionate se premuto il tasto Canc
    ''' </summary>
    Private Sub ColumnsGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ColumnsGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The dialog offers Yes, No and Cancel with No as the default button. Any answer other
            ' than Yes, including Cancel, leaves the rows in place.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' Removing rows changes only the grid; the stored column string changes at the next
            ' SaveSettings.
            GridHelper.DeleteSelectedRows2(Me.ColumnsView)
        End If
    End Sub
    ''' <summary>
    ''' cancella le righe selezionate se premuto il tasto Canc
    ''' </summary>
    Private Sub EntriesGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EntriesGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' Deleted legend rows are dropped from the stored JSON only when SaveSettings next
            ' rebuilds the list.
            GridHelper.DeleteSelectedRows2(Me.EntriesView)
        End If
    End Sub
    ''' <summary>
    ''' The grid asks for or supplies the unbound color value by list source index. On a get, the
    ''' stored name string is parsed into a Color. On a set, the chosen Color's Name is written into
    ''' the hidden string column so SaveSettings saves it. The code expects the view's data source
    ''' to be a DataView, which is what binding a DataTable provides.
    ''' </summary>
    Private Sub EntriesView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles EntriesView.CustomUnboundColumnData
        Dim gView As GridView = TryCast(sender, GridView)
        Dim dv As DataView = TryCast(gView.DataSource, DataView)
        If e.IsGetData Then
            e.Value = AppHelper.ParseColorName(dv(e.ListSourceRowIndex)(CallerVerifier.GetString2(-1144232501)).ToString())
        Else
            Dim dr As DataRowView = dv(e.ListSourceRowIndex)
            dr(CallerVerifier.GetString2(-1144232501)) = CType(e.Value, Color).Name
        End If
    End Sub
    ''' <summary>
    ''' Each listed column is checked for an empty value and the event arguments are updated to
    ''' reflect the result; a rejected row makes UpdateCurrentRow in SaveSettings return False.
    ''' </summary>
    Private Sub EntriesView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles EntriesView.ValidateRow
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144246832), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1142957684), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144217373), e, True)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The current path is used as the starting point for the file browser and is replaced by the
    ''' returned path. If an exception occurs, the text stays as it was.
    ''' </summary>
    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Try
            Me.PathEdit.Text = AppHelper.BrowseForExistingFile(Me.PathEdit.Text, False, String.Empty)
        Catch
        End Try
    End Sub
End Class
