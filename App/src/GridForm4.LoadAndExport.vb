' Sets up, fills and edits the GridForm4 record grid, and runs scripts against the rows the user
' selects. On load, the form fetches a table schema, records a layout value for each column and
' builds the data-source text. It then binds the grid through LoadData, applies the layout and
' configures widths, editors and visibility. RefreshGrid reloads the grid after lookup columns are
' rebuilt, and ExportSelectedRows calls it after its scripts succeed. The toolbar check items
' drive the find panel and the auto-filter row. CommitEdits posts the focused row before saving.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports AlnoLin.WinPrinting
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Filtering

Partial Public NotInheritable Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

   ''' <summary>
   ''' Set during load to the same column name that ConfigureColumns hides, and passed into the
   ''' data-source text.
   ''' </summary>
   Dim _keyColumnName As String
   ''' <summary>
   ''' Sized in HandleFormLoad by _keyColumns.Count, in step with _lookupValues.
   ''' </summary>
   Dim _secondaryValues As List(Of String)
    ''' <summary>
    ''' One editor instance shared by the seven quantity columns, all using
    ''' FormLauncher.QuantityPrecision; it is created in ConfigureColumns.
    ''' </summary>
    Dim RepositoryItemTextEdit1 As RepositoryItemTextEdit
    ''' <summary>
    ''' True only while LoadData assigns the grid's DataSource, so any handler raised by that
    ''' binding can tell it is running during a reload.
    ''' </summary>
    Dim xWriteReportProccess As Boolean

    Friend WithEvents DataView As GridView
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FilterCheckItem As BarCheckItem
    Friend WithEvents GroupCheckItem As BarCheckItem
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager


    ''' <summary>
    ''' Must run after LoadData has bound the data, because DataView.Columns(name) only finds
    ''' columns created from the bound table. A missing column returns Nothing and the next property
    ''' access throws. The Catch then shows the message and skips every later setting in this
    ''' method.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As GridView)
      Try

         ' This is the key column whose value ExportSelectedRows reads for each selected row, so
         ' it stays in the view but is not displayed.
         DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

         ' These are fixed pixel widths. Widths for the last five columns are set further down,
         ' after the visibility block.
         DataView.Columns(CallerVerifier.GetString2(-1144249907)).Width = 200
         DataView.Columns(CallerVerifier.GetString2(-1144249874)).Width = 80
         DataView.Columns(CallerVerifier.GetString2(-1144235068)).Width = 80

         DataView.Columns(CallerVerifier.GetString2(-1144235139)).Width = 180
         DataView.Columns(CallerVerifier.GetString2(-1144123356)).Width = 70
         DataView.Columns(CallerVerifier.GetString2(-1144234964)).Width = 70
         DataView.Columns(CallerVerifier.GetString2(-1144234504)).Width = 80
         DataView.Columns(CallerVerifier.GetString2(-1144234168)).Width = 80
         DataView.Columns(CallerVerifier.GetString2(-1144234482)).Width = 80
         DataView.Columns(CallerVerifier.GetString2(-1144234065)).Width = 80
         DataView.Columns(CallerVerifier.GetString2(-1144034262)).Width = 70
         DataView.Columns(CallerVerifier.GetString2(-1144234805)).Width = 110
         DataView.Columns(CallerVerifier.GetString2(-1144234385)).Width = 90
         DataView.Columns(CallerVerifier.GetString2(-1144236765)).Width = 80
         DataView.Columns(CallerVerifier.GetString2(-1144250294)).Width = 90
         DataView.Columns(CallerVerifier.GetString2(-1144234641)).Width = 60
         DataView.Columns(CallerVerifier.GetString2(-1144235991)).Width = 60
         DataView.Columns(CallerVerifier.GetString2(-1144234881)).Width = 70
         DataView.Columns(CallerVerifier.GetString2(-1144234869)).Width = 70
         DataView.Columns(CallerVerifier.GetString2(-1144234812)).Width = 70
         DataView.Columns(CallerVerifier.GetString2(-1144231770)).Width = 70
         DataView.Columns(CallerVerifier.GetString2(-1143998369)).Width = 70

         ' Bold headers mark the first two columns listed above as the main identifying columns.
         GridHelper.MakeColumnHeaderBold(DataView, CallerVerifier.GetString2(-1144249907))

         ' Tooltip texts pass through TranslationModule, so they follow the interface language
         ' rather than the stored string.
         DataView.Columns(CallerVerifier.GetString2(-1144249874)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143130578))
         GridHelper.MakeColumnHeaderBold(DataView, CallerVerifier.GetString2(-1144249874))
         DataView.Columns(CallerVerifier.GetString2(-1144234168)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144234158))
         DataView.Columns(CallerVerifier.GetString2(-1144234964)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143130113))
         ' The editor gets QuantityPrecision for both arguments and is registered in the grid's
         ' RepositoryItems before any column's ColumnEdit points at it.
         RepositoryItemTextEdit1 = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
         DataGrid.RepositoryItems.Add(RepositoryItemTextEdit1)

         ' Each quantity column gets both a display format and the shared editor, so shown values
         ' and edited values keep the same number of decimals.
         GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144234504), FormLauncher.QuantityPrecision)
         DataView.Columns(CallerVerifier.GetString2(-1144234504)).ColumnEdit = RepositoryItemTextEdit1

         GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144123356), FormLauncher.QuantityPrecision)
         DataView.Columns(CallerVerifier.GetString2(-1144123356)).ColumnEdit = RepositoryItemTextEdit1

         GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144234881), FormLauncher.QuantityPrecision)
         DataView.Columns(CallerVerifier.GetString2(-1144234881)).ColumnEdit = RepositoryItemTextEdit1

         GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144234869), FormLauncher.QuantityPrecision)
         DataView.Columns(CallerVerifier.GetString2(-1144234869)).ColumnEdit = RepositoryItemTextEdit1

         GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144234812), FormLauncher.QuantityPrecision)
         DataView.Columns(CallerVerifier.GetString2(-1144234812)).ColumnEdit = RepositoryItemTextEdit1

         GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144231770), FormLauncher.QuantityPrecision)
         DataView.Columns(CallerVerifier.GetString2(-1144231770)).ColumnEdit = RepositoryItemTextEdit1

         GridHelper.FormatNumericColumnDecimals(DataView, CallerVerifier.GetString2(-1144234964), FormLauncher.QuantityPrecision)
         DataView.Columns(CallerVerifier.GetString2(-1144234964)).ColumnEdit = RepositoryItemTextEdit1

         ' Visibility comes from the settings store with False as the default. A column with no
         ' stored setting therefore stays hidden until the setting is turned on.
         DataView.Columns(CallerVerifier.GetString2(-1144234964)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127665), False))
         DataView.Columns(CallerVerifier.GetString2(-1144235991)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127602), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234641)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127560), False))
         DataView.Columns(CallerVerifier.GetString2(-1144250294)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143128042), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234805)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143128064), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234385)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127979), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234065)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112180), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234881)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127995), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234869)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127948), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234812)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127964), False))
         DataView.Columns(CallerVerifier.GetString2(-1143130238)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127844), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234504)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112108), False))
         DataView.Columns(CallerVerifier.GetString2(-1144235486)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127838), False))
         DataView.Columns(CallerVerifier.GetString2(-1144235369)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111887), False))
         DataView.Columns(CallerVerifier.GetString2(-1144235264)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111897), False))
         DataView.Columns(CallerVerifier.GetString2(-1144235058)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111791), False))
         DataView.Columns(CallerVerifier.GetString2(-1144235662)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111807), False))
         DataView.Columns(CallerVerifier.GetString2(-1144235892)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111694), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234482)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143111701), False))
         DataView.Columns(CallerVerifier.GetString2(-1144234168)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112155), False))
         DataView.Columns(CallerVerifier.GetString2(-1144236765)).Visible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143128004), False))
         ' These five columns get widths only. Their visibility is left as the layout applied in
         ' HandleFormLoad set it.
         DataView.Columns(CallerVerifier.GetString2(-1144233979)).Width = 90
         DataView.Columns(CallerVerifier.GetString2(-1144231981)).Width = 110
         DataView.Columns(CallerVerifier.GetString2(-1144232081)).Width = 110
         DataView.Columns(CallerVerifier.GetString2(-1144232159)).Width = 110
         DataView.Columns(CallerVerifier.GetString2(-1144232469)).Width = 110

         ' This column's visibility was set from its setting earlier. Its tooltip is added here,
         ' after the setting is read.
         DataView.Columns(CallerVerifier.GetString2(-1144235662)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144235699))

      Catch ex As Exception
         ' Shows the alert for 10000 (by the helper's parameter, likely milliseconds) rather than
         ' a modal box, so a failed column setting does not block the form from opening.
         GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

      End Try
   End Sub

   ''' <summary>
   ''' The order matters. First comes the schema, then a layout value per column, then the data and
   ''' the layout. Column configuration comes last, followed by focus on the default row. Each step
   ''' needs what the one before it produced.
   ''' </summary>
   Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         ' Registers this instance with ServiceRegistry before anything else, so other code can
         ' reach the form while it loads.
         ServiceRegistry.SetGridForm4(Me)

         ' The numbers 950 and 850 are passed as the fallback size for RestoreFormBounds.
         FormLauncher.RestoreFormBounds(Me, 950, 850)


         ' When the schema has no Fields, the form cannot lay out columns. It shows an error and
         ' closes. The Finally block still runs after Exit Sub.
         _filter = DataAccess2.GetTableSchema(_recordKey)
         If _filter.Fields Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
         End If

         ' Each call pairs a column name with a layout value and stores it in _filter.
         ' ApplyColumnLayout later reads it after the data is bound.
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144249907), CallerVerifier.GetString2(-1143130216), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144249874), CallerVerifier.GetString2(-1143130267), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235139), CallerVerifier.GetString2(-1143159247), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123356), CallerVerifier.GetString2(-1144234618), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234504), CallerVerifier.GetString2(-1144256874), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144034262), CallerVerifier.GetString2(-1144234286), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235068), CallerVerifier.GetString2(-1144235074), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144236765), CallerVerifier.GetString2(-1143159274), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234805), CallerVerifier.GetString2(-1144234784), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144250215), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234034), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234129), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144250315), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234964), CallerVerifier.GetString2(-1144235007), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234449), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234881), CallerVerifier.GetString2(-1144234915), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234869), CallerVerifier.GetString2(-1144234902), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234812), CallerVerifier.GetString2(-1144234822), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144231770), CallerVerifier.GetString2(-1144231721), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234641), CallerVerifier.GetString2(-1144234632), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235991), CallerVerifier.GetString2(-1144235974), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235892), CallerVerifier.GetString2(-1143111718), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143130238), CallerVerifier.GetString2(-1143127889), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235486), CallerVerifier.GetString2(-1143127811), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235369), CallerVerifier.GetString2(-1143111924), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235264), CallerVerifier.GetString2(-1144235225), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235058), CallerVerifier.GetString2(-1143111828), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144235662), CallerVerifier.GetString2(-1144235299), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144246849), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144231981), CallerVerifier.GetString2(-1144231946), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144232081), CallerVerifier.GetString2(-1144232054), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144232159), CallerVerifier.GetString2(-1144232116), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144232469), CallerVerifier.GetString2(-1144233559), _filter)
         GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144099950), _filter)

         ' The three pieces here are joined by DataAccess.JoinNonEmpty, which by its name leaves
         ' out empty pieces, into the text that LoadData passes to FillDataTable.
         _cacheFilePath = CallerVerifier.GetString2(-1143130280) & _recordKey
         _cacheFolderPath = CallerVerifier.GetString2(-1143130094) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)
         _keyColumnName = CallerVerifier.GetString2(-1144101327)
         _dataSourceText = DataAccess.JoinNonEmpty(_cacheFilePath, _cacheFolderPath, _keyColumnName)
         ' The grid must have a data source before ApplyColumnLayout and ConfigureColumns look up
         ' columns by name.
         LoadData()
         GridHelper.ApplyColumnLayout(DataView, _filter, _keyColumns)
         ' Both lists are sized from _keyColumns.Count only after ApplyColumnLayout has run with
         ' _keyColumns.
         _lookupValues = DataAccess.CreateBlankStrings(_keyColumns.Count)
         _secondaryValues = DataAccess.CreateBlankStrings(_keyColumns.Count)
         ' Called with Nothing arguments so the find panel and the auto-filter row match the check
         ' items' current state. Neither handler reads its arguments.
         ToggleFindPanel(Nothing, Nothing)
         ToggleAutoFilterRow(Nothing, Nothing)
         ConfigureLookUpColumns()
         ConfigureColumns(DataView)
         ' ForceInitialize makes sure the grid has built its rows, so FocusRowByValue can find the
         ' row for _defaultValue.
         DataGrid.ForceInitialize()
         ' Focusing is skipped when _defaultValue equals the fixed marker string, so a plain open
         ' keeps the grid's default focus.
         If _defaultValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(DataView, _defaultValue, _initialFocusValue)

      Catch ex As Exception
         ' Any exception during load ends the remaining steps, but the form stays open and shows
         ' the message.
         GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
      Finally
         ' Runs in Finally, so the form and its bar items are translated even when loading fails
         ' or the schema check closes the form.
         TranslationModule.TranslateForm(Me, BarManager, Nothing)

      End Try
   End Sub

   ''' <summary>
   ''' Shared by load and refresh. It clears pending changes, rebinds the grid from _dataSourceText
   ''' and shows a wait form meanwhile.
   ''' </summary>
   Private Sub LoadData()
      Try
         ' The last argument False means an already open wait form does not raise an exception.
         SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
         ' Pending changes belong to the table being replaced, so they are dropped before the new
         ' table is bound.
         _pendingChanges.Clear()

         ' The flag is raised only around the DataSource assignment. Binding the new table happens
         ' while it is True.
         xWriteReportProccess = True
         DataGrid.DataSource = DataAccess2.FillDataTable(_dataSourceText, CallerVerifier.GetString2(-1144099859))
         xWriteReportProccess = False

      Catch
      Finally
         ' The wait form closes in Finally, so it does not stay up when FillDataTable throws. The
         ' empty Catch means a failed load leaves the previous data source in place with no
         ' message.
         SplashScreenManager.CloseForm(False)
      End Try
   End Sub

   ''' <summary>
   ''' Lookup columns are rebuilt before the reload so their value lists match the fresh data.
   ''' Errors are swallowed here too.
   ''' </summary>
   Private Sub RefreshGrid(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
      Try
         ConfigureLookUpColumns()
         LoadData()

      Catch

      End Try
   End Sub

   ''' <summary>
   ''' Doubles single quotes so a value can sit inside a quoted script literal. For example, O'Brien
   ''' becomes O''Brien. Convert.ToString turns Nothing and DBNull into an empty string, which stays
   ''' empty.
   ''' </summary>
   Private Shared Function ToSqlText(ByVal value As Object) As String
      Return Convert.ToString(value).Replace("'", "''")
   End Function

   ''' <summary>
   ''' Builds every script for the selected rows first, then asks for confirmation. Cancel or No
   ''' discards them and changes nothing.
   ''' </summary>
   Private Sub ExportSelectedRows(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
      Try

         ' Each selected row adds three scripts. While DataAccess.IsDirty is False it adds eleven.
         ' For example, two selected rows give 6 or 22 scripts.
         Dim scripts As New List(Of String)
         Dim selectedRows As Integer() = DataView.GetSelectedRows
         ' GetSelectedRows returns row handles. When nothing is selected the list stays empty, and
         ' the prompt still shows a count of 0.
         For Each rowHandle As Integer In selectedRows
            ' Each script is a fixed prefix, the escaped key-column value and a fixed suffix, so
            ' the key value is the only data taken from the row.
            scripts.Add(CallerVerifier.GetString2(-1143129631) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144253922))
            scripts.Add(CallerVerifier.GetString2(-1144253931) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
            scripts.Add(CallerVerifier.GetString2(-1143129638) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))

            ' The second group of scripts is added only when DataAccess.IsDirty is False. The test
            ' repeats for each row, but nothing inside the loop changes it.
            If Not DataAccess.IsDirty Then
               scripts.Add(CallerVerifier.GetString2(-1144253581) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
               scripts.Add(CallerVerifier.GetString2(-1144253635) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
               scripts.Add(CallerVerifier.GetString2(-1144253187) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
               scripts.Add(CallerVerifier.GetString2(-1144253256) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
               ' This script embeds the same key value twice, between three fixed pieces.
               scripts.Add(CallerVerifier.GetString2(-1144253338) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144253406) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
               scripts.Add(CallerVerifier.GetString2(-1144253432) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
               scripts.Add(CallerVerifier.GetString2(-1144252940) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
               scripts.Add(CallerVerifier.GetString2(-1144253004) & ToSqlText(DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) & CallerVerifier.GetString2(-1144100262))
            End If


         Next

         ' The message is formatted with the number of selected rows. The second button is the
         ' default, so pressing Enter does not run the scripts.
         If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143201958)), selectedRows.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' The scripts run through DataAccess2 with a progress display. The grid reloads only
            ' when the call returns True.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshGrid(Nothing, Nothing)
         End If
      Catch
      End Try
   End Sub

   ''' <summary>
   ''' Prints the view as it currently stands, including its visible columns, filter and sort.
   ''' </summary>
   Private Sub PrintPreview(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
      DataView.ShowPrintPreview()

   End Sub

   ''' <summary>
   ''' Also called directly from HandleFormLoad. AlwaysVisible keeps the panel shown, and turning
   ''' AllowFindPanel off stops it from being opened another way.
   ''' </summary>
   Private Sub ToggleFindPanel(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterCheckItem.CheckedChanged
      If FilterCheckItem.Checked Then
         DataView.OptionsFind.AllowFindPanel = True
         DataView.OptionsFind.AlwaysVisible = True
         DataView.ShowFindPanel()
      Else
         DataView.OptionsFind.AllowFindPanel = False
         DataView.OptionsFind.AlwaysVisible = False
         DataView.HideFindPanel()

      End If

   End Sub

   ''' <summary>
   ''' The auto-filter row simply follows the check item's state, both at load and on each toggle.
   ''' </summary>
   Private Sub ToggleAutoFilterRow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupCheckItem.CheckedChanged

      DataView.OptionsView.ShowAutoFilterRow = GroupCheckItem.Checked

   End Sub

   ''' <summary>
   ''' CloseEditor first pushes any value still in the active cell editor into the row.
   ''' UpdateCurrentRow then posts the row, and SaveChanges(True) runs only when that posting
   ''' succeeds.
   ''' </summary>
   Private Sub CommitEdits(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportButton.ItemClick
      DataView.CloseEditor()
      If DataView.UpdateCurrentRow Then
         SaveChanges(True)
      End If
   End Sub

End Class
