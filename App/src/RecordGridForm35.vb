''' <summary>
''' Shows and edits the purchase rows of one article, given to the constructor, where vein_kaeufe is
''' left-joined with its attribute rows. Load reads the Artikel schema, sizes the blank-value lists,
''' fills the grid, applies the column layout, attaches a search lookup to the Artikel column and
''' hides the fkartikel key. Save commits the open editor and passes the shared lists (layout,
''' blanks, collected delete keys, parent column and value) to GridHelper.SaveModifiedGridRows,
''' reloading on success. Delete collects keys into deletedKeys, which every reload clears, and F5,
''' F6 and F7 map to add, save and delete.
''' </summary>
Public NotInheritable Class RecordGridForm35

    Private articleId As Integer
    Private tableName As String = "Artikel"
    ''' <summary>
    ''' Filled in Load from the Artikel schema; its Fields.Count sizes blankValues and spareValues,
    ''' and it is handed to both the layout and the save routine.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    Private sourceName As String
    Private joinedQuery As String
    Private selectQuery As String
    Private keyColumn As String = "fkartikel"
    Private blankValues As New List(Of String)
    Private spareValues As New List(Of String)
    ''' <summary>
    ''' Keys gathered by the delete actions and passed to SaveModifiedGridRows; LoadGridData empties
    ''' it whenever fresh rows are loaded.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private layoutColumns As New List(Of String)
    ''' <summary>
    ''' Paired with parentValues by position: the column name "Artikel" matches the article id, and
    ''' the save button refuses to save while parentValues is empty.
    ''' </summary>
    Private parentColumns As New List(Of String)
    Private parentValues As New List(Of String)

    Private articleLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    Public Sub New(ByVal newArticleId As Integer)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        articleId = newArticleId
        Me.Text = TranslationModule.Translate("Attribute für Artikel-ID: ") & articleId.ToString
    End Sub


    Private Sub RecordGridForm35_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            columnLists = DataAccess2.GetTableSchema(tableName)
            GridHelper.SetColumnLayoutValue("Artikel", "VEINKAEUFE12", columnLists)

            parentColumns.Clear()
            parentColumns.Add("Artikel")
            ' The Integer id is stored in a list of String through implicit conversion, for
            ' example 42 becomes "42".
            parentValues.Add(articleId)


            ' One blank entry per schema field, so the list lines up with columnLists.Fields index
            ' for index.
            blankValues = DataAccess.CreateBlankStrings(columnLists.Fields.Count)
            spareValues = DataAccess.CreateBlankStrings(columnLists.Fields.Count)


            ' The later steps address GridView7 columns such as "Artikel" and "fkartikel" by field
            ' name, so the data source is set first.
            LoadGridData()

            GridHelper.ApplyColumnLayout(GridView7, columnLists, layoutColumns)


            BindArticleLookUp()
            ConfigureGridColumns()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ' Runs in Finally so the form is translated and the tab captioned even when loading
            ' threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

            UpdateTabCaption()

        End Try

    End Sub
    Private Sub UpdateTabCaption()
        Try
            Me.XtraTabPage3.Text = String.Format("Attribute ({0})", TranslationModule.Translate(""))

        Catch ex As Exception

        End Try


    End Sub

    Private Sub LoadGridData()
        Try


            ' Delete keys collected against the previous rows are dropped because the grid is
            ' about to be rebound.
            deletedKeys.Clear()

            sourceName = "VEINKAEUFE12"
            ' articleId is an Integer, so the concatenated filter can only ever contain digits.
            selectQuery = "SELECT * FROM vein_kaeufe LEFT JOIN vein_kaeufe_attr ON vein_kaeufe.pkid = vein_kaeufe_attr.fkvein_kaeufe_attr where vein_kaeufe.fkartikel=" & articleId.ToString & " ;"

            joinedQuery = DataAccess.JoinNonEmpty(sourceName, selectQuery, String.Empty)

            PurchaseMetaFieldGrid.DataSource = DataAccess2.FillDataTable(joinedQuery, "VEINKAEUFE12")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ConfigureGridColumns()
        Try
            ' The key column is pinned left and hidden, while the visible Artikel column shows the
            ' lookup instead.
            Me.GridView7.Columns("fkartikel").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            Me.GridView7.Columns("fkartikel").Visible = False

            Me.GridView7.Columns("Artikel").Width = 200
        Catch ex As Exception
        End Try

    End Sub

    Private Sub BindArticleLookUp()
        Try


            ' The Tag is passed below as the query argument of BindSearchLookUpFromQuery, with
            ' fkartikel as the key field.
            articleLookUp.Tag = "Artikel" & DataAccess.FormatLabelText("Artikel", String.Empty, False) & "Artikeltext"

            GridHelper.BindSearchLookUpFromQuery(articleLookUp, articleLookUp.View, articleLookUp.Tag, "fkartikel", "VEINKAEUFE12", String.Empty, True)

            ' The editor is registered in the grid's repository before it is assigned as the
            ' column editor.
            PurchaseMetaFieldGrid.RepositoryItems.Add(articleLookUp)
            GridView7.Columns("Artikel").ColumnEdit = articleLookUp

        Catch
        End Try
    End Sub
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton23.Click
        GridView7.AddNewRow()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton24.Click

        If parentValues.Count = 0 Then
            Dim langa As String = TranslationModule.Translate("Bitte zuerst Artikelsuche verlassen, anschließend verlängern")
            Dim langb As String = TranslationModule.Translate("Pflichtfelder fehlen")
            DevExpress.XtraEditors.XtraMessageBox.Show(langa, langb, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' CloseEditor posts the cell being edited, and UpdateCurrentRow validates the row
            ' (firing ValidateRow), so SaveChanges runs only once the row has been accepted.
            GridView7.CloseEditor()

            If GridView7.UpdateCurrentRow() Then
                SaveChanges(True)

            End If
        End If
    End Sub


    ''' <summary>
    ''' With reload True, a successful save rebinds the grid, which also clears deletedKeys.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try

            If GridHelper.SaveModifiedGridRows(Me, GridView7, tableName, sourceName, keyColumn, columnLists, layoutColumns, blankValues, deletedKeys, parentColumns, parentValues, False) Then
                If reload Then
                    LoadGridData()
                End If
            End If
        Catch
        End Try
    End Sub


    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton25.Click

        Try
            ' Only Yes continues; No and Cancel leave, and Button2 is the default so pressing
            ' Enter does not delete.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Die gekennzeichneten Datensätze bzw. Inhalte würden gelöscht (FEHLER)? Wollen Sie das?"), TranslationModule.Translate("Achtung!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' The selected rows' keyColumn values go into deletedKeys for the next save.
            GridHelper.CollectAndDeleteSelectedRows(GridView7, deletedKeys, keyColumn)
        Catch
        End Try

    End Sub

    Private Sub GridView7_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView7.KeyDown

        ' The Delete key in the grid goes through the same confirmation and collection as the
        ' delete button.
        If e.KeyCode = Global.System.Windows.Forms.Keys.Delete Then

            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Die gekennzeichneten Datensätze bzw. Inhalte würden gelöscht (FEHLER)? Wollen Sie das?"), TranslationModule.Translate("Achtung!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView7, deletedKeys, keyColumn)

        End If
    End Sub

    Private Sub GridView7_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView7.ValidateRow
        Try

            Dim Focusedgridview As DevExpress.XtraGrid.Views.Grid.GridView
            Focusedgridview = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Artikel is the required column checked while the row is validated, which includes
            ' the UpdateCurrentRow call in the save path.
            GridHelper.ValidateColumnNotEmpty(Focusedgridview, "Artikel", e, True)

        Catch
        Finally

        End Try
    End Sub

    Private Sub GridView7_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView7.ShownEditor
        Try
            Dim Focusedgridview As DevExpress.XtraGrid.Views.Grid.GridView
            Focusedgridview = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' For the Artikel cell, the popup builds its columns, hides the fkartikel key and
            ' best-fits the rest.
            If Focusedgridview.FocusedColumn.FieldName = "Artikel" Then


                If TypeOf Focusedgridview.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then


                    Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = CType(Focusedgridview.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                    editor.Properties.PopulateViewColumns()

                    editor.Properties.View.Columns("fkartikel").Visible = False


                    editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup

                    editor.Properties.View.BestFitColumns()


                End If
            End If

        Catch

        End Try

        'maxchar


        Try


            ' A column whose Tag holds an Integer caps a text editor's input at that many
            ' characters, while any other Tag leaves the editor unchanged.
            If TypeOf GridView7.FocusedColumn.Tag Is Integer Then

                If TypeOf GridView7.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then

                    CType(GridView7.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = CType(GridView7.FocusedColumn.Tag, Integer)

                End If


            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Fehlermeldung: " & ex.Message.ToString, 10000)

        End Try


    End Sub


    Private Sub RecordGridForm35_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' The handlers ignore their arguments, so passing Nothing is enough to run add, save or
        ' delete from the keyboard.
        If e.KeyCode = Global.System.Windows.Forms.Keys.F5 Then AddButton_Click(Nothing, Nothing)
        If e.KeyCode = Global.System.Windows.Forms.Keys.F6 Then SaveButton_Click(Nothing, Nothing)
        If e.KeyCode = Global.System.Windows.Forms.Keys.F7 Then DeleteButton_Click(Nothing, Nothing)

    End Sub
End Class
