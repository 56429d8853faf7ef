' Sets a new key date on the customer address records of a chosen cluster, and shows report and
' preview grids of the same selection. Choosing a cluster in SourceLookup sets clusterNumber, and
' clusterKey on the DataAccess.IsDirty path. It then fills the address range in StartText and
' EndText and loads and checks every matching BEDIENER entry in CheckedItems. BuildQuery turns the
' range, the checked entries, the mode and the checkboxes into one SELECT. ReportButton_Click
' shows that SELECT in a grid, and ExportButton_Click turns each of its rows into delete and
' update statements. Each data call branches on DataAccess.IsDirty between a connection-string
' path and a DataAccess2 path keyed by clusterNumber, and many first pass their query name through
' the shared DataAccess.ControlTypeName.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Holds the selection state shared by the handlers below; an empty clusterNumber is the signal
''' that the range and list loaders check before querying.
''' </summary>
Public NotInheritable Class ReportExportForm
    ''' <summary>
    ''' Number of checked CheckedItems entries, kept by CheckedItems_EditValueChanged and compared
    ''' with the item count in AllItemsSelected.
    ''' </summary>
    Private selectedCount As Integer
    ''' <summary>
    ''' Starts empty so the Length checks work before any cluster is chosen. On the IsDirty path it
    ''' holds the FIBU_NR display text, otherwise the path built from the lookup value, and it is
    ''' the database argument of the DataAccess2 calls.
    ''' </summary>
    Private clusterNumber As String = String.Empty
    ''' <summary>
    ''' Connection read from the registry for clusterNumber; set only on the IsDirty path and used
    ''' only by the IsDirty-path calls.
    ''' </summary>
    Private clusterKey As String

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    ''' <summary>
    ''' Checks permission 180, binds SourceLookup from the source kept in its Tag, defaults the date
    ''' to now, locks the three buttons until a cluster is chosen and preselects the Datensätze
    ''' mode.
    ''' </summary>
    Private Sub ReportExportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If MainMenuHelper.IsFeatureAllowed(180, "IZ-Statistik") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Sie sind nicht berechtigt den Bericht " & Chr(34) & "IZ-Statistik" _
                                            & Chr(34) _
                                            & " auszuführen. Bitte Administrator kontaktieren. Erforderliche Berechtigung für Modul (") _
                                          & CStr(180) & ") " & AppHelper.AppInfo,
                                          TranslationModule.Translate("Stichtag"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Tag keeps the source so BindLookUpFromFile can read it back on the next line.
            SourceLookup.Tag = UpdateManager.BuildVersionSummary(True)
            GridHelper.BindLookUpFromFile(SourceLookup, CStr(SourceLookup.Tag), "Cluster", "Cluster", "GROUPNR", False, 12)
            DateBox.DateTime = Now
            ' The buttons stay disabled until SourceLookup_EditValueChanged accepts a cluster.
            SetButtonsLocked(True)
            ' Set through Translate because BuildModeClause matches the translated text, not the
            ' German literal.
            ComboMode.EditValue = TranslationModule.Translate("Datensätze")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when a step throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' On a valid selection, resolves where the cluster's data lives, unlocks the buttons, shows
    ''' the Cluster query result in the status label and reloads the range; on an invalid one it
    ''' clears the selection and locks the buttons again.
    ''' </summary>
    Private Sub SourceLookup_EditValueChanged(sender As Object, e As EventArgs) Handles SourceLookup.EditValueChanged

        If GridHelper.ValidateLookUpEdit(SourceLookup, String.Empty, False, False) Then
            If DataAccess.IsDirty Then
                clusterNumber = GridHelper.GetLookUpDisplayText(SourceLookup, "FIBU_NR")

                ' The clusterKey obtained here is the connection that every later IsDirty-path
                ' query uses.
                clusterKey = DataAccess.ReadConnectionFromRegistry(clusterNumber, 10, String.Empty)
                SetButtonsLocked(False)

                ' ControlTypeName is a shared slot set right before each call that reads it, so
                ' its value only holds for that next call.
                DataAccess.ControlTypeName = "Cluster"

                StatusLabel.Text = TranslationModule.Translate("Cluster") & ": " & DataAccess.QueryIntWithConnectionString(DataAccess.ControlTypeName, clusterKey, 30, True)
            Else

                ' Off the IsDirty path, clusterNumber is derived from the numeric lookup value and
                ' clusterKey is left as it was.
                clusterNumber = UpdateManager.BuildFilePathForNumber(CInt(SourceLookup.EditValue))

                SetButtonsLocked(False)

                DataAccess.ControlTypeName = "Cluster"

                StatusLabel.Text = TranslationModule.Translate("Cluster") & ": " & DataAccess2.ExecuteIntQuery(DataAccess.ControlTypeName, clusterNumber, String.Empty)
            End If


            ' Runs after clusterNumber is set, since LoadRange does nothing while it is empty.
            LoadRange()

        Else

            ' Clearing it makes LoadRange and both Validated handlers skip their queries until a
            ' cluster is chosen again.
            clusterNumber = String.Empty
            SetButtonsLocked(True)

            StatusLabel.Text = TranslationModule.Translate("Cluster") & ": Kein Cluster ausgewählt"

        End If
    End Sub
    ''' <summary>
    ''' Enables or disables Export, Preview and Report together; True locks all three.
    ''' </summary>
    Private Sub SetButtonsLocked(locked As Boolean)

        ExportButton.Enabled = Not locked
        PreviewButton.Enabled = Not locked
        ReportButton.Enabled = Not locked
    End Sub
    ''' <summary>
    ''' Fills StartText and EndText with the Bediener and Adresse1 query results for the current
    ''' cluster, then rebuilds CheckedItems for that range; errors show as a ten-second alert.
    ''' </summary>
    Private Sub LoadRange()

        Try
            If clusterNumber.Length > 0 Then
                If DataAccess.IsDirty Then
                    DataAccess.ControlTypeName = "Bediener"

                    StartText.Text = DataAccess.QueryStringWithConnectionString(DataAccess.ControlTypeName, clusterKey, True)
                    DataAccess.ControlTypeName = "Adresse1"

                    EndText.Text = DataAccess.QueryStringWithConnectionString(DataAccess.ControlTypeName, clusterKey, True)
                Else
                    DataAccess.ControlTypeName = "Bediener"

                    StartText.Text = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, clusterNumber, String.Empty, True)
                    DataAccess.ControlTypeName = "Adresse1"

                    EndText.Text = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, clusterNumber, String.Empty, True)
                End If

                ' Called only after both bounds are filled, because LoadCheckedItems needs
                ' non-empty start and end text.
                LoadCheckedItems()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds CheckedItems from the BEDIENER entries that own at least one 'Adressen' address
    ''' whose ADRESSE1 lies between the start and end text, then checks every entry.
    ''' </summary>
    Private Sub LoadCheckedItems()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' All three values must be non-empty; if any is empty, the list is left unchanged.
            If clusterNumber.Length > 0 And StartText.Text.Length > 0 And EndText.Text.Length > 0 Then

                ' Quotes in both bounds are doubled, so O'Neil becomes 'O''Neil' inside the
                ' literal; the query text is kept in Tag and handed to the binder.
                CheckedItems.Tag = "SELECT DISTINCT B.BEDIENERNR AS Cluster, B.BEDIENER AS [Datensätze] FROM " & DataAccess.DefaultBackgroundPath _
                    & "BEDIENER AS B INNER JOIN " & DataAccess.DefaultBackgroundPath _
                    & "ADRESSEN AS A ON A.BEDIENERNR = B.BEDIENERNR WHERE A.Stammdaten = 'Adressen' AND A.MandantNr IN (SELECT MandantNr FROM " & DataAccess.DefaultBackgroundPath _
                    & "MANDANTEN) AND A.ADRESSE1 BETWEEN '" & StartText.EditValue.ToString.Replace("'", "''") _
                    & "' AND '" & EndText.EditValue.ToString.Replace("'", "''") _
                    & "' ORDER BY B.BEDIENERNR"

                DataAccess2.BindCheckedComboBox(CheckedItems, CStr(CheckedItems.Tag), "Cluster", "Datensätze", clusterNumber, String.Empty)
                ' Starting with everything checked lets AllItemsSelected return True once
                ' selectedCount matches, so BuildQuery adds no BEDIENERNR filter unless the user
                ' unchecks something.
                CheckedItems.CheckAll()
            End If
        Catch ex As Exception
        Finally
            ' Closes the wait form in Finally so it never stays open after a failure.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Counts the checked values by splitting EditValue on commas: "101, 105, 18" gives 3 and an
    ''' empty value gives 0. The count feeds selectedCount and CountLabel.
    ''' </summary>
    Private Sub CheckedItems_EditValueChanged(sender As Object, e As EventArgs) Handles CheckedItems.EditValueChanged
        Try
            ' Zähle die ausgewählten Einträge
            Dim selectedItemsCount As Integer = If(CheckedItems.EditValue = String.Empty, 0, CheckedItems.EditValue.ToString.Split(","c).Length)

            ' Setze den Wert für selectedCount
            selectedCount = selectedItemsCount

            CountLabel.Text = TranslationModule.Translate("Bediener") & " (" & selectedItemsCount.ToString & ") gewählt"
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renders a value as a SQL literal. Text that parses whole as a Long with an optional sign is
    ''' returned unquoted; anything else is quoted with inner quotes doubled. So "0042" stays 0042
    ''' and "-5" stays -5, while " 42" and "1,000" fail the parse and become ' 42' and '1,000'.
    ''' Invariant culture keeps the result independent of the user's locale.
    ''' </summary>
    Private Shared Function AddressLiteral(value As Object) As String
        Dim text As String = Convert.ToString(value)
        Dim number As Long
        If Long.TryParse(text, Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture, number) Then
            Return text
        End If
        Return "'" & text.Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' True when the list's item count equals selectedCount. With 5 items and 5 checked, BuildQuery
    ''' adds no filter; with 4 checked it adds an IN list built from EditValue.
    ''' </summary>
    Private Function AllItemsSelected() As Boolean
        If CheckedItems.Properties.Items.Count = selectedCount Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Builds the SELECT used by both the report and the export, in one of three shapes. With
    ''' FilterCheck on, it reads dbo.ADRESSEN with the fixed BEDIENERNR condition and the range, and
    ''' ignores the mode combo. On the IsDirty path it adds MandantNr '0', a non-null SALDO and the
    ''' mode clause. Otherwise it aliases the table as m and requires a non-null LEITUNGBIS.
    ''' </summary>
    Private Function BuildQuery() As String
        If FilterCheck.Checked = True Then
            Dim rangeFilter As String = " AND ADRESSE1 BETWEEN " & AppHelper.EscapeQuotes(CStr(StartText.EditValue)) & " AND " & AppHelper.EscapeQuotes(CStr(EndText.EditValue)) & ""
            If AllItemsSelected() = False Then
                ' The IN list is the raw comma-separated EditValue, added only when some entries
                ' are unchecked.
                rangeFilter += " AND BEDIENERNR IN (" & CheckedItems.EditValue & ")"
            End If

            Return "SELECT ADRESSE1, ADRESSE2, BEDIENERNR, BEDIENER, SALDO FROM " & DataAccess.BuildQualifiedPath("dbo", "ADRESSEN") _
                & " WHERE (BEDIENERNR > 100 OR BEDIENERNR = 18)" & rangeFilter
        ElseIf DataAccess.IsDirty Then
            Return "SELECT ADRESSE1, ADRESSE2, BEDIENERNR, BEDIENER, SALDO FROM ADRESSEN WHERE Stammdaten = 'Adressen'" _
                & IIf(AllItemsSelected(), String.Empty, " AND BEDIENERNR IN (" & CheckedItems.EditValue & ")") _
                & " AND MandantNr = '0'" & " AND ADRESSE1 BETWEEN " & AppHelper.EscapeQuotes(CStr(StartText.EditValue)) _
                & " AND " & AppHelper.EscapeQuotes(CStr(EndText.EditValue)) & " AND SALDO IS NOT NULL" & BuildModeClause(ComboMode)
        Else
            ' CheckRecalc only decides whether LEITUNGBIS is written with or without the m alias;
            ' the bounds here are quoted inline with doubled quotes rather than through
            ' EscapeQuotes.
            Return "SELECT m.ADRESSE1, m.ADRESSE2, m.BEDIENERNR, m.BEDIENER, m.SALDO FROM ADRESSEN AS m WHERE m.Stammdaten = 'Adressen'" _
                & IIf(AllItemsSelected(), String.Empty, " AND BEDIENERNR IN (" & CheckedItems.EditValue & ")") _
                & BuildModeClause(ComboMode) & IIf(CheckRecalc.Checked, " AND LEITUNGBIS", " AND m.LEITUNGBIS") _
                & " IS NOT NULL" & " AND m.ADRESSE1 BETWEEN '" & StartText.EditValue.ToString.Replace("'", "''") _
                & "' AND '" & EndText.EditValue.ToString.Replace("'", "''") & "'"
        End If
    End Function

    ''' <summary>
    ''' Maps the combo's translated text to an extra condition. Stichtag adds the BEDIENERNR &gt;
    ''' 100 or = 18 test. Datensätze keeps ADRESSE1 values shorter than six characters, so "12345"
    ''' passes and "123456" does not. Any other value adds nothing. The m. prefix is used off the
    ''' IsDirty path to match BuildQuery's alias.
    ''' </summary>
    Private Function BuildModeClause(modeBox As ComboBoxEdit) As String
        Select Case modeBox.EditValue
            Case TranslationModule.Translate("Stichtag")
                If DataAccess.IsDirty Then
                    Return " AND (BEDIENERNR > 100 OR BEDIENERNR = 18)"
                Else
                    Return " AND (m.BEDIENERNR > 100 OR m.BEDIENERNR = 18)"
                End If
            Case TranslationModule.Translate("Datensätze")
                If DataAccess.IsDirty Then
                    Return " AND Len(ADRESSE1) < 6"
                Else
                    Return " AND Len(m.ADRESSE1) < 6"
                End If
            Case Else
                Return String.Empty
        End Select

    End Function
    ''' <summary>
    ''' Validates the input, loads the BuildQuery result as table Kunden from the matching data
    ''' path, and shows it in a grid grouped by Cluster. A new GridForm6 is created only when
    ''' ActivateOwnedForm returns False for the IZ-Statistik Kundenliste title.
    ''' </summary>
    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click

        Try

            If ValidateInput() = False Then Return
            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable
            If DataAccess.IsDirty Then
                dt = DataAccess.FillDataTableFromConnString(BuildQuery(), "Kunden", clusterKey)
            Else
                dt = DataAccess2.FillTable(BuildQuery(), "Kunden", clusterNumber, String.Empty, False)
            End If
            Dim groupColumns As New List(Of String)
            groupColumns.Add("Cluster")
            If FormLauncher.ActivateOwnedForm(Me, "IZ-Statistik Kundenliste") = False Then
                Dim preview = New GridForm6(dt, TranslationModule.Translate("Kundenliste nach Cluster sortiert"), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, groupColumns, 0, String.Empty, 0)
                Me.AddOwnedForm(preview)
                preview.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Restored in Finally so the wait cursor clears after errors too.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Checks the date, start, end and cluster in that order. The first failure shows its own
    ''' message and returns False, and any exception also yields False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not IsDate(DateBox.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate("Bitte korrekt den Stichtag ausfüllen."), TranslationModule.Translate("Stichtag"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If StartText.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Bitte ein Kunden-Von eingeben."), TranslationModule.Translate("Stichtag"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If EndText.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Bitte ein Kunden-Bis eingeben."), TranslationModule.Translate("Stichtag"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateLookUpEdit(SourceLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Sie haben keinen Cluster ausgewählt."), TranslationModule.Translate("Stichtag"),
                             MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If


        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' After the confirmations, reads every row of BuildQuery and queues statements for it, then
    ''' runs the whole list as one batch with progress. The reader is closed before any statement
    ''' runs.
    ''' </summary>
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click

        If ValidateInput() = False Then Return

        ' No is the default button; only Yes continues, while No and Cancel return.
        If XtraMessageBox.Show(TranslationModule.Translate("Möchten Sie wirklich einen neuen Stichtag für die Kunden"),
             TranslationModule.Translate("Neuen Stichtag setzen?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
             MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
            Return
        End If
        Try
            ' Here ControlTypeName carries the full count query text rather than a name.
            DataAccess.ControlTypeName = "SELECT COUNT(*) AS Anzahl FROM ADRESSEN WHERE Stammdaten = 'Adressen'"

            ' A count of zero needs a second Yes before continuing; any other count goes straight
            ' on.
            If DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) = 0 Then
                If XtraMessageBox.Show(TranslationModule.Translate("Es wurden keine Adressen geändert.") + System.Environment.NewLine +
TranslationModule.Translate("Möchten Sie Alle Adressen neu anlegen/bearbeiten?"),
TranslationModule.Translate("Nichts ausgewählt"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
 MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                    Return
                End If
            End If
            Dim RS As SqlDataReader

            Dim RSLg As OleDbDataReader
            Dim statements As New List(Of String)
            Dim checkedCount As Integer = 0
            Dim debit As Decimal
            Dim credit As Decimal

            ' Both branches build the same statements: the IsDirty branch reads through a
            ' SqlDataReader on clusterKey, the other through an OleDbDataReader on clusterNumber.
            If DataAccess.IsDirty Then
                RS = DataAccess.OpenReader(clusterKey, BuildQuery())

                ' A Nothing reader ends the export with an alert, and nothing runs.
                If RS Is Nothing Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("keine Datensätze angegeben?"), 10000)
                    Return
                End If

                DataAccess.ControlTypeName = String.Empty

                Try
                    While RS.Read()
                        checkedCount = checkedCount + 1

                        ' SALDO is split into SOLL and HABEN: 150.5 gives SOLL 150.5 and HABEN 0,
                        ' -20 gives SOLL 0 and HABEN 20, and 0 gives both 0.
                        If RS("SALDO") > 0 Then
                            debit = RS("SALDO")
                            credit = 0
                        ElseIf RS("SALDO") < 0 Then
                            debit = 0
                            credit = RS("SALDO") * -1
                        Else
                            debit = 0
                            credit = 0

                        End If

                        ' Each row adds three statements in this order: remove its IZ_STICHTAG
                        ' entry, stamp GEPRUEFT_DATUM with the chosen date and the split balance,
                        ' and remove the history rows whose ADRNR matches. Four rows therefore
                        ' yield twelve statements.
                        statements.Add("DELETE FROM IZ_STICHTAG WHERE ADRESSE1 = " + AddressLiteral(RS("ADRESSE1")) + "")
                        statements.Add("UPDATE ADRESSEN SET GEPRUEFT_DATUM = " + AppHelper.FormatQuotedDate(DateBox.Text) + ", SOLL = " + AppHelper.NormalizeDecimalPoint(CStr(debit)) _
                                 + ", HABEN = " + AppHelper.NormalizeDecimalPoint(CStr(credit)) + " WHERE Stammdaten = 'Adressen' AND ADRESSE1 = '" + RS("ADRESSE1").ToString.Replace("'", "''") + "'")
                        statements.Add("DELETE FROM IZ_EDP_HISTORY_ADRESSEN WHERE ADRNR = " + AddressLiteral(RS("ADRESSE1")) + "")
                    End While


                Finally
                    ' Closed in Finally so the reader is released even when a row throws.
                    RS.Close()
                End Try

            Else


                RSLg = DataAccess2.ExecuteReaderOnDatabase(BuildQuery(), clusterNumber, String.Empty)
                If RSLg Is Nothing Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("keine Datensätze angegeben?"), 10000)
                    Return
                End If

                DataAccess.ControlTypeName = String.Empty

                Try
                    While RSLg.Read()
                        checkedCount = checkedCount + 1

                        ' Same split and statements as the SqlDataReader branch; keep both
                        ' branches in step when changing either one.
                        If RSLg("SALDO") > 0 Then
                            debit = RSLg("SALDO")
                            credit = 0
                        ElseIf RSLg("SALDO") < 0 Then
                            debit = 0
                            credit = RSLg("SALDO") * -1
                        Else
                            debit = 0
                            credit = 0

                        End If

                        statements.Add("DELETE FROM IZ_STICHTAG WHERE ADRESSE1 = " + AddressLiteral(RSLg("ADRESSE1")) + "")
                        statements.Add("UPDATE ADRESSEN SET GEPRUEFT_DATUM = " + AppHelper.FormatQuotedDate(DateBox.Text) + ", SOLL = " + AppHelper.NormalizeDecimalPoint(CStr(debit)) _
                                 + ", HABEN = " + AppHelper.NormalizeDecimalPoint(CStr(credit)) + " WHERE Stammdaten = 'Adressen' AND ADRESSE1 = '" + RSLg("ADRESSE1").ToString.Replace("'", "''") + "'")
                        statements.Add("DELETE FROM IZ_EDP_HISTORY_ADRESSEN WHERE ADRNR = " + AddressLiteral(RSLg("ADRESSE1")) + "")
                    End While


                Finally
                    RSLg.Close()
                End Try

            End If
            ' Reports how many rows were read before anything is executed.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Es wurden {0} Adressen geprüft."), checkedCount.ToString), 5000)

            ' A True result shows the form from AppHost.AppHost.cotl(); otherwise a warning says
            ' no key date was changed.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, statements, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then
                AppHost.AppHost.cotl().Show(Me)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Es ist nichts aufgetreten. Wahrscheinlich keine Datensätze überprüft oder Sie haben die Prüfung abgebrochen."),
                    "Kein Stichtag geändert", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the checkbox label in step with its state.
    ''' </summary>
    Private Sub CheckRecalc_EditValueChanged(sender As Object, e As EventArgs) Handles CheckRecalc.EditValueChanged
        AppHelper.UpdateCheckLabel(CheckRecalc)
    End Sub
    ''' <summary>
    ''' Opens a RecordGridForm12 over Kunden when ActivateOwnedForm returns False for the Kunden neu
    ''' einlesen title; the wait form is closed in Finally.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, "Kunden neu einlesen") = False Then

                Dim recordForm = New RecordGridForm12("Kunden", "Cluster", String.Empty, "Kunden_Nr", True, True, True, Nothing)
                Me.AddOwnedForm(recordForm)
                recordForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' Does nothing while no cluster is chosen. If the user cleared StartText, it is refilled with
    ''' the Bediener default; either way the checked list is rebuilt for the new range.
    ''' </summary>
    Private Sub StartText_Validated(sender As Object, e As EventArgs) Handles StartText.Validated
        If clusterNumber.Length > 0 Then
            If StartText.Text.Length = 0 Then
                DataAccess.ControlTypeName = "Bediener"
                If DataAccess.IsDirty Then
                    StartText.Text = DataAccess.QueryStringWithConnectionString(DataAccess.ControlTypeName, clusterKey, True)
                Else
                    StartText.EditValue = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, clusterNumber, String.Empty, True)
                End If
            End If
            LoadCheckedItems()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors StartText_Validated for the upper bound, using the Adresse1 default.
    ''' </summary>
    Private Sub EndText_Validated(sender As Object, e As EventArgs) Handles EndText.Validated
        If clusterNumber.Length > 0 Then
            If EndText.Text.Length = 0 Then
                DataAccess.ControlTypeName = "Adresse1"
                If DataAccess.IsDirty Then
                    EndText.Text = DataAccess.QueryStringWithConnectionString(DataAccess.ControlTypeName, clusterKey, True)
                Else
                    EndText.EditValue = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, clusterNumber, String.Empty, True)
                End If
            End If
            LoadCheckedItems()
        End If
    End Sub
    ''' <summary>
    ''' Warns when the chosen date falls outside the MIN and MAX DATUM of IZ_EDP_HISTORY_ADRESSEN.
    ''' It only warns and keeps the value, and it skips MinValue, the empty editor state.
    ''' </summary>
    Private Sub DateBox_EditValueChanged(sender As Object, e As EventArgs) Handles DateBox.EditValueChanged
        If DateBox.DateTime <> DateTime.MinValue Then
            If Not (DateBox.DateTime >= DataAccess2.ExecuteScalarObject("SELECT MIN(DATUM) FROM IZ_EDP_HISTORY_ADRESSEN") And DateBox.EditValue <= DataAccess2.ExecuteScalarObject("SELECT MAX(DATUM) FROM IZ_EDP_HISTORY_ADRESSEN")) Then
                XtraMessageBox.Show(TranslationModule.Translate("Der Stichtag liegt außerhalb des gültigen Zeitraums."), TranslationModule.Translate("Stichtag"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only changes the caption; BuildQuery reads FilterCheck.Checked itself.
    ''' </summary>
    Private Sub FilterCheck_CheckedChanged(sender As Object, e As EventArgs) Handles FilterCheck.CheckedChanged
        If FilterCheck.Checked Then
            FilterCheck.Text = "IZ Statistik-Adressen (Bereich)"
        Else
            FilterCheck.Text = "IZ Statistik-Adressen"
        End If
    End Sub
End Class
