' Lets the user pick a company, fills a code range and a checked field list for it, then either
' previews the filtered rows in a grid or turns each row into script text that is run with a
' progress display. Two data paths run side by side: local mode uses a connection string read from
' the registry through DataAccess, and the other mode uses a database path through DataAccess2.
' The fields databaseName, connectionString and selectedCount are shared by the handlers, and
' query names are placed in DataAccess.BaseUrl just before the call that passes them. A company
' must be chosen first, because the code range, field list and code edit handlers do nothing while
' databaseName is empty.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public NotInheritable Class ExportOptionsForm
    ''' <summary>
    ''' Number of checked entries in FieldsComboBox at its last change; AreAllFieldsSelected
    ''' compares it with the item count to decide whether a setup_id condition is needed.
    ''' </summary>
    Dim selectedCount As Integer
    ''' <summary>
    ''' Empty means no valid company is selected. In local mode it holds the lookup's insert_id
    ''' display text; otherwise it holds the path from UpdateManager.
    ''' </summary>
    Dim databaseName As String = String.Empty
    ''' <summary>
    ''' Assigned only in local mode and read only on the local-mode branches.
    ''' </summary>
    Dim connectionString As String
    Private Sub ExportOptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Feature 177 gates the whole form; without it an error naming the feature number is
            ' shown and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(177, "") Then
                XtraMessageBox.Show(TranslationModule.Translate("Δεν έχετε τα δικαιώματα για τη κατηγορία") + CStr(177) + ". Επικοινωνήστε με τον admin της εφαρμογής. " + AppHelper.AppInfo, TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()
            End If

            ' The lookup's Tag keeps the source text that BindLookUpFromFile reads. When it is
            ' empty the method returns before binding or setting defaults, but the Finally block
            ' still translates the form.
            ReportLookUp.Tag = UpdateManager.BuildVersionSummary(True)
            If Me.ReportLookUp.Tag = String.Empty Then XtraMessageBox.Show(TranslationModule.Translate("Δεν υπάρχει διαθέσιμη εταιρεία"), TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return

            GridHelper.BindLookUpFromFile(ReportLookUp, ReportLookUp.Tag, "asiaf", "", String.Empty, False, 12)

            ' Buttons stay disabled until a company is selected. The default period text is one of
            ' the two values GetPeriodFilter recognises, so the automatic-choice condition applies
            ' unless the user changes it.
            DateEdit.DateTime = Now : SetButtonsDisabled(True) : PeriodComboBox.EditValue = TranslationModule.Translate("Αυτόματη επιλογή πρώτου διαθέσιμου")

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally : TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Has three outcomes: an invalid selection clears databaseName and disables the buttons; a
    ''' valid one sets databaseName (and in local mode connectionString), enables the buttons, shows
    ''' a company number and then loads the code range.
    ''' </summary>
    Private Sub ReportLookUp_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ReportLookUp.EditValueChanged

        If Not GridHelper.ValidateLookUpEdit(ReportLookUp, "", False, False) Then
            databaseName = String.Empty
            SetButtonsDisabled(True) : CompanyInfoLabel.Text = TranslationModule.Translate("Δεν επιλέχθηκε εταιρεία") + "-"
        ElseIf DataAccess.IsLocalMode Then
            ' In local mode the insert_id display text serves as the registry key that yields the
            ' connection string used by every later local query.
            databaseName = GridHelper.GetLookUpDisplayText(ReportLookUp, "insert_id") : connectionString = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
            SetButtonsDisabled(False) : DataAccess.BaseUrl = "aspx_penelates" : CompanyInfoLabel.Text = "Εταιρεία" + CStr(DataAccess.QueryIntWithConnectionString(DataAccess.BaseUrl, connectionString, 30, True))
            LoadCodeRange()
        Else
            databaseName = UpdateManager.BuildFilePathForNumber(CInt(ReportLookUp.EditValue))
            ' In the other mode the numeric EditValue is turned into a database path, and the same
            ' count query runs through DataAccess2 on that path.
            SetButtonsDisabled(False) : DataAccess.BaseUrl = "aspx_penelates" : CompanyInfoLabel.Text = "Εταιρεία" + CStr(DataAccess2.ExecuteIntQuery(DataAccess.BaseUrl, databaseName, String.Empty))
            LoadCodeRange()
        End If
    End Sub
    ''' <summary>
    ''' Passing True disables all three action buttons and passing False enables them.
    ''' </summary>
    Private Sub SetButtonsDisabled(ByVal disabled As Boolean)
        SaveButton.Enabled = Not disabled : HelpPageButton.Enabled = Not disabled : PreviewButton.Enabled = Not disabled
    End Sub
    ''' <summary>
    ''' Fills the from/to code boxes with the results of the "U_TIMES" and "FPA" queries on the
    ''' selected company, then reloads the field list to match. Any error is shown as an alert for
    ''' 10000 ms (10 seconds).
    ''' </summary>
    Private Sub LoadCodeRange()

        Try
            If databaseName.Length > 0 Then
                If DataAccess.IsLocalMode Then
                    DataAccess.BaseUrl = "U_TIMES" : FromCodeEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, connectionString, True) : DataAccess.BaseUrl = "FPA" : ToCodeEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, connectionString, True)
                Else
                    DataAccess.BaseUrl = "U_TIMES" : FromCodeEdit.Text = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, databaseName, String.Empty, True) : DataAccess.BaseUrl = "FPA" : ToCodeEdit.Text = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, databaseName, String.Empty, True)
                End If
                LoadFields()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the field-list query from the current code range, keeps it in FieldsComboBox.Tag,
    ''' binds it and checks every item. The wait form opens first and is closed in Finally whether
    ''' or not binding succeeds.
    ''' </summary>
    Private Sub LoadFields()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' All three values must be present, because both code values go into the query text.
            If (databaseName.Length > 0 And FromCodeEdit.Text.Length > 0) And ToCodeEdit.Text.Length > 0 Then
                ' Single quotes in the code values are doubled so they stay inside the SQL
                ' literal, for example O'Neil becomes O''Neil.
                FieldsComboBox.Tag = "SELECT INSERT_ID AS id, insert_name AS name FROM v_sys_line WHERE " + MainMenuHelper.BuildDisplayText("u_line", String.Empty, MainMenuHelper.UseDisplayNames, String.Empty) + DataAccess.DefaultBackgroundPath + " And setup_id = " + DataAccess.DefaultBackgroundPath +
                    " UNION ALL SELECT '-2' AS id, 'VAT ' + insert_name + ' %' AS name  FROM v_SYS_FPA WHERE_CLAUSE AND " + DataAccess.DefaultBackgroundPath + "insert_parentid = '" + FromCodeEdit.EditValue.ToString.Replace("'", "''") + "' AND setup_id = '" + ToCodeEdit.EditValue.ToString.Replace("'", "''") + "' ORDER BY id"
                ' Both modes share the call; local mode passes connectionString as the last
                ' argument, while the other mode passes databaseName in the slot before it.
                If DataAccess.IsLocalMode Then DataAccess2.BindCheckedComboBox(FieldsComboBox, FieldsComboBox.Tag, "asiaf", "", String.Empty, connectionString) Else DataAccess2.BindCheckedComboBox(FieldsComboBox, FieldsComboBox.Tag, "asiaf", "", databaseName, String.Empty)
                FieldsComboBox.CheckAll()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally : SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub FieldsComboBox_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldsComboBox.EditValueChanged
        Dim count As Integer
        Try
            ' EditValue is a comma-separated list of checked values, so the count is the number of
            ' parts, for example "3, 7, 12" gives 3. An empty value gives 0.
            If FieldsComboBox.EditValue = String.Empty Then count = 0 Else count = FieldsComboBox.EditValue.ToString.Split(CChar(",")).Length
            selectedCount = count : SelectionCountLabel.Text = TranslationModule.Translate("Παροχή") + ": " + count.ToString + " επιλεγμένες"

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True when every item is checked; BuildFilter then leaves out the setup_id IN condition.
    ''' </summary>
    Private Function AreAllFieldsSelected() As Boolean
        If CType(FieldsComboBox.Properties.Items, ListBoxItemCollection).Count = selectedCount Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Returns the WHERE fragment used by both preview and save, in three shapes: the custom-filter
    ''' form when CustomFilterCheck is ticked, then the local-mode form, then the other-mode form
    ''' with its fixed customer condition.
    ''' </summary>
    Private Function BuildFilter() As String
        If CustomFilterCheck.Checked Then
            ' The custom form escapes the codes with AppHelper.EscapeQuotes rather than the
            ' Replace call the other branches use.
            Dim filter As String = "AND  [line_item_id] IN ('" + AppHelper.EscapeQuotes(CStr(FromCodeEdit.EditValue)) + "') AND  insert_parentid IN ('" + AppHelper.EscapeQuotes(CStr(ToCodeEdit.EditValue)) + "')"
            ' The checked values go in unquoted as they appear in EditValue, for example "3, 7"
            ' yields setup_id IN (3, 7).
            If Not AreAllFieldsSelected() Then filter += "AND  setup_id IN (" & FieldsComboBox.EditValue & ")"
            Return "AND " + DataAccess.BuildQualifiedPath("[ΗΜΕΡΟΜΗΝΙΑ]", ", ") + " " + filter
        ElseIf DataAccess.IsLocalMode Then
            ' Local mode adds the asiaf-prefixed code conditions and finishes with the period
            ' condition.
            Return "" & IIf(AreAllFieldsSelected(), String.Empty, "AND  asiaf.setup_id IN (" & FieldsComboBox.EditValue & ")") & " " & "AND  asiaf.[line_item_id] IN ('" & FromCodeEdit.EditValue.ToString.Replace("'", "''") & "') AND  asiaf.insert_parentid IN ('" & ToCodeEdit.EditValue.ToString.Replace("'", "''") & "') " & GetPeriodFilter(PeriodComboBox)
        Else
            ' The other mode adds the zero-amount condition only when SelectAllCheck is ticked,
            ' and it takes the from code from fpa1 and the to code from fpa2.
            Return "" & IIf(AreAllFieldsSelected(), String.Empty, "AND  asiaf.setup_id IN (" & FieldsComboBox.EditValue & ")") & GetPeriodFilter(PeriodComboBox) & IIf(SelectAllCheck.Checked, " and fpa3.asias_value = 0", String.Empty) & "AND (d.insert_d_char_a = 'Πελάτης')" & " AND  fpa1.[parent_id] IN ('" & FromCodeEdit.EditValue.ToString.Replace("'", "''") & "') AND  fpa2.insert_parentid IN ('" & ToCodeEdit.EditValue.ToString.Replace("'", "''") & "')"
        End If
    End Function

    ''' <summary>
    ''' Matches the combo text against the translated option texts. Any other value, including an
    ''' empty one, returns an empty string, so no period condition is added.
    ''' </summary>
    Private Function GetPeriodFilter(periodCombo As ComboBoxEdit) As String
        Select Case periodCombo.EditValue
            Case TranslationModule.Translate("Να ερωτηθώ") : Return If(DataAccess.IsLocalMode, " AND (asiaf.insert_id = '-1')", "  AND ([is_line_id_to_batch] = '1')")
            Case TranslationModule.Translate("Αυτόματη επιλογή πρώτου διαθέσιμου") : Return If(DataAccess.IsLocalMode, " AND (asiaf.insert_id = '-2')", "  AND ([is_line_id_to_batch] = '0')")
        End Select : Return String.Empty
    End Function

    Private Sub PreviewButton_Click(sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Try
            If Not ValidateInput() Then Return

            Me.Cursor = Cursors.WaitCursor
            Dim table As DataTable
            ' Both modes run the "FP - FT" query with the same filter, so the preview shows
            ' exactly the rows a save would use.
            If DataAccess.IsLocalMode Then table = DataAccess.FillDataTableFromConnString(BuildFilter(), "FP - FT", connectionString) Else table = DataAccess2.FillTable(BuildFilter(), "FP - FT", databaseName, String.Empty, False)
            Dim sortList As New List(Of String)
            sortList.Add("asiaf")
            ' An owned form with this title that is already open is activated instead of creating
            ' another grid.
            If Not FormLauncher.ActivateOwnedForm(Me, "Ανάλυση Εσόδων - Πελάτες") Then
                Dim gridForm As New GridForm6(table, TranslationModule.Translate("Ανάλυση Εσόδων - Πελάτες"), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, sortList, 0, String.Empty, 0)
                Me.AddOwnedForm(gridForm) : gridForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally : Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Checks the date, the from code, the to code and the company in that order; the first failure
    ''' shows its message and returns False, and any exception also returns False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not IsDate(DateEdit.EditValue) Then XtraMessageBox.Show(TranslationModule.Translate("Δε βάλατε ημερομηνία"), TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If FromCodeEdit.Text.Length = 0 Then XtraMessageBox.Show(TranslationModule.Translate("Δεν συμπληρώθηκε το πεδίο από"), TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If ToCodeEdit.Text.Length = 0 Then XtraMessageBox.Show(TranslationModule.Translate("Δεν συμπληρώθηκε το πεδίο έως"), TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If Not GridHelper.ValidateLookUpEdit(ReportLookUp, "", False, False) Then XtraMessageBox.Show(TranslationModule.Translate("Δεν υπάρχει διαθέσιμη εταιρεία"), TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            Return True
        Catch
            Return False
        End Try
    End Function
    Private Sub SaveButton_Click(sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        If Not ValidateInput() Then Return
        ' Only an explicit Yes continues; No, Cancel or closing the box ends the save. The default
        ' button is the second one, No.
        If XtraMessageBox.Show(TranslationModule.Translate("Είστε σίγουροι ότι θέλετε να ανανεώσετε τα στοιχεία της αναφοράς με τις αποθηκευμένες προεπλογές,προσοχή στον στόχο και καλές εκπτώσεις,ο διαθέσιμος χρόνος δεν θα αποτελέσει εμπόδιο;"), TranslationModule.Translate("Ερώτηση"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
        Try
            DataAccess.BaseUrl = "NotepadResultsAmount"
            ' When the NotepadResultsAmount setting is 0 a second confirmation is required, and
            ' again only Yes goes on.
            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then If XtraMessageBox.Show(TranslationModule.Translate("Το μέγιστο αποτέλεσμα έχει ορισθεί στο 0 στις ρυθμίσεις,επομένως δεν θα γίνει ανάλυση έτσι όπως έχει οριστεί πέρα από την οθόνη του blackboard και υπολογιστικό φύλλο.") + Environment.NewLine + TranslationModule.Translate("Θέλετε να συνεχίσετε στην ανάλυση της παλαιότερης ημ/νίας;"), TranslationModule.Translate("Ερώτηση"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            Dim sqlReader As SqlDataReader : Dim oleReader As OleDbDataReader
            Dim scripts As New List(Of String) : Dim rowCount As Integer = 0
            Dim positiveAmount As Decimal : Dim negativeAmount As Decimal
            If DataAccess.IsLocalMode Then
                sqlReader = DataAccess.OpenReader(connectionString, BuildFilter())
                If sqlReader Is Nothing Then GridHelper.ShowTimedAlert(TranslationModule.Translate("Δε βρέθηκαν στοιχεία με αυτά τα κριτήρια"), 10000) : Return
                Try
                    DataAccess.BaseUrl = String.Empty
                    While sqlReader.Read
                        ' Splits the signed value into two non-negative amounts: 150.5 gives
                        ' positive 150.5 and negative 0, -20 gives positive 0 and negative 20, and
                        ' 0 gives both 0.
                        rowCount += 1 : If sqlReader("value") > 0 Then positiveAmount = sqlReader("value") : negativeAmount = 0 Else If sqlReader("value") < 0 Then positiveAmount = 0 : negativeAmount = sqlReader("value") * -1 Else positiveAmount = 0 : negativeAmount = 0
                        ' Each row adds three entries to scripts, in order: its column text, a tag
                        ' line built from the date and both amounts, and a line prefixed with
                        ' {ld_}.
                        scripts.Add(vbCrLf + sqlReader("Να ερωτηθώ").ToString + vbCrLf)
                        scripts.Add("{tab:IDgroup=" + AppHelper.FormatQuotedDate(DateEdit.Text) + ";row=-1;Color=-" + AppHelper.NormalizeDecimalPoint(CStr(positiveAmount)) + ";Backcolor=-" + AppHelper.NormalizeDecimalPoint(CStr(negativeAmount)) + ";Barcolor=-" + sqlReader("Να ερωτηθώ").ToString + "'")
                        scripts.Add(vbCrLf + "{ld_}" + sqlReader("Να ερωτηθώ").ToString + vbCrLf)
                    End While
                Finally : sqlReader.Close()
                End Try
            Else
                ' Same loop as the local branch, but it reads through an OleDb reader on the
                ' database path.
                oleReader = DataAccess2.ExecuteReaderOnDatabase(BuildFilter(), databaseName, String.Empty)
                If oleReader Is Nothing Then GridHelper.ShowTimedAlert(TranslationModule.Translate("Δε βρέθηκαν στοιχεία με αυτά τα κριτήρια"), 10000) : Return
                Try
                    DataAccess.BaseUrl = String.Empty
                    While oleReader.Read
                        rowCount += 1 : If oleReader("value") > 0 Then positiveAmount = oleReader("value") : negativeAmount = 0 Else If oleReader("value") < 0 Then positiveAmount = 0 : negativeAmount = oleReader("value") * -1 Else positiveAmount = 0 : negativeAmount = 0
                        scripts.Add(vbCrLf + oleReader("Να ερωτηθώ").ToString + vbCrLf)
                        scripts.Add("{tab:IDgroup=" + AppHelper.FormatQuotedDate(DateEdit.Text) + ";row=-1;Color=-" + AppHelper.NormalizeDecimalPoint(CStr(positiveAmount)) + ";Backcolor=-" + AppHelper.NormalizeDecimalPoint(CStr(negativeAmount)) + ";Barcolor=-" + oleReader("Να ερωτηθώ").ToString + "'")
                        scripts.Add(vbCrLf + "{ld_}" + oleReader("Να ερωτηθώ").ToString + vbCrLf)
                    End While
                Finally : oleReader.Close()
                End Try
            End If
            ' The number of rows read is reported before the scripts run, so it counts rows, not
            ' script entries.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Έγιναν {0} εγγραφές"), rowCount.ToString), 5000)
            ' When the script run returns True the results form is shown as owned by this form;
            ' otherwise a warning is displayed.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then AppHost.AppHost.GetResultsForm().Show(Me) Else XtraMessageBox.Show(TranslationModule.Translate("Δε βρέθηκε αυτή η ανάλυση"), TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the checkbox label whenever its value changes.
    ''' </summary>
    Private Sub SelectAllCheck_EditValueChanged(sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SelectAllCheck)
    End Sub
    ''' <summary>
    ''' Opens the help editor for this report, or activates it if already open. Exceptions are
    ''' ignored, and the wait form is closed in Finally either way.
    ''' </summary>
    Private Sub HelpPageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpPageButton.Click

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "Βοήθεια Ανάλυση Εσόδων - Πελάτες") Then
                Dim editorForm As New RecordEditorForm8("?id=103026&t=Βοήθεια Ανάλυση Εσόδων - Πελάτες", "asiaf", String.Empty, "ανάλυση,εσόδα,πελάτες", True, True, True, Nothing)
                Me.AddOwnedForm(editorForm) : editorForm.Show()
            End If
        Catch ex As Exception
        Finally : SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    ''' <summary>
    ''' After the from code loses focus, an empty box is filled from the "zero_code_increament"
    ''' query; the field list is then reloaded for the new range. Local mode sets Text and the other
    ''' mode sets EditValue.
    ''' </summary>
    Private Sub FromCodeEdit_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles FromCodeEdit.Validated
        If databaseName.Length > 0 Then
            If FromCodeEdit.Text.Length = 0 Then
                DataAccess.BaseUrl = "zero_code_increament"
                If DataAccess.IsLocalMode Then FromCodeEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, connectionString, True) Else FromCodeEdit.EditValue = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, databaseName, String.Empty, True)
            End If
            LoadFields()
        End If
    End Sub
    ''' <summary>
    ''' Works like the from-code handler but fills an empty box from the "maxstr_code" query.
    ''' </summary>
    Private Sub ToCodeEdit_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles ToCodeEdit.Validated
        If databaseName.Length > 0 Then
            If ToCodeEdit.Text.Length = 0 Then
                DataAccess.BaseUrl = "maxstr_code"
                If DataAccess.IsLocalMode Then ToCodeEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, connectionString, True) Else ToCodeEdit.EditValue = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, databaseName, String.Empty, True)
            End If
            LoadFields()
        End If
    End Sub
    Private Sub DateEdit_EditValueChanged(sender As System.Object, ByVal e As System.EventArgs) Handles DateEdit.EditValueChanged
        ' An unset DateTime equals Nothing and skips the check. Otherwise the date is compared
        ' with the "T_datetime" and "Max_datetime" results, and a date outside them only shows a
        ' warning; the value is kept.
        If DateEdit.DateTime <> Nothing Then If Not (DateEdit.DateTime >= DataAccess2.ExecuteScalarObject("T_datetime") And DateEdit.EditValue <= DataAccess2.ExecuteScalarObject("Max_datetime")) Then XtraMessageBox.Show(TranslationModule.Translate("Εκτός ορίων"), TranslationModule.Translate("Αποσυλλογή"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub
    Private Sub CustomFilterCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomFilterCheck.CheckedChanged
        ' Only the caption changes here; BuildFilter reads the Checked state itself.
        If CustomFilterCheck.Checked Then Me.CustomFilterCheck.Text = "[Διαχωριστικό με bonus]" Else Me.CustomFilterCheck.Text = "Να μην εμφανιζονται μηδενικά στην εκτύπωση"
    End Sub

End Class
