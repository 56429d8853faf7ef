' Posts a batch of codes as new database rows inside one transaction, adding journal lines taken
' from up to two selected relation lookups. Load binds the lookups and restores their last values
' from the registry, and FormClosed saves them back under the same keys. Changing a lookup fires
' handlers that fill the description and amount fields. For LookUpEdit1 the handler also sets
' _levelCode and _caption, which the relation queries then embed. cmd_tambah_Click validates with
' VerifyDataInput and gathers the codes. For each code it finds the template row with FindRow,
' inserts a row, reads its id into _newId and calls BuildJournalSql, which reads _newId and
' _isSettled; nothing is committed until the user confirms after the last row, and any failure
' rolls back the whole batch.
Partial Public NotInheritable Class BatchPostingForm2

    ''' <summary>
    ''' Row id read from the current template row in the posting loop; a value of 0 marks bad
    ''' template data and aborts the batch.
    ''' </summary>
    Private _rowId As Integer
    ''' <summary>
    ''' Id of the row just inserted in the posting loop, reset to 0 before each insert;
    ''' BuildJournalSql and every follow-up statement for that row embed it, so it must be read
    ''' before they run.
    ''' </summary>
    Private _newId As Integer
    ''' <summary>
    ''' Copy of the document's settled flag, read once per batch before the loop; BuildJournalSql
    ''' reads this field instead of taking a parameter, so it must be set before any journal line is
    ''' built.
    ''' </summary>
    Private _isSettled As Boolean
    ''' <summary>
    ''' Codes to post, one string per element of a comma split; each element must convert with CInt
    ''' in the loop or the batch fails and rolls back.
    ''' </summary>
    Private _codes As String()
    ''' <summary>
    ''' Public so a caller can set it before the form runs; ApplyModeCaption uses _levelCode when
    ''' this is 0 and a fixed text when it is 1 or 2, and leaves _caption unchanged for any other
    ''' value.
    ''' </summary>
    Public _mode As Integer = 0
    ''' <summary>
    ''' Level read from the row selected in LookUpEdit1; ApplyModeCaption only looks at it while
    ''' _mode is 0, and maps 1, 2 and 3 to texts and anything else to empty.
    ''' </summary>
    Public _levelCode As Byte = 0
    ''' <summary>
    ''' Embedded into both relation lookup queries; when empty, those queries use a fixed fallback
    ''' text instead, so a stale value here changes what both lookups read.
    ''' </summary>
    Public _caption As String = String.Empty
    ''' <summary>
    ''' Scratch query text shared by cmd_tambah and the lookup handlers; each one overwrites it
    ''' before use, so it carries nothing between calls.
    ''' </summary>
    Private _sql As String

    ''' <summary>
    ''' Saves each current selection and the check box under its own registry key; every key here
    ''' must match the key Load passes for the same control, or the value is not restored next time.
    ''' Any error is ignored so closing never fails.
    ''' </summary>
    Private Sub BatchPostingForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            AppHelper.SaveLookUpRegistryValue(lookgudang, CallerVerifier.GetString2(-1142556762))
            AppHelper.SaveLookUpRegistryValue(LookUpEdit1, CallerVerifier.GetString2(-1142556789))
            AppHelper.SaveLookUpRegistryValue(LookUpEdit2, CallerVerifier.GetString2(-1142556772))
            AppHelper.SaveLookUpRegistryValue(cbo_customer_oleh, CallerVerifier.GetString2(-1142556829))
            GridHelper.SaveSearchLookUpValue(Cmb_Cari_Suplier, CallerVerifier.GetString2(-1142556811))
            GridHelper.SaveSearchLookUpValue(Cmb_Cari_Pembelian_BahanBaku, CallerVerifier.GetString2(-1142556839))
            AppHelper.SaveCheckRegistryValue(Chk_Aktif, CallerVerifier.GetString2(-1142556884))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form in a fixed order: the feature and print-object checks, default date and
    ''' time, the list bindings, and then restoring saved values. Bindings must come first, because
    ''' a restored value can only match once its lookup has rows.
    ''' </summary>
    Private Sub BatchPostingForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 212 must be allowed for this account; otherwise the user sees the message
            ' with the feature number and application info, and the form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(212, "Apakah Gudang Sudah Di Buat") Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Maaf Anda Perlu Untuk Membuat Gudang Terlebih Dahulu") & CStr(212) & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                MyBase.Close()
            End If

            ' When CodeChars(1) equals this constant, Exit Sub leaves every lookup unbound and
            ' unrestored, but the Finally block still translates the form.
            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Maaf Objek Print Out Tidak Ditemukan"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The posting date and time default to the moment the form opens; cmd_tambah formats
            ' both into every inserted row, so they are not refreshed at posting time.
            DateEdit1.DateTime = Now
            TimeEdit1.Time = Now

            ''
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142289288)
            ' The caption combines a translated label with the count returned by the scalar query,
            ' using the format pattern as the template.
            cmd_cetak.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' cmd_cetak's Tag and TabIndex hold selection state, not layout. An empty Tag with
            ' TabIndex 0 means post every code from the database, and a comma-separated Tag means
            ' post only those codes; TabIndex 1 with an empty Tag fails validation.
            cmd_cetak.Tag = String.Empty
            cmd_cetak.TabIndex = 0

            ' Each lookup keeps its query text in its Tag and the binder reads it back from there,
            ' so the Tag must be set before the bind call on the next line.
            lookgudang.Tag = CallerVerifier.GetString2(-1142556880)
            GridHelper.BindLookUpFromFile(lookgudang, CStr(lookgudang.Tag), CallerVerifier.GetString2(-1144101327), "Gudang", String.Empty, False, 12)

            ' The query is assembled from three pieces around a formatted label; LookUpEdit2 and
            ' cbo_customer_oleh below follow the same pattern with their own pieces.
            LookUpEdit1.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(LookUpEdit1, CStr(LookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            LookUpEdit2.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(LookUpEdit2, CStr(LookUpEdit2.Tag), CallerVerifier.GetString2(-1144101327), "A/N Kode", String.Empty, False, 12)

            cbo_customer_oleh.Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144213609)
            GridHelper.BindLookUpFromFile(cbo_customer_oleh, CStr(cbo_customer_oleh.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 12)

            ' Both search lookups get an identical query, so they offer the same list and differ
            ' only in which journal fields their change handlers fill.
            Cmb_Cari_Suplier.Tag = CallerVerifier.GetString2(-1142556543) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindSearchLookUpFromDatabase(Cmb_Cari_Suplier, Cmb_Cari_Suplier.Properties.View, CStr(Cmb_Cari_Suplier.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)

            Cmb_Cari_Pembelian_BahanBaku.Tag = CallerVerifier.GetString2(-1142556543) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindSearchLookUpFromDatabase(Cmb_Cari_Pembelian_BahanBaku, Cmb_Cari_Pembelian_BahanBaku.Properties.View, CStr(Cmb_Cari_Pembelian_BahanBaku.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)

            ' Restores saved selections with the same keys FormClosed writes; a missing or
            ' unmatched value leaves the control as the binder left it.
            GridHelper.LoadLookUpValue(lookgudang, CallerVerifier.GetString2(-1142556762))
            GridHelper.LoadLookUpValue(LookUpEdit1, CallerVerifier.GetString2(-1142556789))
            GridHelper.LoadLookUpValue(LookUpEdit2, CallerVerifier.GetString2(-1142556772))
            GridHelper.LoadLookUpValue(cbo_customer_oleh, CallerVerifier.GetString2(-1142556829))
            GridHelper.LoadCheckEditValue(Chk_Aktif, CallerVerifier.GetString2(-1142556884))
            ' Runs the LookUpEdit1 handler by hand so that _levelCode and _caption match the
            ' restored value before the two search lookups are restored next. Their change
            ' handlers embed _caption in their queries, so this line must stay above them.
            LookUpEdit1_EditValueChanged(Nothing, Nothing)
            GridHelper.LoadSearchLookUpValue(Cmb_Cari_Suplier, CallerVerifier.GetString2(-1142556811))
            GridHelper.LoadSearchLookUpValue(Cmb_Cari_Pembelian_BahanBaku, CallerVerifier.GetString2(-1142556839))
        Catch ex As Exception
            ' Any load error shows a timed alert for 10000 milliseconds (ten seconds), and the
            ' form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ''
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the inputs in this order: code selection, LookUpEdit1, relation, LookUpEdit2,
    ''' cbo_customer_oleh. At the first failure it names the missing input in a message and returns
    ''' False; the caller stops on False and nothing is written.
    ''' </summary>
    Private Function VerifyDataInput() As Boolean
        Try
            ' Only TabIndex 1 demands an explicit code list in the Tag; with TabIndex 0 an empty
            ' Tag is valid and means all codes.
            If cmd_cetak.Tag.ToString.Length = 0 And cmd_cetak.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Maaf Silakan Masukan Data Kode Pembelian BAHAN BAKU"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Silakan Masukan Enter Pada Gudang"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Fails only when both search lookups are empty. Either one alone passes, and each
            ' selected one later adds its own journal line per row.
            If Not GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Suplier, String.Empty, False, False) And Not GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Pembelian_BahanBaku, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Silakan Masukan Enter Pada Relasi"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' LookUpEdit2's value is written into every inserted row without a fallback, so it has
            ' to be selected here.
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit2, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Silakan Masukan Enter Pada Kode Perkiraan CASH"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' cbo_customer_oleh must also be selected; in the loop its value then becomes the
            ' account code written for every row.
            If Not GridHelper.ValidateLookUpEdit(cbo_customer_oleh, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Silakan Masukan Enter Pada Item Persediaan BB"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch ex As Exception
            ' An exception during any check shows its message and counts as a failed validation.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Posts every selected code as a new row, in one transaction for the whole batch, after two
    ''' confirmations: one before any work starts, and one before the commit.
    ''' </summary>
    Private Sub cmd_tambah_Click(sender As Object, e As EventArgs) Handles cmd_tambah.Click
        ''
        Try
            ' If the sentinel equals this number, the form is refused for the current account
            ' before any validation or database work.
            If MainMenuHelper.SentinelValue = 657893 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Akun anda belum bisa menggunakan form ini"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Validation runs before any query, so a failed check leaves the database untouched.
            If Not VerifyDataInput() Then Exit Sub

            ' The code list depends on cmd_cetak's state. TabIndex 0 with an empty Tag fetches all
            ' codes as one joined string; otherwise the Tag's own list is split. For example, a
            ' Tag of "12,15,20" gives three codes, the first prompt shows 3, and only Yes goes on.
            If cmd_cetak.Tag = String.Empty And cmd_cetak.TabIndex = 0 Then
                ''
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142556361)
                ' The joined string is kept in _sql only long enough to split it into codes on the
                ' next line.
                _sql = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
                _codes = _sql.Split(","c)
            Else
                _codes = cmd_cetak.Tag.ToString.Split(","c)
            End If

            ''
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142556400)), _codes.Length), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                '' Generate template
                Dim sql As String = CallerVerifier.GetString2(-1144355623) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143768971), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1142556081) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355650), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144355705) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355741), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1142556080)
                ' The template of detail rows for all codes is loaded once, before the transaction
                ' opens, so FindRow searches memory instead of the database for each code.
                Dim template As DataTable = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144214960))
                ' Sets a primary key on the id column; FindRow still filters by value through the
                ' default view and does not use this key to look rows up.
                template.PrimaryKey = New DataColumn() {template.Columns(CallerVerifier.GetString2(-1144101327))}
                ' These two names are read once per batch and written, escaped, into every
                ' inserted row.
                Dim databaseName As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
                Dim secondDatabaseName As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))

                ' installmentNo is recomputed for each row when the document uses installments,
                ' and set to 0 otherwise.
                Dim installmentNo As Integer = 0
                Dim total As Decimal = 0D

                ' IsDirty selects the provider: SqlClient on DataAccess.ConnectionString, or OleDb
                ' on DataAccess2.ConnectionString. Both branches run the same steps in the same
                ' order with their own statement texts, so a change in one branch usually needs
                ' the matching change in the other.
                If DataAccess.IsDirty Then
                    Dim connection As SqlClient.SqlConnection = New SqlClient.SqlConnection(DataAccess.ConnectionString)
                    Dim command As New SqlClient.SqlCommand
                    If connection.State = ConnectionState.Closed Then
                        ' One connection and one transaction serve the whole batch, and every
                        ' command below joins that transaction, so all rows commit or roll back
                        ' together.
                        connection.Open()
                    End If
                    Dim transaction As SqlClient.SqlTransaction = connection.BeginTransaction

                    command.Connection = connection
                    command.Transaction = transaction

                    Try
                        ' The progress bar runs from 0 to the number of codes, one step per posted
                        ' row, and shows its value as a percentage.
                        ProgressBarControl1.Properties.Step = 1
                        ProgressBarControl1.Properties.PercentView = True
                        ProgressBarControl1.Properties.Maximum = _codes.Length
                        ProgressBarControl1.Properties.Minimum = 0
                        ProgressBarControl1.EditValue = 0

                        ' The document number comes from the LookUpEdit1 selection; when the
                        ' scalar returns 0, the selection value itself is used. For example, a
                        ' selection of 40 with a result of 0 gives documentNo 40.
                        sql = CallerVerifier.GetString2(-1144355073) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        Dim documentNo As Integer = CInt(command.ExecuteScalar)
                        If documentNo = 0 Then documentNo = CInt(LookUpEdit1.EditValue)

                        sql = CallerVerifier.GetString2(-1144355187) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        ' party is read once per batch; when the document has no installments the
                        ' loop blanks it, and the insert then writes it as an empty escaped text.
                        Dim party As String = CStr(command.ExecuteScalar)

                        sql = CallerVerifier.GetString2(-1144355260) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        ' Two flags are read once per batch. hasInstallments turns on per-row
                        ' installment numbering. isSettled chooses the text of each row's last
                        ' statement and is copied to _isSettled for BuildJournalSql.
                        Dim hasInstallments As Boolean = CBool(command.ExecuteScalar)

                        sql = CallerVerifier.GetString2(-1144355303) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        Dim isSettled As Boolean = CBool(command.ExecuteScalar)
                        _isSettled = isSettled

                        sql = CallerVerifier.GetString2(-1144354850) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        ' A referenceNo of 0 makes the insert write the shared fallback literal
                        ' instead of a number.
                        Dim referenceNo As Integer = CInt(command.ExecuteScalar)

                        ' Account rows for the two relation lookups are fetched once per batch. An
                        ' empty lookup leaves its row Nothing, and its journal line is never
                        ' built, because the same check guards the later call.
                        Dim supplierRow As DataRow = Nothing
                        Dim accountRow As DataRow = Nothing

                        If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Suplier, String.Empty, False, False) Then
                            supplierRow = GetAccountRow(CInt(Cmb_Cari_Suplier.EditValue))
                            total = total + Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(refnumeric.EditValue)))
                        End If

                        If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Pembelian_BahanBaku, String.Empty, False, False) Then
                            accountRow = GetAccountRow(CInt(Cmb_Cari_Pembelian_BahanBaku.EditValue))
                            total = total + Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(LookjmlSatuan2.EditValue)))
                        End If

                        Dim code, i As Integer
                        ' Any failure inside this loop rolls back every row already inserted in
                        ' the batch and leaves the method. Exit Sub still runs the Finally below,
                        ' so the connection is closed on every early exit.
                        For i = 0 To _codes.Length - 1
                            code = CInt(_codes(i))

                            ' FindRow shows its own message and returns Nothing when the code has
                            ' no template row; the batch is then rolled back.
                            Dim detailRow As DataRow = FindRow(template, code)
                            If detailRow Is Nothing Then
                                transaction.Rollback()
                                Exit Sub
                            End If

                            ' The code box, progress bar and counter are updated for each row.
                            ' Update and Refresh repaint immediately, because the loop runs on the
                            ' UI thread and would otherwise show nothing until it ends.
                            txt_kode.Text = CStr(detailRow(CallerVerifier.GetString2(-1144102463)))

                            ProgressBarControl1.PerformStep()
                            ProgressBarControl1.Update()

                            ' The counter is 1-based: the third code in the list shows 3.
                            txt_counter.EditValue = i + 1
                            txt_counter.Refresh()

                            ''
                            _rowId = CInt(detailRow(CallerVerifier.GetString2(-1144354951)))

                            ' A row id of 0 marks bad template data. The message names the code
                            ' from the row, and the whole batch is rolled back, including rows
                            ' already inserted.
                            If _rowId = 0 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Maaf Terdapat Data Kesalahan Update Data Di Row Kode Customer/Suplier Dengan Kode TR : {0}"), detailRow(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                transaction.Rollback()
                                Exit Sub
                            End If

                            ' _newId is reset before each insert; the scalar read after the insert
                            ' sets it again for this row.
                            _newId = 0
                            ' The installment number is read again for every row within the same
                            ' transaction, so the read also covers anything earlier iterations of
                            ' this batch wrote. The result plus 1 is this row's number; for
                            ' example, a read of 2 gives 3.
                            If hasInstallments Then
                                sql = CallerVerifier.GetString2(-1144354656) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                installmentNo = CInt(command.ExecuteScalar)
                                installmentNo = installmentNo + 1
                            Else
                                ' Without installments, party is blanked, and installment 0 makes
                                ' the insert write the fallback literal.
                                party = String.Empty
                                installmentNo = 0
                            End If

                            Dim accountCode As String
                            ' Account code precedence: the cbo_customer_oleh selection first, then
                            ' the template column, and a column value of 0 maps to the same
                            ' fallback literal used for the other absent values.
                            If GridHelper.ValidateLookUpEdit(cbo_customer_oleh, String.Empty, False, False) Then
                                accountCode = cbo_customer_oleh.EditValue.ToString
                            ElseIf detailRow(CallerVerifier.GetString2(-1142556146)) = 0 Then
                                accountCode = CallerVerifier.GetString2(-1144224437)
                            Else
                                accountCode = CStr(detailRow(CallerVerifier.GetString2(-1142556146)))
                            End If

                            Dim remark As String
                            ' The template's remark column is written only while Chk_Aktif is
                            ' checked; otherwise, and whenever that column is 0, the fallback
                            ' literal is written.
                            If Chk_Aktif.Checked Then
                                If detailRow(CallerVerifier.GetString2(-1144293780)) = 0 Then
                                    remark = CallerVerifier.GetString2(-1144224437)
                                Else
                                    remark = CStr(detailRow(CallerVerifier.GetString2(-1144293780)))
                                End If
                            Else
                                remark = CallerVerifier.GetString2(-1144224437)
                            End If

                            Dim warehouse As String
                            ' The warehouse comes from lookgudang when one is chosen; otherwise
                            ' the fallback literal is written.
                            If GridHelper.ValidateLookUpEdit(lookgudang, String.Empty, False, False) Then
                                warehouse = lookgudang.EditValue.ToString
                            Else
                                warehouse = CallerVerifier.GetString2(-1144224437)
                            End If

                            ' The insert is concatenated text. Text values pass through
                            ' EscapeQuotes, the date through SwapDayMonthFormat on DateEdit1.Text,
                            ' and the time is TimeEdit1.Text as displayed. The lookpengeluaran
                            ' text is quoted only when it is not empty. The OleDb branch builds
                            ' the same statement with different joining texts around the date and
                            ' time.
                            sql = CallerVerifier.GetString2(-1142556132) & code.ToString & CallerVerifier.GetString2(-1144066343) & _rowId.ToString & CallerVerifier.GetString2(-1144120393) &
                                LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(party) & CallerVerifier.GetString2(-1144016215) &
                                IIf(installmentNo = 0, CallerVerifier.GetString2(-1144224437), installmentNo.ToString) & CallerVerifier.GetString2(-1144185606) &
                                AppHelper.SwapDayMonthFormat(DateEdit1.Text) & CallerVerifier.GetString2(-1144252568) & TimeEdit1.Text & CallerVerifier.GetString2(-1144354406) &
                                CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(databaseName) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondDatabaseName) & CallerVerifier.GetString2(-1144016215) &
                                IIf(referenceNo = 0, CallerVerifier.GetString2(-1144224437), referenceNo.ToString) & CallerVerifier.GetString2(-1144066343) &
                                LookUpEdit2.EditValue & CallerVerifier.GetString2(-1144066343) & accountCode & CallerVerifier.GetString2(-1144066343) & warehouse & CallerVerifier.GetString2(-1144066343) & remark & CallerVerifier.GetString2(-1144066343) &
                                IIf(lookpengeluaran.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(lookpengeluaran.Text) & CallerVerifier.GetString2(-1144101247)) &
                                CallerVerifier.GetString2(-1144354416)

                            command.CommandText = sql
                            command.ExecuteNonQuery()

                            ' The new id is read by a separate scalar on the same command and
                            ' transaction, straight after the insert; every follow-up statement
                            ' for this row depends on it.
                            command.CommandText = CallerVerifier.GetString2(-1144354481)
                            _newId = CInt(command.ExecuteScalar)

                            ' Only a positive id goes on. A value of 0 or less shows a failure
                            ' message, rolls back the whole batch and exits.
                            If _newId > 0 Then
                                Dim journalSql As String

                                ' One journal line per selected relation lookup. The supplier side
                                ' uses txt_akumulasi_ppn, txt_baki_ppn and refnumeric; the other
                                ' side uses txt_baki_pph22, txt_tarif_ppn and LookjmlSatuan2. The
                                ' amount is read from the field again for every row, so each row
                                ' gets the same journal amounts.
                                If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Suplier, String.Empty, False, False) Then
                                    journalSql = BuildJournalSql(supplierRow, txt_akumulasi_ppn.Text, txt_baki_ppn.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(refnumeric.EditValue))))
                                    ' An empty string means BuildJournalSql failed. That journal
                                    ' line is skipped without stopping or rolling back the batch.
                                    If journalSql.Length > 0 Then
                                        command.CommandText = journalSql
                                        command.ExecuteNonQuery()
                                    End If
                                End If

                                If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Pembelian_BahanBaku, String.Empty, False, False) Then
                                    journalSql = BuildJournalSql(accountRow, txt_baki_pph22.Text, txt_tarif_ppn.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(LookjmlSatuan2.EditValue))))
                                    If journalSql.Length > 0 Then
                                        command.CommandText = journalSql
                                        command.ExecuteNonQuery()
                                    End If
                                End If

                                ' Runs only when the document has installments, passing this row's
                                ' installmentNo twice and the documentNo read at the start of the
                                ' batch.
                                If hasInstallments Then
                                    sql = CallerVerifier.GetString2(-1144354519) & CStr(installmentNo) & CallerVerifier.GetString2(-1144354543) & documentNo.ToString & CallerVerifier.GetString2(-1144354075) & CStr(installmentNo) & CallerVerifier.GetString2(-1144354057)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()
                                End If

                                ' FormLauncher.ColorSchemeIndex is embedded four times together
                                ' with _newId; this form never sets that value and only reads it.
                                sql = CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) &
                                    CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) &
                                    CallerVerifier.GetString2(-1144353703) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                ' These statements run in the order shown, all inside the
                                ' transaction. The two without _newId still run once for every
                                ' posted row.
                                sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _newId.ToString
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144353112) & _newId.ToString & CallerVerifier.GetString2(-1144253922)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144352947)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144352362)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144351891) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                ' Three extra statements run only when CodeChars(1) equals this
                                ' constant. FormLauncher.PendingAmount goes through
                                ' NormalizeDecimalPoint, as every decimal embedded in SQL in this
                                ' file does.
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    sql = CallerVerifier.GetString2(-1144351625) & _newId.ToString & CallerVerifier.GetString2(-1144051193)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()

                                    sql = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) &
                                        AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()

                                    sql = CallerVerifier.GetString2(-1144350654) & _newId.ToString & CallerVerifier.GetString2(-1144350345) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()
                                End If

                                ' The last statement for each row embeds ExportFolderName when the
                                ' document is settled and a fixed text otherwise, matching the
                                ' text BuildJournalSql writes for the same flag.
                                sql = CallerVerifier.GetString2(-1144350035) & IIf(isSettled, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()
                            Else
                                ' A missing new id aborts the batch: the message is shown before
                                ' the rollback, and Exit Sub still closes the connection through
                                ' Finally.
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Maaf Data Gagal Ditambahkan"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                transaction.Rollback()
                                Exit Sub
                            End If
                        Next

                        Try
                            ' Closes an open splash screen; False means no error is raised when
                            ' none is showing, so the commit prompt appears on top.
                            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                            ' The default button is No. Only Yes commits; No and Cancel both roll
                            ' back every row inserted in this batch.
                            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah anda yakin item yang baru di hapus akan anda commit ke database, Commit tidak bisa dikembalikan lagi. Tekan yes jika yakin dan tekan no jika ingin membatalkan transaksi"), TranslationModule.Translate("Pemberitahuan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                                transaction.Commit()
                                ' The notice is shown only after a successful commit, never after
                                ' a rollback.
                                GridHelper.ShowWarningNotice(String.Empty)
                            Else
                                transaction.Rollback()
                            End If
                        Catch ex As Exception
                            ' A failed commit also rolls back and shows the provider's error text.
                            transaction.Rollback()
                            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                            ''
                            connection.Close()
                        End Try

                    Catch ex As Exception
                        ' Any other error in the loop or the reads before it shows the error and
                        ' rolls back the whole batch.
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        transaction.Rollback()
                        Exit Sub
                    Finally
                        ' Closes the connection on every exit path, including each Exit Sub inside
                        ' the Try.
                        connection.Close()
                    End Try

                    ''
                Else
                    ''
                    Dim connection As OleDb.OleDbConnection = New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                    Dim command As New OleDb.OleDbCommand
                    If connection.State = ConnectionState.Closed Then
                        connection.Open()
                    End If
                    ' The OleDb transaction uses ReadUncommitted, while the SqlClient branch above
                    ' uses the provider's default isolation level.
                    Dim transaction As OleDb.OleDbTransaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)

                    command.Connection = connection
                    command.Transaction = transaction

                    Try
                        ' The same progress setup as the SqlClient branch, one step per code.
                        ProgressBarControl1.Properties.Step = 1
                        ProgressBarControl1.Properties.PercentView = True
                        ProgressBarControl1.Properties.Maximum = _codes.Length
                        ProgressBarControl1.Properties.Minimum = 0
                        ProgressBarControl1.EditValue = 0

                        ' The same per-document reads as the SqlClient branch, with their own
                        ' statement texts for the document number, party and reference number; the
                        ' two flag reads use the same texts in both branches.
                        sql = CallerVerifier.GetString2(-1144349925) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        Dim documentNo As Integer = CInt(command.ExecuteScalar)
                        If documentNo = 0 Then documentNo = CInt(LookUpEdit1.EditValue)

                        sql = CallerVerifier.GetString2(-1144349518) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        Dim party As String = CStr(command.ExecuteScalar)

                        sql = CallerVerifier.GetString2(-1144355260) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        Dim hasInstallments As Boolean = CBool(command.ExecuteScalar)

                        sql = CallerVerifier.GetString2(-1144355303) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        Dim isSettled As Boolean = CBool(command.ExecuteScalar)
                        _isSettled = isSettled

                        sql = CallerVerifier.GetString2(-1144349628) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        Dim referenceNo As Integer = CInt(command.ExecuteScalar)

                        Dim supplierRow As DataRow = Nothing
                        Dim accountRow As DataRow = Nothing

                        ' Unlike the SqlClient branch, no running total is kept here; the journal
                        ' amounts are read from their fields again for each row.
                        If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Suplier, String.Empty, False, False) Then supplierRow = GetAccountRow(CInt(Cmb_Cari_Suplier.EditValue))
                        If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Pembelian_BahanBaku, String.Empty, False, False) Then accountRow = GetAccountRow(CInt(Cmb_Cari_Pembelian_BahanBaku.EditValue))

                        Dim code, i As Integer
                        ' The same per-row steps and failure handling as the SqlClient loop: a
                        ' missing template row, a zero row id or a missing new id rolls back the
                        ' whole batch.
                        For i = 0 To _codes.Length - 1
                            code = CInt(_codes(i))

                            Dim detailRow As DataRow = FindRow(template, code)
                            If detailRow Is Nothing Then
                                transaction.Rollback()
                                Exit Sub
                            End If

                            txt_kode.Text = CStr(detailRow(CallerVerifier.GetString2(-1144102463)))

                            ProgressBarControl1.PerformStep()
                            ProgressBarControl1.Update()

                            txt_counter.EditValue = i + 1
                            txt_counter.Refresh()

                            ''
                            _rowId = CInt(detailRow(CallerVerifier.GetString2(-1144354951)))

                            If _rowId = 0 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Maaf Terdapat Data Kesalahan Update Data Di Row Kode Customer/Suplier Dengan Kode TR : {0}"), detailRow(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                transaction.Rollback()
                                Exit Sub
                            End If

                            _newId = 0
                            ' The installment read is repeated for each row inside this
                            ' transaction, and the result plus 1 is the row's number.
                            If hasInstallments Then
                                sql = CallerVerifier.GetString2(-1144354656) & documentNo.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                installmentNo = CInt(command.ExecuteScalar)
                                installmentNo = installmentNo + 1
                            Else
                                party = String.Empty
                                installmentNo = 0
                            End If

                            Dim accountCode As String
                            If GridHelper.ValidateLookUpEdit(cbo_customer_oleh, String.Empty, False, False) Then
                                accountCode = cbo_customer_oleh.EditValue.ToString
                            ElseIf detailRow(CallerVerifier.GetString2(-1142556146)) = 0 Then
                                accountCode = CallerVerifier.GetString2(-1144224437)
                            Else
                                accountCode = CStr(detailRow(CallerVerifier.GetString2(-1142556146)))
                            End If

                            Dim remark As String
                            If Chk_Aktif.Checked Then
                                If detailRow(CallerVerifier.GetString2(-1144293780)) = 0 Then
                                    remark = CallerVerifier.GetString2(-1144224437)
                                Else
                                    remark = CStr(detailRow(CallerVerifier.GetString2(-1144293780)))
                                End If
                            Else
                                remark = CallerVerifier.GetString2(-1144224437)
                            End If

                            Dim warehouse As String
                            If GridHelper.ValidateLookUpEdit(lookgudang, String.Empty, False, False) Then
                                warehouse = lookgudang.EditValue.ToString
                            Else
                                warehouse = CallerVerifier.GetString2(-1144224437)
                            End If

                            ' The same insert layout as the SqlClient branch, except for the
                            ' joining texts around the date and time and the closing text.
                            sql = CallerVerifier.GetString2(-1142556132) & code.ToString & CallerVerifier.GetString2(-1144066343) & _rowId.ToString & CallerVerifier.GetString2(-1144120393) &
                                LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(party) & CallerVerifier.GetString2(-1144016215) &
                                IIf(installmentNo = 0, CallerVerifier.GetString2(-1144224437), installmentNo.ToString) & CallerVerifier.GetString2(-1144349237) &
                                AppHelper.SwapDayMonthFormat(DateEdit1.Text) & CallerVerifier.GetString2(-1144349246) & TimeEdit1.Text & CallerVerifier.GetString2(-1144354406) &
                                CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(databaseName) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondDatabaseName) & CallerVerifier.GetString2(-1144016215) &
                                IIf(referenceNo = 0, CallerVerifier.GetString2(-1144224437), referenceNo.ToString) & CallerVerifier.GetString2(-1144066343) &
                                LookUpEdit2.EditValue & CallerVerifier.GetString2(-1144066343) & accountCode & CallerVerifier.GetString2(-1144066343) & warehouse & CallerVerifier.GetString2(-1144066343) & remark & CallerVerifier.GetString2(-1144066343) &
                                IIf(lookpengeluaran.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(lookpengeluaran.Text) & CallerVerifier.GetString2(-1144101247)) &
                                CallerVerifier.GetString2(-1144349224)

                            command.CommandText = sql
                            command.ExecuteNonQuery()

                            ' This provider has its own scalar text to read the id of the row just
                            ' inserted.
                            command.CommandText = CallerVerifier.GetString2(-1144349263)
                            _newId = CInt(command.ExecuteScalar)

                            If _newId > 0 Then
                                Dim journalSql As String

                                ' The journal lines use the same fields and amounts as in the
                                ' SqlClient branch.
                                If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Suplier, String.Empty, False, False) Then
                                    journalSql = BuildJournalSql(supplierRow, txt_akumulasi_ppn.Text, txt_baki_ppn.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(refnumeric.EditValue))))
                                    If journalSql.Length > 0 Then
                                        command.CommandText = journalSql
                                        command.ExecuteNonQuery()
                                    End If
                                End If

                                If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Pembelian_BahanBaku, String.Empty, False, False) Then
                                    journalSql = BuildJournalSql(accountRow, txt_baki_pph22.Text, txt_tarif_ppn.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(LookjmlSatuan2.EditValue))))
                                    If journalSql.Length > 0 Then
                                        command.CommandText = journalSql
                                        command.ExecuteNonQuery()
                                    End If
                                End If

                                If hasInstallments Then
                                    sql = CallerVerifier.GetString2(-1144354519) & CStr(installmentNo) & CallerVerifier.GetString2(-1144354543) & documentNo.ToString & CallerVerifier.GetString2(-1144354075) & CStr(installmentNo) & CallerVerifier.GetString2(-1144354057)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()
                                End If

                                ' Unlike its SqlClient counterpart, this statement also embeds a
                                ' qualified path built by DataAccess.BuildQualifiedPath.
                                sql = CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) &
                                    CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) &
                                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) &
                                    CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348912) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _newId.ToString
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                ' Four follow-up statements, all keyed on _newId with this
                                ' branch's own texts, take the place of the SqlClient branch's mix
                                ' of keyed statements and statements without an id.
                                sql = CallerVerifier.GetString2(-1144299371) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144298779) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144298497) & _newId.ToString & CallerVerifier.GetString2(-1144153456)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                sql = CallerVerifier.GetString2(-1144298284) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()

                                ' The same CodeChars(1) condition as the SqlClient branch, with
                                ' OleDb statement texts.
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    sql = CallerVerifier.GetString2(-1144298473) & _newId.ToString & CallerVerifier.GetString2(-1144051193)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()

                                    sql = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) &
                                        AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()

                                    sql = CallerVerifier.GetString2(-1144296986) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    command.CommandText = sql
                                    command.ExecuteNonQuery()
                                End If

                                ' The same settled-dependent last statement as the SqlClient
                                ' branch.
                                sql = CallerVerifier.GetString2(-1144350035) & IIf(isSettled, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()
                            Else
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Maaf Data Gagal Ditambahkan"), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                transaction.Rollback()
                                Exit Sub
                            End If
                        Next

                        Try
                            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                            ' The same commit prompt as the SqlClient branch: default No, and only
                            ' Yes commits.
                            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah anda yakin item yang baru di hapus akan anda commit ke database, Commit tidak bisa dikembalikan lagi. Tekan yes jika yakin dan tekan no jika ingin membatalkan transaksi"), TranslationModule.Translate("Pemberitahuan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                                transaction.Commit()
                                GridHelper.ShowWarningNotice(String.Empty)
                            Else
                                transaction.Rollback()
                            End If
                        Catch ex As Exception
                            transaction.Rollback()
                            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                            ''
                            connection.Close()
                        End Try

                    Catch ex As Exception
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Errors roll back the whole batch, as in the SqlClient branch.
                        transaction.Rollback()
                        Exit Sub
                    Finally
                        connection.Close()
                    End Try
                End If
            End If

            ''
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one journal insert for _newId from an account row and a tax-inclusive amount. Any
    ''' error returns an empty string, including a Nothing row when its lookup was empty, and
    ''' callers then skip the line.
    ''' </summary>
    Private Function BuildJournalSql(ByVal accountRow As DataRow, ByVal description As String, ByVal note As String, Optional ByVal amount As Decimal = 0D) As String
        Dim sql As String
        Dim taxRate, netAmount As Decimal
        Dim baseAmount, grossAmount, discount, afterDiscount, taxAmount, discountRate, totalAmount As Decimal
        ' Reads the settled flag from the field, which cmd_tambah sets before its loop.
        Dim isSettled As Boolean = _isSettled
        Try
            ' discountRate stays 0, so discount is always 0 and afterDiscount equals baseAmount;
            ' both are still written as columns.
            discountRate = 0D
            taxRate = 0D
            netAmount = 0D
            discount = 0D
            afterDiscount = 0D
            taxAmount = 0D
            totalAmount = 0D

            ' The text starts with _newId and the row's account column, then adds the escaped
            ' description in quotes.
            sql = CallerVerifier.GetString2(-1142555859) & _newId.ToString & CallerVerifier.GetString2(-1144066343) & accountRow(CallerVerifier.GetString2(-1144212385))
            sql = sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(description) & CallerVerifier.GetString2(-1144101247)
            ' An account column value of 0 writes the fallback literal instead of the value.
            sql = sql + (CallerVerifier.GetString2(-1144066343) & IIf(accountRow(CallerVerifier.GetString2(-1144296924)) = 0, CallerVerifier.GetString2(-1144224437), accountRow(CallerVerifier.GetString2(-1144296924))))
            sql = sql + (CallerVerifier.GetString2(-1144066343) & IIf(accountRow(CallerVerifier.GetString2(-1144296947)) = 0, CallerVerifier.GetString2(-1144224437), accountRow(CallerVerifier.GetString2(-1144296947))))

            ' taxRate is a percentage taken from the account row, for example 10 for ten percent.
            taxRate = CDec(accountRow(CallerVerifier.GetString2(-1142555524)))
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxRate))
            sql &= CallerVerifier.GetString2(-1144129908)

            grossAmount = amount
            ' Takes the tax out of the gross amount: amount / (1 + rate / 100), rounded to
            ' FormLauncher.RoundingDigits with midpoints away from zero. With 2 digits, an amount
            ' of 105 at a rate of 10 gives 105 / 1.1 = 95.4545…, which rounds to 95.45.
            baseAmount = Math.Round(grossAmount / (1D + taxRate / 100D), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(baseAmount))
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(grossAmount))

            netAmount = baseAmount
            discount = Math.Round(netAmount * (discountRate / 100D), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            afterDiscount = Math.Round(netAmount - discount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            ' Tax is computed again on the rounded base, so the total can drift from the gross
            ' amount. Continuing the example, 95.45 × 0.10 = 9.545 rounds to 9.55 and the total is
            ' 105.00; but 0.05 at a rate of 10 gives a base of 0.05, tax 0.005 rounded to 0.01,
            ' and a total of 0.06.
            taxAmount = Math.Round(afterDiscount * (taxRate / 100D), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            totalAmount = Math.Round(afterDiscount + taxAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

            ' After the gross amount come net, tax, total, discount rate and discount, each
            ' formatted with NormalizeDecimalPoint.
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(netAmount))
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxAmount))
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(totalAmount))
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(discountRate))
            sql = sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(discount))
            ' The note is escaped and quoted when it is not empty; otherwise a different literal
            ' is written.
            sql = sql + (CallerVerifier.GetString2(-1144066343) & IIf(note.Length > 0, CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(note) & CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)))
            ' The closing text embeds ExportFolderName when settled and a fixed text otherwise,
            ' the same choice as each row's last statement.
            sql = sql + (CallerVerifier.GetString2(-1144209865) & IIf(isSettled, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262))

            Return sql

            ''
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Finds the template row for one code by setting a filter on the table's default view and
    ''' copying the matching rows with ToTable. The row returned belongs to that copy, not to the
    ''' template. The filter stays on the shared view after the call, and the next call replaces it.
    ''' </summary>
    Private Function FindRow(ByVal table As DataTable, ByVal id As Integer) As DataRow
        Try
            Dim view As DataView = table.DefaultView
            view.RowFilter = CallerVerifier.GetString2(-1144296254) & CStr(id) & CallerVerifier.GetString2(-1144100262)
            ' When no row matches, Rows(0) throws; the catch then shows the code and the error and
            ' returns Nothing, which the posting loop treats as a reason to roll back.
            Dim row As DataRow = view.ToTable().Rows(0)
            If row Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Maaf Terdapat kesalahan Proses pada baris yang ke : {0} Pada Tabel sementara"), id), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If

            Return row

            ''
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296336)), id, vbCrLf, ex.Message.ToString), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fetches the account row for a relation id. The query, which includes
    ''' MainMenuHelper.EditionName and the id, is built in the shared DataAccess.ControlTypeName and
    ''' overwrites whatever an earlier caller left there.
    ''' </summary>
    Private Function GetAccountRow(ByVal id As Integer) As DataRow
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144355791) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144355367) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144355453) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142555575) & id.ToString
            Dim table As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1142555631))
            ' Only the first row is used. An empty result throws here, and the catch shows a
            ' message and returns Nothing.
            Dim row As DataRow = table.Rows(0)
            If row Is Nothing Then
                Return Nothing
            End If

            Return row

            ''
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142555155)) & vbCrLf & ex.Message.ToString, TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Hides the first column of the search grid each time its popup opens; any error is ignored.
    ''' </summary>
    Private Sub Cmb_Cari_Suplier_Popup(sender As Object, e As EventArgs) Handles Cmb_Cari_Suplier.Popup
        Try
            CType(Cmb_Cari_Suplier.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens a filtered report for the selected warehouse. The title joins a translated label, a
    ''' separator and the warehouse text. Without a warehouse an error message is shown; exceptions
    ''' are ignored.
    ''' </summary>
    Private Sub cmd_hapus_relasi_Click(sender As Object, e As EventArgs) Handles cmd_hapus_relasi.Click
        Try
            If GridHelper.ValidateLookUpEdit(lookgudang, String.Empty, False, False) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144906140) & lookgudang.EditValue & CallerVerifier.GetString2(-1144100262)
                FormLauncher.OpenFilteredReportWithWait(Me, String.Empty, TranslationModule.Translate("Hapus Kode Pembelian BB") & CallerVerifier.GetString2(-1144118488) & lookgudang.Text, DataAccess.ControlTypeName, False, False, False, False)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144906150)), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cmb_Cari_Pembelian_BahanBaku_Popup(sender As Object, e As EventArgs) Handles Cmb_Cari_Pembelian_BahanBaku.Popup
        Try
            CType(Cmb_Cari_Pembelian_BahanBaku.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' F9 shows, as information, the same message Load uses when feature 212 is not allowed, with
    ''' that number appended.
    ''' </summary>
    Private Sub BatchPostingForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Maaf Anda Perlu Untuk Membuat Gudang Terlebih Dahulu") & CStr(212), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Fills txt_akumulasi_ppn and refnumeric from the selected supplier relation; cmd_tambah later
    ''' uses them as that relation's journal description and amount. The query embeds _caption, or a
    ''' fixed text when _caption is empty, together with the selected id.
    ''' </summary>
    Private Sub Cmb_Cari_Suplier_EditValueChanged(sender As Object, e As EventArgs) Handles Cmb_Cari_Suplier.EditValueChanged
        Try
            If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Suplier, String.Empty, False, False) Then
                _sql = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144295984) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296059) & IIf(_caption.Length > 0, _caption, CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296089) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144295714) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027626), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1142555220) & CallerVerifier.GetString2(-1144295808) & Cmb_Cari_Suplier.EditValue.ToString & CallerVerifier.GetString2(-1144100262)

                ' The provider is chosen by IsDirty, as in cmd_tambah. Only the first row is read,
                ' and no row leaves both fields as they were.
                If DataAccess.IsDirty Then
                    Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _sql, True)
                    If reader.HasRows Then
                        reader.Read()
                        txt_akumulasi_ppn.Text = CStr(reader(CallerVerifier.GetString2(-1144295887)))
                        refnumeric.EditValue = reader(CallerVerifier.GetString2(-1143027133))
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _sql, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        txt_akumulasi_ppn.Text = CStr(oleReader(CallerVerifier.GetString2(-1144295887)))
                        refnumeric.EditValue = oleReader(CallerVerifier.GetString2(-1143027133))
                    End If
                    oleReader.Close()
                    oleReader = Nothing
                End If
            Else
                ' Clearing the selection resets the description to empty and the amount to 0.
                txt_akumulasi_ppn.Text = String.Empty
                refnumeric.EditValue = 0R
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142988528) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The same as the supplier handler but for the other relation lookup; it fills txt_baki_pph22
    ''' and LookjmlSatuan2, which feed the second journal line.
    ''' </summary>
    Private Sub Cmb_Cari_Pembelian_BahanBaku_EditValueChanged(sender As Object, e As EventArgs) Handles Cmb_Cari_Pembelian_BahanBaku.EditValueChanged
        Try
            If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Pembelian_BahanBaku, String.Empty, False, False) Then
                _sql = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144295984) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296059) & IIf(_caption.Length > 0, _caption, CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296089) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144295714) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027626), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1142555220) & CallerVerifier.GetString2(-1144295808) & Cmb_Cari_Pembelian_BahanBaku.EditValue.ToString & CallerVerifier.GetString2(-1144100262)

                ' Same reader handling as the supplier handler: first row only, and no row leaves
                ' the fields unchanged.
                If DataAccess.IsDirty Then
                    Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _sql, True)
                    If reader.HasRows Then
                        reader.Read()
                        txt_baki_pph22.Text = CStr(reader(CallerVerifier.GetString2(-1144295887)))
                        LookjmlSatuan2.EditValue = reader(CallerVerifier.GetString2(-1143027133))
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _sql, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        txt_baki_pph22.Text = CStr(oleReader(CallerVerifier.GetString2(-1144295887)))
                        LookjmlSatuan2.EditValue = oleReader(CallerVerifier.GetString2(-1143027133))
                    End If
                    oleReader.Close()
                    oleReader = Nothing
                End If
            Else
                ' Clearing the selection resets the description to empty and the amount to 0.
                txt_baki_pph22.Text = String.Empty
                LookjmlSatuan2.EditValue = 0R
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142988528) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets _caption from _mode and _levelCode. With _mode 0, level 1, 2 or 3 picks a text and any
    ''' other level gives an empty caption. _mode 1 reuses the level 2 text and _mode 2 the level 1
    ''' text, so _mode 0 with level 2 matches _mode 1. Any other _mode leaves _caption unchanged.
    ''' </summary>
    Private Sub ApplyModeCaption()
        Try
            If _mode = 0 Then
                If _levelCode = 1 Then
                    _caption = CallerVerifier.GetString2(-1144232568)
                ElseIf _levelCode = 2 Then
                    _caption = CallerVerifier.GetString2(-1144232649)
                ElseIf _levelCode = 3 Then
                    _caption = CallerVerifier.GetString2(-1144232636)
                Else
                    _caption = String.Empty
                End If
            ElseIf _mode = 1 Then
                _caption = CallerVerifier.GetString2(-1144232649)
            ElseIf _mode = 2 Then
                _caption = CallerVerifier.GetString2(-1144232568)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the level byte for the LookUpEdit1 selection, then calls ApplyModeCaption. The two
    ''' search lookups are not read again here, so their fields keep values found with the old
    ''' _caption until they are reselected.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        Try
            If GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, False) Then
                _sql = CallerVerifier.GetString2(-1144295917) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144295550) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1143738855) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015514), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1143430336) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144293607) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144293151) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144832919) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832846), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1143429905) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)

                If DataAccess.IsDirty Then
                    Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _sql, True)
                    If reader.HasRows Then
                        reader.Read()
                        _levelCode = CByte(reader(CallerVerifier.GetString2(-1144295311)))
                    Else
                        ' With no matching row the message is shown and the method exits before
                        ' ApplyModeCaption, so _levelCode and _caption keep their previous values.
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        reader.Close()
                        Exit Sub
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _sql, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        _levelCode = CByte(oleReader(CallerVerifier.GetString2(-1144295311)))
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate("~ Pemberitahuan ~"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        oleReader.Close()
                        Exit Sub
                    End If
                    oleReader.Close()
                    oleReader = Nothing
                End If
                ' Runs only after a level was read; a cleared selection changes neither _levelCode
                ' nor _caption.
                ApplyModeCaption()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142988528) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the repository grid for the selected supplier relation id; with nothing selected,
    ''' nothing happens.
    ''' </summary>
    Private Sub cmd_tambah_pph22_oleh_Click(sender As Object, e As EventArgs) Handles cmd_tambah_pph22_oleh.Click
        If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Suplier, String.Empty, False, False) Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(Cmb_Cari_Suplier.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Opens the repository grid for the other relation's selected id; with nothing selected,
    ''' nothing happens.
    ''' </summary>
    Private Sub Cmd_cek_harga_Click(sender As Object, e As EventArgs) Handles Cmd_cek_harga.Click
        If GridHelper.ValidateSearchLookUpEdit(Cmb_Cari_Pembelian_BahanBaku, String.Empty, False, False) Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(Cmb_Cari_Pembelian_BahanBaku.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub Cmd_intgritas_Click(sender As Object, e As EventArgs) Handles Cmd_intgritas.Click
        ' Opens the selected-item form for LookUpEdit1's current selection.
        FormLauncher.OpenSelectedItemForm(LookUpEdit1)
    End Sub

    Private Sub cmd_cetak_Click(sender As Object, e As EventArgs) Handles cmd_cetak.Click
        ' The cmd_cetak button itself is passed to the dialog; cmd_tambah later reads this
        ' button's Tag and TabIndex as the code list and selection mode.
        Dim selectionForm As SelectionForm3 = New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, cmd_cetak, TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)), Nothing)
        MyBase.AddOwnedForm(selectionForm)
        ' The dialog is owned by this form and modal, so posting cannot start while it is open.
        selectionForm.ShowDialog()
    End Sub

    Private Sub cmd_tambah_relasi_Click(sender As Object, e As EventArgs) Handles cmd_tambah_relasi.Click
        ' Opens a print preview with a fixed report name and no filter.
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), String.Empty, False, False, False, False, True)
    End Sub

End Class
