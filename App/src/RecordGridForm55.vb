' Edits every row of one database table in the mGC grid through its mSVD view, and writes the
' changes back through GridHelper.SaveModifiedGridRows. Load checks a feature permission, reads
' the table schema, builds the query and calls CargarDatos, which the refresh button and a
' reloading save also use. Keys of deleted rows wait in mlstDeletedRows, and CargarDatos empties
' that list on every reload. Closing offers to save pending work, and after any successful save it
' refreshes the owner lookup and the stage repository passed to the constructor. Toolbar items,
' context-menu items and F-keys share the same handlers, and several of them open child forms
' keyed by the focused row's CodDispositivo.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordGridForm55

#Region "Tabla"

    ''' <summary>
    ''' Lookup from the caller. On close, after a successful save, it is refreshed and may be
    ''' pointed at the highest key in the table.
    ''' </summary>
    Private mlklOwnerField As LookUpEdit
    Private mstrTableName As String = "saxofon"
    ''' <summary>
    ''' Schema from GetTableSchema. A Nothing Fields list makes Load report the error and close the
    ''' form.
    ''' </summary>
    Private mColumnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout, and its Count then sizes mlstFillColumns and mlstYesNoColumns,
    ''' so those two lists must be built after the layout is applied.
    ''' </summary>
    Private mlstColumns As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key column name, "Id" by default. It is used for focusing, deleting and saving rows, and for
    ''' the MAX query on close.
    ''' </summary>
    Private mstrParamNameID As String
    ''' <summary>
    ''' "-1" means no row is focused after loading. Any other value is looked up in the key column.
    ''' </summary>
    Private mParamFilterID As String
    ''' <summary>
    ''' Bare SELECT with no WHERE or ORDER BY, handed to the save helper. mstrSQLStatement is the
    ''' full query used for loading.
    ''' </summary>
    Private mstrSelect As String
    Private mstrSQLStatement As String
    Private mstrWhere As String
    Private mstrOrderBy As String

    Private mlstFillColumns As List(Of String) = New List(Of String)
    Private mlstYesNoColumns As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Shared by the delete helper, the pending-change check and the save. CargarDatos clears it,
    ''' so a refresh discards whatever it held.
    ''' </summary>
    Private mlstDeletedRows As List(Of String) = New List(Of String)

    Private mrepoliLkupStages As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count taken right after the first load only. With 5 rows then and 6 at close, FormClosed
    ''' treats the grid as having gained rows.
    ''' </summary>
    Private mintRowsBeforeChanges As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success. Without it, FormClosed skips refreshing
    ''' the lookup and repository.
    ''' </summary>
    Private mblnSomethingChanged As Boolean = False
    ''' <summary>
    ''' Set when the permission check fails, so FormClosing closes without asking to save.
    ''' </summary>
    Private mblnCloseForm As Boolean = False

#End Region

#Region "Base"

    ''' <summary>
    ''' NewItem decides whether the bAllowFind toolbar item is shown, and EditItem does the same for
    ''' the mShowAutoFilterRow item.
    ''' </summary>
    Public Sub New(Optional ParamName As String = "Id",
                   Optional CaptionFromCall As String = "",
                   Optional ParamFilterID As String = "-1",
                   Optional NewItem As Boolean = True,
                   Optional EditItem As Boolean = True,
                   Optional ShowAddendum As Boolean = True,
                   Optional lklOwnerField As LookUpEdit = Nothing,
                   Optional repolkeStatusItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()
        mstrParamNameID = ParamName

        ' An empty caption keeps the title set in the designer.
        If CaptionFromCall.Length > 0 Then Me.Text = CaptionFromCall
        mlklOwnerField = lklOwnerField
        mrepoliLkupStages = repolkeStatusItem

        mParamFilterID = ParamFilterID

        If NewItem Then bAllowFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else bAllowFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If EditItem Then mShowAutoFilterRow.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else mShowAutoFilterRow.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub


    ''' <summary>
    ''' Bounds are saved on every close. The Finally clears the registry slot even if refreshing the
    ''' lookup throws.
    ''' </summary>
    Private Sub RecordGridForm55_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Try
            FormLauncher.SaveFormBounds(Me)

            If mblnSomethingChanged Then
                If mlklOwnerField IsNot Nothing Then
                    GridHelper.RefreshLookUpValue(mlklOwnerField)
                    ' And does not short-circuit, so both tests run. If the lookup's value no
                    ' longer validates and the grid holds more rows than at load (say 5 then 7),
                    ' the lookup gets MAX of the key column.
                    If Not GridHelper.ValidateLookUpEdit(mlklOwnerField, String.Empty, False, False) And mSVD.DataRowCount > mintRowsBeforeChanges Then mlklOwnerField.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & mstrParamNameID & ") FROM " & mstrTableName)
                End If

                If mrepoliLkupStages IsNot Nothing Then GridHelper.InitLookUpRepository(mrepoliLkupStages)
            End If

        Catch

        Finally
            ServiceRegistry.SetRecordGridForm55(Nothing)
        End Try
    End Sub

    Private Sub RecordGridForm55_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' A close started by the denied-permission path skips the save prompt entirely.
            If mblnCloseForm Then Exit Sub

            ' The prompt appears only when the grid has edits or deletions pending. No falls
            ' through and closes without saving.
            If GridHelper.HasPendingChangesOrDeletions(mSVD, mlstDeletedRows) Then

                Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("¿Desea guardar los cambios?"), TranslationModule.Translate("Pregunta"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' CloseEditor commits the cell being typed, and UpdateCurrentRow posts the row
                    ' through ValidateRow. If "version" is empty the row fails, nothing is saved,
                    ' and the form stays open.
                    mSVD.CloseEditor()
                    ' Passes False because the form is closing and a reload would be wasted.
                    If mSVD.UpdateCurrentRow Then UpdateDatabase(False) Else e.Cancel = True
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Widths are set on mSVD. A missing column raises an error that the Catch swallows, leaving
    ''' the later columns at their defaults.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal aView As GridView)
        Try
            mSVD.Columns("CodDispositivo").Visible = False
            mSVD.Columns("version").Width = 180
            mSVD.Columns("Nombre").Width = 120
            mSVD.Columns("archiveName").Width = 90
            mSVD.Columns("Limitar").Width = 140
            mSVD.Columns("TimeLimit").Width = 190

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: schema, captions, query, load, baseline row count, layout, view options,
    ''' widths, then focus.
    ''' </summary>
    Private Sub RecordGridForm55_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Needs feature 10. On refusal the splash is closed first so the message box is not
            ' hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(10, "informacion") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("El usuario no esta autorizado para acceder a las opciones de este formulario el cual se requiere la siguiente función: ") & CStr(10) & " " & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                mblnCloseForm = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 730, 600)

            ' The schema is read before loading because the captions and ApplyColumnLayout both
            ' work on mColumnLists.
            mColumnLists = DataAccess2.GetTableSchema(mstrTableName)

            ' Registers this form in the RecordGridForm55 slot until FormClosed clears it.
            ServiceRegistry.SetRecordGridForm55(Me)

            If mColumnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("No se pudo obtener la estructura de la tabla."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            ' Captions go into mColumnLists before ApplyColumnLayout copies the layout onto the
            ' view.
            GridHelper.SetColumnLayoutValue("version", "Versión", mColumnLists)
            GridHelper.SetColumnLayoutValue("Nombre", "Nombre", mColumnLists)
            GridHelper.SetColumnLayoutValue("TimeLimit", "Tiempo límite", mColumnLists)

            mstrSelect = "SELECT * FROM " & mstrTableName
            mstrWhere = String.Empty
            mstrOrderBy = "CodDispositivo"
            mstrSQLStatement = DataAccess.JoinNonEmpty(mstrSelect, mstrWhere, mstrOrderBy)

            CargarDatos()

            ' Later reloads do not update this baseline, so rows added through any save in this
            ' session count toward the close check.
            mintRowsBeforeChanges = mSVD.DataRowCount

            GridHelper.ApplyColumnLayout(mSVD, mColumnLists, mlstColumns)
            mlstFillColumns = DataAccess.CreateBlankStrings(mlstColumns.Count)
            mlstYesNoColumns = DataAccess.CreateBlankStrings(mlstColumns.Count)

            mSVD.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers with Nothing applies the toolbar items' current checked states
            ' to the view at startup.
            bAllowFind_CheckedChanged(Nothing, Nothing)
            mShowAutoFilterRow_CheckedChanged(Nothing, Nothing)
            SetColumnWidths(mSVD)
            ' The grid is initialized before focusing so the rows already exist for
            ' FocusRowByValue to search.
            mGC.ForceInitialize()

            'Mover FOCO al registro dado por el llamador
            If mParamFilterID <> "-1" Then GridHelper.FocusRowByValue(mSVD, mParamFilterID, mstrParamNameID)

        Catch ex As Exception
            ' Errors show as a timed alert (10000). The Finally still translates the form when
            ' loading failed.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, barManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a freshly filled DataTable, so unsaved edits are
    ''' dropped. Errors are swallowed, and the wait form always closes in the Finally.
    ''' </summary>
    Public Sub CargarDatos()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Cleared before the new data arrives, because keys of removed rows would no longer
            ' match what is loaded.
            mlstDeletedRows.Clear()
            mGC.DataSource = DataAccess2.FillDataTable(mstrSQLStatement, "Datos")

        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub bRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bRefresh.ItemClick
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Only Yes proceeds. No and Cancel both leave the selection untouched.
    ''' </summary>
    Private Sub bDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bDelete.ItemClick
        Try
            If Not XtraMessageBox.Show(TranslationModule.Translate("¿Esta seguro de eliminar esta.s fila.s?"), TranslationModule.Translate("Pregunta"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(mSVD, mlstDeletedRows, mstrParamNameID)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' A single handler serves both Print and Print Preview, and both open the preview.
    ''' </summary>
    Private Sub bPrintPreview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bPrintPreview.ItemClick, bPrint.ItemClick
        mSVD.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Turning the find panel off also clears AlwaysVisible, otherwise the panel would stay shown.
    ''' </summary>
    Private Sub bAllowFind_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bAllowFind.CheckedChanged
        If bAllowFind.Checked Then
            mSVD.OptionsFind.AllowFindPanel = True
            mSVD.OptionsFind.AlwaysVisible = True
            mSVD.ShowFindPanel()
        Else
            mSVD.OptionsFind.AllowFindPanel = False
            mSVD.OptionsFind.AlwaysVisible = False
            mSVD.HideFindPanel()
        End If
    End Sub

    Private Sub mShowAutoFilterRow_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mShowAutoFilterRow.CheckedChanged
        mSVD.OptionsView.ShowAutoFilterRow = mShowAutoFilterRow.Checked
    End Sub

#End Region

#Region "Actualizar en la Base de Datos"

    ''' <summary>
    ''' Saves and reloads only when the current row passes ValidateRow. Otherwise the row stays in
    ''' edit with nothing sent to the database.
    ''' </summary>
    Private Sub bSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bSave.ItemClick
        mSVD.CloseEditor()
        If mSVD.UpdateCurrentRow Then UpdateDatabase(True)
    End Sub

    ''' <summary>
    ''' Save is disabled for the duration to block re-entry and re-enabled in the Finally, even on
    ''' error. aReload decides whether fresh data is fetched after success.
    ''' </summary>
    Private Sub UpdateDatabase(ByVal aReload As Boolean)

        Try
            bSave.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, mSVD, mstrTableName, mstrSelect, mstrParamNameID, mColumnLists, mlstColumns, mlstFillColumns, mlstDeletedRows, Nothing, Nothing, False) Then
                mblnSomethingChanged = True
                If aReload Then CargarDatos()
            End If

        Catch
        Finally
            bSave.Enabled = True

        End Try

    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog when ValidateRow rejects a row, so the
    ''' invalid row simply stays focused.
    ''' </summary>
    Private Sub mSVD_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles mSVD.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub mSVD_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles mSVD.ValidateRow

        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' A row is accepted only when "version" has a value. This is what makes
            ' UpdateCurrentRow return False in the save and close paths.
            GridHelper.ValidateColumnNotEmpty(view, "version", e, True)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The Delete key in the grid repeats the bDelete flow, including the same confirmation.
    ''' </summary>
    Private Sub mGC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mGC.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not XtraMessageBox.Show(TranslationModule.Translate("¿Esta seguro de eliminar esta.s fila.s?"), TranslationModule.Translate("Pregunta"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(mSVD, mlstDeletedRows, mstrParamNameID)
        End If

    End Sub
#End Region

#Region "Acciones pop-up"

    ''' <summary>
    ''' Context-menu items call the toolbar handlers with Nothing, so both paths behave the same.
    ''' </summary>
    Private Sub rcmiSave_Click(sender As Object, e As EventArgs) Handles rcmiSave.Click
        bSave_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub rcmiDelete_Click(sender As Object, e As EventArgs) Handles rcmiDelete.Click
        bDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub rcmiAddRow_Click(sender As Object, e As EventArgs) Handles rcmiAddRow.Click
        mSVD.AddNewRow()
    End Sub

    Private Sub rcmiSelectAll_Click(sender As Object, e As EventArgs) Handles rcmiSelectAll.Click
        mSVD.SelectAll()
    End Sub

    Private Sub rcmiClearSelection_Click(sender As Object, e As EventArgs) Handles rcmiClearSelection.Click
        mSVD.ClearSelection()
    End Sub

    Private Sub bAddRow_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bAddRow.ItemClick
        mSVD.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes. F9 shows the feature-10 message without the AppInfo
    ''' suffix used in Load.
    ''' </summary>
    Private Sub RecordGridForm55_KeyDown(sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then bAddRow_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then bSave_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then bDelete_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate("El usuario no esta autorizado para acceder a las opciones de este formulario el cual se requiere la siguiente función: ") & CStr(10), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Formularios asociados al registro"

    ''' <summary>
    ''' Opens RecordGridForm29 filtered by the focused CodDispositivo. A DBNull key shows a warning,
    ''' and keys of zero or less do nothing.
    ''' </summary>
    Private Sub rcmiOpenRecordGrid_Click(sender As Object, e As EventArgs) Handles rcmiOpenRecordGrid.Click

        Try
            Dim intCodigoaddendum As Integer = 0

            If mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("CodDispositivo")) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("Debe seleccionar un registro de la tabla."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            intCodigoaddendum = CInt(mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("CodDispositivo")))

            If intCodigoaddendum > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' When an owned form with this caption already exists, it is activated instead of
                ' opening another one.
                If Not FormLauncher.ActivateOwnedForm(Me, "Addendas del proveedor") Then
                    Dim F As New RecordGridForm29("CodDispositivo", CStr(TranslationModule.Translate("Addendas del proveedor: ") & mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("version"))), CStr(intCodigoaddendum), True, True, True, Nothing, False, String.Empty, DateTime.MinValue)
                    AddOwnedForm(F)
                    F.Show()
                End If
            End If

        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub bOpenRecordGrid_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bOpenRecordGrid.ItemClick
        rcmiOpenRecordGrid_Click(Nothing, Nothing)
    End Sub

    Private Sub bOpenRelatedGrid_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bOpenRelatedGrid.ItemClick
        rcmiOpenRelatedGrid_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens RecordGridForm45 for the focused CodDispositivo, passing the key both as the filter
    ''' and as a later argument.
    ''' </summary>
    Private Sub rcmiOpenRelatedGrid_Click(sender As Object, e As EventArgs) Handles rcmiOpenRelatedGrid.Click

        Try
            Dim intCodigoaddendum As Integer = 0

            If mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("CodDispositivo")) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("Debe seleccionar un registro de la tabla."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            intCodigoaddendum = CInt(mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("CodDispositivo")))

            If intCodigoaddendum > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Addendas del Cliente") Then
                    Dim F As New RecordGridForm45("CodDispositivo", CStr(TranslationModule.Translate("Addendas del cliente: ") & mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("version"))), CStr(intCodigoaddendum), True, True, True, Nothing, Nothing, String.Empty, CStr(intCodigoaddendum), String.Empty)
                    AddOwnedForm(F)
                    F.Show()
                End If
            End If

        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    ''' <summary>
    ''' Opens RecordEditForm16 for the focused CodDispositivo, with the same DBNull and positive-key
    ''' checks as the addenda forms.
    ''' </summary>
    Private Sub rcmiOpenRecordEdit_Click(sender As Object, e As EventArgs) Handles rcmiOpenRecordEdit.Click
        Try
            Dim intCodigoDispositivo As Integer = 0

            If mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("CodDispositivo")) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("Debe seleccionar un registro de la tabla."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            intCodigoDispositivo = CInt(mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("CodDispositivo")))
            If intCodigoDispositivo > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If Not FormLauncher.ActivateOwnedForm(Me, "fce") Then
                    Dim F As New RecordEditForm16(intCodigoDispositivo)
                    AddOwnedForm(F)
                    F.Show()

                End If
            End If

        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub bOpenRecordEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bOpenRecordEdit.ItemClick
        rcmiOpenRecordEdit_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens RecordEditForm10 in new mode with key 0 and without the grid references.
    ''' </summary>
    Private Sub rcmiNewCond_Click(sender As Object, e As EventArgs) Handles rcmiNewCond.Click
        Try
            Dim f As New RecordEditForm10(True, "CodDispositivo", 0, Nothing, Nothing, String.Empty)
            AddOwnedForm(f)
            f.Show()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Edit mode passes mGC and mSVD along with the focused key. If that key is DBNull, CInt throws
    ''' and the Catch leaves nothing open.
    ''' </summary>
    Private Sub rcmiEditCond_Click(sender As Object, e As EventArgs) Handles rcmiEditCond.Click
        Try
            Dim f As New RecordEditForm10(False, "CodDispositivo", CInt(mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("CodDispositivo"))), mGC, mSVD, String.Empty)
            AddOwnedForm(f)
            f.Show()
        Catch

        End Try
    End Sub

    Private Sub bNewCond_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bNewCond.ItemClick
        rcmiNewCond_Click(Nothing, Nothing)
    End Sub

    Private Sub bEditCond_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bEditCond.ItemClick
        rcmiEditCond_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' An Integer Tag on the focused column becomes the text editor's MaxLength. Abs makes a Tag of
    ''' -50 give a limit of 50.
    ''' </summary>
    Private Sub mSVD_ShownEditor(sender As Object, e As EventArgs) Handles mSVD.ShownEditor
        Try
            If TypeOf mSVD.FocusedColumn.Tag Is Integer AndAlso TypeOf mSVD.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(mSVD.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = Math.Abs(mSVD.FocusedColumn.Tag)
            End If

        Catch ex2 As Exception
            GridHelper.ShowTimedAlert("mGC_ShownEditor" & ex2.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens DialerForm modally with the focused row's Nombre. A null or empty value shows the
    ''' select-a-record warning instead.
    ''' </summary>
    Private Sub rcmiDial_Click(sender As Object, e As EventArgs) Handles rcmiDial.Click

        Try
            If AppHelper.IsNullOrEmptyValue(mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("Nombre"))) Then
                XtraMessageBox.Show(TranslationModule.Translate("Debe seleccionar un registro de la tabla."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim F As New DialerForm(CStr(mSVD.GetRowCellValue(mSVD.FocusedRowHandle, mSVD.Columns("Nombre"))))
            AddOwnedForm(F)
            F.ShowDialog()

        Catch ex2 As Exception
            GridHelper.ShowTimedAlert(ex2.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub bDial_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bDial.ItemClick
        rcmiDial_Click(Nothing, Nothing)
    End Sub

#End Region

End Class
