' Builds this editor's view menu from database rows, opens related windows, dialers and external
' programs for the current record, and tracks unsaved edits. LoadMenuItems runs a category query
' and then a title query. Each category becomes a submenu whose Name is a fixed prefix plus the
' uppercased value. Each title row finds its parent by rebuilding that same name, so categories
' must be loaded first. Most actions require _currentId above zero and show a wait form that their
' Finally block closes. Many change handlers set _isDirty, and SaveAndRefreshRecord clears it
' after a successful save of a new record.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditorForm2
    Inherits XtraForm

    ''' <summary>
    ''' Chooses the reader type from DataAccess.IsDirty. When it is set, the SQL Server reader comes
    ''' from DataAccess; otherwise the OleDb reader comes from DataAccess2. Both branches then build
    ''' the same two menu levels. The query text is kept in the shared DataAccess.ControlTypeName
    ''' property, so each query overwrites the previous one there.
    ''' </summary>
    Private Sub LoadMenuItems()

        Try

            ' The wait form is closed in the Finally block whether or not a query fails. The empty
            ' Catch discards errors, so menu items added before a failure stay on the menu.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The category query embeds _currentId between two fixed strings. Both branches read
            ' this text for their first query.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142116849) & _currentId & CallerVerifier.GetString2(-1144194610)

            Dim dr As SqlClient.SqlDataReader
            Dim dr2 As OleDb.OleDbDataReader

            If DataAccess.IsDirty Then

                'Kategorije
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                ' Rows whose first column is blank or whitespace are skipped. For a value "tools",
                ' the caption and Tag become "TOOLS" and the Name becomes the prefix plus "TOOLS".
                ' Each row adds its own submenu, even when values repeat.
                If dr.HasRows Then
                    Do While dr.Read
                        If (dr(0).ToString.Trim.Length > 0) Then
                            Dim MyKatgorija As New BarSubItem(MainBarManager, dr(0).ToString.ToUpper)
                            MyKatgorija.Name = CallerVerifier.GetString2(-1144194661) & dr(0).ToString.ToUpper
                            MainBarManager.Items.Add(MyKatgorija)
                            ViewMenu.ItemLinks.Add(MyKatgorija)
                            MyKatgorija.PaintStyle = BarItemPaintStyle.CaptionGlyph
                            MyKatgorija.Glyph = ImageResources.BitmapResource079()
                            MyKatgorija.Tag = dr(0).ToString.ToUpper
                        End If
                    Loop
                End If
                ' The reader is closed before dr is reused for the title query.
                dr.Close()

                'Naslovi
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142116361) & _currentId & CallerVerifier.GetString2(-1144100262)

                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                If dr.HasRows Then
                    Do While dr.Read
                        ' In a title row, column 0 follows a fixed caption prefix, column 1
                        ' becomes the Tag that LaunchProcessFromItem starts, and column 2 names
                        ' the parent category.
                        Dim MyElement As New BarButtonItem(MainBarManager, CallerVerifier.GetString2(-1144194814) & dr(0))
                        MainBarManager.Items.Add(MyElement)
                        Dim ElementParent As BarSubItem
                        ' A DBNull in column 2 converts to an empty string, so titles with no
                        ' category attach directly to ViewMenu.
                        If dr(2).ToString.Length = 0 Then
                            ElementParent = ViewMenu
                        Else
                            ElementParent = CType(MainBarManager.Items(CallerVerifier.GetString2(-1144194661) & dr(2).ToString.ToUpper), BarSubItem)
                        End If
                        ElementParent.ItemLinks.Add(MyElement)
                        MyElement.PaintStyle = BarItemPaintStyle.CaptionGlyph
                        MyElement.Glyph = ImageResources.GetBitmap1214()
                        MyElement.Tag = dr(1)
                        ' Every title button shares one click handler, which reads the button's
                        ' Tag to decide what to launch.
                        AddHandler MyElement.ItemClick, AddressOf Me.LaunchProcessFromItem
                    Loop
                End If
                dr.Close()

            Else
                'Kategorije
                dr2 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)

                If dr2.HasRows Then
                    Do While dr2.Read
                        If (dr2(0).ToString.Trim.Length > 0) Then
                            Dim MyKatgorija As New BarSubItem(MainBarManager, dr2(0).ToString.ToUpper)
                            MyKatgorija.Name = CallerVerifier.GetString2(-1144194661) & dr2(0).ToString.ToUpper
                            MainBarManager.Items.Add(MyKatgorija)
                            ViewMenu.ItemLinks.Add(MyKatgorija)
                            MyKatgorija.PaintStyle = BarItemPaintStyle.CaptionGlyph
                            MyKatgorija.Glyph = ImageResources.BitmapResource079()
                            MyKatgorija.Tag = dr2(0).ToString.ToUpper
                        End If
                    Loop
                End If
                dr2.Close()

                'Naslovi
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142116361) & _currentId & CallerVerifier.GetString2(-1144100262)

                dr2 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)

                If dr2.HasRows Then
                    Do While dr2.Read
                        Dim MyElement As New BarButtonItem(MainBarManager, CallerVerifier.GetString2(-1144194814) & dr2(0))
                        MainBarManager.Items.Add(MyElement)
                        Dim ElementParent As BarSubItem
                        If dr2(2).ToString.Length = 0 Then
                            ElementParent = ViewMenu
                        Else
                            ElementParent = CType(MainBarManager.Items(CallerVerifier.GetString2(-1144194661) & dr2(2).ToString.ToUpper), BarSubItem)
                        End If
                        ElementParent.ItemLinks.Add(MyElement)
                        MyElement.PaintStyle = BarItemPaintStyle.CaptionGlyph
                        MyElement.Glyph = ImageResources.GetBitmap1214()
                        MyElement.Tag = dr2(1)
                        AddHandler MyElement.ItemClick, AddressOf Me.LaunchProcessFromItem
                    Loop
                End If
                dr2.Close()
            End If

        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Starts whatever column 1 of the title row held, passing the button's Tag to Process.Start.
    ''' If that fails, the Catch shows the message box before Finally closes the wait form, so the
    ''' wait form is still up while the error is shown.
    ''' </summary>
    Private Sub LaunchProcessFromItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim MyItem As BarButtonItem = CType(e.Item, BarButtonItem)
            Process.Start(MyItem.Tag)

            SplashScreenManager.CloseForm(False)

        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144843453) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Activated fires each time the form gains focus. The menu is rebuilt only for a loaded record
    ''' whose ViewMenu shows no links, which keeps items from being added again on every activation.
    ''' The plain And evaluates HasNoVisibleLinks even when _currentId is zero.
    ''' </summary>
    Private Sub OnActivatedRefreshMenu(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If (_currentId > 0 And AppHelper.HasNoVisibleLinks(ViewMenu)) Then
            LoadMenuItems()
        End If
    End Sub

    ''' <summary>
    ''' This and the other MarkDirty handlers only set _isDirty. Within this code, the flag is
    ''' cleared only after TrySave succeeds in SaveAndRefreshRecord.
    ''' </summary>
    Private Sub MarkDirtyOnTextChanged2(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnSelectionChanged2(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnCheckChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Does nothing for a record id of zero. Otherwise it sends the amount notice first and then
    ''' loads a decimal total, from a query ending in the record id, into the total box.
    ''' </summary>
    Private Sub LoadSelectedRecordDetail(ByVal sender As Object, ByVal e As EventArgs)
        If _currentId = 0 Then Exit Sub
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            SalesReports.SendAmountNotice(_currentId)
            GetTotalBox().EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144848180) & _currentId)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142116506) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub MarkDirtyOnValueChanged2(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnDateChanged2(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnNumberChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' A new DataGridForm20 is created only when ActivateOwnedForm returns False for the given
    ''' name. The window caption fills a translated format string with Text4Edit.Text. Errors are
    ''' discarded, and the wait form still closes in Finally.
    ''' </summary>
    Private Sub OpenDetailReportWindow(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If (_currentId > 0) Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144906895)) Then
                    Dim MyForma As New DataGridForm20(CallerVerifier.GetString2(-1144101327), String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142116494)), Text4Edit.Text), CStr(_currentId), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                    Me.AddOwnedForm(MyForma)
                    MyForma.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a modeless, owned snippet editor seeded with TextEdit54's text. No record id is needed
    ''' and no wait form is shown.
    ''' </summary>
    Private Sub OpenTextForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New SnippetEditorForm(TextEdit54.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1142116553)), String.Empty, True, String.Empty, String.Empty, String.Empty)
        Me.AddOwnedForm(MyForm)
        MyForm.Show()
    End Sub

    Private Sub SelectAndApplyItems(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If (_currentId > 0) Then
                ' The report list has to be opened before its editors are set, because RecordEditForm5's
                ' editors are read from the registry right after this call.
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
                ' CategoryLookUp2 receives FormLauncher.LineCount as read after OpenReportList has
                ' returned.
                ServiceRegistry.GetRecordEditForm5().CategoryLookUp2.EditValue = FormLauncher.LineCount
                ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue = _currentId
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a print preview captioned with a translated prefix plus Text4Edit.Text. Its query
    ''' embeds the record id between two fixed strings.
    ''' </summary>
    Private Sub ShowInfoDialog(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If (_currentId > 0) Then
            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142116124)) & Text4Edit.Text, CallerVerifier.GetString2(-1142116187) & _currentId.ToString & CallerVerifier.GetString2(-1144100262), True, False, False, False, True)
        End If
    End Sub

    Private Sub MarkDirtyOnGridChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Shows one glyph when GetBarCheck01 is checked and another when it is not, then refreshes the
    ''' bar captions so they match the new state.
    ''' </summary>
    Private Sub ToggleCheckedGlyph(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GetBarCheck01.CheckedChanged
        If GetBarCheck01().Checked Then
            GetBarCheck01().Glyph = ImageResources.GetBitmap0052()
        Else
            GetBarCheck01().Glyph = ImageResources.GetBitmap0042()
        End If
        UpdateBarCaptions()
    End Sub

    ''' <summary>
    ''' The filter form is shown before its input editor is filled, so PhoneEdit5's text lands in
    ''' the form that is already on screen.
    ''' </summary>
    Private Sub ShowFilterAndCopyText(ByVal sender As Object, ByVal e As EventArgs)
        AppHost.AppHost.GetFilterForm().Show()
        ServiceRegistry.GetComponent40().GetInputEdit().Text = PhoneEdit5.Text
    End Sub

    ''' <summary>
    ''' Same open-or-activate pattern as OpenDetailReportWindow, using RecordGridForm29 with
    ''' DateTime.MinValue as its last argument.
    ''' </summary>
    Private Sub OpenDetailWindow(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If (_currentId > 0) Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144348179)) Then
                    Dim MyForma As New RecordGridForm29(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144348215)) & Text4Edit.Text, CStr(_currentId), True, True, True, Nothing, True, String.Empty, DateTime.MinValue)
                    Me.AddOwnedForm(MyForma)
                    MyForma.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub MarkDirtyOnLookupChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnMemoChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnCheckedListChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenTextFormFromEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New SnippetEditorForm(NoteEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1142116553)), String.Empty, True, String.Empty, String.Empty, String.Empty)
        Me.AddOwnedForm(MyForm)
        MyForm.Show()
    End Sub

    Private Sub MarkDirtyOnRadioChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnTimeChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Same open-or-activate pattern, using RecordListForm6 and a translated caption prefix
    ''' followed by Text4Edit.Text.
    ''' </summary>
    Private Sub OpenFormWithCaption(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If (_currentId > 0) Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144906612)) Then
                    Dim MyForma As New RecordListForm6(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1142116214)) & Text4Edit.Text, CStr(_currentId), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                    Me.AddOwnedForm(MyForma)
                    MyForma.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same open-or-activate pattern, using RecordGridForm45. The record id is passed twice: once
    ''' as the third argument and again as the ninth.
    ''' </summary>
    Private Sub OpenFormWithNote(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If (_currentId > 0) Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144348254)) Then
                    Dim MyForma As New RecordGridForm45(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144348240)) & Text4Edit.Text, CStr(_currentId), True, True, True, Nothing, Nothing, CStr(_currentId), String.Empty, String.Empty)
                    Me.AddOwnedForm(MyForma)
                    MyForma.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike ShowInfoDialog, the query ends with the record id and has no closing string, and the
    ''' seventh argument to OpenPrintPreview is True.
    ''' </summary>
    Private Sub ShowMessageDialog(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If (_currentId > 0) Then
            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142116235)) & Text4Edit.Text, CallerVerifier.GetString2(-1142118587) & _currentId.ToString, True, False, True, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Each OpenViewerFrom handler opens a DialerForm with one editor's text and shows it modally.
    ''' The handler does not return until that dialog closes.
    ''' </summary>
    Private Sub OpenViewerFromFirstEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New DialerForm(PhoneEdit1.Text)
        Me.AddOwnedForm(MyForm)
        MyForm.ShowDialog()
    End Sub

    Private Sub OpenViewerFromSecondEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New DialerForm(PhoneEdit2.Text)
        Me.AddOwnedForm(MyForm)
        MyForm.ShowDialog()
    End Sub

    Private Sub OpenViewerFromThirdEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New DialerForm(PhoneEdit3.Text)
        Me.AddOwnedForm(MyForm)
        MyForm.ShowDialog()
    End Sub

    Private Sub OpenViewerFromFourthEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New DialerForm(Text04.Text)
        Me.AddOwnedForm(MyForm)
        MyForm.ShowDialog()
    End Sub

    Private Sub OpenViewerFromFifthEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New DialerForm(PhoneEdit5.Text)
        Me.AddOwnedForm(MyForm)
        MyForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' When Date02 is empty, LoadDateRange fills the range first. The Date02 and Date01 editors
    ''' themselves are then passed to DateRangeReportForm, in that order.
    ''' </summary>
    Private Sub OpenRecordEditor(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If (_currentId > 0) Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619174)) Then
                    If Date02.Text.Length = 0 Then
                        LoadDateRange(Nothing, Nothing)
                    End If
                    Dim MyForma As New DateRangeReportForm(CStr(_currentId), Date02, Date01)
                    Me.AddOwnedForm(MyForma)
                    MyForma.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenViewerFromSixthEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New DialerForm(TextEdit45.Text)
        Me.AddOwnedForm(MyForm)
        MyForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the same column of the focused contact row twice. A DBNull value shows a translated
    ''' alert for 10000 milliseconds instead of opening the dialer.
    ''' </summary>
    Private Sub OpenFocusedRowViewer(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If ContactGridView.GetRowCellValue(ContactGridView.FocusedRowHandle, ContactGridView.Columns(CallerVerifier.GetString2(-1144117424))) Is DBNull.Value Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142116308)), 10000)
            Else
                Dim MyForm As New DialerForm(CStr(ContactGridView.GetRowCellValue(ContactGridView.FocusedRowHandle, ContactGridView.Columns(CallerVerifier.GetString2(-1144117424)))))
                Me.AddOwnedForm(MyForm)
                MyForm.ShowDialog()
            End If
        Catch ex As Exception
            ' Any exception, including one from the CStr conversion, is reported as a
            ' 10000-millisecond alert rather than a message box.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenViewerFromSeventhEditor(ByVal sender As Object, ByVal e As EventArgs)
        Dim MyForm As New DialerForm(TextEdit51.Text)
        Me.AddOwnedForm(MyForm)
        MyForm.ShowDialog()
    End Sub

    Private Sub MarkDirtyOnFooterChanged(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' The export dialog is opened before BatchProcessForm2's record id editor is set, so the id goes into the
    ''' dialog that was just shown.
    ''' </summary>
    Private Sub ShowOptionsDialog(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            ' Runs only for a loaded record, and any error from the dialog or the registry lookup
            ' is discarded.
            If (_currentId > 0) Then
                FormLauncher.ShowExportDialog(Me)
                ServiceRegistry.GetBatchProcessForm2().ItemSearchLookUp.EditValue = _currentId
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same report list as SelectAndApplyItems but only sets the product lookup, leaving
    ''' the category untouched.
    ''' </summary>
    Private Sub ShowSearchDialog(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If (_currentId > 0) Then
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
                ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue = _currentId
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works in two phases. For a new record (id zero), it commits pending grid edits and calls
    ''' TrySave. It then checks _currentId again, so the second phase runs only when the id is above
    ''' zero by then. _savingRecord is True only during the first phase, and its Finally resets the
    ''' flag even when that phase fails.
    ''' </summary>
    Private Sub SaveAndRefreshRecord(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Try
                _savingRecord = True
                If _currentId = 0 Then
                    ' Closing the active cell editors first lets UpdateCurrentRow commit values
                    ' the user is still typing.
                    DetailGridView.CloseEditor()
                    ContactGridView.CloseEditor()
                    ' The plain And runs both UpdateCurrentRow calls even when the first returns
                    ' False. TrySave runs only when both succeed.
                    If ContactGridView.UpdateCurrentRow() And DetailGridView.UpdateCurrentRow() Then
                        If TrySave(True) Then
                            _isDirty = False
                        End If
                    End If
                End If
            Catch
            Finally
                _savingRecord = False
            End Try

            If _currentId > 0 Then
                ' Saves the record from the current editor texts. The lookup is then refreshed
                ' before the category id, read from a query embedding the record id, is assigned
                ' to it. ShowRecord reloads the record into the form.
                SaveRecord(_currentId, GetText07().Text, FieldEdit2.Text, GetFilterComboBox().Text, GetComboBox01().Text, FieldEdit5.Text, Text5Edit.Text, GetSearchBox().Text, GetTextBox1().Text, False, True)
                GridHelper.RefreshLookUpValue(CategoryLookUpEdit)
                CategoryLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142119363) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
                ShowRecord(_currentId)
            Else
                ' Reached when the record still has id zero after the first phase, for example
                ' when TrySave or a row commit failed.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142115893)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142116068) & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
