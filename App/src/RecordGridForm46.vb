' Shows every row of the ROUTH table in an editable DevExpress grid and writes additions, edits
' and deletions back through GridHelper.SaveModifiedGridRows. Form_Load checks permission, reads
' the table schema into columnLists, builds the query and fills the grid through RefreshGrid. It
' then applies the column layout, which fills fieldNames and sizes blankValues. Deleted keys wait
' in deletedKeys until a save, and a reload clears them. On closing, pending work prompts a save;
' after any successful save, the lookup editor or repository item given to the constructor is
' refreshed.
#Region " Imports "

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

#End Region

Public Class RecordGridForm46

#Region " Déclarations - Constructeur "

    ''' <summary>
    ''' Caller's lookup editor; it is refreshed in Form_Closed only when dataSaved is True.
    ''' </summary>
    Private targetLookUp As LookUpEdit
    '** Table de la page
    Private tableName As String = "ROUTH"
    '** Structure des colonnes
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Form_Load; its count sizes blankValues, and it is passed to
    ''' every save.
    ''' </summary>
    Private fieldNames As List(Of String) = New List(Of String)

    Private unusedText As String
    Private keyField As String
    Private filterText As String
    Private unusedText2 As String
    Private focusValue As String
    Private selectQuery As String
    Private fullQuery As String
    Private whereClause As String
    Private orderField As String

    Private blankValues As List(Of String) = New List(Of String)
    Private blankValues2 As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed by CollectAndDeleteSelectedRows; they are checked for pending work on
    ''' close and handed to the save. RefreshGrid clears this list, so a reload drops queued
    ''' deletions that were not saved.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private extraList As List(Of String) = New List(Of String)
    Private extraList2 As List(Of String) = New List(Of String)

    Private targetRepository As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load; Form_Closed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set once any save succeeds and never reset, so the caller's lookup is refreshed even if
    ''' later saves fail.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private extraList3 As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Editor for the PARCODX column, also handed to RecordGridForm14 when that form is opened from
    ''' here.
    ''' </summary>
    Private repositoryLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Set when the permission check fails, so Form_Closing closes without asking about unsaved
    ''' changes.
    ''' </summary>
    Private accessDenied As Boolean = False

    ''' <summary>
    ''' An empty title keeps the designer caption. A focusValue of "LayoutNotActive" skips focusing
    ''' a row after load. The show flags only set whether the toggle buttons are visible; the find
    ''' panel and filter row follow each toggle's Checked state, applied in Form_Load.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = "Id", Optional ByVal title As String = "", Optional ByVal filterText As String = "", Optional ByVal focusValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal allowEdit As Boolean = True, Optional ByVal lookUpEdit As LookUpEdit = Nothing, Optional ByVal repositoryItem As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.keyField = keyField
        If title.Length > 0 Then Text = title
        targetLookUp = lookUpEdit
        targetRepository = repositoryItem
        Me.focusValue = focusValue
        Me.filterText = filterText
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

#End Region

#Region "Gestion de l'affichage"

#Region "Chargement"

#Region "Form_Closed"
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If dataSaved Then
            If targetLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(targetLookUp)
                ' If the lookup's current value no longer validates and the grid holds more rows
                ' than at load, it is set to the largest key in the table. For example, 5 rows at
                ' load and 6 at close selects MAX of the key column.
                If Not GridHelper.ValidateLookUpEdit(targetLookUp, String.Empty, False, False) And (GridView.DataRowCount > initialRowCount) Then targetLookUp.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX([" & keyField & "]) FROM " & tableName)
            End If

            ' Reloads the repository item's list so other grids see the saved rows.
            If targetRepository IsNot Nothing Then GridHelper.InitLookUpRepository(targetRepository)
        End If
    End Sub
#End Region

#Region "Form_Closing"
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            '  SAVE IF UPDATE
            If accessDenied Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
                Dim reponse As Integer
                ' The default button is the second one (No). Answering No closes without saving.
                reponse = XtraMessageBox.Show(TranslationModule.Translate("Certaines modifications n'ont pas été enregistrées." & vbNewLine & "Souhaitez-vous enregistrer maintenant ?"), TranslationModule.Translate("Données modifiées"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If reponse = Windows.Forms.DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' UpdateCurrentRow runs ValidateRow; if the row is rejected or the save does not
                    ' succeed, nothing is saved and the form stays open.
                    If GridView.UpdateCurrentRow() Then
                        ' False skips the reload, so deletedKeys and the row states stay as
                        ' SaveModifiedGridRows left them for the check below.
                        Save_Click(False)
                        ' Anything still pending after the save keeps the form open.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf reponse = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch
        End Try
    End Sub
#End Region

#Region "POUR LES TRIANGLES COULEURS"

    ''' <summary>
    ''' Binds PARCODX to a lookup loaded from an xml file whose name is built by FormatLabelText and
    ''' kept in Tag, using columns Num_Lign, Id and Libelle. Any failure is swallowed and the column
    ''' keeps its default editor.
    ''' </summary>
    Private Sub SetIsMandatoryForColumn()
        Try
            repositoryLookUp.Tag = "" & DataAccess.FormatLabelText("PARCODX", "Id", False) & ".xml"
            GridHelper.BindRepositoryLookUpFromFile(repositoryLookUp, repositoryLookUp.Tag, "Num_Lign", "Id", "Libelle", False, 14)
            DataGrid.RepositoryItems.Add(repositoryLookUp)

            GridView.Columns("PARCODX").ColumnEdit = repositoryLookUp
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' One Try covers all four settings, so a missing column stops the ones after it.
    ''' </summary>
    Private Sub GridView1_Grid(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Num_Lign").Visible = False
            GridView.Columns("Code").Width = 100
            GridView.Columns("Libelle").Width = 240
            GridView.Columns("PARCODX").Width = 130
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless the main menu is configured; otherwise the helper decides whether
    ''' Libelle can be edited.
    ''' </summary>
    Private Sub TransformView(ByVal editable As Boolean)
        Try
            If Not MainMenuHelper.IsConfigured Then Return
            AppHelper.ToggleColumnEditable(GridView, "Libelle", editable, MainMenuHelper.IsColumnEditRestricted)
        Catch
        End Try
    End Sub

#End Region

#Region "Load"
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' On refusal the splash screen is closed before the error message so the message is
            ' not hidden, and accessDenied is set before Close so Form_Closing skips the save
            ' prompt.
            If Not MainMenuHelper.IsFeatureAllowed(42, "DERJ") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Accès non autorisé, contactez votre administrateur : ") & 42 & " / " & AppHelper.AppInfo, TranslationModule.Translate("Message Ralviria"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                accessDenied = True
                Me.Close()
            End If

            ' Restores the saved bounds, with 560 and 700 passed as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 560, 700)

            '** Récupération de la structure de la table à l'origine des données de la grille
            columnLists = DataAccess2.GetTableSchema(tableName)

            ' A schema without fields means the table structure could not be read, so the form
            ' closes before any query runs.
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Requete incorrect"), TranslationModule.Translate("Message Ralviria"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Captions are recorded in columnLists before ApplyColumnLayout uses them to build the
            ' grid columns.
            GridHelper.SetColumnLayoutValue("Code", "Code", columnLists)
            GridHelper.SetColumnLayoutValue("Libelle", "Libellé", columnLists)
            GridHelper.SetColumnLayoutValue("PARCODX", "Parcelle", columnLists)

            '** Requete de la table principale
            selectQuery = "SELECT * FROM " & tableName
            whereClause = String.Empty
            '** Trie
            orderField = "Num_Lign"
            ' whereClause is empty, so only the select and the Num_Lign ordering take part.
            fullQuery = DataAccess.JoinNonEmpty(selectQuery, whereClause, orderField)

            RefreshGrid()

            ' Taken after the first fill and before any edit, as the baseline for Form_Closed.
            initialRowCount = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, columnLists, fieldNames)
            ' One blank entry per field from the layout, passed to SaveModifiedGridRows.
            blankValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            blankValues2 = DataAccess.CreateBlankStrings(fieldNames.Count)

            GridView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing to apply each toggle's current Checked state to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetIsMandatoryForColumn()

            GridView1_Grid(GridView)

            ' Forces the grid to build its rows now so FocusRowByValue can find the row holding
            ' focusValue.
            DataGrid.ForceInitialize()

            If focusValue <> "LayoutNotActive" Then GridHelper.FocusRowByValue(GridView, focusValue, keyField)

        Catch ex As Exception
            ' Any load error is shown in a timed alert instead of closing the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after a refusal or a failed schema read, so translation and the editable
            ' state are always applied.
            TransformView(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

#End Region 'End

#Region "RefreshGrid"
    ''' <summary>
    ''' Shows the wait form, drops queued deletions and replaces the data source with a fresh table.
    ''' The Finally block closes the wait form even when the query fails.
    ''' </summary>
    Private Sub RefreshGrid()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(fullQuery, "RELATION_LIGNE")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub Reload_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        RefreshGrid()
    End Sub
#End Region

#Region "Delete Click"
    Private Sub Delete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteRowsItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Êtes-vous certain de vouloir supprimer cette ligne ?"), TranslationModule.Translate("Supprimer la ligne"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Selected rows leave the grid at once, but their keys are only deleted in the
                ' database on the next save.
                GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "Imprimer"
    Private Sub Printer_Click(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        ' Both the print and the preview buttons open the preview.
        GridView.ShowPrintPreview()
    End Sub
#End Region

#Region "Afficher la barre de recherche"
    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are set together so the panel cannot be closed while the
    ''' toggle is on.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub
#End Region

#Region "Afficher les filtres"
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
#End Region

#Region "Valider la saisie"
    Private Sub Save_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        ' UpdateCurrentRow returns False when GridView_ValidateRow rejects the row; nothing is
        ' saved then.
        If GridView.UpdateCurrentRow() Then Save_Click(True)
    End Sub
#End Region

#End Region 'Click Bar 2

#Region "Enregistement"

#Region "Enregistrement Clique bouton"
    ''' <summary>
    ''' msglibre True reloads the grid after a successful save, which also clears deletedKeys; the
    ''' close path passes False. SaveItem is disabled during the save so it cannot start twice, and
    ''' Finally enables it again.
    ''' </summary>
    Private Sub Save_Click(ByVal msglibre As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, selectQuery, keyField, columnLists, fieldNames, blankValues,
                                 deletedKeys, Nothing, Nothing, False) Then
                dataSaved = True
                If msglibre Then
                    RefreshGrid()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
#End Region

#End Region

#Region "Événements de la grille"

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog; the invalid row stays focused until corrected.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Code and Libelle must both be filled before a row is accepted.
            GridHelper.ValidateColumnNotEmpty(view, "Libelle", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Code", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Same confirmation and queued deletion as the toolbar delete.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Êtes-vous certain de vouloir supprimer cette ligne ?"), TranslationModule.Translate("Supprimer la ligne"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
            End If
        End If
    End Sub

#End Region

#Region "Context Menu"

    Private Sub SaveMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSaveMenuItem.Click
        Save_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextDeleteMenuItem.Click
        Delete_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub NewMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextAddMenuItem.Click
        GridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub
    Private Sub UnSelectAllMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextClearMenuItem.Click
        GridView.ClearSelection()
    End Sub


    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F6 saves and F7 deletes, through the same paths as the toolbar.
        If e.KeyCode = Keys.F6 Then Save_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Delete_ItemClick(Nothing, Nothing)
    End Sub

#Region "Pièce Joint"
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick
        ' Rows whose Num_Lign is still DBNull, such as new unsaved rows, do not open the search
        ' grid.
        If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Num_Lign")) Is DBNull.Value Then FormLauncher.OpenLookUpSearchGrid(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Num_Lign"))), DataGrid, String.Empty, Nothing, False, Nothing, GridView, Nothing, "Num_Lign", Nothing)
    End Sub
#End Region

#Region "SelectAffichage"
    Private Sub SelectAffichage_Clic(ByVal sender As Object, ByVal e As EventArgs) Handles ContextDetailMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub
#End Region

#Region "Détail"
    ''' <summary>
    ''' Opens the report options for the LigneRapprochement report, filtered on the focused row's
    ''' Num_Lign. Any error, such as a null Num_Lign, is swallowed.
    ''' </summary>
    Private Sub AffichageAllLigne_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            Dim ligne As Integer = GridView.GetRowCellValue(GridView.FocusedRowHandle, "Num_Lign")
            FormLauncher.ShowReportOptions(Me, String.Empty, "LigneRapprochement", "Ligne?Num_Lign= " & ligne, False, False, False, False)
        Catch
        End Try
    End Sub
#End Region

#Region "Utilise Champ"

#Region "Traitement Click"

    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.ShownEditor
        Try
            ' Columns whose Tag holds an Integer use it as the maximum length of the text editor.
            ' For example, a Tag of 30 stops typing at 30 characters.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim edite As RepositoryItemTextEdit
                edite = CType(GridView.ActiveEditor, TextEdit).Properties
                edite.MaxLength = Math.Round(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Le traitement a echoué." & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

#End Region

#Region "Ouvrir la fiche"
    Private Sub OpenForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextOpenMenuItem.Click
        Try
            ' Brings an already owned RecordGridForm14 to the front; otherwise it creates one
            ' owned by this form, passing repositoryLookUp as its repository item.
            If Not FormLauncher.ActivateOwnedForm(Me, "RecordGridForm14") Then
                Dim frm As New RecordGridForm14("Num_Lign", TranslationModule.Translate("Gestion des soldes des familles"), String.Empty, "LayoutNotActive", True, True, True, Nothing, repositoryLookUp, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenForm_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles OpenFormItem.ItemClick
        OpenForm_Click(Nothing, Nothing)
    End Sub
#End Region

#End Region

#End Region

End Class
