' A DevExpress grid form that loads one table's rows and lets the user add, edit, delete and save
' them, with required Simbolo and Imagen columns. On load it checks feature 89, reads the table
' schema, builds the query, fills the grid through RefreshData and records the starting row count.
' Saving runs CloseEditor and UpdateCurrentRow, then GridHelper.SaveModifiedGridRows. Deletions
' pass through alcxc, which RefreshData clears. On close it asks about unsaved changes. If a save
' succeeded and rows were added, it can push a value back to the caller's lookup editor.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class OnFormClosed

#Region "DECLARACIONES"
''' <summary>
''' Lookup editor supplied by the caller. It gets a new EditValue on close only after a successful
''' save, and only when the grid has gained rows.
''' </summary>
Private CxcLookUp As LookUpEdit
''' <summary>
''' Table name used for the schema read, for every save, and in the scalar query run on close.
''' </summary>
Dim TableName As String = "-1144672581"

'DATOS DE LA TABLA
Dim aeStructFromParent As ProcessingState.ColumnLists = Nothing
''' <summary>
''' Filled by GridHelper.ApplyColumnLayout during load. Its count then sizes alWhere and alOrder.
''' </summary>
Dim alEstructuraTabla As List(Of String) = New List(Of String)

'DEFINICION DE QUERYS
Dim strSummary As String
''' <summary>
''' Key column name. It is used to focus the starting row, to collect deleted rows, to save, and in
''' the close-time scalar query.
''' </summary>
Private strCampoPadre As String
Dim strTargetQuery As String
''' <summary>
''' Key value of the row to focus after load. The value "All" skips focusing.
''' </summary>
Private strCampoPadreLookUp As String
Dim strSourceQuery As String
Dim strQuery As String
Dim strWhere As String
Dim strOrder As String

Dim alWhere As List(Of String) = New List(Of String)
Dim alOrder As List(Of String) = New List(Of String)
''' <summary>
''' Shared by the delete helper, the pending-change check and the save helper. RefreshData clears
''' it, so a reload drops anything collected since the last save.
''' </summary>
Dim alcxc As List(Of String) = New List(Of String)
Dim alTypeWhere As List(Of String) = New List(Of String)
Dim alTypeOrder As List(Of String) = New List(Of String)

''' <summary>
''' Row count taken just after the first load. FormClosed compares it with the current count to
''' detect added rows.
''' </summary>
Private iRowCountInicial As Integer = 0

''' <summary>
''' Becomes True after any successful save and is never reset. It gates the lookup update in
''' FormClosed.
''' </summary>
Private bIsLinkedRecord As Boolean = False
''' <summary>
''' Set when the feature check or the schema read fails, so the closing prompt about unsaved changes is skipped.
''' </summary>
Private blnCerrarForm As Boolean = False

#End Region

#Region "CONSTRUCTOR"


''' <summary>
''' Anterior and Identidad only show or hide the find-panel and auto-filter toolbar items. Whether
''' each feature is on comes from the items' Checked state, which Load applies.
''' </summary>
Public Sub New(Optional ByVal strCampo As String = "Id", Optional ByVal strTexto As String = "", Optional ByVal strIdentidad As String = "-1", Optional ByVal Anterior As Boolean = True, Optional ByVal Identidad As Boolean = True, Optional ByVal Copiar As Boolean = True, Optional ByVal lkpObject As LookUpEdit = Nothing)
    InitializeComponent()


    strCampoPadre = strCampo

    If strTexto.Length > 0 Then
        Me.Text = strTexto
    End If

    CxcLookUp = lkpObject

    strCampoPadreLookUp = strIdentidad

    If Anterior = True Then
        FindPanelBarCheckItem1.Visibility = BarItemVisibility.Always
    Else
        FindPanelBarCheckItem1.Visibility = BarItemVisibility.Never
    End If

    If Identidad = True Then
        BarCheckItem1.Visibility = BarItemVisibility.Always
    Else
        BarCheckItem1.Visibility = BarItemVisibility.Never
    End If

End Sub

#End Region

#Region "FUNCIONES"

''' <summary>
''' Window bounds are saved first, on every close. The lookup is touched only if a save happened and
''' a lookup was passed. For example, 5 rows at load and 6 after saving gives 6 &gt; 5, so the
''' lookup receives the scalar result.
''' </summary>
Private Sub OnFormClosed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    FormLauncher.SaveFormBounds(Me)

    If bIsLinkedRecord Then

        If Not CxcLookUp Is Nothing Then

            GridHelper.RefreshLookUpValue(CxcLookUp)

            ' VB's And does not short-circuit, so both the lookup validation and the row-count
            ' comparison always run.
            If Not GridHelper.ValidateLookUpEdit(CxcLookUp, String.Empty, False, False) And CxcGridView1.DataRowCount > iRowCountInicial Then

                CxcLookUp.EditValue = DataAccess2.ExecuteScalarInt("" & strCampoPadre & "" & TableName)

            End If

        End If

    End If


End Sub

Private Sub frmComponentesVarios_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    Try

        ' Set when the feature check or schema read failed, so the form closes without asking
        ' about changes.
        If blnCerrarForm = True Then
            Exit Sub
        End If

        If GridHelper.HasPendingChangesOrDeletions(CxcGridView1, alcxc) Then


            ' Yes saves and closes, No closes and discards changes, and Cancel keeps the form
            ' open. The default button is the second one, No.
            Dim myResult As Integer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If myResult = System.Windows.Forms.DialogResult.Yes Then

                ' CloseEditor pushes the open cell edit into the row. UpdateCurrentRow then
                ' returns False when ValidateRow marks the row invalid, and in that case the close
                ' is cancelled.
                CxcGridView1.CloseEditor()

                If CxcGridView1.UpdateCurrentRow Then
                    ' Saves without a reload because the form is closing. If the check afterwards
                    ' still finds pending changes, the save did not take everything, so the form
                    ' stays open.
                    BarButtonItem1Actived(False)
                    If GridHelper.HasPendingChangesOrDeletions(CxcGridView1, alcxc) Then e.Cancel = True
                Else
                    e.Cancel = True
                End If

            ElseIf myResult = System.Windows.Forms.DialogResult.Cancel Then

                e.Cancel = True

            End If

        End If

    Catch

    End Try

End Sub

''' <summary>
''' Hides Hondatos and fixes the column widths. The Try keeps a missing column from breaking the
''' load.
''' </summary>
Private Sub CxcGridView1_Columns(sender As GridView)
    Try
        Me.CxcGridView1.Columns("Hondatos").Visible = False

        Me.CxcGridView1.Columns("Simbolo").Width = 130
        Me.CxcGridView1.Columns("Nombre").Width = 100
        Me.CxcGridView1.Columns("Imagen").Width = 300
    Catch

    End Try
End Sub

Private Sub frmComponentesVarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Try

        ' The form closes if feature 89 is not allowed. The splash is closed first so it does not
        ' stay above the error box.
        If Not MainMenuHelper.IsFeatureAllowed(89, "") Then
            SplashScreenManager.CloseForm(False)


            XtraMessageBox.Show(TranslationModule.Translate("") & 89 & "" & AppHelper.AppInfo, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)

            blnCerrarForm = True
            Me.Close()

        End If

        FormLauncher.RestoreFormBounds(Me, 690, 600)
        aeStructFromParent = DataAccess2.GetTableSchema(TableName)

        ' A schema without Fields ends the load early, so no query or layout runs.
        If aeStructFromParent.Fields Is Nothing Then

            XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnCerrarForm = True
            Me.Close()
            Exit Sub

        End If

        GridHelper.SetColumnLayoutValue("Simbolo", "", aeStructFromParent)
        GridHelper.SetColumnLayoutValue("Imagen", "", aeStructFromParent)
        GridHelper.SetColumnLayoutValue("Nombre", "", aeStructFromParent)

        strSourceQuery = ""
        strWhere = String.Empty
        strOrder = "Hondatos"

        ' Joins the source, filter and order parts into strQuery, the text RefreshData executes.
        strQuery = DataAccess.JoinNonEmpty(strSourceQuery, strWhere, strOrder)

        RefreshData()

        ' Taken after the fill so it counts the rows that already existed.
        iRowCountInicial = CxcGridView1.DataRowCount

        GridHelper.ApplyColumnLayout(CxcGridView1, aeStructFromParent, alEstructuraTabla)

        ' One blank filter and order entry per laid-out column, so alWhere matches
        ' alEstructuraTabla when passed to the save helper.
        alWhere = DataAccess.CreateBlankStrings(alEstructuraTabla.Count)
        alOrder = DataAccess.CreateBlankStrings(alEstructuraTabla.Count)

        CxcGridView1.OptionsView.ColumnAutoWidth = True

        '' TURN ON FIND PANEL
        FindPanelBarCheckItem1_CheckedChanged(Nothing, Nothing)
        '' AUTOFILTER BY DEFAULT
        BarCheckItem1_CheckedChanged(Nothing, Nothing)

        ' Runs after ApplyColumnLayout so the widths set here are not overwritten by the layout.
        CxcGridView1_Columns(CxcGridView1)

        ' Forces the grid to finish initializing so FocusRowByValue can find the row right away.
        CxcGridControl.ForceInitialize()

        If Not strCampoPadreLookUp = "All" Then
            GridHelper.FocusRowByValue(CxcGridView1, strCampoPadreLookUp, strCampoPadre)
        End If

    Catch ex As Exception
        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
        ' In Finally, so the form is translated even when loading fails partway.
        TranslationModule.TranslateForm(Me, CxcBarManager, Nothing)

    End Try

End Sub

''' <summary>
''' Rebinds the grid to a fresh DataTable. The wait form is closed in Finally even if the query
''' throws.
''' </summary>
Private Sub RefreshData()

    Try

        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

        alcxc.Clear()

        CxcGridControl.DataSource = DataAccess2.FillDataTable(strQuery, "")

    Catch

    Finally
        SplashScreenManager.CloseForm(False)
    End Try

End Sub

''' <summary>
''' Reloads from the database without saving, so any unsaved grid edits are replaced.
''' </summary>
Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
    RefreshData()
End Sub

''' <summary>
''' Deletes the selected rows only after a Yes answer. They go through alcxc, so they stay pending
''' until the next save.
''' </summary>
Private Sub BarButtonItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick

    Try

        Dim myResult As Integer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If myResult = System.Windows.Forms.DialogResult.Yes Then

            GridHelper.CollectAndDeleteSelectedRows(CxcGridView1, alcxc, strCampoPadre)

        Else
            Exit Sub
        End If

    Catch

    End Try


End Sub

Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick, ToolbarSimulateDelete.ItemClick
    CxcGridView1.ShowPrintPreview()
End Sub

Private Sub FindPanelBarCheckItem1_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelBarCheckItem1.CheckedChanged

    If FindPanelBarCheckItem1.Checked = True Then

        CxcGridView1.OptionsFind.AllowFindPanel = True
        CxcGridView1.OptionsFind.AlwaysVisible = True
        CxcGridView1.ShowFindPanel()

    Else

        CxcGridView1.OptionsFind.AllowFindPanel = False
        CxcGridView1.OptionsFind.AlwaysVisible = False
        CxcGridView1.HideFindPanel()

    End If
End Sub

Private Sub BarCheckItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
    CxcGridView1.OptionsView.ShowAutoFilterRow = BarCheckItem1.Checked
End Sub

''' <summary>
''' Commits the open editor and validates the row. Only a valid row leads to a save followed by a
''' reload.
''' </summary>
Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick

    CxcGridView1.CloseEditor()

    If CxcGridView1.UpdateCurrentRow Then
        BarButtonItem1Actived(True)
    End If

End Sub

''' <summary>
''' 
''' </summary>
''' <param name="blnReload"></param>
Private Sub BarButtonItem1Actived(ByVal blnReload As Boolean)

    Try

        ' The save button is disabled while saving, which blocks a second save. Finally re-enables
        ' it in every case.
        BarButtonItem3.Enabled = False

        ' On success the form is marked as having saved, and the grid reloads only when the caller
        ' asked for it. The save from FormClosing passes False.
        If GridHelper.SaveModifiedGridRows(Me, CxcGridView1, TableName, strSourceQuery, strCampoPadre, aeStructFromParent, alEstructuraTabla, alWhere, alcxc, Nothing, Nothing, False) Then

            bIsLinkedRecord = True

            If blnReload Then
                RefreshData()
            End If

        End If

    Catch

    Finally
        BarButtonItem3.Enabled = True
    End Try

End Sub

''' <summary>
''' NoAction suppresses the grid's built-in error dialog. The row stays invalid, so UpdateCurrentRow
''' still fails.
''' </summary>
Private Sub CxcGridView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles CxcGridView1.InvalidRowException
    e.ExceptionMode = ExceptionMode.NoAction
End Sub

''' <summary>
''' 
''' </summary>
''' <remarks>Validar</remarks>
Private Sub ValidateRow_CxcGridView1(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles CxcGridView1.ValidateRow

    Try

        ' Both Simbolo and Imagen must be non-empty. Either check can mark the row invalid and
        ' stop the save.
        Dim view As GridView = CType(sender, GridView)

        GridHelper.ValidateColumnNotEmpty(view, "Simbolo", e, True)
        GridHelper.ValidateColumnNotEmpty(view, "Imagen", e, True)

    Catch

    End Try

End Sub

''' <summary>
''' UNICAMENTE PARA ELIMINAR EN LA GRILLA PRESIONANDO LA TECLA SUPR
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
Private Sub CxcGridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles CxcGridControl.KeyDown

    ' Same confirmation and deletion as the toolbar delete button, triggered by the Delete key.
    If e.KeyCode = System.Windows.Forms.Keys.Delete Then

        Dim myResult As Integer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If myResult = System.Windows.Forms.DialogResult.Yes Then

            GridHelper.CollectAndDeleteSelectedRows(CxcGridView1, alcxc, strCampoPadre)

        Else
            Exit Sub
        End If

    End If


End Sub

Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick

    Try

        Dim strValue As String = String.Empty

        ' A DBNull cell leaves the starting path empty for the file browser.
        If Not CxcGridView1.GetRowCellValue(CxcGridView1.FocusedRowHandle, CxcGridView1.Columns("Imagen")) Is DBNull.Value Then
            strValue = CxcGridView1.GetRowCellValue(CxcGridView1.FocusedRowHandle, CxcGridView1.Columns("Imagen"))
        End If

        ' Writes whatever the browser returns into Imagen on the focused row. This is an edit that
        ' still has to be saved.
        CxcGridView1.SetRowCellValue(CxcGridView1.FocusedRowHandle, CxcGridView1.Columns("Imagen"), AppHelper.BrowseForExistingFile(strValue, False, String.Empty))


    Catch

    End Try


End Sub

Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
    BarButtonItem7_ItemClick(Nothing, Nothing)
End Sub

Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click

    Try

        If Not CxcGridView1.GetRowCellValue(CxcGridView1.FocusedRowHandle, CxcGridView1.Columns("Imagen")) Is DBNull.Value Then
            ' Hands the stored path to the shell, which opens it with its associated program. A
            ' DBNull cell does nothing.
            Process.Start(CxcGridView1.GetRowCellValue(CxcGridView1.FocusedRowHandle, CxcGridView1.Columns("Imagen")))
        End If

    Catch

    End Try

End Sub

Private Sub General_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimuladoSelectorAnticipoToolStripMenuItem.Click
    BarButtonItem3_ItemClick(Nothing, Nothing)
End Sub

Private Sub General_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridColumnSubTotalToolStripMenuItem.Click
    BarButtonItem6_ItemClick(Nothing, Nothing)
End Sub
Private Sub GridColumnUnboundTotalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridColumnUnboundTotalToolStripMenuItem.Click
    'SELECCIONAR TODOS
    CxcGridView1.SelectAll()
End Sub
Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
    'LIMPIA SELECCIONAR
    CxcGridView1.ClearSelection()
End Sub


Private Sub CxcGridView1_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles CxcGridView1.InitNewRow
End Sub

Private Sub Form1_KeyDown_DXF1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    ' F5 adds a row, F6 saves and F7 deletes, each by calling the matching toolbar handler.
    If e.KeyCode = Keys.F5 Then
        BarButtonItem2_ItemClick(Nothing, Nothing)
    End If

    If e.KeyCode = Keys.F6 Then
        BarButtonItem3_ItemClick(Nothing, Nothing)
    End If

    If e.KeyCode = Keys.F7 Then
        BarButtonItem6_ItemClick(Nothing, Nothing)
    End If

End Sub

Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
    CxcGridView1.AddNewRow()
End Sub

Private Sub AgregarLinea_Click(sender As Object, e As EventArgs) Handles FindPanelToolStripMenuItem.Click
    CxcGridView1.AddNewRow()
End Sub
#End Region
''' <summary>
''' Same as the context-menu item that opens the focused row's Imagen file.
''' </summary>
Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
    PasteToolStripMenuItem_Click(Nothing, Nothing)
End Sub
End Class
