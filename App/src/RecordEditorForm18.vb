' Edits the promotional price rows of one promotion in a DevExpress grid. On load the form checks
' the feature licence, reads the table schema for the query name it was given, and loads
' PromotivniPrices rows filtered by the promotion id. It then sets up column layout, editors and
' formatting, in that order, because each step looks up columns that the bound data creates. Edits
' recompute each row's amounts, and deletions are gathered in zaBrisenje. pol saves modifications
' and deletions together, passes the Sifra values of modified rows to ExportHelper, and reloads
' the form held in the RecordsForm2 slot.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm18
    ''' <summary>
    ''' Lookup editor supplied by the caller. When the form closes it is refreshed through
    ''' GridHelper so it shows saved changes; if it is Nothing, no refresh happens.
    ''' </summary>
    Dim MojSearchLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Query name from the constructor; it selects the schema in Load and is passed to
    ''' SaveModifiedGridRows.
    ''' </summary>
    Dim sglavni As String = ""
    ''' <summary>
    ''' Column lists read from the schema; if Fields is Nothing, no query exists for sglavni.
    ''' </summary>
    Dim myDataSources As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Passed to ApplyColumnLayout; after that call its Count sets the size of editableColumns and
    ''' showOnlyColumns.
    ''' </summary>
    Dim ViewColumns As New List(Of String)

    Dim Condition As String
    Dim primCol As String
    Dim linkCol As String
    Dim zakljcol As String
    ''' <summary>
    ''' Only read in Load, where a non-empty value focuses the row whose primCol matches it.
    ''' </summary>
    Dim selectedKey As String
    ''' <summary>
    ''' Holds the SELECT clause rather than a bare table name, and is handed to SaveModifiedGridRows
    ''' in that form.
    ''' </summary>
    Dim tableName As String
    Dim Qu As String
    Dim whereStatement As String
    Dim orderStatement As String

    Dim editableColumns As New List(Of String)
    Dim showOnlyColumns As New List(Of String)
    ''' <summary>
    ''' Keys of rows marked for deletion by CollectAndDeleteSelectedRows. Each reload clears it, so
    ''' deletions that were not saved are dropped on refresh.
    ''' </summary>
    Dim zaBrisenje As New List(Of String)
    ''' <summary>
    ''' Column names passed to SaveModifiedGridRows; Load resets it to NazivNaArtikal alone.
    ''' </summary>
    Dim zabujne As New List(Of String)
    ''' <summary>
    ''' Receives the link column given to the constructor, for use by SaveModifiedGridRows.
    ''' </summary>
    Dim linkParentQueue As New List(Of String)

    Dim FindText As String

    Private CriticalLimit As Decimal
    Private CriticalLimitOriginal As Decimal
    Private CriticalFilter As Boolean = False

    ''' <summary>
    ''' Lookup editor for the Sifra column, filled and attached in RepoStatusious.
    ''' </summary>
    Dim riLook As New RepositoryItemLookUpEdit
    Dim riIK As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' Promotion id placed in the WHERE clause on IdPromocii; it defaults to 0 when the caller
    ''' omits it.
    ''' </summary>
    Dim ZoomIDArtikal As Integer
    Dim artikalCol As String

    ''' <summary>
    ''' Sifra values of the rows modified before the last save, taken in pol and handed to
    ''' ExportHelper.
    ''' </summary>
    Dim ManageUserAllowRows As List(Of Integer) = New List(Of Integer)

    ''' <summary>
    ''' Set when the licence check fails, so that FormClosing closes without the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim znova As Boolean = False

    ''' <summary>
    ''' Only stores its arguments and sets toolbar visibility; no data is loaded until Load runs.
    ''' Name replaces the caption only when it is non-empty. IDbool shows or hides the find-panel
    ''' toggle, and BollCalendar does the same for the auto-filter toggle.
    ''' </summary>
    Public Sub New(ByVal QueryIme As String, Optional ByVal primary As String = "Id", Optional ByVal Name As String = "", Optional link As String = "", Optional IDbool As Boolean = True, Optional BollCalendar As Boolean = True, Optional BoolImport As Boolean = True, Optional SearchLookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional zoomidartikal As Integer = 0, Optional artikalucol As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sglavni = QueryIme
        Me.primCol = primary
        Me.ZoomIDArtikal = zoomidartikal

        Me.artikalCol = artikalucol

        If Name.Length > 0 Then
            Text = Name
        End If

        MojSearchLookUpEdit = SearchLookUpEdit

        Me.linkCol = link

        If IDbool Then
            GetFindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            GetFindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If BollCalendar Then
            GetAutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            GetAutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

#Region "VAR Promenlivi"

    Private Sub FindText_SearchLookUpEdit(sender As Object, e As CloseUpEventArgs)
        ' Reads the find-panel text from the popup view of a SearchLookUpEdit; the DirectCast
        ' throws if sender is any other control type.
        FindText = DirectCast(DirectCast(sender, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View, ColumnView).FindFilterText
    End Sub

#End Region

#Region "Forma Post Load"

    ''' <summary>
    ''' Saves the window bounds and refreshes the caller's lookup. Errors are swallowed, and the
    ''' Finally block clears the registry slot even if a step fails.
    ''' </summary>
    Private Sub RecordEditorForm18_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)

            If MojSearchLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(MojSearchLookUpEdit)
            End If
        Catch ex As Exception
        Finally
            ServiceRegistry.SetRecordGridForm32(Nothing)
        End Try

    End Sub

#End Region

#Region "Forma Disposed"

    Private Sub RecordEditorForm18_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Closing that comes from the licence failure in Load skips the save prompt.
            If znova Then Exit Sub

            ' Counts rows queued in zaBrisenje as pending as well as edited rows, so pending
            ' deletions alone also trigger the prompt.
            If GridHelper.HasPendingChangesOrDeletions(Me.GetDataView, zaBrisenje) Then

                Dim dr As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Vnesenite податоци не се снимени во базата. Дали сакате да ги снимите пред да го затворете прозорецот?"), TranslationModule.Translate("Податоци"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                ' Yes commits the open cell editor first. If UpdateCurrentRow fails validation,
                ' the close is cancelled so the user can correct the row. pol(False) skips the
                ' reload because the form is going away.
                If dr = System.Windows.Forms.DialogResult.Yes Then
                    Me.GetDataView.CloseEditor()
                    If Me.GetDataView.UpdateCurrentRow Then
                        pol(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf dr = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Pomosni funkcii"

    ''' <summary>
    ''' Builds the lookup key in Tag, loads lookup data via GridHelper using the IdArtikal and
    ''' SifraDobaven field names, and attaches the editor to Sifra. Any failure is swallowed and
    ''' leaves Sifra with its default editor.
    ''' </summary>
    Private Sub RepoStatusious()

        Try
            riLook.Tag = "WaPromocije" & DataAccess.FormatLabelText("Status", String.Empty, False) & " Status_Id"

            GridHelper.BindRepositoryLookUpFromFile(riLook, CStr(riLook.Tag), "IdArtikal", "SifraDobaven", String.Empty, False, 14)

            GetDataGrid.RepositoryItems.Add(riLook)
            GetDataView.Columns("Sifra").ColumnEdit = riLook

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets widths, captions and edit rules by column name. Indexing a missing column throws, and
    ''' the Catch then silently skips every setting after it.
    ''' </summary>
    Private Sub GridView2_FormatConditions(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            GetDataView.Columns("IdArtikal").Fixed = FixedStyle.Left
            GetDataView.Columns("IdArtikal").Visible = False

            GetDataView.Columns("RedenBroj").Caption = "Red Broj"
            GetDataView.Columns("RedenBroj").Width = 90
            ' RedenBroj sets the row order in BuildQuery, so it is shown but cannot be edited in
            ' the grid.
            GetDataView.Columns("RedenBroj").OptionsColumn.AllowEdit = False

            GetDataView.Columns("Sifra").Width = 200
            GetDataView.Columns("Sifra").OptionsColumn.ReadOnly = True

            GetDataView.Columns("PlanBroj").Width = 70
            GetDataView.Columns("AkcBroj").Width = 70

            GetDataView.Columns("Mpci").Width = 80
            GetDataView.Columns("Mpcr").Width = 70
            GetDataView.Columns("Mpca").Width = 80
            GetDataView.Columns("MpcaVat").Width = 80
            GetDataView.Columns("AkcEnd").Width = 110

            GetDataView.Columns("IDNoviArtikal").Width = 80

            GridHelper.FormatNumericColumnDecimals(GetDataView, "PlanBroj", 2)
            GridHelper.FormatNumericColumnDecimals(GetDataView, "AkcBroj", 2)
            GridHelper.FormatNumericColumnDecimals(GetDataView, "Mpci", 2)
            GridHelper.FormatNumericColumnDecimals(GetDataView, "Mpcr", 2)
            GridHelper.FormatNumericColumnDecimals(GetDataView, "Mpca", 2)
            GridHelper.FormatNumericColumnDecimals(GetDataView, "MpcaVat", 2)

            ' One text editor, built from FormLauncher.DiscountPrecision and 2, is shared by all
            ' six numeric columns, so changing it affects all of them.
            riIK = GridHelper.CreatePrecisionTextEdit(FormLauncher.DiscountPrecision, 2)

            GetDataGrid.RepositoryItems.Add(riIK)

            GetDataView.Columns("PlanBroj").ColumnEdit = riIK
            GetDataView.Columns("AkcBroj").ColumnEdit = riIK
            GetDataView.Columns("Mpci").ColumnEdit = riIK
            GetDataView.Columns("Mpcr").ColumnEdit = riIK
            GetDataView.Columns("Mpca").ColumnEdit = riIK
            GetDataView.Columns("MpcaVat").ColumnEdit = riIK

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Forma Load"

    Private Sub katalog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Feature 184 must be licensed; otherwise the splash is closed, znova is set and the
            ' form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(184, "Promocija-Promotivni Artikli") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No License for ") & 184 & " can't start " & AppHelper.AppInfo, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                znova = True
                Me.Close()

            End If

            ' Registers this instance so other forms can reach it through ServiceRegistry.
            ServiceRegistry.SetRecordEditorForm18(Me)

            ' Restores the saved window bounds, with 850 and 840 passed as defaults.
            FormLauncher.RestoreFormBounds(Me, 850, 840)

            ' Places this form flush against the right edge of the form in the RecordsForm2 slot, aligned to its
            ' top.
            If ServiceRegistry.GetRecordsForm2() IsNot Nothing Then
                Me.Top = ServiceRegistry.GetRecordsForm2().Location.Y
                Me.Left = ServiceRegistry.GetRecordsForm2().Location.X + ServiceRegistry.GetRecordsForm2().Size.Width
            End If

            ' Schema for the query name; the checks and column mappings below depend on it.
            myDataSources = DataAccess2.GetTableSchema(sglavni)

            If myDataSources.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Currently don't have Sql Query, please update SOLBETORModul 'Nullmodulet'."), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If

            ' Pairs each grid column with a source field. Only Sifra (to SifraDobaven) and
            ' IDNoviArtikal (to Status_Id) use different names.
            GridHelper.SetColumnLayoutValue("Sifra",
                                            "SifraDobaven",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("NazivNaArtikal",
                                            "NazivNaArtikal",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("IDNoviArtikal",
                                            "Status_Id",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("PlanBroj",
                                            "PlanBroj",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("AkcBroj",
                                            "AkcBroj",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("Mpci",
                                            "Mpci",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("Mpcr",
                                            "Mpcr",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("Mpca",
                                            "Mpca",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("MpcaVat",
                                            "MpcaVat",
                                            myDataSources)

            GridHelper.SetColumnLayoutValue("AkcEnd",
                                            "AkcEnd",
                                            myDataSources)

            zabujne.Clear()
            zabujne.Add("NazivNaArtikal")

            ' linkCol is empty when the constructor was not given a link.
            linkParentQueue.Add(linkCol)

            GetDataView.OptionsView.ColumnAutoWidth = True

            ' Binds the data source, which creates the grid columns that the layout, repository
            ' and formatting steps below look up by name.
            BuildQuery()

            GridHelper.ApplyColumnLayout(GetDataView, myDataSources, ViewColumns)

            ' Both lists start as blank strings, one entry per layout column.
            editableColumns = DataAccess.CreateBlankStrings(ViewColumns.Count)
            showOnlyColumns = DataAccess.CreateBlankStrings(ViewColumns.Count)

            GetDataView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing arguments to apply the toolbar toggles' current checked state to
            ' the view.
            GetFindPanelItem_CheckedChanged(Nothing, Nothing)
            GetAutoFilterItem_CheckedChanged(Nothing, Nothing)

            RepoStatusious()

            GridView2_FormatConditions(GetDataView)
            GetDataGrid.ForceInitialize()

            If selectedKey <> "" Then
                GridHelper.FocusRowByValue(GetDataView, selectedKey, primCol)
            End If

        Catch ex As Exception
            ' Any load failure is shown as an alert for 10000 ms, and the form is translated in
            ' Finally either way.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, GetBarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the query and reloads. For example, ZoomIDArtikal 57 joins "SELECT * FROM
    ''' PromotivniPrices", "WHERE IdPromocii = 57 AND Deleted = " plus DataAccess.FalseText, and
    ''' "ORDER BY RedenBroj" through JoinNonEmpty. It is Public, so it can be called from outside to
    ''' reload.
    ''' </summary>
    Public Sub BuildQuery()
        Try
            tableName = "SELECT * FROM PromotivniPrices"
            whereStatement = "WHERE IdPromocii = " & ZoomIDArtikal.ToString() & " AND Deleted = " & DataAccess.FalseText & " "
            orderStatement = "ORDER BY RedenBroj"

            Qu = DataAccess.JoinNonEmpty(tableName, whereStatement, orderStatement)

            Refresh_VisualySolbetorNo()
        Catch ex As Exception

        End Try
    End Sub

    Sub Refresh_VisualySolbetorNo()
        Try

            ' Shows a wait form; the Finally block always closes it, even when the fill throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The new table replaces every row, so queued deletion keys no longer refer to loaded
            ' rows and are discarded.
            zaBrisenje.Clear()

            Me.GetDataGrid.DataSource = DataAccess2.FillDataTable(Qu, "PromotivniPrices")

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

#End Region

#Region "Glavni Toolbar"

    Private Sub bRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GetRefreshItem.ItemClick

        Try
            ' Keeps the focused row handle, which is a position. If rows were added or removed,
            ' the same handle can point at a different record after the reload.
            Dim ic As Integer = Me.GetDataView.FocusedRowHandle

            Refresh_VisualySolbetorNo()
            Me.GetDataView.FocusedRowHandle = ic

            Me.GetDataView.MakeRowVisible(Me.GetDataView.FocusedRowHandle)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetClearPendingItem.ItemClick

        Try

            ' Only Yes continues; No and Cancel both leave the rows untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Are you sure that you want to delete selected records"), TranslationModule.Translate("Info"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            ' Rows are only queued in zaBrisenje here; they are written to the database by the
            ' next pol.
            GridHelper.CollectAndDeleteSelectedRows(Me.GetDataView, zaBrisenje, primCol)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetPrintItem.ItemClick, GetPreviewItem.ItemClick
        Me.GetDataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Toggles the find panel, and AlwaysVisible keeps it open while the button is checked.
    ''' </summary>
    Private Sub GetFindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GetFindPanelItem.CheckedChanged

        If GetFindPanelItem.Checked Then

            Me.GetDataView.OptionsFind.AllowFindPanel = True
            Me.GetDataView.OptionsFind.AlwaysVisible = True
            Me.GetDataView.ShowFindPanel()
        Else

            Me.GetDataView.OptionsFind.AllowFindPanel = False
            Me.GetDataView.OptionsFind.AlwaysVisible = False
            Me.GetDataView.HideFindPanel()

        End If

    End Sub

    Private Sub GetAutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GetAutoFilterItem.CheckedChanged

        Me.GetDataView.OptionsView.ShowAutoFilterRow = GetAutoFilterItem.Checked

    End Sub

    Private Sub bSnimi_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GetSaveItem.ItemClick
        ' CloseEditor pushes the in-place editor's value into the cell, and UpdateCurrentRow
        ' validates and posts it. If validation fails, nothing is saved.
        Me.GetDataView.CloseEditor()
        If Me.GetDataView.UpdateCurrentRow Then
            pol(True)
        End If
    End Sub

#End Region

#Region "Pol Funkcija"

    ''' <summary>
    ''' Scans data row handles 0 to DataRowCount - 1 and collects Sifra as an integer for rows in
    ''' the Modified state only; Added and Deleted rows are skipped. For example, with three rows
    ''' where only row 1 changed and has Sifra 1205, the result is {1205}. Any exception returns
    ''' Nothing.
    ''' </summary>
    Private Function GetIndexRowsChange() As List(Of Integer)
        Try

            Dim IDMojArtikal As List(Of Integer) = New List(Of Integer)

            Dim rows As Integer = Me.GetDataView.DataRowCount - 1

            For i As Integer = 0 To rows

                Dim dr As DataRow = Me.GetDataView.GetDataRow(i)

                If dr.RowState = DataRowState.Unchanged Then

                ElseIf dr.RowState = DataRowState.Modified Then

                    IDMojArtikal.Add(AppHelper.ToInt32Safe(Me.GetDataView.GetRowCellValue(i, Me.GetDataView.Columns("Sifra"))))

                End If

            Next

            Return IDMojArtikal
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Private Sub pol(ClearRows As Boolean)

        Try

            ' Disabled during the save so it cannot be started twice; Finally re-enables it
            ' whether the save succeeds or throws.
            GetSaveItem.Enabled = False

            ' Collected before the save because Refresh_VisualySolbetorNo loads a fresh table in which
            ' no row is Modified any more.
            ManageUserAllowRows.Clear()
            ManageUserAllowRows = GetIndexRowsChange()

            ' The ExportHelper and reload steps below run only if this returns True.
            If GridHelper.SaveModifiedGridRows(Me, Me.GetDataView, sglavni, tableName, primCol, myDataSources, ViewColumns, editableColumns, zaBrisenje, zabujne, linkParentQueue, False) Then
                ' Save and F6 pass True to reload the saved rows; the closing path passes False.
                If ClearRows Then
                    Refresh_VisualySolbetorNo()
                End If

                ' Uses Or rather than OrElse, so both ExportHelper calls always run. The message
                ' appears if either returns False.
                If Not ExportHelper.ProcessIdListWithOptions(ManageUserAllowRows, True, Nothing, False) Or Not ExportHelper.RunIdReportWithProgress(ManageUserAllowRows, True, Nothing) Then

                    AppHost.AppHost.coth().Show(Me)
                    XtraMessageBox.Show(TranslationModule.Translate("Unable to update barcodes with acc no - changes 'price' and 'Barkod' in artikli will not be updated"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

                ' Reloads the RecordsForm2 form, if one is registered, so it shows the saved
                ' changes.
                If ServiceRegistry.GetRecordsForm2() IsNot Nothing Then ServiceRegistry.GetRecordsForm2().ReloadKeepFocus(Nothing, Nothing)

            End If
        Catch ex As Exception
        Finally
            GetSaveItem.Enabled = True

        End Try
    End Sub

    Private Sub GridView2_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GetDataView.CellValueChanged
        ' Matches the column Name, not FieldName, so it relies on the "col" prefix. Mpca and
        ' MpcaVat are not listed, so the values RecalculateRow writes into them do not trigger
        ' another recalculation.
        If e.Column.Name = "colPlanBroj" Or e.Column.Name = "colAkcBroj" Or e.Column.Name = "colMpci" Or e.Column.Name = "colMpcr" Then
            RecalculateRow(e.RowHandle)
        End If
    End Sub

    ''' <summary>
    ''' Amount = Mpci × (PlanBroj − AkcBroj), and total = amount plus Mpcr percent. For example, 10
    ''' planned and 4 done leaves 6; 6 × 12.50 = 75.00; with Mpcr 18, 75 + 13.50 = 88.50. Math.Round
    ''' on Decimal rounds midpoints to even. A DBNull cell makes CDec throw, and the row is left
    ''' unchanged.
    ''' </summary>
    Private Sub RecalculateRow(ByVal rowHandle As Integer)
        Try
            Dim amount As Decimal
            Dim planned As Decimal = CDec(Me.GetDataView.GetRowCellValue(rowHandle, Me.GetDataView.Columns.ColumnByFieldName("PlanBroj")))
            Dim done As Decimal = CDec(Me.GetDataView.GetRowCellValue(rowHandle, Me.GetDataView.Columns.ColumnByFieldName("AkcBroj")))
            Dim remaining As Decimal = planned - done
            Dim price As Decimal = CDec(Me.GetDataView.GetRowCellValue(rowHandle, Me.GetDataView.Columns.ColumnByFieldName("Mpci")))
            Dim rate As Decimal = CDec(Me.GetDataView.GetRowCellValue(rowHandle, Me.GetDataView.Columns.ColumnByFieldName("Mpcr")))

            amount = Math.Round(price * remaining, 2)
            Dim total As Decimal = Math.Round(amount + amount * rate / 100, 2)

            Me.GetDataView.SetRowCellValue(rowHandle, Me.GetDataView.Columns("Mpca"), amount)
            Me.GetDataView.SetRowCellValue(rowHandle, Me.GetDataView.Columns("MpcaVat"), total)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GetDataView.InvalidRowException
        ' Suppresses the grid's default error message box when row validation fails.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Each call checks one required column against the event arguments; all eight must hold for
    ''' the row to be accepted.
    ''' </summary>
    Private Sub GridView2_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GetDataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)

            GridHelper.ValidateColumnNotEmpty(view, "Sifra", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "NazivNaArtikal", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "PlanBroj", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "AkcBroj", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Mpci", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Mpcr", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Mpca", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "MpcaVat", e, True)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "DO"

    Private Sub GridControl2_KeyDown(sender As Object, e As KeyEventArgs) Handles GetDataGrid.KeyDown

        ' Uses the same confirm-then-queue path as the toolbar delete.
        If e.KeyCode = Keys.Delete Then

            If XtraMessageBox.Show(TranslationModule.Translate("Are you sure that you want to delete selected records"), TranslationModule.Translate("Info"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(Me.GetDataView, zaBrisenje, primCol)
        End If

    End Sub

#End Region

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles GetSaveMenuItem.Click
        bSnimi_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DiscardMenuItem_Click(sender As Object, e As EventArgs) Handles GetDiscardMenuItem.Click
        BarButtonItem11_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles GetAddRowMenuItem.Click

        Me.GetDataView.AddNewRow()

    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles GetSelectAllMenuItem.Click

        Me.GetDataView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles GetClearSelectionMenuItem.Click

        Me.GetDataView.ClearSelection()

    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetAddRowItem.ItemClick

        Me.GetDataView.AddNewRow()

    End Sub

    Private Sub MyKeyDownChecker(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            ' F5 adds a row, F6 saves and F7 queues the selected rows for deletion; each calls the
            ' same handler as its button.
            BarButtonItem4_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            bSnimi_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            BarButtonItem11_ItemClick(Nothing, Nothing)
        End If

    End Sub

    Private Sub ManageArtikliToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles GetNewRowMenuItem.Click
        GetDataView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub GetDataView_DoubleClick(sender As Object, e As EventArgs) Handles GetDataView.DoubleClick

        Try

            ' Runs only when the focused row has a Sifra. A new row whose Sifra is still DBNull
            ' does nothing, and a non-numeric value fails in CInt and is swallowed.
            If Not Me.GetDataView.GetRowCellValue(Me.GetDataView.FocusedRowHandle, Me.GetDataView.Columns("Sifra")) Is DBNull.Value Then
                FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(Me.GetDataView.GetRowCellValue(Me.GetDataView.FocusedRowHandle, Me.GetDataView.Columns("Sifra"))), Me.GetDataGrid, String.Empty, Nothing, False, Nothing, Me.GetDataView, Nothing, Nothing)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GetOpenRecordItem.ItemClick

        Try

            If XtraMessageBox.Show(TranslationModule.Translate("Do you want to set the selected date for all rows?"), TranslationModule.Translate("Confirm"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            ApplyDateToAllRows()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Writes the date editor's value into IDNoviArtikal, which maps to Status_Id, on every data
    ''' row. BeginUpdate and EndUpdate hold back repainting until the loop ends. Each write marks
    ''' its row Modified, so these rows are saved and passed to ExportHelper by the next pol.
    ''' </summary>
    Private Sub ApplyDateToAllRows()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim col As GridColumn = Me.GetDataView.Columns.ColumnByFieldName("IDNoviArtikal")

            Me.GetDataGrid.BeginUpdate()

            Dim rows As Integer = Me.GetDataView.DataRowCount - 1

            For i As Integer = 0 To rows
                Me.GetDataView.SetRowCellValue(i, col, GetDateEditItem.EditValue)
            Next

        Catch ex As Exception
        Finally
            Me.GetDataGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
