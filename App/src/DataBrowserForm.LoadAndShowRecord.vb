' Loads one record from a table described by a fetched schema into this form's editors, shows it,
' and guards closing while edits are pending. On load the form checks feature access and reads the
' schema. It then collects the controls that match the schema's columns, sizes three blank string
' arrays to that control list, and builds a source text from the key text and column names.
' Outside compact mode it then shows _currentId. ShowRecord reads values into _fieldValues, pushes
' them into _controlList and always ends with _isDirty cleared; closing consults _boolFlag5,
' _isSaved and _isDirty to decide whether to prompt.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataBrowserForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Designer-created editors, labels and buttons; WithEvents lets Handles clauses in this class
    ''' attach directly to their events.
    ''' </summary>
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviousButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LastButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemSearchEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents RecordGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TypeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CommentEdit As DevExpress.XtraEditors.MemoEdit

    ''' <summary>
    ''' Runs after the form has closed: it persists the window bounds, refreshes the search lookups
    ''' when they exist, and removes this instance from ServiceRegistry, undoing the registration
    ''' made in OnFormLoad.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If _searchLookUpEdit4 IsNot Nothing Then GridHelper.RefreshSearchLookUpValue(_searchLookUpEdit4)
            If _repositorySearchLookUp IsNot Nothing Then GridHelper.InitSearchLookUpRepository(_repositorySearchLookUp)
            ServiceRegistry.SetDataBrowserForm(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' _boolFlag5 is set when loading refused access, so that forced close skips the
            ' unsaved-changes prompt.
            If _boolFlag5 Then Return
            ' _isSaved is set when the schema could not be read, which also closes without asking.
            If _isSaved Then Return
            If _isDirty Then
                ' Button2 (No) is the default, so pressing Enter discards the edits rather than
                ' saving or cancelling; choosing No falls through and the form closes.
                Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' Failed validation cancels the close before any save is attempted, keeping
                    ' the user on the form.
                    If Not ValidateRequiredFields() Then
                        e.Cancel = True
                        Return
                    End If
                    ReloadForm(Nothing, Nothing)
                    ' A save that failed leaves _isDirty set, so the form stays open with the edits.
                    If _isDirty Then e.Cancel = True
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Access is checked against feature 8; when refused, the splash screen is closed first
            ' so the message box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(8) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                _boolFlag5 = True
                Me.Close()
            End If
            ' A second check for feature 8 only hides FeatureBarItem in the normal layout, but in
            ' compact mode it also closes the form.
            If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144247524)) Then
                FeatureBarItem.Visibility = BarItemVisibility.Never
                If _compactMode Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(8) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    _boolFlag5 = True
                    Me.Close()
                End If
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The schema drives everything after it; without column names there is nothing to
            ' bind, so the form sets _isSaved and closes, and the Finally block still restores the
            ' cursor.
            _reportOptions = DataAccess2.GetTableSchema(_keyText)
            If _reportOptions.ColumnNames Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                _isSaved = True
                Me.Close()
                Return
            End If
            _keyColumn = CallerVerifier.GetString2(-1144101327)
            ' _controlList fixes the slot count: the three arrays below are created with exactly
            ' _controlList.Count blank entries so index i in each lines up with control i.
            _controlList = GridHelper.CollectFormControls(Me, _reportOptions)
            ServiceRegistry.SetDataBrowserForm(Me)
            ' Restores saved bounds, passing 1110 by 620 as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 1110S, 620S)
            If _hasOwnerForm Then
                ' Placing after RestoreFormBounds overrides the restored position: an owner at
                ' (100, 50) puts this form at (130, 80).
                Me.Left = _owner.Left + 30
                Me.Top = _owner.Top + 30
            End If
            ConfigureEditors()
            ClearFields()
            UpdateVisibility()
            ApplyNewRecordDefaults()
            _fieldNames = DataAccess.CreateBlankStrings(_controlList.Count)
            _itemList1 = DataAccess.CreateBlankStrings(_controlList.Count)
            _fieldValues = DataAccess.CreateBlankStrings(_controlList.Count)
            _sourceText = SqlClauseBuilder.BuildArrayValueList(_keyText, _reportOptions.ColumnNames, True)
            ' Compact mode only sets captions and shows no record; otherwise the record in
            ' _currentId is loaded immediately.
            If _compactMode Then
                Me.Text = CallerVerifier.GetString2(-1144464016)
                TitleBarItem.Caption = CallerVerifier.GetString2(-1144025067)
            Else
                TitleBarItem.Caption = CallerVerifier.GetString2(-1144025067)
                ShowRecord(_currentId)
            End If
            ResetErrorState()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        Finally
            ' These steps sit in Finally so they run on the early schema-failure return and after
            ' exceptions too.
            TertiaryTabPage.Visible = False
            QuaternaryTabPage.Visible = False
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            _downloadFolder = AppHelper.GetOrCreateFolder()
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Clears the editors, then reads the row whose key column equals recordId into _fieldValues
    ''' and distributes those values to the controls in _controlList order.
    ''' </summary>
    Private Sub ShowRecord(recordId As Integer)
        Try
            ClearFields()
            _currentId = recordId
            ' The title is set here from the cleared editor and set again by RefreshTitle once the
            ' record is loaded.
            Me.Text = CallerVerifier.GetString2(-1144464081) & PrimaryTextEdit.Text
            DataAccess2.FillControlsFromReader(_fieldValues, _sourceText, _keyColumn, CInt(_currentId.ToString()), String.Empty, 16S, Nothing)
            ' _boolFlag3 is raised only while loaded values are pushed into controls and the
            ' lookup handler is run, and is lowered right after.
            _boolFlag3 = True
            GridHelper.FillControlValues(0, Me, _controlList, _fieldValues)
            LoadFromJson()
            OnItemLookupChanged(Nothing, Nothing)
            _boolFlag3 = False
            RefreshTitle()
            ' Counters are refreshed only when a grid view is attached.
            If _gridView IsNot Nothing Then UpdateCounters()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString(), 10000)
        Finally
            ' Clearing _isDirty in Finally marks the shown record as unchanged even if loading
            ' failed, so closing right after does not prompt.
            _isDirty = False
        End Try
    End Sub

    Private Sub UpdateCounters()
        Try
            If _gridView Is Nothing Then
                RecordCountBarItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                StatusStaticItemTwo.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                ' RowCount is substituted into the translated format text.
                RecordCountBarItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), _gridView.RowCount)
                ' FocusedRowHandle is zero-based, so adding one gives the position shown to the
                ' user: handle 0 reads as 1.
                StatusStaticItemTwo.Caption = (_gridView.FocusedRowHandle + 1).ToString()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshTitle()
        Try
            Me.Text = CallerVerifier.GetString2(-1144464081) & PrimaryTextEdit.Text
            ReloadData()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ReloadData()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateVisibility()
        Try
            ' Compact mode hides OctonaryBarButton and SecondaryBar.
            OctonaryBarButton.Visibility = If(_compactMode, BarItemVisibility.Never, BarItemVisibility.Always)
            SecondaryBar.Visible = Not _compactMode
            ' Bar items are hidden only when both the grid control and the grid view are absent;
            ' either one being present shows them.
            If _gridControl Is Nothing And _gridView Is Nothing Then SetBarItemsVisibility(False) Else SetBarItemsVisibility(True)
        Catch ex As Exception
        End Try
    End Sub
End Class
