' Drives a single-record form over a table whose schema is read when the form loads. The load
' handler chooses a mode from _allowEdit: either blank fields for entry, or a browse mode with the
' menu bar shown and the current row loaded. The save handler writes the controls back with a
' statement built for that mode, and the navigation handlers move the focus in a grid view and
' reload the controls from the row it lands on. _currentIndex links these steps, because
' navigation sets it and the update path uses it as the row key. Window bounds are restored on
' load and stored on close.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class LookupForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label102 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Check1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Check11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Edit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Edit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' _grid, _gridQuery and _tableName are declared here, but none of this file's methods reads or
    ''' assigns them.
    ''' </summary>
    Private _grid As DevExpress.XtraGrid.GridControl
    Private _gridQuery As String
    Private _tableName As String
    ''' <summary>
    ''' Holds the last statement built by the save handler, for whichever of the two modes ran.
    ''' </summary>
    Private _sql As String
    ''' <summary>
    ''' Assigned once during load and used for both the row read in RefreshRows and the statements
    ''' built on save, so it must be set before either runs.
    ''' </summary>
    Private _keyField As String
    ''' <summary>
    ''' Built only in browse mode during load; RefreshRows depends on it, so the navigation handlers
    ''' need browse mode.
    ''' </summary>
    Private _selectSql As String

    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the load handler, so the stored size and position apply
        ' the next time the form opens.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The feature check runs before any data access. When it fails, the splash screen is
            ' closed first so the error box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(67, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(67) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            Me.Cursor = Cursors.WaitCursor

            ' The schema read here feeds both the control collection and the SQL builders. A
            ' schema with no Fields aborts the load, and Exit Sub still runs the Finally block, so
            ' the cursor is reset and the form is translated.
            _columnLists = DataAccess2.GetTableSchema(_baseText)
            If _columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            _keyField = CallerVerifier.GetString2(-1144101327)
            ' Control discovery is driven by the schema's columns; _controls is later sized
            ' against and filled in the same order by RefreshRows and the save builders.
            _controls = GridHelper.CollectFormControls(Me, _columnLists)
            FormLauncher.RestoreFormBounds(Me, 620, 460)
            ' With _allowEdit the form starts empty for entry and hides the menu bar. Otherwise it
            ' shows the menu bar, builds the select statement and loads the row at _currentIndex.
            If _allowEdit Then
                SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144241714))
                MainMenuBar.Visible = False
                TryResetFields()
            Else
                SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))
                MainMenuBar.Visible = True
                _selectSql = SqlClauseBuilder.BuildArrayValueList(_baseText, _columnLists.Fields, True)
                RefreshRows(_currentIndex)
            End If
        Catch ex As Exception
            ' Any load failure is reported through a timed alert instead of a modal box, and the
            ' form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every exit path, including the early Exit Sub, so the captions set above are
            ' translated along with the rest of the form.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub ResetFields()
        ' Numeric editors are cleared to 0 as Double, text editors to an empty string, and the
        ' date editor to DBNull, so each editor gets a value of the type it expects instead of
        ' Nothing.
        Try
            ExtraField11.EditValue = String.Empty
            NoteField.EditValue = CDbl(0)
            ExtraField10.EditValue = String.Empty
            NetField.EditValue = CDbl(0)
            ExtraField9.EditValue = String.Empty
            DiscountField.EditValue = CDbl(0)
            ExtraField8.EditValue = String.Empty
            TaxField.EditValue = CDbl(0)
            ExtraField7.EditValue = String.Empty
            TotalField.EditValue = CDbl(0)
            ExtraField6.EditValue = String.Empty
            AmountField.EditValue = CDbl(0)
            ExtraField5.EditValue = String.Empty
            RefField.EditValue = String.Empty
            ExtraField4.EditValue = String.Empty
            OwnerField.EditValue = String.Empty
            ExtraField3.EditValue = String.Empty
            CodeField.EditValue = String.Empty
            ExtraField2.EditValue = String.Empty
            TitleField.EditValue = String.Empty
            ExtraField1.EditValue = String.Empty
            NotesMemo.EditValue = String.Empty
            RefNoteField.EditValue = String.Empty
            DueDateField.EditValue = DBNull.Value
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TryResetFields()
        Try
            ResetFields()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshRows(index As Integer)
        Try
            ' The index is stored before the read, so a later save in browse mode targets this
            ' row. For example, RefreshRows(42) makes the update path build its statement for key
            ' 42.
            _currentIndex = index
            ' One blank string per collected control is the buffer that the reader call fills and
            ' that FillControlValues copies back into the controls by position.
            _pendingNames = DataAccess.CreateBlankStrings(_controls.Count)
            ' If this read throws, the exception is swallowed and FillControlValues is skipped, so
            ' the controls keep their previous values.
            DataAccess2.FillControlsFromReader(_pendingNames, _selectSql, _keyField, _currentIndex, String.Empty, 10, Nothing)
            GridHelper.FillControlValues(0, Me, _controls, _pendingNames)
        Catch ex As Exception
        End Try
    End Sub

    Private Function ValidateInput() As Boolean
        Try
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub HandleSaveClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        Try
            ' Disabling the button blocks repeated clicks while the statement runs. The Finally
            ' block re-enables it even after the early Exit Sub calls, because those calls sit
            ' inside the Try.
            SaveButton.Enabled = False
            If ValidateInput() = False Then Exit Sub

            If _allowEdit Then
                ' An empty result from the builder is treated as nothing to save and reported with
                ' a warning, and nothing is executed.
                _sql = CStr(DataAccess2.BuildSaveSql(Me, _baseText, _keyField, _columnLists, _controls, Nothing, Nothing, String.Empty, String.Empty))
                If _sql = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' Only a positive scalar is taken as the new row's key. The grid is then rebound
                ' and that row is focused; a result of 0 or less leaves the grid untouched.
                Dim id As Integer = DataAccess2.ExecuteScalarInTransaction(_sql, True)
                If id > 0 Then
                    DataAccess2.BindGridFromCode(_gridControl, _filterText)
                    GridHelper.FocusRowByValue(_gridView, CStr(id), _columnName)
                End If
            Else
                ' The update is keyed on _currentIndex, which is set by the last RefreshRows call.
                ' The grid is rebound afterwards and the same key is refocused so the edited row
                ' stays selected.
                _sql = CStr(DataAccess2.BuildUpdateSql(Me, _baseText, _keyField, _columnLists, _controls, _currentIndex, Nothing, Nothing, String.Empty, False, String.Empty))
                DataAccess2.ExecuteNonQueryTransacted(_sql)
                DataAccess2.BindGridFromCode(_gridControl, _filterText)
                GridHelper.FocusRowByValue(_gridView, CStr(_currentIndex), _columnName)
            End If
        Catch ex As Exception
            ' Errors from building or executing the statement are shown modally, and any partially
            ' built _sql is left in the field.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    Private Sub HandleFindClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The grid helpers return -1 when there is no row to move to. In that case the controls
        ' and _currentIndex keep their current values; otherwise the returned value is loaded as
        ' the new key.
        _rowCount = GridHelper.FocusFirstRowAndGetInt(_gridView, _columnName)
        If _rowCount > -1 Then RefreshRows(_rowCount)
    End Sub

    Private Sub HandleFindNextClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        _rowCount = GridHelper.MoveToNextRowValue(_gridView, _columnName)
        If _rowCount > -1 Then RefreshRows(_rowCount)
    End Sub

    Private Sub HandleFindPrevClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        _rowCount = GridHelper.MoveToPreviousRowValue(_gridView, _columnName)
        If _rowCount > -1 Then RefreshRows(_rowCount)
    End Sub

    Private Sub HandleFindLastClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        _rowCount = GridHelper.FocusLastRowAndGetInt(_gridView, _columnName)
        If _rowCount > -1 Then RefreshRows(_rowCount)
    End Sub

    Private Sub HandleCloseClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 shows the same translated text as the feature-denied message, followed by the same
        ' feature number that the load check uses, as an information box.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(67), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
