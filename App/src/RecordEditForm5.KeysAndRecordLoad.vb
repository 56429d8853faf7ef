' Handles the edit form's keyboard shortcuts, a batch row import, the save prompt on a bar button,
' and loading a selected product's data into fields and form state. HandleKeyDown maps key
' combinations to other form methods. LoadRecord builds one query from the product lookup's value
' and reads the first row through the SqlClient reader or the OleDb reader, depending on
' DataAccess.IsDirty. It then derives CategoryName, optionally rebinds lookups through
' ApplyFieldTags, and applies defaults. ClearTextFields resets six editors and is shared by
' LoadRecord and ApplyFieldTags. Each method catches its own errors and shows them as timed alerts
' instead of rethrowing.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read only by the Alt+Shift+X shortcut, which shows TotalSeconds rounded to 2 digits. For
    ''' example, 3.14159 seconds is shown as 3.14.
    ''' </summary>
    Private _loadDuration As TimeSpan
    ''' <summary>
    ''' Filled from the loaded product row. When no row is found or the product is invalid, it is
    ''' reset to False.
    ''' </summary>
    Public ItemFlag1 As Boolean
    ''' <summary>
    ''' Filled from the loaded product row. On the cleared paths it is reset to True, not False.
    ''' </summary>
    Public ItemFlag2 As Boolean

    ''' <summary>
    ''' KeyCode carries no modifier bits, so each combination is tested with e.Alt, e.Shift or
    ''' e.Control. The checks from F2 to Alt+Shift+R are independent Ifs, so several of them can run
    ''' for one key press. From F4 onward, an ElseIf chain runs only the first match. The F2 check
    ''' ignores modifiers, so Alt+F2 also shows the first tool form before the chain sends the
    ''' selected rows to the report.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Any exception thrown by a shortcut's target is shown for 10000 ms and swallowed, so the
        ' form stays open.
        Try
            If e.KeyCode = Keys.F2 Then
                AppHost.AppHost.GetFirstToolForm().Show(Me)
            End If

            If e.KeyCode = Keys.F11 Then
                AppHost.AppHost.GetSecondToolForm().Show(Me)
            End If

            If e.KeyCode = Keys.F9 Then
                ' The fixed value 6 is appended as text to the translated message.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(6), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If e.KeyCode = Keys.F5 Then
                OnNewItemClick(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F6 Then
                ' F6 and F7 both run the same save handler with no sender or arguments.
                OnSaveItemClickAsync(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F7 Then
                OnSaveItemClickAsync(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F8 Then
                OpenWindow()
            End If

            ' VB's And is not short-circuiting, but every operand here is a Boolean, so the result
            ' is a plain logical AND. Any other F10 combination falls to the ElseIf and opens the
            ' preview.
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                NinthBarButton2().Caption = CallerVerifier.GetString2(-1144743089)
                ' Setting _isNewRecord here changes how later code treats the current record,
                ' without any data being loaded.
                Me._isNewRecord = True
            ElseIf e.KeyCode = Keys.F10 Then
                ReportHelper.ShowControlPreview(Me, String.Empty)
            End If

            If e.KeyCode = Keys.Z And e.Alt And e.Shift Then
                ' Exit Sub ends the whole handler. Because the key is Z, none of the later checks
                ' could have matched anyway.
                If Me._selectedId = 0 Then
                    Exit Sub
                End If

                ' The SQL text is stored in the shared DataAccess.ControlTypeName, which
                ' LoadGridRows also overwrites with its own query. The value must be used right
                ' away, as the next line does.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142769615) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142769658), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142769181) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142769165), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142769192) & Me._selectedId.ToString & CallerVerifier.GetString2(-1144100262)
                XtraMessageBox.Show(DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName), TranslationModule.Translate(CallerVerifier.GetString2(-1142769255)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If e.KeyCode = Keys.P And e.Alt And e.Shift Then
                If Me._selectedId = 0 Then
                    Exit Sub
                End If

                ' The same IsDirty switch that picks the SqlClient or OleDb reader in LoadRecord
                ' selects the shorter query form here. Both forms end with _selectedId and the
                ' same closing text.
                If DataAccess.IsDirty Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142769336) & Me._selectedId.ToString & CallerVerifier.GetString2(-1144100262)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142769060) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142769141), CallerVerifier.GetString2(-1142768663)) & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142768665) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142768680), CallerVerifier.GetString2(-1142768663)) & CallerVerifier.GetString2(-1142769192) & Me._selectedId.ToString & CallerVerifier.GetString2(-1144100262)
                End If

                ' The dialog caption is built from a format string with Text05 as its only
                ' argument.
                XtraMessageBox.Show(DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName), String.Format(CallerVerifier.GetString2(-1142768707), Me.Text05), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If e.KeyCode = Keys.R And e.Alt And e.Shift Then
                Me.OpenRecordDetail()
            End If

            If e.KeyCode = Keys.F4 Then
                ' EditRow(-1) runs first in both cases. Then _isNewRecord2 decides between the row
                ' editor and the report with splash.
                EditRow(-1)
                If Me._isNewRecord2 Then
                    OpenRowEditor(-1)
                Else
                    Me.RunReportWithSplash()
                End If
            ElseIf e.KeyCode = Keys.C And e.Alt And e.Shift Then
                Call GridHelper.SetColumnsVisibility(MainGridView, True, False, True)
            ElseIf e.KeyCode = Keys.O And e.Control Then
                OpenRecordForm(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.I And e.Alt And e.Shift Then
                Me.RunBatchImport()
            ElseIf e.KeyCode = Keys.F3 And e.Alt Then
                CalculateDiscount(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F1 And e.Alt Then
                OpenSplitDialog(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F2 And e.Alt Then
                SendSelectedRowsToReport()
            ElseIf e.KeyCode = Keys.S And e.Alt And e.Shift Then
                ' The toggled value is concatenated as True or False into the alert text, which
                ' stays visible for 5000 ms.
                Me._skipRecalculation = Not Me._skipRecalculation
                Call GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142768742) & Me._skipRecalculation, 5000)
            ElseIf e.KeyCode = Keys.A And e.Alt And e.Shift Then
                ' LoadRecord() applies the default seller only while ActiveFilterCount is above
                ' zero, so this shortcut turns that step off for later loads.
                FormLauncher.ActiveFilterCount = 0
                Call GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142768831), 5000)
            ElseIf e.KeyCode = Keys.F3 Then
                Me.OpenDetailForm()
            ElseIf e.KeyCode = Keys.X And e.Alt And e.Shift Then
                ' The alert shows for 3000 ms over the main form, not over this one.
                GridHelper.ShowAlert(AppHost.AppHost.GetMainForm(), 3000, 0, CallerVerifier.GetString2(-1143076413), CallerVerifier.GetString2(-1143076470) & System.Math.Round(Me._loadDuration.TotalSeconds, 2).ToString & CallerVerifier.GetString2(-1143076509), ImageResources.BitmapResource001())
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a count, reads a list of ids limited by it, and appends one grid row per id while a
    ''' splash form and progress bar are shown.
    ''' </summary>
    Private Sub RunBatchImport()
        Try
            ' CInt throws on empty or non-numeric input, including the empty text InputBox returns
            ' on Cancel. The Catch then shows the error, and Finally still runs.
            Dim count As Integer = CInt(InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142768858)), TranslationModule.Translate(CallerVerifier.GetString2(-1142768891)), CallerVerifier.GetString2(-1144101506), 300, 300))
            ' The count is inserted into the query text, and the returned ids are processed in
            ' list order.
            Dim ids As List(Of Integer) = DataAccess2.ReadIntList(CallerVerifier.GetString2(-1142768438) & count.ToString & CallerVerifier.GetString2(-1142768424))
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            EditItem01().Visibility = BarItemVisibility.Always
            ' The progress range is 0 to ids.Count. EditValue tracks the current loop index.
            ProgressBar01().Maximum = ids.Count
            ProgressBar01().Minimum = 0
            ProgressBar01().PercentView = True
            EditItem01().EditValue = 0
            EditItem01().Caption = CallerVerifier.GetString2(-1143568547)
            For index = 0 To ids.Count - 1
                EditItem01().EditValue = index
                ' The loop runs on the UI thread, so Refresh is needed for the bar to repaint
                ' between rows.
                EditItem01().Refresh()
                ' Each id gets a separate value from GetRandomInRange(1, 5), passed as AppendRow's
                ' second argument together with -1.
                Dim randomValue As Integer = AppHelper.GetRandomInRange(1, 5)
                AppendRow(ids.Item(index), randomValue, -1)
            Next

            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142768501) & ex.Message.ToString, 10000)
        Finally
            ' Finally runs whether or not the loop finished. It closes the splash and hides the
            ' progress item even when reading the ids failed.
            SplashScreenManager.CloseForm(False)
            EditItem01().Visibility = BarItemVisibility.Never
        End Try
    End Sub

    ''' <summary>
    ''' The button stays disabled across the Await so a second click cannot start another save.
    ''' Finally re-enables it on every exit path.
    ''' </summary>
    Private Async Sub ConfirmSaveCurrent(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NinthBarButton2.ItemClick
        Try
            NinthBarButton2().Enabled = False
            If HasPendingChanges() Then
                ' MessageBoxDefaultButton.Button2 makes No the default answer. The DialogResult is
                ' compared as an Integer.
                Dim answer As Integer = CInt(XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144832530)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' If SaveRecordAsync returns False, the handler stops before the save item
                    ' handler or the linked record are reached.
                    If Not Await SaveRecordAsync() Then Exit Sub
                    OnSaveItemClickAsync(Nothing, Nothing)
                    ' The linked record opens only when FormLauncher.StatusFlag is 3, after the
                    ' save handler has been called.
                    If FormLauncher.StatusFlag = 3 Then OpenLinkedRecord2(Nothing, Nothing)
                ElseIf answer = Windows.Forms.DialogResult.No Then
                    ' No and Cancel both leave without saving or opening anything.
                    Exit Sub
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            Else
                ' With no pending changes, the entry detail opens directly, and the same
                ' StatusFlag 3 check follows.
                OpenEntryDetail()
                If FormLauncher.StatusFlag = 3 Then OpenLinkedRecord2(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144139920) & ex.Message.ToString, 10000)
        Finally
            NinthBarButton2().Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Takes the standard event signature so it can be attached to editor change events. It only
    ''' raises _isDirty.
    ''' </summary>
    Private Sub MarkDirty(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me._isDirty = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Event-signature overload, separate from the parameterless LoadRecord. It has three outcomes:
    ''' a row is found and fields are filled; no row is found, so fields are cleared and a warning
    ''' is shown; or the product is invalid, so fields are cleared without a message.
    ''' </summary>
    Private Sub LoadRecord(ByVal sender As Object, ByVal e As EventArgs)
        ' These resets run before the Try, so every outcome starts from zero amounts and counters.
        ' This includes a product lookup that is valid but has empty text, where nothing else is
        ' loaded.
        Me.Amount13 = 0
        Me.Amount14 = 0
        Me.Number16 = 0
        Me.Number17 = 0
        Me.Amount15 = 0
        Me.Flag28 = False
        Me._defaultAmount = 0
        Me.Amount17 = 0
        Me.DocumentKind = 0
        Me.Number20 = 0
        Me.Number18 = 0
        Try
            ' _isDirty is raised even when the product turns out invalid and the fields are only
            ' cleared.
            Me._isDirty = True
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp(), String.Empty, False, False) Then
                If ProductSearchLookUp().EditValue.ToString.Length > 0 Then
                    ' The product's EditValue is appended as text at the end of the query, and the
                    ' query is kept in _query.
                    Me._query = CallerVerifier.GetString2(-1144294668) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294767) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294840) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294854) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294453) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294468) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294504), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294559) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294628) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294182) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294223) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294271), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294289) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294329), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294356) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294382) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144293945) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293981), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294008) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294000), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294025) & ProductSearchLookUp().EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    ' Both reader branches assign the same fields in the same order. A field added
                    ' to one branch must be added to the other.
                    If DataAccess.IsDirty Then
                        Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Me._query, True)
                        ' Only the first row of the result is read.
                        If reader.HasRows() Then
                            reader.Read()
                            ' A conversion failure stops at the failing field. Fields assigned
                            ' before it keep their new values, later ones keep the reset or
                            ' previous values, and processing continues after the alert.
                            Try
                                ' CByte throws OverflowException for values below 0 or above 255,
                                ' and that exception lands in the inner Catch.
                                Me.CategoryCode = CByte(reader.Item(CallerVerifier.GetString2(-1144293758)))
                                Me.Amount13 = CDec(reader.Item(CallerVerifier.GetString2(-1144489327)))
                                Me.Amount14 = CDec(reader.Item(CallerVerifier.GetString2(-1143020600)))
                                Me._defaultAmount = CDec(reader.Item(CallerVerifier.GetString2(-1143020938)))
                                Me.Text04 = CStr(reader.Item(CallerVerifier.GetString2(-1143020957)))
                                Me.Number17 = CInt(reader.Item(CallerVerifier.GetString2(-1144293780)))
                                Me.Amount15 = CDec(reader.Item(CallerVerifier.GetString2(-1142768505)))
                                Me.Text03 = CStr(reader.Item(CallerVerifier.GetString2(-1144102463)))
                                DateTextEdit().Text = CStr(reader.Item(CallerVerifier.GetString2(-1144124964)))
                                InfoTextEdit().Text = CStr(reader.Item(CallerVerifier.GetString2(-1144489298)))
                                ContactTextEdit2().Text = CStr(reader.Item(CallerVerifier.GetString2(-1142995988)))
                                LocationTextEdit().Text = CStr(reader.Item(CallerVerifier.GetString2(-1144489263)))
                                Me.ItemFlag1 = CBool(reader.Item(CallerVerifier.GetString2(-1144913848)))
                                Me.Number16 = CInt(reader.Item(CallerVerifier.GetString2(-1144354951)))
                                Me.ItemFlag2 = CBool(reader.Item(CallerVerifier.GetString2(-1144913825)))
                                ' A stored 0 is mapped to DBNull.Value, so the lookup shows no
                                ' selection instead of looking for id 0.
                                If reader.Item(CallerVerifier.GetString2(-1142556146)) = 0 Then
                                    CategoryLookUp().EditValue = DBNull.Value
                                Else
                                    CategoryLookUp().EditValue = reader.Item(CallerVerifier.GetString2(-1142556146))
                                End If

                                Me.DocumentKind = CInt(reader.Item(CallerVerifier.GetString2(-1144293731)))
                                Me.Amount17 = CDec(reader.Item(CallerVerifier.GetString2(-1142768533)))
                                Me.Flag27 = CBool(reader.Item(CallerVerifier.GetString2(-1142768516)))
                                Me.Number20 = CInt(reader.Item(CallerVerifier.GetString2(-1143021028)))
                                ' Empty text gives 0. Otherwise Integer.Parse is used, so "42"
                                ' gives 42, and text such as "12a" throws into the inner Catch.
                                If reader.Item(CallerVerifier.GetString2(-1143020574)).ToString.Length = 0 Then
                                    Me.Number18 = 0
                                Else
                                    Me.Number18 = Integer.Parse(CStr(reader.Item(CallerVerifier.GetString2(-1143020574))))
                                End If
                            Catch
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                            End Try
                        Else
                            ' With no matching row, the fields are cleared, a warning is shown,
                            ' and Exit Sub skips naming and defaults. The Finally block still
                            ' refreshes captions and recalculates.
                            DateTextEdit().Text = String.Empty
                            Me.Text03 = String.Empty
                            InfoTextEdit().Text = String.Empty
                            ContactTextEdit2().Text = String.Empty
                            LocationTextEdit().Text = String.Empty
                            RemarkTextEdit().EditValue = 0R
                            GetTextBox1().EditValue = 0R
                            DetailLookUp().Properties.DataSource = Nothing
                            Me.CategoryCode = 0
                            Me.CategoryName = String.Empty
                            Me.ItemFlag1 = False
                            Me.ItemFlag2 = True
                            LookUp1.Properties.DataSource = Nothing
                            LookUp2.Properties.DataSource = Nothing
                            CategoryLookUp().EditValue = DBNull.Value
                            Me.DocumentKind = 0
                            Me.Amount17 = 0
                            Me.Text04 = String.Empty
                            Me.Flag27 = False
                            Me.Number20 = 0
                            Me.Number18 = 0
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        ' The reader is closed before UpdateDocumentName and the later steps run.
                        reader.Close()
                        reader = Nothing
                    Else
                        ' The OleDb branch mirrors the SqlClient branch above.
                        Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, Me._query, True)
                        If oleReader.HasRows() Then
                            oleReader.Read()
                            Try
                                Me.CategoryCode = CByte(oleReader.Item(CallerVerifier.GetString2(-1144293758)))
                                Me.Amount13 = CDec(oleReader.Item(CallerVerifier.GetString2(-1144489327)))
                                Me.Amount14 = CDec(oleReader.Item(CallerVerifier.GetString2(-1143020600)))
                                Me._defaultAmount = CDec(oleReader.Item(CallerVerifier.GetString2(-1143020938)))
                                Me.Text04 = CStr(oleReader.Item(CallerVerifier.GetString2(-1143020957)))
                                Me.Number17 = CInt(oleReader.Item(CallerVerifier.GetString2(-1144293780)))
                                Me.Amount15 = CDec(oleReader.Item(CallerVerifier.GetString2(-1142768505)))
                                ' This branch does not read Text03, so Text03 keeps whatever value
                                ' it held before the load.
                                DateTextEdit().Text = CStr(oleReader.Item(CallerVerifier.GetString2(-1144124964)))
                                InfoTextEdit().Text = CStr(oleReader.Item(CallerVerifier.GetString2(-1144489298)))
                                ContactTextEdit2().Text = CStr(oleReader.Item(CallerVerifier.GetString2(-1142995988)))
                                LocationTextEdit().Text = CStr(oleReader.Item(CallerVerifier.GetString2(-1144489263)))
                                Me.ItemFlag1 = CBool(oleReader.Item(CallerVerifier.GetString2(-1144913848)))
                                Me.Number16 = CInt(oleReader.Item(CallerVerifier.GetString2(-1144354951)))
                                Me.ItemFlag2 = CBool(oleReader.Item(CallerVerifier.GetString2(-1144913825)))
                                If oleReader.Item(CallerVerifier.GetString2(-1142556146)) = 0 Then
                                    CategoryLookUp().EditValue = DBNull.Value
                                Else
                                    CategoryLookUp().EditValue = oleReader.Item(CallerVerifier.GetString2(-1142556146))
                                End If

                                Me.DocumentKind = CInt(oleReader.Item(CallerVerifier.GetString2(-1144293731)))
                                Me.Amount17 = CDec(oleReader.Item(CallerVerifier.GetString2(-1142768533)))
                                Me.Flag27 = CBool(oleReader.Item(CallerVerifier.GetString2(-1142768516)))
                                Me.Number20 = CInt(oleReader.Item(CallerVerifier.GetString2(-1143021028)))
                                If oleReader.Item(CallerVerifier.GetString2(-1143020574)).ToString.Length = 0 Then
                                    Me.Number18 = 0
                                Else
                                    Me.Number18 = Integer.Parse(CStr(oleReader.Item(CallerVerifier.GetString2(-1143020574))))
                                End If
                            Catch
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                            End Try
                        Else
                            DateTextEdit().Text = String.Empty
                            Me.Text03 = String.Empty
                            InfoTextEdit().Text = String.Empty
                            ContactTextEdit2().Text = String.Empty
                            LocationTextEdit().Text = String.Empty
                            RemarkTextEdit().EditValue = 0R
                            GetTextBox1().EditValue = 0R
                            DetailLookUp().Properties.DataSource = Nothing
                            Me.CategoryCode = 0
                            Me.CategoryName = String.Empty
                            Me.ItemFlag1 = False
                            Me.ItemFlag2 = True
                            LookUp1.Properties.DataSource = Nothing
                            LookUp2.Properties.DataSource = Nothing
                            CategoryLookUp().EditValue = DBNull.Value
                            Me.DocumentKind = 0
                            Me.Amount17 = 0
                            Me.Text04 = String.Empty
                            Me.Flag27 = False
                            Me.Number20 = 0
                            Me.Number18 = 0
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        oleReader.Close()
                        oleReader = Nothing
                    End If

                    ' Runs only after a row was read, because the early Exit Sub branches bypass
                    ' it.
                    Call Me.UpdateDocumentName()
                    ' Codes 1, 2 and 3 each map to a fixed name. Any other code, such as 0 or 4,
                    ' leaves CategoryName as it was, since it is not reset at the top.
                    If Me.CategoryCode = 1 Then
                        Me.CategoryName = CallerVerifier.GetString2(-1144125052)
                    ElseIf Me.CategoryCode = 2 Then
                        Me.CategoryName = CallerVerifier.GetString2(-1144293521)
                    ElseIf Me.CategoryCode = 3 Then
                        Me.CategoryName = CallerVerifier.GetString2(-1144293512)
                    End If

                    ' Flag29 decides whether the three dependent lookups are rebound for the new
                    ' product.
                    If Me.Flag29 Then
                        Me.ApplyFieldTags()
                    End If

                    ' The amounts are copied into the editors only when Flag25 is False. The
                    ' second editor also requires the element at index 1 of FormLauncher.CodeChars
                    ' to match the given string.
                    If Not Me.Flag25 Then
                        RemarkTextEdit().EditValue = Me.Amount13
                        If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then GetTextBox1().EditValue = Me.Amount14
                    End If

                    ' Defaults are applied last, after all amounts and editor values from the row
                    ' are in place.
                    Me.ApplyDefaultValues()
                End If
            Else
                ' An invalid product clears the same fields as the no-row branches. It also clears
                ' _defaultAmount, Flag27 and the six text fields, and shows no message.
                DateTextEdit().Text = String.Empty
                Me.Text03 = String.Empty
                InfoTextEdit().Text = String.Empty
                ContactTextEdit2().Text = String.Empty
                LocationTextEdit().Text = String.Empty
                Me.Number20 = 0
                Me.Number18 = 0
                RemarkTextEdit().EditValue = 0R
                GetTextBox1().EditValue = 0R
                DetailLookUp().Properties.DataSource = Nothing
                Me.CategoryCode = 0
                Me.CategoryName = String.Empty
                Me.ItemFlag1 = False
                Me.ItemFlag2 = True
                Me._defaultAmount = 0
                Me.Flag27 = False
                LookUp1.Properties.DataSource = Nothing
                LookUp2.Properties.DataSource = Nothing
                Me.ClearTextFields()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142768562) & ex.Message.ToString, 10000)
        Finally
            ' Finally runs on every path, including the Exit Sub branches, so captions and amounts
            ' always reflect the current state.
            Me.RefreshColumnCaptions()
            Me.RecalculateAmounts()
        End Try
    End Sub

    ''' <summary>
    ''' Resets six text editors. Both the invalid-product branch of LoadRecord and ApplyFieldTags
    ''' call it before new data is shown.
    ''' </summary>
    Private Sub ClearTextFields()
        OwnerTextEdit().Text = String.Empty
        FieldTextEdit1().Text = String.Empty
        FieldTextEdit2().Text = String.Empty
        FieldTextEdit3().Text = String.Empty
        TextEditor04().Text = String.Empty
        FieldTextEdit4().Text = String.Empty
    End Sub

    ''' <summary>
    ''' Each lookup's Tag holds query text built from the current product value. BindLookUpFromFile
    ''' then binds the lookup from that Tag. Errors are swallowed, so a failure at DetailLookUp
    ''' leaves LookUp1 and LookUp2 unbound.
    ''' </summary>
    Private Sub ApplyFieldTags()
        Try
            Call ClearTextFields()
            DetailLookUp().Tag = CallerVerifier.GetString2(-1142104417) & ProductSearchLookUp().EditValue.ToString & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), String.Empty, False) & CallerVerifier.GetString2(-1142104112)
            Call GridHelper.BindLookUpFromFile(DetailLookUp(), CStr(DetailLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118336), String.Empty, False, 12)
            ' Number23 copies the value read into Number16. Only a positive id selects an entry
            ' and triggers OnRefreshClick, while 0 leaves DetailLookUp unselected.
            Me.Number23 = Me.Number16
            If Me.Number23 > 0 Then
                DetailLookUp().EditValue = Me.Number23
                Call Me.OnRefreshClick(Nothing, Nothing)
            End If

            ' LookUp1 and LookUp2 use the same pattern. Their queries differ in the leading text
            ' and in the first FormatLabelText argument.
            LookUp1.Tag = CallerVerifier.GetString2(-1142768550) & ProductSearchLookUp().EditValue.ToString & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144906902), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1142768249)
            Call GridHelper.BindLookUpFromFile(LookUp1, CStr(LookUp1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), CallerVerifier.GetString2(-1144211503), False, 12)
            LookUp2.Tag = CallerVerifier.GetString2(-1142768262) & ProductSearchLookUp().EditValue.ToString & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144906586), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1142768249)
            Call GridHelper.BindLookUpFromFile(LookUp2, CStr(LookUp2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), CallerVerifier.GetString2(-1144211503), False, 12)
        Catch
        End Try
    End Sub
End Class
