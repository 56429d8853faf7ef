' Loads and saves a settings XML file for a form with two editable grids and a search lookup.
' LoadSettings takes the file path from the registry or an open dialog and reads three elements.
' It splits the first two into id/value pairs for LoadPages and LoadDetails, and sets PageLookup
' from the third. Those loaders turn the pairs into a two-column DataTable through
' BuildValueTable, bind it, and attach a search lookup editor to the Caption column on the first
' load only. SaveSettings reverses this: it flattens each grid with JoinColumnValues and writes
' the three elements under a Settings root, while DataAccess.BaseUrl holds each section's text
' between reading and loading.
Imports System.IO
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars
Imports AlnoLin.SolbetorFunction
Imports AlnoLin.SolbetorDb
Imports GlobalConst = AlnoLin.ConstManage.GlobalConst

Public Class SettingsForm11

    ''' <summary>
    ''' Editors for the Caption columns of ItemsGrid and DetailGrid. They are fields so the Contains
    ''' checks in the Attach methods can tell whether each one has already been added.
    ''' </summary>
    Dim itemsLookupRepository As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Dim detailLookupRepository As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    Private Sub SettingsForm11_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' The feature check runs first. When it fails the form closes, and because Exit Sub
            ' sits inside the Try, the Finally block still translates the form and closes the wait
            ' form.
            If Not MainMenuHelper.IsFeatureAllowed(95,
                               GlobalConst.BackOfficeDbModule) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(INSUFFICIENTACCESSRIGHTS) &
                                    95 & FORMACCESS & AppHelper.AppInfo,
                                    TranslationModule.Translate(INFORMATION),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' The wait form shown here is closed in Finally in every case. LoadSettings also
            ' closes it before any of its message boxes.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim sentinel As Integer = MainMenuHelper.SentinelValue

            ' The page lookup is bound before LoadSettings, which ends by assigning
            ' PageLookup.EditValue from the file.
            InitializePageLookup()
            ' True makes LoadSettings try the path stored in the registry first.
            LoadSettings(True)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(INFORMATION), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            TranslationModule.TranslateForm(Me, Manager, Nothing)

            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub InitializePageLookup()
        Try

            ' Tag keeps the query text built from the fixed condition plus the two constants, and
            ' the binding call below reads it back from Tag.
            PageLookup.Tag = "((Type = 0) and (CSignDelete = 0))" & DataAccess.FormatLabelText(AM_ACCOUNTS, "Ids", False) & AM_PURSE

            GridHelper.BindSearchLookUpFromDatabase(PageLookup,
                                    PageLookup.Properties.View,
                                    CStr(PageLookup.Tag),
                                    COLNAME,
                                    BACCNT,
                                    "ValueLit",
                                    True, True)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(INFORMATION), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Reads a settings file into both grids and the page lookup. With fromRegistry True it uses
    ''' the registry path and opens the file dialog only when that file does not exist; with False
    ''' it goes straight to the dialog.
    ''' </summary>
    Private Sub LoadSettings(fromRegistry As Boolean)
        Try
            Dim settingsPath As String
            If fromRegistry Then
                settingsPath = CStr(DataAccess.RegistryStore.GetValue(GlobalConst.BackOfficeAppName,
                                                            String.Empty))

                If Not File.Exists(settingsPath) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(ERROR_FL),
                                                    settingsPath),
                                      TranslationModule.Translate(INFORMATION),
                                      MessageBoxButtons.OK, MessageBoxIcon.Error)

                    settingsPath = AppHelper.ShowOpenFileDialog(GlobalConst.fAmc, String.Empty)
                End If
            Else
                settingsPath = AppHelper.ShowOpenFileDialog(GlobalConst.fAmc, String.Empty)
            End If

            ' An empty path, such as a dialog that returned nothing, leaves the grids and lookup
            ' as they were.
            If settingsPath.Length = 0 Then
                Exit Sub
            End If

            ' The form caption shows the loaded file path through the ADMINISTRATION_BANKS format.
            Me.Text = String.Format(ADMINISTRATION_BANKS,
                                    TranslationModule.Translate(ACCOUNTS_PARAMETERS),
                                    settingsPath)


            ' Each of the three sections below is read in its own Try, so one bad or absent
            ' element does not stop the others from loading.
            Dim root As XElement = XDocument.Load(settingsPath).Root
            Try
                ' BaseUrl is cleared before reading. If the element is absent, Value throws, the
                ' empty Catch swallows it, and Finally still calls LoadPages with an empty string,
                ' which yields an empty items grid rather than earlier rows.
                DataAccess.BaseUrl = String.Empty
                If (AppHelper.IsNullOrEmptyValue(root.Element(GlobalConst.XmlVag).Value)) Then
                    DataAccess.BaseUrl = String.Empty
                Else
                    DataAccess.BaseUrl = root.Element(GlobalConst.XmlVag).Value
                End If
            Catch
            Finally

                LoadPages(DataAccess.BaseUrl)

            End Try

            Try
                ' Cleared again so that text from the previous section cannot reach LoadDetails
                ' when this element is absent.
                DataAccess.BaseUrl = String.Empty
                If (AppHelper.IsNullOrEmptyValue(root.Element(GlobalConst.XmlVaw).Value)) Then
                    DataAccess.BaseUrl = String.Empty
                Else
                    DataAccess.BaseUrl = root.Element(GlobalConst.XmlVaw).Value
                End If
            Catch
            Finally
                LoadDetails(DataAccess.BaseUrl)
            End Try

            Try
                ' The stored text is parsed as an integer for the lookup's EditValue. If the
                ' element is absent, the exception is ignored and the current value stays.
                Me.PageLookup.EditValue = AppHelper.ParseIntOrNull(root.Element(GlobalConst.XmlVal).Value)
            Catch
            End Try


        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(INFORMATION), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current grids and lookup to a file chosen in a save dialog that starts from the
    ''' registry path. An empty choice writes nothing.
    ''' </summary>
    Private Sub SaveSettings()
        Try

            Dim settingsPath As String = AppHelper.BrowseForSaveFile(GlobalConst.fAmc, CStr(DataAccess.RegistryStore.GetValue(GlobalConst.BackOfficeAppName, String.Empty)))

            If settingsPath.Length > 0 Then

                ' The file is created with UTF-8 encoding and a standalone declaration, indented
                ' by two spaces, under a Settings root.
                Dim writer As XmlTextWriter = New XmlTextWriter(settingsPath, System.Text.Encoding.UTF8)
                writer.WriteStartDocument(True)
                writer.Formatting = Xml.Formatting.Indented
                writer.Indentation = 2
                writer.WriteStartElement("Settings")

                Dim joinedValues As String
                ' Items are flattened into Value, separator, Caption pairs joined by ';', the same
                ' format LoadPages splits when the file is read back.
                joinedValues = JoinColumnValues(Me.ItemsView, "Value", "Caption", GlobalConst.ValSeparator, ";")
                Try
                    writer.WriteStartElement(GlobalConst.XmlVag)
                    writer.WriteString(joinedValues)
                    writer.WriteEndElement()
                Catch
                End Try

                ' Details use ValueLit and Caption, matching the columns LoadDetails rebuilds.
                joinedValues = JoinColumnValues(Me.DetailView, "ValueLit", "Caption", GlobalConst.ValSeparator, ";")
                Try
                    writer.WriteStartElement(GlobalConst.XmlVaw)
                    writer.WriteString(joinedValues)
                    writer.WriteEndElement()
                Catch
                End Try

                Try
                    writer.WriteStartElement(GlobalConst.XmlVal)
                    ' The lookup is saved as its display text from GetSearchLookUpText, and
                    ' loading parses that text back as an integer.
                    writer.WriteString(AppHelper.GetSearchLookUpText(Me.PageLookup))
                    writer.WriteEndElement()
                Catch
                End Try

                writer.WriteEndElement()
                writer.WriteEndDocument()
                writer.Close()

            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(INFORMATION), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds ItemsGrid from pair text. A pair without the separator adds no row; this includes
    ''' the single empty entry that an empty string splits into.
    ''' </summary>
    Public Sub LoadPages(ByVal pairsText As String)
        Try
            Dim recIds, recValues As List(Of String)
            recIds = New List(Of String)
            recValues = New List(Of String)

            Dim pairs As List(Of String)
            pairs = New List(Of String)

            ' CType turns the one-character string into the ';' char used as the split delimiter.
            pairs = pairsText.Split(CType(";", Char)).ToList
            Dim index As Integer
            Dim separatorPos As Int32
            For index = 0 To pairs.Count - 1
                ' Only the first separator splits a pair, so the value keeps any later separators.
                ' For an entry of length 7 with the separator at index 2, the id is the two
                ' characters before it and the value is the 4 characters from index 3.
                separatorPos = pairs(index).IndexOf(GlobalConst.ValSeparator)
                If separatorPos > -1 Then
                    recIds.Add(pairs(index).Substring(0, separatorPos)) 'получаем RECID
                    recValues.Add(pairs(index).Substring(separatorPos + 1, pairs(index).Length - separatorPos - 1)) 'получаем Value
                End If
            Next

            Dim valuesTable As DataTable
            valuesTable = BuildValueTable(recIds, recValues, "Value", "Caption")

            ' Assigning a new DataSource replaces any earlier rows. Widths and the caption are
            ' then set on the columns named after the table's columns.
            Me.ItemsGrid.DataSource = valuesTable
            Me.ItemsView.Columns("Value").Width = 45
            Me.ItemsView.Columns("Caption").Width = 200
            Me.ItemsView.Columns("Value").Caption = COLVAL

            ' Only the first call binds and attaches the editor; later reloads keep the same one.
            AttachItemsRepository()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(UNABLETOGETTHEPARAMETER & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the items editor from its query and makes it the Caption column editor. Because of the
    ''' Contains guard, the query runs only once per form.
    ''' </summary>
    Private Sub AttachItemsRepository()
        Try
            If Not Me.ItemsGrid.RepositoryItems.Contains(Me.itemsLookupRepository) Then

                'Метки
                Me.itemsLookupRepository.Tag = "(" & DataAccess.FormatLabelText(AM_PURSE_MARKS, "Ids", False) & "(CSignDelete = 0))"

                ' As with PageLookup, the query text is stored in Tag before binding and handed to
                ' the helper from there.
                GridHelper.BindSearchLookUpFromQuery(itemsLookupRepository,
                  itemsLookupRepository.View,
                  CStr(itemsLookupRepository.Tag),
                  COLNAME,
                  "ValueLit",
                  GlobalConst.XmlFldId,
                  True)


                ' Registering the editor in RepositoryItems is what the Contains check detects on
                ' the next reload.
                Me.ItemsGrid.RepositoryItems.Add(Me.itemsLookupRepository)
                Me.ItemsView.Columns("Caption").ColumnEdit = itemsLookupRepository

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(UNABLETOGETTHEPARAMETER & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Parses the text the same way as LoadPages. Here the id column is ValueLit, the table fills
    ''' DetailGrid, and no column caption is overridden.
    ''' </summary>
    Public Sub LoadDetails(ByVal pairsText As String)
        Try
            Dim recIds, recValues As List(Of String)
            recIds = New List(Of String)
            recValues = New List(Of String)

            Dim pairs As List(Of String)
            pairs = New List(Of String)

            pairs = pairsText.Split(CType(";", Char)).ToList
            Dim index As Integer
            Dim separatorPos As Int32
            For index = 0 To pairs.Count - 1
                separatorPos = pairs(index).IndexOf(GlobalConst.ValSeparator)
                If separatorPos > -1 Then
                    recIds.Add(pairs(index).Substring(0, separatorPos)) 'получаем RECID
                    recValues.Add(pairs(index).Substring(separatorPos + 1, pairs(index).Length - separatorPos - 1)) 'получаем Value
                End If
            Next

            Dim valuesTable As DataTable
            valuesTable = BuildValueTable(recIds, recValues, "ValueLit", "Caption")

            Me.DetailGrid.DataSource = valuesTable
            Me.DetailView.Columns("ValueLit").Width = 50
            Me.DetailView.Columns("Caption").Width = 200

            ' Editor attachment is guarded the same way as for the items grid.
            AttachDetailsRepository()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(UNABLETOGETTHEPARAMETER & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub AttachDetailsRepository()
        Try
            If Not Me.DetailGrid.RepositoryItems.Contains(Me.detailLookupRepository) Then

                'Не учитывать
                Me.detailLookupRepository.Tag = "(" & DataAccess.FormatLabelText(GlobalConst.XmlFldId, String.Empty, False) & "(CSignDelete = 0))"

                GridHelper.BindSearchLookUpFromQuery(detailLookupRepository,
                                            detailLookupRepository.View,
                                            CStr(detailLookupRepository.Tag),
                                            COLNAME,
                                            "Caption",
                                            String.Empty,
                                            True)

                ' Once added here, the Contains check skips rebinding on later LoadDetails calls.
                Me.DetailGrid.RepositoryItems.Add(Me.detailLookupRepository)
                Me.DetailView.Columns("Caption").ColumnEdit = detailLookupRepository

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(UNABLETOGETTHEPARAMETER & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a Values table with the two named columns, typed by the name in
    ''' GlobalConst.DataTypeSTR. It adds one row per index, pairing recIds(i) with recValues(i);
    ''' both lists are filled in the same loop, so their lengths match. Any exception returns
    ''' Nothing instead of a table.
    ''' </summary>
    Private Function BuildValueTable(ByVal recIds As List(Of String), ByVal recValues As List(Of String), ByVal idColumnName As String, ByVal valueColumnName As String) As DataTable
        Try
            Dim valuesTable As New DataTable("Values")
            Dim idColumn As DataColumn
            Dim valueColumn As DataColumn

            idColumn = New DataColumn(idColumnName)
            idColumn.DataType = System.Type.[GetType](GlobalConst.DataTypeSTR)
            valueColumn = New DataColumn(valueColumnName)
            valueColumn.DataType = System.Type.[GetType](GlobalConst.DataTypeSTR)

            valuesTable.Columns.Add(idColumn)
            valuesTable.Columns.Add(valueColumn)

            Dim row As DataRow
            Dim index As Int32
            For index = 0 To recIds.Count - 1
                row = valuesTable.NewRow
                row.Item(idColumnName) = recIds(index)
                row.Item(valueColumnName) = recValues(index)
                valuesTable.Rows.Add(row)
            Next index

            Return valuesTable
        Catch
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Flattens a grid into id, pairSeparator, value, itemSeparator for each data row, with the
    ''' final item separator removed. An absent id column or any exception gives an empty string.
    ''' </summary>
    Public Function JoinColumnValues(ByVal view As GridView,
                       ByVal idFieldName As String,
                       ByVal valueFieldName As String,
                       ByVal pairSeparator As String,
                       ByVal itemSeparator As String) As String

        Dim joined As String
        Dim rowIndex As Int32
        Dim result As String

        Try
            Try
                ' Committing the open editor first includes a cell that is still being edited in
                ' the output. Failures here are ignored.
                view.CloseEditor()
                view.UpdateCurrentRow()
            Catch
            End Try

            Dim idField As String = idFieldName
            ' Brackets are stripped so that bracketed field names still match the column lookup by
            ' field name.
            idField = idField.Replace("[", String.Empty)
            idField = idField.Replace("]", String.Empty)
            If idFieldName.Contains(".") Then
                idFieldName = "[" & idFieldName & "]"
            End If

            Dim idColumn As GridColumn = view.Columns.ColumnByFieldName(idField)

            If idColumn Is Nothing Then Return String.Empty

            Dim valueField As String = valueFieldName
            valueField = valueField.Replace("[", String.Empty)
            valueField = valueField.Replace("]", String.Empty)
            If valueFieldName.Contains(".") Then
                valueFieldName = "[" & valueFieldName & "]"
            End If

            Dim valueColumn As GridColumn = view.Columns.ColumnByFieldName(valueField)

            joined = String.Empty

            ' For two rows (1, A) and (2, B) with ';' as the item separator, this builds 1,
            ' separator, A; then 2, separator, B; with a trailing ';'.
            For rowIndex = 0 To view.DataRowCount - 1
                joined += view.GetRowCellValue(rowIndex, idColumn) & pairSeparator & view.GetRowCellValue(rowIndex, valueColumn) & itemSeparator
            Next
            If joined.Length > 0 Then
                ' Only one character is removed. That drops the trailing item separator when it is
                ' one character long, as with the ';' both callers pass.
                joined = joined.Remove(Len(joined) - 1, 1)

                result = joined

            Else
                result = String.Empty
            End If
        Catch
            result = String.Empty
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Clicking OpenItem writes the settings file through SaveSettings.
    ''' </summary>
    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Clicking SaveItem loads settings through the file dialog, skipping the registry path.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        LoadSettings(False)
    End Sub

    Private Sub ItemsGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ItemsGrid.KeyDown

        ' Delete asks for confirmation with No as the default button. Only Yes deletes the
        ' selected rows; No or Cancel leaves the grid untouched.
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(KMRP), TranslationModule.Translate(IB_KMRP), MessageBoxButtons.YesNoCancel,
                                   System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.DeleteSelectedRows2(Me.ItemsView)
        End If

    End Sub

    Private Sub ItemsView_ShownEditor(sender As Object, e As EventArgs) Handles ItemsView.ShownEditor

        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' When a Caption cell editor opens as a search lookup, its popup columns are
            ' generated, the first one is hidden, and the popup is sized to fit.
            If view.FocusedColumn.FieldName = "Caption" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then

                DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.PopulateViewColumns()
                DirectCast(DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(0).Visible = False
                DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                DirectCast(DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub PageLookup_Popup(sender As Object, e As EventArgs) Handles PageLookup.Popup
        Try
            ' Applies the same column setup to PageLookup each time it pops up. Any exception is
            ' swallowed.
            PageLookup.Properties.PopulateViewColumns()
            DirectCast(PageLookup.Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(0).Visible = False
            PageLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            DirectCast(PageLookup.Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

            PageLookup.ShowPopup()

        Catch
        End Try

    End Sub

    Private Sub DetailView_ShownEditor(sender As Object, e As EventArgs) Handles DetailView.ShownEditor

        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Same popup setup as ItemsView_ShownEditor, applied to the detail grid's Caption
            ' editor.
            If view.FocusedColumn.FieldName = "Caption" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then

                DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.PopulateViewColumns()
                DirectCast(DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(0).Visible = False
                DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                DirectCast(DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub DetailGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DetailGrid.KeyDown
        ' Same confirmed delete as ItemsGrid_KeyDown, applied to DetailView.
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(KMRP), TranslationModule.Translate(IB_KMRP), MessageBoxButtons.YesNoCancel,
                                   System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.DeleteSelectedRows2(Me.DetailView)
        End If
    End Sub

End Class
