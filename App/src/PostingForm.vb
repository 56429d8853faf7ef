' Sends issued documents from the ΠΑΡΑΣΤΑΤΙΚΑ table into the registry tables in one of two ways.
' PostRangeButton passes one quoted string per day in the chosen range to
' DataAccess2.RunScriptsWithProgressAndSql. PostAllButton loads the matching rows itself and
' writes one or more registry documents per row, all inside one SQL transaction that the user
' commits or discards at the end. The constructor's id list switches the form into selection mode:
' Load locks the date controls and PostAll filters by those ids instead of by date. PostAll fills
' postedIds and resultIdList, and ShowLogButton only has something to show after a PostAll run has
' committed.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public NotInheritable Class PostingForm
    ''' <summary>
    ''' Identities returned by each successful insert into ΠΑΡΑΣΤΑΤΙΚΑ__ during the current PostAll
    ''' run. The list is cleared at the start of every run. After a commit it is joined into
    ''' resultIdList, and its count is shown on ShowLogButton.
    ''' </summary>
    Dim postedIds As New List(Of Integer)
    ''' <summary>
    ''' Comma-joined list of the posted identities. It is reset to empty at the start of each
    ''' PostAll run and filled only after a commit, so a run that rolls back or is declined leaves
    ''' ShowLogButton with nothing to show.
    ''' </summary>
    Dim resultIdList As String = String.Empty
    ''' <summary>
    ''' Comma-separated document ids handed to the constructor. A non-empty value puts the form into
    ''' selection mode in both Load and PostAll; the default empty string means date-range mode.
    ''' </summary>
    Dim selectedDocumentIds As String

    ''' <summary>
    ''' Stores the optional id list before Load runs. Load and PostAll both read its Length, so the
    ''' empty-string default keeps those checks working when no list is given.
    ''' </summary>
    Public Sub New(Optional documentIds As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        selectedDocumentIds = documentIds
    End Sub

    ''' <summary>
    ''' Starts both date editors at today. OpenDetailsButton is shown only when
    ''' ServiceRegistry.GetGridEditorForm9 returns Nothing. In selection mode the form disables the
    ''' range inputs, so PostAll is the only way to send.
    ''' </summary>
    Private Sub PostingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            StartDateEdit.DateTime = Today
            EndDateEdit.DateTime = Today
            OpenDetailsButton.Visible = ServiceRegistry.GetGridEditorForm9() Is Nothing

            ' The file count in the title is the number of comma-separated pieces, so "5,8,13"
            ' shows 3.
            If selectedDocumentIds.Length > 0 Then
                StartDateEdit.Enabled = False
                EndDateEdit.Enabled = False
                PostRangeButton.Enabled = False
                Me.Text = String.Format("Παραστατικά Έκδοσης προς Μητρώο [Αποστολή επιλεγμένων παραστατικών: {0} αρχεία]", selectedDocumentIds.Split(","c).Length.ToString)
            End If
        Catch ex As Exception
            ' Any failure during setup is reported as a timed alert with 10000 as its duration
            ' argument; the form stays open.
            GridHelper.ShowTimedAlert(("ERROR: ") + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each day button first truncates the value to its date part and then shifts it by one day, so
    ''' a value carrying a time of day becomes midnight of the neighbouring day.
    ''' </summary>
    Private Sub StartPreviousDayButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartPreviousDayButton.Click
        Me.StartDateEdit.DateTime = Me.StartDateEdit.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub StartNextDayButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartNextDayButton.Click
        Me.StartDateEdit.DateTime = Me.StartDateEdit.DateTime.Date.AddDays(1).Date
    End Sub

    ''' <summary>
    ''' Same truncate-then-shift rule as the start buttons, applied to the end date; the two editors
    ''' are moved independently and may cross, which the send handlers then reject.
    ''' </summary>
    Private Sub EndPreviousDayButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndPreviousDayButton.Click
        Me.EndDateEdit.DateTime = Me.EndDateEdit.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub EndNextDayButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndNextDayButton.Click
        Me.EndDateEdit.DateTime = Me.EndDateEdit.DateTime.Date.AddDays(1).Date
    End Sub

    ''' <summary>
    ''' The button is disabled and the status image hidden while the run is in progress. The Finally
    ''' block re-enables the button and shows the image on every path, including the day-count error
    ''' and a declined confirmation.
    ''' </summary>
    Private Sub PostRangeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostRangeButton.Click
        Try
            Me.PostRangeButton.Enabled = False
            StatusImage.Visible = False

            ' The count is inclusive of both ends: equal dates give 0 + 1 = 1 day, and an end date
            ' one day before the start gives -1 + 1 = 0, which is rejected below.
            Dim dayCount As Long = DateDiff(DateInterval.Day, Me.StartDateEdit.DateTime, Me.EndDateEdit.DateTime) + 1

            If dayCount < 1 Then
                XtraMessageBox.Show("Δεν μπορεί η ημερομηνία Έως να είναι πρίν την ημερομηνία Από....", "Ειδοποίηση", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The question defaults to the second button. Only Yes continues; No and Cancel
                ' both end the handler without a message.
                If XtraMessageBox.Show(String.Format("Έχουν βρεθεί {0} ημέρες για αποστολή από {1} έως {2}. Θα συνεχίσω με την αποστολή" + vbNewLine + "(ΠΡΟΣΟΧΗ! Η εντολή αυτή θα αποστείλει ΟΛΑ ΤΑ  παραστατικά στο Μητρώο)" + vbNewLine + vbNewLine + "Να συνεχίσω?", dayCount, Me.StartDateEdit.Text, Me.EndDateEdit.Text), "Ερώτηση", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    MessageList.Items.Clear()
                    MessageList.Items.Insert(0, ("ΕΝΑΡΞΗ ΑΠΟΣΤΟΛΗΣ ΠΑΡΑΣΤΑΤΙΚΩΝ ΚΑΙ ΑΡΧΕΙΩΝ (ΑΔΙΑΦΑΝΕΙΑΣ) ΠΡΟΣ ΜΗΤΡΩΟ. ΠΑΡΑΚΑΛΩ ΠΕΡΙΜΕΝΕΤΕ..."))

                    ' The loop walks from the start through the end date inclusive, adding one
                    ' entry per day, so a three-day range produces three entries.
                    ' currentDate.ToString() uses the current culture's default format before the
                    ' value is wrapped in single quotes.
                    Dim currentDate As Date = Me.StartDateEdit.DateTime
                    Dim dateList As New List(Of String)
                    While currentDate <= Me.EndDateEdit.DateTime
                        dateList.Add(String.Format("'{0}'", AppHelper.QuoteWithSuffix(currentDate.ToString(), String.Empty)))
                        currentDate = currentDate.AddDays(1)
                    End While

                    ' Only a True return refreshes the grid and sets the success image. On False
                    ' the image is not reassigned, so the Finally block shows whatever image was
                    ' last set.
                    If DataAccess2.RunScriptsWithProgressAndSql(Me, dateList, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then
                        If ServiceRegistry.GetGridEditorForm9() IsNot Nothing Then ServiceRegistry.GetGridEditorForm9().RefreshGrid(Nothing, Nothing)
                        StatusImage.Image = ImageResources.GetBitmap1143()
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(("ERROR: ") + ex.Message.ToString(), 10000)
            ' An exception sets the error image, which the Finally block then makes visible.
            StatusImage.Image = ImageResources.BitmapResource005()
        Finally
            Me.PostRangeButton.Enabled = True
            StatusImage.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Checks the date range and then the stored accounting settings in a fixed order, treating 0
    ''' as not configured. The first failing check writes its message at the top of MessageList and
    ''' returns False. If several fields are zero, only the earliest one in this order is reported.
    ''' </summary>
    Private Function ValidateSettings(ByVal settings As PaymentGateway2.AccountingSummary) As Boolean
        Try
            ' Same inclusive day count as PostRange. In selection mode the disabled editors still
            ' hold today's date, so this check passes there.
            Dim dayCount As Long = DateDiff(DateInterval.Day, Me.StartDateEdit.DateTime, Me.EndDateEdit.DateTime) + 1
            If dayCount < 1 Then
                XtraMessageBox.Show("Δεν μπορεί η ημερομηνία Έως να είναι πρίν την ημερομηνία Από....", "Ειδοποίηση", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Validation messages are inserted before PostAll clears MessageList, so they appear
            ' above the lines left from an earlier run.
            If settings.Esodo_ParastatikoId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΒΙΒΛΙΟ ΛΟΓ. ΕΣΟΔΑ"))
                Return False
            End If

            If settings.Esodo_EidosId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΕΙΔΟΣ ΕΙΣΠΡΑΞΗΣ"))
                Return False
            End If

            If settings.Esodo_List1 = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΛΙΣΤΑ 1 ΕΙΔΟΥΣ"))
                Return False
            End If

            If settings.ExodoMeres_ParastatikoId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΜΕΡΗ ΒΙΒΛΙΟ ΛΟΓ. ΕΞΟΔΩΝ"))
                Return False
            End If

            If settings.ExodoMeres_EidosId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΕΙΔΟΣ ΕΙΣΠΡΑΞΗΣ ΜΕΡΗ"))
                Return False
            End If

            If settings.ExodoMeres_List1 = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΛΙΣΤΑ 1 ΜΕΡΗ"))
                Return False
            End If

            If settings.ExodoDian_ParastatikoId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΦΟΡΟΥΣ-ΥΠΕΡ ΒΙΒΛΙΟ ΛΟΓ. ΕΞΟΔΩΝ"))
                Return False
            End If

            If settings.ExodoDian_EidosId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΕΙΔΟΣ ΕΙΣΠΡΑΞΗΣ ΦΟΡΟΥ-ΥΠΕΡ"))
                Return False
            End If

            If settings.ExodoDian_List1 = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΛΙΣΤΑ 1 ΦΟΡΟΥ-ΥΠΕΡ"))
                Return False
            End If

            ' KostosDian is used in PostAll as the multiplier for the tax entry's FpaAxia. With a
            ' zero value that product would always be zero, which is why zero is refused here.
            If settings.KostosDian = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΚΟΣΤΟΣ ΦΟΡΟΥ-ΥΠΕΡ"))
                Return False
            End If

            If settings.ExodoYper_ParastatikoId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΥΠΕΡ ΒΙΒΛΙΟ ΛΟΓ. ΕΞΟΔΩΝ"))
                Return False
            End If

            If settings.ExodoYper_EidosId = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΕΙΔΟΣ ΕΙΣΠΡΑΞΗΣ ΥΠΕΡ"))
                Return False
            End If

            If settings.ExodoYper_List1 = 0 Then
                MessageList.Items.Insert(0, ("ΣΗΜΕΙΩΣΤΕ ΛΙΣΤΑ 1 ΥΠΕΡ"))
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Any exception while reading the settings counts as a failed validation, so PostAll
            ' stops before touching the database.
            GridHelper.ShowTimedAlert(("SYSTEM ERROR: ") + ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Re-renders a comma list as plain invariant-culture integers. Empty pieces are dropped and
    ''' spaces trimmed, so " 12, 007,,30" becomes "12,7,30". A piece that is not an integer throws
    ''' FormatException, and one outside Long throws OverflowException. PostAll lets either reach
    ''' its outermost Catch before any connection is opened.
    ''' </summary>
    Private Function BuildNumericIdList(ByVal ids As String) As String
        Dim values As New List(Of String)
        For Each part As String In ids.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim value As Long = Long.Parse(part.Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture)
            values.Add(value.ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(",", values)
    End Function

    ''' <summary>
    ''' Returns True and logs the row's ΗΜΕΡΟΜΗΝΙΑ and ΑΡΙΘΜΟΣ when the named column holds a value
    ''' greater than zero. The comparison is late-bound on the column's Object value.
    ''' </summary>
    Private Function IsFlagSet(ByVal row As DataRow, ByVal columnName As String) As Boolean
        Try
            If row.Item(columnName) > 0 Then
                MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' / Νούμερο '{1}' ΣΤΕΡΕΙΤΑΙ στοιχείο ΗΜΕΡΗΣΙΟΥ τύπου {2}", row.Item("ΗΜΕΡΟΜΗΝΙΑ"), row.Item("ΑΡΙΘΜΟΣ"), columnName))
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' An error while reading the column, such as a missing column, is reported and returns
            ' True. The row is then treated as flagged and skipped rather than posted.
            GridHelper.ShowTimedAlert(("SYSTEM ERROR: ") + ex.Message.ToString(), 10000)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Loads the unsent documents matching either the selected ids or the date range, asks for
    ''' confirmation, and posts each row inside one transaction shared by three commands. A row may
    ''' produce up to four registry documents, each followed by a ledger posting, a write-back
    ''' UPDATE and an allocation step. Any failure rolls back the entire batch and returns, and a
    ''' final question decides whether to commit. Only after a commit are the identities published
    ''' for ShowLogButton and the registry ids passed to SalesReports.SendTextMessage.
    ''' </summary>
    Private Sub PostAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PostAllButton.Click
        Try
            Me.PostAllButton.Enabled = False
            StatusImage.Visible = False

            ' Settings are loaded and validated before MessageList is cleared, so validation
            ' messages stay visible when the run stops here.
            Dim settings As PaymentGateway2.AccountingSummary = PaymentGateway2.LoadStoredResponse()
            If ValidateSettings(settings) = False Then Return

            MessageList.Items.Clear()
            MessageList.Items.Insert(0, ("ΕΝΑΡΞΗ ΑΠΟΣΤΟΛΗΣ..."))

            ' AppHelper.LastReportPath holds the SQL text of each statement just before it is
            ' assigned to a command. After a failure it therefore still holds the last statement
            ' that was built.
            AppHelper.LastReportPath = "SELECT * FROM ΠΑΡΑΣΤΑΤΙΚΑ"
            ' Both modes require ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ=1, ΙΔΙΟΤΗΤΑ=0 and ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ=0.
            ' Selection mode filters only by the ΕΣΩΤ_ΑΡ list and ignores the dates. Range mode
            ' uses BETWEEN, which includes both end dates.
            If selectedDocumentIds.Length > 0 Then
                AppHelper.LastReportPath &= String.Format(" WHERE ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ=1 AND ΙΔΙΟΤΗΤΑ=0 AND ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ=0 AND ΕΣΩΤ_ΑΡ IN ({0})", BuildNumericIdList(selectedDocumentIds))
            Else
                AppHelper.LastReportPath &= String.Format(" WHERE ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ=1 AND ΗΜΕΡΟΜΗΝΙΑ BETWEEN '{0}' AND '{1}' AND ΙΔΙΟΤΗΤΑ=0 AND ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ=0", AppHelper.QuoteWithSuffix(Me.StartDateEdit.Text, "yyyy-MM-dd"), AppHelper.QuoteWithSuffix(Me.EndDateEdit.Text, "yyyy-MM-dd"))
            End If
            ' Setting ΕΣΩΤ_ΑΡ as the primary key requires its values to be unique in the loaded
            ' table; a duplicate raises an exception that reaches the outermost Catch.
            Dim table As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, "MINE")
            table.PrimaryKey = New DataColumn() {table.Columns("ΕΣΩΤ_ΑΡ")}
            ' Early returns from here up to the transaction leave the status image hidden, because
            ' only the inner Finally makes it visible again; the outer Finally re-enables only the
            ' button.
            If table Is Nothing OrElse table.Rows.Count = 0 Then
                XtraMessageBox.Show("ΔΕΝ ΥΠΑΡΧΟΥΝ ΠΑΡΑΣΤΑΤΙΚΑ ΠΡΟΣ ΜΕΤΑΦΟΡΑ (Μηνυμα από βάση MINE)", "Ειδοποίηση", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                ' The message shows the row count and the date editor texts, which in selection
                ' mode are the untouched today values. Any answer other than Yes ends the handler.
                If XtraMessageBox.Show(String.Format("Έχουν βρέθεί {0} παραστατικά για αποστολή από {1} έως {2}. Θα συνεχίσω με την αποστολή" + vbNewLine + "(ΠΡΟΣΟΧΗ! Η εντολή αυτή θα αποστείλει ΟΛΑ ΤΑ  παραστατικά στο Μητρώο)" + vbNewLine + vbNewLine + "Να συνεχίσω?", table.Rows.Count, Me.StartDateEdit.Text, Me.EndDateEdit.Text), "Ερώτηση", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return
            End If

            ' Collects the registry id column of every document attempted, whether ΠΕΔ,
            ' EXODOMERES_ΜΗΤΡΩΟ or ΥΠΕΡ_ΜΗΤΡΩΟ. Values are added before the insert runs, and the
            ' list is used only after a commit.
            Dim mitrooIds As New List(Of Integer)
            Dim number As Integer = 0
            Dim branchCode As Integer = 0
            ' Both codes are looked up once per run and reused as @ΜΕΡΑ and @ΩΡΑ for every
            ' inserted document.
            Dim dayCode As String = DataAccess2.GetStringByLookup("05")
            Dim hourCode As String = DataAccess2.GetStringByLookup("4856")

            ' An empty value for settings key "001" aborts before anything is written. A
            ' non-numeric value makes Integer.Parse throw into the outermost Catch. A stored "0"
            ' is accepted and later written as NULL through the IIf on @Idiotita.
            If DataAccess.SettingsKey.GetValue("001", String.Empty).ToString.Length > 0 Then
                branchCode = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("001", DBNull.Value)))
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Δεν έχει δηλωθεί: Κωδικός Υποκαταστήματος... "), TranslationModule.Translate("Ειδοποίηση"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' Resets the per-run results, so nothing from an earlier run can reach ShowLogButton
            ' if this run fails.
            postedIds.Clear()
            resultIdList = String.Empty
            Dim entry As New FormLauncher.FormatSettings

            ' All three commands share one connection and one local transaction. SqlClient rejects
            ' executing a command on a connection with a pending local transaction unless that
            ' command's Transaction is set, so each command is enlisted before use.
            Dim connection As New SqlConnection(DataAccess.ConnectionString)
            Dim insertCommand As New SqlCommand
            Dim queryCommand As New SqlCommand
            Dim itemsCommand As New SqlCommand
            If connection.State = ConnectionState.Closed Then connection.Open()

            Dim transaction As SqlTransaction = connection.BeginTransaction

            insertCommand.Connection = connection
            insertCommand.Transaction = transaction
            itemsCommand.Connection = connection : itemsCommand.Transaction = transaction
            queryCommand.Connection = connection : queryCommand.Transaction = transaction

            Try

                ' The bar's maximum is the row count with a step of 1. It is advanced at the top
                ' of every row, skipped ones included, so it reaches 100% only when the loop runs
                ' to the end.
                PostProgress.Properties.Step = 1
                PostProgress.Properties.PercentView = True
                PostProgress.Properties.Maximum = table.Rows.Count
                PostProgress.Properties.Minimum = 0
                PostProgress.EditValue = 0

                ' The INSERT and SELECT SCOPE_IDENTITY() run as one batch, so ExecuteScalar
                ' returns the identity generated by this insert in this scope. CInt converts it to
                ' newId.
                AppHelper.LastReportPath = "INSERT INTO [ΠΑΡΑΣΤΑΤΙΚΑ__] ([ΙΔ_ΠΑΡ],[ΠΕΔ],[ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ],[ΚΩΔΙΚΟΣ],[ΣΧΟΛΙΑ2],[ΑΡΙΘΜΟΣ],[ΗΜΕΡΟΜΗΝΙΑ],[ΣΕΙΡΑ],[ΜΕΡΑ],[ΩΡΑ],[ΙΔΙΟΤΗΤΑ],[ΟΝΟΜΑ],[ΥΠΟΚΑΤΑΣΤΗΜΑ],[ΘΕΣΗ],[ΜΑΚΡΙΝΟ],[ΣΥΝ_ΣΤΟΙΧΕΙΟΥ__],[ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ],[FPA_],[ΠΟΣΟΣΤΟ_ΕΚΠΤΩΣΗΣ],[ΠΟΣΟΣΤΟ_1],[ΣΥΝ_ΠΟΣΟ],[ΚΑΘΑΡΗ_ΑΞΙΑ],[ΣΥΝ_ΚΑΘΑΡΗ_ΑΞΙΑ],[ΕΣΩΤ_ΑΡ]) " + "VALUES  (@ΙΔPar, @ΠΕΔ, @ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ, @ΚΩΔΙΚΟΣ_Along, @ΣΧΟΛΙΑ2, @ΑΡΙΘΜΟΣ_Along, @ΗΜΕΡΟΜΗΝΙΑ, @ΣΕΙΡΑ, @ΜΕΡΑ, @ΩΡΑ, @Idiotita, @ONOMA_Along, @ΥΠΟΚΑΤΑΣΤΗΜΑ, @ΘΕΣΗ, @ΜΑΚΡΙΝΟ, @Sym_Along, @ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ, @FPA_, @XrePct, @ΠΟΣΟΣΤΟ_1, @ΣΥΝ_ΠΟΣΟ, @ΚΑΘΑΡΗ_ΑΞΙΑ, @ΣΥΝ_ΚΑΘΑΡΗ_ΑΞΙΑ, @ΕΣΩΤ_ΑΡ); " + "SELECT SCOPE_IDENTITY()"

                insertCommand.CommandText = AppHelper.LastReportPath
                ' Parameters are declared once with their types and sizes, and only their values
                ' are overwritten for each document. A parameter value stays in place until the
                ' next assignment, so each section sets every declared value again before
                ' executing.
                insertCommand.Parameters.Add("@ΙΔPar", SqlDbType.Int)
                insertCommand.Parameters.Add("@ΠΕΔ", SqlDbType.Int)
                insertCommand.Parameters.Add("@ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ", SqlDbType.Int)
                insertCommand.Parameters.Add("@ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ", SqlDbType.Int)
                ' For VarChar, a size of -1 (used below) means varchar(max). A fixed size such as
                ' 8 or 5 caps the length of the value sent to the server.
                insertCommand.Parameters.Add("@ΚΩΔΙΚΟΣ_Along", SqlDbType.VarChar, 8)
                insertCommand.Parameters.Add("@ΑΡΙΘΜΟΣ_Along", SqlDbType.Int)
                insertCommand.Parameters.Add("@ΗΜΕΡΟΜΗΝΙΑ", SqlDbType.Date)
                insertCommand.Parameters.Add("@ΣΕΙΡΑ", SqlDbType.VarChar, 5)
                insertCommand.Parameters.Add("@ΜΕΡΑ", SqlDbType.VarChar, 5)
                insertCommand.Parameters.Add("@ΩΡΑ", SqlDbType.VarChar, 5)
                insertCommand.Parameters.Add("@ΘΕΣΗ", SqlDbType.Int)
                insertCommand.Parameters.Add("@Idiotita", SqlDbType.Int)
                insertCommand.Parameters.Add("@ΥΠΟΚΑΤΑΣΤΗΜΑ", SqlDbType.Int)
                insertCommand.Parameters.Add("@ΜΑΚΡΙΝΟ", SqlDbType.Int)
                insertCommand.Parameters.Add("@ΠΟΣΟΣΤΟ_1", SqlDbType.Float)
                insertCommand.Parameters.Add("@Sym_Along", SqlDbType.VarChar, -1)
                insertCommand.Parameters.Add("@ΕΣΩΤ_ΑΡ", SqlDbType.VarChar, 50)

                ' The items command is only prepared here: its text and typed parameters are set,
                ' with names obtained at runtime from CallerVerifier.GetString2. It is executed
                ' only inside FormLauncher.PostLedgerEntry, which receives it together with
                ' queryCommand.
                AppHelper.LastReportPath = "INSERT INTO [ΕΙΔΗ____] ([ΙΔ_ΠΑΡ],[ΙΔΙΟΤΗΤΑ],[ΑΝΑΛΥΤΙΚΑ___],[ΥΠΟΚΑΤΑΣΤΗΜΑ_2],[ΠΟΣΟΤΗΤΑ],[ΤΙΜΗ],[ΠΑΡΑΓΩΜΕΝΙΚΗ_ΑΞΙΑ],[ΦΠΑ_2],[ΦΠΑ_3],[ΦΠΑ],[ΣΥΝΟΛΟ],[ΠΟΣΟΣΤΟ],[ΠΟΣΟ_ΕΚΠΤΩΣΗΣ],[ΑΞΙΑ_ΕΚΠΤΩΣΗΣ],[ΥΠΟΚ__ΚΤΗΜΑΤΟΣ],[ΚΑΘΑΡΗ_ΣΥΝΟΛΟ],[ΥΠΟΚΑΤΑΣΤΗΜΑ]) " + "VALUES (@ΙΔ, @ΙΔΙΟΤΗΤΑ, @ΑΝΑΛΥΤΙΚΑ, @ΥΠΟΚΑΤΑΣΤΗΜΑ_2, @ΠΟΣΟΤΗΤΑ, @ΤΙΜΗ, @ΠΑΡΑΓΩΜΕΝΙΚΗ_ΑΞΙΑ, @ΦΠΑ_2, @ΦΠΑ_3, @ΦΠΑ, @ΣΥΝΟΛΟ,@ΠΟΣΟΣΤΟ, @ΠΟΣΟ_ΕΚΠΤΩΣΗΣ, @ΑΞΙΑ_ΕΚΠΤΩΣΗΣ, @ΥΠΟΚ__ΚΤΗΜΑΤΟΣ, @ΚΑΘΑΡΗ_ΣΥΝΟΛΟ, @ΥΠΟΚΑΤΑΣΤΗΜΑ)"
                itemsCommand.CommandText = AppHelper.LastReportPath
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142975214), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974751), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974724), SqlDbType.VarChar, -1)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974781), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974765), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974808), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974792), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974835), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974825), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974879), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974862), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974911), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974894), SqlDbType.Float)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974938), SqlDbType.Real)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974921), SqlDbType.Bit)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974976), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974954), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974465), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974518), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974523), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974511), SqlDbType.Int)
                itemsCommand.Parameters.Add(CallerVerifier.GetString2(-1142974547), SqlDbType.Real)
                itemsCommand.Parameters.Add("@Sym_Along", SqlDbType.VarChar, -1)

                ' postedCount rises only for rows that get past the skip checks and finish their
                ' posting branch, and the Finally below compares it with the row count. Before
                ' each numbering lookup only series and number are reset; sendFlag, dayId and
                ' hourId keep the last values read if the lookup returns no row.
                Dim postedCount As Integer = 0
                Dim parId As Integer
                Dim series As String
                Dim sendFlag As Boolean = False
                Dim dayId As Integer = 0
                Dim hourId As Integer = 0
                Dim newId As Integer
                Dim result As FormLauncher.FlagHolder

                For Each row As DataRow In table.Rows
                    PostProgress.PerformStep()
                    PostProgress.Update()

                    ' The row is replaced by the result of DataAccess.FillNullColumnsWithDefaults
                    ' before any of its columns are compared below.
                    row = DataAccess.FillNullColumnsWithDefaults(row, False)

                    ' The flag checks run in this order and stop at the first one that returns
                    ' True. That call has already logged its message, so a row with both
                    ' ΟΜΟΛΟΓΙΑ_ΑΝ and ΑΠΑΛΛΑΓΕΣ_ΑΝ set is logged only for ΟΜΟΛΟΓΙΑ_ΑΝ. Flagged
                    ' rows are skipped without touching the transaction.
                    If IsFlagSet(row, "ΓΕΩΡΓΙΚΑ_ΑΝ") Then
                    ElseIf IsFlagSet(row, "ΟΜΟΛΟΓΙΑ_ΑΝ") Then
                        Continue For
                    ElseIf IsFlagSet(row, "ΑΠΑΛΛΑΓΕΣ_ΑΝ") Then
                        Continue For
                    ElseIf IsFlagSet(row, "ΑΜΕΣΗ_ΕΞΟΦΛΗΣΗ_ΑΝ") Then
                        Continue For
                    ElseIf IsFlagSet(row, "ΑΤΑΚΤΕΣ_ΤΑΞΕΙΣ_ΑΝ") Then
                        Continue For
                    ElseIf row("ΣΥΝ_ΚΑΘΑΡΗ_ΑΞΙΑ") = 0 Then
                        MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}', μέρος για έξοδο δεν έχει καταχωρημένα ποσά έξοδο, παρακράτηση ή φόρο + υπερ.", row.Item("ΑΡΙΘΜΟΣ")))
                        transaction.Rollback()
                        Return
                    ElseIf row("ΠΛΗΡΩΘΗΚΕ") = 0 Then
                        MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}', μέρος για έξοδο δεν έχει καταχωρημένο ποσό Παρακράτησης", row.Item("ΑΡΙΘΜΟΣ")))
                        transaction.Rollback()
                        Return
                    Else
                        ' When ΕΣΟΔΑ_ΕΙΔΟΣ is 1, a main document is posted, followed by up to
                        ' three optional documents gated by ΕΞΟΔΑ_ΛΟΓ__ΣΥΝΟΛΟ,
                        ' ΦΟΡΟΥ-ΥΠΕΡ_ΠΟΣΟ_ΕΛΛΕΙΨΗ and ΥΠΕΡ_ΛΟΓΙΣΤΙΚΟ. When it is 2, a single
                        ' document is posted. Any other value posts nothing, but the row is still
                        ' counted in postedCount.
                        If row("ΕΣΟΔΑ_ΕΙΔΟΣ") = 1 Then
                            ' The query text is a runtime string followed by the configured id and
                            ' a closing parenthesis. CInt(Nothing) is 0, so an empty result also
                            ' falls back to the configured id.
                            AppHelper.LastReportPath = CallerVerifier.GetString2(-1144355073) & CStr(settings.Esodo_ParastatikoId) & ")"
                            queryCommand.CommandText = AppHelper.LastReportPath
                            parId = CInt(queryCommand.ExecuteScalar)
                            If parId = 0 Then
                                parId = settings.Esodo_ParastatikoId
                            End If
                            series = String.Empty
                            number = 0

                            ' The main document takes its numbering from ΜΗΤΡΩΟ_ΣΕΙΡΕΣ_ΑΡΙΘΜΟΙ.
                            ' Only the first row is read, and the next number is the stored one
                            ' plus one, so a stored 41 gives 42. With no row, series stays empty
                            ' and number stays 0.
                            AppHelper.LastReportPath = String.Format("SELECT * FROM [ΜΗΤΡΩΟ_ΣΕΙΡΕΣ_ΑΡΙΘΜΟΙ] WHERE ΙΔ_ΜΗΤΡΕΟΥ={0}", parId)
                            queryCommand.CommandText = AppHelper.LastReportPath
                            ' The reader must be closed before queryCommand or any other command
                            ' on this connection runs again, because SqlClient allows only one
                            ' open reader per connection unless multiple active result sets are
                            ' enabled.
                            DataAccess.CurrentReader = queryCommand.ExecuteReader
                            If DataAccess.CurrentReader.HasRows Then
                                DataAccess.CurrentReader.Read()
                                series = CStr(DataAccess.CurrentReader.Item("ΣΕΙΡΑ_ΠΑΡ_2"))
                                number = CInt(DataAccess.CurrentReader.Item("ΑΡΙΘΜΟΣ_ΠΑΡ_2") + 1)
                                sendFlag = CBool(DataAccess.CurrentReader.Item("ΑΠΟΣΤΟΛΗ_ΛΕΝΤΟ_2"))
                                dayId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΜΕΡΑ_2"))
                                hourId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΩΡΑ_2"))
                            End If
                            DataAccess.CurrentReader.Close()
                            ' Parameters are filled from the row and the settings by the mapping
                            ' written here, not by matching names. For example,
                            ' @ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ receives ΣΥΝ_ΚΑΘΑΡΗ_ΑΞΙΑ, and @ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ
                            ' receives the configured document id.
                            insertCommand.Parameters.Item("@ΙΔPar").Value = row("ΙΔ_ΠΑΡ")
                            insertCommand.Parameters.Item("@ΠΕΔ").Value = row("ΠΕΔ")
                            mitrooIds.Add(CInt(row("ΠΕΔ")))
                            insertCommand.Parameters.Item("@ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ").Value = row("ΣΥΝ_ΚΑΘΑΡΗ_ΑΞΙΑ")
                            insertCommand.Parameters.Item("@ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ").Value = settings.Esodo_ParastatikoId
                            insertCommand.Parameters.Item("@ΚΩΔΙΚΟΣ_Along").Value = series
                            insertCommand.Parameters.Item("@ΑΡΙΘΜΟΣ_Along").Value = number
                            insertCommand.Parameters.Item("@ΗΜΕΡΟΜΗΝΙΑ").Value = row("ΗΜΕΡΟΜΗΝΙΑ")
                            insertCommand.Parameters.Item("@ΣΕΙΡΑ").Value = PostTimeEdit.Text
                            insertCommand.Parameters.Item("@ΜΕΡΑ").Value = dayCode
                            insertCommand.Parameters.Item("@ΩΡΑ").Value = hourCode
                            ' IIf evaluates both arms and returns Object, so a zero branch, day or
                            ' hour id is written as NULL instead of 0.
                            insertCommand.Parameters.Item("@Idiotita").Value = IIf(branchCode = 0, DBNull.Value, branchCode)
                            insertCommand.Parameters.Item("@ΥΠΟΚΑΤΑΣΤΗΜΑ").Value = DBNull.Value
                            insertCommand.Parameters.Item("@ΘΕΣΗ").Value = IIf(dayId = 0, DBNull.Value, dayId)
                            insertCommand.Parameters.Item("@ΜΑΚΡΙΝΟ").Value = IIf(hourId = 0, DBNull.Value, hourId)
                            insertCommand.Parameters.Item("@ΠΟΣΟΣΤΟ_1").Value = 0
                            insertCommand.Parameters.Item("@Sym_Along").Value = String.Empty
                            insertCommand.Parameters.Item("@ΕΣΩΤ_ΑΡ").Value = row.Item(CallerVerifier.GetString2(-1144887358))
                            ' Any exception while inserting or posting this document is logged,
                            ' rolls back the whole batch and ends the handler.
                            Try
                                'Save to Database
                                newId = CInt(insertCommand.ExecuteScalar)

                                ' A non-positive identity skips the ledger posting and the
                                ' write-back. The row still continues to its optional sections and
                                ' is counted as posted.
                                If newId > 0 Then
                                    postedIds.Add(newId)
                                    ' A new FormatSettings object is built for every document, so
                                    ' fields set only for one kind, such as Esodo_Meres or
                                    ' Esodo_Dian, never carry over to the next.
                                    entry = New FormLauncher.FormatSettings
                                    entry.Esodo_ParastatikoId = newId
                                    entry.Esodo_EidosId = settings.Esodo_EidosId
                                    ' The name is built when either part is non-empty, and the
                                    ' separator is kept, so values "X" and "" give "X - ".
                                    If row.Item(CallerVerifier.GetString2(-1144887358)).ToString.Length > 0 Or row.Item("ΕΠΩΝΥΜΙΑ").ToString.Length > 0 Then
                                        entry.Esodo_Onoma = row.Item(CallerVerifier.GetString2(-1144887358)) & " - " & row.Item("ΕΠΩΝΥΜΙΑ")
                                    End If
                                    entry.Esodo_Posotita = 1
                                    entry.Esodo_FpaAxia = CDec(row.Item(CallerVerifier.GetString2(-1144113078)))
                                    entry.Esodo_Synoliki = CDec(row.Item(CallerVerifier.GetString2(-1144125052)))
                                    ' A zero list value on the row falls back to
                                    ' settings.Esodo_List1.
                                    entry.Esodo_List1 = CInt(row.Item("ΚΑΤΑΣΤΗΜΑ_ΛΙΣΤΑ_1"))
                                    If entry.Esodo_List1 = 0 Then
                                        If settings.Esodo_List1 = 0 Then
                                            MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει να καθοριστεί στοιχείο 'Καταχώρησης - Λίστα Ειδών 1'", row.Item("ΑΡΙΘΜΟΣ")))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        entry.Esodo_List1 = settings.Esodo_List1
                                    End If
                                    entry.Esodo_Eksofleitai = CInt(row.Item("ΠΛΗΡΩΘΗΚΕ"))
                                    entry.Esodo_Apostoli = sendFlag
                                    entry.Esodo_Comment = String.Empty

                                    ' The ledger posting runs on commands enlisted in the same
                                    ' transaction, so its writes are undone by the rollback that
                                    ' follows a failed result.
                                    result = FormLauncher.PostLedgerEntry(itemsCommand, queryCommand, entry)
                                    If Not result.Succeeded Then
                                        MessageList.Items.Insert(0, String.Format("Κρατήθηκε στην Κινητή Λογιστική, αλλά απέτυχε στο Μητρώο: {0}", result.ErrorMessage))
                                        transaction.Rollback()
                                        Return
                                    End If
                                    ' Writes the new registry id back to the source document whose
                                    ' ΙΔ_ΠΑΡ equals the row's ΕΣΩΤ_ΑΡ. Each later section of the
                                    ' same row runs the same UPDATE, so if the main document gets
                                    ' 900 and the μέρη document 901, the column ends at 901.
                                    AppHelper.LastReportPath = String.Format("UPDATE [ΠΑΡΑΣΤΑΤΙΚΑ] SET [ΑΡΙΘΜΟΣ_Mitroou_Esop]={0} WHERE [ΙΔ_ΠΑΡ]={1}", newId, row.Item("ΕΣΩΤ_ΑΡ"))
                                    queryCommand.CommandText = AppHelper.LastReportPath
                                    queryCommand.ExecuteNonQuery()
                                    ' FormLauncher.ReplaceAllocations receives the new id with the
                                    ' same parId, number and sendFlag used for this document's
                                    ' insert, and runs on the transactional queryCommand.
                                    result = FormLauncher.ReplaceAllocations(newId, queryCommand, parId, number, sendFlag)
                                    If Not result.Succeeded Then
                                        MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' ΑΠΕΤΥΧΕ να ενημερώσει το Μητρώο Παραστατικό Έξοδο: {1}", row.Item("ΑΡΙΘΜΟΣ"), result.ErrorMessage))
                                        transaction.Rollback()
                                        Return
                                    End If
                                    MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει ΕΠΙΤΥΧΩΣ στοιχείο ΕΣΟΔΟΥ", row.Item("ΑΡΙΘΜΟΣ")))
                                End If
                            Catch ex As Exception
                                MessageList.Items.Insert(0, String.Format("ΔΕΝ ΠΡΟΧΩΡΕΙ Ο ΣΤΟΙΧΕΙΟ '{0}'", ex.Message.ToString))
                                transaction.Rollback()
                                Return
                            End Try
                            ' CBool on the numeric column is True for any non-zero value, so 2.5
                            ' enables this section and 0 skips it. The row must then carry
                            ' non-zero EXODOMERES_ΜΗΤΡΩΟ and EXODOMERES_ΠΕΔ, or the whole batch is
                            ' rolled back.
                            If CBool(row("ΕΞΟΔΑ_ΛΟΓ__ΣΥΝΟΛΟ")) Then
                                'ΜΕΡΗ Εξοδα
                                If row("EXODOMERES_ΜΗΤΡΩΟ") = 0 Then
                                    MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει να καθοριστεί στοιχείο 'Έξοδα - Μέρη'", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    transaction.Rollback()
                                    Return
                                End If
                                If row("EXODOMERES_ΠΕΔ") = 0 Then
                                    MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει να καθοριστεί στοιχείο 'Είδος Είσπραξης Εξόδων - Μέρη'", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    transaction.Rollback()
                                    Return
                                End If
                                AppHelper.LastReportPath = CallerVerifier.GetString2(-1144355073) & CStr(settings.ExodoMeres_ParastatikoId) & ")"
                                queryCommand.CommandText = AppHelper.LastReportPath
                                parId = CInt(queryCommand.ExecuteScalar)
                                If parId = 0 Then
                                    parId = settings.ExodoMeres_ParastatikoId
                                End If

                                series = String.Empty
                                number = 0

                                ' These sections read their numbering from ΠΑΡΑΣΤΑΤΙΚΑ_2. Ordering
                                ' by ΙΔ_2 ascending and reading one row takes the row with the
                                ' lowest ΙΔ_2.
                                AppHelper.LastReportPath = String.Format("SELECT * FROM [ΠΑΡΑΣΤΑΤΙΚΑ_2] WHERE [ΙΔ_ΠΑΡ_2]={0} ORDER BY ΙΔ_2 ASC", parId)
                                queryCommand.CommandText = AppHelper.LastReportPath
                                DataAccess.CurrentReader = queryCommand.ExecuteReader
                                If DataAccess.CurrentReader.HasRows Then
                                    DataAccess.CurrentReader.Read()
                                    series = CStr(DataAccess.CurrentReader.Item("ΣΕΙΡΑ_ΠΑΡ_2"))
                                    number = CInt(DataAccess.CurrentReader.Item("ΑΡΙΘΜΟΣ_ΠΑΡ_2") + 1)
                                    sendFlag = CBool(DataAccess.CurrentReader.Item("ΑΠΟΣΤΟΛΗ_ΛΕΝΤΟ_2"))
                                    dayId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΜΕΡΑ_2"))
                                    hourId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΩΡΑ_2"))
                                End If
                                DataAccess.CurrentReader.Close()
                                insertCommand.Parameters.Item("@ΙΔPar").Value = row("ΙΔ_ΠΑΡ")
                                insertCommand.Parameters.Item("@ΠΕΔ").Value = row("EXODOMERES_ΜΗΤΡΩΟ")
                                mitrooIds.Add(CInt(row("EXODOMERES_ΜΗΤΡΩΟ")))
                                insertCommand.Parameters.Item("@ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ").Value = row("EXODOMERES_ΠΕΔ")
                                insertCommand.Parameters.Item("@ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ").Value = settings.ExodoMeres_ParastatikoId
                                insertCommand.Parameters.Item("@ΚΩΔΙΚΟΣ_Along").Value = series
                                insertCommand.Parameters.Item("@ΑΡΙΘΜΟΣ_Along").Value = number
                                insertCommand.Parameters.Item("@ΗΜΕΡΟΜΗΝΙΑ").Value = row("ΗΜΕΡΟΜΗΝΙΑ")
                                insertCommand.Parameters.Item("@ΣΕΙΡΑ").Value = PostTimeEdit.Text
                                insertCommand.Parameters.Item("@ΜΕΡΑ").Value = dayCode
                                insertCommand.Parameters.Item("@ΩΡΑ").Value = hourCode
                                insertCommand.Parameters.Item("@Idiotita").Value = IIf(branchCode = 0, DBNull.Value, branchCode)
                                insertCommand.Parameters.Item("@ΥΠΟΚΑΤΑΣΤΗΜΑ").Value = DBNull.Value
                                insertCommand.Parameters.Item("@ΘΕΣΗ").Value = IIf(dayId = 0, DBNull.Value, dayId)
                                insertCommand.Parameters.Item("@ΜΑΚΡΙΝΟ").Value = IIf(hourId = 0, DBNull.Value, hourId)
                                insertCommand.Parameters.Item("@ΠΟΣΟΣΤΟ_1").Value = 0
                                insertCommand.Parameters.Item("@Sym_Along").Value = String.Empty
                                insertCommand.Parameters.Item("@ΕΣΩΤ_ΑΡ").Value = row.Item(CallerVerifier.GetString2(-1144887358))
                                Try
                                    'Save to Database
                                    newId = CInt(insertCommand.ExecuteScalar)

                                    If newId > 0 Then
                                        postedIds.Add(newId)
                                        entry = New FormLauncher.FormatSettings
                                        entry.Esodo_ParastatikoId = newId
                                        entry.Esodo_EidosId = settings.ExodoMeres_EidosId
                                        If row.Item(CallerVerifier.GetString2(-1144887358)).ToString.Length > 0 Or row.Item("ΕΠΩΝΥΜΙΑ").ToString.Length > 0 Then
                                            entry.Esodo_Onoma = row.Item(CallerVerifier.GetString2(-1144887358)) & " - " & row.Item("ΕΠΩΝΥΜΙΑ")
                                        End If
                                        ' The same column feeds Esodo_Posotita as a Decimal and
                                        ' Esodo_Meres through CInt. CInt rounds half to even, so
                                        ' 2.5 gives 2 and 3.5 gives 4.
                                        entry.Esodo_Posotita = CDec(row.Item("ΕΞΟΔΑ_ΛΟΓ__ΣΥΝΟΛΟ"))
                                        entry.Esodo_FpaAxia = 0
                                        entry.Esodo_Synoliki = 0
                                        entry.Esodo_List1 = settings.ExodoMeres_List1
                                        entry.Esodo_Eksofleitai = CInt(row.Item("ΠΛΗΡΩΘΗΚΕ"))
                                        entry.Esodo_Meres = CInt(row.Item("ΕΞΟΔΑ_ΛΟΓ__ΣΥΝΟΛΟ"))
                                        entry.Esodo_Apostoli = sendFlag
                                        entry.Esodo_Comment = String.Empty

                                        result = FormLauncher.PostLedgerEntry(itemsCommand, queryCommand, entry)
                                        If Not result.Succeeded Then
                                            MessageList.Items.Insert(0, String.Format("Κρατήθηκε στην Κινητή Λογιστική, αλλά απέτυχε στο Μητρώο: {0}", result.ErrorMessage))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        AppHelper.LastReportPath = String.Format("UPDATE [ΠΑΡΑΣΤΑΤΙΚΑ] SET [ΑΡΙΘΜΟΣ_Mitroou_Esop]={0} WHERE [ΙΔ_ΠΑΡ]={1}", newId, row.Item("ΕΣΩΤ_ΑΡ"))
                                        queryCommand.CommandText = AppHelper.LastReportPath
                                        queryCommand.ExecuteNonQuery()
                                        result = FormLauncher.ReplaceAllocations(newId, queryCommand, parId, number, sendFlag)
                                        If Not result.Succeeded Then
                                            MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' ΑΠΕΤΥΧΕ να ενημερώσει το Μητρώο Παραστατικό Έξοδο: {1}", row.Item(CallerVerifier.GetString2(-1142973189)), result.ErrorMessage))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει ΕΠΙΤΥΧΩΣ στοιχείο ΕΞΟΔΩΝ - ΕΙΔΟΣ ΕΙΣΠ. ΕΞΟΔ. - ΜΕΡΗ", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    End If
                                Catch ex As Exception
                                    MessageList.Items.Insert(0, String.Format("ΔΕΝ ΠΡΟΧΩΡΕΙ Ο ΣΤΟΙΧΕΙΟ '{0}'", ex.Message.ToString))
                                    transaction.Rollback()
                                    Return
                                End Try
                            End If
                            ' Enabled by a non-zero ΦΟΡΟΥ-ΥΠΕΡ_ΠΟΣΟ_ΕΛΛΕΙΨΗ. The required-field
                            ' checks read the EXODOMERES columns, while the numbering comes from
                            ' settings.ExodoDian_ParastatikoId.
                            If CBool(row("ΦΟΡΟΥ-ΥΠΕΡ_ΠΟΣΟ_ΕΛΛΕΙΨΗ")) Then
                                'ΦΟΡΟΥ-ΥΠΕΡ
                                If row("EXODOMERES_ΜΗΤΡΩΟ") = 0 Then
                                    MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει να καθοριστεί στοιχείο 'Φόρους Υπέρ - Έξοδα - Μέρη'", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    transaction.Rollback()
                                    Return
                                End If
                                If row("EXODOMERES_ΠΕΔ") = 0 Then
                                    MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει να καθοριστεί στοιχείο 'Είδος Είσπραξης Εξόδων - Μέρη'", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    transaction.Rollback()
                                    Return
                                End If
                                AppHelper.LastReportPath = CallerVerifier.GetString2(-1144355073) & CStr(settings.ExodoDian_ParastatikoId) & ")"
                                queryCommand.CommandText = AppHelper.LastReportPath
                                parId = CInt(queryCommand.ExecuteScalar)
                                If parId = 0 Then
                                    parId = settings.ExodoDian_ParastatikoId
                                End If

                                series = String.Empty
                                number = 0

                                AppHelper.LastReportPath = String.Format("SELECT * FROM [ΠΑΡΑΣΤΑΤΙΚΑ_2] WHERE [ΙΔ_ΠΑΡ_2]={0} ORDER BY ΙΔ_2 ASC", parId)
                                queryCommand.CommandText = AppHelper.LastReportPath
                                DataAccess.CurrentReader = queryCommand.ExecuteReader
                                If DataAccess.CurrentReader.HasRows Then
                                    DataAccess.CurrentReader.Read()
                                    series = CStr(DataAccess.CurrentReader.Item("ΣΕΙΡΑ_ΠΑΡ_2"))
                                    number = CInt(DataAccess.CurrentReader.Item("ΑΡΙΘΜΟΣ_ΠΑΡ_2") + 1)
                                    sendFlag = CBool(DataAccess.CurrentReader.Item("ΑΠΟΣΤΟΛΗ_ΛΕΝΤΟ_2"))
                                    dayId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΜΕΡΑ_2"))
                                    hourId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΩΡΑ_2"))
                                End If
                                DataAccess.CurrentReader.Close()

                                insertCommand.Parameters.Item("@ΙΔPar").Value = row("ΙΔ_ΠΑΡ")
                                insertCommand.Parameters.Item("@ΠΕΔ").Value = row("EXODOMERES_ΜΗΤΡΩΟ")
                                mitrooIds.Add(CInt(row("EXODOMERES_ΜΗΤΡΩΟ")))
                                insertCommand.Parameters.Item("@ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ").Value = row("EXODOMERES_ΠΕΔ")
                                insertCommand.Parameters.Item("@ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ").Value = settings.ExodoDian_ParastatikoId
                                insertCommand.Parameters.Item("@ΚΩΔΙΚΟΣ_Along").Value = series
                                insertCommand.Parameters.Item("@ΑΡΙΘΜΟΣ_Along").Value = number
                                insertCommand.Parameters.Item("@ΗΜΕΡΟΜΗΝΙΑ").Value = row("ΗΜΕΡΟΜΗΝΙΑ")
                                insertCommand.Parameters.Item("@ΣΕΙΡΑ").Value = PostTimeEdit.Text
                                insertCommand.Parameters.Item("@ΜΕΡΑ").Value = dayCode
                                insertCommand.Parameters.Item("@ΩΡΑ").Value = hourCode
                                insertCommand.Parameters.Item("@Idiotita").Value = IIf(branchCode = 0, DBNull.Value, branchCode)
                                insertCommand.Parameters.Item("@ΥΠΟΚΑΤΑΣΤΗΜΑ").Value = DBNull.Value
                                insertCommand.Parameters.Item("@ΘΕΣΗ").Value = IIf(dayId = 0, DBNull.Value, dayId)
                                insertCommand.Parameters.Item("@ΜΑΚΡΙΝΟ").Value = IIf(hourId = 0, DBNull.Value, hourId)
                                insertCommand.Parameters.Item("@ΠΟΣΟΣΤΟ_1").Value = 0
                                insertCommand.Parameters.Item("@Sym_Along").Value = String.Empty
                                insertCommand.Parameters.Item("@ΕΣΩΤ_ΑΡ").Value = row.Item(CallerVerifier.GetString2(-1144887358))
                                Try
                                    'Save to Database
                                    newId = CInt(insertCommand.ExecuteScalar)

                                    If newId > 0 Then
                                        postedIds.Add(newId)
                                        entry = New FormLauncher.FormatSettings
                                        entry.Esodo_ParastatikoId = newId
                                        entry.Esodo_EidosId = settings.ExodoDian_EidosId
                                        If row.Item(CallerVerifier.GetString2(-1144887358)).ToString.Length > 0 Or row.Item("ΕΠΩΝΥΜΙΑ").ToString.Length > 0 Then
                                            entry.Esodo_Onoma = row.Item(CallerVerifier.GetString2(-1144887358)) & " - " & row.Item("ΕΠΩΝΥΜΙΑ")
                                        End If
                                        entry.Esodo_Posotita = CDec(row.Item("ΦΟΡΟΥ-ΥΠΕΡ_ΠΟΣΟ_ΕΛΛΕΙΨΗ"))
                                        ' The amount is multiplied by settings.KostosDian, so an
                                        ' amount of 3 with KostosDian 2.5 gives 7.5. Esodo_Dian
                                        ' below takes CInt of the same amount, with half-to-even
                                        ' rounding.
                                        entry.Esodo_FpaAxia = CDec(row.Item("ΦΟΡΟΥ-ΥΠΕΡ_ΠΟΣΟ_ΕΛΛΕΙΨΗ") * settings.KostosDian)
                                        entry.Esodo_Synoliki = 0
                                        entry.Esodo_List1 = settings.ExodoDian_List1
                                        entry.Esodo_Eksofleitai = CInt(row.Item("ΠΛΗΡΩΘΗΚΕ"))
                                        entry.Esodo_Dian = CInt(row.Item("ΦΟΡΟΥ-ΥΠΕΡ_ΠΟΣΟ_ΕΛΛΕΙΨΗ"))
                                        entry.Esodo_Apostoli = sendFlag
                                        entry.Esodo_Comment = String.Empty

                                        result = FormLauncher.PostLedgerEntry(itemsCommand, queryCommand, entry)
                                        If Not result.Succeeded Then
                                            MessageList.Items.Insert(0, String.Format("Κρατήθηκε στην Κινητή Λογιστική, αλλά απέτυχε στο Μητρώο: {0}", result.ErrorMessage))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        AppHelper.LastReportPath = String.Format("UPDATE [ΠΑΡΑΣΤΑΤΙΚΑ] SET [ΑΡΙΘΜΟΣ_Mitroou_Esop]={0} WHERE [ΙΔ_ΠΑΡ]={1}", newId, row.Item("ΕΣΩΤ_ΑΡ"))
                                        queryCommand.CommandText = AppHelper.LastReportPath
                                        queryCommand.ExecuteNonQuery()
                                        result = FormLauncher.ReplaceAllocations(newId, queryCommand, parId, number, sendFlag)
                                        If Not result.Succeeded Then
                                            MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' ΑΠΕΤΥΧΕ να ενημερώσει το Μητρώο Παραστατικό Έξοδο: {1}", row.Item(CallerVerifier.GetString2(-1142973189)), result.ErrorMessage))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει ΕΠΙΤΥΧΩΣ στοιχείο ΦΟΡΟΥ - ΥΠΕΡ ΕΞΟΔΩΝ - ΕΙΔΟΣ ΕΙΣΠ. ΕΞΟΔ. - ΜΕΡΗ", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    End If
                                Catch ex As Exception
                                    MessageList.Items.Insert(0, String.Format("ΔΕΝ ΠΡΟΧΩΡΕΙ Ο ΣΤΟΙΧΕΙΟ '{0}'", ex.Message.ToString))
                                    transaction.Rollback()
                                    Return
                                End Try
                            End If
                            ' Enabled by a non-zero ΥΠΕΡ_ΛΟΓΙΣΤΙΚΟ. The row must carry non-zero
                            ' ΥΠΕΡ_ΜΗΤΡΩΟ and ΥΠΕΡ_ΠΕΔ, or the whole batch is rolled back.
                            If CBool(row("ΥΠΕΡ_ΛΟΓΙΣΤΙΚΟ")) Then
                                'ΥΠΕΡ
                                If row("ΥΠΕΡ_ΜΗΤΡΩΟ") = 0 Then
                                    MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει να καθοριστεί στοιχείο 'Υπέρ - Λογιστικό'", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    transaction.Rollback()
                                    Return
                                End If
                                If row("ΥΠΕΡ_ΠΕΔ") = 0 Then
                                    MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει να καθοριστεί στοιχείο 'Είδος Είσπραξης Εξόδων - Μέρη'", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    transaction.Rollback()
                                    Return
                                End If
                                AppHelper.LastReportPath = CallerVerifier.GetString2(-1144355073) & CStr(settings.ExodoYper_ParastatikoId) & ")"
                                queryCommand.CommandText = AppHelper.LastReportPath
                                parId = CInt(queryCommand.ExecuteScalar)
                                If parId = 0 Then
                                    parId = settings.ExodoYper_ParastatikoId
                                End If

                                series = String.Empty
                                number = 0

                                AppHelper.LastReportPath = String.Format("SELECT * FROM [ΠΑΡΑΣΤΑΤΙΚΑ_2] WHERE [ΙΔ_ΠΑΡ_2]={0} ORDER BY ΙΔ_2 ASC", parId)
                                queryCommand.CommandText = AppHelper.LastReportPath
                                DataAccess.CurrentReader = queryCommand.ExecuteReader
                                If DataAccess.CurrentReader.HasRows Then
                                    DataAccess.CurrentReader.Read()
                                    series = CStr(DataAccess.CurrentReader.Item("ΣΕΙΡΑ_ΠΑΡ_2"))
                                    number = CInt(DataAccess.CurrentReader.Item("ΑΡΙΘΜΟΣ_ΠΑΡ_2") + 1)
                                    sendFlag = CBool(DataAccess.CurrentReader.Item("ΑΠΟΣΤΟΛΗ_ΛΕΝΤΟ_2"))
                                    dayId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΜΕΡΑ_2"))
                                    hourId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΩΡΑ_2"))
                                End If
                                DataAccess.CurrentReader.Close()
                                insertCommand.Parameters.Item("@ΙΔPar").Value = row("ΙΔ_ΠΑΡ")
                                insertCommand.Parameters.Item("@ΠΕΔ").Value = row("ΥΠΕΡ_ΜΗΤΡΩΟ")
                                mitrooIds.Add(CInt(row("ΥΠΕΡ_ΜΗΤΡΩΟ")))
                                insertCommand.Parameters.Item("@ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ").Value = row("ΥΠΕΡ_ΠΕΔ")
                                insertCommand.Parameters.Item("@ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ").Value = settings.ExodoYper_ParastatikoId
                                insertCommand.Parameters.Item("@ΚΩΔΙΚΟΣ_Along").Value = series
                                insertCommand.Parameters.Item("@ΑΡΙΘΜΟΣ_Along").Value = number
                                insertCommand.Parameters.Item("@ΗΜΕΡΟΜΗΝΙΑ").Value = row("ΗΜΕΡΟΜΗΝΙΑ")
                                insertCommand.Parameters.Item("@ΣΕΙΡΑ").Value = PostTimeEdit.Text
                                insertCommand.Parameters.Item("@ΜΕΡΑ").Value = dayCode
                                insertCommand.Parameters.Item("@ΩΡΑ").Value = hourCode
                                insertCommand.Parameters.Item("@Idiotita").Value = IIf(branchCode = 0, DBNull.Value, branchCode)
                                insertCommand.Parameters.Item("@ΥΠΟΚΑΤΑΣΤΗΜΑ").Value = DBNull.Value
                                insertCommand.Parameters.Item("@ΘΕΣΗ").Value = IIf(dayId = 0, DBNull.Value, dayId)
                                insertCommand.Parameters.Item("@ΜΑΚΡΙΝΟ").Value = IIf(hourId = 0, DBNull.Value, hourId)
                                insertCommand.Parameters.Item("@ΠΟΣΟΣΤΟ_1").Value = 0
                                ' Only this section puts text into @Sym_Along. Every other section
                                ' assigns an empty string explicitly, so the description never
                                ' reaches the next document.
                                If row("ΥΠΕΡ_ΠΕΡΙΓΡΑΦΗ").ToString.Length > 0 Then
                                    insertCommand.Parameters.Item("@Sym_Along").Value = String.Format("Υπέρ: {0}", row("ΥΠΕΡ_ΠΕΡΙΓΡΑΦΗ"))
                                Else
                                    insertCommand.Parameters.Item("@Sym_Along").Value = String.Empty
                                End If
                                insertCommand.Parameters.Item("@ΕΣΩΤ_ΑΡ").Value = row.Item(CallerVerifier.GetString2(-1144887358))
                                Try
                                    'Save to Database
                                    newId = CInt(insertCommand.ExecuteScalar)

                                    If newId > 0 Then
                                        postedIds.Add(newId)
                                        entry = New FormLauncher.FormatSettings
                                        entry.Esodo_ParastatikoId = newId
                                        entry.Esodo_EidosId = settings.ExodoYper_EidosId
                                        If row.Item(CallerVerifier.GetString2(-1144887358)).ToString.Length > 0 Or row.Item("ΕΠΩΝΥΜΙΑ").ToString.Length > 0 Then
                                            entry.Esodo_Onoma = row.Item(CallerVerifier.GetString2(-1144887358)) & " - " & row.Item("ΕΠΩΝΥΜΙΑ")
                                        End If
                                        entry.Esodo_Posotita = 1
                                        ' FpaAxia takes the ΥΠΕΡ_ΛΟΓΙΣΤΙΚΟ value itself, the same
                                        ' column that enabled this section.
                                        entry.Esodo_FpaAxia = CDec(row.Item("ΥΠΕΡ_ΛΟΓΙΣΤΙΚΟ"))
                                        entry.Esodo_Synoliki = CDec(row.Item(CallerVerifier.GetString2(-1144125052)))
                                        entry.Esodo_List1 = settings.ExodoYper_List1
                                        entry.Esodo_Eksofleitai = CInt(row.Item("ΠΛΗΡΩΘΗΚΕ"))
                                        entry.Esodo_Apostoli = sendFlag
                                        entry.Esodo_Comment = String.Empty

                                        result = FormLauncher.PostLedgerEntry(itemsCommand, queryCommand, entry)
                                        If Not result.Succeeded Then
                                            MessageList.Items.Insert(0, String.Format("Κρατήθηκε στην Κινητή Λογιστική, αλλά απέτυχε στο Μητρώο: {0}", result.ErrorMessage))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        AppHelper.LastReportPath = String.Format("UPDATE [ΠΑΡΑΣΤΑΤΙΚΑ] SET [ΑΡΙΘΜΟΣ_Mitroou_Esop]={0} WHERE [ΙΔ_ΠΑΡ]={1}", newId, row.Item("ΕΣΩΤ_ΑΡ"))
                                        queryCommand.CommandText = AppHelper.LastReportPath
                                        queryCommand.ExecuteNonQuery()
                                        result = FormLauncher.ReplaceAllocations(newId, queryCommand, parId, number, sendFlag)
                                        If Not result.Succeeded Then
                                            MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' ΑΠΕΤΥΧΕ να ενημερώσει το Μητρώο Παραστατικό Έξοδο: {1}", row.Item(CallerVerifier.GetString2(-1142973189)), result.ErrorMessage))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' θέλει ΕΠΙΤΥΧΩΣ στοιχείο ΥΠΕΡ - ΕΙΔΟΣ ΕΙΣΠ. ΕΞΟΔ. - ΜΕΡΗ", row.Item(CallerVerifier.GetString2(-1142973189))))
                                    End If
                                Catch ex As Exception
                                    MessageList.Items.Insert(0, String.Format("ΔΕΝ ΠΡΟΧΩΡΕΙ Ο ΣΤΟΙΧΕΙΟ '{0}'", ex.Message.ToString))
                                    transaction.Rollback()
                                    Return
                                End Try
                            End If
                        ElseIf row("ΕΣΟΔΑ_ΕΙΔΟΣ") = 2 Then
                            AppHelper.LastReportPath = CallerVerifier.GetString2(-1144355073) & CStr(settings.Exodo_ParastatikoId) & ")"
                            queryCommand.CommandText = AppHelper.LastReportPath
                            parId = CInt(queryCommand.ExecuteScalar)
                            If parId = 0 Then
                                parId = settings.Exodo_ParastatikoId
                            End If

                            series = String.Empty
                            number = 0

                            AppHelper.LastReportPath = String.Format("SELECT * FROM [ΠΑΡΑΣΤΑΤΙΚΑ_2] WHERE [ΙΔ_ΠΑΡ_2]={0} ORDER BY ΙΔ_2 ASC", parId)
                            queryCommand.CommandText = AppHelper.LastReportPath
                            DataAccess.CurrentReader = queryCommand.ExecuteReader
                            If DataAccess.CurrentReader.HasRows Then
                                DataAccess.CurrentReader.Read()
                                series = CStr(DataAccess.CurrentReader.Item("ΣΕΙΡΑ_ΠΑΡ_2"))
                                number = CInt(DataAccess.CurrentReader.Item("ΑΡΙΘΜΟΣ_ΠΑΡ_2") + 1)
                                sendFlag = CBool(DataAccess.CurrentReader.Item("ΑΠΟΣΤΟΛΗ_ΛΕΝΤΟ_2"))
                                dayId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΜΕΡΑ_2"))
                                hourId = CInt(DataAccess.CurrentReader.Item("ΙΔ_ΩΡΑ_2"))
                            End If
                            DataAccess.CurrentReader.Close()

                            insertCommand.Parameters.Item("@ΙΔPar").Value = row("ΙΔ_ΠΑΡ")
                            insertCommand.Parameters.Item("@ΠΕΔ").Value = row("ΠΕΔ")
                            mitrooIds.Add(CInt(row("ΠΕΔ")))
                            insertCommand.Parameters.Item("@ΤΥΠΟΣ_ΠΑΡΑΣΤΑΤΙΚΟΥ").Value = row("ΣΥΝ_ΚΑΘΑΡΗ_ΑΞΙΑ")
                            insertCommand.Parameters.Item("@ΑΠΟΣΤΟΛΗ__ΜΗΤΡΩΟΥ").Value = settings.Exodo_ParastatikoId
                            insertCommand.Parameters.Item("@ΚΩΔΙΚΟΣ_Along").Value = series
                            insertCommand.Parameters.Item("@ΑΡΙΘΜΟΣ_Along").Value = number
                            insertCommand.Parameters.Item("@ΗΜΕΡΟΜΗΝΙΑ").Value = row("ΗΜΕΡΟΜΗΝΙΑ")
                            insertCommand.Parameters.Item("@ΣΕΙΡΑ").Value = PostTimeEdit.Text
                            insertCommand.Parameters.Item("@ΜΕΡΑ").Value = dayCode
                            insertCommand.Parameters.Item("@ΩΡΑ").Value = hourCode
                            insertCommand.Parameters.Item("@Idiotita").Value = IIf(branchCode = 0, DBNull.Value, branchCode)
                            insertCommand.Parameters.Item("@ΥΠΟΚΑΤΑΣΤΗΜΑ").Value = DBNull.Value
                            insertCommand.Parameters.Item("@ΘΕΣΗ").Value = IIf(dayId = 0, DBNull.Value, dayId)
                            insertCommand.Parameters.Item("@ΜΑΚΡΙΝΟ").Value = IIf(hourId = 0, DBNull.Value, hourId)
                            insertCommand.Parameters.Item("@ΠΟΣΟΣΤΟ_1").Value = 0
                            insertCommand.Parameters.Item("@Sym_Along").Value = String.Empty
                            insertCommand.Parameters.Item("@ΕΣΩΤ_ΑΡ").Value = row.Item(CallerVerifier.GetString2(-1144887358))
                            Try
                                'Save to Database
                                newId = CInt(insertCommand.ExecuteScalar)

                                If newId > 0 Then
                                    postedIds.Add(newId)
                                    entry = New FormLauncher.FormatSettings
                                    entry.Esodo_ParastatikoId = newId
                                    entry.Esodo_EidosId = CInt(row.Item(CallerVerifier.GetString2(-1144212385)))
                                    If entry.Esodo_EidosId = 0 Then
                                        If settings.Exodo_EidosId = 0 Then
                                            MessageList.Items.Insert(0, String.Format(CallerVerifier.GetString2(-1143183460), row.Item("ΑΡΙΘΜΟΣ")))
                                            transaction.Rollback()
                                            Return
                                        End If
                                        entry.Esodo_EidosId = settings.Exodo_EidosId
                                    End If
                                    If row.Item(CallerVerifier.GetString2(-1144887358)).ToString.Length > 0 Or row.Item("ΕΠΩΝΥΜΙΑ").ToString.Length > 0 Then
                                        entry.Esodo_Onoma = row.Item(CallerVerifier.GetString2(-1144887358)) & " - " & row.Item("ΕΠΩΝΥΜΙΑ")
                                    End If
                                    entry.Esodo_Posotita = 1
                                    entry.Esodo_FpaAxia = CDec(row.Item(CallerVerifier.GetString2(-1144113078)))
                                    entry.Esodo_Synoliki = CDec(row.Item(CallerVerifier.GetString2(-1144125052)))
                                    entry.Esodo_List1 = CInt(row.Item("ΚΑΤΑΣΤΗΜΑ_ΛΙΣΤΑ_1"))
                                    If entry.Esodo_List1 = 0 Then
                                        MessageList.Items.Insert(0, String.Format(CallerVerifier.GetString2(-1143183111), row.Item("ΑΡΙΘΜΟΣ")))
                                        transaction.Rollback()
                                        Return
                                    End If
                                    entry.Esodo_Eksofleitai = CInt(row.Item("ΠΛΗΡΩΘΗΚΕ"))
                                    entry.Esodo_Apostoli = sendFlag
                                    entry.Esodo_Comment = String.Empty

                                    result = FormLauncher.PostLedgerEntry(itemsCommand, queryCommand, entry)
                                    If Not result.Succeeded Then
                                        MessageList.Items.Insert(0, String.Format("Κρατήθηκε στην Κινητή Λογιστική, αλλά απέτυχε στο Μητρώο: {0}", result.ErrorMessage))
                                        transaction.Rollback()
                                        Return
                                    End If
                                    AppHelper.LastReportPath = String.Format("UPDATE [ΠΑΡΑΣΤΑΤΙΚΑ] SET [ΑΡΙΘΜΟΣ_Mitroou_Esop]={0} WHERE [ΙΔ_ΠΑΡ]={1}", newId, row.Item("ΕΣΩΤ_ΑΡ"))
                                    queryCommand.CommandText = AppHelper.LastReportPath
                                    queryCommand.ExecuteNonQuery()
                                    result = FormLauncher.ReplaceAllocations(newId, queryCommand, parId, number, sendFlag)
                                    If Not result.Succeeded Then
                                        MessageList.Items.Insert(0, String.Format("Ο Κωδικός '{0}' ΑΠΕΤΥΧΕ να ενημερώσει το Μητρώο Παραστατικό Έξοδο: {1}", row.Item("ΑΡΙΘΜΟΣ"), result.ErrorMessage))
                                        transaction.Rollback()
                                        Return
                                    End If
                                    MessageList.Items.Insert(0, String.Format("Απόστολλη επιτυχής για Μέρη '{0}'", row.Item("ΑΡΙΘΜΟΣ")))
                                End If
                            Catch ex As Exception
                                MessageList.Items.Insert(0, String.Format("ΔΕΝ ΠΡΟΧΩΡΕΙ Ο ΣΤΟΙΧΕΙΟ  {0}", ex.Message.ToString))
                                transaction.Rollback()
                                Return
                            End Try
                        End If
                        ' Reached for every row that was not skipped or aborted, including rows
                        ' whose ΕΣΟΔΑ_ΕΙΔΟΣ matched neither branch.
                        postedCount += 1
                    End If
                Next

                ' Tells failures before the commit, which still need a rollback, apart from
                ' failures after it in the grid or button updates, where the transaction is
                ' already complete and must not be rolled back.
                Dim committed As Boolean = False
                Try
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    ' Nothing written in the loop is kept unless the user answers Yes. No or
                    ' Cancel (No is the default) rolls back every document from this run.
                    If XtraMessageBox.Show(TranslationModule.Translate("Συμφωνείτε να τα εγγραφούν τα μητρώα στο Βιβλίο "), TranslationModule.Translate("Ερώτηση"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        transaction.Commit()
                        committed = True

                        ' The identities are joined with a separator obtained at runtime, and
                        ' ShowLogButton uses the result as an IN list.
                        resultIdList = GridHelper.JoinIntegerList(postedIds, CallerVerifier.GetString2(-1144066343), True)
                        ShowLogButton.Text = "ΑΠΟΣΤΟΛΗ ΜΗΤΡΩΟΥ Μερών #" & postedIds.Count.ToString
                        ShowLogButton.Visible = True

                        GridHelper.ShowWarningNotice(String.Empty)

                        If ServiceRegistry.GetGridEditorForm9() IsNot Nothing Then ServiceRegistry.GetGridEditorForm9().RefreshGrid(Nothing, Nothing)
                    Else
                        transaction.Rollback()
                    End If
                Catch ex As Exception
                    GridHelper.ShowTimedAlert("ERROR: " + ex.Message.ToString(), 10000)
                    ' After a commit the error is only reported, and control continues to the
                    ' status image and to the SendTextMessage step.
                    If Not committed Then
                        transaction.Rollback()
                        Return
                    End If
                Finally
                    ' Runs whether the batch was committed or declined. If postedCount differs
                    ' from the row count the error image is shown, so 10 rows with 1 flagged and
                    ' skipped give 9 and the error image even after a successful commit.
                    connection.Close()
                    StatusImage.Visible = True
                    If postedCount <> table.Rows.Count Then
                        StatusImage.Image = ImageResources.BitmapResource005()
                    Else
                        StatusImage.Image = ImageResources.GetBitmap1143()
                    End If
                End Try

                ' The registry ids are de-duplicated first, so [4, 4, 7] becomes [4, 7]. They are
                ' then turned into a clause on ID_KerisPar_Apostoli and passed to
                ' SalesReports.SendTextMessage. A failure here shows an alert only; the committed
                ' documents stay.
                If committed = True Then
                    Try
                        mitrooIds = mitrooIds.Distinct.ToList()
                        SalesReports.SendTextMessage(AppHelper.BuildInClauseFromIntegers(mitrooIds, "ID_KerisPar_Apostoli"), True, True)
                    Catch
                        GridHelper.ShowErrorAlert("Σφάλμα κατα την ενημέρωση κατάστασης των παραστατικών", 5000)
                    End Try
                End If

            Catch ex As Exception
                ' Catches errors outside the per-document Try blocks, such as a failing lookup
                ' query or reader, and rolls back the batch.
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ειδοποίηση"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                transaction.Rollback()
                Return
            Finally
                ' Runs on every path, including each Return inside the loop, so the commands and
                ' the connection are released even after a rollback.
                insertCommand.Dispose()
                queryCommand.Dispose()
                itemsCommand.Dispose()
                connection.Dispose()
            End Try

        Catch ex As Exception
            ' Catches failures before the transaction exists, such as a bad id list or branch
            ' code, or a failed connection open.
            GridHelper.ShowTimedAlert("ERROR: " + ex.Message.ToString(), 10000)
        Finally
            Me.PostAllButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shows the DevExpress wait form, then asks FormLauncher.ActivateOwnedForm to bring forward an
    ''' owned form for the given key. Only when that returns False is a new GridEditorForm9 created,
    ''' owned by this form and shown. The Finally closes the wait form on every path.
    ''' </summary>
    Private Sub OpenDetailsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenDetailsButton.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If Not FormLauncher.ActivateOwnedForm(Me, "ΚΩΔ_ΠΕΔ_256_000") Then
                Dim detailsForm As New GridEditorForm9("ΕΣΩΤ_ΑΡ", String.Empty, String.Empty, "007", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(detailsForm)
                detailsForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(("ERROR: ") + ex.Message.ToString(), 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' resultIdList is non-empty only after a committed PostAll run. The identities it holds select
    ''' the matching ΣΦΑΛΜΑΤΑ rows by ΚΩΔΙΚΟΣ for the print preview; otherwise a notice is shown.
    ''' </summary>
    Private Sub ShowLogButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowLogButton.Click
        Try
            If resultIdList.Length > 0 Then
                FormLauncher.OpenPrintPreview(Me, String.Empty, "Αποτελέσματα Αποστολής Μητρώου Τεκμηρίων", String.Format("SELECT * FROM ΣΦΑΛΜΑΤΑ WHERE [ΚΩΔΙΚΟΣ] IN ({0})", resultIdList), False, False, False, False, True)
            Else
                XtraMessageBox.Show("ΔΕΝ ΥΠΑΡΧΟΥΝ ΔΕΔΟΜΕΝΑ Προς Εμφάνιση", "Ειδοποίηση", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, "Ειδοποίηση", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
