' Implements a form that loads article rows matching a caller-supplied WHERE clause, lets the user
' tick rows and enter a value in the editable ven_nas column, and then writes price changes to
' listino_righe. The constructor stores the clause and Load parses it, binds the two lookups and
' calls LoadButton_Click, which uses getSQL and FormatGrid to build the grid. ExportButton_Click
' calls CollectSelectedIds to fill _idtl_selected for ExportHelper, builds one UPDATE per ticked
' row with a ven_nas above zero, and runs them as one batch. The rowselection column, added at
' load time, is shared by every selection, counting and export routine.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ExportForm9

    Public calledFromTodoList As Boolean = False

    ''' <summary>
    ''' Filter clause from the constructor; getSQL appends it after "FROM lista_articoli" in a
    ''' subquery, so it is expected to start with WHERE or be empty.
    ''' </summary>
    Dim _WHERE_ As String
    ''' <summary>
    ''' Pieces of _WHERE_ left after removing WHERE and AND and splitting on commas; only its length
    ''' is used, as a row count in the labels.
    ''' </summary>
    Dim _ARR_WHERE_() As String
    ''' <summary>
    ''' Ids of ticked rows whose ven_nas is above zero, rebuilt by CollectSelectedIds before every
    ''' export and handed to ExportHelper.
    ''' </summary>
    Dim _idtl_selected As List(Of Integer) = New List(Of Integer)
    Dim _crit1 As String
    Dim _crit2 As String
    Dim _lstSMYC As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Each FormatGrid call creates a new editor and adds it to the grid's repository.
    ''' </summary>
    Private repoTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' While True, CountSelectedRows returns at once, so a bulk tick or untick does not recount
    ''' after every cell change.
    ''' </summary>
    Dim _counter_Freeze As Boolean = False

    Dim _dataLoading As Boolean = False

    ''' <summary>
    ''' Result of the last CountSelectedRows pass.
    ''' </summary>
    Private _n_rows_selected As Integer

    ''' <summary>
    ''' An empty whereText makes Load close the form without loading anything.
    ''' </summary>
    Public Sub New(Optional ByVal whereText As String = "")
        MyBase.New()

        InitializeComponent()

        _WHERE_ = whereText
    End Sub


    Private Sub DisposeForm(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Persists the window position and size; Load reads them back through
        ' FormLauncher.RestoreFormBounds.
        FormLauncher.SaveFormBounds(Me)

    End Sub

    Private Sub ExportForm9_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' Feature 232 is also the table number shown by the F9 handler; when it is not
            ' allowed, the splash is closed before the error box so the box is not hidden behind
            ' it.
            If Not MainMenuHelper.IsFeatureAllowed(232, "SmA") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Formato tabella [") + CStr(232) + "] errato! (" & AppHelper.AppInfo, TranslationModule.Translate("ERRORE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 1020, 700)

            ' With no filter there is nothing to load, so the form closes.
            If _WHERE_.Length > 0 Then

                ' The Replace calls are case-sensitive and remove every uppercase WHERE and AND,
                ' then split on commas. Example: "WHERE id IN (1,2,3)" gives " id IN (1", "2" and
                ' "3)", so the labels show 3.
                _ARR_WHERE_ = _WHERE_.ToString().Replace("WHERE", String.Empty).Replace("AND", String.Empty).Split(","c)

                TextEdit1.Text = _WHERE_

                StatusLabel.Text = TranslationModule.Translate("Righe: ") + _ARR_WHERE_.Length.ToString()

                Me.LogTabPage.Text = TranslationModule.Translate("Command Text: ") + _ARR_WHERE_.Length.ToString()

                '------------------------------------------
                TargetLookUp.Tag = "SELECT idlistsw, descri AS Descrizione, iva AS Iva, idiva AS IdIVA FROM " + DataAccess.Yes2 + ".listini ORDER BY 2"

                ' The query kept in Tag is the lookup's data source; idlistsw is the value and
                ' Descrizione the display text.
                GridHelper.BindLookUpFromFile(TargetLookUp, CStr(TargetLookUp.Tag), "idlistsw", "Descrizione", String.Empty, False, 12)
                ' Value 0 selects the mode where ExportButton_Click updates listino_righe rows by
                ' id instead of by idart and idlistino.
                TargetLookUp.EditValue = 0

                '------------------------------------------
                FormatLookUp.Tag = "SELECT 0 AS Id, '" + TranslationModule.Translate("Sostituisci") + "' AS Descrizione UNION ALL SELECT 1, '" + TranslationModule.Translate("Somma") + "' UNION ALL SELECT 2, '" + TranslationModule.Translate("Moltiplica") + "'"

                GridHelper.BindLookUpFromFile(FormatLookUp, CStr(FormatLookUp.Tag), "Id", "Descrizione", String.Empty, False, 12)
                FormatLookUp.EditValue = 0

                ' Loads the grid right away, so the user sees the filtered rows without pressing
                ' the button.
                LoadButton_Click(Nothing, Nothing)
            Else
                Me.LogTabPage.PageVisible = False
                Me.Close()
            End If

        Catch ex As Exception

            SplashScreenManager.CloseForm(False)

            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ERRORE"), MessageBoxButtons.OK, MessageBoxIcon.Error)

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Runs in Finally so the form is translated whether loading succeeded or failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try

    End Sub

    Private Function getQTAB() As Boolean

        Try
            getQTAB = True
        Catch ex As Exception
            getQTAB = False
        End Try

    End Function

    ''' <summary>
    ''' Both queries keep only rows whose id appears in lista_articoli under _WHERE_, and each
    ''' literal A is wrapped in DataAccess.DefaultBackgroundPath on both sides. The grouped variant
    ''' adds a codgrp condition and sorts by codgrp first, matching the codgrp grouping FormatGrid
    ''' applies when GroupByCheck is ticked.
    ''' </summary>
    Private Function getSQL() As String

        If GroupByCheck.Checked Then
            Return "SELECT id, idart, idgr, idsgr, idlistino, codgrp, codart, descri, bar, iva, um, qta, qta_min, prezzo, ven_nas FROM lista_articoli WHERE (stato = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + " OR stato = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + " OR tipo = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + ") AND (codgrp <> " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + " OR stato = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + " OR tipo = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + ") AND id IN (SELECT id FROM lista_articoli " + _WHERE_ + ") ORDER BY codgrp, codart"
        Else
            Return "SELECT id, idart, idgr, idsgr, idlistino, codgrp, codart, descri, bar, iva, um, qta, qta_min, prezzo, ven_nas FROM lista_articoli WHERE (stato = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + " OR stato = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + " OR tipo = " + DataAccess.DefaultBackgroundPath + "A" + DataAccess.DefaultBackgroundPath + ") AND id IN (SELECT id FROM lista_articoli " + _WHERE_ + ") ORDER BY codart"
        End If

    End Function

    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click

        Try

            Dim table As DataTable = New DataTable()

            ' The empty table created above is replaced by the one FillDataTable returns.
            table = DataAccess2.FillDataTable(getSQL(), "Dati")

            ' Adds the rowselection column that FormatGrid, SetRowsSelection, CountSelectedRows,
            ' CollectSelectedIds and ExportButton_Click all read by name.
            DataAccess.AddBoolColumn(table, "rowselection", True, -1, False)

            Me.Refresh()

            Me.ProgressBarControl1.Properties.Step = 1

            Me.ProgressBarControl1.Properties.PercentView = False

            ' The bar's range is set to the row count but the bar is not stepped during loading.
            Me.ProgressBarControl1.Properties.Maximum = table.Rows.Count

            Me.ProgressBarControl1.Properties.Minimum = 0

            Me.ProgressBarControl1.EditValue = 0

            Me.Refresh()

            _dataLoading = True

            DataGrid.DataSource = table

            _dataLoading = False

            ' Must run after DataSource is set, since it addresses columns by field name and they
            ' exist only once the table is bound.
            FormatGrid()

            GridHelper.ShowErrorAlert(TranslationModule.Translate("Caricamento completato"), 5000)

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

        End Try

    End Sub

    Private Sub FormatGrid()

        Try

            GridView.Columns("iva").Caption = TranslationModule.Translate("IVA")
            GridView.Columns("um").Caption = TranslationModule.Translate("um") + "."
            GridView.Columns("qta").Caption = TranslationModule.Translate("Quantità")
            GridView.Columns("qta_min").Caption = TranslationModule.Translate("Quantità minima")

            ' Every column is made read-only first; rowselection and ven_nas are then re-enabled
            ' below, so those two are the only editable ones.
            For ci As Integer = 0 To GridView.Columns.Count - 1
                GridView.Columns(ci).OptionsColumn.AllowEdit = False
            Next

            GridView.Columns("id").Visible = False
            GridView.Columns("idart").Visible = False
            GridView.Columns("idgr").Visible = False
            GridView.Columns("idsgr").Visible = False
            GridView.Columns("idlistino").Visible = False

            GridView.Columns("rowselection").AppearanceCell.BackColor = Color.LightPink
            GridView.Columns("rowselection").Width = 54
            GridView.Columns("rowselection").OptionsColumn.AllowEdit = True

            GridView.Columns("codgrp").Width = 80
            GridView.Columns("ven_nas").Width = 80
            GridView.Columns("ven_nas").OptionsColumn.AllowEdit = True
            GridView.Columns("codart").Width = 70
            GridView.Columns("descri").Width = 290
            GridView.Columns("bar").Width = 100
            GridView.Columns("iva").Width = 40
            GridView.Columns("um").Width = 45
            GridView.Columns("ven_nas").Width = 90
            GridView.Columns("qta").Width = 90
            GridView.Columns("qta").Width = 90
            GridView.Columns("prezzo").Width = 90

            ' One editor serves ven_nas, qta_min and qta, while their displayed decimals come from
            ' the discount and quantity precision settings below.
            repoTextEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            DataGrid.RepositoryItems.Add(repoTextEdit)

            GridView.Columns("ven_nas").ColumnEdit = repoTextEdit
            GridView.Columns("qta_min").ColumnEdit = repoTextEdit
            GridView.Columns("qta").ColumnEdit = repoTextEdit

            GridHelper.FormatNumericColumnDecimals(GridView, "ven_nas", FormLauncher.DiscountPrecision)
            GridHelper.FormatNumericColumnDecimals(GridView, "qta_min", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(GridView, "qta", FormLauncher.QuantityPrecision)

            ' Grouping on codgrp relies on getSQL having sorted by codgrp in the same mode;
            ' otherwise any earlier grouping is removed.
            If GroupByCheck.Checked Then
                GridView.Columns("codgrp").GroupIndex = 0
                GridView.ExpandAllGroups()
            Else
                GridView.ClearGrouping()
            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub


    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click

        Dim row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

        If row Is Nothing Then Exit Sub

        ' Opens the record for the focused row's id; the handler returns early when no data row is
        ' focused, for example on a group row.
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(row("id")), DataGrid, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)

    End Sub


    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click

        GridView.SelectAll()

    End Sub


    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click

        GridView.ClearSelection()

    End Sub


    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click

        ' Passes the view to GridHelper.DeleteSelectedRows, acting on the grid's selected rows
        ' rather than on ticked rows.
        GridHelper.DeleteSelectedRows(GridView)

    End Sub


    Private Sub CheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click

        SetRowsSelection(True)

    End Sub


    ''' <summary>
    ''' Writes bType into rowselection for every data row, with the counter frozen and grid updates
    ''' suspended. Finally always resumes updates, unfreezes and does one full recount with -1, so
    ''' the count is right even if the loop fails.
    ''' </summary>
    Private Sub SetRowsSelection(bType As Boolean)

        Try

            _counter_Freeze = True

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim selectedColumn As GridColumn = GridView.Columns("rowselection")

            DataGrid.BeginUpdate()

            For ri As Integer = 0 To GridView.DataRowCount - 1

                GridView.SetRowCellValue(ri, selectedColumn, bType)

            Next

        Catch ex As Exception

        Finally

            DataGrid.EndUpdate()

            _counter_Freeze = False

            CountSelectedRows(-1, False)

            SplashScreenManager.CloseForm(False)

        End Try

    End Sub


    Private Sub UncheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click

        SetRowsSelection(False)

    End Sub

#Region "'--------------- COUNTER ---------------"
    ''' <summary>
    ''' With BarItemPos -1 it counts rows whose rowselection is True. Otherwise the row at
    ''' BarItemPos counts only when bCounterBackColor is True, whatever its cell holds, so a pending
    ''' value can be counted before it is stored. Example: cells True, False, True with BarItemPos 1
    ''' and bCounterBackColor True give 3; with False they give 2.
    ''' </summary>
    Private Sub CountSelectedRows(BarItemPos As Integer, bCounterBackColor As Boolean)

        Try

            ' Skipped during SetRowsSelection, which recounts once when it has finished.
            If _counter_Freeze Then Exit Sub

            Try

                Dim ri As Integer

                Dim selectedColumn As GridColumn = GridView.Columns.ColumnByFieldName("rowselection")

                _n_rows_selected = 0

                For ri = 0 To GridView.DataRowCount - 1

                    If BarItemPos = -1 Then

                        If GridView.GetRowCellValue(ri, selectedColumn) = True Then

                            _n_rows_selected += 1

                        End If

                    ElseIf ri = BarItemPos Then

                        If bCounterBackColor Then _n_rows_selected += 1

                    ElseIf GridView.GetRowCellValue(ri, selectedColumn) = True Then

                        _n_rows_selected += 1

                    End If

                Next

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' The new form gets this grid's view; an already open AllocationForm is brought forward
    ''' instead of creating a second one.
    ''' </summary>
    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click

        Try

            If Not FormLauncher.ActivateOwnedForm(Me, "AllocationForm") Then

                Dim frm As New AllocationForm(GridView)

                Me.AddOwnedForm(frm)

                frm.Show()

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub


    ''' <summary>
    ''' Same pattern as ReportButton_Click: reuse an open DataImportForm3, or create one that works
    ''' on this view and is owned by this form.
    ''' </summary>
    Private Sub LookupButton_Click(sender As Object, e As EventArgs) Handles LookupButton.Click

        Try

            If Not FormLauncher.ActivateOwnedForm(Me, "DataImportForm3") Then

                Dim frm As New DataImportForm3(GridView)

                Me.AddOwnedForm(frm)

                frm.Show()

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub


    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click

        Try

            ' Stops with an error box when the target lookup holds no valid value.
            If Not GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, True) Then

                XtraMessageBox.Show(TranslationModule.Translate("Selezionare un valore valido."), TranslationModule.Translate("ERRORE"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

            End If

            ' Target 0 opens the fornitori list form; any other value opens the editor form for
            ' that id, captioned with the lookup's display text.
            If TargetLookUp.EditValue = 0 Then

                Try

                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                    If Not FormLauncher.ActivateOwnedForm(Me, "RecordsForm2") Then

                        Dim frm As New RecordsForm2("fornitori", "Id", String.Empty, "Fornitori", True, True, True, Nothing)

                        Me.AddOwnedForm(frm)

                        frm.Show()

                    End If

                Catch ex As Exception

                Finally

                    ' Closes the wait form even if opening the list form fails.
                    SplashScreenManager.CloseForm(False)

                End Try

            ElseIf Not FormLauncher.ActivateOwnedForm(Me, "RecordEditorForm18") Then

                Dim frm As New RecordEditorForm18("fornitori", "Id", TranslationModule.Translate("Fornitore: ") + TargetLookUp.Text, CStr(TargetLookUp.EditValue), True, True, True, Nothing, CInt(TargetLookUp.EditValue), TargetLookUp.Text)

                Me.AddOwnedForm(frm)

                frm.Show()

            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Uses the same filter as the script loop in ExportButton_Click (ticked and ven_nas above
    ''' zero), so the ids given to ExportHelper match the rows that get UPDATE statements. Group
    ''' rows are skipped because they have no DataRow.
    ''' </summary>
    Private Sub CollectSelectedIds()

        Try

            RowProgress.Properties.Step = 1

            RowProgress.Properties.PercentView = False

            RowProgress.Properties.Maximum = GridView.DataRowCount

            RowProgress.Properties.Minimum = 0

            RowProgress.EditValue = 0

            _idtl_selected.Clear()

            Dim row As DataRow

            For i As Integer = 0 To GridView.DataRowCount - 1

                ' Lets the progress bar repaint during long scans; user input can also be handled
                ' while the loop runs.
                Application.DoEvents()

                RowProgress.PerformStep()
                RowProgress.Update()

                If Not GridView.IsGroupRow(i) Then

                    row = GridView.GetDataRow(i)

                    If row("rowselection") = True Then
                        If row("ven_nas") > 0 Then

                            _idtl_selected.Add(CInt(row("id")))

                        End If
                    End If

                End If

            Next

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub


    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click

        Try

            ' Only Yes proceeds; No and Cancel both leave the grid and database unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate("Procedere con le operazioni sulle righe selezionate?"), TranslationModule.Translate("Operazioni"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                ' Must run before the ExportHelper calls below, which read _idtl_selected.
                CollectSelectedIds()

                Dim row As DataRow
                Dim scripts As List(Of String)
                Dim idList As String
                Dim i As Integer
                Dim targets As New List(Of Integer)

                ' The helpers take a list of targets, but here it always holds just the one
                ' selected target.
                targets.Add(CInt(TargetLookUp.EditValue))

                ' With GroupingCheck ticked the helpers run before the scripts; the pairwise
                ' comparison is skipped when the target is 0.
                If GroupingCheck.Checked Then
                    If TargetLookUp.EditValue > 0 Then ExportHelper.RunPairwiseComparison(_idtl_selected, targets, False, RowProgress)
                    ExportHelper.SendIntBatch(_idtl_selected, False, RowProgress)
                End If

                Me.ProgressBarControl1.Properties.Step = 1

                Me.ProgressBarControl1.Properties.PercentView = False

                Me.ProgressBarControl1.Properties.Maximum = GridView.DataRowCount

                Me.ProgressBarControl1.Properties.Minimum = 0

                Me.ProgressBarControl1.EditValue = 0

                scripts = New List(Of String)
                idList = String.Empty

                For i = 0 To GridView.DataRowCount - 1

                    Application.DoEvents()

                    ProgressBarControl1.PerformStep()
                    ProgressBarControl1.Update()

                    If Not GridView.IsGroupRow(i) Then

                        row = GridView.GetDataRow(i)

                        If row("rowselection") = True Then
                            If row("ven_nas") > 0 Then

                                ' Collects ids for the history row, each followed by a comma that
                                ' is trimmed later.
                                idList += row("id") & ","

                                ' Target 0 updates listino_righe by its own id; otherwise it
                                ' updates the row whose idart is this id within the chosen
                                ' idlistino. FormatLookUp picks the formula, for example with
                                ' ven_nas 1.5 and mode 2 the statement is "SET prezzo = prezzo *
                                ' 1.5".
                                If TargetLookUp.EditValue = 0 Then
                                    If FormatLookUp.EditValue = 0 Then
                                        scripts.Add("UPDATE listino_righe SET prezzo = " & AppHelper.NormalizeDecimalPoint(CStr(row("ven_nas"))) & ", data_agg = " & AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) & " WHERE id = " & row("id"))
                                    ElseIf FormatLookUp.EditValue = 1 Then
                                        scripts.Add("UPDATE listino_righe SET prezzo = prezzo + " & AppHelper.NormalizeDecimalPoint(CStr(row("ven_nas"))) & ", data_agg = " & AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) & " WHERE id = " & row("id"))
                                    Else
                                        scripts.Add("UPDATE listino_righe SET prezzo = prezzo * " & AppHelper.NormalizeDecimalPoint(CStr(row("ven_nas"))) & ", data_agg = " & AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) & " WHERE id = " & row("id"))
                                    End If
                                ElseIf FormatLookUp.EditValue = 0 Then
                                    scripts.Add("UPDATE listino_righe SET prezzo = " & AppHelper.NormalizeDecimalPoint(CStr(row("ven_nas"))) & ", data_agg = " & AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) & " WHERE idart = " & row("id") & " AND idlistino = " & TargetLookUp.EditValue.ToString())
                                ElseIf FormatLookUp.EditValue = 1 Then
                                    scripts.Add("UPDATE listino_righe SET prezzo = prezzo + " & AppHelper.NormalizeDecimalPoint(CStr(row("ven_nas"))) & ", data_agg = " & AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) & " WHERE idart = " & row("id") & " AND idlistino = " & TargetLookUp.EditValue.ToString())
                                Else
                                    scripts.Add("UPDATE listino_righe SET prezzo = prezzo * " & AppHelper.NormalizeDecimalPoint(CStr(row("ven_nas"))) & ", data_agg = " & AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) & " WHERE idart = " & row("id") & " AND idlistino = " & TargetLookUp.EditValue.ToString())
                                End If

                            End If
                        End If

                    End If

                Next

                ' Adds one history row listing the exported ids. Example: ids 4 and 9 build "4,9,"
                ' and become "4,9". With target 0 the table depends on DataAccess.IsLocalMode;
                ' otherwise storico also records idlistino.
                If TotalsCheck.Checked Then
                    If idList.Length > 0 Then

                        idList = idList.Substring(0, idList.Length - 1)

                        If TargetLookUp.EditValue = 0 Then
                            scripts.Add("INSERT INTO " & IIf(DataAccess.IsLocalMode, "storico_locale", "storico") & " (data, ids) VALUES (" & AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) & ", " & "'" & idList & "')")
                        Else
                            scripts.Add("INSERT INTO storico (data, ids, idlistino) VALUES (" + AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) + ", '" + idList + "', " + TargetLookUp.EditValue.ToString() + ")")
                        End If

                    End If
                End If

                ' All statements go to the database as one run; the follow-up steps below happen
                ' only when it reports success.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                    ' With PreviewCheck ticked the ExportHelper calls run after the update;
                    ' otherwise the result form is shown.
                    If PreviewCheck.Checked Then
                        If TargetLookUp.EditValue > 0 Then ExportHelper.RunPairwiseComparison(_idtl_selected, targets, False, RowProgress)
                        ExportHelper.SendIntBatch(_idtl_selected, False, RowProgress)
                    Else
                        AppHost.AppHost.GetResultForm().Show(Me)
                    End If

                Else

                    XtraMessageBox.Show(TranslationModule.Translate("Operazione non completata."), "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub


    Private Sub ExportForm9_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F9 shows the table number 232 as information, the same number checked at load time.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate("Formato tabella [") + CStr(232), TranslationModule.Translate("ERRORE"), MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
