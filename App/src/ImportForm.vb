' Imports a delimited text file into a grid, or in mode 3 loads a query result instead, then
' matches each row against three reference tables and writes one document per matched row inside a
' single SQL transaction. ImportButton_Click builds the table and BindImportedTable shows it.
' CalculateButton_Click calls LoadReferenceTables and fills each row's match flag, ids and
' computed amounts. SaveButton_Click reloads the tables and reads the flag and amount that
' Calculate left in each row, so Calculate must run before Save can write anything. The document
' insert and all detail writes share one transaction, and it is committed only if the user
' confirms at the end.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Globalization
Imports Newtonsoft.Json

''' <summary>
''' Handlers share state through fields. The reference tables and the last matched rows persist
''' between clicks, and the grid's DataTable carries per-row results from Calculate to Save and to
''' the menu handlers.
''' </summary>
Public NotInheritable Class ImportForm
    ''' <summary>
    ''' Holds the ids returned by the document insert during the current save. It is cleared at the
    ''' start of each SaveButton_Click and gets one entry per inserted document.
    ''' </summary>
    Dim htrow As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Split buffer reused first for the header line and then for each data line during import.
    ''' </summary>
    Dim fararr() As String
    ''' <summary>
    ''' A single editor instance, created in ConfigureImportedColumns and assigned to all three
    ''' decimal columns, so its settings apply to all of them at once.
    ''' </summary>
    Dim repitem As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Reference tables, replaced on every LoadReferenceTables call. agora and artic are keyed so
    ''' Rows.Find works with the import code, and details is grouped, summed and filtered per
    ''' article key.
    ''' </summary>
    Dim agora, artic, details As DataTable
    ''' <summary>
    ''' View over details whose RowFilter is rewritten for each document during save.
    ''' </summary>
    Dim dv As DataView
    ''' <summary>
    ''' Last matched supplier and article rows, overwritten for every grid row in both Calculate and
    ''' Save.
    ''' </summary>
    Dim drsup, drart As DataRow
    ''' <summary>
    ''' Summed detail value for the current article; it is 0 when the article has no usable detail
    ''' entries.
    ''' </summary>
    Dim cenet As Decimal

    ''' <summary>
    ''' Stores the window bounds, the file path and the selected code under the same keys that Load
    ''' reads back. Any failure is swallowed so that closing the form is never blocked.
    ''' </summary>
    Private Sub ImportForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            Call FormLauncher.SaveFormBounds(Me)
            Call AppHelper.SaveTextRegistryValue(FilePathEdit, CallerVerifier.GetString2(-1142268048))
            Call AppHelper.SaveLookUpRegistryValue(CodeLookUp, CallerVerifier.GetString2(-1142268070))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ImportForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call FormLauncher.RestoreFormBounds(Me, 900, 760)

            DateInput.DateTime = Today.Date

            ' The Tag holds the source text, which BindLookUpFromFile receives on the next line;
            ' the mode lookup below follows the same pattern.
            CodeLookUp.Tag = CallerVerifier.GetString2(-1142980780) _
                             & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) _
                             & CallerVerifier.GetString2(-1144340821)
            Call GridHelper.BindLookUpFromFile(CodeLookUp, CStr(CodeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, CByte(12))

            ModeLookUp.Tag = CallerVerifier.GetString2(-1142268123)
            Call GridHelper.BindLookUpFromFile(ModeLookUp, CStr(ModeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, CByte(12))
            ' Sets mode 1 and then calls the change handler directly, so the toggle's visibility,
            ' check state and caption match the mode even if the event did not fire during
            ' loading.
            ModeLookUp.EditValue = 1
            Call ModeLookUp_EditValueChanged(Nothing, Nothing)

            ' TabIndex and Tag on LookupButton act as mode-3 filter state. TabIndex 0 means no
            ' extra clause in the mode-3 query; TabIndex 1 means the Tag text is inserted and must
            ' not be empty. Both start in the no-filter state.
            LookupButton.TabIndex = 0
            LookupButton.Tag = String.Empty

            Call GridHelper.FillDefaultComboItems(FilterComboBox)
            ' Reads back the path saved on close, defaulting to an empty string when the key is
            ' missing.
            FilePathEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142268048), String.Empty))
            Call GridHelper.LoadLookUpValue(CodeLookUp, CallerVerifier.GetString2(-1142268070))
            ' Refreshes the toggle caption after the restored values have been applied.
            Call ToggleCheckBox_CheckedChanged(Nothing, Nothing)
        Catch exception As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & exception.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            FilePathEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1143322373), FilePathEdit.Text, False, CallerVerifier.GetString2(-1144129747), String.Empty)
        Catch ex As Exception

        Finally
            ' Runs in Finally so the non-empty line count is recomputed even when the dialog
            ' throws. ImportButton_Click uses this count as the progress bar maximum.
            AmountEdit.EditValue = AppHelper.CountNonEmptyLines(FilePathEdit.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The header line fixes the column count and each later non-blank line becomes a row. The
    ''' chosen mode then trims and renames the columns, or in mode 3 replaces the table with a query
    ''' result. Finally the shared result columns are appended and the grid is rebound.
    ''' </summary>
    Private Sub ImportButton_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        Try
            ' Disabled for the whole import; every Exit Sub below still passes through Finally,
            ' which re-enables it.
            ImportButton.Enabled = False
            If FilePathEdit.Text.Length = 0 Then
                Call XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788323)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not IO.File.Exists(FilePathEdit.Text) Then
                Call XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788412)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim dt As New DataTable
            dt.TableName = CallerVerifier.GetString2(-1143322379)

            ' The field count of this one line decides how many columns the table gets.
            Dim ftypos As String = AppHelper.ReadLineAtIndex(FilePathEdit.Text, 1, True)

            ' Mode 2 always splits on the fixed string separator. Other modes use Tab when the
            ' toggle is checked and the same string otherwise. CChar keeps only the first
            ' character of the chosen string.
            fararr = ftypos.Split(CChar(IIf(ModeLookUp.EditValue = 2, CallerVerifier.GetString2(-1144028248), IIf(ToggleCheckBox.Checked, ControlChars.Tab, CallerVerifier.GetString2(-1144028248)))))

            Dim cselcol = fararr.Length

            For index = 0 To fararr.Length - 1
                ' Columns are named with a prefix plus a 1-based number, so a 5-field header gives
                ' prefix1 to prefix5; the mode branches below address columns by these generated
                ' names.
                Call DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1143528037) & (index + 1).ToString, True, 0, String.Empty, String.Empty, -1)
            Next

            If AppHelper.IsFileAccessible(FilePathEdit.Text) Then

                ' Decodes the file with code page 1253 rather than the default UTF-8 of
                ' StreamReader.
                Dim s3 As New System.IO.StreamReader(FilePathEdit.Text, System.Text.Encoding.GetEncoding(1253))

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ' The maximum is the non-empty line count that BrowseButton_Click stored in
                ' AmountEdit.
                ProgressBar.Properties.Maximum = CInt(AmountEdit.EditValue)
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                ' Reads and drops the first line because it is the header already used for the
                ' column count.
                If Not s3.EndOfStream Then
                    s3.ReadLine()
                    ProgressBar.PerformStep()
                End If

                Do While Not s3.EndOfStream
                    Dim s4 = s3.ReadLine
                    ProgressBar.PerformStep()
                    ProgressBar.Refresh()
                    ' Blank lines are skipped but still advance the progress bar.
                    If s4.Length > 0 Then

                        fararr = s4.Split(CChar(IIf(ModeLookUp.EditValue = 2, CallerVerifier.GetString2(-1144028248), IIf(ToggleCheckBox.Checked, ControlChars.Tab, CallerVerifier.GetString2(-1144028248)))))

                        ' A line made only of separators, such as three tabs, splits into empty
                        ' fields and is skipped.
                        If Not TextUtil.AreAllEmpty(fararr) Then

                            Dim dr As DataRow = dt.NewRow

                            For ctr = 0 To fararr.Length - 1
                                ' Fields beyond the header's count are dropped, and a shorter line
                                ' leaves the remaining columns unset. For example, with a 4-field
                                ' header a 6-field line keeps fields 1 to 4.
                                If ctr > cselcol - 1 Then Continue For
                                dr.Item(ctr) = fararr(ctr)
                            Next

                            ' A rejected row is reported in a message, and import continues with
                            ' the next line.
                            Try
                                dt.Rows.Add(dr)
                            Catch exc As Exception
                                Call XtraMessageBox.Show(CallerVerifier.GetString2(-1143393330) & exc.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try

                        End If

                    End If
                Loop

                s3.Close()
                ' Mode 1 layout: drops the unused columns, then renames five positional columns to
                ' the names that Calculate, Save and the grid setup read.
                If ModeLookUp.EditValue = 1 Then

                    ' RemoveColumn ignores absent names, so short files pass these removals. The
                    ' renames below throw if their source column is missing, and the outer catch
                    ' reports that.
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142284213))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142284196))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142284251))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142284280))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142284269))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142283802))

                    dt.Columns(CallerVerifier.GetString2(-1142283831)).ColumnName = CallerVerifier.GetString2(-1144101327)
                    dt.Columns(CallerVerifier.GetString2(-1142283812)).ColumnName = CallerVerifier.GetString2(-1144099425)
                    dt.Columns(CallerVerifier.GetString2(-1142283865)).ColumnName = CallerVerifier.GetString2(-1144222077)
                    dt.Columns(CallerVerifier.GetString2(-1142283894)).ColumnName = CallerVerifier.GetString2(-1144246835)
                    dt.Columns(CallerVerifier.GetString2(-1142283875)).ColumnName = CallerVerifier.GetString2(-1143682227)
                    Call DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144148153), True, 0, String.Empty, String.Empty, 4)

                ElseIf ModeLookUp.EditValue = 2 Then

                    ' Removes, through the format string, the names for 35 down to 16 and then 14
                    ' down to 10; 15 is in neither range.
                    For a = 35 To 16 Step -1
                        Call RemoveColumn(dt, String.Format(CallerVerifier.GetString2(-1142283936), a))
                    Next

                    For b = 14 To 10 Step -1
                        Call RemoveColumn(dt, String.Format(CallerVerifier.GetString2(-1142283936), b))
                    Next

                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142284280))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142284269))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142283802))

                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142283865))
                    Call RemoveColumn(dt, CallerVerifier.GetString2(-1142283812))

                    ' Mode 2 maps different source columns than mode 1 onto the same five target
                    ' names, so later code sees one schema for both layouts.
                    dt.Columns(CallerVerifier.GetString2(-1142283831)).ColumnName = CallerVerifier.GetString2(-1144101327)
                    dt.Columns(CallerVerifier.GetString2(-1142283875)).ColumnName = CallerVerifier.GetString2(-1144099425)
                    dt.Columns(CallerVerifier.GetString2(-1142284251)).ColumnName = CallerVerifier.GetString2(-1144222077)
                    dt.Columns(CallerVerifier.GetString2(-1142283894)).ColumnName = CallerVerifier.GetString2(-1144246835)
                    dt.Columns(CallerVerifier.GetString2(-1142283953)).ColumnName = CallerVerifier.GetString2(-1143682227)
                    Call DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144148153), True, 0, String.Empty, String.Empty, 4)
                ElseIf ModeLookUp.EditValue = 3 Then

                    ' Mode 3 needs a selection only when TabIndex is 1; with TabIndex 0 the query
                    ' runs without the extra clause. This Exit Sub skips binding, but Finally
                    ' still re-enables the button.
                    If LookupButton.Tag.ToString.Length = 0 And LookupButton.TabIndex = 1 Then
                        Call XtraMessageBox.Show(CallerVerifier.GetString2(-1144919539), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    ' With TabIndex 0 the format argument is empty. Otherwise the Tag text is
                    ' wrapped between two fixed fragments, and the resulting query text is also
                    ' kept in AppHelper.LastReportPath.
                    AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1142283952), IIf(LookupButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143850921) & LookupButton.Tag & CallerVerifier.GetString2(-1144051193)))
                    ' Replaces the table parsed from the file, so in mode 3 the file only has to
                    ' exist and be readable.
                    dt = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144214960))
                    ' Keys the table on the same column name that modes 1 and 2 rename into, so
                    ' Rows.Find and the save logic use one key name.
                    dt.PrimaryKey = New DataColumn() {dt.Columns(CallerVerifier.GetString2(-1144101327))}
                End If

                ' These result columns are shared by all modes: two nullable decimals filled by
                ' Calculate, a text column for per-row messages, a Boolean match flag, and two
                ' integer id columns. Calculate and Save fill the id columns and the menu handlers
                ' read them.
                Call DataAccess.AddNullableDecimalColumn(dt, CallerVerifier.GetString2(-1144236259), True, String.Empty, Nothing, 6)
                Call DataAccess.AddNullableDecimalColumn(dt, CallerVerifier.GetString2(-1142283755), True, String.Empty, Nothing, 7)

                Call DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144026576), True, 0, String.Empty, String.Empty, 8)

                Call DataAccess.AddBoolColumn(dt, CallerVerifier.GetString2(-1144258481), False, 0, False)

                Call DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1142283272), -1, False, 0, False)
                Call DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1142283276), -1, False, 0, False)

                Call BindImportedTable(dt)
            End If

            Call GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143322409), 5000)

        Catch ex As Exception
            Call XtraMessageBox.Show(CallerVerifier.GetString2(-1143510363) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ImportButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Removing a name the current file does not have does nothing instead of throwing.
    ''' </summary>
    Private Sub RemoveColumn(dt As DataTable, st As String)
        If dt.Columns.Contains(st) Then
            dt.Columns.Remove(st)
        End If
    End Sub

#Region "Εισαγωγή Κατηγοριών Αρχειου"

    ''' <summary>
    ''' Clearing the columns makes the grid regenerate them from the new table's schema. BeginUpdate
    ''' and EndUpdate stop repaints in between, and Finally makes sure updates resume even if
    ''' configuration throws.
    ''' </summary>
    Private Sub BindImportedTable(dt As DataTable)

        MainGrid.BeginUpdate()

        Try
            MainView.Columns.Clear()
            ' Unbinding first makes the reassignment take effect even when dt is the same
            ' instance, as happens when CalculateButton_Click rebinds its own table.
            MainGrid.DataSource = Nothing

            MainGrid.DataSource = dt

            Call ConfigureImportedColumns()

        Finally
            MainGrid.EndUpdate()
        End Try

    End Sub

    Private Sub ConfigureImportedColumns()
        Try

            repitem = GridHelper.CreatePrecisionTextEdit(CByte(2), CByte(2))

            ' Each decimal column gets the same steps: a 2-decimal display format, the shared
            ' editor, its own background color and a footer sum.
            Call GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1143682227), CByte(2))
            MainView.Columns(CallerVerifier.GetString2(-1143682227)).ColumnEdit = repitem
            MainView.Columns(CallerVerifier.GetString2(-1143682227)).AppearanceCell.BackColor = Color.LightCyan
            Call GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1143682227), String.Empty, CByte(2))

            Call GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144236259), CByte(2))
            MainView.Columns(CallerVerifier.GetString2(-1144236259)).ColumnEdit = repitem
            MainView.Columns(CallerVerifier.GetString2(-1144236259)).AppearanceCell.BackColor = Color.LightCoral
            Call GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144236259), String.Empty, CByte(2))

            Call GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1142283755), CByte(2))
            MainView.Columns(CallerVerifier.GetString2(-1142283755)).ColumnEdit = repitem
            MainView.Columns(CallerVerifier.GetString2(-1142283755)).AppearanceCell.BackColor = Color.LightBlue
            Call GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1142283755), String.Empty, CByte(2))

            ' Both integer id columns are hidden, but the menu handlers can still read them
            ' through GetDataRow.
            MainView.Columns(CallerVerifier.GetString2(-1142283272)).Visible = False

            MainView.Columns(CallerVerifier.GetString2(-1142283276)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 54
            MainView.Columns(CallerVerifier.GetString2(-1144099425)).Width = 90
            MainView.Columns(CallerVerifier.GetString2(-1144148153)).Width = 190
            MainView.Columns(CallerVerifier.GetString2(-1144026576)).Width = 160

            MainView.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            ' A missing column name throws at its first access, and the remaining settings are
            ' skipped.
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Matches every table row against agora and artic by the code column. It fills the name, match
    ''' flag, article id, summed detail value and the difference, and needs the grid to be bound to
    ''' a DataTable from an import.
    ''' </summary>
    Private Sub CalculateButton_Click(sender As Object, e As EventArgs) Handles CalculateButton.Click
        Try
            CalculateButton.Enabled = False
            ' Reloads the tables on each click so the results use current data.
            If Not LoadReferenceTables() Then Exit Sub
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ProgressBar.Properties.Maximum = MainView.DataRowCount
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            ' Iterates the underlying table rather than the view, so rows hidden by the
            ' auto-filter are computed as well.
            Dim dtw As DataTable = TryCast(MainGrid.DataSource, DataTable)
            ' Rows missing either the key field or the value field are left out before grouping,
            ' so the conversions below never see DBNull.
            Dim drowar As EnumerableRowCollection(Of DataRow) = details.AsEnumerable().Where(Function(bvc) Not bvc.IsNull(CallerVerifier.GetString2(-1144746660)) AndAlso Not bvc.IsNull(CallerVerifier.GetString2(-1144113078)))
            Dim sumpary As IEnumerable(Of IGrouping(Of Integer, DataRow)) = drowar.GroupBy(Function(gvc) Convert.ToInt32(gvc(CallerVerifier.GetString2(-1144746660))))
            ' For example, detail rows with key 7 and values 1.5 and 2.0, plus key 9 with 4, give
            ' the dictionary {7: 3.5, 9: 4}.
            Dim hpary As Dictionary(Of Integer, Decimal) = sumpary.ToDictionary(Function(gcv) gcv.Key, Function(asv) asv.Sum(Function(svr) Convert.ToDecimal(svr(CallerVerifier.GetString2(-1144113078)))))
            For Each dr As DataRow In dtw.Rows
                Try

                    Call ProgressBar.PerformStep()
                    ProgressBar.Update()

                    ' Find relies on the primary key set in LoadReferenceTables; when nothing
                    ' matches, the name column keeps its previous value.
                    drsup = agora.Rows.Find(dr.Item(CallerVerifier.GetString2(-1144246835)))
                    If drsup IsNot Nothing Then
                        dr.Item(CallerVerifier.GetString2(-1144148153)) = drsup.Item(CallerVerifier.GetString2(-1144102463))
                        StatusLabel.Text = CStr(dr.Item(CallerVerifier.GetString2(-1144148153)))
                    End If

                    ' An article match is what makes a row eligible for saving, through the flag
                    ' set below.
                    drart = artic.Rows.Find(dr.Item(CallerVerifier.GetString2(-1144246835)))
                    If drart IsNot Nothing Then
                        ' Reset for each row so an article without detail sums gets 0 rather than
                        ' the previous row's value.
                        cenet = 0
                        If hpary.ContainsKey(CInt(drart.Item(CallerVerifier.GetString2(-1144101327)))) Then
                            cenet = hpary(CInt(drart.Item(CallerVerifier.GetString2(-1144101327))))
                        End If
                        dr.Item(CallerVerifier.GetString2(-1144258481)) = True
                        dr.Item(CallerVerifier.GetString2(-1142283276)) = drart.Item(CallerVerifier.GetString2(-1144101327))
                        dr.Item(CallerVerifier.GetString2(-1144236259)) = cenet
                        ' For example, an amount of 10.00 with cenet 3.50 gives 6.50. A DBNull
                        ' amount throws, and the catch reports it and moves on to the next row.
                        dr.Item(CallerVerifier.GetString2(-1142283755)) = (dr.Item(CallerVerifier.GetString2(-1143682227)) - cenet)
                    End If
                Catch ex As Exception
                    Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) & ex.Message.ToString, 10000)
                End Try
            Next
            ' Marks the computed values as unchanged before rebinding.
            dtw.AcceptChanges()
            ' Rebinding reapplies the column formatting, because BindImportedTable clears the
            ' columns.
            Call BindImportedTable(dtw)
            Call GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144061025), 5000)

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144075744) & ex.Message.ToString, 10000)
        Finally
            CalculateButton.Enabled = True
        End Try
    End Sub

    Private Sub MainView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainView.CustomDrawRowIndicator
        ' Numbers data rows from 1; negative handles such as group rows keep their default
        ' indicator.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' Loads agora, then artic, then details, and returns False with a message at the first empty
    ''' result or exception. The artic and details queries are formatted with
    ''' FormLauncher.LineCount, which must be nonzero. Each table gets a primary key so Rows.Find
    ''' works; agora and artic share one key column name.
    ''' </summary>
    Private Function LoadReferenceTables() As Boolean
        Try

            AppHelper.LastReportPath = CallerVerifier.GetString2(-1142283322)
            agora = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144214960))
            agora.PrimaryKey = New DataColumn() {agora.Columns(CallerVerifier.GetString2(-1144124964))}

            If agora Is Nothing OrElse agora.Rows.Count = 0 Then
                Call XtraMessageBox.Show(CallerVerifier.GetString2(-1142283400), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' Checked only after agora because only the next two queries depend on it.
            If FormLauncher.LineCount = 0 Then
                Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143595187), 10000)
                Return False
            End If

            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1142283501), FormLauncher.LineCount)
            artic = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1142282498))

            artic.PrimaryKey = New DataColumn() {artic.Columns(CallerVerifier.GetString2(-1144124964))}

            If artic Is Nothing OrElse artic.Rows.Count = 0 Then
                Call XtraMessageBox.Show(CallerVerifier.GetString2(-1142282546), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1142282629), FormLauncher.LineCount)
            details = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1143376946))

            details.PrimaryKey = New DataColumn() {details.Columns(CallerVerifier.GetString2(-1144101327))}

            If details Is Nothing OrElse details.Rows.Count = 0 Then
                Call XtraMessageBox.Show(CallerVerifier.GetString2(-1142282040), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True

        Catch exception As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099484) & exception.Message.ToString, 10000)
            Return False
        End Try
    End Function

#End Region

#Region "Ενημέρωση Τιμών Λιανικής"

    ''' <summary>
    ''' Writes one document per flagged row, with its detail lines, over one connection and
    ''' transaction. A failing row rolls everything back and stops the loop. Rows with no supplier
    ''' or article match are only annotated and skipped. Nothing is committed until the user answers
    ''' Yes at the end.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            SaveButton.Enabled = False

            ' The guards run in order, and the first one that fails shows its message and exits;
            ' Finally re-enables the button.
            If MainMenuHelper.SentinelValue = 657893 Then
                Call XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994231)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                Call XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142282123)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                Call XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144289322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf MainView.DataRowCount = 0 Then
                Call XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143512307)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf Not GridHelper.ValidateLookUpEdit(CodeLookUp, String.Empty, False, False) Then
                Call XtraMessageBox.Show(CallerVerifier.GetString2(-1142281844), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf Not LoadReferenceTables() Then
                Exit Sub
            End If

            Call GridHelper.BindNoteColumn(ErrorGrid, ErrorView, False)
            ErrorTab.Text = CallerVerifier.GetString2(-1144504622)

            htrow.Clear()

            ' Collects the article ids that are passed to the message sent after commit.
            Dim artIds = New List(Of Integer)
            Dim nextNumber As Integer = 0

            Dim record As FormLauncher.FormatSettings = New FormLauncher.FormatSettings

            dv = details.DefaultView

            Dim connection As New SqlClient.SqlConnection(DataAccess.ConnectionString)
            Dim insertCmd As New SqlClient.SqlCommand
            Dim readCmd As New SqlClient.SqlCommand
            Dim updateCmd As New SqlClient.SqlCommand

            If connection.State = ConnectionState.Closed Then connection.Open()

            Dim transaction As SqlClient.SqlTransaction
            ' All three commands share this transaction, so number reads, document inserts and
            ' detail writes commit or roll back together.
            transaction = connection.BeginTransaction

            insertCmd.Connection = connection
            insertCmd.Transaction = transaction

            updateCmd.Connection = connection
            updateCmd.Transaction = transaction

            readCmd.Connection = connection
            readCmd.Transaction = transaction

            'Save
            AppHelper.LastReportPath = CallerVerifier.GetString2(-1142281893)

            ' Insert parameters are declared once with their types and sizes; only their values
            ' change for each document.
            insertCmd.CommandText = AppHelper.LastReportPath

            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975558), SqlDbType.Int)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975605), SqlDbType.Int)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975591), SqlDbType.Int)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975634), SqlDbType.VarChar, 8)

            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975623), SqlDbType.Int)

            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1144386506), SqlDbType.Date)

            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975672), SqlDbType.VarChar, 5)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975675), SqlDbType.VarChar, 5)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975704), SqlDbType.VarChar, 5)

            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975694), SqlDbType.Int)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975718), SqlDbType.Int)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975723), SqlDbType.Int)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975258), SqlDbType.Int)
            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975244), SqlDbType.Float)

            insertCmd.Parameters.Add(CallerVerifier.GetString2(-1142975289), SqlDbType.VarChar, -1)

            'update
            AppHelper.LastReportPath = CallerVerifier.GetString2(-1142975327)

            updateCmd.CommandText = AppHelper.LastReportPath

            ' These parameters are handed to FormLauncher.SaveEntryLine together with readCmd for
            ' each detail line.
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142975214), SqlDbType.Int)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974751), SqlDbType.Int)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974724), SqlDbType.VarChar, -1)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974781), SqlDbType.Int)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974765), SqlDbType.Float)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974808), SqlDbType.Float)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974792), SqlDbType.Float)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974835), SqlDbType.Float)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974825), SqlDbType.Float)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974879), SqlDbType.Float)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974862), SqlDbType.Float)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974911), SqlDbType.Float)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974894), SqlDbType.Float)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974938), SqlDbType.Real)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974921), SqlDbType.Bit)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974976), SqlDbType.Int)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974954), SqlDbType.Int)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974465), SqlDbType.Int)
            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974518), SqlDbType.Int)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974523), SqlDbType.Int)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974511), SqlDbType.Int)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142974547), SqlDbType.Real)

            updateCmd.Parameters.Add(CallerVerifier.GetString2(-1142975289), SqlDbType.VarChar, -1)

            Dim res As Boolean = True

            ' This counts documents written, one per grid row, not detail lines.
            Dim savedCount As Integer = 0

            LogoPicture.Visible = False

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ProgressBar.Properties.Maximum = MainView.DataRowCount
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            Dim dritem As DataRow

            ' Row handles 0 to DataRowCount-1 follow the view's current order. Focus moves to each
            ' row so SetRowCellValue targets it and the grid scrolls with the save.
            For xti = 0 To MainView.DataRowCount - 1

                Call ProgressBar.PerformStep()
                ProgressBar.Update()

                MainView.FocusedRowHandle = xti

                MainView.MakeRowVisible(MainView.FocusedRowHandle)

                dritem = MainView.GetDataRow(xti)

                If dritem Is Nothing Then Continue For
                ' Only rows flagged by Calculate are written. Unflagged rows still count in
                ' DataRowCount when the final image is chosen.
                If CBool(dritem.Item(CallerVerifier.GetString2(-1144258481))) Then

                    drsup = agora.Rows.Find(dritem.Item(CallerVerifier.GetString2(-1144246835)))

                    ' A missing supplier only annotates the row and moves on; it does not roll
                    ' anything back.
                    If drsup Is Nothing Then

                        MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1144026576), String.Format(CallerVerifier.GetString2(-1142281244), dritem.Item(CallerVerifier.GetString2(-1144246835))))
                        Continue For

                    Else

                        Dim code As String = CStr(dritem.Item(CallerVerifier.GetString2(-1144246835)))

                        StatusLabel.Text = CStr(dritem.Item(CallerVerifier.GetString2(-1144148153)))

                        drart = artic.Rows.Find(dritem.Item(CallerVerifier.GetString2(-1144246835)))

                        If drart Is Nothing Then

                            MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1144026576), String.Format(CallerVerifier.GetString2(-1142281291), dritem.Item(CallerVerifier.GetString2(-1144246835))))
                            Continue For
                        End If

                        Try
                        ' Converts the value to text and parses it back with the same named
                        ' culture and NumberStyles.Number, giving the Decimal for the price
                        ' parameter. It reads the column that Calculate set to the summed detail
                        ' value.
                        Dim price As Decimal = Decimal.Parse(Convert.ToString(dritem.Item(CallerVerifier.GetString2(-1144236259)), CultureInfo.GetCultureInfo(CallerVerifier.GetString2(-1144886974))), NumberStyles.Number, CultureInfo.GetCultureInfo(CallerVerifier.GetString2(-1144886974)))

                        ' Buyer settings are stored as JSON on the supplier row. A text that
                        ' deserializes to Nothing becomes a default instance, so the check below
                        ' reports it as missing a document type.
                        Dim info As InvoiceModels.BuyerInfo = JsonConvert.DeserializeObject(Of InvoiceModels.BuyerInfo)(AppHelper.ToStringOrEmpty(drsup.Item(CallerVerifier.GetString2(-1144025505))))

                        If info Is Nothing Then info = New InvoiceModels.BuyerInfo

                        ' Without a document type no number can be read, so the whole save is
                        ' rolled back and stopped, not just this row.
                        If Not info.Parastatiko.HasValue Then
                            Call GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142281438), code), ErrorView, Nothing, String.Empty, False)

                            Call transaction.Rollback()
                            res = False
                            Exit For
                        Else
                            Dim docType As Integer = info.Parastatiko.Value

                            Dim prefix As String = String.Empty
                            nextNumber = 0

                            ' Reads the series row for this type: a prefix and the last number
                            ' used. For example, a last number of 41 gives 42. With no row, prefix
                            ' stays empty and the number stays 0.
                            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1142281049), docType)
                            readCmd.CommandText = AppHelper.LastReportPath
                            DataAccess.CurrentReader = readCmd.ExecuteReader()
                            If DataAccess.CurrentReader.HasRows Then
                                DataAccess.CurrentReader.Read()
                                prefix = CStr(DataAccess.CurrentReader.Item(CallerVerifier.GetString2(-1144833012)))
                                nextNumber = CInt(DataAccess.CurrentReader.Item(CallerVerifier.GetString2(-1144822955)) + 1)
                            End If
                            ' The reader is closed before the insert because SqlClient allows only
                            ' one open reader per connection without MARS, and every command
                            ' shares this connection.
                            DataAccess.CurrentReader.Close()

                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975558)).Value = drart.Item(CallerVerifier.GetString2(-1144216835))

                            ' The id is recorded before the insert runs, but it is used only after
                            ' a successful commit.
                            artIds.Add(CInt(drart.Item(CallerVerifier.GetString2(-1144216835))))

                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975605)).Value = drart.Item(CallerVerifier.GetString2(-1143775879))
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975591)).Value = docType
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975634)).Value = prefix
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975623)).Value = nextNumber
                            insertCmd.Parameters(CallerVerifier.GetString2(-1144386506)).Value = DateInput.DateTime.Date
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975672)).Value = TimeInput.Text
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975675)).Value = drart.Item(CallerVerifier.GetString2(-1144355584))
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975704)).Value = drart.Item(CallerVerifier.GetString2(-1144355564))
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975718)).Value = drart.Item(CallerVerifier.GetString2(-1144149713))
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975723)).Value = drart.Item(CallerVerifier.GetString2(-1144396810))
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975694)).Value = drart.Item(CallerVerifier.GetString2(-1144853197))
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975258)).Value = CodeLookUp.EditValue
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975244)).Value = price
                            insertCmd.Parameters(CallerVerifier.GetString2(-1142975289)).Value = String.Empty

                                ' ExecuteScalar returns the first column of the first row the
                                ' insert yields, used as the new document id. A value of 0 or less
                                ' skips the detail step without a rollback, and the row is not
                                ' counted.
                                Dim newId As Integer = CInt(insertCmd.ExecuteScalar)

                                If newId > 0 Then

                                    htrow.Add(newId)

                                    record = New FormLauncher.FormatSettings
                                    dv = details.DefaultView
                                    ' Filters details to the rows for this article's key; the
                                    ' filter text is built by concatenating the article value
                                    ' between two fixed fragments.
                                    dv.RowFilter = CallerVerifier.GetString2(-1142281191) & drart.Item(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                    ' A document without detail lines aborts the whole save.
                                    If dv.Count = 0 Then
                                        Call GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142280723), code), ErrorView, Nothing, String.Empty, False)
                                        MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1144026576), String.Format(CallerVerifier.GetString2(-1142280723), code))
                                        Call transaction.Rollback()
                                        res = False
                                        Exit For
                                    Else

                                        ' Each detail line is written through
                                        ' FormLauncher.SaveEntryLine, and then ReplaceAllocations
                                        ' runs for the same new document.
                                        For Each drrp As DataRowView In dv
                                            record.SetPriceListRow(drrp.Row)
                                            record.SetEntryNumber(newId)
                                            record.SetCategoryId(CInt(drrp.Item(CallerVerifier.GetString2(-1144315611))))
                                            record.SetQuantity(CDec(drrp.Item(CallerVerifier.GetString2(-1144126548))))
                                            record.SetVatRateOverride(CDec(drrp.Item(CallerVerifier.GetString2(-1144113078))))
                                            record.SetPriceIncludesVat(True)
                                            record.SetAmount(CDec(drrp.Item(CallerVerifier.GetString2(-1144125052))))
                                            record.SetCustomerId(CInt(drrp.Item(CallerVerifier.GetString2(-1144127086))))
                                            record.SetDescriptionSuffix(String.Empty)

                                            ' Returns a FlagHolder; on failure its ErrorMessage
                                            ' goes into both the log and the row note.
                                            Dim result As FormLauncher.FlagHolder = FormLauncher.SaveEntryLine(updateCmd, readCmd, record)

                                            If Not result.Succeeded Then
                                                Call GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142280852), drrp.Item(CallerVerifier.GetString2(-1144123753)), result.ErrorMessage, code), ErrorView, Nothing, String.Empty, False)
                                                MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1144026576), String.Format(CallerVerifier.GetString2(-1142280852), drrp.Item(CallerVerifier.GetString2(-1144123753)), result.ErrorMessage, code))
                                                Call transaction.Rollback()
                                                res = False
                                                ' This Exit For leaves only the detail loop; the res
                                                ' check after that loop then leaves the row loop.
                                                Exit For
                                            End If
                                            result = FormLauncher.ReplaceAllocations(newId, readCmd, docType, nextNumber, False)

                                            If Not result.Succeeded Then
                                                Call GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142280529), code), ErrorView, Nothing, String.Empty, False)
                                                MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1144026576), String.Format(CallerVerifier.GetString2(-1142280529), code))
                                                Call transaction.Rollback()
                                                res = False
                                                Exit For
                                            End If
                                            Call GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142280704), code), ErrorView, Nothing, String.Empty, False)
                                            ' Stores the document id in the hidden column that
                                            ' DetailMenuItem_Click opens.
                                            MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1142283272), newId)
                                            MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1144026576), String.Format(CallerVerifier.GetString2(-1142280704), code))
                                        Next
                                        ' Needed because an Exit For inside the detail loop does
                                        ' not end the outer row loop.
                                        If Not res Then Exit For
                                        savedCount = savedCount + 1

                                    End If

                                End If

                        End If

                        Catch ex As Exception
                            ' Closes a reader left open when the exception came from the number
                            ' read, before rolling back.
                            If DataAccess.CurrentReader IsNot Nothing Then DataAccess.CurrentReader.Close()
                            Call GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142280245), ex.Message.ToString, code), ErrorView, Nothing, String.Empty, False)
                            MainView.SetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1144026576), String.Format(CallerVerifier.GetString2(-1142280245), ex.Message.ToString, code))
                            Call transaction.Rollback()
                            res = False
                            Exit For
                        End Try

                    End If
                End If

            Next

            ' res is True only when no row aborted; skipped rows do not change it.
            If res Then
                Try
                    ' Closes any open splash screen so it does not cover the confirmation prompt.
                    SplashScreenManager.CloseForm(False)

                    ' The default button is the second one, so pressing Enter does not commit.
                    ' Only Yes commits; No and Cancel roll back.
                    If XtraMessageBox.Show(CallerVerifier.GetString2(-1144140975), CallerVerifier.GetString2(-1144162411), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        Call transaction.Commit()
                        ' Turns the collected article ids into the list passed to SendTextMessage,
                        ' which runs only after the commit.
                        Dim idList As String = AppHelper.BuildInClauseFromIntegers(artIds, CallerVerifier.GetString2(-1144475816))

                        Call SalesReports.SendTextMessage(idList, True, True)
                    Else
                        Call transaction.Rollback()
                    End If
                Catch ex As Exception
                    ' On an exception, Rollback is called and the method leaves before the logo is
                    ' updated; Finally still closes the connection.
                    Call transaction.Rollback()
                    Exit Sub
                Finally
                    connection.Close()
                End Try
            Else
                ' On abort, switches to the error tab so the logged rows are visible.
                MainTabs.SelectedTabPage = ErrorTab
                connection.Close()
                Call XtraMessageBox.Show(CallerVerifier.GetString2(-1142280374), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            LogoPicture.Visible = True

            ' savedCount counts saved documents, one per grid row, so it matches DataRowCount
            ' only when every grid row was saved.
            If savedCount = MainView.DataRowCount Then
                LogoPicture.Image = ImageResources.BitmapResource005()
            Else
                LogoPicture.Image = ImageResources.GetBitmap1143()
            End If

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & ex.Message.ToString, 10000)
        Finally

            SaveButton.Enabled = True

        End Try

    End Sub

#End Region

    Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        ' Resets the error log grid and tab caption, the same reset SaveButton_Click performs
        ' before a run.
        Call GridHelper.BindNoteColumn(ErrorGrid, ErrorView, False)
        ErrorTab.Text = CallerVerifier.GetString2(-1144504622)
    End Sub

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        Call GridHelper.ExportGridToFile(ErrorView, ProgressBar, StatusLabel, False, String.Empty, False)
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub PreviewMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewMenuItem.Click
        ' Deletes the selected rows from MainView through GridHelper.
        Call GridHelper.DeleteSelectedRows(MainView)
    End Sub

    Private Sub OpenRecordMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRecordMenuItem.Click
        Try
            Dim cdr As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
            ' Doubles single quotes in the code before placing it in the query text, so a code
            ' containing an apostrophe stays one literal. A result of 0 means no record was found.
            Dim fdi As Integer = DataAccess2.ExecuteScalarInt(String.Format(CallerVerifier.GetString2(-1142280441), cdr.Item(CallerVerifier.GetString2(-1144246835)).ToString().Replace("'", "''")))
            If fdi = 0 Then
                Call XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1142279948), cdr.Item(CallerVerifier.GetString2(-1144246835))), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Call FormLauncher.OpenLookUpSearchGrid(Me, fdi, Nothing, String.Empty, Nothing, False, Nothing, MainView, Nothing, CallerVerifier.GetString2(-1143849530), Nothing)
            End If

        Catch exception As Exception
            Call XtraMessageBox.Show(exception.Message.ToString, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DetailMenuItem_Click(sender As Object, e As EventArgs) Handles DetailMenuItem.Click
        Try

            Dim cdr As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
            ' This hidden column is filled only by SaveButton_Click with the new document id; 0
            ' here produces the message instead of opening the document.
            If cdr.Item(CallerVerifier.GetString2(-1142283272)) = 0 Then
                Call XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1142280059), cdr.Item(CallerVerifier.GetString2(-1144246835))), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Call FormLauncher.OpenGridDetail(Me, CInt(cdr.Item(CallerVerifier.GetString2(-1142283272))), Nothing, String.Empty, Nothing, False, MainView, False, False, True)
            End If
        Catch exception As Exception
            Call XtraMessageBox.Show(exception.Message.ToString, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        Try
            ' TryCast guards against a main view that is not a GridView; exceptions from the
            ' export are swallowed.
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(MainGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If gridView Is Nothing Then Exit Sub

            Call GridHelper.ExportGridView(MainGrid, gridView, FilterComboBox.Text, False, True)
        Catch exception As Exception

        End Try
    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            Dim cdr As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
            ' This hidden column is filled by CalculateButton_Click with the matched article id.
            If cdr.Item(CallerVerifier.GetString2(-1142283276)) = 0 Then
                Call XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1142280134), cdr.Item(CallerVerifier.GetString2(-1144246835))), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Call FormLauncher.OpenGridDetail(Me, CInt(cdr.Item(CallerVerifier.GetString2(-1142283276))), Nothing, String.Empty, Nothing, False, MainView, False, False, True)
            End If
        Catch exception As Exception
            Call XtraMessageBox.Show(exception.Message.ToString, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ToggleCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleCheckBox.CheckedChanged
        ' When checked, the toggle shows one caption; when unchecked, it shows the same string
        ' that import uses as the non-tab separator.
        ToggleCheckBox.Text = IIf(ToggleCheckBox.Checked, CallerVerifier.GetString2(-1142267989), CallerVerifier.GetString2(-1144028248))
    End Sub

    Private Sub LookupButton_Click(sender As Object, e As EventArgs) Handles LookupButton.Click
        ' LookupButton is passed to the selection form among its arguments; mode-3 import later
        ' reads the button's Tag and TabIndex.
        Dim aef As SelectionForm3 = New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, LookupButton, CallerVerifier.GetString2(-1144921873), Nothing)
        ' Owned by this form so it stays above it; ShowDialog blocks until the selection form
        ' closes.
        MyBase.AddOwnedForm(aef)
        aef.ShowDialog()
    End Sub

    ''' <summary>
    ''' Mode 3 hides the separator toggle because its data comes from a query. Mode 1 sets the
    ''' toggle unchecked and mode 2 sets it checked, although ImportButton_Click ignores the toggle
    ''' in mode 2.
    ''' </summary>
    Private Sub ModeLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles ModeLookUp.EditValueChanged
        If ModeLookUp.EditValue = 3 Then
            LookupButton.Visible = True
            ToggleCheckBox.Visible = False
        Else
            LookupButton.Visible = False
            ToggleCheckBox.Visible = True
            If ModeLookUp.EditValue = 1 Then
                ToggleCheckBox.Checked = False
            Else
                ToggleCheckBox.Checked = True
            End If
            ' Set explicitly because CheckedChanged does not fire when Checked already held the
            ' assigned value.
            ToggleCheckBox.Text = IIf(ToggleCheckBox.Checked, CallerVerifier.GetString2(-1142267989), CallerVerifier.GetString2(-1144028248))

        End If

    End Sub

End Class
