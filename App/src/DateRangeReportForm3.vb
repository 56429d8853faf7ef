' Lets the user pick a date range and a set of companies, then loads matching document headers and
' document lines into one DataSet, relates them on ID_DOCUMENTO and previews a report over it. On
' load and on reload, the date editors are seeded from the earliest period start and the latest
' document date, and the company checklist is filled and pre-checked. Query text and bound
' parameters are built separately, so BuildQuery, BuildDetailQuery and AddQueryParameters must
' agree on marker order: start bound, end bound, then one marker per selected company.
' DataAccess.IsDirty chooses the SqlClient path with named markers or the OleDb path with
' positional ones.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Public NotInheritable Class DateRangeReportForm3
    Private Sub DateRangeReportForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Access is checked against feature number 137 first. On denial, any splash form is
            ' closed, the number is shown together with AppHelper.AppInfo, and Close is requested.
            If Not MainMenuHelper.IsFeatureAllowed(137, "RPT_RESUMEN_VENTAS") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No tiene acceso a este modulo, consulte con el Administrador. No. ") & 137 & vbCrLf & AppHelper.AppInfo, _
                                                          TranslationModule.Translate("Acceso denegado o cancelado."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Each of these calls overwrites DataAccess.ControlTypeName with its own query before
            ' running it, so the shared slot is free to be reused on the next lines.
            Me.UpdateStartDate()
            Me.UpdateEndDate()
            Me.CheckedItemsEdit.Tag = "TBL_EMPRESAS"
            ' The Tag holds the table name that the checked combo is bound from, with NOMBRE as
            ' display text and ID_EMPRESA as value.
            GridHelper.BindCheckedComboBoxToQuery(Me.CheckedItemsEdit, CStr(Me.CheckedItemsEdit.Tag), "NOMBRE", "ID_EMPRESA")
            ' The pre-checked companies are the TBL_MBC_SMS ids that also appear in a list made of
            ' 0 plus the text of DataAccess.ExportFolderName, spliced straight into the SQL.
            DataAccess.ControlTypeName = "SELECT TBL_MBC_SMS.ID_EMPRESA FROM TBL_MBC_SMS WHERE TBL_MBC_SMS.ID_EMPRESA IN (0," & DataAccess.ExportFolderName & ")"
            ' ConcatenateColumn turns the result column into the edit value, which
            ' SelectedCompanyIds later splits on commas.
            Me.CheckedItemsEdit.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "TBL_MBC_SMS.ID_EMPRESA", False)
            Me.CheckedItemsEdit.RefreshEditValue()
            ' Only when this sentinel value and the sixth CodeChars entry both match do the layout
            ' path boxes get defaults and stay visible; the same test in both report buttons
            ' chooses a layout file over the built-in report.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "TELLEBEX" Then
                Me.CompanyNameEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "SMS_Receive")
                Me.BranchNameEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "SMS_Reply")
            Else
                Me.CompanyGroup.Visible = False
            End If
        Catch ex As Exception
            ' Any failure is shown as an alert that stays up for 10000 ms instead of being raised.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even after an error or a denied access.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the end date to the latest document date. The seed is kept when MAX returns NULL on an
    ''' empty table, and the editor colour then shows whether a real date was found.
    ''' </summary>
    Public Sub UpdateEndDate()
        Try
            Dim FechaFin As Object = CDate("1753-01-01")
            DataAccess.ControlTypeName = "SELECT MAX(FECHA) AS FECHA FROM TBL_DOCUMENTOS"
            ' The result stays an Object, so the comparisons below are late-bound and DBNull must
            ' be ruled out before comparing.
            Dim BD_Fecha = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not BD_Fecha Is DBNull.Value Then
                If BD_Fecha > FechaFin Then
                    FechaFin = BD_Fecha
                End If
            End If
            If Not BD_Fecha Is DBNull.Value Then
                If BD_Fecha > FechaFin Then
                    FechaFin = BD_Fecha
                End If
            End If
            ' AliceBlue marks that the seed is still in place because no document date exists;
            ' Azure marks a date read from the database.
            If FechaFin = CDate("1753-01-01") Then
                Me.EndDateEdit.BackColor = Color.AliceBlue
            Else
                Me.EndDateEdit.BackColor = Color.Azure
            End If
            Me.EndDateEdit.EditValue = FechaFin
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors UpdateEndDate in the other direction: it starts from the largest seed and lowers it
    ''' to MIN(PERIODO_INI) from the periodicity table when that value is not NULL.
    ''' </summary>
    Public Sub UpdateStartDate()
        Try
            Dim FechaInicio As Object = CDate("9999-12-31")
            DataAccess.ControlTypeName = "SELECT MIN(PERIODO_INI) AS PERIODO_INI FROM  TBL_PERIODICIDADES"
            Dim BD_Fecha = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not BD_Fecha Is DBNull.Value Then
                If BD_Fecha < FechaInicio Then
                    FechaInicio = BD_Fecha
                End If
            End If
            ' AliceBlue means no period start was found and the editor shows the seed; Azure means
            ' a stored date is shown.
            If FechaInicio = CDate("9999-12-31") Then
                Me.StartDateEdit.BackColor = Color.AliceBlue
            Else
                Me.StartDateEdit.BackColor = Color.Azure
            End If
            Me.StartDateEdit.EditValue = FechaInicio
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' SqlClient binds markers by name, so each one gets its own index; OleDb takes a bare "?" and
    ''' binds by position, so the parameters must be added in the same order as the markers appear.
    ''' </summary>
    Private Function ParameterMarker(index As Integer) As String
        If DataAccess.IsDirty = True Then
            Return "@p" & index
        End If
        Return "?"
    End Function

    ''' <summary>
    ''' Parses the checked combo's comma-separated edit value into integer ids. Blank pieces are
    ''' skipped, so an empty value gives an empty list, and a non-numeric piece makes Integer.Parse
    ''' throw.
    ''' </summary>
    Private Function SelectedCompanyIds() As System.Collections.Generic.List(Of Integer)
        Dim ids As New System.Collections.Generic.List(Of Integer)
        For Each part As String In Convert.ToString(Me.CheckedItemsEdit.EditValue).Split(","c)
            If part.Trim().Length > 0 Then
                ids.Add(Integer.Parse(part.Trim()))
            End If
        Next
        Return ids
    End Function

    Private Function CompanyIdList(firstIndex As Integer) As String
        Dim markers As String = String.Empty
        Dim count As Integer = Me.SelectedCompanyIds().Count
        For i As Integer = 0 To count - 1
            markers &= ", " & Me.ParameterMarker(firstIndex + i)
        Next
        Return markers
    End Function

    Private Sub AddParameter(command As System.Data.Common.DbCommand, index As Integer, type As System.Data.DbType, value As Object)
        Dim parameter As System.Data.Common.DbParameter = command.CreateParameter()
        parameter.ParameterName = "@p" & index
        parameter.DbType = type
        parameter.Value = value
        command.Parameters.Add(parameter)
    End Sub

    ''' <summary>
    ''' Clearing first keeps repeated calls from stacking parameters. The same set serves both the
    ''' header and the detail query, because both place their markers at 0, 1 and then 2 onward.
    ''' </summary>
    Private Sub AddQueryParameters(command As System.Data.Common.DbCommand)
        command.Parameters.Clear()
        ' Bounds are cut to midnight before being bound; the end bound is the midnight after the chosen day.
        Me.AddParameter(command, 0, System.Data.DbType.DateTime, Convert.ToDateTime(Me.StartDateEdit.EditValue).Date)
        ' Because the query compares with a strict less-than, this bound takes in every time on
        ' the chosen end day: day D at 14:30 becomes midnight opening D+1.
        Me.AddParameter(command, 1, System.Data.DbType.DateTime, Convert.ToDateTime(Me.EndDateEdit.EditValue).Date.AddDays(1))
        Dim ids As System.Collections.Generic.List(Of Integer) = Me.SelectedCompanyIds()
        ' Company ids start at index 2, matching CompanyIdList(2) in both queries.
        For i As Integer = 0 To ids.Count - 1
            Me.AddParameter(command, 2 + i, System.Data.DbType.Int32, ids(i))
        Next
    End Sub

    ''' <summary>
    ''' Selects every header column within the half-open date range. The IN list always contains 0,
    ''' so it stays valid SQL when no company is selected.
    ''' </summary>
    Overloads Function BuildQuery() As String
        Return " SELECT * from TBL_DOCUMENTOS WHERE TBL_DOCUMENTOS.FECHA >= " & Me.ParameterMarker(0) & _
                " AND TBL_DOCUMENTOS.FECHA < " & Me.ParameterMarker(1) & _
                " AND TBL_DOCUMENTOS.ID_EMPRESA IN (0" & Me.CompanyIdList(2) & ") "
    End Function
    Overloads Function BuildDetailQuery() As String
        ' i_ sets both the DECIMAL scale and the ROUND digits, and is passed as the second
        ' argument of FN_FACTOR. It starts from FormLauncher.ColorSchemeIndex and becomes 2 when
        ' DetailCheck is ticked; with 2, each value is cast to DECIMAL(18,2) and rounded to 2
        ' places.
        Dim i_ As Byte = FormLauncher.ColorSchemeIndex
        If Me.DetailCheck.Checked Then
            i_ = 2
        End If
        ' The SqlClient form derives amounts per line and scales each one by FN_FACTOR: IMPORTE is
        ' price times quantity, DESCUENTO and IMPUESTO treat the stored values as percentages,
        ' COSTO uses CANTIDAD_BASE, and UTILIDAD is price minus cost, times quantity.
        If DataAccess.IsDirty = True Then
            Return " SELECT TBL_DOCUMENTOS_DETALLE.ID_DOCUMENTO, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.CANTIDAD AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS CANTIDAD, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.PRECIO AS DECIMAL(18," & i_ & _
                    ")) * CAST(TBL_DOCUMENTOS_DETALLE.CANTIDAD AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS IMPORTE, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.DESCUENTO AS DECIMAL(18," & i_ & _
                    ")) / 100 * CAST(TBL_DOCUMENTOS_DETALLE.CANTIDAD AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS DESCUENTO, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.IMPUESTO AS DECIMAL(18," & i_ & _
                    ")) / 100 * CAST(TBL_DOCUMENTOS_DETALLE.PRECIO AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS IMPUESTO, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.COSTO AS DECIMAL(18," & i_ & _
                    ")) * CAST(TBL_DOCUMENTOS_DETALLE.CANTIDAD_BASE AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS COSTO, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.TOTAL AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS TOTAL, ROUND((CAST(TBL_DOCUMENTOS_DETALLE.PRECIO AS DECIMAL(18," & i_ & _
                    ")) - CAST(TBL_DOCUMENTOS_DETALLE.COSTO AS DECIMAL(18," & i_ & _
                    "))) * CAST(TBL_DOCUMENTOS_DETALLE.CANTIDAD AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS UTILIDAD FROM TBL_DOCUMENTOS_DETALLE INNER JOIN TBL_DOCUMENTOS ON TBL_DOCUMENTOS_DETALLE.ID_DOCUMENTO = TBL_DOCUMENTOS.ID_DOCUMENTO WHERE TBL_DOCUMENTOS.FECHA >= " & Me.ParameterMarker(0) & _
                    " AND TBL_DOCUMENTOS.FECHA < " & Me.ParameterMarker(1) & _
                    " AND TBL_DOCUMENTOS.ID_EMPRESA IN (0" & Me.CompanyIdList(2) & ") " & "ORDER BY TBL_DOCUMENTOS_DETALLE.ID_DOCUMENTO"
        Else
            ' The OleDb form returns only CANTIDAD, DESCUENTO and IMPUESTO, and rounds IMPUESTO to
            ' a fixed 2 places whatever i_ is.
            Return " SELECT TBL_DOCUMENTOS_DETALLE.ID_DOCUMENTO, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.CANTIDAD AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS CANTIDAD, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.DESCUENTO AS DECIMAL(18," & i_ & _
                    ")) / 100 * CAST(TBL_DOCUMENTOS_DETALLE.CANTIDAD AS DECIMAL(18," & i_ & ")), " & i_ & ") * " & DataAccess.BuildQualifiedPath("dbo", "FN_FACTOR") & "(TBL_DOCUMENTOS_DETALLE.ID_PRODUCTO, " & i_ & _
                    ") AS DESCUENTO, ROUND(CAST(TBL_DOCUMENTOS_DETALLE.IMPUESTO AS DECIMAL(18," & i_ & _
                    ")), 2) AS IMPUESTO FROM TBL_DOCUMENTOS_DETALLE INNER JOIN TBL_DOCUMENTOS ON TBL_DOCUMENTOS_DETALLE.ID_DOCUMENTO = TBL_DOCUMENTOS.ID_DOCUMENTO WHERE TBL_DOCUMENTOS.FECHA >= " & Me.ParameterMarker(0) & _
                    " AND TBL_DOCUMENTOS.FECHA < " & Me.ParameterMarker(1) & _
                    " AND TBL_DOCUMENTOS.ID_EMPRESA IN (0" & Me.CompanyIdList(2) & ") " & "ORDER BY TBL_DOCUMENTOS_DETALLE.ID_DOCUMENTO"
        End If
    End Function

    ''' <summary>
    ''' Fills the header and detail tables with one adapter: the parameters are bound once, then
    ''' only the command text is swapped before the second Fill.
    ''' </summary>
    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An empty checklist stops the report here. Exit Sub still runs Finally, so the cursor
            ' is restored.
            If Me.CheckedItemsEdit.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Necesita tener al menos una bodega seleccionada."), TranslationModule.Translate("Acceso denegado o cancelado.") _
                            , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                Dim ds As New DataSet

                If DataAccess.IsDirty = True Then
                    ' Given a connection string, the adapter opens and closes its own connection
                    ' during each Fill.
                    Dim MyAdapt As New SqlClient.SqlDataAdapter(Me.BuildQuery, DataAccess.ConnectionString)
                    ds = New DataSet
                    Me.AddQueryParameters(MyAdapt.SelectCommand)
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS")
                    MyAdapt.SelectCommand.CommandText = Me.BuildDetailQuery
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS_DETALLE")
                Else
                    DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                    Dim MyAdapt As New OleDb.OleDbDataAdapter(Me.BuildQuery, DataAccess2.ConnectionString)
                    ds = New DataSet
                    Me.AddQueryParameters(MyAdapt.SelectCommand)
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS")
                    MyAdapt.SelectCommand.CommandText = Me.BuildDetailQuery
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS_DETALLE")
                End If
                ' Relates headers to lines on ID_DOCUMENTO under the name REL_DOCUMENTOS_DETALLE,
                ' which a report can use to nest the lines under their header.
                ds = DataAccess2.AddRelation(ds, ds.Tables("TBL_DOCUMENTOS"), ds.Tables("TBL_DOCUMENTOS_DETALLE"), "ID_DOCUMENTO", "ID_DOCUMENTO", True, "REL_DOCUMENTOS_DETALLE")
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "TELLEBEX" Then
                    ' Loads the .repx layout whose path is in CompanyNameEdit. If loading gives
                    ' Nothing, no preview is shown and nothing is logged.
                    Dim oXtraReport As XtraReport = GridHelper.LoadReportLayout(Me.CompanyNameEdit.Text, False)
                    If Not oXtraReport Is Nothing Then
                        ' Both layout sources must declare FechaInicio and FechaFin parameters.
                        ' They receive the editor values as chosen, not the widened bounds used in
                        ' the query.
                        oXtraReport.Parameters("FechaInicio").Value = Me.StartDateEdit.EditValue
                        oXtraReport.Parameters("FechaFin").Value = Me.EndDateEdit.EditValue
                        oXtraReport.DataSource = ds
                        TranslationModule.TranslateReport(oXtraReport)
                        oXtraReport.ShowPreview()
                        ' Log entry type 11 records the preview.
                        MainMenuHelper.WriteLog(11, TranslationModule.Translate("Vista previa Resumen de Venta. "))
                    End If
                Else
                    Dim oSQL As New GroupedSummaryReport
                    oSQL.Parameters("FechaInicio").Value = Me.StartDateEdit.EditValue
                    oSQL.Parameters("FechaFin").Value = Me.EndDateEdit.EditValue
                    oSQL.DataSource = ds
                    TranslationModule.TranslateReport(oSQL)
                    oSQL.ShowPreview()
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Vista previa Resumen de Venta. "))
                End If

            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Acceso denegado o cancelado."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Restores the database-derived date bounds and checks every company in the list, not only the
    ''' pre-checked set from Load.
    ''' </summary>
    Private Sub ReloadButton_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click
        Me.UpdateStartDate()
        Me.UpdateEndDate()
        Me.CheckedItemsEdit.CheckAll()
    End Sub
    ''' <summary>
    ''' Despite the name, this opens a .repx file picker that starts at the current path and stores
    ''' the chosen path, which DetailReportButton later loads.
    ''' </summary>
    Private Sub ClearBranchButton_Click(sender As Object, e As EventArgs) Handles ClearBranchButton.Click
        Me.BranchNameEdit.Text = AppHelper.BrowseForFilteredFile("Seleccionar reporte", Me.BranchNameEdit.Text, False, "Reportes (*.repx)|*.repx", String.Empty)
    End Sub
    ''' <summary>
    ''' Picks the .repx layout path that ReportButton loads when the sentinel check passes.
    ''' </summary>
    Private Sub ClearCompanyButton_Click(sender As Object, e As EventArgs) Handles ClearCompanyButton.Click
        Me.CompanyNameEdit.Text = AppHelper.BrowseForFilteredFile("Seleccionar reporte", Me.CompanyNameEdit.Text, False, "Reportes (*.repx)|*.repx", String.Empty)
    End Sub
    ''' <summary>
    ''' Uses the same data pipeline as ReportButton_Click, so a change to the fetch must be made in
    ''' both. Only the layout source differs: BranchNameEdit, or the built-in SummaryReport3.
    ''' </summary>
    Private Sub DetailReportButton_Click(sender As Object, e As EventArgs) Handles DetailReportButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.CheckedItemsEdit.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Necesita tener al menos una bodega seleccionada."), TranslationModule.Translate("Acceso denegado o cancelado.") _
                            , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                Dim ds As New DataSet

                If DataAccess.IsDirty = True Then
                    Dim MyAdapt As New SqlClient.SqlDataAdapter(Me.BuildQuery, DataAccess.ConnectionString)
                    ds = New DataSet
                    Me.AddQueryParameters(MyAdapt.SelectCommand)
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS")
                    MyAdapt.SelectCommand.CommandText = Me.BuildDetailQuery
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS_DETALLE")
                Else
                    DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                    Dim MyAdapt As New OleDb.OleDbDataAdapter(Me.BuildQuery, DataAccess2.ConnectionString)
                    ds = New DataSet
                    Me.AddQueryParameters(MyAdapt.SelectCommand)
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS")
                    MyAdapt.SelectCommand.CommandText = Me.BuildDetailQuery
                    MyAdapt.Fill(ds, "TBL_DOCUMENTOS_DETALLE")
                End If
                ds = DataAccess2.AddRelation(ds, ds.Tables("TBL_DOCUMENTOS"), ds.Tables("TBL_DOCUMENTOS_DETALLE"), "ID_DOCUMENTO", "ID_DOCUMENTO", True, "REL_DOCUMENTOS_DETALLE")
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "TELLEBEX" Then
                    ' The path comes from BranchNameEdit, which is set through ClearBranchButton
                    ' or the Load default.
                    Dim oXtraReport As XtraReport = GridHelper.LoadReportLayout(Me.BranchNameEdit.Text, False)
                    If Not oXtraReport Is Nothing Then
                        oXtraReport.Parameters("FechaInicio").Value = Me.StartDateEdit.EditValue
                        oXtraReport.Parameters("FechaFin").Value = Me.EndDateEdit.EditValue
                        oXtraReport.DataSource = ds

                        TranslationModule.TranslateReport(oXtraReport)
                        oXtraReport.ShowPreview()
                        MainMenuHelper.WriteLog(11, TranslationModule.Translate("Vista previa Resumen de Venta: "))
                    End If
                Else
                    ' The built-in report is used whenever the sentinel check fails, and gets the
                    ' same parameters and DataSet as a loaded layout.
                    Dim oSQL As New SummaryReport3
                    oSQL.Parameters("FechaInicio").Value = Me.StartDateEdit.EditValue
                    oSQL.Parameters("FechaFin").Value = Me.EndDateEdit.EditValue
                    oSQL.DataSource = ds
                    TranslationModule.TranslateReport(oSQL)
                    oSQL.ShowPreview()
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Vista previa Resumen de Venta: "))
                End If

            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Acceso denegado o cancelado."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub


End Class
