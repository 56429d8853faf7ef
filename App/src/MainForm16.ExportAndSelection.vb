' Compares the rows shown in the grid with rows fetched for the same date range, by building one
' composite text key per row on each side. ExportChangedRows keeps the fetched rows whose key has
' no match in the grid and opens a report over their IDs. ExportMergedRows keeps the grid rows
' whose key does match, tags each with the matched stored ID and, after confirmation, runs
' generated scripts and rebinds the grid through HandleReloadAsync. Both read the grid's DataTable
' from DataGrid.DataSource and put the end date before the start date in the query text. The
' remaining handlers clear the grid filter, reset the dates, open a memo editor or a detail window
' for the focused row, and change the row selection.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm16
    Inherits XtraForm

    ''' <summary>
    ''' Any error in any step, including a date or amount in some row that fails to convert, ends in
    ''' the single alert of the Catch block, and no report is opened.
    ''' </summary>
    Private Sub ExportChangedRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim table1 As DataTable = CType(DataGrid.DataSource, DataTable)

            ' An empty grid stops the comparison before any query runs.
            If table1 Is Nothing OrElse table1.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144001861), 10000)
                Return
            End If

            ' The query text is also stored in AppHelper.LastReportPath, shared state that the
            ' next line reads and that still holds this query after the method ends.
            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1144001184), AppHelper.FormatQuotedDate(EndDatePicker.Text), AppHelper.FormatQuotedDate(StartDatePicker.Text))
            Dim table2 As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144045558))
            table2.PrimaryKey = New DataColumn() {table2.Columns(CallerVerifier.GetString2(-1144101327))}

            If table2 Is Nothing OrElse table2.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144045562), 10000)
                Return
            End If

            ' Preparar la clave única (N° remito + Fecha + Tipo + Importes)
            Dim yaImportados As New HashSet(Of String)(StringComparer.Ordinal)

            ' The grid-side key joins six fields with one separator in this order, and the
            ' stored-side key below must keep the same order, date format and number format or
            ' nothing matches. Its first field and last two amounts come from other columns than
            ' on the stored side, and the last field sums two columns before rounding. Each amount
            ' is rounded to 2 places and then made positive, so -7.456 becomes -7.46 and then
            ' 7.46.
            For Each ra As DataRow In table1.Rows
                Dim claveA As String = ra(CallerVerifier.GetString2(-1144101281)).ToString().Trim() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & CDate(ra(CallerVerifier.GetString2(-1144099425))).Date.ToString(CallerVerifier.GetString2(-1144001026)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & ra(CallerVerifier.GetString2(-1144102885)).ToString() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(ra(CallerVerifier.GetString2(-1144099913))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(ra(CallerVerifier.GetString2(-1144030987))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(ra(CallerVerifier.GetString2(-1144031158))) + CDec(ra(CallerVerifier.GetString2(-1144031022))), 2)).ToString(
                        CallerVerifier.GetString2(-1144034122))
                ' The set ignores a duplicate key, so repeated grid rows count once.
                yaImportados.Add(claveA)
            Next

            ' Clone copies the columns but no rows.
            Dim toInsert As DataTable = table2.Clone()

            ' Stored rows whose key is absent from the grid set are the ones reported.
            For Each rb As DataRow In table2.Rows
                Dim key As String = rb(CallerVerifier.GetString2(-1144105847)).ToString().Trim() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & CDate(rb(CallerVerifier.GetString2(-1144099425))).Date.ToString(CallerVerifier.GetString2(-1144001026)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & rb(CallerVerifier.GetString2(-1144102885)).ToString() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(rb(CallerVerifier.GetString2(-1144099913))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(rb(CallerVerifier.GetString2(-1144099950))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(rb(CallerVerifier.GetString2(-1144099987))), 2)).ToString(CallerVerifier.GetString2(-1144034122))

                If Not yaImportados.Contains(key) Then
                    ' ImportRow copies the row's values into toInsert and leaves table2 as it is.
                    toInsert.ImportRow(rb)

                End If
            Next

            ' Validacion: ¿Hay al menos una fila nueva para importar?
            If toInsert Is Nothing OrElse toInsert.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144001073), 10000)
                Return
            End If

            ' The ID column values of the unmatched rows are joined into one string, which becomes
            ' part of the report query.
            Dim cantidad As String = DataAccess2.JoinColumnValues(toInsert, CallerVerifier.GetString2(-1144101327))

            FormLauncher.OpenReportViewer2(Me, String.Format(CallerVerifier.GetString2(-1144000285), cantidad), CallerVerifier.GetString2(-1144045123), String.Empty)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)

        End Try

    End Sub


    ''' <summary>
    ''' Opens a report for the picked date range without comparing anything. The empty Catch drops
    ''' any error, so a failure shows nothing.
    ''' </summary>
    Private Sub ShowSummary(ByVal sender As Object, ByVal e As EventArgs)
        Try

            FormLauncher.OpenReportViewer2(Me, String.Format(CallerVerifier.GetString2(-1144000318), AppHelper.FormatQuotedDate(EndDatePicker.Text), AppHelper.FormatQuotedDate(StartDatePicker.Text)), CallerVerifier.GetString2(-1144045123), String.Empty)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' An empty filter string shows every row of the bound table again, and RefreshData applies
    ''' that at once.
    ''' </summary>
    Private Sub ClearFilter(ByVal sender As Object, ByVal e As EventArgs)
        MainGridView.ActiveFilterString = String.Empty
        MainGridView.RefreshData()

    End Sub


    ''' <summary>
    ''' Works in the reverse direction to ExportChangedRows, keeping grid rows whose key matches a
    ''' stored row.
    ''' </summary>
    Private Sub ExportMergedRows(ByVal sender As Object, ByVal e As EventArgs)

        Try

            ' 1) DataTable actual del grid
            Dim table1 As DataTable = CType(DataGrid.DataSource, DataTable)
            If table1 Is Nothing OrElse table1.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144001861), 10000)
                Return
            End If

            ' 2) Traer de la BD todos los Faltantes en este rango
            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1144001970), AppHelper.FormatQuotedDate(EndDatePicker.Text), AppHelper.FormatQuotedDate(StartDatePicker.Text))
            Dim table2 As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144045558))
            table2.PrimaryKey = New DataColumn() {table2.Columns(CallerVerifier.GetString2(-1144101327))}

            If table2 Is Nothing OrElse table2.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144045562), 10000)
                Return
            End If

            ' 3) Armar diccionario clave → Id
            '    Clave = N° remito + Fecha + Tipo + Totales    
            Dim faltantes As New Dictionary(Of String, Integer)(StringComparer.Ordinal)
            ' Maps each stored key to its ID. When two stored rows share a key, the first one read
            ' keeps its ID and later ones are skipped.
            For Each f As DataRow In table2.Rows
                Dim claveF As String = f(CallerVerifier.GetString2(-1144105847)).ToString().Trim() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & CDate(f(CallerVerifier.GetString2(-1144099425))).Date.ToString(CallerVerifier.GetString2(-1144001026)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & f(CallerVerifier.GetString2(-1144102885)).ToString() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(f(CallerVerifier.GetString2(-1144099913))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                        & CallerVerifier.GetString2(-1144116808) _
                        & Math.Abs(Math.Round(CDec(f(CallerVerifier.GetString2(-1144099950))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                        & CallerVerifier.GetString2(-1144116808) _
                        & Math.Abs(Math.Round(CDec(f(CallerVerifier.GetString2(-1144099987))), 2)).ToString(CallerVerifier.GetString2(-1144034122))
                If Not faltantes.ContainsKey(claveF) Then
                    faltantes.Add(claveF, CInt(f(CallerVerifier.GetString2(-1144101327))))
                End If
            Next

            ' 4) Clonar estructura de tabla1 y añadir columna "Faltantes"
            Dim dtPendientes As DataTable = table1.Clone()
            ' The extra integer column carries the matched stored ID beside the grid row's own
            ' columns.
            dtPendientes.Columns.Add(CallerVerifier.GetString2(-1144000384), GetType(Integer))

            ' 5) Para cada fila de tabla1, si su clave está en faltantes, la importamos
            For Each rVenta As DataRow In table1.Rows
                ' Uses the same key layout as the grid key in ExportChangedRows and in the filter
                ' handler, so a change to one key builder must be made in all of them.
                Dim clave As String = rVenta(CallerVerifier.GetString2(-1144101281)).ToString().Trim() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & CDate(rVenta(CallerVerifier.GetString2(-1144099425))).Date.ToString(CallerVerifier.GetString2(-1144001026)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & rVenta(CallerVerifier.GetString2(-1144102885)).ToString() _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(rVenta(CallerVerifier.GetString2(-1144099913))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(rVenta(CallerVerifier.GetString2(-1144030987))), 2)).ToString(CallerVerifier.GetString2(-1144034122)) _
                    & CallerVerifier.GetString2(-1144116808) _
                    & Math.Abs(Math.Round(CDec(rVenta(CallerVerifier.GetString2(-1144031158))) + CDec(rVenta(CallerVerifier.GetString2(-1144031022))), 2)).ToString(
                        CallerVerifier.GetString2(-1144034122))

                If faltantes.ContainsKey(clave) Then
                    ' Agregamos toda la fila + columna "Faltantes"
                    Dim dr As DataRow = dtPendientes.NewRow()
                    ' Values are copied by column name, which works because dtPendientes was
                    ' cloned from table1 and only gained one more column.
                    For Each col As DataColumn In table1.Columns
                        dr(col.ColumnName) = rVenta(col.ColumnName)
                    Next
                    dr(CallerVerifier.GetString2(-1144000384)) = faltantes(clave)
                    dtPendientes.Rows.Add(dr)
                End If
            Next

            ' 6) Si está vacío, avisamos y salimos
            If dtPendientes Is Nothing OrElse dtPendientes.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144001073), 10000)
                Return
            End If

            ' 7) Construir la lista de SALIDAS a insertar
            Dim yaAgregadas As New HashSet(Of String)(StringComparer.Ordinal)
            Dim salidasAImportar As New List(Of String)()

            Dim nroremitoclean As String

            For Each rPend As DataRow In dtPendientes.Rows
                ' A row without that column, or with DBNull in it, yields no script.
                If rPend.Table.Columns.Contains(CallerVerifier.GetString2(-1144102692)) AndAlso Not IsDBNull(rPend(CallerVerifier.GetString2(-1144102692))) _
                   Then
                    nroremitoclean = rPend(CallerVerifier.GetString2(-1144102692)).ToString().Trim()

                    ' Duplicates are found on the trimmed value before the replacement. Each
                    ' distinct value yields one script, built with the ID of the first pending row
                    ' that carries it.
                    If yaAgregadas.Contains(nroremitoclean) Then
                        Continue For
                    End If

                    yaAgregadas.Add(nroremitoclean)

                    nroremitoclean = nroremitoclean.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))


                    ' Each script gets the cleaned value as {0} and the matched stored ID as {1}.
                    salidasAImportar.Add(
                        String.Format(
                        CallerVerifier.GetString2(-1144000366),
                        nroremitoclean,
                        rPend(CallerVerifier.GetString2(-1144000384))))
                End If
            Next

            ' The count shown is the number of matched rows. It can be larger than the number of
            ' scripts, because repeated values are merged and null values are skipped.
            Dim mensaje As String = String.Format(
                CallerVerifier.GetString2(-1144000469),
                dtPendientes.Rows.Count)

            ' Only Yes runs the scripts. No, Cancel and closing the box all leave the data
            ' unchanged, and pressing Enter picks No.
            Dim dr3 As DialogResult =
               XtraMessageBox.Show(
                        mensaje,
                        CallerVerifier.GetString2(-1144000038),
                        MessageBoxButtons.YesNoCancel,
                        MessageBoxIcon.Question,
                        MessageBoxDefaultButton.Button2
                    )

            If dr3 = DialogResult.Yes Then
                Dim resp = DataAccess2.RunScriptsWithProgressAndSql(Me, salidasAImportar, 30, LoadProgressBar, 1,
                               False, Nothing, String.Empty, Nothing, True, String.Empty)

                ' The grid is rebound only when the script run reports success.
                If resp Then
                    HandleReloadAsync(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099484) & ex.Message.ToString, 10000)

        End Try

    End Sub


    ''' <summary>
    ''' Today carries midnight as its time, so both pickers hold the same day with no time part.
    ''' </summary>
    Private Sub SetDatesToToday(ByVal sender As Object, ByVal e As EventArgs)
        EndDatePicker.DateTime = Today
        StartDatePicker.DateTime = Today

    End Sub


    Private Sub OpenDetailForm(ByVal sender As Object, ByVal e As EventArgs)
        FormLauncher.ShowMemoEditor(LogMemo)

    End Sub


    ''' <summary>
    ''' As an Async Sub, this handler is not awaited by its caller. Exceptions raised after the
    ''' Await are still caught by this Try, because they surface inside the method.
    ''' </summary>
    Private Async Sub OpenSelectedRecordAsync(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Reads three cells of the focused row. With no focused row, GetRowCellValue gives
            ' Nothing and ToString throws into the Catch.
            Dim Id_ruta = MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144102692))).ToString

            Dim numero_remito = MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101281))).ToString

            Dim ano_remito = MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144030690))).ToString


            ' Only the first value is checked for empty, and the other two reach the loader as
            ' read.
            If String.IsNullOrEmpty(Id_ruta) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061379), 10000)
                Return
            End If


            ' After the Await, the rest of the method resumes on the UI thread, so creating and
            ' showing a form below is allowed.
            Dim remito = Await DataImporter.LoadDataSetAsync(Id_ruta, numero_remito, ano_remito, True, True, LogMemo, NotesMemo, True, 0, False, True)


            ' A Nothing result is reported as nothing found for the row.
            If Not remito Is Nothing Then
                ' An already open owned window under that name is brought forward instead of a
                ' second one being opened.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144060990)) Then
                    Dim detalle As New DetailForm4(remito)
                    ' As an owned form, the detail window stays above this form and closes with
                    ' it.
                    AddOwnedForm(detalle)
                    detalle.Show()

                End If

            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)

        Finally

        End Try

    End Sub


    ''' <summary>
    ''' The selection set here is what HandleExportSelected reads through GetSelectedRows.
    ''' </summary>
    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As EventArgs)
        MainGridView.SelectAll()

    End Sub


    Private Sub ClearRowSelection(ByVal sender As Object, ByVal e As EventArgs)
        MainGridView.ClearSelection()

    End Sub


End Class
