''' <summary>
''' Lets the user pick a product source, derive an amount range and an item list from its analisi
''' table, and then either open a grid report of the matching rows or rewrite the matching movimenti
''' rows. Choosing a source sets cnCode (and cnIndex in local mode), enables the buttons and calls
''' LoadRange. LoadRange fills both bounds and then calls LoadItems, which fills ItemsCombo and
''' checks every entry. Every data step branches on DataAccess.IsLocalMode: local mode queries
''' through cnIndex, the other mode through cnCode. sqlSelect builds one query from the bounds, the
''' checked items, ModeCombo and OptionCheck, and both the report and the update use it. Most steps
''' store their SQL text in DataAccess.BaseUrl before running it.
''' </summary>
Public NotInheritable Class ReportSettingsForm
    Public Sub New()
        InitializeComponent()
    End Sub
#Region "Variables"
    ''' <summary>
    ''' Set only by ItemsCombo_EditValueChanged. chkkitem compares it with the number of listed
    ''' items to decide whether sqlSelect needs a codice filter.
    ''' </summary>
    Private rcIndex As Integer 'Totale item selezionati nel drop down degli item
    ''' <summary>
    ''' Connection value read from the registry for the selected code. Only the local-mode branches
    ''' use it.
    ''' </summary>
    Private cnIndex As String
    ''' <summary>
    ''' In local mode this holds the lookup code of the selected source, otherwise the path from
    ''' BuildFilePathForNumber. While it is empty, LoadRange, LoadItems and both Validated handlers
    ''' run no queries.
    ''' </summary>
    Private cnCode As String = String.Empty 'Codice del prodotto
#End Region
#Region "Form Events"

    Private Sub ReportSettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature number 186 is both the permission checked and the number shown in the denial
            ' message, together with AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(186, "esportazioni") Then
                'Controlla se l'utente collegato possiede il permesso
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Accesso negato alla funzione n. ") & 186 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The version summary is kept in the lookup's Tag and then passed to
            ' BindLookUpFromFile as its source. An empty summary shows a message and leaves the
            ' lookup unbound.
            SourceLookup.Tag = UpdateManager.BuildVersionSummary(True)
            If SourceLookup.Tag = String.Empty Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nessun prodotto configurato"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            GridHelper.BindLookUpFromFile(SourceLookup, CStr(SourceLookup.Tag), "Codice", "In riga", "Descrizione", False, 12)
            ' Carica la data odierna
            StartDateEdit.DateTime = Now()
            ' The three action buttons stay disabled until SourceLookup holds a valid selection.
            DisableButtons(True)
            ' The translated "In riga" label is the value that selorder maps to orientamento 'R'.
            ModeCombo.EditValue = TranslationModule.Translate("In riga")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This sits in Finally, so the form is translated on every path, including the early
            ' exit and the error alert.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub SourceLookup_EditValueChanged(sender As Object, e As EventArgs) Handles SourceLookup.EditValueChanged
        If GridHelper.ValidateLookUpEdit(SourceLookup, String.Empty, False, False) Then
            ' The two modes count different things: local mode counts only lookup rows in group
            ' 'codItem', while the other mode counts the whole lookup table.
            If DataAccess.IsLocalMode Then
                ' The local path resolves the lookup code first, because the registry read on the
                ' next line needs it to find the connection.
                cnCode = GridHelper.GetLookUpDisplayText(SourceLookup, "SELECT lookupcode FROM lookup where lookup_id=")
                cnIndex = DataAccess.ReadConnectionFromRegistry(cnCode, 10, String.Empty)
                DisableButtons(False)

                DataAccess.BaseUrl = "SELECT COUNT(*) FROM lookup where lookup_group='codItem'"

                ' The count is appended straight after "codItem", so 12 rows shows "codItem12".
                ' The cleared state shows the translated "codItem" followed by " : -".
                InfoLabel.Text = "codItem" & CStr(DataAccess.QueryIntWithConnectionString(DataAccess.BaseUrl, cnIndex, 30, True))
            Else
                cnCode = UpdateManager.BuildFilePathForNumber(CInt(SourceLookup.EditValue))
                DisableButtons(False)
                DataAccess.BaseUrl = "SELECT COUNT(*) FROM lookup"

                InfoLabel.Text = "codItem" & CStr(DataAccess2.ExecuteIntQuery(DataAccess.BaseUrl, cnCode, String.Empty))
            End If
            ' LoadRange runs only after cnCode is set, because it skips all its queries while
            ' cnCode is empty.
            LoadRange()
        Else
            ' Clearing cnCode makes later LoadRange, LoadItems and bound-validation calls skip
            ' their queries.
            cnCode = String.Empty
            DisableButtons(True)
            'Svuota messaggio di stato prodotto
            InfoLabel.Text = TranslationModule.Translate("codItem") & " : -"
        End If
    End Sub
    Private Sub DisableButtons(disabled As Boolean)
        ' The parameter is inverted: True disables all three buttons and False enables them.
        DeleteButton.Enabled = Not disabled
        PreviewButton.Enabled = Not disabled
        ReportButton.Enabled = Not disabled
    End Sub
    ''' <summary>
    ''' SecondFieldEdit receives MIN(importo) and FirstFieldEdit receives MAX(importo), so Second is
    ''' the lower bound and First the upper bound everywhere below. The item list of the previous
    ''' product is cleared first, and on an error both fields are cleared too.
    ''' </summary>
    Private Sub LoadRange()
        Try
            ItemsCombo.Properties.Items.Clear()
            ItemsCombo.EditValue = String.Empty
            ' With no source selected, the bound fields keep whatever they already hold, while the
            ' item list has just been emptied.
            If cnCode.Length > 0 Then
                If DataAccess.IsLocalMode Then
                    DataAccess.BaseUrl = "SELECT MIN(importo) FROM analisi"
                    SecondFieldEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, cnIndex, True)
                    DataAccess.BaseUrl = "SELECT MAX(importo) FROM analisi"
                    FirstFieldEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, cnIndex, True)
                Else
                    DataAccess.BaseUrl = "SELECT MIN(importo) FROM analisi"
                    SecondFieldEdit.Text = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, cnCode, String.Empty, True)
                    DataAccess.BaseUrl = "SELECT MAX(importo) FROM analisi"
                    FirstFieldEdit.Text = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, cnCode, String.Empty, True)
                End If
                'Popola gli items nel controllo
                LoadItems()
            End If
        Catch ex As Exception
            SecondFieldEdit.Text = String.Empty
            FirstFieldEdit.Text = String.Empty
        End Try
    End Sub
    Private Sub LoadItems()
        'Nessuna selezione del prodotto annullata
        If cnCode.Length > 0 And SecondFieldEdit.Text.Length > 0 And FirstFieldEdit.Text.Length > 0 Then
            ' An item is listed when one of its analisi rows, joined to a serie whose attiva
            ' equals DataAccess.Yes2, has an importo between SecondFieldEdit (the lower bound) and
            ' FirstFieldEdit (the upper bound). Both bounds are compared as quoted text with
            ' quotes doubled, so O'1 becomes 'O''1'. DefaultBackgroundPath is put before each
            ' table name, and the query text is kept in ItemsCombo.Tag.
            ItemsCombo.Tag = "SELECT a.codice, a.descrizione FROM " & DataAccess.DefaultBackgroundPath & "articoli a INNER JOIN " & DataAccess.DefaultBackgroundPath & "analisi v ON v.codice = a.codice INNER JOIN " & DataAccess.DefaultBackgroundPath & "serie s ON s.id = v.serie_id WHERE v.importo >= '" & SecondFieldEdit.EditValue.ToString().Replace("'", "''") & "' AND v.importo <= '" & FirstFieldEdit.EditValue.ToString().Replace("'", "''") & "' AND s.attiva = " & DataAccess.Yes2 & " ORDER BY a.descrizione"
            'Carica il controllo checkedcombobox con gli items disponibili
            DataAccess2.BindCheckedComboBox(ItemsCombo, CStr(ItemsCombo.Tag), "Codice", "In riga", cnCode, String.Empty)
            ' Every item starts checked. Once the count handler runs, rcIndex equals the item
            ' count and sqlSelect leaves out the codice filter.
            ItemsCombo.CheckAll()
        End If
    End Sub
    Private Sub ItemsCombo_EditValueChanged(sender As Object, e As EventArgs) Handles ItemsCombo.EditValueChanged
        Try
            Dim cksel As Integer
            ' EditValue is the comma-separated list of checked values, and an empty string counts
            ' as zero. For example, "A01,B02,C03" gives 3.
            If ItemsCombo.EditValue = String.Empty Then
                cksel = 0
            Else
                cksel = ItemsCombo.EditValue.ToString().Split(","c).Length
            End If
            rcIndex = cksel
            CountLabel.Text = "Item selezionati (" & cksel.ToString & ")"
            ItemsCombo.RefreshEditValue()
        Catch ex As Exception

        End Try
    End Sub

    Private Function chkkitem() As Boolean
        ' True when every listed item is checked, and also when the list is empty and rcIndex is
        ' 0. For example, 5 items with 5 checked skips the IN filter, while 4 of 5 checked adds
        ' it.
        If ItemsCombo.Properties.Items.Count = rcIndex Then Return True Else Return False
    End Function
    Private Function codiceFilter() As String
        ' The checked values first have their quotes escaped by EscapeQuotes, then
        ' QuoteCommaSeparatedValues quotes each comma-separated value for the IN list.
        Return " AND codice IN (" & AppHelper.QuoteCommaSeparatedValues(AppHelper.EscapeQuotes(CStr(ItemsCombo.EditValue))) & ")"
    End Function
    ''' <summary>
    ''' Both branches apply the same filters. Local mode puts orientation and CSV after the range
    ''' and adds no ordering. The other mode sorts by codice. Checked values go into the IN list
    ''' quoted, and when none is checked the list holds one empty code.
    ''' </summary>
    Private Function sqlSelect() As String
        'Seleziona item generale o per linea
        If DataAccess.IsLocalMode Then
            ' The bounds become quoted literals, so 100 and 500 give "importo >= '100' AND importo
            ' <= '500'".
            Return "SELECT codice, descrizione, importo FROM analisi WHERE 1 = 1" &
                     IIf(chkkitem(), String.Empty, codiceFilter()) &
                    " AND importo" &
                    " >= '" &
                    SecondFieldEdit.EditValue.ToString().Replace("'", "''") &
                    "' AND importo <= '" &
                    FirstFieldEdit.EditValue.ToString().Replace("'", "''") &
                    "'" &
                    selorder(ModeCombo) &
                    IIf(OptionCheck.Checked, " AND csv = 1", " AND csv = 0")
        Else
            ' ORDER BY is the last clause here, so any new filter must be added before it.
            Return "SELECT codice, descrizione, importo FROM analisi WHERE 1 = 1" &
                    IIf(chkkitem(), String.Empty, codiceFilter()) &
                    selorder(ModeCombo) &
                    IIf(OptionCheck.Checked, " AND csv = 1", " AND csv = 0") &
                    " AND importo" &
                    " >= '" &
                    SecondFieldEdit.EditValue.ToString().Replace("'", "''") &
                    "' AND importo <= '" &
                    FirstFieldEdit.EditValue.ToString().Replace("'", "''") &
                    "' ORDER BY codice"
        End If
    End Function

    Private Function selorder(combo As DevExpress.XtraEditors.ComboBoxEdit) As String
        ' Cases match translated labels, so the comparison follows the current translation. A
        ' value matching neither label adds no orientation filter, and both modes return the same
        ' text.
        Select Case combo.EditValue
            Case TranslationModule.Translate("In colonna")
                If DataAccess.IsLocalMode Then
                    Return " AND orientamento = 'C'"
                Else
                    Return " AND orientamento = 'C'"
                End If
            Case TranslationModule.Translate("In riga")
                If DataAccess.IsLocalMode Then
                    Return " AND orientamento = 'R'"
                Else
                    Return " AND orientamento = 'R'"
                End If
            Case Else
                Return String.Empty
        End Select
    End Function
    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            ' A failed check has already shown its own message, so this only stops. The cursor is
            ' still reset in Finally.
            If Not chkcontrol() Then
                Exit Sub
            End If

            'Ok Il controllo è andato a buon fine,
            'Fornisci i parametri necessari alla ricerca dei dati
            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable = Nothing

            If DataAccess.IsLocalMode Then
                ' Both modes fill a DataTable named "Report" from the same sqlSelect text.
                dt = DataAccess.FillDataTableFromConnString(sqlSelect, "Report", cnIndex)
            Else
                dt = DataAccess2.FillTable(sqlSelect, "Report", cnCode, String.Empty, False)
            End If
            Dim ob As New List(Of String)
            ob.Add("Codice")
            ' A new GridForm6 is created and owned by this form only when ActivateOwnedForm
            ' returns False. The list holding "Codice" is passed to it as one argument.
            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm6") Then
                Dim j As New GridForm6(dt, TranslationModule.Translate("Report soluzioni"), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, ob, 0, String.Empty, 0)
                Me.AddOwnedForm(j)
                j.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in this order: date, lower bound, upper bound, source. The first failure shows a
    ''' message and returns False, and any exception also returns False. The order of the two bounds
    ''' is not compared.
    ''' </summary>
    Private Function chkcontrol() As Boolean
        Try
            ' [Controllo campi]

            'Verifica che la data sia valida
            If Not IsDate(StartDateEdit.EditValue) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Data non valida"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If SecondFieldEdit.Text.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Inserire il valore iniziale"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If FirstFieldEdit.Text.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Inserire il valore finale"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(SourceLookup, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Selezionare un prodotto"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        If Not chkcontrol() Then
            Exit Sub
        End If
        ' The default button is the second one (No). Only Yes goes on, so No and Cancel both stop
        ' here.
        If Not (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Aggiornare i dati selezionati?"), TranslationModule.Translate("Aggiornamento"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
            Exit Sub
        End If
        Dim dt As SqlClient.SqlDataReader = Nothing
        Dim dt1 As OleDb.OleDbDataReader = Nothing
        Try
            ' This counts report-type rows in impostazioni whose attivo equals Yes2. A count of
            ' zero asks for a second confirmation before any update.
            DataAccess.BaseUrl = "SELECT COUNT(*) FROM impostazioni WHERE attivo = " & DataAccess.Yes2 & " AND tipo = 'report'"
            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then
                If Not (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nessuna impostazione attiva trovata.") & Environment.NewLine & TranslationModule.Translate("Continuare comunque?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                    Exit Sub
                End If
            End If

            'Inizializza la lista delle query gestita dalla progressbar
            Dim ln1 As New List(Of String)

            If DataAccess.IsLocalMode Then
                ' The rows come from the same sqlSelect the report uses. dt(0) is its first
                ' column, codice, and it serves as the movimenti id in every statement.
                dt = DataAccess.OpenReader(cnIndex, sqlSelect)
                DataAccess.BaseUrl = String.Empty
                'dt.Read() è vero se ci sono dati nel reader
                Dim imp As Decimal
                Dim impf As Decimal
                Do While dt.Read
                    ' Positive importo goes to importo_avere, and negative importo goes negated
                    ' into importo_dare. For example, -25.5 gives avere 0 and dare 25.5, 40 gives
                    ' avere 40 and dare 0, and 0 sets both to 0.
                    If dt("importo") > 0 Then
                        imp = CDec(dt("importo"))
                        impf = 0
                    ElseIf dt("importo") < 0 Then
                        imp = 0
                        impf = CDec(dt("importo") * -1)
                    Else
                        imp = 0
                        impf = 0
                    End If
                    ' Each row adds three statements in a fixed order: set stato to 0, write the
                    ' date and amounts, then set stato back to 1. Nothing runs until the whole
                    ' list is built.
                    ln1.Add("UPDATE movimenti SET stato = 0 WHERE id IN (" & dt(0).ToString & ")")
                    ' Decimal.ToString follows the current culture, so a comma decimal separator
                    ' is swapped for a dot: "25,5" becomes 25.5 in the SQL. The date comes from
                    ' the edit text through FormatQuotedDate.
                    ln1.Add("UPDATE movimenti SET data = " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & ", importo_avere = " & imp.ToString.Replace(","c, "."c) & ", importo_dare = " & impf.ToString.Replace(","c, "."c) & " WHERE id = " & dt(0).ToString)
                    ln1.Add("UPDATE movimenti SET stato = 1 WHERE id IN (" & dt(0).ToString & ")")
                Loop
                dt.Close()
            Else
                ' This mirrors the local branch using an OleDb reader opened on cnCode. The sign
                ' split and the three statements per row are the same.
                dt1 = DataAccess2.ExecuteReaderOnDatabase(sqlSelect, cnCode, String.Empty)
                DataAccess.BaseUrl = String.Empty
                'dt.Read() è vero se ci sono dati nel reader
                Dim imp As Decimal
                Dim impf As Decimal
                Do While dt1.Read
                    If dt1("importo") > 0 Then
                        imp = CDec(dt1("importo"))
                        impf = 0
                    ElseIf dt1("importo") < 0 Then
                        imp = 0
                        impf = CDec(dt1("importo") * -1)
                    Else
                        imp = 0
                        impf = 0
                    End If
                    ln1.Add("UPDATE movimenti SET stato = 0 WHERE id IN (" & dt1(0).ToString & ")")
                    ln1.Add("UPDATE movimenti SET data = " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & ", importo_avere = " & imp.ToString.Replace(","c, "."c) & ", importo_dare = " & impf.ToString.Replace(","c, "."c) & " WHERE id = " & dt1(0).ToString)
                    ln1.Add("UPDATE movimenti SET stato = 1 WHERE id IN (" & dt1(0).ToString & ")")
                Loop

                dt1.Close()
            End If

            ' The whole list runs in one call with a progress display. A False result only shows a
            ' message, and exceptions show an alert.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, ln1, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Aggiornamento non riuscito"), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Whichever reader was opened is closed here as well, which also covers an exception
            ' raised while reading.
            If dt IsNot Nothing Then dt.Close()
            If dt1 IsNot Nothing Then dt1.Close()
        End Try
    End Sub

    Private Sub OptionCheck_EditValueChanged(sender As Object, e As EventArgs) Handles OptionCheck.EditValueChanged
        ' OptionCheck also decides whether sqlSelect filters on csv = 1 or csv = 0.
        AppHelper.UpdateCheckLabel(OptionCheck)
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            ' The wait form shows over this form. Finally closes it whether or not the settings
            ' editor opens.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "DataEditForm") Then
                ' This editor works on the impostazioni table, the same table whose active report
                ' rows DeleteButton counts before updating.
                Dim new0 As New DataEditForm("impostazioni", "Codice", String.Empty, "Impostazioni report", True, True, True, Nothing)
                Me.AddOwnedForm(new0)
                new0.Show()
            End If
        Catch ex As Exception

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' An emptied lower bound is refilled with MIN(importo) over rows whose attivo equals Yes2,
    ''' unlike LoadRange, which takes the minimum over all rows. LoadItems then rebuilds the item
    ''' list for the current bounds.
    ''' </summary>
    Private Sub SecondFieldEdit_Validated(sender As Object, e As EventArgs) Handles SecondFieldEdit.Validated
        If cnCode.Length > 0 Then
            If SecondFieldEdit.Text.Length = 0 Then
                DataAccess.BaseUrl = "SELECT MIN(importo) FROM analisi WHERE attivo = " & DataAccess.Yes2
                If DataAccess.IsLocalMode Then
                    SecondFieldEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, cnIndex, True)
                Else
                    SecondFieldEdit.EditValue = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, cnCode, String.Empty, True)
                End If
            End If
            LoadItems()
        End If
    End Sub
    ''' <summary>
    ''' This mirrors the lower-bound handler using MAX(importo). A bound the user typed is kept as
    ''' entered and only triggers LoadItems.
    ''' </summary>
    Private Sub FirstFieldEdit_Validated(sender As Object, e As EventArgs) Handles FirstFieldEdit.Validated
        If cnCode.Length > 0 Then
            If FirstFieldEdit.Text.Length = 0 Then
                DataAccess.BaseUrl = "SELECT MAX(importo) FROM analisi WHERE attivo = " & DataAccess.Yes2
                If DataAccess.IsLocalMode Then
                    FirstFieldEdit.Text = DataAccess.QueryStringWithConnectionString(DataAccess.BaseUrl, cnIndex, True)
                Else
                    FirstFieldEdit.EditValue = DataAccess2.ExecuteStringQuery(DataAccess.BaseUrl, cnCode, String.Empty, True)
                End If
            End If
            LoadItems()
        End If
    End Sub


    Private Sub StartDateEdit_EditValueChanged(sender As Object, e As EventArgs) Handles StartDateEdit.EditValueChanged
        ' A cleared date edit compares equal to Nothing, so it skips the check. Otherwise the date
        ' is compared with the MIN and MAX of campagne.data, and a date outside that range only
        ' shows a warning; the value is kept.
        If StartDateEdit.DateTime <> Nothing Then
            If Not (StartDateEdit.DateTime >= DataAccess2.ExecuteScalarObject("SELECT MIN(data) FROM campagne") And StartDateEdit.EditValue <= DataAccess2.ExecuteScalarObject("SELECT MAX(data) FROM campagne")) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("La data selezionata non rientra nell'intervallo delle campagne"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

#End Region
End Class
