' Drives a record edit form. On load it checks a feature allowance, reads the table schema,
' gathers the controls mapped to that schema and binds the lookup editors, then either prepares
' the form for entry or loads a record into it. ShowPage fills the controls from the database and
' always ends in LoadSummary, which computes the totals; while the controls are being filled, the
' mirValue flag keeps RecalculatePercentages idle. Saving validates the inputs, builds SQL from
' the form controls, runs it, reloads and refocuses the owning grid, and then runs a
' count-and-confirm step. The navigation handlers move the grid's focus and reload the form with
' the key value the grid returns.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' FillTags gives this editor the same Tag and binding arguments as FirstLookUp, so both lists
    ''' come from the same source.
    ''' </summary>
    Friend WithEvents LookUpEdit4 As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Selects the save path. When True, Save uses BuildSaveSql and reads back a scalar id. When
    ''' False, it uses BuildUpdateSql against mKayitId, and OnLoad loads that record.
    ''' </summary>
    Dim mDuzenleme As Boolean
    Dim mDataGrid As DevExpress.XtraGrid.GridControl
    Dim mTablo As ProcessingState.ColumnLists
    ''' <summary>
    ''' Controls that GridHelper.CollectFormControls matched to the schema in mTablo. Its count
    ''' sizes the value buffer in ShowPage, and the SQL builders in Save read values from it.
    ''' </summary>
    Dim mFormControlleri As List(Of Control)
    Dim mControlString As String
    Dim mSecim As String
    Dim mSecimKayitId As String
    ''' <summary>
    ''' Key of the record currently shown. ShowPage sets it, and LoadSummary, Save, OnShowDetails
    ''' and OnDelete all use it to build their SQL.
    ''' </summary>
    Dim mKayitId As Integer
    ''' <summary>
    ''' One string slot per form control. FillControlsFromReader fills it, and FillControlValues
    ''' then copies it into the controls by position.
    ''' </summary>
    Dim mGridSecilenKayitId As List(Of String)
    ''' <summary>
    ''' Holds the key value returned by the grid navigation helpers, not a row position. A value of
    ''' -1 means no row was found.
    ''' </summary>
    Dim mSecilenSatirIndex As Integer
    ''' <summary>
    ''' Grid column whose value identifies a row. The navigation helpers read it, and
    ''' FocusRowByValue looks rows up by it.
    ''' </summary>
    Dim mControlGroupString As String
    ''' <summary>
    ''' Set only while ShowPage is filling controls. It makes RecalculatePercentages return at once,
    ''' so the computed fields are not recalculated from half-loaded values.
    ''' </summary>
    Dim mirValue As Boolean
    ''' <summary>
    ''' Scratch SQL text that LoadSummary and DeletePage rebuild before each query.
    ''' </summary>
    Dim mControlInfo As String

    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the form's position and size; RestoreFormBounds in OnLoad reads them back.
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub OnLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Same allowance check, with the same count of 300, as OnDelete. When it fails, the
            ' splash screen is closed first so the message box is not hidden behind it.
            If MainMenuHelper.IsFeatureAllowed(300, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("lisans sınır aşımı") & 300 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The schema must be read before CollectFormControls and the SQL builders, because all
            ' of them take mTablo.
            mTablo = DataAccess2.GetTableSchema(_lookupText)

            If mTablo.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            mSecim = CallerVerifier.GetString2(-1144101327)
            mFormControlleri = GridHelper.CollectFormControls(Me, mTablo)
            ' 697 by 420 is the size passed to RestoreFormBounds alongside the form.
            FormLauncher.RestoreFormBounds(Me, 697, 420)
            ' Binds the lookup lists before any record is loaded, so loaded values can match list
            ' entries.
            FillTags()
            If mDuzenleme = True Then
                AddButtonItem.Caption = TranslationModule.Translate("kaydı düzenle")
                TopBar.Visible = False
                ResetEdit.Visible = False
                ResetButton.Visible = False
                ResetPanels()
            Else
                AddButtonItem.Caption = TranslationModule.Translate("kaydet")
                TopBar.Visible = True
                ' Builds the value list for the schema fields. ShowPage passes it to
                ' FillControlsFromReader when it loads the record named by mKayitId.
                mSecimKayitId = SqlClauseBuilder.BuildArrayValueList(_lookupText, mTablo.Fields, True)
                ShowPage(mKayitId)
            End If
        Catch ex As Exception
            ' Any load failure is shown as a timed alert lasting 10000 milliseconds instead of
            ' being raised.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated and the cursor restored even when loading
            ' fails.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Each lookup's Tag is assigned before its bind call because BindLookUpFromFile receives that
    ''' same Tag text as its definition. A failure leaves the remaining editors unbound, since the
    ''' single Catch ends the whole sequence.
    ''' </summary>
    Private Sub FillTags()
        Try
            ' The definition is a semicolon-separated string: a label part from FormatLabelText
            ' followed by fixed tokens such as TABLO_ALAN and the goster entries.
            CType(SortLookUp, Control).Tag = CallerVerifier.GetString2(-1143574474) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144735673), "gelirGiderTuru", False) & ";TABLO_ALAN" & ";|" & "" & ";goster`lkpGelirGider" & ";goster``n_Sahalar_id" & ";goster:=YOK" & ";goster:.+YOK"
            GridHelper.BindLookUpFromFile(SortLookUp, CStr(CType(SortLookUp, Control).Tag), CallerVerifier.GetString2(-1144101327), "Gelir; gider türü", CallerVerifier.GetString2(-1144246835), False, 12)
            CType(CategoryLookUp, Control).Tag = CallerVerifier.GetString2(-1143376457) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144285098), "hesapTuru", False) & ";TABLO_ALAN" & ";&char" & ";lk`ve_vergihesaplari" & ";goster``hesapTuru" & ";goster:=KDV:ÖTV" & ";goster:.+KDV:ÖTV"
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CType(CategoryLookUp, Control).Tag), CallerVerifier.GetString2(-1144124964), "Hesap türü", CallerVerifier.GetString2(-1143376261), False, 12)
            CType(ThirdLookUp, Control).Tag = CallerVerifier.GetString2(-1144284746) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284923), "dovizTuru", False) & ";TABLO_ALAN" & ";%varchar(250)" & ";lk`ve_options" & ";goster``options" & ";goster:=DOVIZ" & ";goster:.+DOVIZ"
            GridHelper.BindLookUpFromFile(ThirdLookUp, CStr(CType(ThirdLookUp, Control).Tag), CallerVerifier.GetString2(-1144124964), "Doviz türü", CallerVerifier.GetString2(-1144118350), False, 12)
            CType(LookUpEdit4, Control).Tag = CallerVerifier.GetString2(-1144284462) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284583), String.Empty, False) & CallerVerifier.GetString2(-1144284625)
            GridHelper.BindLookUpFromFile(LookUpEdit4, CStr(CType(LookUpEdit4, Control).Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144284666), String.Empty, False, 12)
            CType(FirstLookUp, Control).Tag = CallerVerifier.GetString2(-1144284462) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284583), String.Empty, False) & CallerVerifier.GetString2(-1144284625)
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(CType(FirstLookUp, Control).Tag), CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144284666), String.Empty, False, 12)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ResetPanels()
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads one record into the form. It fills a string buffer from the database, copies it into
    ''' the controls, then queries a count for the browse button caption and a text for ResetEdit
    ''' and the window title. Because of the Finally, LoadSummary runs even when a step fails.
    ''' </summary>
    Private Sub ShowPage(ByVal kayitId As Integer)
        Try
            ' gelen kayıt değeri sonucu formdaki control'lere aktar
            mirValue = True
            mKayitId = kayitId
            mGridSecilenKayitId = DataAccess.CreateBlankStrings(mFormControlleri.Count)
            ' Fills mGridSecilenKayitId, which must already have one slot per control in
            ' mFormControlleri.
            DataAccess2.FillControlsFromReader(mGridSecilenKayitId, mSecimKayitId, mSecim, mKayitId, String.Empty, 10, Nothing)
            GridHelper.FillControlValues(0, Me, mFormControlleri, mGridSecilenKayitId)
            ' DataAccess.ControlTypeName is reused as the query text for the two lookups that
            ' follow. Each query is built just before it runs.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143574129) & mKayitId.ToString & CallerVerifier.GetString2(-1144100262)
            BrowseButtonItem.Caption = CallerVerifier.GetString2(-1143574195) & DataAccess.QueryIntOnConnection(DataAccess.ControlTypeName, DataAccess.Connection, 30).ToString & CallerVerifier.GetString2(-1144100262)
            ResetEdit.Visible = True
            ResetButton.Visible = True
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143574226) & kayitId.ToString
            ResetEdit.Text = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
            Text = CallerVerifier.GetString2(-1143574009) & ResetEdit.Text
        Catch ex As Exception
        Finally
            mirValue = False
            LoadSummary()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first summary row for mKayitId and rounds each amount to two places away from
    ''' zero. For example, a Decimal 10.005 becomes 10.01. EndEdit is the sum FilterName + ToDate,
    ''' and FilterValueEdit is EndEdit times PathEdit over 100, using PathEdit's current value. For
    ''' example, 100 + 18 gives 118, and 20 percent of 118 gives 23.6. With no rows, the fields keep
    ''' their previous values.
    ''' </summary>
    Private Sub LoadSummary()
        Try
            mControlInfo = CallerVerifier.GetString2(-1143573534) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144051798), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143573438) & mKayitId.ToString & CallerVerifier.GetString2(-1143572990)
            DataAccess.CurrentReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, mControlInfo, True)
            If DataAccess.CurrentReader.HasRows Then
                DataAccess.CurrentReader.Read()
                MinAmountEdit.EditValue = DataAccess.CurrentReader(CallerVerifier.GetString2(-1144287980))
                FilterNameEdit.EditValue = Math.Round(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144287929)), 2, MidpointRounding.AwayFromZero)
                ToDateEdit.EditValue = Math.Round(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144287695)), 2, MidpointRounding.AwayFromZero)
                EndEdit.EditValue = FilterNameEdit.EditValue + ToDateEdit.EditValue
                StartEdit.EditValue = Math.Round(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144287312)), 2, MidpointRounding.AwayFromZero)
                FromDateEdit.EditValue = Math.Round(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144287365)), 2, MidpointRounding.AwayFromZero)
                FilterValueEdit.EditValue = Math.Round(EndEdit.EditValue * PathEdit.EditValue / 100, 2, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            ' On any read or conversion error, all seven summary fields are reset to zero, so
            ' stale totals from another record are not left on screen.
            FilterNameEdit.EditValue = 0
            StartEdit.EditValue = 0
            FromDateEdit.EditValue = 0
            MinAmountEdit.EditValue = 0
            ToDateEdit.EditValue = 0
            EndEdit.EditValue = 0
            FilterValueEdit.EditValue = 0
        End Try
    End Sub
    ''' <summary>
    ''' Checks the inputs in a fixed order: the date, the three lookups, then NameEdit. It returns
    ''' False at the first failure, so the user sees only one message per attempt.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Try
            ' sayfa kayıt öncesi kontrol ve doğrulamalar. false dönerse kayıt iptal edilir
            If IsDate(DueDateEdit.EditValue) = False Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144284164)), TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If GridHelper.ValidateLookUpEdit(SortLookUp, String.Empty, False, False) = False Then XtraMessageBox.Show(TranslationModule.Translate("Gelir Gider Türü seçili değil !"), TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) = False Then XtraMessageBox.Show(TranslationModule.Translate("Hesap türü seçili değil !"), TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False
            If GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) = False Then XtraMessageBox.Show(TranslationModule.Translate("Doviz türü seçili değil !"), TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False
            If NameEdit.EditValue = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143572973)), TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Return False
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Counts rows tied to the given key. Only when the count is positive does it ask for
    ''' confirmation, and the count is inserted into the message. Only a Yes answer runs the
    ''' follow-up statement; No or Cancel leave the data unchanged. Errors are swallowed.
    ''' </summary>
    Private Sub DeletePage(ByVal kayitId As Integer)
        Try
            mControlInfo = CallerVerifier.GetString2(-1144284029) & kayitId & CallerVerifier.GetString2(-1143572516) & kayitId & CallerVerifier.GetString2(-1144284141) & kayitId & CallerVerifier.GetString2(-1144283740)
            Dim kayitSayisi As Integer = DataAccess.QueryIntOnConnection(mControlInfo, DataAccess.Connection, 30)
            If kayitSayisi > 0 Then
                If Not (XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144283776)), kayitSayisi.ToString), TranslationModule.Translate(CallerVerifier.GetString2(-1144283517)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then Exit Sub
                mControlInfo = CallerVerifier.GetString2(-1144283570) & kayitId & CallerVerifier.GetString2(-1143572630) & kayitId & CallerVerifier.GetString2(-1143572651) & kayitId & CallerVerifier.GetString2(-1144100262)
                DataAccess.ExecuteNonQueryReport(mControlInfo, DataAccess.Connection, 30, False, True)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The button is disabled for the whole save to block a second click. The Finally re-enables it
    ''' even after a validation failure or an Exit Sub.
    ''' </summary>
    Private Sub Save(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddButtonItem.ItemClick
        Try
            AddButtonItem.Enabled = False
            If ValidateInputs() = False Then Exit Sub
            If mDuzenleme = True Then
                mControlString = CStr(DataAccess2.BuildSaveSql(Me, _lookupText, mSecim, mTablo, mFormControlleri, Nothing, Nothing, String.Empty, String.Empty))
                If mControlString = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' A positive scalar is treated as the saved record's id. Zero or less skips the
                ' grid refresh and the follow-up step.
                Dim yeniKayitId As Integer = DataAccess2.ExecuteScalarInTransaction(mControlString, True)
                If yeniKayitId > 0 Then
                    ' The grid is rebound and refocused only when a filter column is set. In both
                    ' branches the refocus uses the saved key, so the same row stays selected.
                    If _filterColumn.Length > 0 Then
                        DataAccess2.BindGridFromCode(mDataGrid, _filterColumn)
                        GridHelper.FocusRowByValue(_gridView, CStr(yeniKayitId), mControlGroupString)
                    End If
                    DeletePage(yeniKayitId)
                End If
            Else
                mControlString = CStr(DataAccess2.BuildUpdateSql(Me, _lookupText, mSecim, mTablo, mFormControlleri, mKayitId, Nothing, Nothing, String.Empty, False, String.Empty))
                DataAccess2.ExecuteNonQueryTransacted(mControlString)
                If _filterColumn.Length > 0 Then
                    DataAccess2.BindGridFromCode(mDataGrid, _filterColumn)
                    GridHelper.FocusRowByValue(_gridView, CStr(mKayitId), mControlGroupString)
                End If
                DeletePage(mKayitId)
            End If
        Catch ex As Exception
        Finally
            AddButtonItem.Enabled = True
        End Try
    End Sub
    Private Sub OnSelectFirst(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The four navigation handlers follow the same pattern. GridHelper moves the grid focus
        ' and returns the key from mControlGroupString, and the form reloads only when the result
        ' is not -1.
        mSecilenSatirIndex = GridHelper.FocusFirstRowAndGetInt(_gridView, mControlGroupString)
        If mSecilenSatirIndex > -1 Then ShowPage(mSecilenSatirIndex)
    End Sub
    Private Sub OnSelectNext(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        mSecilenSatirIndex = GridHelper.MoveToNextRowValue(_gridView, mControlGroupString)
        If mSecilenSatirIndex > -1 Then ShowPage(mSecilenSatirIndex)
    End Sub
    Private Sub OnSelectPrevious(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        mSecilenSatirIndex = GridHelper.MoveToPreviousRowValue(_gridView, mControlGroupString)
        If mSecilenSatirIndex > -1 Then ShowPage(mSecilenSatirIndex)
    End Sub
    Private Sub OnSelectLast(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        mSecilenSatirIndex = GridHelper.FocusLastRowAndGetInt(_gridView, mControlGroupString)
        If mSecilenSatirIndex > -1 Then ShowPage(mSecilenSatirIndex)
    End Sub
    Private Sub OnShowDetails(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Opens the preview only for a positive key, so a form with no loaded record does
            ' nothing.
            If mKayitId > 0 Then FormLauncher.OpenChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144845957), CallerVerifier.GetString2(-1143572683) & mKayitId.ToString & CallerVerifier.GetString2(-1144100262))
        Catch
        End Try
    End Sub
    Private Sub OnCancel(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub
    Private Sub OnDelete(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Uses the same 300 allowance as OnLoad, but only cancels this action and leaves the
            ' form open.
            If MainMenuHelper.IsFeatureAllowed(300, CallerVerifier.GetString2(-1144254003)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("lisans sınır aşımı") & 300 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("Uygulama uyarısı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The default button is No, so pressing Enter does not run the operation.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate("Toplu Kopya Onay"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim sartlar As New List(Of String)
                ' The two statements are added only when DataAccess.IsDirty is set. Otherwise an
                ' empty list goes to the script runner.
                If DataAccess.IsDirty Then
                    sartlar.Add(CallerVerifier.GetString2(-1143572707) & mKayitId.ToString & CallerVerifier.GetString2(-1144100262))
                    sartlar.Add(CallerVerifier.GetString2(-1143572312) & mKayitId.ToString & CallerVerifier.GetString2(-1144100262))
                End If
                If DataAccess2.RunScriptsWithProgressAndSql(Me, sartlar, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ' Runs only after the scripts succeed. It uses the selected SortLookUp value,
                    ' converted to Integer, as its argument.
                    PostingService.MarkPosted(CInt(SortLookUp.EditValue))

                    ' Each registered list form is refreshed before this form closes, so those
                    ' forms reflect the change.
                    If Not ServiceRegistry.GetRecordGridForm26() Is Nothing Then ServiceRegistry.GetRecordGridForm26().RefreshList(Nothing, Nothing)
                    If Not ServiceRegistry.GetDataGridForm3() Is Nothing Then
                        ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                        Me.Close()
                    End If
                    Me.Close()
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes two percentage fields from the editors' text. CodeEdit is NotesEdit times
    ''' PathEdit over 100, and FilterValueEdit is EndEdit times PathEdit over 100, each rounded to
    ''' two places away from zero. For example, 250 and 18 give 45.00. Empty or non-numeric text
    ''' makes Convert.ToDecimal throw, and the catch leaves both fields unchanged.
    ''' </summary>
    Private Sub RecalculatePercentages()
        If mirValue = True Then Exit Sub
        Try
            CodeEdit.Text = CStr(Math.Round(Decimal.Divide(Decimal.Multiply(Convert.ToDecimal(NotesEdit.Text), Convert.ToDecimal(PathEdit.Text)), 100), 2, MidpointRounding.AwayFromZero))
            FilterValueEdit.Text = CStr(Math.Round(Decimal.Divide(Decimal.Multiply(Convert.ToDecimal(EndEdit.Text), Convert.ToDecimal(PathEdit.Text)), 100), 2, MidpointRounding.AwayFromZero))
        Catch
        End Try
    End Sub
    Private Sub OnRecalculate(sender As Object, e As EventArgs)
        ' Shared handler that forwards to RecalculatePercentages, which ignores the call while
        ' mirValue is set.
        RecalculatePercentages()
    End Sub
End Class
