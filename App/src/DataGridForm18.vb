Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Batch-entry grid for one table. Rows are edited in place, deletions are held in deletedKeys
''' until saved, and closing with pending changes asks whether to save.
''' </summary>
Public Class DataGridForm18

#Region "DECLARATION VARIABLES"

    ' Liste déroulante appelante, rafraîchie à la fermeture
    Private parentLookUp As LookUpEdit

    ' Table éditée dans la grille
    Private tableName As String = "Application"

    ' Structure destinée à stocker les paramètres des colonnes
    Private columnLists As ProcessingState.ColumnLists = Nothing

    ' Collection des colonnes de la grille
    Private columnNames As New List(Of String)

    ' Champ identifiant de la table
    Private keyFieldName As String

    ' Nom de la disposition de la grille (largeurs de colonnes)
    Private layoutName As String = "GridSaisieParLot"

    ' Identifiant de la ligne à sélectionner à l'ouverture
    Private selectedValue As String

    ' Requête de chargement de la grille
    Private selectQuery As String = ""

    ''' <summary>
    ''' Replaced in Load with one blank string per column.
    ''' </summary>
    Private originalValues As New List(Of String)

    Private currentValues As New List(Of String)

    ' Collection des identifiants des lignes supprimées
    Private deletedKeys As New List(Of String)

    ' Éditeur de liste déroulante de la colonne
    Private lookUpRepository As New RepositoryItemLookUpEdit

    ' Éditeur de liste déroulante appelant, réinitialisé à la fermeture
    Private parentRepository As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Set only when access is refused in Load, so the close that follows skips the unsaved-changes
    ''' prompt for a grid that was never loaded.
    ''' </summary>
    Private isClosing As Boolean = False

    ''' <summary>
    ''' Passing "/" as selectedId turns off the initial row focus. Hiding the find-panel or filter
    ''' toggle leaves its checked state unchanged, and Load still applies that state.
    ''' </summary>
    Sub New(Optional keyField As String = "Id", Optional filter As String = "", Optional selectedId As String = "-1", Optional showFindPanel As Boolean = True, Optional showFilters As Boolean = True, Optional allowEdit As Boolean = True, Optional ownerLookUp As LookUpEdit = Nothing, Optional ownerRepository As RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()
        keyFieldName = keyField
        parentLookUp = ownerLookUp
        parentRepository = ownerRepository
        selectedValue = selectedId
        ' Modifie la visibilité de la barre de recherche rapide en fonction du paramètre
        If showFindPanel Then BarCheckFindPanel.Visibility = BarItemVisibility.Always Else BarCheckFindPanel.Visibility = BarItemVisibility.Never

        ' Modifie la visibilité de la barre de filtres en fonction du paramètre
        If showFilters Then BarCheckAutoFilter.Visibility = BarItemVisibility.Always Else BarCheckAutoFilter.Visibility = BarItemVisibility.Never

    End Sub

#End Region

#Region "FORM EVENTS"

    ' Méthode exécutée après la fermeture du formulaire
    Private Sub DataGridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Runs only after FormClosing was not cancelled.
        FormLauncher.SaveFormBounds(Me)

        ' The caller's drop-down and editor are refreshed only when they were passed to the
        ' constructor.
        If parentLookUp IsNot Nothing Then
            Call GridHelper.RefreshLookUpValue(parentLookUp)
        End If

        If parentRepository IsNot Nothing Then
            Call GridHelper.InitLookUpRepository(parentRepository)
        End If

    End Sub

    ' Méthode exécutée à la fermeture du formulaire
    Private Sub DataGridForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            If isClosing Then
                Exit Sub

            Else
                ' Demande la validation des modifications en attente
                If GridHelper.HasPendingChangesOrDeletions(GridViewMain, deletedKeys) Then
                    ' Button2 (No) is the default. Yes saves, Cancel keeps the window open, and No
                    ' closes without saving.
                    Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("ImportantMessageValidChangesCorrectOwnGrid"), TranslationModule.Translate("GridTitleValidation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    If answer = vbYes Then
                        GridViewMain.CloseEditor()
                        ' CloseEditor pushes the open cell's value into the row. UpdateCurrentRow
                        ' then runs ValidateRow and returns False when the row is rejected, and in
                        ' that case nothing is saved and the window stays open, as it does when
                        ' the save fails and changes are still pending.
                        If GridViewMain.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                        If GridHelper.HasPendingChangesOrDeletions(GridViewMain, deletedKeys) Then e.Cancel = True

                    ElseIf answer = vbCancel Then
                        e.Cancel = True

                    End If
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Needs a loaded NomAppli column. If it is missing, the exception is swallowed and the column
    ''' keeps its default editor.
    ''' </summary>
    Private Sub ConfigureLookUpColumn()

        Try

            ' Configure l'éditeur de liste déroulante de la colonne
            lookUpRepository.Tag = "SELECT " & DataAccess.FormatLabelText("", String.Empty, False) & ", NULL"
            ' The query is stored in Tag and read back from it here.
            GridHelper.BindRepositoryLookUpFromFile(lookUpRepository, CStr(lookUpRepository.Tag), "Value", "Text", String.Empty, False, 14)

            GridControlMain.RepositoryItems.Add(lookUpRepository)
            GridViewMain.Columns("NomAppli").ColumnEdit = lookUpRepository
        Catch
        End Try

    End Sub

    Private Sub ApplyGridLayout(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            ' Applique la largeur des colonnes enregistrée pour la grille
            Call GridHelper.ApplyColumnWidths(GridControlMain, GridViewMain, Me, layoutName, False, False)

        Catch
        End Try

    End Sub

    ' Initialisation du formulaire
    Private Sub DataGridForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' On refusal, any wait form is closed first so the error box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(86, "GridSave") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("ImportantMessageNoAutorizeCustumer") & 86 & "-" & AppHelper.AppInfo, TranslationModule.Translate("DropdownMenuTitleFileAction"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Must be set before Close, because Close raises FormClosing synchronously.
                isClosing = True

                Close()
                Exit Sub
            End If

            ' Ajuste la taille et la position de la fenêtre à sa création
            FormLauncher.RestoreFormBounds(Me, 780, 500)

            ' Charge la description des colonnes de la table
            columnLists = DataAccess2.GetTableSchema(tableName)
            ' With no schema fields there is nothing to load. isClosing stays False here, so
            ' FormClosing still runs its pending-changes check.
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("NoDefinedQuery"), TranslationModule.Translate("DropdownMenuTitleFileAction"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Call Close()
                Exit Sub
            End If

            Call GridHelper.SetColumnLayoutValue("ColumnEditable", "ColumnEditable", columnLists)
            Call GridHelper.SetColumnLayoutValue("NomAppli", "ColumnMandatory", columnLists)
            Call GridHelper.SetColumnLayoutValue("SaveTitle", "SaveTitle", columnLists)
            Call GridHelper.SetColumnLayoutValue("SaveGroup", "GroupsChoice", columnLists)

            ' Construit la requête de chargement de la grille si elle n'est pas définie
            If selectQuery.Length = 0 Then selectQuery = SqlClauseBuilder.BuildArrayValueList(tableName, columnLists.Fields, True)

            ' Columns exist only once the data source is bound, so the column layout, Columns(0)
            ' and the NomAppli editor must all come after this call.
            Call RefreshGrid()

            Call GridHelper.ApplyColumnLayout(GridViewMain, columnLists, columnNames)
            GridViewMain.Columns(0).Visible = False

            ' Must follow ApplyColumnLayout, the only call before here that receives columnNames.
            ' Each list gets one blank entry per column, or none if columnNames is still empty.
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            currentValues = DataAccess.CreateBlankStrings(columnNames.Count)
            GridViewMain.OptionsView.ColumnAutoWidth = True

            ' Applique l'état de la barre de recherche et de la barre de filtrage
            Call BarCheckFindPanel_CheckedChanged(Nothing, Nothing)
            Call BarCheckAutoFilter_CheckedChanged(Nothing, Nothing)

            Call ConfigureLookUpColumn()

            Call ApplyGridLayout(GridViewMain)

            ' Forces the rows to load before the focus lookup below. A selectedValue of "/" skips
            ' that lookup, while the default "-1" still runs it.
            GridControlMain.ForceInitialize()

            ' Sélectionne la ligne correspondant à l'identifiant d'origine
            If selectedValue <> "/" Then GridHelper.FocusRowByValue(GridViewMain, selectedValue, keyFieldName)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Runs on every path, including the early Exit Sub after Close, since Finally still
            ' executes when leaving the Try.
            TranslationModule.TranslateForm(Me, BarManagerMain, Nothing)

        End Try

    End Sub

#End Region

#Region "GRID GRIDVIEW/REFRESH EVENTS"
    ' Charge ou actualise la grille
    Private Sub RefreshGrid()

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A reload starts with no pending deletions. Keys collected since the last save are
            ' dropped along with the old data.
            deletedKeys.Clear()

            ' If the query fails, FillDataTable shows its own alert and returns Nothing, so the
            ' grid is left empty.
            GridControlMain.DataSource = DataAccess2.FillDataTable(selectQuery, "z")

        Catch

        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    ''' <summary>
    ''' Replacing the data source drops unsaved edits and deletions without the prompt that
    ''' FormClosing gives.
    ''' </summary>
    Private Sub BarButtonRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRefresh.ItemClick
        Call RefreshGrid()

    End Sub

#End Region

#Region "MENU GRID GRIDVIEW EVENTS"

    Private Sub BarButtonDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDelete.ItemClick
        Try
            ' Any answer but Yes aborts. No is the default, so pressing Enter does not delete.
            If XtraMessageBox.Show(TranslationModule.Translate("ImportantMessageWarningDeleteLine"), TranslationModule.Translate("GridTitleValidation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            ' The keys recorded in deletedKeys are handed to SaveModifiedGridRows on save and are
            ' cleared by any reload.
            GridHelper.CollectAndDeleteSelectedRows(GridViewMain, deletedKeys, keyFieldName)
        Catch
        End Try

    End Sub

    Private Sub BarButtonPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrint.ItemClick, BarButtonPrintPreview.ItemClick
        GridViewMain.ShowPrintPreview()
    End Sub

    Private Sub BarCheckFindPanel_CheckedChanged(Sender As Object, e As ItemClickEventArgs) Handles BarCheckFindPanel.CheckedChanged

        If BarCheckFindPanel.Checked Then
            GridViewMain.OptionsFind.AllowFindPanel = True
            GridViewMain.OptionsFind.AlwaysVisible = True
            Call GridViewMain.ShowFindPanel()
        Else
            GridViewMain.OptionsFind.AllowFindPanel = False
            GridViewMain.OptionsFind.AlwaysVisible = False
            Call GridViewMain.HideFindPanel()
        End If

    End Sub

    Private Sub BarCheckAutoFilter_CheckedChanged(Sender As Object, e As ItemClickEventArgs) Handles BarCheckAutoFilter.CheckedChanged
        GridViewMain.OptionsView.ShowAutoFilterRow = BarCheckAutoFilter.Checked
    End Sub

    Private Sub BarButtonSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSave.ItemClick
        ' Same commit-then-validate sequence as on close. SaveChanges runs only when the current
        ' row passes ValidateRow.
        GridViewMain.CloseEditor()
        If GridViewMain.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' Exceptions escaping SaveModifiedGridRows are swallowed here.
    ''' </summary>
    Private Sub SaveChanges(ByVal show As Boolean)

        Try

            Call GridHelper.SaveModifiedGridRows(Me, GridViewMain, tableName, selectQuery, keyFieldName, columnLists, columnNames, originalValues, deletedKeys, Nothing, Nothing, False)

        Catch
        End Try

    End Sub

#End Region

#Region "GRID GRIDVIEW EVENTS"
    ' Laisse la grille sans message d'erreur par défaut pour les lignes invalides
    Private Sub GridViewMain_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridViewMain.InvalidRowException
        ' NoAction suppresses the grid's own error dialog, and the rejected row keeps focus until
        ' it is corrected or cancelled.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ' Valide la saisie de la ligne avant son enregistrement dans la base de données
    Private Sub GridViewMain_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewMain.ValidateRow

        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateNonEmptyString(view, "ColumnEditable", e)

            GridHelper.ValidateColumnNotEmpty(view, "NomAppli", e, True)

        Catch
        End Try

    End Sub

    ' Supprime toutes les lignes sélectionnées lorsque la touche Suppr est enfoncée
    Private Sub GridControlMain_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControlMain.KeyDown

        ' Same confirmation as the delete button. Every selected row is affected, since the view
        ' allows multi-select.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("ImportantMessageWarningDeleteLine"), TranslationModule.Translate("GridTitleValidation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(GridViewMain, deletedKeys, keyFieldName)
        End If

    End Sub

    Private Sub MenuItemSave_Click(sender As Object, e As EventArgs) Handles MenuItemSave.Click
        Call BarButtonSave_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub MenuItemDelete_Click(sender As Object, e As EventArgs) Handles MenuItemDelete.Click
        Call BarButtonDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub MenuItemAddRow_Click(sender As Object, e As EventArgs) Handles MenuItemAddRow.Click
        GridViewMain.AddNewRow()
    End Sub

    Private Sub MenuItemSelectAll_Click(sender As Object, e As EventArgs) Handles MenuItemSelectAll.Click
        GridViewMain.SelectAll()
    End Sub

    Private Sub MenuItemClearSelection_Click(sender As Object, e As EventArgs) Handles MenuItemClearSelection.Click
        GridViewMain.ClearSelection()
    End Sub

    Private Sub BarButtonAddRow_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAddRow.ItemClick
        GridViewMain.AddNewRow()
    End Sub

    ' Ouvre la liste des éléments existants
    Private Sub MenuItemAddFromList_Click(sender As Object, e As EventArgs) Handles MenuItemAddFromList.Click

        Try

            ' Afficher l'écran de chargement
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' -1 is the fallback given to ToIntOrDefault when the NomAppli cell of the focused row
            ' cannot be read as a number.
            Dim rowId As Integer = DataAccess2.ToIntOrDefault(GridViewMain.GetRowCellValue(GridViewMain.FocusedRowHandle, GridViewMain.Columns("NomAppli")), -1)

            ' A new lookup window is created only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "GridLookupForm") Then
                Dim lookupForm As New GridLookupForm("Value", String.Empty, CStr(rowId), True, True, True, Nothing, lookUpRepository)
                ' As an owned form, the lookup window stays above this one and is closed with it.
                Me.AddOwnedForm(lookupForm)
                lookupForm.Show()

            End If

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub BarButtonAddFromList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAddFromList.ItemClick
        Call MenuItemAddFromList_Click(Nothing, Nothing)
    End Sub

    Private Sub GridViewMain_ShownEditor(sender As Object, e As EventArgs) Handles GridViewMain.ShownEditor

        Try

            ' Only columns whose Tag is an Integer get a limit. The sign is dropped, so a Tag of
            ' -50 and a Tag of 50 both give MaxLength 50.
            If TypeOf GridViewMain.FocusedColumn.Tag Is Integer AndAlso TypeOf GridViewMain.ActiveEditor Is TextEdit Then

                Dim properties As RepositoryItemTextEdit = CType(GridViewMain.ActiveEditor, TextEdit).Properties

                ' Limite la longueur de saisie à la valeur portée par la colonne
                properties.MaxLength = Math.Abs(GridViewMain.FocusedColumn.Tag)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("GridLimitMaxLengthProblemCatch" & ex.Message.ToString, 10000)

        End Try

    End Sub

#End Region

#Region "SHORTCUT KEYBOARD EVENTS"
    Private Sub DataGridForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            Call BarButtonAddRow_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            Call BarButtonSave_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            Call BarButtonDelete_ItemClick(Nothing, Nothing)
        End If

    End Sub

#End Region
End Class
