' Provides a record editor for the "JASMN" table that either prepares a blank entry or loads an
' existing row into its controls, then saves it back and refreshes the caller's grid. On load, the
' table schema gives an ordered list of form controls. That list drives reading, writing and the
' generated insert or update SQL, so every later step matches values to controls by position.
' After a save, or when the navigation buttons move through the caller's grid view, the current
' key is stored in recordId so that the next save targets the row being shown.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditForm7

    ''' <summary>
    ''' True means Save runs the insert path. False means it updates the row named by recordId.
    ''' </summary>
    Private isNewRecord As Boolean

    Private sourceGrid As DevExpress.XtraGrid.GridControl
    Private sourceView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This code is passed to DataAccess2.BindGridFromCode to reload sourceGrid after a save. When
    ''' it is empty, the grid is neither refreshed nor refocused.
    ''' </summary>
    Private gridCode As String


    Private tableName As String = "JASMN"
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' This list is ordered to match the schema in columnLists. controlValues and the generated SQL
    ''' rely on the same order.
    ''' </summary>
    Private formControls As New List(Of Control)
    Private sqlText As String
    Private keyColumn As String
    Private selectSql As String


    ''' <summary>
    ''' Set by the constructor and replaced by every LoadForm(id) call, including calls made by
    ''' navigation. The update statement uses whatever row is currently displayed.
    ''' </summary>
    Private recordId As Integer
    Private formMode As Integer
    Private controlValues As New List(Of String)
    Private rowId As Integer
    Private keyField As String

    ''' <summary>
    ''' Defaults are a key field named "Id", record 0 and no grid, so a form opened without a grid
    ''' can save but cannot refresh or navigate a caller's list.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean, ByVal mode As Integer, Optional ByVal keyName As String = "Id", Optional ByVal recordKey As Integer = 0, Optional ByVal grid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal code As String = "")
        InitializeComponent()

        sourceGrid = grid
        sourceView = view
        gridCode = code

        isNewRecord = isNew
        formMode = mode
        keyField = keyName
        recordId = recordKey
    End Sub

    Private Sub FormClose(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub LoadForm(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Checks permission for feature 75 before any schema or data work.
            If Not MainMenuHelper.IsFeatureAllowed(75, "RecordEditForm7") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Akses tidak diijinkan!") & 75 & vbNewLine & vbNewLine & "Aktifkan pada " & AppHelper.AppInfo, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            Cursor = Cursors.WaitCursor

            columnLists = DataAccess2.GetTableSchema(tableName)

            ' A schema with no fields leaves nothing to bind or save, so the form closes and stops
            ' before building controls or SQL.
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Akses tidak diijinkan!"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' This key column name is used by both the select and the insert/update builders. It
            ' must be set before LoadForm(id) or SimpanData run.
            keyColumn = "root"

            ' Must run after the schema is read, because the control list is built from
            ' columnLists.
            formControls = GridHelper.CollectFormControls(Me, columnLists)

            Call FormLauncher.RestoreFormBounds(Me, 883, 570)

            Call langSetFormMenu()

            If isNewRecord Then

                SaveButton.Caption = TranslationModule.Translate("Pindahkan Data")

                MainBar.Visible = False

                Call langSetFormDynamic()

            Else

                SaveButton.Caption = TranslationModule.Translate("Sesuaikan Data")

                MainBar.Visible = True

                ' Builds the select text once per form. LoadForm(id) then reuses it for each
                ' record, including records reached through navigation.
                selectSql = SqlClauseBuilder.BuildArrayValueList(tableName, columnLists.Fields, True)

                LoadForm(recordId)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even after an early Exit Sub or an error.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub langSetFormMenu()
        Try
            ' The query is kept in Tag and passed as text to the lookup binder. "id" is the
            ' value member.
            CategoryLookUp.Tag = "select cuk.id, cuk.reference, cuk.name from guest cuk" & TranslationModule.Translate(vbNewLine & "and cuk.company_owner_id %owner_id") & vbNewLine & TranslationModule.Translate("and cuk.active %true") & vbNewLine & TranslationModule.Translate("and cuk.mature = true") & vbNewLine
            ' The lookup shows "name" and stores "id". The saved value is therefore the guest id,
            ' and 0 means nothing is chosen.
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), "id", "name", String.Empty, False, 12)

            ' All three combos are filled from the same printer-name list.
            GridHelper.FillComboBoxItems(StageCombo, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(UnitCombo, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(TypeCombo, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub langSetFormDynamic()
        Try
            CodeEdit.EditValue = String.Empty
            CategoryLookUp.EditValue = 0
            DateEdit.EditValue = 0
            AutoCheck.EditValue = True
            TitleEdit.Text = String.Empty
            EnableGroupCheck.Checked = False
            ValidatedCheck.Checked = False
            ActiveCheck.Checked = False
            CopiesSpin.EditValue = 1
            NameEdit.EditValue = String.Empty
            Field1Edit.EditValue = String.Empty
            Field2Edit.EditValue = String.Empty
            Ref3Edit.EditValue = String.Empty
            Ref2Edit.EditValue = String.Empty
            Ref1Edit.EditValue = String.Empty
            StageCombo.EditValue = String.Empty
            UnitCombo.EditValue = String.Empty
            TypeCombo.EditValue = String.Empty
            ' Set directly because assigning Checked = False raises no CheckedChanged event when
            ' the box is already unchecked.
            OptionsGroup.Enabled = EnableGroupCheck.Checked
            Value4Edit.Text = String.Empty
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills controlValues with one blank string per control. The reader then fills it by key, and
    ''' FillControlValues copies it into formControls by index. The counts must match or values land
    ''' in the wrong controls.
    ''' </summary>
    Private Sub LoadForm(ByVal id As Integer)
        Try

            recordId = id

            controlValues = DataAccess.CreateBlankStrings(formControls.Count)

            DataAccess2.FillControlsFromReader(controlValues, selectSql, keyColumn, recordId, String.Empty, 10, Nothing)

            'atur nilai form
            GridHelper.FillControlValues(0, Me, formControls, controlValues)

            ' The caption becomes the translated word followed by the record's code, for example
            ' "Vendor" plus "A01".
            Text = TranslationModule.Translate("Vendor") + CodeEdit.Text

            OptionsGroup.Enabled = EnableGroupCheck.Checked

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counts the leading non-empty fields in the order NameEdit, Field1Edit, Field2Edit, stopping
    ''' at the first blank one. For example, if Name is filled and Field1 is empty, it returns 1
    ''' even when Field2 has text. If all three are filled, it returns 3.
    ''' </summary>
    Private Function langSetNumberControl() As Byte
        Try
            If NameEdit.Text.Length = 0 Then
                Return 0
            End If

            If Field1Edit.Text.Length = 0 Then
                Return 1
            End If

            If Field2Edit.Text.Length = 0 Then
                Return 2
            End If

            Return 3
        Catch err As Exception
            Return 0
        End Try
    End Function

    Private Function langCheckTransaksi() As Boolean
        Try
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, True) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Pemilik / Pembuat data belum diisi"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            If AppHelper.ValidateRequiredTextBox(CodeEdit, "Tanggal") = False Then
                Return False
            End If

            ' With the options group on, CopiesSpin may not exceed the count above. For example, a
            ' value of 2 with only NameEdit filled gives 2 > 1, so the save is rejected.
            If EnableGroupCheck.Checked And CopiesSpin.EditValue > langSetNumberControl() Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Nilai maksimum kata kunci pencarian adalah {0}"), CopiesSpin.EditValue), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            ' A checked ValidatedCheck requires the category to be 0. ValidatedCheck_Validated
            ' clears the category so this rule normally holds.
            If ValidatedCheck.Checked And CategoryLookUp.EditValue <> 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Kelompok hapus dijelaskan per kode pohon, tidak boleh hanya kelompok tanpa nilai"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' SaveButton stays disabled while saving so a second click cannot start another insert or
    ''' update. The Finally block turns it back on after every early Exit Sub and every
    ''' error.
    ''' </summary>
    Private Sub SimpanData(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        Try
            SaveButton.Enabled = False

            'cek transaksi
            If langCheckTransaksi() = False Then
                Exit Sub
            End If

            If isNewRecord Then

                ' The insert text is built from the current control values in formControls order.
                sqlText = CStr(DataAccess2.BuildSaveSql(Me, tableName, keyColumn, columnLists, formControls, Nothing, Nothing, String.Empty, String.Empty))

                ' An empty statement from the builder is reported as a missing group, and nothing
                ' is written.
                If sqlText = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate("Kelompok belum diisi"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' The returned scalar is the new key. Only a positive value triggers the grid
                ' reload and focusing the new row.
                Dim newId As Integer = DataAccess2.ExecuteScalarInTransaction(sqlText, True)
                If newId > 0 Then
                    If gridCode.Length > 0 Then
                        DataAccess2.BindGridFromCode(sourceGrid, gridCode)
                        GridHelper.FocusRowByValue(sourceView, CStr(newId), keyField)
                    End If
                End If

            Else
                ' The update uses recordId, which may have changed through navigation since the
                ' form opened.
                sqlText = CStr(DataAccess2.BuildUpdateSql(Me, tableName, keyColumn, columnLists, formControls, recordId, Nothing, Nothing, String.Empty, False, String.Empty))

                DataAccess2.ExecuteNonQueryTransacted(sqlText)

                If gridCode.Length > 0 Then
                    DataAccess2.BindGridFromCode(sourceGrid, gridCode)
                    GridHelper.FocusRowByValue(sourceView, CStr(recordId), keyField)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    Private Sub NavigateFirst(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindButton.ItemClick
        ' The helpers return -1 when the view has no row to move to. In that case the form keeps
        ' showing the current record and recordId stays unchanged.
        rowId = GridHelper.FocusFirstRowAndGetInt(sourceView, keyField)

        If rowId > -1 Then
            LoadForm(rowId)
        End If
    End Sub

    Private Sub NavigateNext(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrevButton.ItemClick
        ' Moves the grid's focus and reads keyField from the new row, so the grid and the form
        ' stay on the same record.
        rowId = GridHelper.MoveToNextRowValue(sourceView, keyField)

        If rowId > -1 Then
            LoadForm(rowId)
        End If
    End Sub

    Private Sub NavigatePrevious(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FirstButton.ItemClick
        ' Moves focus one row back in sourceView and loads that row's key.
        rowId = GridHelper.MoveToPreviousRowValue(sourceView, keyField)

        If rowId > -1 Then
            LoadForm(rowId)
        End If
    End Sub

    Private Sub NavigateLast(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles LastButton.ItemClick
        ' Focuses the last row in sourceView and loads its key.
        rowId = GridHelper.FocusLastRowAndGetInt(sourceView, keyField)

        If rowId > -1 Then
            LoadForm(rowId)
        End If
    End Sub

    Private Sub TutupForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExitButton.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pressing F9 only shows a message built from the feature number 75. No data is touched.
    ''' </summary>
    Private Sub cebtekan_typeF9(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Akses tidak diijinkan!") & 75, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Function cekRuang(ByVal value As String) As Boolean
        Dim items As New List(Of String) From {"Blanket A", "Blanket Z", "Blanket X"}

        If items.Contains(value) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub validateTextKodeGudang(sender As Object, e As CancelEventArgs)
        Try
            If Not cekRuang(CategoryLookUp.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate("Kode aktivitas tidak boleh menggunakan spasi"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub

    Private Sub TrimButton_Click(sender As Object, e As EventArgs) Handles TrimButton.Click
        ' Replaces TitleEdit with the file chosen in the browse dialog. The starting path is the
        ' current text.
        TitleEdit.Text = AppHelper.BrowseForExistingFile(TitleEdit.Text, False, String.Empty)
    End Sub

    Private Sub EnableGroupCheck_CheckedChanged(sender As Object, e As EventArgs) Handles EnableGroupCheck.CheckedChanged
        ' Keeps the options group enabled only while the check box is ticked. This matches the
        ' rule in langCheckTransaksi, which checks CopiesSpin only when the box is checked.
        OptionsGroup.Enabled = EnableGroupCheck.Checked
    End Sub

    Private Sub NormalizeThirdButton_Click(sender As Object, e As EventArgs) Handles NormalizeThirdButton.Click
        ' Each of the three folder buttons writes back to its own reference field: Ref3 here, Ref2
        ' and Ref1 below.
        Ref3Edit.Text = AppHelper.BrowseForFolderUntilValid(Ref3Edit.Text)
    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ' Opens the folder that contains the path in TitleEdit and does not change any field.
        AppHelper.OpenDirectoryOfFile(TitleEdit.Text)
    End Sub

    Private Sub NormalizeSecondButton_Click(sender As Object, e As EventArgs) Handles NormalizeSecondButton.Click
        Ref2Edit.Text = AppHelper.BrowseForFolderUntilValid(Ref2Edit.Text)
    End Sub

    Private Sub NormalizeFirstButton_Click(sender As Object, e As EventArgs) Handles NormalizeFirstButton.Click
        Ref1Edit.Text = AppHelper.BrowseForFolderUntilValid(Ref1Edit.Text)
    End Sub

    Private Sub ValidatedCheck_Validated(sender As Object, e As EventArgs) Handles ValidatedCheck.Validated

        Try
            If ValidatedCheck.Checked Then
                CategoryLookUp.EditValue = 0

                GridHelper.ShowErrorAlert(TranslationModule.Translate("Bagian belum kelompok ditentukan"), 5000)
            End If
        Catch

        End Try
    End Sub

End Class
