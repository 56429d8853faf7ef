' Runs a bulk job over two id lists: for each source id it runs one statement and reads back a key
' (documentKey), then runs one statement per destination id. Each destination's quantity is priced
' with the PercentEdit percentage, the ReservePercentEdit percentage and a tax rate looked up for
' that destination. Load binds the lookups and sets defaults. CloseButton_Click checks both picks
' and asks for confirmation, then ProcessBatch validates and does all the work inside one
' transaction on either a SqlClient or an OleDb connection, committing only after both loops
' finish. Keys read back are gathered in createdKeys and, after commit, joined into
' createdKeyList, which ResultButton_Click uses to open a report preview; the other fields are
' scratch state reused within one ProcessBatch run.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' All selection state lives in the Tag of SourcePickButton and DestinationPickButton. Load resets
''' both to an empty string and CloseButton_Click splits them on commas, so anything that fills them
''' must store a comma-separated list of integer ids.
''' </summary>
Public Class BatchImportForm
    ''' <summary>
    ''' Destination ids split from DestinationPickButton.Tag. ProcessBatch walks them once per
    ''' source id, so 3 sources and 4 destinations run the per-destination statement 12 times.
    ''' </summary>
    Dim destinationItems() As String
    ''' <summary>
    ''' Source ids split from SourcePickButton.Tag. Each entry must parse as an Integer in
    ''' ProcessBatch, otherwise the CType conversion throws and the whole transaction is rolled
    ''' back.
    ''' </summary>
    Dim sourceItems() As String
    ''' <summary>
    ''' Scratch text for the command about to run. It is overwritten before almost every
    ''' ExecuteScalar or ExecuteNonQuery, so after a call it only reflects the last statement built.
    ''' </summary>
    Dim sqlText As String
    ''' <summary>
    ''' Built piece by piece for each destination id, starting from documentKey and the destination
    ''' id and then appending looked-up values and computed amounts in a fixed order. Inserting or
    ''' moving a piece shifts every value after it.
    ''' </summary>
    Dim updateSql As String
    ''' <summary>
    ''' Read once per run from the resolved book, before the loops. autoNumber decides whether a
    ''' running number is read for each source item and embedded in the statement run after its
    ''' lines; discountFlag picks between two alternatives in the per-destination and closing
    ''' statements.
    ''' </summary>
    Dim autoNumber As Boolean
    Dim discountFlag As Boolean
    ''' <summary>
    ''' Read for the book at the start of a run and embedded, quote-escaped, in each source item's
    ''' statement. It is cleared whenever autoNumber is False, so in that mode the statement always
    ''' receives an empty value here.
    ''' </summary>
    Dim countText As String
    ''' <summary>
    ''' Read back right after each source item's statement. A value of 0 or less stops the run with
    ''' a message, while a positive value is added to createdKeys and embedded in every follow-up
    ''' statement for that item.
    ''' </summary>
    Dim documentKey As Integer
    ''' <summary>
    ''' Resolved from the source selector at the start of a run. If the lookup yields 0 or no row,
    ''' the selector's own value is used instead, so bookCode never keeps that 0 result.
    ''' </summary>
    Dim bookCode As Integer
    ''' <summary>
    ''' Keys read back in the current run, cleared at the start of ProcessBatch. It is filled before
    ''' commit, so after a rollback it can still hold keys from the failed run; createdKeyList, by
    ''' contrast, is only set after a successful commit.
    ''' </summary>
    Dim createdKeys As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Joined form of createdKeys, produced only after Commit succeeds. ResultButton_Click treats
    ''' an empty value as nothing to preview.
    ''' </summary>
    Dim createdKeyList As String = String.Empty

    Private Sub DestinationPickButton_Click(sender As Object, e As EventArgs) Handles DestinationPickButton.Click
        ' Opens the destination picker modally, passing this button and the same caption text that
        ' Load gives it. CloseButton_Click later reads the choice back from this button's Tag.
        Dim selector As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Me.DestinationPickButton, "ัCC :")
        ' Making the picker an owned form keeps it above this form while the dialog is open.
        Me.AddOwnedForm(selector)
        selector.ShowDialog()
    End Sub

    Private Sub BatchImportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup runs in a fixed order: the concurrent-use check comes first, then the wait form is
        ' shown, then the dates, the two pick buttons and the lookups are set up. An exception at
        ' any step jumps to the Catch, so lookups bound after the failing step stay unbound. The
        ' Finally still translates the form and closes the wait form.
        Try
            ' เช็ค license พร้อมกัน
            If Not MainMenuHelper.IsFeatureAllowed(150, "สร้างใบแลกเปลี่ยน(แยกที่ใบเสนอ)") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                ' The 150 in the message is the same number passed to IsFeatureAllowed, so the two
                ' must change together.
                XtraMessageBox.Show(TranslationModule.Translate("จำนวนเครื่องที่เปิดใช้งานโปรแกรมพร้อมกันเกินที่กำหนด ") & 150 & " เครื่อง " & AppHelper.AppInfo, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The wait form stays up while the lookups load. The Finally block closes it even when
            ' a binding throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Both dates default to today, giving a one-day range that ProcessBatch embeds in
            ' every source item's statement.
            Me.StartDateEdit.DateTime = Today
            Me.EndDateEdit.DateTime = Today
            ' The caption is the translated label plus a fixed suffix. An empty Tag together with
            ' TabIndex 1 is what CloseButton_Click treats as nothing picked yet.
            Me.SourcePickButton.Text = TranslationModule.Translate("หัวเรื่อง :") & CallerVerifier.GetString2(-1144246595)
            Me.SourcePickButton.Tag = String.Empty
            Me.SourcePickButton.TabIndex = 1

            ' Same reset as the source button. CloseButton_Click will not continue until both tags
            ' are non-empty.
            Me.DestinationPickButton.Text = TranslationModule.Translate("ัCC :") & CallerVerifier.GetString2(-1144246595)
            Me.DestinationPickButton.Tag = String.Empty
            Me.DestinationPickButton.TabIndex = 1

            ' Each lookup keeps the query text it is bound from in its own Tag, assembled from
            ' fixed pieces around DataAccess.FormatLabelText, and BindLookUpFromFile receives that
            ' Tag. The trailing 12 is passed the same way to every lookup here.
            Me.SourceSelector.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(Me.SourceSelector, Me.SourceSelector.Tag, "รหัส", "เลือกประเภท", String.Empty, False, 12)
            ' The selector's starting value comes from a stored lookup rather than a fixed id.
            ' ValidateInput checks it through GridHelper.ValidateLookUpEdit before any work is
            ' done.
            Me.SourceSelector.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144451123))

            ' The label pieces of this list are translated before being joined. Its value drives
            ' GetSourceColumn, and the default 2 set below maps to Pcb.
            Me.ModeLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144794191)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143438858)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143438913)) & CallerVerifier.GetString2(-1144944424)
            GridHelper.BindLookUpFromFile(Me.ModeLookUp, Me.ModeLookUp.Tag, "รหัส", "สถานที่", String.Empty, False, 12)
            Me.ModeLookUp.EditValue = 2

            ' Starts at a Double zero, so ProcessBatch's formula leaves amount equal to quantity
            ' until the user enters a percentage.
            Me.PercentEdit.EditValue = 0R

            Me.NameLookUp.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(Me.NameLookUp, Me.NameLookUp.Tag, "รหัส", "เหตุผล :", String.Empty, False, 12)

            Me.ListLookUp.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(Me.ListLookUp, Me.ListLookUp.Tag, "รหัส", "เล่มที่ [F5] :", String.Empty, False, 12)
            ' A non-empty stored value is parsed as an Integer and preselects the book list. A
            ' non-numeric stored value makes Integer.Parse throw, which the Catch reports and
            ' which also skips the DestinationLookUp binding below.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then Me.ListLookUp.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value))

            ' This lookup passes a second argument to FormatLabelText and a non-empty fifth
            ' argument to BindLookUpFromFile, where the lookups above pass String.Empty.
            Me.DestinationLookUp.Tag = CallerVerifier.GetString2(-1143635169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(Me.DestinationLookUp, Me.DestinationLookUp.Tag, "รหัส", "ชื่อใบเสนอ", "สถานะ", False, 12)

        Catch ex As Exception
            ' Setup errors are only reported. The form stays open with whatever was bound before
            ' the failure.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally, so the form is translated whether or not setup failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the mode lookup to the column name used in the per-destination quantity query: 1 gives
    ''' Sumnum, 2 gives Pcb, 3 gives Psb, and any other value gives Pcb. An empty value compares as
    ''' 0 and lands on Pcb. A value that cannot be compared with an Integer throws and falls back to
    ''' Sumnum instead.
    ''' </summary>
    Private Function GetSourceColumn() As String
        Try
            Select Case Me.ModeLookUp.EditValue
                Case 1 : Return "Sumnum"
                Case 2 : Return "Pcb"
                Case 3 : Return "Psb"
                Case Else : Return "Pcb"
            End Select
        Catch
            Return "Sumnum"
        End Try
    End Function

    ''' <summary>
    ''' This handler starts the batch. It checks preview mode and both selections, splits the two
    ''' tags into sourceItems and destinationItems, asks for confirmation showing both counts, and
    ''' calls ProcessBatch only when the answer is Yes.
    ''' </summary>
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Try
            ' When the element of FormLauncher.CodeChars at index 1 is "0", the page is treated as
            ' view-only and nothing is processed.
            If FormLauncher.CodeChars(1) = "0" Then
                XtraMessageBox.Show(TranslationModule.Translate("ไม่สามารถบันทึกข้อมูลหน้านี้ได้เนื่องจากใช้สำหรับดูตัวอย่าง"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf Me.SourcePickButton.Tag.ToString.Length = 0 And Me.SourcePickButton.TabIndex = 1 Then
                ' Each condition uses And, which evaluates both sides, so Tag must never be
                ' Nothing here; Load guarantees this by setting it to String.Empty.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("กรุณาเลือกประเภท"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            ElseIf Me.DestinationPickButton.Tag.ToString.Length = 0 And Me.DestinationPickButton.TabIndex = 1 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("กรุณาเลือกประเภทใบเสนอ"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Splits on a comma, so a Tag of "12,15,20" gives three ids. An empty Tag would give
            ' one empty element rather than none, but for buttons still marked with TabIndex 1 the
            ' checks above have already stopped that case.
            Me.sourceItems = Me.SourcePickButton.Tag.ToString.Split(",")
            Me.destinationItems = Me.DestinationPickButton.Tag.ToString.Split(",")
            ' The prompt shows the two counts, for example 3 and 4. The default is the second
            ' button (No), so pressing Enter does not start the run, and both No and Cancel leave
            ' everything unchanged.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("คุณต้องการบันทึก ประเภท <color=blue><b>{0} รายการ</b></color> <br>และ ใบเสนอ <color=blue><b>{1} รายการ</b></color> ใช่ไหม?"), Me.sourceItems.Length, Me.destinationItems.Length), TranslationModule.Translate("ยืนยันการทำรายการ"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' ProcessBatch shows its own error messages and returns False on failure. Only a
                ' successful run reaches the reminder, the main grid filter restore and the
                ' repaint.
                If Me.ProcessBatch() Then
                    XtraMessageBox.Show(TranslationModule.Translate("อย่าลืมยืนยันอนุมัติข้อมูลที่สร้าง เพื่อนำเอกสารที่ทำรายการไปใช้ต่อไป"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Only touches the main grid form when ServiceRegistry returns one, reapplying
                    ' its filter state through RestoreFilterState.
                    If Not ServiceRegistry.GetMainGridForm() Is Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
                    Me.Refresh()
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure, showing one message and
    ''' returning False; it returns True only when all seven checks pass. Any exception, such as
    ''' sourceItems still being Nothing, is swallowed and returns False without a message.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' เช็คก่อนว่า Check UI ผ่านไหม
            '########################################################################################################

            If Not GridHelper.ValidateLookUpEdit(Me.SourceSelector, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("ระบุพนักงาน"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(Me.ModeLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("ระบุรหัสลูกหนี้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' IsDate only checks that each value converts to a date. The two dates are not
            ' compared, so an end date earlier than the start date passes.
            If IsDate(Me.StartDateEdit.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("วันที่เริ่มต้นไม่ถูกต้อง"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If IsDate(Me.EndDateEdit.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("วันที่สิ้นสุดไม่ถูกต้อง"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(Me.ListLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("ระบุเล่ม"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Me.sourceItems.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("ระบุข้อมูลประเภท"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Me.destinationItems.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("ระบุข้อมูลใบเสนอ"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the whole batch in one transaction and returns True once Commit succeeds. Both branches
    ''' follow the same steps: read the book settings, then for each source id check it, take a
    ''' running number, run one statement and read back documentKey. Next, for each destination id,
    ''' look up the quantity, item code, line values and tax rate and run the built updateSql, then
    ''' run the closing statements for that key. Progress controls are updated synchronously as it
    ''' goes.
    ''' </summary>
    Private Function ProcessBatch() As Boolean
        Try
            ' เช็คก่อนว่า Check UI ผ่านไหม

            If Not DataAccess2.CheckNotLocked() Then Return False
            ' The lock check and validation run before any connection is opened, so a failure here
            ' leaves no transaction to end.
            If Not Me.ValidateInput Then Return False

            ' Code Process
            '########################################################################################################
            Dim reservePercent As Decimal = Convert.ToDecimal(Me.ReservePercentEdit.Text)

            ' reservePercent is parsed from the edit's text just above. Empty or non-numeric text
            ' throws there and is reported by the outermost Catch before any connection exists.
            ' The five amounts below are reassigned for every destination line and carry no totals
            ' across lines.
            Dim baseAmount As Decimal = 0
            Dim reserveAmount As Decimal = 0
            Dim netAmount As Decimal = 0
            Dim taxAmount As Decimal = 0
            Dim totalAmount As Decimal = 0
            ' User code and name are read once per run and embedded, quote-escaped, in every
            ' source item's statement.
            Dim userCode As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim userName As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
            ' Holds the number taken for the current source item, so the statement run after that
            ' item's lines embeds the same number.
            Dim runningNo As Integer = 0
            ' Both are reset so keys from an earlier run never reach this run's report or sync.
            createdKeys.Clear()
            createdKeyList = String.Empty
            ' The True branch uses SqlClient with DataAccess.ConnectionString. The Else branch
            ' uses OleDb with DataAccess2.ConnectionString and its own statement texts.
            If DataAccess.IsDirty Then ' Sqlserver
                Dim conn As SqlConnection = New SqlConnection(DataAccess.ConnectionString)
                Dim cmd As New SqlCommand
                Dim transaction As SqlTransaction
                If conn.State = ConnectionState.Closed Then conn.Open()
                ' Every command in this branch goes through cmd on this one transaction, so all
                ' statements of the run commit or roll back together.
                transaction = conn.BeginTransaction(IsolationLevel.ReadUncommitted)
                cmd.Connection = conn
                cmd.Transaction = transaction
                Try
                    ' #####################################################

                    ' แสดง Process bar
                    PrimaryProgressBar.Properties.Step = 1
                    PrimaryProgressBar.Properties.PercentView = True
                    ' The primary bar counts source items and the secondary bar counts
                    ' destinations for the current source item. With Step 1 and these maxima, each
                    ' PerformStep is one item; for example, 2 of 4 destinations shows 50%.
                    PrimaryProgressBar.Properties.Maximum = Me.sourceItems.Length
                    PrimaryProgressBar.Properties.Minimum = 0
                    PrimaryProgressBar.EditValue = 0
                    Me.TotalCountEdit.EditValue = 0
                    PrimaryProgressBar.Update()

                    ' แสดง Process bar
                    SecondaryProgressBar.Properties.Step = 1
                    SecondaryProgressBar.Properties.PercentView = True
                    SecondaryProgressBar.Properties.Maximum = Me.destinationItems.Length
                    SecondaryProgressBar.Properties.Minimum = 0
                    SecondaryProgressBar.EditValue = 0
                    Me.SecondaryCountEdit.EditValue = 0
                    SecondaryProgressBar.Update()

                    ' Repaints so the reset bars and counters appear before the loop starts. The
                    ' loop runs on the UI thread, which is why each step calls Update or Refresh
                    ' explicitly.
                    Me.Refresh()
                    Me.sqlText = CallerVerifier.GetString2(-1144355073) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    ' No row converts to 0 here. With a 0 result and a selector value of 7,
                    ' bookCode becomes 7.
                    Me.bookCode = cmd.ExecuteScalar()
                    If Me.bookCode = 0 Then
                        Me.bookCode = Me.SourceSelector.EditValue
                    End If

                    Me.sqlText = CallerVerifier.GetString2(-1144355187) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    ' These three reads depend on bookCode and must stay after it. Their results
                    ' stay fixed for every source item of the run, except countText, which is
                    ' cleared when autoNumber is False.
                    Me.countText = cmd.ExecuteScalar()
                    Me.sqlText = CallerVerifier.GetString2(-1144355260) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    Me.autoNumber = cmd.ExecuteScalar()
                    Me.sqlText = CallerVerifier.GetString2(-1144355303) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    Me.discountFlag = cmd.ExecuteScalar()

                    For i As Integer = 0 To Me.sourceItems.Length - 1
                        Me.PrimaryProgressBar.PerformStep()
                        Me.PrimaryProgressBar.Update()

                        ' Shows the 1-based position of the current source item, so the third item
                        ' shows 3.
                        Me.TotalCountEdit.EditValue = i + 1
                        Me.TotalCountEdit.Refresh()

                        Dim sourceId As Integer
                        ' Each id from the Tag must be an integer string. A value such as "A1"
                        ' throws here, and the outer Catch rolls back the whole run.
                        sourceId = CType(Me.sourceItems(i), Integer)
                        Me.sqlText = CallerVerifier.GetString2(-1143390586) & sourceId.ToString & CallerVerifier.GetString2(-1144253922)
                        Dim chk As Integer
                        ' If the check query throws, chk is still 0 and the Catch stops the run
                        ' with a rollback. A result of 0 or no row is handled the same way on the
                        ' next check. A non-zero chk is later embedded in the item's statement.
                        Try
                            cmd.CommandText = Me.sqlText
                            chk = cmd.ExecuteScalar()
                        Catch
                            If chk = 0 Then XtraMessageBox.Show(String.Format(TranslationModule.Translate("ใบเสนอ {0} ไม่มีอยู่ในระบบ"), sourceId), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error) : transaction.Rollback() : Return False
                        End Try

                        If chk = 0 Then XtraMessageBox.Show(String.Format(TranslationModule.Translate("ใบเสนอ {0} ไม่มีอยู่ในระบบ"), sourceId), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error) : transaction.Rollback() : Return False
                        ' With autoNumber on, the running number is the stored value plus 1, so 41
                        ' gives 42. It is read fresh inside the same transaction for each source
                        ' item.
                        If Me.autoNumber Then
                            Me.sqlText = CallerVerifier.GetString2(-1144354656) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            runningNo = cmd.ExecuteScalar()
                            runningNo = runningNo + 1
                        Else
                            ' With autoNumber off, countText is cleared and runningNo is 0. That
                            ' makes the statement below substitute a fixed text for the number.
                            Me.countText = String.Empty
                            runningNo = 0
                        End If

                        Me.sqlText = CallerVerifier.GetString2(-1144354850) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = Me.sqlText
                        ' A 0 or missing result is replaced in the statement by the same fixed
                        ' text used for a missing running number.
                        Dim groupRef As Integer = cmd.ExecuteScalar()

                        Dim nameValue, destinationValue As String

                        ' Both lookups are optional. When NameLookUp or DestinationLookUp fails
                        ' ValidateLookUpEdit, a fixed text is used instead, so leaving them empty
                        ' does not stop the run.
                        If GridHelper.ValidateLookUpEdit(Me.NameLookUp, String.Empty, False, False) Then
                            nameValue = Me.NameLookUp.EditValue.ToString
                        Else
                            nameValue = CallerVerifier.GetString2(-1144224437)
                        End If

                        If GridHelper.ValidateLookUpEdit(Me.DestinationLookUp, String.Empty, False, False) Then
                            destinationValue = Me.DestinationLookUp.EditValue.ToString
                        Else
                            destinationValue = CallerVerifier.GetString2(-1144224437)
                        End If

                        ' Values are concatenated in this order: source id, chk, selector value,
                        ' escaped countText, running number, start and end dates, time of day,
                        ' escaped user code and name, groupRef, book list value, name value and
                        ' destination value. Dates pass through QuoteWithSuffix here; the other
                        ' lookup and numeric values go in as their text.
                        Me.sqlText = CallerVerifier.GetString2(-1142526972) & sourceId.ToString & CallerVerifier.GetString2(-1144066343) & chk.ToString & CallerVerifier.GetString2(-1144120393) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(Me.countText) & CallerVerifier.GetString2(-1144016215) _
                                    & IIf(runningNo = 0, CallerVerifier.GetString2(-1144224437), runningNo.ToString) & CallerVerifier.GetString2(-1144120393) & AppHelper.QuoteWithSuffix(Me.StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(Me.EndDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.GetTimeOfDayText() _
                                    & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(userCode) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(userName) & CallerVerifier.GetString2(-1144016215) & IIf(groupRef = 0, CallerVerifier.GetString2(-1144224437), groupRef.ToString) _
                                    & CallerVerifier.GetString2(-1144066343) & Me.ListLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & nameValue & CallerVerifier.GetString2(-1144066343) & destinationValue & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143117792)
                        cmd.CommandText = Me.sqlText
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' A fixed statement runs right after the previous one on the same
                        ' connection and transaction. Its result becomes documentKey for this
                        ' source item.
                        Me.documentKey = cmd.ExecuteScalar()
                        ' The secondary bar restarts at 0 for each source item, because its
                        ' maximum is the destination count.
                        Me.SecondaryProgressBar.EditValue = 0

                        ' A key of 0 or less ends the run with a message and False before any
                        ' destination statement is run for this item.
                        If Me.documentKey > 0 Then
                            createdKeys.Add(Me.documentKey)
                            For w As Integer = 0 To Me.destinationItems.Length - 1
                                Me.SecondaryProgressBar.PerformStep()
                                Me.SecondaryProgressBar.Update()

                                Me.SecondaryCountEdit.EditValue = w + 1
                                Me.SecondaryCountEdit.Refresh()

                                ' The quantity query embeds the column chosen by GetSourceColumn
                                ' and the destination id; with the default mode 2 that column is
                                ' Pcb. No row converts to a quantity of 0.
                                Me.sqlText = CallerVerifier.GetString2(-1143436707) & Me.GetSourceColumn() & CallerVerifier.GetString2(-1143436738) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                Dim quantity As Decimal = cmd.ExecuteScalar()
                                ' Starts with documentKey and the destination id and grows by one
                                ' piece per lookup below. It only runs at the end of this
                                ' iteration, so a failure in any lookup leaves it unexecuted.
                                Me.updateSql = CallerVerifier.GetString2(-1143436315) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144066343) & Me.destinationItems(w)
                                Me.sqlText = CallerVerifier.GetString2(-1143436487) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                ' The item code is escaped before it is appended. It also names
                                ' the item in the message if the next lookup fails.
                                Dim itemCode As String = cmd.ExecuteScalar()
                                Me.updateSql &= CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(itemCode) & CallerVerifier.GetString2(-1144101247)
                                Me.sqlText = CallerVerifier.GetString2(-1143436060) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                Dim lineNo As Integer
                                ' A failure reading this value shows which item code was being
                                ' processed, then rethrows so the outer Catch rolls back the whole
                                ' batch.
                                Try
                                    lineNo = cmd.ExecuteScalar()
                                    Me.updateSql &= CallerVerifier.GetString2(-1144066343) & lineNo.ToString
                                Catch
                                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("คู่ค้า {0} มีปัญหาบางประการไม่สามารถทำรายการได้"), itemCode), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Throw
                                End Try

                                ' The second value reuses lineNo, and a 0 or missing result is
                                ' written as the fixed text instead of 0. Errors show a timed
                                ' alert with 10000 as its duration argument, then rethrow.
                                Try
                                    Me.sqlText = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143436126) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                    cmd.CommandText = Me.sqlText
                                    lineNo = cmd.ExecuteScalar()
                                    Me.updateSql += CallerVerifier.GetString2(-1144066343) & IIf(lineNo = 0, CallerVerifier.GetString2(-1144224437), lineNo.ToString)
                                Catch ex As Exception
                                    GridHelper.ShowTimedAlert("ส่วนลคท้ายบิล" & ex.Message.ToString, 10000)
                                    Throw
                                End Try

                                Me.sqlText = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                ' The tax lookup embeds MainMenuHelper.EditionName and the
                                ' destination id. No row converts to 0, which adds no tax.
                                Dim taxRate As Decimal = cmd.ExecuteScalar()
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxRate))

                                Me.updateSql &= CallerVerifier.GetString2(-1144129908)
                                ' Amount is the quantity raised by the PercentEdit percentage:
                                ' quantity 200 with 10 gives 200 + 200 * 10 / 100 = 220.
                                ' amountWithTax adds the tax rate on top, so with 7 it is 220 +
                                ' 15.4 = 235.4. Neither value is rounded.
                                Dim amount As Decimal = quantity + (quantity * Me.PercentEdit.EditValue / 100)

                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(amount))
                                Dim amountWithTax As Decimal = amount + (amount * taxRate / 100)
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(amountWithTax))

                                ' These figures are rounded to FormLauncher.RoundingDigits, with
                                ' halves away from zero. Continuing the example with
                                ' reservePercent 3 and 2 digits: reserveAmount is 6.6, netAmount
                                ' is 213.4, taxAmount is 14.938 rounded to 14.94, and totalAmount
                                ' is 228.34. Tax here is taken on the net after the reserve,
                                ' unlike amountWithTax above.
                                baseAmount = amount
                                reserveAmount = Math.Round(baseAmount * (reservePercent / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                netAmount = Math.Round(baseAmount - reserveAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                taxAmount = Math.Round(netAmount * (taxRate / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                totalAmount = Math.Round(netAmount + taxAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                                ' Appended after the two unrounded amounts in this order: base,
                                ' tax, total, reservePercent and reserveAmount. Each passes
                                ' through NormalizeDecimalPoint, so the decimal point does not
                                ' depend on the machine's culture.
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(baseAmount))
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxAmount))
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(totalAmount))

                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(reservePercent))
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(reserveAmount))

                                ' The closing piece depends on discountFlag: True inserts
                                ' DataAccess.ExportFolderName and False a fixed text. Only then is
                                ' the full updateSql run for this destination.
                                Me.updateSql += CallerVerifier.GetString2(-1144209865) & IIf(Me.discountFlag, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.updateSql
                                cmd.ExecuteNonQuery()
                            Next
                            ' Runs only when autoNumber is on and after all lines of the item. It
                            ' embeds this item's runningNo and bookCode before the next item reads
                            ' the number again.
                            If Me.autoNumber Then
                                Me.sqlText = CallerVerifier.GetString2(-1144354519) & runningNo & CallerVerifier.GetString2(-1144354543) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144354075) & runningNo & CallerVerifier.GetString2(-1144354057)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                            End If

                            ' These follow-up statements run once per source item in a fixed
                            ' order. All are keyed by documentKey, and several embed
                            ' FormLauncher.ColorSchemeIndex. They run inside the transaction, so a
                            ' failure in any of them undoes every item of the run, not just this
                            ' one.
                            Me.sqlText = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()

                            Me.sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & Me.documentKey.ToString
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            Me.sqlText = CallerVerifier.GetString2(-1144353112) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144253922)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            Me.sqlText = CallerVerifier.GetString2(-1144352947)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            Me.sqlText = CallerVerifier.GetString2(-1144352362)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            Me.sqlText = CallerVerifier.GetString2(-1144351891) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            ' This extra group runs only when the element of
                            ' FormLauncher.CodeChars at index 1 matches a fixed value. It embeds
                            ' FormLauncher.PendingAmount twice, normalized the same way as the
                            ' line amounts.
                            If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                                Me.sqlText = CallerVerifier.GetString2(-1144351625) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144051193)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                                Me.sqlText = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                                Me.sqlText = CallerVerifier.GetString2(-1144350654) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144350345) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                            End If
                            ' Last statement for the item, again choosing
                            ' DataAccess.ExportFolderName or a fixed text according to
                            ' discountFlag.
                            Me.sqlText = CallerVerifier.GetString2(-1144350035) & IIf(Me.discountFlag, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                        Else
                            ' Reached when the key read back was 0 or less.
                            XtraMessageBox.Show(TranslationModule.Translate("ไม่สามารถทำรายการได้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                    Next

                    ' committed separates failures in Commit from failures after it. Before
                    ' Commit, the transaction is rolled back and False is returned. After it, the
                    ' data stays, ResultButton is still enabled and True is returned even though
                    ' an error message was shown.
                    Dim committed As Boolean = False
                    Try
                        '###########################################################
                        transaction.Commit()
                        committed = True
                        ' createdKeyList is built only here, after Commit. It is what
                        ' ResultButton_Click previews.
                        createdKeyList = GridHelper.JoinIntegerList(createdKeys, CallerVerifier.GetString2(-1144066343), True)

                        ' Sync runs only when the settings key equals 1 and the per-selector query
                        ' returns a non-zero value. Each created key is then sent through
                        ' RemoteSync.UploadRows when DatabaseHelper.StoreSyncTarget is 1, and
                        ' through the other sync call otherwise.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                            Me.sqlText = CallerVerifier.GetString2(-1143406055) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            Dim printFlag As Integer = DataAccess2.ExecuteScalarInt(Me.sqlText)
                            If printFlag <> 0 Then
                                Dim a As Integer
                                For a = 0 To Me.createdKeys.Count - 1
                                    If DatabaseHelper.StoreSyncTarget = 1 Then
                                        RemoteSync.UploadRows(createdKeys(a), 0, False)
                                    Else
                                        WooCommerceSync.UpdateQuantityAsync(createdKeys(a), 0, False, 0)
                                    End If
                                Next
                            End If
                        End If
                        Me.ResultButton.Enabled = True
                        Return True
                    Catch ex As Exception
                        If Not committed Then transaction.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        If committed Then Me.ResultButton.Enabled = True
                        Return committed
                    Finally
                        ' Both this Finally and the outer one close the connection. Closing an
                        ' ADO.NET connection that is already closed has no effect.
                        conn.Close()
                    End Try
                Catch ex As Exception
                    ' Catches any failure from the loops, including rethrown lookup errors and bad
                    ' ids, then rolls back the whole run and returns False.
                    transaction.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                    conn.Close()
                End Try
            Else
                ' Same flow as the SqlClient branch, but with DataAccess2.ConnectionString and its
                ' own statement texts; the differences are noted where they occur.
                Dim conn As OleDbConnection = New OleDbConnection(DataAccess2.ConnectionString)
                Dim cmd As New OleDbCommand
                Dim transaction As OleDbTransaction
                If conn.State = ConnectionState.Closed Then conn.Open()
                transaction = conn.BeginTransaction(IsolationLevel.ReadUncommitted)
                cmd.Connection = conn
                cmd.Transaction = transaction
                Try
                    ' #####################################################

                    ' แสดง Process bar
                    PrimaryProgressBar.Properties.Step = 1
                    PrimaryProgressBar.Properties.PercentView = True
                    PrimaryProgressBar.Properties.Maximum = Me.sourceItems.Length
                    PrimaryProgressBar.Properties.Minimum = 0
                    PrimaryProgressBar.EditValue = 0
                    Me.TotalCountEdit.EditValue = 0
                    PrimaryProgressBar.Update()

                    ' แสดง Process bar
                    SecondaryProgressBar.Properties.Step = 1
                    SecondaryProgressBar.Properties.PercentView = True
                    SecondaryProgressBar.Properties.Maximum = Me.destinationItems.Length
                    SecondaryProgressBar.Properties.Minimum = 0
                    SecondaryProgressBar.EditValue = 0
                    Me.SecondaryCountEdit.EditValue = 0
                    SecondaryProgressBar.Update()

                    Me.Refresh()
                    ' The book lookup uses a different statement text than the SqlClient branch,
                    ' with the same fallback to the selector value when it yields 0.
                    Me.sqlText = CallerVerifier.GetString2(-1144349925) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    Me.bookCode = cmd.ExecuteScalar()
                    If Me.bookCode = 0 Then
                        Me.bookCode = Me.SourceSelector.EditValue
                    End If

                    Me.sqlText = CallerVerifier.GetString2(-1144349518) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    Me.countText = cmd.ExecuteScalar()
                    Me.sqlText = CallerVerifier.GetString2(-1144511328) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    Me.autoNumber = cmd.ExecuteScalar()
                    Me.sqlText = CallerVerifier.GetString2(-1144355303) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = Me.sqlText
                    Me.discountFlag = cmd.ExecuteScalar()

                    For i As Integer = 0 To Me.sourceItems.Length - 1
                        Me.PrimaryProgressBar.PerformStep()
                        Me.PrimaryProgressBar.Update()

                        Me.TotalCountEdit.EditValue = i + 1
                        Me.TotalCountEdit.Refresh()

                        Dim sourceId As Integer
                        sourceId = CType(Me.sourceItems(i), Integer)
                        Me.sqlText = CallerVerifier.GetString2(-1143405608) & sourceId.ToString & CallerVerifier.GetString2(-1144253922)
                        Dim chk As Integer

                        cmd.CommandText = Me.sqlText
                        ' There is no Try around this check here. A failing query goes to the
                        ' outer Catch, which rolls back.
                        chk = cmd.ExecuteScalar()

                        ' Returns without calling Rollback. The Finally closes the connection, and
                        ' closing a connection with an uncommitted transaction discards that
                        ' transaction.
                        If chk = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate("ใบเสนอ {0} ไม่มีอยู่ในระบบ"), sourceId), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                        If Me.autoNumber Then
                            Me.sqlText = CallerVerifier.GetString2(-1144354656) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            runningNo = cmd.ExecuteScalar()
                            runningNo = runningNo + 1
                        Else
                            Me.countText = String.Empty
                            runningNo = 0
                        End If

                        Me.sqlText = CallerVerifier.GetString2(-1143115217) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = Me.sqlText
                        Dim groupRef As Integer = cmd.ExecuteScalar()

                        Dim nameValue, destinationValue As String

                        If GridHelper.ValidateLookUpEdit(Me.NameLookUp, String.Empty, False, False) Then
                            nameValue = Me.NameLookUp.EditValue.ToString
                        Else
                            nameValue = CallerVerifier.GetString2(-1144224437)
                        End If

                        If GridHelper.ValidateLookUpEdit(Me.DestinationLookUp, String.Empty, False, False) Then
                            destinationValue = Me.DestinationLookUp.EditValue.ToString
                        Else
                            destinationValue = CallerVerifier.GetString2(-1144224437)
                        End If

                        ' Same value order as the SqlClient statement, but the dates pass through
                        ' AppHelper.SwapDayMonthFormat between fixed pieces instead of
                        ' QuoteWithSuffix.
                        Me.sqlText = CallerVerifier.GetString2(-1142526628) & sourceId.ToString & CallerVerifier.GetString2(-1144066343) & chk.ToString & CallerVerifier.GetString2(-1144120393) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(Me.countText) & CallerVerifier.GetString2(-1144016215) _
                                    & IIf(runningNo = 0, CallerVerifier.GetString2(-1144224437), runningNo.ToString) & CallerVerifier.GetString2(-1144120393) & CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(Me.StartDateEdit.Text) & CallerVerifier.GetString2(-1143598448) & AppHelper.SwapDayMonthFormat(Me.EndDateEdit.Text) & CallerVerifier.GetString2(-1144349246) & AppHelper.GetTimeOfDayText() _
                                    & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(userCode) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(userName) & CallerVerifier.GetString2(-1144016215) & IIf(groupRef = 0, CallerVerifier.GetString2(-1144224437), groupRef.ToString) _
                                    & CallerVerifier.GetString2(-1144066343) & Me.ListLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & nameValue & CallerVerifier.GetString2(-1144066343) & destinationValue & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143114543)
                        cmd.CommandText = Me.sqlText
                        cmd.ExecuteNonQuery()

                        cmd.CommandText = CallerVerifier.GetString2(-1144202308)
                        ' A different fixed statement from the SqlClient branch supplies
                        ' documentKey here.
                        Me.documentKey = cmd.ExecuteScalar()
                        Me.SecondaryProgressBar.EditValue = 0
                        If Me.documentKey > 0 Then
                            createdKeys.Add(Me.documentKey)
                            For w As Integer = 0 To Me.destinationItems.Length - 1
                                Me.SecondaryProgressBar.PerformStep()
                                Me.SecondaryProgressBar.Update()

                                Me.SecondaryCountEdit.EditValue = w + 1
                                Me.SecondaryCountEdit.Refresh()
                                ' Here the quantity query embeds the GetSourceColumn result twice,
                                ' so both uses see the same mode mapping.
                                Me.sqlText = CallerVerifier.GetString2(-1143434746) & Me.GetSourceColumn() & CallerVerifier.GetString2(-1143434245) & Me.GetSourceColumn() & CallerVerifier.GetString2(-1143434291) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                Dim quantity As Decimal = cmd.ExecuteScalar()
                                Me.updateSql = CallerVerifier.GetString2(-1143436315) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144066343) & Me.destinationItems(w)
                                Me.sqlText = CallerVerifier.GetString2(-1143434314) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                Dim itemCode As String = cmd.ExecuteScalar()
                                ' The item code is appended after a different separator than in
                                ' the SqlClient branch.
                                Me.updateSql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemCode) & CallerVerifier.GetString2(-1144101247)
                                Me.sqlText = CallerVerifier.GetString2(-1143434430) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                Dim lineNo As Integer
                                Try
                                    lineNo = cmd.ExecuteScalar()
                                    Me.updateSql &= CallerVerifier.GetString2(-1144066343) & lineNo.ToString
                                Catch
                                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("คู่ค้า {0} มีปัญหาบางประการไม่สามารถทำรายการได้"), itemCode), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Throw
                                End Try
                                Try
                                    Me.sqlText = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143436126) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                    cmd.CommandText = Me.sqlText
                                    lineNo = cmd.ExecuteScalar()
                                    Me.updateSql += CallerVerifier.GetString2(-1144066343) & IIf(lineNo = 0, CallerVerifier.GetString2(-1144224437), lineNo.ToString)
                                Catch ex As Exception
                                    GridHelper.ShowTimedAlert("ส่วนลคท้ายบิล" & ex.Message.ToString, 10000)
                                    Throw
                                End Try
                                Me.sqlText = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & Me.destinationItems(w) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                Dim taxRate As Decimal = cmd.ExecuteScalar()
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxRate))

                                Me.updateSql &= CallerVerifier.GetString2(-1144129908)
                                Dim amount As Decimal = quantity + (quantity * Me.PercentEdit.EditValue / 100)
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(amount))
                                Dim amountWithTax As Decimal = amount + (amount * taxRate / 100)
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(amountWithTax))

                                baseAmount = amount
                                reserveAmount = Math.Round(baseAmount * (reservePercent / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                netAmount = Math.Round(baseAmount - reserveAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                taxAmount = Math.Round(netAmount * (taxRate / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                totalAmount = Math.Round(netAmount + taxAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(baseAmount))
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxAmount))
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(totalAmount))

                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(reservePercent))
                                Me.updateSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(reserveAmount))

                                ' When discountFlag is True this branch inserts a fixed text,
                                ' where the SqlClient branch uses DataAccess.ExportFolderName.
                                Me.updateSql += CallerVerifier.GetString2(-1144209865) & IIf(Me.discountFlag, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.updateSql
                                cmd.ExecuteNonQuery()
                            Next
                            If Me.autoNumber Then
                                Me.sqlText = CallerVerifier.GetString2(-1144354519) & runningNo & CallerVerifier.GetString2(-1144354543) & Me.bookCode.ToString & CallerVerifier.GetString2(-1144354075) & runningNo & CallerVerifier.GetString2(-1144354057)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                            End If
                            ' The first follow-up statement also embeds a path from
                            ' DataAccess.BuildQualifiedPath between the ColorSchemeIndex values,
                            ' which the SqlClient version does not.
                            Me.sqlText = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()

                            Me.sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & Me.documentKey.ToString
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            Me.sqlText = CallerVerifier.GetString2(-1144299371) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            Me.sqlText = CallerVerifier.GetString2(-1144298779) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            Me.sqlText = CallerVerifier.GetString2(-1144298497) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144153456)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                                Me.sqlText = CallerVerifier.GetString2(-1144298473) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144051193)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                                Me.sqlText = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                                Me.sqlText = CallerVerifier.GetString2(-1144296986) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                                cmd.CommandText = Me.sqlText
                                cmd.ExecuteNonQuery()
                            End If
                            Me.sqlText = CallerVerifier.GetString2(-1144350035) & IIf(Me.discountFlag, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                            ' One more statement keyed by documentKey that the SqlClient branch
                            ' does not run.
                            Me.sqlText = CallerVerifier.GetString2(-1144298284) & Me.documentKey.ToString & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = Me.sqlText
                            cmd.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("ไม่สามารถทำรายการได้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If

                    Next

                    ' Commit handling and the post-commit sync are the same as in the SqlClient
                    ' branch.
                    Dim committed As Boolean = False
                    Try
                        '###########################################################
                        transaction.Commit()
                        committed = True
                        createdKeyList = GridHelper.JoinIntegerList(createdKeys, CallerVerifier.GetString2(-1144066343), True)
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                            Me.sqlText = CallerVerifier.GetString2(-1143114379) & Me.SourceSelector.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            Dim printFlag As Integer = DataAccess2.ExecuteScalarInt(Me.sqlText)
                            If printFlag <> 0 Then
                                Dim a As Integer
                                For a = 0 To Me.createdKeys.Count - 1
                                    If DatabaseHelper.StoreSyncTarget = 1 Then
                                        RemoteSync.UploadRows(createdKeys(a), 0, False)
                                    Else
                                        WooCommerceSync.UpdateQuantityAsync(createdKeys(a), 0, False, 0)
                                    End If
                                Next

                            End If
                        End If
                        Me.ResultButton.Enabled = True
                        Return True
                    Catch ex As Exception
                        If Not committed Then transaction.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        If committed Then Me.ResultButton.Enabled = True
                        Return committed
                    Finally
                        conn.Close()
                    End Try
                Catch ex As Exception
                    transaction.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                    conn.Close()
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the report preview filtered by createdKeyList, placed between two fixed pieces of
    ''' filter text. The list is non-empty only after a committed run, and a later run that fails
    ''' before Commit clears it, so the button then shows the failure message.
    ''' </summary>
    Private Sub ResultButton_Click(sender As Object, e As EventArgs) Handles ResultButton.Click
        Try
            If createdKeyList.Length > 0 Then
                FormLauncher.OpenPrintPreview(Me, String.Empty, "รายงานสถานะ", CallerVerifier.GetString2(-1144295069) & createdKeyList & CallerVerifier.GetString2(-1144100262), False, True, True, False, True)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("ไม่สามารถทำรายการได้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SourcePickButton_Click(sender As Object, e As EventArgs) Handles SourcePickButton.Click
        ' Opens the source picker modally with the same translated caption that Load uses.
        ' CloseButton_Click reads the picked ids back from this button's Tag.
        Dim selector As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Me.SourcePickButton, TranslationModule.Translate("หัวเรื่อง :"), Nothing)
        Me.AddOwnedForm(selector)
        selector.ShowDialog()
    End Sub
End Class
