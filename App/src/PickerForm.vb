' Shows a read-only grid of rows, lets the user pick one, stores its key and text in one of three
' slots of ProcessingState.PrimaryLayout, refreshes the entry list form and closes. The
' constructor keeps the caller's choices in fields. Load then reads display preferences from an
' XML file, binds the grid from gridCode and applies appearance and panel settings. Enter,
' double-click and the Open item and menu all end in OnItemSelected, which uses the target field
' to decide which slot and refresh to use. Bounds restored in Load are saved again in FormClosed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.IO

Public NotInheritable Class PickerForm

    ''' <summary>
    ''' Only one row can be selected, so the focused row is always the one passed on. Key and text
    ''' columns default to "Id" and "eponimo", and a selectionTarget of 0 writes nothing when a row
    ''' is picked.
    ''' </summary>
    Public Sub New(code As String, title As String, Optional width As Integer = 1024, Optional height As Integer = 728, Optional layoutKey As String = "", Optional filterText As String = "", Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilterRow As Boolean = True, Optional button As SimpleButton = Nothing, Optional keyColumn As String = "Id", Optional textColumn As String = "eponimo", Optional selectionTarget As Integer = 0)
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        gridCode = code
        Text = title
        layoutName = layoutKey
        filter = filterText
        callerButton = button
        keyField = keyColumn
        target = selectionTarget
        textField = textColumn
        FindPanelItem.Visibility = GridHelper.BoolToIndex(showFindPanel)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(showGroupPanel)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(showAutoFilterRow)
        MainView.OptionsSelection.MultiSelect = False
        MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
    End Sub

#Region "Private"
    ''' <summary>
    ''' Passed to DataAccess2.BindGridFromCode in both Load and Reload, so it decides which rows the
    ''' grid shows.
    ''' </summary>
    Private gridCode As String
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnWidths in Load.
    ''' </summary>
    Private layoutName As String
    Private filter As String
    Private callerButton As SimpleButton
    ''' <summary>
    ''' Column names read from the focused row on selection. The key cell goes through CInt, so it
    ''' must hold a value convertible to Integer. Otherwise the exception is swallowed and the form
    ''' closes without a selection.
    ''' </summary>
    Private keyField As String
    Private textField As String

    Private formWidth As Integer
    Private formHeight As Integer
    ''' <summary>
    ''' Filled by LoadPreferences. When no file is loaded these keep their defaults: fontSize 0
    ''' leaves the row font untouched and an empty rowColor leaves the fore color untouched.
    ''' </summary>
    Private fontSize As Integer
    Private rowHeight As Integer
    Private boldFont As Boolean
    Private rowColor As String
    ''' <summary>
    ''' Chooses the slot OnItemSelected writes: 1, 2 or 3. Any other value stores nothing.
    ''' </summary>
    Private target As Integer
#End Region

#Region "Metodi di PickerForm"
    Private Sub PickerForm_FormClosed(sender As Object, e As FormClosedEventArgs) _
        Handles MyBase.FormClosed
        ' Pairs with RestoreFormBounds in Load, so the next opening reuses this size and position.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Load passes True, which reads the path from the settings key. If that file is missing,
    ''' including when the setting is empty, the user is told and gets an open-file dialog. Passing
    ''' False goes straight to the dialog.
    ''' </summary>
    Private Sub LoadPreferences(fromRegistry As Boolean)
        Try
            Dim fileName As String

            If fromRegistry Then
                fileName = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172676), String.Empty))

                If Not File.Exists(fileName) Then

                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), fileName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    fileName = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
                End If
            Else
                fileName = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            End If

            ' An empty path, such as a cancelled dialog, returns with every preference field
            ' unchanged.
            If fileName.Length = 0 Then
                Return
            End If

            ' Elements are parsed in order inside one Try. If the row height element is missing or
            ' not numeric, the width, height and font size are already set, but rowColor and
            ' boldFont keep their defaults.
            Dim root As XElement = XDocument.Load(fileName).Root

            formWidth = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144261475)).Value)
            formHeight = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144261531)).Value)

            fontSize = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144261556)).Value) ' heigth font
            rowHeight = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144261547)).Value) ' heigth riga grid
            rowColor = root.Element(CallerVerifier.GetString2(-1144261571)).Value ' color riga griglia
            ' Boolean.Parse accepts only "True" or "False", ignoring case. Any other text throws
            ' and lands in the Catch below.
            boldFont = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144261627)).Value) ' grassetto font riga griglia
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144261158) + ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PickerForm_Load(sender As Object, e As EventArgs) _
        Handles MyBase.Load
        Try
            My.Forms.AppHost.Cursor = Cursors.WaitCursor
            ' Preferences are read before the grid is styled, because RowHeight, the color and the
            ' font below depend on them.
            LoadPreferences(True)
            FormLauncher.RestoreFormBounds(Me, 835S, 540S)
            ' The grid is bound before the panel handlers and column widths run, so the columns
            ' exist when layoutName is applied.
            DataAccess2.BindGridFromCode(DataGrid, gridCode)
            MainView.OptionsBehavior.Editable = False
            MainView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True
            ' The handlers are called directly so the view matches each item's Checked state, even
            ' when setting Checked raised no event. The group panel keeps whatever Checked state
            ' the item already has.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem.Checked = True
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
            GridHelper.ApplyColumnWidths(DataGrid, MainView, Me, layoutName, False, False)
            MainView.RowHeight = rowHeight

            ' Color.FromName does not throw on an unknown name. It returns a color whose ARGB
            ' value is 0.
            If Not String.IsNullOrEmpty(rowColor) AndAlso Not rowColor = CallerVerifier.GetString2(-1144261142) Then
                MainView.Appearance.Row.ForeColor = Color.FromName(rowColor)
            End If

            ' Font needs a positive size; with none read from the file the row font stays as it is.
            If fontSize <= 0 Then
            ElseIf boldFont = True Then
                MainView.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), CType(fontSize, Single), FontStyle.Bold)
            Else
                MainView.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), CType(fontSize, Single))
            End If

            DataGrid.ForceInitialize()
        Catch ex As Exception
            ' Any failure during setup is reported as a timed alert instead of stopping the form
            ' from opening.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144261161) + ex.Message.ToString(), 10000)
        Finally
            ' Translation and the cursor reset run whether or not loading succeeded.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
            My.Forms.AppHost.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) _
        Handles FindPanelItem.CheckedChanged
        Try
            ' AllowFindPanel and AlwaysVisible are switched together, so while checked the panel
            ' stays open and cannot be dismissed on its own.
            If FindPanelItem.Checked Then
                MainView.OptionsFind.AllowFindPanel = True
                MainView.OptionsFind.AlwaysVisible = True
                MainView.ShowFindPanel()
            Else
                MainView.OptionsFind.AllowFindPanel = False
                MainView.OptionsFind.AlwaysVisible = False
                MainView.HideFindPanel()
            End If
        Catch
        End Try
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) _
            Handles GroupPanelItem.CheckedChanged
        MainView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) _
        Handles AutoFilterRowItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles ReloadItem.ItemClick
        Try
            ' The wait form is shown before the rebind. Finally closes it even when binding
            ' throws, because the error is swallowed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, gridCode)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by Enter, the Open bar item and the Open menu item, and the same steps are repeated
    ''' in the double-click handler. Finally closes the form whether or not reading the row
    ''' succeeded.
    ''' </summary>
    Private Sub SelectFocusedRow(sender As Object, e As ItemClickEventArgs)
        Try
            MainView.CloseEditor()
            OnItemSelected(CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(keyField))), CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(textField))))
        Catch
        Finally
            If Not CObj(Me) Is DBNull.Value Then
                Close()
            End If
        End Try
    End Sub

    Private Sub DataGrid_KeyPress(sender As Object, e As KeyPressEventArgs) _
            Handles DataGrid.KeyPress
        Try
            ' Enter selects the focused row. Escape, matched as ChrW(Keys.Escape), which is
            ' character 27, closes without selecting.
            If e.KeyChar = ControlChars.Cr Then
                SelectFocusedRow(Nothing, Nothing)
            ElseIf e.KeyChar = ChrW(Keys.Escape) Then
                Close()
            End If
        Catch
        End Try
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) _
            Handles CloseItem.ItemClick
        Close()
    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) _
            Handles OpenMenuItem.Click
        SelectFocusedRow(Nothing, Nothing)
    End Sub

    Private Sub CloseMenuItem_Click(sender As Object, e As EventArgs) _
            Handles CloseMenuItem.Click
        Close()
    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) _
            Handles OpenItem.ItemClick
        SelectFocusedRow(Nothing, Nothing)
    End Sub

    Private Sub DataGrid_DoubleClick(sender As Object, e As EventArgs) _
        Handles DataGrid.DoubleClick
        Try
            MainView.CloseEditor()
            ' Same steps as SelectFocusedRow: read the focused row's key and text columns, pass
            ' them on, then close in Finally.
            OnItemSelected(CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(keyField))), CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns.Item(textField))))
        Catch
        Finally
            If Not CObj(Me) Is DBNull.Value Then
                Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Selezionato un elemento dalla tabella
    ''' </summary>
    ''' <param name="id">Id della tabella</param>
    ''' <param name="displayText">Testo della tabella</param>
    Private Sub OnItemSelected(id As Integer, displayText As String)
        ' After storing, each target refreshes a different part of the entry list form: 1 reloads
        ' the opening balance, 2 the total label and 3 the name label.
        Try
            ' Only targets 1, 2 and 3 write a selection. Any other value, including the default 0,
            ' writes nothing but still closes the form and runs ShowSummaryText.
            If target = 1 Then
                ProcessingState.PrimaryLayout.SelectedId1 = id
                ProcessingState.PrimaryLayout.SelectedText1 = displayText
                ServiceRegistry.GetEntryListForm().LoadOpeningBalance()
            ElseIf target = 2 Then
                ProcessingState.PrimaryLayout.SelectedId2 = id
                ProcessingState.PrimaryLayout.SelectedText2 = displayText
                ServiceRegistry.GetEntryListForm().RefreshTotalLabel()
            ElseIf target = 3 Then
                ProcessingState.PrimaryLayout.SelectedId3 = id
                ProcessingState.PrimaryLayout.SelectedText3 = displayText
                ServiceRegistry.GetEntryListForm().RefreshNameLabel()
            End If

            Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144261204) + ex.Message.ToString(), 10000)
        Finally
            ' ShowSummaryText runs even when one of these calls throws. In that case the Close above is
            ' skipped, and the calling handler's Finally closes the form instead.
            ServiceRegistry.GetEntryListForm().ShowSummaryText()
        End Try
    End Sub

    Private Sub KeyboardItem_ItemClick(sender As Object, e As ItemClickEventArgs) _
            Handles KeyboardItem.ItemClick
        Try
            ' When ActivateOwnedForm returns True the handler stops, so no second keyboard is
            ' created.
            If FormLauncher.ActivateOwnedForm(Me, _
                CallerVerifier.GetString2(-1144264490)) Then
                Return
            End If

            ' The keyboard gets MainView as its target. Adding it as an owned form makes WinForms
            ' close it together with this form.
            Dim keyboard As New VirtualKeyboardForm(Nothing, String.Empty, False, MainView, False, True, False, 0, False, Nothing)

            AddOwnedForm(keyboard)
            keyboard.Show()
        Catch
        End Try
    End Sub

    Private Sub ClearFindItem_ItemClick(sender As Object, e As ItemClickEventArgs) _
            Handles ClearFindItem.ItemClick
        Try
            ' Applying an empty find text removes the find filter and shows all rows again.
            MainView.ApplyFindFilter(String.Empty)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Record precedente
    ''' </summary>
    Private Sub MovePrevious()
        Try
            ' Row handles start at 0, so the first data row cannot move back. Group rows have
            ' negative handles, so nothing happens while one is focused.
            If MainView.FocusedRowHandle > 0 Then
                MainView.FocusedRowHandle -= 1
                MainView.ClearSelection()
                ' Selection is cleared and then set to the new focused row, so selection and focus
                ' stay on the same row. DataGrid.Select gives keyboard focus back to the grid so
                ' Enter still works.
                MainView.SelectRow(MainView.FocusedRowHandle)
                DataGrid.Select()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Record successivo
    ''' </summary>
    Private Sub MoveNext()
        Try
            ' With 5 data rows the handles run 0 to 4. From handle 4 the test is 4 < 4, which
            ' fails, so focus stays on the last row.
            If MainView.FocusedRowHandle < MainView.DataRowCount - 1 Then
                MainView.FocusedRowHandle += 1
                MainView.ClearSelection()
                MainView.SelectRow(MainView.FocusedRowHandle)
                DataGrid.Select()
            End If
        Catch
        End Try
    End Sub

    Private Sub NextRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) _
            Handles NextRowItem.ItemClick
        MoveNext()
    End Sub

    Private Sub PreviousRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) _
            Handles PreviousRowItem.ItemClick
        MovePrevious()
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) _
            Handles AutoWidthItem.CheckedChanged
        Try
            ' When checked, the columns shrink or grow to fill the view width, overriding the
            ' widths applied from layoutName in Load.
            MainView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
        Catch
        End Try
    End Sub

#End Region
End Class
