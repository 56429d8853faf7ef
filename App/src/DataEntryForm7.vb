' Creates a purchase-order header from the comma-separated list of selected items passed to the
' constructor. On load the form rejects an empty list or items that are already linked, fills the
' amount fields from one summary row and binds the lookups through LoadDefaults. Saving runs
' ValidateInput and then, inside one SqlTransaction, inserts the header, marks the items and
' updates the branch counter. The new identity is kept in new_doc_id so the Save button handler
' can offer linking and print the report afterwards. The fm field is the shared scratch text for
' every SQL statement the form builds.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataEntryForm7

    ''' <summary>
    ''' Each method overwrites this before use, so its content is meaningful only inside the method
    ''' that last set it.
    ''' </summary>
    Dim fm As String
    ''' <summary>
    ''' Raw selection string from the constructor. It goes unchanged into the link-count, summary,
    ''' mark and link statements, and an empty string makes Load close the form.
    ''' </summary>
    Dim del_cti As String
    ''' <summary>
    ''' Only the length of this array is used, as the item count shown in TEpay_term_pcnt.
    ''' </summary>
    Dim del_items As String()
    ''' <summary>
    ''' Result of the count query in Load; any value above zero stops the form.
    ''' </summary>
    Dim linked_count As Integer
    ''' <summary>
    ''' Set by SaveDocument and read afterwards by BtnSaveAdd_Click for linking and printing; it
    ''' stays 0 until a save reaches the identity query.
    ''' </summary>
    Dim new_doc_id As Integer

    ''' <summary>
    ''' The empty default means a form built without arguments takes the "No items were selected"
    ''' path in Load.
    ''' </summary>
    Sub New(Optional ByVal cti As String = "")
        InitializeComponent()
        Me.del_cti = cti
    End Sub

    ''' <summary>
    ''' Persists the branch selection under PO_Branch so LoadDefaults can restore it through
    ''' ApplySavedLookUpValue; a failure writing the key is swallowed so closing is not interrupted.
    ''' </summary>
    Private Sub DataEntryForm7_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            DataAccess.SettingsKey.SetValue("PO_Branch", AppHelper.GetLookUpValueOrNull(LookUpEdit6, False), Microsoft.Win32.RegistryValueKind.String)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataEntryForm7_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            If del_cti.Length > 0 Then
                ' Once the marker strings are removed, a list such as 12,15,19 splits into three
                ' entries, so the count field shows 3.
                del_items = del_cti.ToString.Replace("<strip>", String.Empty).Replace("<end>", String.Empty).Split(","c)
                TEpay_term_pcnt.EditValue = del_items.Length
                fm = "<sql: count linked items>" & del_cti & "<end>"
                linked_count = DataAccess.QueryIntOnConnection(fm, DataAccess.Connection, 30)
                If linked_count > 0 Then
                    ' The splash screen is closed before the message box so the error dialog is
                    ' not left behind it.
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} selected item(s) are already linked to {1}."), linked_count, "<linked document>"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
                ' A failure reading the summary zeroes three amount fields instead of aborting
                ' Load, so LoadDefaults still runs.
                Try
                    fm = "<sql: summary select>" & DataAccess.BuildQualifiedPath("<summary source>", "0.00") & "<sql: summary where>" & del_cti & "<sql: summary end>"
                    DataAccess.CurrentReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, fm, True)
                    If DataAccess.CurrentReader.HasRows Then
                        DataAccess.CurrentReader.Read()
                        ' AwayFromZero rounds a midpoint upward in magnitude, so 2.345 becomes
                        ' 2.35 instead of the 2.34 that default banker's rounding would give.
                        TE_doc_no.EditValue = Math.Round(DataAccess.CurrentReader("TE_doc_no"), 2, MidpointRounding.AwayFromZero)
                        TE_apply_amt.EditValue = Math.Round(DataAccess.CurrentReader("TE_apply_amt"), 2, MidpointRounding.AwayFromZero)
                        ' The base for CalculateTax is the sum of the two rounded amounts, e.g.
                        ' 100.00 + 15.50 = 115.50.
                        TE_apply_to_num.EditValue = TE_doc_no.EditValue + TE_apply_amt.EditValue
                        TE_unapplied_amt.EditValue = Math.Round(DataAccess.CurrentReader("TE_unapplied_amt"), 2, MidpointRounding.AwayFromZero)
                        TE_description.EditValue = Math.Round(DataAccess.CurrentReader("TE_description"), 2, MidpointRounding.AwayFromZero)
                        TE_module_no_EditValueChanged(Nothing, Nothing)
                    End If
                Catch ex As Exception
                    TE_doc_no.EditValue = 0
                    TE_unapplied_amt.EditValue = 0
                    TE_description.EditValue = 0
                End Try
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No items were selected."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            LoadDefaults()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Captions are translated whether loading succeeded or threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub LoadDefaults()
        Try
            ' If the stored value is absent, the default text cannot be converted to Decimal, so
            ' Convert.ToDecimal throws and the catch skips every later step in this method.
            TE_module_no.EditValue = Convert.ToDecimal(DataAccess.SettingsKey.GetValue("PO_AgingDays", "<<Auto>>"))
            DateEdit1.DateTime = CDate(AppHelper.GetTodayShortDate())
            TE_vend_code.EditValue = AppHelper.GetTimeOfDayText()
            ' The source text is stored in the control's Tag first, and that same Tag text is what
            ' BindLookUpFromFile receives.
            LookUpEdit6.Tag = "<branch source>"
            GridHelper.BindLookUpFromFile(LookUpEdit6, CStr(LookUpEdit6.Tag), "<branch value>", "<branch display>", "<branch columns>", False, 12)
            LookUpEdit1.Tag = "<term source>" & DataAccess.FormatLabelText("<term label>", "<term format>", False) & "<term source end>"
            GridHelper.BindLookUpFromFile(LookUpEdit1, CStr(LookUpEdit1.Tag), "<code value>", "<term display>", "<term columns>", False, 12)
            LookUpEdit2.Tag = "<currency source>" & DataAccess.FormatLabelText("<currency label>", "<currency format>", False) & "<currency source end>"
            GridHelper.BindLookUpFromFile(LookUpEdit2, CStr(LookUpEdit2.Tag), "<code value>", "<currency display>", "<currency columns>", False, 12)
            LookUpEdit4.Tag = "<account source>" & DataAccess.FormatLabelText("<account label>", String.Empty, False) & "<account source end>"
            GridHelper.BindLookUpFromFile(LookUpEdit4, CStr(LookUpEdit4.Tag), "<code value>", "<account display>", String.Empty, False, 12)
            LookUpEdit3.Tag = "<account source>" & DataAccess.FormatLabelText("<account label>", String.Empty, False) & "<account source end>"
            GridHelper.BindLookUpFromFile(LookUpEdit3, CStr(LookUpEdit3.Tag), "<code value>", "<account display>", String.Empty, False, 12)
            ' The saved branch is applied only after all lookups have been bound.
            GridHelper.ApplySavedLookUpValue(LookUpEdit6, "PO_Branch")
            ' An empty setting leaves the tax lookup as DBNull, so no tax account is preselected.
            If DataAccess.SettingsKey.GetValue("PO_TaxCode", String.Empty) <> String.Empty Then
                LookUpEdit4.EditValue = DataAccess.SettingsKey.GetValue("PO_TaxCode")
            Else
                LookUpEdit4.EditValue = DBNull.Value
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub BtnSaveAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSaveAdd.Click
        Try
            ' Disabled for the duration of the save so a second click cannot start another one;
            ' Finally re-enables it even after an error.
            BtnSaveAdd.Enabled = False
            If SaveDocument() Then
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then
                    ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                    Me.Close()
                End If
                ' Linking and printing both use the identity that SaveDocument stored in
                ' new_doc_id.
                LinkDocument(new_doc_id)
                DataSetLoader.PrintOrPreviewReport(new_doc_id, False, True, True, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            BtnSaveAdd.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure with its own message. The tax lookup is
    ''' not checked, so it may stay empty.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not IsDate(DateEdit1.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate("Enter a valid date."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit6, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Select a branch."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Select a term code."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit2, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Select a currency."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit3, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Select a pay account."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the items that can be linked to the new document and asks before linking. Only Yes
    ''' runs the link statement; No and Cancel both return. Errors are swallowed, so a failed link
    ''' does not stop the caller from printing.
    ''' </summary>
    Private Sub LinkDocument(ByVal docId As Integer)
        Try
            fm = "<sql: count linkable 1>" & CStr(docId) & "<sql: count linkable 2>" & CStr(docId) & "<sql: count linkable 3>" & CStr(docId) & "<sql: count linkable 4>"
            Dim count As Integer = DataAccess.QueryIntOnConnection(fm, DataAccess.Connection, 30)
            If count > 0 Then
                If Not (XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} item(s) can be linked to this document. Link them now?"), count), TranslationModule.Translate("Link items"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then Return
                fm = "<sql: link 1>" & CStr(docId) & "<sql: link 2>" & CStr(docId) & "<sql: link 3>" & del_cti
                DataAccess.ExecuteNonQueryReport(fm, DataAccess.Connection, 30, False, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function SaveDocument() As Boolean
        Try
            ' When the shared sentinel holds this value, the save is refused before validation.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("This action is not available."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not ValidateInput() Then
                Return False
            End If
            ' Any answer other than Yes, including Cancel, abandons the save.
            If Not (XtraMessageBox.Show(TranslationModule.Translate("Save this purchase order?"), TranslationModule.Translate("Purchase Order"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                Return False
            End If
            Dim conn As New SqlConnection(DataAccess.ConnectionString)
            Dim cmd As New SqlCommand()
            If conn.State = ConnectionState.Closed Then conn.Open()
            ' Numbering, insert, item marking and counter update share this transaction, so they
            ' commit or roll back together.
            Dim trans As SqlTransaction = conn.BeginTransaction()
            cmd.Connection = conn
            cmd.Transaction = trans
            Try
                Dim doc_no As Long = 0
                fm = "<sql: last document number>" & LookUpEdit6.EditValue & "<end>"
                cmd.CommandText = fm
                ' If the query returns no row, ExecuteScalar gives Nothing and CLng turns it into
                ' 0, so numbering starts at 1; a DBNull result throws and rolls back. A last
                ' number of 41 yields 42.
                doc_no = CLng(cmd.ExecuteScalar())
                doc_no = doc_no + 1
                Dim fields As String = "<sql: insert columns>"
                ' The values must stay in the same order as the columns in fields. Numeric fields
                ' pass through NormalizeDecimalPoint before being concatenated.
                Dim values As String = LookUpEdit6.EditValue.ToString() & "<sep>" & doc_no.ToString() & "<sep>" & AppHelper.QuoteWithSuffix(DateEdit1.Text, String.Empty) & "<sep-time>" & AppHelper.EscapeQuotes(TE_vend_code.Text) & "<sep-code>" & LookUpEdit1.EditValue & "<sep-code>" & LookUpEdit2.EditValue & "<sep-num>" & AppHelper.NormalizeDecimalPoint(TE_module_no.Text) & "<sep>" & AppHelper.NormalizeDecimalPoint(CStr(TE_doc_no.EditValue)) & "<sep>" & AppHelper.NormalizeDecimalPoint(CStr(TE_apply_amt.EditValue)) & "<sep>" & AppHelper.NormalizeDecimalPoint(CStr(TE_apply_to_num.EditValue)) & "<sep>" & AppHelper.NormalizeDecimalPoint(CStr(TE_unapplied_amt.EditValue)) & "<sep>" & AppHelper.NormalizeDecimalPoint(CStr(TE_description.EditValue)) & "<sep>" & AppHelper.NormalizeDecimalPoint(CStr(TE_amt_tax.EditValue)) & "<sep>" & AppHelper.NormalizeDecimalPoint(CStr(TE_amt_gross.EditValue)) & "<sep>" & TEpay_term_pcnt.EditValue
                ' Notes, tax account and pay account are added through AppendFieldToLists, which
                ' receives both the column list and the value list.
                AppHelper.AppendFieldToLists(MemoEdit2.Text, "<notes column>", fields, values, True, False, False)
                AppHelper.AppendFieldToLists(LookUpEdit4.EditValue, "<tax column>", fields, values, True, False, False)
                AppHelper.AppendFieldToLists(LookUpEdit3.EditValue, "<pay account column>", fields, values, True, False, False)
                fm = fields & "<sql: values>" & values & "<end>"
                cmd.CommandText = fm
                cmd.ExecuteNonQuery()
                cmd.CommandText = "<sql: new identity>"
                new_doc_id = CInt(cmd.ExecuteScalar())
                ' If the identity is not positive, the items are not marked and the counter is not
                ' updated, but the header insert still commits.
                If new_doc_id > 0 Then
                    fm = "<sql: mark items 1>" & new_doc_id.ToString() & "<sql: mark items 2>" & del_cti & "<end>"
                    cmd.CommandText = fm
                    cmd.ExecuteNonQuery()
                    fm = "<sql: update counter 1>" & LookUpEdit6.EditValue & "<sql: update counter 2>" & LookUpEdit6.EditValue & "<end>"
                    cmd.CommandText = fm
                    cmd.ExecuteNonQuery()
                End If
                trans.Commit()
                GridHelper.ShowWarningNotice(String.Empty)
                Return True
            Catch exSave As Exception
                ' Any failure inside the transaction undoes every statement run so far and makes
                ' SaveDocument return False.
                trans.Rollback()
                XtraMessageBox.Show(exSave.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                ' The connection is closed on success and on failure.
                conn.Close()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fetches the rate for the chosen term into TE_amt_tax. Assigning it also fires
    ''' TE_amt_tax_EditValueChanged, so CalculateTax runs once from there and once here. On error
    ''' the selection is cleared.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LookUpEdit1.EditValueChanged
        Try
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, False) Then Return
            Dim rate As Decimal = DataAccess.QueryDecimalOnConnection("<sql: term rate>" & LookUpEdit1.EditValue & "<sql: term rate end>", DataAccess.Connection)
            TE_amt_tax.EditValue = rate
            CalculateTax()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            LookUpEdit1.EditValue = Nothing
        End Try
    End Sub

    Private Sub TE_module_no_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TE_module_no.EditValueChanged
        Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Tax is base times rate divided by 100, rounded to two places, e.g. 115.50 × 16 / 100 =
    ''' 18.48. Non-numeric text throws, the error is swallowed and TE_amt_gross keeps its old value.
    ''' </summary>
    Private Sub CalculateTax()
        Try
            TE_amt_gross.Text = CStr(Math.Round(Convert.ToDecimal(TE_apply_to_num.Text) * Convert.ToDecimal(TE_amt_tax.Text) / 100, 2, MidpointRounding.AwayFromZero))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes tax whenever the rate changes, whether it was typed or set from the term lookup.
    ''' </summary>
    Private Sub TE_amt_tax_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TE_amt_tax.EditValueChanged
        CalculateTax()
    End Sub

    ''' <summary>
    ''' Shows the next number for the chosen branch (last + 1) in TE_amt_tot, or 0 when no valid
    ''' branch is selected. The number is only a preview, because SaveDocument reads it again inside
    ''' its transaction.
    ''' </summary>
    Private Sub LookUpEdit6_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LookUpEdit6.EditValueChanged
        Try
            If GridHelper.ValidateLookUpEdit(LookUpEdit6, String.Empty, False, False) Then
                Dim last_no As Long = DataAccess.QueryLongOnConnection("<sql: last branch number>" & LookUpEdit6.EditValue, DataAccess.Connection, 30)
                TE_amt_tot.EditValue = last_no + 1
            Else
                TE_amt_tot.EditValue = 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
