' Runs the load and close lifecycle of an editor form that works on a main grid and a detail grid.
' LoadForm checks access, loads three table schemas, configures masks, captions and visibility,
' sizes the per-column and per-control string lists, then either prepares a new record or shows
' `_currentId`. OnFormClosing uses HasUnsavedChanges to decide whether to ask about saving, and
' OnFormClosed saves the window bounds, pushes the edited id back into the search lookup and
' unregisters the form from ServiceRegistry. The flags `Flag8` and `_skipClosePrompt`, set when
' loading aborts, tell the closing handler to skip the prompt.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets handler methods on this class attach to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents headerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents infoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents customerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents activeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents saveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents newItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents refreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents totalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents menuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents printItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents enabledCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents noteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents regionLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' UpdateControlVisibility hides okButton and cancelButton2 unless exactly one filter is active
    ''' and DataAccess reports a dirty state.
    ''' </summary>
    Friend WithEvents okButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cancelButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents exportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents importItem As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Runs after the close has gone through. Any exception ends the handler quietly, so the steps
    ''' after a failing step are skipped without stopping the close.
    ''' </summary>
    Private Overloads Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' The lookup is refreshed before EditValue is set, so the id can be found among its
            ' values. For example, with `_selectRecordOnClose` set and `_currentId` = 17, the
            ' lookup ends up selecting 17. An id of 0 or less leaves the selection as the refresh
            ' left it.
            If SearchLookUp1 IsNot Nothing Then
                GridHelper.RefreshSearchLookUpValue(SearchLookUp1)
                If _selectRecordOnClose Then
                    If _currentId > 0 Then
                        SearchLookUp1.EditValue = _currentId
                    End If
                End If
            End If
            If RepositorySearchLookUp1 IsNot Nothing Then
                GridHelper.InitSearchLookUpRepository(RepositorySearchLookUp1)
            End If
            ' Undoes the SetEntryEditorForm2(Me) call made in LoadForm.
            ServiceRegistry.SetEntryEditorForm2(Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Checks, in order, the dirty flag, main-grid row states, main deletions, detail-grid row
    ''' states and detail deletions, and returns True at the first hit. The loops reuse the shared
    ''' `_currentRow` field, so after a call it holds the last row examined. If an exception is
    ''' thrown, the function falls through and returns False.
    ''' </summary>
    Private Function HasUnsavedChanges() As Boolean
        Try
            If _isDirty Then
                Return True
            End If
            Dim j As Integer
            Dim i As Integer
            Dim rowCount As Integer = MainGridView.DataRowCount
            For i = 0 To rowCount - 1
                ' Only Added, Modified or Deleted states count as changes. A grid with zero rows
                ' skips its loop.
                _currentRow = CType(MainGridView, ColumnView).GetDataRow(i)
                If _currentRow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            ' A non-empty _mainDeletedKeys counts as a pending change even when every main-grid row is
            ' Unchanged.
            If _mainDeletedKeys.Count > 0 Then
                Return True
            End If
            rowCount = CType(DetailGridView, ColumnView).DataRowCount
            For j = 0 To rowCount - 1
                _currentRow = CType(DetailGridView, ColumnView).GetDataRow(j)
                If _currentRow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            If _detailDeletedKeys.Count > 0 Then
                Return True
            End If
            Return False
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Outcomes of the prompt: Yes validates and then saves before the close continues, Cancel
    ''' keeps the form open, and No closes the form and discards the edits.
    ''' </summary>
    Private Overloads Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Flag8 is set when the access check in LoadForm fails and _skipClosePrompt when the schema has
            ' no columns. Both close the form before anything could be edited, so the
            ' unsaved-changes prompt is skipped.
            If Flag8 Then Return
            If _skipClosePrompt Then Return
            If HasUnsavedChanges() Then
                ' The dialog's default button is the second one, No.
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = vbYes Then
                    ' If validation fails, the close is cancelled so the user can correct the
                    ' inputs instead of losing them.
                    If Not ValidateInputs() Then
                        e.Cancel = True
                        Return
                    End If
                    SaveChanges(Nothing, Nothing)
                ElseIf result = vbCancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This method only ever hides controls and never shows them again, so it relies on the
    ''' designer's default visibility. LoadForm calls it once, before the schema loads.
    ''' </summary>
    Private Sub UpdateControlVisibility()
        Try
            If Not MainMenuHelper.IsFeatureAllowed(211, CallerVerifier.GetString2(-1144247508)) Then
                Label8.Visible = False
                Text6Edit.Visible = False
                Group1.Visible = False
                FeatureGroup.Visible = False
            End If
            ' The buttons stay visible only when both conditions hold, for example one active
            ' filter with DataAccess dirty. Two filters, or a clean state, hides both.
            If Not (FormLauncher.ActiveFilterCount = 1 And DataAccess.IsDirty) Then
                okButton.Visible = False
                cancelButton2.Visible = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each field goes through ApplyPasswordPolicy with the same `isEditable` value, the feature
    ''' flag of its group, and the negation of GetCheckBox1's checked state. Several fields share a
    ''' flag, for example all fields passed FeatureThreeEnabled. LoadForm's Finally calls this with
    ''' IsConfigured, so on that path `isEditable` past the early return is True whenever
    ''' IsConfigured reads the same both times.
    ''' </summary>
    Private Sub ApplyEditState(ByVal isEditable As Boolean)
        Try
            If Not MainMenuHelper.IsConfigured Then Return
            AppHelper.ApplyPasswordPolicy(TextEdit23, isEditable, MainMenuHelper.FeatureOneEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(TextEdit27, isEditable, MainMenuHelper.FeatureTwoEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(GetText07(), isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit1, isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(GetComboBox01(), isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(GetFilterComboBox(), isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit2, isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(Text5Edit, isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(GetSearchBox(), isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(GetTextBox1(), isEditable, MainMenuHelper.FeatureThreeEnabled, Not GetCheckBox1().Checked)
            ' With a trial license and the checkbox unchecked, both controls are forced visible.
            ' Otherwise each is shown only when its feature is disabled. For example,
            ' FeatureThreeEnabled = True hides Group2.
            If MainMenuHelper.IsTrialLicense And Not GetCheckBox1().Checked Then
                Group2.Visible = True
                Button4.Visible = True
            Else
                Group2.Visible = Not MainMenuHelper.FeatureThreeEnabled
                Button4.Visible = Not MainMenuHelper.FeatureSevenEnabled
            End If
            AppHelper.ApplyPasswordPolicy(FieldEdit3, isEditable, MainMenuHelper.FeatureFourEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit4, isEditable, MainMenuHelper.FeatureFourEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit5, isEditable, MainMenuHelper.FeatureFourEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(Text04, isEditable, MainMenuHelper.FeatureFourEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(TextEdit45, isEditable, MainMenuHelper.FeatureFourEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit6, isEditable, MainMenuHelper.FeatureFiveEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(TextEdit51, isEditable, MainMenuHelper.FeatureSixEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit7, isEditable, MainMenuHelper.FeatureSevenEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(TextEdit54, isEditable, MainMenuHelper.FeatureEightEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit8, isEditable, MainMenuHelper.FeatureEightEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(Text3Edit, isEditable, MainMenuHelper.FeatureNineEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(Text2Edit, isEditable, MainMenuHelper.FeatureTenEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FilterBox, isEditable, MainMenuHelper.FeatureElevenEnabled, Not GetCheckBox1().Checked)
            AppHelper.ApplyPasswordPolicy(FieldEdit9, isEditable, MainMenuHelper.FeatureTwelveEnabled, Not GetCheckBox1().Checked)
        Catch ex As Exception
            ' Failures are reported as a timed alert, 10000 being passed to ShowTimedAlert, rather
            ' than thrown to the caller.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142105543) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The outer Finally runs on every path, including the early Close-and-Return exits. So edit
    ''' state, menu clearing, translation and cursor reset happen even when access is denied or the
    ''' schema is missing.
    ''' </summary>
    Private Sub LoadForm(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Try
                ' The first check denies the form outright. The second check, with another string,
                ' only hides CommandButton20 for existing records and refuses new ones.
                If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144247508)) Then
                    ' The splash screen is closed before the error box so the message is not
                    ' hidden behind it.
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 1 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Flag8 = True
                    Close()
                    Return
                End If
                ' For example, an existing record opened without this permission loads normally
                ' but without CommandButton20.
                If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144247524)) Then
                    CommandButton20.Visibility = BarItemVisibility.Never
                    If _isNewRecord Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 1 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Flag8 = True
                        Close()
                        Return
                    End If
                End If
                BaseCaption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023130))
                UpdateControlVisibility()
                Cursor = Cursors.WaitCursor
                _tableColumns = DataAccess2.GetTableSchema(_tableName)
                If _tableColumns.Columns Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' _skipClosePrompt stops OnFormClosing from prompting on a form that never loaded its
                    ' schema.
                    _skipClosePrompt = True
                    Close()
                    Return
                End If
                _keyColumn = CallerVerifier.GetString2(-1144101327)
                ' _formControls sets the sizes of StringList2, StringList1 and StringList3 further
                ' down, so it must be built first.
                _formControls = GridHelper.CollectFormControls(Me, _tableColumns)
                ' Registration happens only after the schema check passes, so forms that abort
                ' earlier are never registered. OnFormClosed clears the registration in all cases.
                ServiceRegistry.SetEntryEditorForm2(Me)
                FormLauncher.RestoreFormBounds(Me, 990, 515)
                ' This sets only Enabled. ApplyEditState in the Finally block later decides
                ' Button4's visibility.
                Button4.Enabled = FormLauncher.IsDirty

                ' Every SetColumnLayoutValue call below takes `_mainColumns`, so they must follow
                ' this schema load.
                _mainColumns = DataAccess2.GetTableSchema(_mainTable)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117404), CallerVerifier.GetString2(-1144118336), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144181384), CallerVerifier.GetString2(-1144234784), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117398), CallerVerifier.GetString2(-1144817395), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117424), CallerVerifier.GetString2(-1144328533), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117386), CallerVerifier.GetString2(-1144672855), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117435), CallerVerifier.GetString2(-1144181396), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144098548), CallerVerifier.GetString2(-1142105589), _mainColumns)

                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144907162), _mainColumns)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1142105118), _mainColumns)

                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144118496), CallerVerifier.GetString2(-1142105149), _mainColumns)


                ' Both StringList9 and StringList15 are reset to a single entry built from the
                ' same string.
                StringList9.Clear()
                StringList9.Add(CallerVerifier.GetString2(-1144216835))
                ' These lists hold one blank entry per column of _mainColumns and must be rebuilt whenever
                ' _mainColumns changes.
                StringList4 = DataAccess.CreateBlankStrings(_mainColumns.Columns.Count)
                StringList5 = DataAccess.CreateBlankStrings(_mainColumns.Columns.Count)

                _detailColumns = DataAccess2.GetTableSchema(_detailTable)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144484059), CallerVerifier.GetString2(-1144228702), _detailColumns)
                StringList15.Clear()
                StringList15.Add(CallerVerifier.GetString2(-1144216835))
                ' These lists hold one blank entry per column of _detailColumns, matching the _mainColumns lists
                ' above.
                StringList11 = DataAccess.CreateBlankStrings(_detailColumns.Columns.Count)
                StringList12 = DataAccess.CreateBlankStrings(_detailColumns.Columns.Count)


                If _offsetFromOwner Then
                    ' With _offsetFromOwner set, the form is placed 30 pixels right of and below ParentForm.
                    Left = ParentForm.Left + 30
                    Top = ParentForm.Top + 30
                End If

                ' The mask is a fixed prefix plus the stored setting. When the setting is empty,
                ' ProfileName is used instead, and when that is also empty, the designer's mask is
                ' left unchanged.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142996809), String.Empty) <> String.Empty Then
                    Text4Edit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142996809), String.Empty)
                    Text4Edit.Properties.Mask.MaskType = MaskType.Simple
                Else
                    If MainMenuHelper.ProfileName.Length > 0 Then
                        Text4Edit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ProfileName
                        Text4Edit.Properties.Mask.MaskType = MaskType.Simple
                    End If
                End If

                ' This follows the same precedence as Text4Edit, falling back to ApplicationPath.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty) <> String.Empty Then
                    Text06.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty)
                    Text06.Properties.Mask.MaskType = MaskType.Simple
                Else
                    If MainMenuHelper.ApplicationPath.Length > 0 Then
                        Text06.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ApplicationPath
                        Text06.Properties.Mask.MaskType = MaskType.Simple
                    End If
                End If


                ' The setting defaults to False, so `hasEditMask` becomes True only when the
                ' stored value equals 1. Nothing here sets it back to False.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142105172), False) = 1 Then hasEditMask = True

                ' An empty value hides the paired control, not the label itself. For example, an
                ' empty ContactEmail leaves SortLabel visible but hides SortLookup.
                SortLabel.Text = FormLauncher.ContactEmail
                If SortLabel.Text.Length = 0 Then
                    SortLookup.Visible = False
                End If

                ViewLabel.Text = FormLauncher.ContactPhone
                If ViewLabel.Text.Length = 0 Then
                    SortBox.Visible = False
                End If

                PageLabel.Text = FormLauncher.AddressLine
                If PageLabel.Text.Length = 0 Then
                    PageBox.Visible = False
                End If

                ' Bar items whose caption would be empty are removed from view with
                ' BarItemVisibility.Never.
                BarButton01.Caption = FormLauncher.CustomerCode
                If BarButton01.Caption.Length = 0 Then
                    BarButton01.Visibility = BarItemVisibility.Never
                End If

                BarButton05.Caption = FormLauncher.CustomerName
                If BarButton05.Caption.Length = 0 Then
                    BarButton05.Visibility = BarItemVisibility.Never
                End If

                ' These four calls run before the control-sized lists are created and before the
                ' record is shown.
                ApplyFieldTags()
                ClearInputs()
                UpdateVisibility()
                LoadDefaults()

                ' Each of these lists has one blank slot per control collected in `_formControls`.
                StringList2 = DataAccess.CreateBlankStrings(_formControls.Count)
                StringList1 = DataAccess.CreateBlankStrings(_formControls.Count)
                StringList3 = DataAccess.CreateBlankStrings(_formControls.Count)

                ' _selectSql depends on the columns of _tableColumns, so it must follow the schema load.
                _selectSql = SqlClauseBuilder.BuildArrayValueList(_tableName, _tableColumns.Columns, True)

                ' The check state is read from settings, and it is checked when no value has been
                ' stored.
                GetBarCheck01().Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144247033), True))

                ' SubMenu1 is only ever shown here, when the page size is positive and DataAccess
                ' is dirty. It is never hidden.
                If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then
                    SubMenu1.Visibility = BarItemVisibility.Always
                End If


                ' Both branches give CommandButton8 the same caption. Only new records get the
                ' translated title and filter reset, and only existing ones load `_currentId`
                ' through ShowRecord. LockReadOnlyControls follows in either case.
                If _isNewRecord Then
                    Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142996837))
                    CommandButton8.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    ResetFilterLists()
                Else
                    CommandButton8.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    ShowRecord(_currentId)
                End If
                LockReadOnlyControls()

            Catch ex As Exception
                ' Errors from the inner block are reported as a timed alert, and the Finally block
                ' still restores the form state.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142105207) & ex.Message.ToString(), 10000)
            End Try
        Finally
            ' These steps run after all captions and Text values above have been assigned.
            ApplyEditState(MainMenuHelper.IsConfigured)
            CType(ViewMenu, BarLinkContainerItem).ClearLinks()
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            ' This restores the arrow cursor even when loading threw after the wait cursor was
            ' set.
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Both lists end with exactly one entry: the current id as text when it is positive (42
    ''' becomes "42"), otherwise a fixed placeholder string.
    ''' </summary>
    Private Sub ResetFilterLists()
        StringList10.Clear()
        StringList16.Clear()
        If _currentId > 0 Then
            StringList10.Add(CStr(_currentId))
            StringList16.Add(CStr(_currentId))
        Else
            StringList10.Add(CallerVerifier.GetString2(-1144246573))
            StringList16.Add(CallerVerifier.GetString2(-1144246573))
        End If
    End Sub

End Class
