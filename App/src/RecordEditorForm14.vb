' Edits one row of the TabEmpresa table, either as a blank new record or as an existing record
' loaded by its key. Load fetches the table schema and collects the form's editors into a control
' list. That schema and list drive every later read and SQL build, so Load must finish before a
' save or a navigation click. Saving inserts or updates the row, hands the caller's grid to
' BindGridFromCode and refocuses the saved key; a successful insert switches the form into edit
' mode. Toolbar buttons step through the caller's grid and reload the record under the focused
' key, and another button passes one editor's text to an ExportHelper save routine.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditorForm14
    ''' <summary>
    ''' True while the form holds a record that has not been inserted yet; it picks insert or update
    ''' in the save handler and is cleared after a successful insert.
    ''' </summary>
    Private lNew As Boolean
    Private gcGrid As DevExpress.XtraGrid.GridControl
    Private gvGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Private cTitleView As String
    Private cDt As String = "TabEmpresa"
    ''' <summary>
    ''' Schema of cDt from DataAccess2.GetTableSchema; a Nothing Fields list means no schema was
    ''' found, and Load then closes the form.
    ''' </summary>
    Private cTbl As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Editors matched to the schema, in the order the value list in cargarRecord is filled, so
    ''' both lists must keep the same count and order.
    ''' </summary>
    Private lstVwControls As New List(Of Control)
    Private cSql As String
    Private cDef As String
    Private cSelect As String
    ''' <summary>
    ''' Key of the record on screen; it is zero for a new record until an insert returns its id.
    ''' </summary>
    Private idTab As Integer
    Private iOrigin As Integer
    Private lstValues As New List(Of String)
    Private iNavId As Integer
    Private cKeyField As String
    Private cMsg As String

    ''' <summary>
    ''' Only stores arguments; grid and view are the caller's, and the save and navigation handlers
    ''' use them to refresh and to move between rows, matched on keyField.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean, ByVal origin As Integer, Optional ByVal keyField As String = "Id", Optional ByVal recordId As Integer = 0, Optional ByVal grid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal titleView As String = "")
        InitializeComponent()
        gcGrid = grid
        gvGrid = view
        cTitleView = titleView
        lNew = isNew
        iOrigin = origin
        cKeyField = keyField
        idTab = recordId
    End Sub

    Private Sub RecordEditorForm14_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with RestoreFormBounds in Load, so the form reopens with the bounds it had when it
        ' closed.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub RecordEditorForm14_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                If Not MainMenuHelper.IsFeatureAllowed(88, "tbl_Empresa") Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("No existe una tabla asignada a asientos manuales: ") & 88 &
                                     vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Atención"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Me.Close()
                End If
                Me.Cursor = Cursors.WaitCursor
                ' The schema must be loaded before CollectFormControls and the SQL builders run,
                ' because they all take cTbl.
                cTbl = DataAccess2.GetTableSchema(cDt)
                If cTbl.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate("No se graba en base de datos."), TranslationModule.Translate("Atención"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Me.Close()
                    Exit Sub
                End If
                cDef = "bat"

                ' Built once per load; cargarRecord sizes its value list from this count.
                lstVwControls = GridHelper.CollectFormControls(Me, cTbl)
                FormLauncher.RestoreFormBounds(Me, 480, 625)

                ' A new record gets blank editors and a hidden navigation bar, since there is no
                ' saved key to move from; an existing record gets the select list and is read by
                ' idTab.
                If lNew Then
                    SaveItemButton.Caption = TranslationModule.Translate("Aceptar")
                    MainBar.Visible = False
                    cargarMaestro()
                Else
                    SaveItemButton.Caption = TranslationModule.Translate("Cerrar")
                    MainBar.Visible = True
                    ' cSelect is built only in this branch, and cargarRecord relies on it.
                    cSelect = SqlClauseBuilder.BuildArrayValueList(cDt, cTbl.Fields, True)
                    cargarRecord(idTab)
                End If
            Catch ex As System.Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Built in Finally so the help text shown by BrowseButton exists even when loading
            ' failed or the form was closed early.
            cMsg = TranslationModule.Translate("Esta pantalla permite comprobar la ") & vbNewLine &
                  TranslationModule.Translate("condiciones generales de nuestras empresas, ") & vbNewLine &
                  TranslationModule.Translate("y comprobar con la que es del ejercicio ") & vbNewLine &
                  TranslationModule.Translate("seleccionado y sino podemos activar otra.") & vbNewLine &
                  TranslationModule.Translate("Se habilitarán en el ejercicio, todas las tiendas") & vbNewLine
            ' Translation and the cursor reset sit in Finally so they happen on every path out of
            ' the Try, including the early Exit Sub.
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Resets each editor to an empty string, zero or unchecked; any exception is swallowed and
    ''' leaves the editors partly reset.
    ''' </summary>
    Private Sub cargarMaestro()
        Try
            NameTextEdit.EditValue = String.Empty
            DescriptionTextEdit.EditValue = String.Empty
            ExtraTwoSpinEdit.EditValue = 0
            ExtraSpinEdit.EditValue = 0
            OptionTwoSpinEdit.EditValue = 0
            OptionOneSpinEdit.EditValue = 0
            StartSpinEdit.EditValue = 0
            MaximumSpinEdit.EditValue = 0
            MinimumSpinEdit.EditValue = 0
            CodeTextEdit.EditValue = 0
            EnabledCheckEdit.Checked = False
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads one record: a blank string slot per collected control, filled by
    ''' FillControlsFromReader from cSelect and the key, then copied into the controls by position.
    ''' The title becomes the translated prefix plus the loaded name. Errors are swallowed, so a
    ''' failed read leaves the earlier values in place.
    ''' </summary>
    Private Sub cargarRecord(ByVal id As Integer)
        Try
            idTab = id
            lstValues = DataAccess.CreateBlankStrings(lstVwControls.Count)
            DataAccess2.FillControlsFromReader(lstValues, cSelect, cDef, idTab, String.Empty, 10, Nothing)
            GridHelper.FillControlValues(0, Me, lstVwControls, lstValues)
            Text = TranslationModule.Translate("Barrica_") & NameTextEdit.Text
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' The only rule checked is that NameTextEdit is not empty; an exception counts as invalid.
    ''' </summary>
    Private Overloads Function imagenValida() As Boolean
        Try
            If Not AppHelper.ValidateRequiredTextBox(NameTextEdit, TranslationModule.Translate("no puede ser vacío")) Then
                Return False
            End If
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function

    Private Sub SaveItemButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItemButton.ItemClick
        Try
            Try
                ' Disabled so a second click cannot start another save while this one runs;
                ' Finally re-enables it on every exit, including a validation failure or the
                ' empty-SQL warning.
                SaveItemButton.Enabled = False
                If Not imagenValida() Then Exit Sub

                If lNew Then
                    ' An empty string from BuildSaveSql means no insert statement could be built,
                    ' so nothing is executed.
                    cSql = CStr(DataAccess2.BuildSaveSql(Me, cDt, cDef, cTbl, lstVwControls, Nothing, Nothing, String.Empty, String.Empty))
                    If cSql = String.Empty Then
                        XtraMessageBox.Show(TranslationModule.Translate("No se puede guardar la información en la base de datos."), TranslationModule.Translate("Atención"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    ' The scalar result is taken as the new key; only a value above zero switches
                    ' to edit mode, so a zero result leaves lNew set and the next save tries
                    ' another insert.
                    Dim intId As Integer = DataAccess2.ExecuteScalarInTransaction(cSql, True)
                    If intId > 0 Then
                        lNew = False
                        idTab = intId
                        DataAccess2.BindGridFromCode(gcGrid, cTitleView)
                        GridHelper.FocusRowByValue(gvGrid, CStr(intId), cKeyField)
                    End If
                Else
                    ' Updates the row keyed by idTab, then refreshes the grid and refocuses that
                    ' key so the caller's view shows the edited row.
                    cSql = CStr(DataAccess2.BuildUpdateSql(Me, cDt, cDef, cTbl, lstVwControls, idTab, Nothing, Nothing, String.Empty, False, String.Empty))
                    DataAccess2.ExecuteNonQueryTransacted(cSql)

                    DataAccess2.BindGridFromCode(gcGrid, cTitleView)
                    GridHelper.FocusRowByValue(gvGrid, CStr(idTab), cKeyField)
                End If
            Catch ex As System.Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atención"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Finally
            SaveItemButton.Enabled = True
            ' Runs after every click, whether the save succeeded, failed validation or threw.
            TableLoader.LoadSettingsTable()
        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, this focuses the first grid row and loads its key; as in the other
    ''' navigation handlers, a result of -1 or less leaves the current record on screen.
    ''' </summary>
    Private Sub NewItemButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles NewItemButton.ItemClick
        iNavId = GridHelper.FocusFirstRowAndGetInt(gvGrid, cKeyField)
        If iNavId > -1 Then
            cargarRecord(iNavId)
        End If
    End Sub

    Private Sub ExportItemButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportItemButton.ItemClick
        ' Moves to the next grid row and loads the record under it.
        iNavId = GridHelper.MoveToNextRowValue(gvGrid, cKeyField)
        If iNavId > -1 Then
            cargarRecord(iNavId)
        End If
    End Sub

    Private Sub PreviousItemButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PreviousItemButton.ItemClick
        iNavId = GridHelper.MoveToPreviousRowValue(gvGrid, cKeyField)
        If iNavId > -1 Then
            cargarRecord(iNavId)
        End If
    End Sub

    Private Sub LastItemButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LastItemButton.ItemClick
        iNavId = GridHelper.FocusLastRowAndGetInt(gvGrid, cKeyField)
        If iNavId > -1 Then
            cargarRecord(iNavId)
        End If
    End Sub

    Private Sub CloseItemButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItemButton.ItemClick
        Me.Close()
    End Sub

    Private Sub BrowseButton_Click(sender As System.Object, e As System.EventArgs) Handles BrowseButton.Click
        XtraMessageBox.Show(cMsg, TranslationModule.Translate("Ayuda"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Shows the character count of the text, e.g. "abc" gives 3.
    ''' </summary>
    Private Sub LengthTextEdit_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles LengthTextEdit.EditValueChanged
        Try
            LengthLabel.Text = LengthTextEdit.Text.Length.ToString
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs non-empty LengthTextEdit text, then passes it with table name "tbltDirecciones" to
    ''' ExportHelper. Local mode uses the SQL variant and otherwise the OleDb one, with identical
    ''' arguments. Any exception is swallowed with no message.
    ''' </summary>
    Private Sub ClearButton_Click(sender As System.Object, e As System.EventArgs) Handles ClearButton.Click
        Try
            Dim cDat As String = LengthTextEdit.Text
            If cDat.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("No decimales, no puede estar vacío"), TranslationModule.Translate("Atención"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim iArg4 As Integer = 0
            Dim iArg5 As Integer = 0
            Dim sArg6 As String = String.Empty
            Dim sArg7 As String = String.Empty
            Dim dArg8 As Decimal = Decimal.One
            Dim dArg9 As Decimal = 0D
            Dim dArg10 As Decimal = 0D
            ' CStr(True) yields the string "True", not a Boolean.
            Dim sArg11 As String = CStr(True)
            Dim dArg14 As Decimal = 0D
            Dim bArg15 As Boolean = False
            Dim bArg16 As Boolean = False
            Dim sArg17 As String = String.Empty
            Dim bArg18 As Boolean = False
            Dim bArg20 As Boolean = False
            Dim sArg24 As String = String.Empty
            Dim dArg25 As Decimal = 0D
            Dim iArg26 As Integer = 0
            Dim iArg27 As Integer = 0
            Dim dArg28 As Decimal = 0D
            Dim iArg29 As Integer = 0
            Dim iArg30 As Integer = 0
            Dim bArg31 As Boolean = False
            Dim iArg32 As Integer = 0
            Dim sArg33 As String = String.Empty
            Dim iArg34 As Integer = 0
            Dim iArg35 As Integer = 0
            Dim dArg36 As Decimal = 0D

            If DataAccess.IsLocalMode Then
                ExportHelper.SaveEntrySql(cDat, "tbltDirecciones", TranslationModule.Translate("6"), iArg4, iArg5, sArg6, sArg7, dArg8, dArg9, dArg10, sArg11, True, False, dArg14, bArg15, bArg16, sArg17, bArg18, False, bArg20, Nothing, Nothing, False, sArg24, dArg25, iArg26, iArg27, dArg28, iArg29, iArg30, bArg31, iArg32, sArg33, iArg34, iArg35, dArg36)
            Else
                ExportHelper.SaveEntryOleDb(cDat, "tbltDirecciones", TranslationModule.Translate("6"), iArg4, iArg5, sArg6, sArg7, dArg8, dArg9, dArg10, sArg11, True, False, dArg14, bArg15, bArg16, sArg17, bArg18, False, bArg20, Nothing, Nothing, False, sArg24, dArg25, iArg26, iArg27, dArg28, iArg29, iArg30, bArg31, iArg32, sArg33, iArg34, iArg35, dArg36)
            End If

        Catch ex As System.Exception
        End Try

    End Sub
End Class
