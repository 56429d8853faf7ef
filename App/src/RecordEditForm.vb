' Edits one row of the clienti table in a form whose controls are matched to the table's columns
' through a schema loaded at startup. The constructor only records the mode, the record key and
' the linked grid. Load checks feature access, loads the schema, collects the bound controls and
' fills lookups and combos. It then either clears the fields for a new row or builds the field
' query and loads the row by key. Saving validates, then inserts or updates through generated SQL
' and, when a grid query was supplied, rebinds the grid and refocuses the saved row; the
' navigation buttons take the key from the neighbouring grid row and reload the form from it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordEditForm

#Region " Dichiarazioni "
    Private bnoperazione_edit As Boolean ' Identifica se è un nuovo inserimento
    Private _GridControl As GridControl ' Control sorgente per l'aggiornamento del dato al salvataggio
    Private _Gridview As GridView ' View sorgente per l'aggiornamento del dato al salvataggio
    ''' <summary>
    ''' Code passed to BindGridFromCode to reload the linked grid after a save; an empty string
    ''' turns off both the reload and the refocus.
    ''' </summary>
    Private _GridviewFocus As String
    Private BusinessEntity As String = "clienti"
    ''' <summary>
    ''' Schema of BusinessEntity from GetTableSchema; Load treats a Nothing Fields list as a missing
    ''' schema and closes the form.
    ''' </summary>
    Private PropreietaCliente As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Controls bound to table columns, collected in Load; its count sizes listGenerale, and its
    ''' order is the order in which loaded values are copied into the controls.
    ''' </summary>
    Private RibaltaCaporigaControlli As List(Of Control) = New List(Of Control)
    Private uscita As String
    Private CampoChiave As String
    Private queryCampi As String
    ''' <summary>
    ''' Key of the edited record: LookupValue at first, the new id after a successful insert, and
    ''' the key used by updates and by PickButton.
    ''' </summary>
    Private index2 As Integer
    Private index As Integer
    Private listGenerale As List(Of String) = New List(Of String)
    Private indiceRiga As Integer
    ''' <summary>
    ''' Column name read and searched in the linked grid to turn grid rows into record keys and
    ''' back.
    ''' </summary>
    Private _GridviewField As String
#End Region

    ''' <summary>
    ''' NuovoInserimento True opens a blank form for a new row; False loads the row whose key is
    ''' LookupValue. The grid arguments are needed only for navigation and for refreshing the grid
    ''' after a save.
    ''' </summary>
    Public Sub New(ByVal NuovoInserimento As Boolean, ByVal Indice As Integer, Optional LookupField As String = "Id", Optional LookupValue As Integer = 0, Optional GridControl As DevExpress.XtraGrid.GridControl = Nothing, Optional Gridview As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional GridviewFocus As String = "")

        InitializeComponent()

        Me._GridControl = GridControl ' Control Collegato
        Me._Gridview = Gridview ' View Collegata
        Me._GridviewFocus = GridviewFocus
        Me.bnoperazione_edit = NuovoInserimento
        Me.index = Indice
        Me._GridviewField = LookupField
        Me.index2 = LookupValue
    End Sub

    Private Sub RecordEditForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stores the window bounds so that RestoreFormBounds in Load can reuse them the next time
        ' the form opens.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub RecordEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' When feature 68 is not allowed, it closes any splash screen so the message box is
            ' visible, shows the error with the application info appended, and asks the form to
            ' close.
            If Not MainMenuHelper.IsFeatureAllowed(68, "FILE.mycodice.bin") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("fhvgfnfhfksj") & CStr(68) & "dfjr2l234t5krji" & AppHelper.AppInfo, TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            Me.Cursor = Cursors.WaitCursor

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "XXXXX-XXXXX-XXXXX-XXXXX" Then FooterLabel.Visible = True

            ' Carica le proprietà associate alla tabella
            PropreietaCliente = DataAccess2.GetTableSchema(BusinessEntity)

            ' Without a schema no controls can be matched. Exit Sub still runs the Finally block,
            ' so the form is translated and the cursor is restored.
            If PropreietaCliente.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("fgngncvbncvbjhxv"), TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            CampoChiave = "Id"

            ' Must run before any load or save, because CaricaRecord, BuildSaveSql and
            ' BuildUpdateSql all work from this list.
            RibaltaCaporigaControlli = GridHelper.CollectFormControls(Me, PropreietaCliente)

            FormLauncher.RestoreFormBounds(Me, 930, 567)
            ' Lookups and combos are filled before values are assigned, so that loaded or cleared
            ' values have items to match.
            LoadComboCliente()
            If bnoperazione_edit Then ' Nuovo inserimento: i campi vengono azzerati
                SaveItem.Caption = TranslationModule.Translate("cfnngfngfngf")
                MainBar.Visible = False
                PulisciCampi()
            Else
                SaveItem.Caption = TranslationModule.Translate("dfghdfhfgh")
                MainBar.Visible = True
                ' The field query is built only in edit mode, and CaricaRecord depends on it. The
                ' navigation bar is shown only in this branch.
                queryCampi = SqlClauseBuilder.BuildArrayValueList(BusinessEntity, PropreietaCliente.Fields, True)
                CaricaRecord(index2)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early exit and exceptions, so the form is always
            ' translated and the arrow cursor restored.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub LoadComboCliente()
        Try

            ' The query is kept in the lookup's Tag and then read back as the binding source on
            ' the next line.
            Me.CategoryLookUp.Tag = "SELECT Id, Descrizione FROM " & TranslationModule.Translate("dgdgfdfdfbdfhdfdfdgdfgdfg") & " WHERE " & TranslationModule.Translate("olkiuyitresre") & " = 1 ORDER BY " & TranslationModule.Translate("Descrizione") & ""

            GridHelper.BindLookUpFromFile(Me.CategoryLookUp, CStr(Me.CategoryLookUp.Tag), "Id", "Descrizione", String.Empty, False, 12)
            ' All three combos receive the same list from GetPrinterNamesWithExtras. Any failure
            ' in this method is swallowed, leaving the combos partly filled.
            GridHelper.FillComboBoxItems(Me.KindCombo, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(Me.StateCombo, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(Me.TypeCombo, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PulisciCampi()
        Try
            CodeEdit.EditValue = String.Empty
            CategoryLookUp.EditValue = 0
            ValueEdit.EditValue = 0
            EnabledCheck.EditValue = True
            FilePathEdit.Text = String.Empty
            LimitCheck.Checked = False
            ValidatedCheck.Checked = False
            OptionOneCheck.Checked = False
            ' CountSpin defaults to 1, the minimum number of connection fields that ValidaDati
            ' asks for when LimitCheck is ticked.
            CountSpin.EditValue = 1
            SortEdit.EditValue = String.Empty
            KeyEdit.EditValue = String.Empty
            LimitEdit.EditValue = String.Empty
            AmountEdit.EditValue = String.Empty
            FolderEdit.EditValue = String.Empty
            StartDateEdit.EditValue = String.Empty
            KindCombo.EditValue = String.Empty
            StateCombo.EditValue = String.Empty
            TypeCombo.EditValue = String.Empty
            CommentMemo.EditValue = String.Empty
            ' LimitCheck was just cleared, so this disables OptionsGroup for a new row.
            OptionsGroup.Enabled = LimitCheck.Checked
            QuantityEdit.Text = String.Empty
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CaricaRecord(ByVal Valore As Integer)
        Try
            index2 = Valore
            ' One blank entry is made per collected control, so listGenerale lines up position by
            ' position with RibaltaCaporigaControlli when FillControlValues copies it from index
            ' 0.
            listGenerale = DataAccess.CreateBlankStrings(RibaltaCaporigaControlli.Count)
            DataAccess2.FillControlsFromReader(listGenerale, queryCampi, CampoChiave, index2, String.Empty, 10, Nothing)
            GridHelper.FillControlValues(0, Me, RibaltaCaporigaControlli, listGenerale)
            Me.Text = TranslationModule.Translate("Scheda Cliente: ") & CodeEdit.Text
            ' Re-syncs OptionsGroup with the loaded LimitCheck value. Errors are swallowed and
            ' leave the previous values in place.
            OptionsGroup.Enabled = LimitCheck.Checked
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counts the consecutive filled fields, in the order SortEdit, KeyEdit, LimitEdit. For
    ''' example, Sort filled, Key empty and Limit filled gives 1, because counting stops at the
    ''' first empty field.
    ''' </summary>
    Private Function ContaCampiFtp() As Byte
        Try
            If SortEdit.Text.Length = 0 Then
                Return 0
            End If
            If KeyEdit.Text.Length = 0 Then
                Return 1
            End If
            If LimitEdit.Text.Length = 0 Then
                Return 2
            End If
            Return 3
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure, each failure showing its own message. Any
    ''' exception counts as invalid.
    ''' </summary>
    Private Function ValidaDati() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, True) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Selezionare una categoria"), TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not AppHelper.ValidateRequiredTextBox(CodeEdit, "Inserire la descrizione") Then
                Return False
            End If
            ' If CountSpin is 2 and only SortEdit is filled, ContaCampiFtp returns 1, 2 > 1 holds,
            ' and the save is refused.
            If LimitCheck.Checked And CountSpin.EditValue > ContaCampiFtp() Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Compilare almeno {0} campi di connessione"), CountSpin.EditValue), TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' Works together with ValidatedCheck_Validated, which resets the category to 0 when
            ' the box is ticked.
            If ValidatedCheck.Checked And CategoryLookUp.EditValue <> 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Categoria non ammessa con l'opzione selezionata"), TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' The button is disabled while saving. Finally re-enables it on every path, including
            ' the early Returns inside the Try.
            SaveItem.Enabled = False
            If Not ValidaDati() Then Return
            If bnoperazione_edit Then
                ' An empty result from BuildSaveSql means there is nothing to insert, so the
                ' method warns and stops without touching the database.
                uscita = CStr(DataAccess2.BuildSaveSql(Me, BusinessEntity, CampoChiave, PropreietaCliente, RibaltaCaporigaControlli, Nothing, Nothing, String.Empty, String.Empty))
                If uscita = String.Empty Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nessun dato da salvare"), TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                Dim id As Integer = DataAccess2.ExecuteScalarInTransaction(uscita, True)
                ' A positive id is the key of the new row, which later saves update. The linked
                ' grid is reloaded and focused on it only when a grid query was passed in.
                If id > 0 Then
                    index2 = id
                    bnoperazione_edit = False
                    If _GridviewFocus.Length > 0 Then
                        DataAccess2.BindGridFromCode(_GridControl, _GridviewFocus)
                        GridHelper.FocusRowByValue(_Gridview, CStr(id), _GridviewField)
                    End If
                End If
            Else
                ' The update is keyed on index2, which after an insert holds the new id, so later
                ' saves of the same row update it instead of inserting again.
                uscita = CStr(DataAccess2.BuildUpdateSql(Me, BusinessEntity, CampoChiave, PropreietaCliente, RibaltaCaporigaControlli, index2, Nothing, Nothing, String.Empty, False, String.Empty))
                DataAccess2.ExecuteNonQueryTransacted(uscita)
                If _GridviewFocus.Length > 0 Then
                    DataAccess2.BindGridFromCode(_GridControl, _GridviewFocus)
                    GridHelper.FocusRowByValue(_Gridview, CStr(index2), _GridviewField)
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub NavigateFirstItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles NavigateFirstItem.ItemClick
        ' The grid helpers return -1 when there is no row to move to, and the form then keeps its
        ' current record.
        indiceRiga = GridHelper.FocusFirstRowAndGetInt(_Gridview, _GridviewField)
        If indiceRiga > -1 Then CaricaRecord(indiceRiga)
    End Sub

    Private Sub NextItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles NextItem.ItemClick
        indiceRiga = GridHelper.MoveToNextRowValue(_Gridview, _GridviewField)
        If indiceRiga > -1 Then CaricaRecord(indiceRiga)
    End Sub

    Private Sub PreviousItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PreviousItem.ItemClick
        indiceRiga = GridHelper.MoveToPreviousRowValue(_Gridview, _GridviewField)
        If indiceRiga > -1 Then CaricaRecord(indiceRiga)
    End Sub

    Private Sub LastItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LastItem.ItemClick
        indiceRiga = GridHelper.FocusLastRowAndGetInt(_Gridview, _GridviewField)
        If indiceRiga > -1 Then CaricaRecord(indiceRiga)
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        MyBase.Close()
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive match against three fixed values: "999" gives True and "0999" gives
    ''' False.
    ''' </summary>
    Private Function IsValoreRiservato(ByVal Valore As String) As Boolean
        Dim riservati As List(Of String) = New List(Of String) From {"0000", "999", "XXXXX-XXXXX-XXXXX-XXXXX"}
        If riservati.Contains(Valore) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' Replaces the path with the file chosen in the browse dialog, starting from the current
        ' path.
        FilePathEdit.Text = AppHelper.BrowseForExistingFile(FilePathEdit.Text, False, String.Empty)
    End Sub

    Private Sub LimitCheck_CheckedChanged(sender As Object, e As EventArgs) Handles LimitCheck.CheckedChanged
        OptionsGroup.Enabled = LimitCheck.Checked
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        ' Fills AmountEdit, not a delete action, with a folder chosen by
        ' BrowseForFolderUntilValid.
        AmountEdit.Text = AppHelper.BrowseForFolderUntilValid(AmountEdit.Text)
    End Sub

    Private Sub FindButton_Click(sender As Object, e As EventArgs) Handles FindButton.Click
        FolderEdit.Text = AppHelper.BrowseForFolderUntilValid(FolderEdit.Text)
    End Sub

    Private Sub CheckButton_Click(sender As Object, e As EventArgs) Handles CheckButton.Click
        StartDateEdit.Text = AppHelper.BrowseForFolderUntilValid(StartDateEdit.Text)
    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        ' Opens the folder that contains the file named in FilePathEdit.
        AppHelper.OpenDirectoryOfFile(FilePathEdit.Text)
    End Sub

    Private Sub PickButton_Click(sender As Object, e As EventArgs) Handles PickButton.Click
        Try
            ' Works only on a record that has a key, whether loaded or just inserted. The query
            ' computes the next codice after the largest one among all other rows.
            If index2 > 0 Then
                If DataAccess.IsDirty Then
                    ' The same query in two SQL spellings, IFNULL or ISNULL, chosen by
                    ' DataAccess.IsDirty. Both return 1 when no other row has a codice.
                    DataAccess.ControlTypeName = "SELECT IFNULL(MAX(codice), 0) + 1 FROM clienti WHERE Id <> " & index2.ToString() & ";"
                Else
                    DataAccess.ControlTypeName = "SELECT ISNULL(MAX(codice), 0) + 1 FROM clienti WHERE Id <> " & index2.ToString() & ";"
                End If

                Dim risultato As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                ' If the other rows peak at 41, risultato is 42. A ValueEdit of 42 only raises a
                ' warning; a ValueEdit of 17 is replaced with 42 and saved.
                If risultato = ValueEdit.EditValue Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("dffsshhfshhfsdghgfff"), risultato), TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("hggdfffdhdgfdf"), ValueEdit.Text, risultato), 5000)
                    ValueEdit.EditValue = risultato
                    ' Saves right away through the save handler, which does not use its sender or
                    ' event arguments. Exceptions here are swallowed.
                    SaveItem_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ValidatedCheck_Validated(sender As Object, e As EventArgs) Handles ValidatedCheck.Validated
        Try
            If ValidatedCheck.Checked Then
                ' Ticking the box clears the category, which keeps the rule that ValidaDati
                ' enforces.
                CategoryLookUp.EditValue = 0
                GridHelper.ShowErrorAlert(TranslationModule.Translate("sdffhfgfffsgdd"), 5000)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordEditForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F9 shows the feature message text with 68 appended, without the application info.
        If e.KeyCode = Keys.F9 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("fhvgfnfhfksj") & CStr(68), TranslationModule.Translate("vsdfjht43087fh"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
