' Edits the prices of one price list in a grid. On load it reads the table schema, fills the grid
' from a view filtered by the list id, and attaches a searchable item lookup to the item key
' column. Added, edited and deleted rows stay in the grid until save. On save a helper writes the
' modified rows and the queued deleted keys back to the table, together with the list id, and then
' reloads. The Delete button, the Delete key and F7 share the same confirm-then-queue path, while
' F5 and F6 call add and save.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class ItemEditorForm
    ''' <summary>
    ''' The schema is read from this table and saves are written to it, while rows are read from the
    ''' Prezzi_v view set in LoadData.
    ''' </summary>
    Dim tableName As String = "Prezzi_t"
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' This key identifies rows for updates and for the entries queued in deletedKeys.
    ''' </summary>
    Dim keyField As String = "itm_id"
    Dim priceListId As Integer
    Dim viewName As String
    Dim selectSql As String
    Dim whereClause As String
    Dim auxText As String

    Dim blankValues As List(Of String) = New List(Of String)
    Dim spareValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Holds the keys of rows removed in the grid until the next save; LoadData clears it so old
    ''' deletions are not sent again after a reload.
    ''' </summary>
    Dim deletedKeys As List(Of String) = New List(Of String)
    Dim columnLayout As List(Of String) = New List(Of String)
    Dim auxList As List(Of String) = New List(Of String)
    ''' <summary>
    ''' This list and extraValues are parallel, and index 0 pairs lis_id with the list id so that
    ''' saved rows belong to this list.
    ''' </summary>
    Dim extraFields As List(Of String) = New List(Of String)
    Dim extraValues As List(Of String) = New List(Of String)

    Public Sub New(ByVal listId As Integer)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        priceListId = listId
        ' The list id is appended with no separator, so list 5 gives the translated caption
        ' followed directly by 5.
        Me.Text = TranslationModule.Translate("Scheda Prezzi Listino") & priceListId.ToString()


    End Sub

    ''' <summary>
    ''' Kept in a field so that one repository item is registered with the grid and shared by the
    ''' itm_key column.
    ''' </summary>
    Private itemLookUp As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit()
    Private Sub ItemEditorForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The schema must be loaded first, because the blank lists are sized from its field
            ' count and the layout depends on it.
            columnLists = DataAccess2.GetTableSchema(tableName)
            GridHelper.SetColumnLayoutValue("itm_key", "itm_desc", columnLists)
            extraFields.Clear()
            extraFields.Add("lis_id")
            extraValues.Add(CStr(priceListId))
            blankValues = DataAccess.CreateBlankStrings(columnLists.Fields.Count)
            spareValues = DataAccess.CreateBlankStrings(columnLists.Fields.Count)
            ' LoadData must bind the grid before the layout, lookup and column steps look up
            ' columns by name.
            LoadData()
            GridHelper.ApplyColumnLayout(DataView, columnLists, columnLayout)
            SetupItemLookUp()
            ConfigureColumns()

        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString(), 10000)
        Finally
            ' Runs even when loading fails, so the caption and translation are still applied.
            UpdateTabCaption()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try


    End Sub

    Private Sub UpdateTabCaption()
        Try
            DataTabPage.Text = String.Format("Prezzi({0})", TranslationModule.Translate("Prezzi"))


        Catch
        End Try
    End Sub

    Private Sub LoadData()
        Try

            deletedKeys.Clear()
            viewName = "Prezzi_v"
            ' For list 12 this builds "where lis_id=12"; the trailing empty string adds nothing.
            whereClause = "where lis_id=" & priceListId.ToString() & ""
            selectSql = DataAccess.JoinNonEmpty(viewName, whereClause, String.Empty)
            ' Each call binds a fresh table, so any edits not yet saved are discarded.
            DataGrid.DataSource = DataAccess2.FillDataTable(selectSql, "Prezzi")


        Catch
        End Try
    End Sub

    Private Sub ConfigureColumns()
        Try

            ' The id column is pinned but hidden, so it stays in the data as the row key without
            ' being shown.
            DataView.Columns("itm_id").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            DataView.Columns("itm_id").Visible = False
            DataView.Columns("itm_key").Width = 200


        Catch
        End Try
    End Sub
    Private Sub SetupItemLookUp()
        Try
            ' The query is kept in Tag and passed on, and the lookup stores itm_id while
            ' displaying itm_desc.
            itemLookUp.Tag = "Select itm_id,itm_key, itm_desc " & DataAccess.FormatLabelText("from", String.Empty, False) & "ITM_T"
            GridHelper.BindSearchLookUpFromQuery(itemLookUp, itemLookUp.View, CStr(itemLookUp.Tag), "itm_id", "itm_desc", String.Empty, True)
            DataGrid.RepositoryItems.Add(itemLookUp)
            DataView.Columns("itm_key").ColumnEdit = itemLookUp

        Catch
        End Try

    End Sub
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' extraValues is filled during Load, so it is empty only if Load failed before that point.
        If extraValues.Count = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate("Errore Db Non avvalorato"), TranslationModule.Translate("Errore db"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' This commits the cell being edited. UpdateCurrentRow raises ValidateRow and returns
        ' False when validation fails, and in that case nothing is saved.
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If
    End Sub
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, viewName, keyField, columnLists, columnLayout, blankValues, deletedKeys, extraFields, extraValues, False) Then
                ' Reloading happens only after the helper reports success, so a failed save leaves
                ' the user's edits in the grid.
                If reload Then
                    LoadData()

                End If

            End If

        Catch
        End Try


    End Sub
    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteButton.Click
        Try

            ' No is the default button, and both No and Cancel abort the delete.
            If XtraMessageBox.Show(TranslationModule.Translate("Si desidera eliminare il/i record selezionato/i?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub

            End If

            ' Rows leave the grid now and their keys are queued, but nothing is deleted in the
            ' table until the next save.
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
        Catch
        End Try

    End Sub
    Private Sub DataView_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles DataView.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Si desidera eliminare il/i record selezionato/i?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub

            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
        End If


    End Sub
    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try

            Dim view As GridView = sender
            ' Rejects a row whose itm_key cell is empty.
            GridHelper.ValidateColumnNotEmpty(view, "itm_key", e, True)
        Catch
        End Try




    End Sub
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As GridView = sender
            ' The popup columns are rebuilt each time the editor opens, then itm_id is hidden and
            ' the popup is resized to fit.
            If view.FocusedColumn.FieldName = "itm_key" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim lookUpEditor As SearchLookUpEdit = view.ActiveEditor
                lookUpEditor.Properties.PopulateViewColumns()
                lookUpEditor.Properties.View.Columns("itm_id").Visible = False
                lookUpEditor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                lookUpEditor.Properties.View.BestFitColumns()
            End If

        Catch
        End Try


        Try

            ' An integer Tag on a column is used as the maximum text length, and Abs makes a Tag
            ' of -30 give a MaxLength of 30.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                Dim textEditor As TextEdit = DataView.ActiveEditor
                textEditor.Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert("Errore " & ex.Message.ToString(), 10000)
        End Try

    End Sub
    ''' <summary>
    ''' The handlers are called with Nothing for sender and e, which works because none of them
    ''' reads their arguments.
    ''' </summary>
    Private Sub ItemEditorForm_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Windows.Forms.Keys.F5 Then
            AddButton_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Windows.Forms.Keys.F6 Then
            SaveButton_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Windows.Forms.Keys.F7 Then
            DeleteButton_Click(Nothing, Nothing)
        End If

    End Sub
End Class
