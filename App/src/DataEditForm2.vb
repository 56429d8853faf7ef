' Edits a list of contact lines in a DevExpress grid for one record id passed to the constructor.
' On load it reads the schema of tableName, ties the link column TypeLigne to the record id, fills
' the grid from a contact view filtered by that id, then lays out the columns and a searchable
' Contact picker. Adding, deleting and saving all work through shared lists: deletedKeys gathers
' deleted keys, and SaveChanges passes it with the layout and link lists to
' GridHelper.SaveModifiedGridRows. A successful save reloads the grid, which also clears
' deletedKeys.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DataEditForm2
    ''' <summary>
    ''' Schema source on load and target table on save.
    ''' </summary>
    Private tableName As String = "dbo.M_ENVOIS_V"
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    Private viewName As String
    Private selectQuery As String
    Private whereClause As String
    Private filterText As String
    ''' <summary>
    ''' Key column used both to collect deleted rows and to match rows when saving.
    ''' </summary>
    Private keyField As String = "ID"
    Private columnValues As New List(Of String)
    Private columnDefaults As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted since the last load; only LoadGridData clears it, so deletions made
    ''' before a failed save are sent again on the next save.
    ''' </summary>
    Private deletedKeys As New List(Of String)

    Private layoutColumns As New List(Of String)

    Private extraColumns As New List(Of String)
    Private linkColumns As New List(Of String)
    Private linkValues As New List(Of String)
    Private contactLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' Record id from the constructor; it sets both the row filter and the link value.
    ''' </summary>
    Dim recordId As Integer
    ''' <summary>
    ''' Constructor
    ''' </summary>

    Sub New(ByVal id As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().


        recordId = id
        ' The caption takes the owner text from another form reached through ServiceRegistry, so
        ' that form must already exist when this one is built.
        Text = TranslationModule.Translate("Ligne Owner : ") & ServiceRegistry.GetDataEntryForm5().OwnerLookUp.Text
    End Sub
    Sub DataEditForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            columnLayout = DataAccess2.GetTableSchema(tableName)
            ' These adjust the schema layout before ApplyColumnLayout reads it further down.
            GridHelper.SetColumnLayoutValue("Contact", "Colonne", columnLayout)
            GridHelper.SetColumnLayoutValue("Quantité", "MaxLength", columnLayout)
            GridHelper.SetColumnLayoutValue("Commentaire", "No Image", columnLayout)
            linkColumns.Clear()
            linkColumns.Add("TypeLigne")
            ' With recordId 42, linkValues becomes ["42"], so saved rows get TypeLigne = 42. If
            ' GetTableSchema throws, this line never runs and linkValues stays empty, which
            ' SaveButton_Click checks for.
            linkValues.Add(CStr(recordId))

            ' Both lists are built from the schema field count, so they track the layout of
            ' tableName.
            columnValues = DataAccess.CreateBlankStrings(columnLayout.Fields.Count)
            columnDefaults = DataAccess.CreateBlankStrings(columnLayout.Fields.Count)

            LoadGridData()
            ' Layout, lookup and widths run after LoadGridData because they index grid columns
            ' that come from the bound data.
            GridHelper.ApplyColumnLayout(DataView, columnLayout, layoutColumns)
            SetupContactLookUp()
            ConfigureColumns()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading fails, so the form is always translated and the tab caption
            ' always set.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            UpdateTabCaption()

        End Try

    End Sub

    Private Sub UpdateTabCaption()
        Try
            ' Any error here is swallowed, so the caption simply keeps its previous text.
            DataTabPage.Text = TranslationModule.Translate("Validation") & " [ " & DataView.RowCount - 1.ToString & " Lines]"
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Load Grid
    ''' </summary>

    Private Sub LoadGridData()
        Try
            deletedKeys.Clear()
            viewName = "vstat_ng_Contact_ContactOnly"
            ' For recordId 42 the filter is " AND IDXCC <= 42", so rows for every id up to this
            ' one are shown.
            whereClause = " AND IDXCC <= " & recordId.ToString
            ' viewName is set here and reused by SaveChanges, so a save depends on this method
            ' having run.
            selectQuery = DataAccess.JoinNonEmpty(viewName, whereClause, String.Empty)
            DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, " [ID]")
        Catch
        End Try
    End Sub
    Private Sub ConfigureColumns()
        Try
            ' ID stays in the grid, fixed and hidden, because deletion and saving read it through
            ' keyField.
            DataView.Columns("ID").Fixed = FixedStyle.Left
            DataView.Columns("ID").Visible = False

            ' Errors are swallowed, so a missing column stops the remaining width settings.
            DataView.Columns("Contact").Width = 200
            DataView.Columns("Quantité").Width = 80
            DataView.Columns("Commentaire").Width = 200
        Catch
        End Try
    End Sub
    Private Sub SetupContactLookUp()
        Try
            ' The query text is kept in the editor's Tag and read back on the next line to bind
            ' the lookup.
            contactLookUp.Tag = "{DISTINCT    [Contact]} + dbo.VG_Scalar_CanReturnLng('[" _
                       & DataAccess.FormatLabelText("*MaxLength.Inventary.Item_ng_Manager", String.Empty, False) _
                       & "]_ng_') LEFT OUTER JOIN vstat_ng_Brand ON vstat_ng_Contact_ContactOnly.BRAND = vstat_ng_Brand.[DESIGNATION]"
            GridHelper.BindSearchLookUpFromQuery(contactLookUp, contactLookUp.View, CStr(contactLookUp.Tag), "ID", "Colonne", String.Empty, True)
            DataGrid.RepositoryItems.Add(contactLookUp)
            ' The editor is registered with the grid before the Contact column is assigned to it.
            DataView.Columns("Contact").ColumnEdit = contactLookUp

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Button_New_Click
    ''' </summary>
    Private Sub AddButton_Click _
        (ByVal sender As Object, ByVal e As EventArgs) _
        Handles AddButton.Click

        DataView.AddNewRow()

    End Sub

    ''' <summary>
    ''' Button_Validate_Click
    ''' </summary>
    Private Sub SaveButton_Click _
        (ByVal sender As Object, ByVal e As EventArgs) _
        Handles SaveButton.Click


        ' An empty linkValues means loading failed early, so there is no TypeLigne value to write
        ' and the save is refused.
        If linkValues.Count = 0 Then
            XtraMessageBox.Show(
                TranslationModule.Translate("No Values available to assign.  Assigning values are filled in Sources Files."),
                TranslationModule.Translate("Attention : Assign Order error"),
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Closing the editor pushes the pending cell value into the row. UpdateCurrentRow then
        ' returns False when row validation rejects it, and in that case nothing is saved.
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then
            SaveChanges(True)
        End If

    End Sub

    ''' <summary>
    ''' Button_Apply_Click
    ''' </summary>
    Private Sub SaveChanges( _
        ByVal reload As Boolean)

        Try
            If _
            GridHelper.SaveModifiedGridRows( _
                Me, DataView, tableName, _
                viewName, keyField, _
                columnLayout, layoutColumns, columnValues, deletedKeys, linkColumns, linkValues, False) Then
                ' Reloading refreshes the grid from the view and clears deletedKeys once the save
                ' has succeeded.
                If reload Then
                    LoadGridData()
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Button_Delete_Click
    ''' </summary>
    Private Sub DeleteButton_Click( _
        ByVal sender As Object, ByVal e As EventArgs) _
        Handles DeleteButton.Click

        Try

            ' Button2 is the default button, so pressing Enter does not delete; No and Cancel both
            ' leave the rows untouched.
            If (XtraMessageBox.Show(
            TranslationModule.Translate("Warning : You have ask to delete this ligne."),
            TranslationModule.Translate("Warning : Do you want to delete selected ligns .. "),
            MessageBoxButtons.YesNoCancel,
            MessageBoxIcon.Question,
            MessageBoxDefaultButton.Button2) _
                    <> System.Windows.Forms.DialogResult.Yes) Then
                Exit Sub
            End If

            ' Deleted rows are only recorded in deletedKeys here; they reach the database on the
            ' next save.
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' gGrid_KeyDown
    ''' </summary>
    Private Sub DataView_KeyDown _
        (ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles DataView.KeyDown

        If e.KeyCode = Keys.Delete Then

            ' The same confirmation as the Delete button, for the Delete key pressed inside the
            ' grid.
            If (XtraMessageBox.Show(
                TranslationModule.Translate("Warning : You have ask to delete this ligne."),
                TranslationModule.Translate("Warning : Do you want to delete selected ligns .. "),
                MessageBoxButtons.YesNoCancel,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes) Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)

        End If

    End Sub
    ''' <summary>
    ''' Validate LigneView
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Each row is checked for a Contact value through GridHelper before the grid commits
            ' it.
            GridHelper.ValidateColumnNotEmpty(view, "Contact", e, True)

        Catch

        Finally
        End Try
    End Sub
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            '' Cette section permet de correctement fixer la taille du Champs PO Number Brand dans la recherc de Grid SErach Look
            '' Affiche l'ActiveEditor dans l'Objet View
            ''    Affecte des propriétés a l'activeEditor initialement crée 
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The popup columns are only built once the editor is shown. This fills them, hides
            ' ID, and resizes the popup to fit the columns.
            If view.FocusedColumn.FieldName = "Contact" AndAlso TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim searchEditor As DevExpress.XtraEditors.SearchLookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                searchEditor.Properties.PopulateViewColumns()
                searchEditor.Properties.View.Columns("ID").Visible = False
                searchEditor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                searchEditor.Properties.View.BestFitColumns()
            End If
        Catch
        End Try
        Try
            ' When the focused column's Tag holds an integer, its absolute value becomes the text
            ' limit; a Tag of -30 gives MaxLength 30.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                '' Assigne le max lenght a la colone encours d'edition 
                DirectCast(DataView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            ' The caught error is shown for 10000 milliseconds through GridHelper.ShowTimedAlert.
            GridHelper.ShowTimedAlert("Error Class ATR_PR ValidateRow Grid :" & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub DataEditForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        ' F5, F6 and F7 call the add, save and delete handlers directly; the handlers do not use
        ' sender or e, so passing Nothing is enough.
        If e.KeyCode = Keys.F5 Then
            AddButton_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveButton_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteButton_Click(Nothing, Nothing)
        End If


    End Sub
End Class
