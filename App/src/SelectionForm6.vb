' Collects settings for sending sales-order documents and writes one header row per checked
' customer-grid row, plus detail rows taken from the item table, inside a single database
' transaction. The constructor receives a comma-separated document list and a DataSet. Load splits
' the list, binds the lookups and restores the user-group and filed choices from the settings
' registry key, which FormClosed writes back under the same names. GenerateButton picks a
' SqlClient or an OleDb path by DataAccess.IsDirty. Both paths build SQL text by concatenation and
' resolve remark serial numbers through the GetOrInsertSerialNo overload for their command type.
' Changes are committed only after the user confirms.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraTab
Imports DevExpress.XtraSpreadsheet

Public NotInheritable Class SelectionForm6
    ''' <summary>
    ''' Raw comma-separated text from the constructor. Load splits it only when it is non-empty, so
    ''' documentIds stays Nothing for an empty list.
    ''' </summary>
    Private documentList As String
    ''' <summary>
    ''' Split result of documentList. GenerateButton uses its Length as the progress bar maximum, so
    ''' generation relies on Load having seen a non-empty list.
    ''' </summary>
    Private documentIds() As String
    ''' <summary>
    ''' Set by GenerateButton from DatabaseHelper.BuildRecordText. An empty result stops generation
    ''' before any connection is opened.
    ''' </summary>
    Private reportPath As String
    ''' <summary>
    ''' References to the "SO" and "SOItem" tables of the DataSet. itemTable's DefaultView gets a
    ''' RowFilter per sales order during generation, and nothing resets it afterwards, so the last
    ''' filter stays on the shared view.
    ''' </summary>
    Private orderTable As DataTable, itemTable As DataTable

    ''' <summary>
    ''' Keeps the document text and looks both tables up by name. DataTableCollection returns
    ''' Nothing for a missing name, so a DataSet without "SO" or "SOItem" leaves the matching field
    ''' empty.
    ''' </summary>
    Public Sub New(ByVal documentText As String, dataSource As DataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        documentList = documentText
        orderTable = dataSource.Tables("SO")
        itemTable = dataSource.Tables("SOItem")
    End Sub

    ''' <summary>
    ''' Persists the two lookup choices as DWord values, storing 0 when nothing valid is selected.
    ''' Load turns 0 back into DBNull, so the pair round-trips an empty choice. The empty Catch
    ''' swallows any failure, including a value that cannot be stored as a DWord, so closing the
    ''' form is never blocked.
    ''' </summary>
    Private Sub SelectionForm6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If GridHelper.ValidateLookUpEdit(UserGroupLookUp, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue("SO_USER_GROUP", UserGroupLookUp.EditValue, Microsoft.Win32.RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue("SO_USER_GROUP", 0, Microsoft.Win32.RegistryValueKind.DWord)
            End If
            If GridHelper.ValidateLookUpEdit(FiledLookUp, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue("SO_FILED", FiledLookUp.EditValue, Microsoft.Win32.RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue("SO_FILED", 0, Microsoft.Win32.RegistryValueKind.DWord)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Load does everything except the date only when the document list is non-empty. Any exception
    ''' shows a timed alert and skips the remaining steps. Finally always translates the form and
    ''' runs the ConvertNoCheck handler, so the running-number controls match the checkbox even
    ''' after a failed load.
    ''' </summary>
    Private Sub SelectionForm6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.DocDateEdit.Text = AppHelper.GetTodayShortDate()
            If documentList.Length > 0 Then
                ' Splits on commas without trimming: "A,B,C" gives three entries, "A, B" keeps a
                ' leading space on " B", and "A,,B" still gives three entries, one of them empty.
                documentIds = documentList.Split(New Char() {","c})
                DocumentListMemo.Text = documentList
                ' The tab caption shows the number of split entries, so "A,B,C" displays a count
                ' of 3.
                EditTabPage.Text = TranslationModule.Translate("Edit") + "(" + documentIds.Length.ToString + "')"
                ' The Tag holds the query text that BindLookUpFromFile uses as the lookup's
                ' source. The LEFT JOIN keeps email settings that have no matching active user.
                ' The ORDER BY ranks BU rows for account '00000001' as 0 and every other row, CO
                ' included, as 1, so that account's settings come first and Code breaks ties.
                Me.UserGroupLookUp.Tag = "" & DataAccess.FormatLabelText("AVAILABLE_PREVIEW", String.Empty, False) & ";
SELECT 'Setting Name'=ses.Name+'|'+ses.EmailSettingNo, Description=dbo.AdjustTextLength(myu.Description, 100, 'Nil', 0)
FROM SendEmailSetting ses WITH (NOLOCK)
LEFT JOIN Ums_User myu ON myu.EmailSettingNo = ses.EmailSettingNo 
AND myu.Status='A' AND myu.GroupID='7F328D5E00314C9F9D58AA8B8A8EBE46'
WHERE ses.OwnerType IN ('CO','BU') AND ses.AccNo IN ('','00000001') AND ses.Status IN ('A')
ORDER BY CASE WHEN ses.OwnerType='CO' THEN 1 ELSE CASE WHEN ses.AccNo='00000001' THEN 0 ELSE 1 END END, ses.Code"
                ' Binding happens before the saved value is assigned further down, so the restored
                ' EditValue is set on an already populated lookup.
                GridHelper.BindLookUpFromFile(UserGroupLookUp, CStr(UserGroupLookUp.Tag), "ValueField", "USER GROUP", String.Empty, False, 12)
                Me.TemplateLookUp.Tag = "" + TranslationModule.Translate("") + "" + TranslationModule.Translate("") + "" + TranslationModule.Translate("") + ""
                GridHelper.BindLookUpFromFile(TemplateLookUp, CStr(TemplateLookUp.Tag), "ValueField", "Document", String.Empty, False, 12)
                ' The template's starting value comes from DataAccess2.GetIntByLookup, keyed by
                ' the lookup's own name.
                Me.TemplateLookUp.EditValue = DataAccess2.GetIntByLookup("TemplateLookUp")
                Me.FiledLookUp.Tag = "" & DataAccess.FormatLabelText("FiledLookUp", "'SO'", False) & ""
                GridHelper.BindLookUpFromFile(FiledLookUp, CStr(FiledLookUp.Tag), "ValueField", "", "SO DATE", False, 12)
                DocIdEdit.Text = ""
                ' IIf evaluates both reads. A stored 0, the value FormClosed writes for no choice,
                ' becomes DBNull and an empty lookup. A missing key also defaults to 0. A stored 5
                ' becomes EditValue 5.
                Me.UserGroupLookUp.EditValue = IIf(DataAccess.SettingsKey.GetValue("SO_USER_GROUP", 0) = 0, DBNull.Value, DataAccess.SettingsKey.GetValue("SO_USER_GROUP", DBNull.Value))
                Me.FiledLookUp.EditValue = IIf(DataAccess.SettingsKey.GetValue("SO_FILED", 0) = 0, DBNull.Value, DataAccess.SettingsKey.GetValue("SO_FILED", DBNull.Value))
                Me.FromNameLookUp.Tag = "" + TranslationModule.Translate("") + "" + TranslationModule.Translate("") + "" + TranslationModule.Translate("") + "" + TranslationModule.Translate("") + ""
                GridHelper.BindLookUpFromFile(FromNameLookUp, CStr(FromNameLookUp.Tag), "ValueField", "Document", String.Empty, False, 12)
                Me.LabelLookUp.Tag = "" & DataAccess.FormatLabelText("", "'SO'", False) & ""
                GridHelper.BindLookUpFromFile(LabelLookUp, CStr(LabelLookUp.Tag), "ValueField", "LABEL", "SO DATE", False, 12)
                Me.SaveAsLookUp.Tag = "" & DataAccess.FormatLabelText("", "'SO'", False) & ""
                GridHelper.BindLookUpFromFile(SaveAsLookUp, CStr(SaveAsLookUp.Tag), "ValueField", "SAVE AS", "SO DATE", False, 12)
                ' A non-empty ATT_NO_MASK setting becomes a regex mask anchored with "^", so the
                ' text must begin with a match for that setting. Otherwise the application path is
                ' used as the anchored prefix. With neither, the mask is left unchanged.
                If DataAccess.SettingsKey.GetValue("ATT_NO_MASK", String.Empty) <> String.Empty Then
                    Me.FromEmailEdit.Properties.Mask.EditMask = "^" & DataAccess.SettingsKey.GetValue("ATT_NO_MASK", String.Empty)
                    FromEmailEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                ElseIf MainMenuHelper.ApplicationPath.Length > 0 Then
                    FromEmailEdit.Properties.Mask.EditMask = "^" + MainMenuHelper.ApplicationPath
                    FromEmailEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                End If
                ' The text is assigned after the mask is configured.
                FromEmailEdit.Text = FormLauncher.ConnectionLabel
                ' Falls back to 1 when no valid selection exists. GenerateButton refuses to run
                ' without a valid FromNameLookUp value.
                If GridHelper.ValidateLookUpEdit(FromNameLookUp, String.Empty, False, False) = False Then
                    FromNameLookUp.EditValue = 1
                End If
                ' Integer.Parse throws on non-numeric registry text. That sends control to the
                ' Catch, which shows the alert and leaves SaveAsLookUp unrestored.
                If DataAccess.SettingsKey.GetValue("LabelLookUp", String.Empty) <> String.Empty Then
                    LabelLookUp.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("LabelLookUp")))
                Else
                    LabelLookUp.EditValue = 0
                End If
                ' Same rule as the label lookup: stored text is parsed as an integer, and a
                ' missing or empty value selects 0.
                If DataAccess.SettingsKey.GetValue("SaveAsLookUp", String.Empty) <> String.Empty Then
                    SaveAsLookUp.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("SaveAsLookUp")))
                Else
                    SaveAsLookUp.EditValue = 0
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not the list was empty or loading failed. Translation comes first,
            ' then the checkbox handler sets the running-number caption and visibility.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ConvertNoCheck_CheckedChanged(Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order (date, email setting, template, document number, then
    ''' RemoteSync.IsDisabled), and only the first failure shows its message. Every insert for all
    ''' checked rows then shares one transaction, so a single failure or a refused confirmation
    ''' undoes the whole batch.
    ''' </summary>
    Private Sub GenerateButton_Click(sender As Object, e As EventArgs) Handles GenerateButton.Click
        Dim values As String, part As String
        Dim rowIndex As Integer
        Dim view As GridView
        Dim sqlCmd As SqlCommand, oleCmd As OleDbCommand
        Dim sqlItemRow, oleItemRow As DataRowView
        Dim runningNo As Integer
        Dim filedValue As String
        Dim sqlConn As SqlConnection
        Dim sqlTran As SqlTransaction
        Dim oleConn As OleDbConnection
        Dim oleTran As OleDbTransaction
        Dim taxInvNo As String
        Dim itemView As DataView
        Dim attachmentRowId As Integer
        Dim itemType, rowLabel As String
        Dim remarkId As Integer
        If Not IsDate(Me.DocDateEdit.EditValue) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Please select an [Approval Date] in date format"), TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf GridHelper.ValidateLookUpEdit(UserGroupLookUp, String.Empty, False, False) = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Please select an [Email Setting] before sending the report"), TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf GridHelper.ValidateLookUpEdit(TemplateLookUp, String.Empty, False, False) = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Please select an [Invoice Setup Template] as template is requried"), TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf GridHelper.ValidateLookUpEdit(FromNameLookUp, String.Empty, False, False) = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Please select a [Document NO] as attachment is required"), TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf RemoteSync.IsDisabled Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("One of report(s) is in process. Please try again later."), TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Rows come from the customer form's grid view, and only rows whose selection column
            ' holds True are processed.
            view = ServiceRegistry.GetCustomerForm().CustomerView
            rowLabel = String.Empty
            remarkId = 0
            Dim headerId, detailId, detailCount As Integer
            Dim selectColumn As GridColumn = view.Columns("")
            filedValue = String.Empty
            ' An empty report path shows an error and ends the method before any connection or
            ' transaction is opened.
            reportPath = DatabaseHelper.BuildRecordText(0, String.Empty)
            If reportPath = String.Empty Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Failed: No Report Path Setup. Please Configure the Default Report Path at Procurement Setting or Report Setting .", "Send Delivery Order", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dim soNo As Integer
                ' DataAccess.IsDirty selects the branch: True uses SqlClient with
                ' DataAccess.ConnectionString, and False uses OleDb with
                ' DataAccess2.ConnectionString. The two branches follow the same steps.
                If DataAccess.IsDirty Then
                    ' With ConvertNoCheck ticked, runningNo is seeded from a COUNT keyed by the
                    ' DigitsEdit value, and each checked row adds 1: a count of 7 gives 8, then 9.
                    ' A failed query is swallowed and leaves the seed at 0.
                    If ConvertNoCheck.Checked Then
                        Try
                            runningNo = DataAccess2.ExecuteScalarInt("SELECT COUNT(SerialNo) FROM SOEmail WITH (NOLOCK) WHERE SO='" + AppHelper.EscapeQuotes(DigitsEdit.EditValue.ToString) + "')")
                        Catch
                        End Try
                    End If
                    ' The connection must be open before BeginTransaction. Every later statement,
                    ' including those issued through LookupOrInsertId and GetOrInsertSerialNo,
                    ' reuses sqlCmd and so runs inside this transaction.
                    sqlConn = New SqlConnection(DataAccess.ConnectionString)
                    sqlCmd = New SqlCommand
                    If sqlConn.State = ConnectionState.Closed Then sqlConn.Open()
                    sqlTran = sqlConn.BeginTransaction
                    sqlCmd.Connection = sqlConn
                    sqlCmd.Transaction = sqlTran
                    ' The bar advances one step per checked row against a maximum equal to the
                    ' number of document ids, so it ends exactly full only when those two counts
                    ' match.
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = False
                    ProgressBar.Properties.Maximum = documentIds.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    Try
                        ' Handles 0 to DataRowCount-1 are the data rows of the view, so group rows
                        ' are not visited.
                        For rowIndex = 0 To view.DataRowCount - 1
                            If view.GetRowCellValue(rowIndex, selectColumn) = True Then
                                ProgressBar.PerformStep()
                                ProgressBar.Update()
                                ' The label carries the 1-based grid position, for example index 4
                                ' gives "5". It is passed to GetOrInsertSerialNo as the RowNo for
                                ' new remark rows.
                                rowLabel = (rowIndex + 1).ToString + TranslationModule.Translate("")
                                ' Focusing the row and scrolling to it lets the user follow the
                                ' row being written.
                                view.FocusedRowHandle = rowIndex
                                view.MakeRowVisible(view.FocusedRowHandle)
                                If ConvertNoCheck.Checked Then
                                    runningNo += 1
                                Else
                                    runningNo = Convert.ToInt32(view.GetRowCellValue(rowIndex, "FileNo"))
                                End If
                                ' PadLeft only widens the number. With runningNo 42 and 6 digits
                                ' the result is "000042", while 1234567 with 6 digits keeps all
                                ' seven characters.
                                GeneratedNoEdit.Text = runningNo.ToString.PadLeft(CInt(DigitsEdit.EditValue), "0"c)
                                values = "" + GeneratedNoEdit.Text + "'"
                                part = view.GetRowCellValue(rowIndex, "DocNo")
                                taxInvNo = view.GetRowCellValue(rowIndex, "TaxInvNo")
                                ' IIf evaluates both arguments, so ToUpper runs on DocNo and
                                ' TaxInvNo even when UppercaseCheck is off. Both values are passed
                                ' through EscapeQuotes before being embedded.
                                values = values + "" + AppHelper.EscapeQuotes(CStr(IIf(UppercaseCheck.Checked, part.ToUpper, part))) + "" + AppHelper.EscapeQuotes(CStr(IIf(UppercaseCheck.Checked, taxInvNo.ToUpper, taxInvNo))) + "'"
                                part = view.GetRowCellValue(rowIndex, "")
                                ' The three grid texts that follow are cut by
                                ' AppHelper.TruncateWithWarning to 20, 60 and 50 characters.
                                values = values + "" + AppHelper.TruncateWithWarning(part, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                part = view.GetRowCellValue(rowIndex, "")
                                values = values + "" + AppHelper.TruncateWithWarning(part, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                part = view.GetRowCellValue(rowIndex, "")
                                values = values + "" + AppHelper.TruncateWithWarning(part, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                ' The email-setting and template values are appended without
                                ' quotes.
                                part = UserGroupLookUp.EditValue
                                values = values + part + ", "
                                part = TemplateLookUp.EditValue
                                values = values + part + "" + AppHelper.SwapDayMonthFormat(DocDateEdit.Text) + "'"
                                ' An invalid FiledLookUp contributes an empty value rather than
                                ' stopping the row.
                                If GridHelper.ValidateLookUpEdit(FiledLookUp, String.Empty, False, False) Then
                                    filedValue = FiledLookUp.EditValue
                                Else
                                    filedValue = String.Empty
                                End If
                                part = filedValue
                                values = values + part + ", "
                                values = values + "" + AppHelper.EscapeQuotes(DocIdEdit.Text) + "'"
                                ' soNo is read from the row's FileNo. It is written into the
                                ' header and also serves as the filter key for the row's items.
                                soNo = CInt(view.GetRowCellValue(rowIndex, "FileNo"))
                                values = values + "" + soNo.ToString + "'"
                                values = values + "" + AppHelper.EscapeQuotes(FromEmailEdit.Text) + "'"
                                ' Each optional lookup (from-name, label, save-as) adds its value
                                ' only when it holds a valid selection.
                                If GridHelper.ValidateLookUpEdit(FromNameLookUp, String.Empty, False, False) Then
                                    values = values + FromNameLookUp.EditValue.ToString + ", "
                                Else
                                    values += ""
                                End If
                                If GridHelper.ValidateLookUpEdit(LabelLookUp, String.Empty, False, False) Then
                                    values = values + LabelLookUp.EditValue.ToString + ", "
                                Else
                                    values += ""
                                End If
                                If GridHelper.ValidateLookUpEdit(SaveAsLookUp, String.Empty, False, False) Then
                                    values += SaveAsLookUp.EditValue.ToString
                                Else
                                    values += String.Empty
                                End If
                                part = "" + values + "')"
                                ' The header insert runs first, and its generated serial is read
                                ' back into headerId. Detail rows are written only when that
                                ' serial is greater than 0.
                                sqlCmd.CommandText = part
                                sqlCmd.ExecuteNonQuery()
                                sqlCmd.CommandText = "SELECT [SERIALNO]=LAST_INSERT_ID()"
                                headerId = CInt(sqlCmd.ExecuteScalar)
                                If headerId > 0 Then
                                    itemView = itemTable.DefaultView
                                    attachmentRowId = 0
                                    detailCount = 0
                                    ' With soNo 1051 the filter becomes SO='1051', so only that
                                    ' order's item rows are visited.
                                    itemView.RowFilter = "SO='" + soNo.ToString + "'"
                                    For Each sqlItemRow In itemView
                                        ' Item rows with an empty stkCode produce no detail row.
                                        If sqlItemRow("stkCode").ToString.Length > 0 Then
                                            If sqlItemRow("SdOrder_Item").ToString.Contains("") Then
                                                itemType = ""
                                            Else
                                                itemType = ""
                                            End If
                                            ' Every detail row begins with headerId, which links
                                            ' it to the header just inserted.
                                            values = headerId.ToString + "" + itemType + "'"
                                            part = sqlItemRow("stkCode")
                                            ' The stock code is optionally upper-cased and cut to
                                            ' 50 characters. The unit code is cut to 10 and the
                                            ' label to 50.
                                            values = values + "" + AppHelper.TruncateWithWarning(CStr(IIf(UppercaseCheck.Checked, part.ToUpper, part)), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = view.GetRowCellValue(rowIndex, "")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = sqlItemRow("D_uomcode")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = sqlItemRow("sdo_label")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = view.GetRowCellValue(rowIndex, "")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            ' A non-empty remark is resolved in two steps on the
                                            ' same transaction command. First LookupOrInsertId
                                            ' gives remarkId, then GetOrInsertSerialNo finds or
                                            ' creates the SOEMAILDETAILREMARK row and returns its
                                            ' serial for the detail. New remark rows therefore
                                            ' roll back with the rest of the batch.
                                            If sqlItemRow("sdo_Remarks").ToString.Length > 0 Then
                                                part = sqlItemRow("sdo_Remarks")
                                                part = CStr(IIf(UppercaseCheck.Checked, part.ToUpper, part))
                                                remarkId = CInt(DataAccess.LookupOrInsertId(sqlCmd, "DocType", "DocNo", part, 40))
                                                values = values + GetOrInsertSerialNo(sqlCmd, "SOEMAILDETAILREMARK", "RemarkNo", part, "DocNo", CStr(remarkId), 40, "Remark", rowLabel) + ", "
                                            Else
                                                values += ""
                                            End If
                                            If GridHelper.ValidateLookUpEdit(LabelLookUp, String.Empty, False, False) Then
                                                values = values + LabelLookUp.EditValue.ToString + ", "
                                            Else
                                                values += ""
                                            End If
                                            If GridHelper.ValidateLookUpEdit(SaveAsLookUp, String.Empty, False, False) Then
                                                values = values + SaveAsLookUp.EditValue.ToString + ", "
                                            Else
                                                values += ""
                                            End If
                                            values += ""
                                            part = "" + values + "')"
                                            sqlCmd.CommandText = part
                                            sqlCmd.ExecuteNonQuery()
                                            sqlCmd.CommandText = "SELECT [SERIALNO]=LAST_INSERT_ID()"
                                            detailId = CInt(sqlCmd.ExecuteScalar)
                                            ' The detail whose SdOrder_Item equals the grid row's
                                            ' value becomes the attachment row. If several items
                                            ' match, the last one wins.
                                            If view.GetRowCellValue(rowIndex, "SdOrder_Item") = sqlItemRow("SdOrder_Item") Then
                                                attachmentRowId = detailId
                                            End If
                                        End If
                                    Next
                                    ' With no matching item, the closing statement for this header
                                    ' is skipped. The header and its details stay in the
                                    ' transaction.
                                    If attachmentRowId = 0 Then
                                        Continue For
                                    End If
                                    ' The IIf picks the "Remark" text by DataAccess.IsDirty, the
                                    ' same flag that chose this branch. The statement links the
                                    ' attachment detail to its header.
                                    part = "" & IIf(DataAccess.IsDirty, "Remark", "") & "" & attachmentRowId.ToString & "" & headerId.ToString & "')"
                                    sqlCmd.CommandText = part
                                    sqlCmd.ExecuteNonQuery()
                                End If
                            End If
                        Next
                        ' Commit happens only on Yes. No and Cancel both roll back, and because
                        ' the second button is the default, pressing Enter rolls everything back.
                        If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Are all records inserted using the Spreadsheet Reporting Tool properly?"), TranslationModule.Translate("Confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            sqlTran.Commit()
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Job done"), TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            sqlTran.Rollback()
                        End If
                    Catch ex As Exception
                        ' Any exception from any row undoes every row inserted so far in this run
                        ' and shows the message.
                        sqlTran.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' The Finally closes and disposes the connection, command and transaction
                        ' on every path through the Try.
                        sqlConn.Close()
                        sqlConn.Dispose()
                        sqlCmd.Dispose()
                        sqlCmd = Nothing
                        sqlTran.Dispose()
                        sqlTran = Nothing
                    End Try
                Else
                    ' The OleDb branch repeats the SqlClient steps. It reads generated serials
                    ' with @@Identity and counts detail rows as it goes.
                    If ConvertNoCheck.Checked Then
                        Try
                            runningNo = DataAccess2.ExecuteScalarInt("SELECT COUNT(SerialNo) FROM SOEmail WITH (NOLOCK) WHERE SO='" + AppHelper.EscapeQuotes(DigitsEdit.EditValue.ToString) + "')")
                        Catch
                        End Try
                    End If
                    ' The OleDb connection also has to be open before its transaction starts. All
                    ' statements, including the serial lookups, go through oleCmd inside that
                    ' transaction.
                    oleConn = New OleDbConnection(DataAccess2.ConnectionString)
                    oleCmd = New OleDbCommand
                    If oleConn.State = ConnectionState.Closed Then oleConn.Open()
                    oleTran = oleConn.BeginTransaction
                    oleCmd.Connection = oleConn
                    oleCmd.Transaction = oleTran
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = False
                    ProgressBar.Properties.Maximum = documentIds.Length
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    Try
                        For rowIndex = 0 To view.DataRowCount - 1
                            If view.GetRowCellValue(rowIndex, selectColumn) = True Then
                                ProgressBar.PerformStep()
                                ProgressBar.Update()
                                rowLabel = (rowIndex + 1).ToString + TranslationModule.Translate("")
                                view.FocusedRowHandle = rowIndex
                                view.MakeRowVisible(view.FocusedRowHandle)
                                If ConvertNoCheck.Checked Then
                                    runningNo += 1
                                Else
                                    runningNo = Convert.ToInt32(view.GetRowCellValue(rowIndex, "FileNo"))
                                End If
                                GeneratedNoEdit.Text = runningNo.ToString.PadLeft(CInt(DigitsEdit.EditValue), "0"c)
                                values = "" + GeneratedNoEdit.Text + "'"
                                part = view.GetRowCellValue(rowIndex, "DocNo")
                                taxInvNo = view.GetRowCellValue(rowIndex, "TaxInvNo")
                                values = values + "" + AppHelper.EscapeQuotes(CStr(IIf(UppercaseCheck.Checked, part.ToUpper, part))) + "" + AppHelper.EscapeQuotes(CStr(IIf(UppercaseCheck.Checked, taxInvNo.ToUpper, taxInvNo))) + "'"
                                part = view.GetRowCellValue(rowIndex, "")
                                values = values + "" + AppHelper.TruncateWithWarning(part, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                part = view.GetRowCellValue(rowIndex, "")
                                values = values + "" + AppHelper.TruncateWithWarning(part, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                part = view.GetRowCellValue(rowIndex, "")
                                values = values + "" + AppHelper.TruncateWithWarning(part, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                part = UserGroupLookUp.EditValue
                                values = values + part + ", "
                                part = TemplateLookUp.EditValue
                                ' The date text again passes through AppHelper.SwapDayMonthFormat
                                ' before being embedded.
                                values = values + part + "" + AppHelper.SwapDayMonthFormat(DocDateEdit.Text) + ""
                                If GridHelper.ValidateLookUpEdit(FiledLookUp, String.Empty, False, False) Then
                                    filedValue = FiledLookUp.EditValue
                                Else
                                    filedValue = String.Empty
                                End If
                                part = filedValue
                                values = values + part + ", "
                                values = values + "" + AppHelper.EscapeQuotes(DocIdEdit.Text) + "'"
                                soNo = CInt(view.GetRowCellValue(rowIndex, "FileNo"))
                                values = values + "" + soNo.ToString + "'"
                                values = values + "" + AppHelper.EscapeQuotes(FromEmailEdit.Text) + "'"
                                If GridHelper.ValidateLookUpEdit(FromNameLookUp, String.Empty, False, False) Then
                                    values = values + FromNameLookUp.EditValue.ToString + ", "
                                Else
                                    values += ""
                                End If
                                If GridHelper.ValidateLookUpEdit(LabelLookUp, String.Empty, False, False) Then
                                    values = values + LabelLookUp.EditValue.ToString + ", "
                                Else
                                    values += ""
                                End If
                                If GridHelper.ValidateLookUpEdit(SaveAsLookUp, String.Empty, False, False) Then
                                    values += SaveAsLookUp.EditValue.ToString
                                Else
                                    values += String.Empty
                                End If
                                part = "" + values + "')"
                                oleCmd.CommandText = part
                                oleCmd.ExecuteNonQuery()
                                ' @@Identity returns the last identity value generated on this
                                ' connection, which here is the header just inserted.
                                oleCmd.CommandText = "SELECT [SERIALNO]=@@Identity"
                                headerId = CInt(oleCmd.ExecuteScalar)
                                If headerId > 0 Then
                                    itemView = itemTable.DefaultView
                                    attachmentRowId = 0
                                    detailCount = 0
                                    ' The shared item DefaultView is filtered to the current sales
                                    ' order, as in the SqlClient branch.
                                    itemView.RowFilter = "SO='" + soNo.ToString + "'"
                                    For Each oleItemRow In itemView
                                        If oleItemRow("stkCode").ToString.Length > 0 Then
                                            ' detailCount restarts at 0 for each header and counts
                                            ' item rows that have a stock code.
                                            detailCount = detailCount + 1
                                            If oleItemRow("SdOrder_Item").ToString.Contains("") Then
                                                itemType = ""
                                            Else
                                                itemType = ""
                                            End If
                                            values = headerId.ToString + "" + itemType + "'"
                                            part = oleItemRow("stkCode")
                                            values = values + "" + AppHelper.TruncateWithWarning(CStr(IIf(UppercaseCheck.Checked, part.ToUpper, part)), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = view.GetRowCellValue(rowIndex, "")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = oleItemRow("D_uomcode")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = oleItemRow("sdo_label")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            part = view.GetRowCellValue(rowIndex, "")
                                            values = values + "" + AppHelper.TruncateWithWarning(part, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) + "'"
                                            If oleItemRow("sdo_Remarks").ToString.Length > 0 Then
                                                part = oleItemRow("sdo_Remarks")
                                                part = CStr(IIf(UppercaseCheck.Checked, part.ToUpper, part))
                                                ' The remark is resolved through oleCmd, so any rows
                                                ' it inserts belong to the OleDb transaction.
                                                remarkId = CInt(DataAccess.LookupOrInsertId(oleCmd, "DocType", "DocNo", part, 40))
                                                values = values + GetOrInsertSerialNo(oleCmd, "SOEMAILDETAILREMARK", "RemarkNo", part, "DocNo", CStr(remarkId), 40, "Remark", rowLabel) + ", "
                                            Else
                                                values += ""
                                            End If
                                            If GridHelper.ValidateLookUpEdit(LabelLookUp, String.Empty, False, False) Then
                                                values = values + LabelLookUp.EditValue.ToString + ", "
                                            Else
                                                values += ""
                                            End If
                                            If GridHelper.ValidateLookUpEdit(SaveAsLookUp, String.Empty, False, False) Then
                                                values = values + SaveAsLookUp.EditValue.ToString + ", "
                                            Else
                                                values += ""
                                            End If
                                            values += ""
                                            part = "" + values + "')"
                                            oleCmd.CommandText = part
                                            oleCmd.ExecuteNonQuery()
                                            oleCmd.CommandText = "SELECT [SERIALNO]=@@Identity"
                                            detailId = CInt(oleCmd.ExecuteScalar)
                                            ' In this branch the attachment detail is chosen by a
                                            ' test on the item row alone, without comparing it to
                                            ' the grid row.
                                            If oleItemRow("SdOrder_Item").ToString.Contains("") Then
                                                attachmentRowId = detailId
                                            End If
                                        End If
                                    Next
                                    If attachmentRowId = 0 Then
                                        Continue For
                                    End If
                                    part = "" & IIf(DataAccess.IsDirty, "Remark", "") & "" & attachmentRowId.ToString & "" & headerId.ToString & "')"
                                    oleCmd.CommandText = part
                                    oleCmd.ExecuteNonQuery()
                                End If
                            End If
                        Next
                        ' As in the SqlClient branch, only Yes commits, and the default second
                        ' button rolls back.
                        If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Are all records inserted using the Spreadsheet Reporting Tool properly?"), TranslationModule.Translate("Confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            oleTran.Commit()
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Job done"), TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            oleTran.Rollback()
                        End If
                    Catch ex As Exception
                        oleTran.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Send Delivery Order"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Cleanup mirrors the SqlClient branch and runs whether the work
                        ' committed, rolled back or failed.
                        oleConn.Close()
                        oleConn.Dispose()
                        oleCmd.Dispose()
                        oleCmd = Nothing
                        oleTran.Dispose()
                        oleTran = Nothing
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Find-or-insert over tableName on the caller's OleDb command. An empty filterValue returns an
    ''' empty string without querying. Otherwise the existing SERIALNO is looked up; when no row
    ''' exists, ExecuteScalar returns Nothing, CInt gives 0, and a row is inserted. Example:
    ''' "FRAGILE" stored as 12 returns "12", while an unknown value is inserted and its new identity
    ''' is returned.
    ''' </summary>
    Private Function GetOrInsertSerialNo(ByVal command As OleDbCommand, tableName As String, filterField As String, filterValue As String, textField As String, inputText As String, ByVal maxLength As Short, extraField As String, rowNo As String) As String
        ' Errors go to the caller's Catch, which rolls the transaction back and shows them.
        If filterValue.Length = 0 Then
            Return String.Empty
        End If
        command.CommandText = "SELECT SERIALNO FROM " + tableName + " WITH (Nolock) WHERE " + filterField + "='" + AppHelper.EscapeQuotes(filterValue) + "'"
        Dim serialNo As Integer = CInt(command.ExecuteScalar)
        If serialNo > 0 Then Return CStr(serialNo)
        ' The inserted key is cut to maxLength by TruncateWithWarning, which also receives
        ' extraField and rowNo. The INSERT text is stored in DataAccess.ControlTypeName, replacing
        ' its previous contents, before it runs.
        DataAccess.ControlTypeName = "INSERT INTO " + tableName + "(" + filterField + ", " + textField + ", RowNo) VALUES('" + AppHelper.TruncateWithWarning(filterValue, maxLength, Nothing, extraField, Nothing, "", rowNo) + "', '" + AppHelper.EscapeQuotes(inputText) + "', '" + AppHelper.EscapeQuotes(rowNo) + "')"
        command.CommandText = DataAccess.ControlTypeName
        command.ExecuteScalar()
        command.CommandText = "SELECT [SERIALNO]=@@Identity"
        serialNo = CInt(command.ExecuteScalar)
        Return CStr(serialNo)
    End Function

    ''' <summary>
    ''' Same find-or-insert steps on a SqlCommand, so the SqlClient branch's remark rows join its
    ''' transaction. Only the query used to read the new serial differs.
    ''' </summary>
    Private Function GetOrInsertSerialNo(ByVal command As SqlCommand, tableName As String, filterField As String, filterValue As String, textField As String, inputText As String, ByVal maxLength As Short, extraField As String, rowNo As String) As String
        ' Errors go to the caller's Catch, which rolls the transaction back and shows them.
        If filterValue.Length = 0 Then
            Return String.Empty
        End If
        command.CommandText = "SELECT SERIALNO FROM " + tableName + " WITH (Nolock) WHERE " + filterField + "='" + AppHelper.EscapeQuotes(filterValue) + "'"
        Dim serialNo As Integer = CInt(command.ExecuteScalar)
        If serialNo > 0 Then Return CStr(serialNo)
        DataAccess.ControlTypeName = "INSERT INTO " + tableName + "(" + filterField + ", " + textField + ", RowNo) VALUES('" + AppHelper.TruncateWithWarning(filterValue, maxLength, Nothing, extraField, Nothing, "", rowNo) + "', '" + AppHelper.EscapeQuotes(inputText) + "', '" + AppHelper.EscapeQuotes(rowNo) + "')"
        command.CommandText = DataAccess.ControlTypeName
        command.ExecuteScalar()
        command.CommandText = "SELECT [SERIALNO]=LAST_INSERT_ID()"
        serialNo = CInt(command.ExecuteScalar)
        Return CStr(serialNo)
    End Function

    ''' <summary>
    ''' When ticked, the caption changes and RunningNoEdit shows the COUNT keyed by the DigitsEdit
    ''' value. Any failure, such as an empty DigitsEdit, is swallowed. Finally syncs visibility
    ''' either way. Load also calls this handler with Nothing arguments.
    ''' </summary>
    Private Sub ConvertNoCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ConvertNoCheck.CheckedChanged
        Try
            If ConvertNoCheck.Checked Then
                ConvertNoCheck.Text = TranslationModule.Translate("Convert No")
                RunningNoEdit.Text = CStr(DataAccess2.ExecuteScalarInt("SELECT COUNT(SerialNo) FROM SOEmail WITH (NOLOCK) WHERE SO='" + AppHelper.EscapeQuotes(DigitsEdit.EditValue.ToString) + "')"))
            Else
                ConvertNoCheck.Text = TranslationModule.Translate("&Use SO No.")
            End If
        Catch
        Finally
            SetRunningNoVisible(ConvertNoCheck.Checked)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the running-number editor and its label together.
    ''' </summary>
    Private Sub SetRunningNoVisible(visible As Boolean)
        RunningNoEdit.Visible = visible
        RunningNoLabel.Visible = visible
    End Sub

    ''' <summary>
    ''' Opens GridForm6 over the order table as an owned form, so it is closed and minimized along
    ''' with this form. Construction errors are swallowed.
    ''' </summary>
    Private Sub EditPreviewButton_Click(sender As Object, e As EventArgs) Handles EditPreviewButton.Click
        Try
            Dim designerForm As New GridForm6(orderTable, "SO", 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, _
                                              True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            AddOwnedForm(designerForm)
            designerForm.Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same as the order-table window, but over the item table. Because generation filters
    ''' itemTable's DefaultView, a view-based grid here may show only the last processed order.
    ''' </summary>
    Private Sub SaveAsButton_Click(sender As Object, e As EventArgs) Handles SaveAsButton.Click
        Try
            Dim designerForm As New GridForm6(itemTable, "SO Item", 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, _
                                              True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            AddOwnedForm(designerForm)
            designerForm.Show()
        Catch
        End Try
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        ' Delegates entirely to FormLauncher.OpenReportViewer, passing this form.
        FormLauncher.OpenReportViewer(Me, String.Empty, "", String.Empty)
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        ' When FormLauncher.ActivateOwnedForm returns False, the AppHost instance returned by
        ' GetInstance is added as an owned form and shown.
        If Not FormLauncher.ActivateOwnedForm(Me, "") Then
            AddOwnedForm(AppHost.AppHost.GetInstance())
            AppHost.AppHost.GetInstance().Show()
        End If
    End Sub
End Class
