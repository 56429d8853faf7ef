' Records a purchase settlement as one header row in doc plus detail rows in doccont, either for
' the single supplier picked on the form or once for each id in a list handed to the constructor.
' On load the form binds its lookups and picks one of two modes from the description passed in: a
' non-empty description selects list mode. The Save click checks permissions, then
' VerificaCampiObbligatori, then calls SalvaImporti (single mode) or SalvaImporti_Lista (list
' mode). Both routines read the checked rows from the grid view of the record selection form and
' write everything inside one transaction. They use SqlClient when DataAccess.IsDirty is True and
' OleDb otherwise. They share _idcliente, _idcont and _iddoc with the validation step, so
' validation must run first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls,
        DevExpress.XtraGrid,
        DevExpress.XtraGrid.Columns,
        DevExpress.XtraGrid.Views.Grid,
        DevExpress.XtraCharts,
        DevExpress.XtraBars,
        DevExpress.Utils,
        DevExpress.XtraPrinting

''' <summary>
''' Window for saving a purchase settlement. The fields below carry ids between validation, the save
''' loop and the follow-up statements, so their values depend on the order in which the methods are
''' called.
''' </summary>
Public Class PostingBatchForm
    ''' <summary>
    ''' Id written as the first value of each doc header. SalvaImporti sets it from ItemLookup.
    ''' SalvaImporti_Lista overwrites it on each pass with the current list entry, and also matches
    ''' it against a grid column to decide which rows belong to that header.
    ''' </summary>
    Private _idcont As Integer
    ''' <summary>
    ''' Set only by VerificaCampiObbligatori, and only in single mode. In list mode nothing assigns
    ''' it, so it stays at its Integer default of 0 when written into each header.
    ''' </summary>
    Private _idcliente As Integer
    ''' <summary>
    ''' The constructor replaces this empty list with its argument, so it is Nothing when no list is
    ''' passed. Callers that pass a non-empty description must also pass a list, because list mode
    ''' reads its Count.
    ''' </summary>
    Private _ListaRows As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' An empty string means single-supplier mode. Any other text means list mode. Load, validation
    ''' and Save all branch on this value.
    ''' </summary>
    Private _desc As String
    ''' <summary>
    ''' Identity of the doc header just inserted. It is read back after each header insert and used
    ''' as the key for every detail row and every follow-up statement. In list mode it is
    ''' overwritten on each pass.
    ''' </summary>
    Private _iddoc As Integer = 0

    ''' <summary>
    ''' Both arguments are optional. Omitting the list stores Nothing in _ListaRows. Omitting the
    ''' description leaves the form in single-supplier mode.
    ''' </summary>
    Public Sub New(Optional ByVal listarows As List(Of Integer) = Nothing, Optional ByVal descr As String = "")
        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _ListaRows = listarows
        _desc = descr
    End Sub

    ''' <summary>
    ''' Load handler. It fills date and time, binds the four lookups, preselects CodeEdit from the
    ''' stored setting, then chooses the display mode. Any exception skips the remaining steps and
    ''' shows a timed alert. TranslateForm runs in every case because it sits in Finally.
    ''' </summary>
    Private Sub CaricaDati_Iniziale(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The short-date text from AppHelper is turned back into a date by CDate, so it must
            ' be in a format the current culture can parse.
            DateEntry.DateTime = CDate(AppHelper.GetTodayShortDate())
            TimeEntry.EditValue = AppHelper.GetTimeOfDayText()
            ' Each lookup's Tag holds the source string that its Bind call receives. The same text
            ' stays on the control after binding.
            CategoryLookup.Tag = "PMTTIP" & DataAccess.FormatLabelText("pmt.TIPA_DESC", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(CategoryLookup, CStr(CategoryLookup.Tag), "descr", "cod", String.Empty, False, 12)

            ' The supplier source string carries the condition TIPANAG='S'. Only rows with that
            ' value are offered in the search lookup.
            ItemLookup.Tag = "PMT" & DataAccess.FormatLabelText("clifo.id_anag_clifo", "=", False) & "AS1.TIPANAG='S'"
            GridHelper.BindSearchLookUpFromDatabase(ItemLookup, ItemLookup.Properties.View, CStr(ItemLookup.Tag), "descr", "Fornitore(*)", "", True, True)
            ' The auto-filter row lets the user type filters above the columns of the supplier
            ' popup grid.
            ItemLookup.Properties.View.OptionsView.ShowAutoFilterRow = True

            CodeEdit.Tag = "" & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(CodeEdit, CStr(CodeEdit.Tag), "descr", "Doc N°", String.Empty, False, 12)

            ' The stored value is used only when it is non-empty. It is parsed with Integer.Parse,
            ' so a non-numeric value throws into the outer Catch. That skips the ReferenceEdit
            ' binding and the mode setup below.
            If DataAccess.SettingsKey.GetValue("appagato", String.Empty).ToString.Length > 0 Then
                CodeEdit.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("appagato", DBNull.Value)))
            End If

            ReferenceEdit.Tag = "PMT" & DataAccess.FormatLabelText("IDMagaz as id2", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(ReferenceEdit, CStr(ReferenceEdit.Tag), "descr", "id2", String.Empty, False, 12)

            ' An empty description gives single-supplier mode (False). Anything else gives list
            ' mode (True).
            If _desc = String.Empty Then
                CaricaDati_Secondario(False)
            Else
                CaricaDati_Secondario(True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the controls for the chosen mode. True displays the description in NotesMemo, hides
    ''' the single-supplier picker and its two buttons, and puts the list size in the label. False
    ''' restores the picker. Exceptions are swallowed, so a failure partway leaves only the steps
    ''' before it applied.
    ''' </summary>
    Private Sub CaricaDati_Secondario(ByVal stato As Boolean)
        Try
            If stato = True Then
                NotesMemo.Visible = True
                NotesMemo.Text = _desc
                ItemLookup.Visible = False
                OpenItemButton.Visible = False
                DateLookupButton.Visible = False
                ' With three ids in the list, the label reads the translated "Fornitori" followed
                ' by " - Totale 3'". A Nothing list throws here, after the memo has already been
                ' shown.
                RecordCountLabel.Text = TranslationModule.Translate("Fornitori") & " - Totale " & _ListaRows.Count.ToString & "'"
            Else
                NotesMemo.Visible = False
                ItemLookup.Visible = True
                OpenItemButton.Visible = True
                DateLookupButton.Visible = True
                RecordCountLabel.Text = TranslationModule.Translate("Fornitore(*)")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each time the popup opens, the columns are rebuilt from the data source. The first column is
    ''' then hidden and the remaining columns are sized to fit before the popup is shown. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub ItemLookup_Popup(sender As System.Object, e As System.EventArgs) Handles ItemLookup.Popup
        Try
            ItemLookup.Properties.PopulateViewColumns()
            ItemLookup.Properties.View.Columns(0).Visible = False
            ItemLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ItemLookup.Properties.View.BestFitColumns()
            ItemLookup.ShowPopup()
        Catch pippo As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens RowPickerForm2 as a modal window owned by this form. ItemLookup is passed in so the
    ''' picker works against the same supplier control.
    ''' </summary>
    Private Sub OpenItemButton_Click(sender As System.Object, e As System.EventArgs) Handles OpenItemButton.Click
        Dim f_view As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ItemLookup)
        AddOwnedForm(f_view)
        f_view.ShowDialog()
    End Sub

    ''' <summary>
    ''' When a supplier is selected, its EditValue is converted with CInt and opened in a grid
    ''' window. With no valid selection, the generic lookup editor opens for the control instead.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub DateLookupButton_Click(sender As System.Object, e As System.EventArgs) Handles DateLookupButton.Click
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) = True Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(ItemLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ItemLookup, "descr")
            Else
                FormLauncher.OpenLookUpEdit(Me, ItemLookup)
            End If
        Catch pippo As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False at the first failed check, after showing a message for it, and True only when
    ''' every check passes. In single mode it also resolves _idcliente, which SalvaImporti later
    ''' writes into the header. Category and CodeEdit are required in both modes. Any exception
    ''' shows an error box and returns False.
    ''' </summary>
    Private Function VerificaCampiObbligatori() As Boolean
        Try
            If _desc = String.Empty Then
                If GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("Selezionare il fornitore!"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Looks up the record whose NomeAzie equals the selected supplier value, with
                ' quotes escaped. A result of 0 is treated as no match by the check below.
                _idcliente = DataAccess2.ExecuteScalarInt("SELECT id_anag_clifo from clifo where NomeAzie='" & AppHelper.EscapeQuotes(ItemLookup.EditValue.ToString) & "'")

                If _idcliente = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Selezionato fornitore inesistente"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            ' The document type is required in both modes. Its value later drives the idopef
            ' lookup and is written into the header.
            If GridHelper.ValidateLookUpEdit(CategoryLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Selezionare tipo documento da pagare!"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' A CodeEdit selection is required because its value is concatenated into every header
            ' insert.
            If GridHelper.ValidateLookUpEdit(CodeEdit, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Selezionare appoggio pagato!"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True
        Catch pippo As Exception
            XtraMessageBox.Show(pippo.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' List mode. After a Yes confirmation, it writes one header with detail rows for each id in
    ''' _ListaRows. Each header gets only the checked grid rows whose matching column equals that
    ''' id. A single transaction spans the whole list, so any failure rolls back every header
    ''' written so far. No and Cancel both leave without writing anything.
    ''' </summary>
    Private Sub SalvaImporti_Lista()
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Attenzione!" & vbCrLf & "Salvare dettagli del saldo acquisto Anagraefica?"), TranslationModule.Translate("Saldo acquisto"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                Dim strsql As String
                Dim sqlx As SqlClient.SqlCommand
                Dim sqlcex As OleDb.OleDbCommand
                Dim riga As DataRow
                ' The rows come from the grid view of the form returned by ServiceRegistry, not
                ' from this form's own controls.
                Dim object_tot As DevExpress.XtraGrid.Views.Grid.GridView = ServiceRegistry.GetRecordSelectionForm().DataView
                Dim c As DevExpress.XtraGrid.Columns.GridColumn
                Dim perc_iva, prezzo, importo As Decimal
                Dim npartita As Integer
                Dim esiste As Boolean
                Dim prezzo_base, sconto_importo, imponibile, iva As Decimal
                Dim idopef As Integer
                Dim xcon As String
                Dim myConnection As SqlClient.SqlConnection, myoleConnection As OleDb.OleDbConnection
                Dim prezzo_ivato, totale, sconto As Decimal
                npartita = 0
                c = object_tot.Columns("")
                ' An empty source view stops the save before any connection is opened.
                If object_tot.DataRowCount = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Attenzione" & vbCrLf & "Nessuna riga selezionata."), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Dim npartita_desc As String
                Dim conto As Integer
                ' Both lookup strings are fetched once, outside the loop, and reused unchanged for
                ' every header.
                Dim tipad_desc As String = DataAccess2.GetStringByLookup("")
                Dim utente As String = DataAccess2.GetStringByLookup("")
                ' IsDirty decides the provider. True uses SqlClient with
                ' DataAccess.ConnectionString. False uses OleDb with DataAccess2.ConnectionString.
                ' Both branches issue the same sequence of statements.
                If DataAccess.IsDirty = True Then
                    myConnection = New SqlClient.SqlConnection(DataAccess.ConnectionString)
                    sqlx = New SqlClient.SqlCommand()
                    With sqlx
                        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
                        Dim t_sqlt As SqlClient.SqlTransaction
                        ' The transaction is started before the command is bound to it. Every
                        ' statement in the loop runs inside it until the single Commit or Rollback
                        ' below.
                        t_sqlt = myConnection.BeginTransaction
                        .Connection = myConnection
                        .Transaction = t_sqlt

                        Try
                            ' One pass per list id. The status label shows a 1-based counter, so
                            ' the first pass reads "n° 1".
                            For index As Integer = 0 To _ListaRows.Count - 1 Step 1
                                StatusLabel.Text = TranslationModule.Translate("Fornitore(*)") & " n° " & (index + 1).ToString()
                                _idcont = _ListaRows(index)

                                ' ISNULL(MAX(...),0) returns 0 when no clifo row matches the
                                ' category text. In that case the category value itself, converted
                                ' with CInt, becomes idopef. For example, a category value of 5
                                ' with no match gives idopef = 5. A non-numeric value throws and
                                ' rolls back.
                                strsql = "SELECT ISNULL(MAX(id_anag_clifo),0) from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                                .CommandText = strsql
                                idopef = .ExecuteScalar

                                If idopef = 0 Then
                                    idopef = CInt(CategoryLookup.EditValue)
                                End If

                                ' Empty string when nothing matches. The value is sent as a
                                ' parameter rather than concatenated into the header insert.
                                strsql = "SELECT ISNULL(MAX(nomeaz),'') from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                                .CommandText = strsql
                                npartita_desc = .ExecuteScalar

                                ' The count is converted to Boolean, so any non-zero count such as
                                ' 3 becomes True and 0 becomes False.
                                strsql = "select count(idDoc) as totdoc from doc where idopef=" & idopef.ToString & "'"
                                .CommandText = strsql
                                esiste = .ExecuteScalar

                                ' npartita is not reset between passes, so it keeps its last value
                                ' when no documents exist yet. Example: with no documents for
                                ' idopef, the first header gets 0. On the second pass the count is
                                ' 1 and MAX is 0, so that header gets 1.
                                If esiste Then
                                    strsql = "select max(npartita) as totdoc from doc where idopef=" & idopef.ToString & "'"
                                    .CommandText = strsql
                                    npartita = .ExecuteScalar
                                    npartita = npartita + 1
                                End If

                                ' The highest existing doc id for this idopef. A value of 0 is
                                ' written as "Nd" in the header insert.
                                strsql = "select max(iddoc) from doc where idopef=" & idopef.ToString & "'"
                                .CommandText = strsql
                                conto = .ExecuteScalar
                                ' Uses the ReferenceEdit selection when it is valid, otherwise the
                                ' literal "Nd".
                                If GridHelper.ValidateLookUpEdit(ReferenceEdit, String.Empty, False, False) = True Then
                                    xcon = CStr(ReferenceEdit.EditValue)
                                Else
                                    xcon = "Nd"
                                End If
                                ' Builds the header insert by concatenation, except the
                                ' description, which is bound to @npartita_desc. The date text is
                                ' reordered by SwapDayMonthFormat before insertion.
                                strsql = "INSERT doc (adddata,magsor,conto,idopef,data,npartita,tipad,imptot,impeva,imppag,modpag,appagato,magentra,idagent,note) VALUES (" &
                                    _idcont.ToString & "," & _idcliente.ToString & "," & CategoryLookup.EditValue & ",@npartita_desc," & npartita.ToString & "" & AppHelper.SwapDayMonthFormat(DateEntry.Text) & "" & TimeEntry.Text & "'," & "" & AppHelper.EscapeQuotes(tipad_desc) & "" & AppHelper.EscapeQuotes(utente) & "'," & IIf(conto = 0, "Nd", conto.ToString) & "," & CodeEdit.EditValue & "," & xcon & "'"
                                .Parameters.AddWithValue("@npartita_desc", npartita_desc)
                                .CommandText = strsql
                                .ExecuteScalar()
                                ' The parameter is cleared right after use so that the statements
                                ' that follow on this shared command do not carry it.
                                .Parameters.Clear()
                                ' @@IDENTITY on the same connection and transaction returns the
                                ' identity just generated by the header insert. It becomes the key
                                ' for the detail rows.
                                .CommandText = "SELECT @@IDENTITY"
                                _iddoc = .ExecuteScalar

                                ' Detail rows are written only when a positive id came back.
                                ' Otherwise a warning is shown and the Sub exits without Commit,
                                ' while Finally still closes the connection.
                                If _iddoc > 0 Then

                                    ' The progress bar restarts for each header, and its maximum
                                    ' is the number of rows in the source view.
                                    ProgressBar.Properties.Step = 1
                                    ProgressBar.Properties.PercentView = False
                                    ProgressBar.Properties.Maximum = object_tot.DataRowCount
                                    ProgressBar.Properties.Minimum = 0
                                    ProgressBar.EditValue = 0

                                    For i As Integer = 0 To object_tot.DataRowCount - 1 Step 1
                                        Application.DoEvents()  'x far ricevere l'evento della pressione del changed tark sulla cella
                                        ProgressBar.PerformStep()
                                        ProgressBar.Update()
                                        riga = object_tot.GetDataRow(i)
                                        ' A row is written only if its S flag is checked and three
                                        ' checks on the same column pass: positive, not DBNull,
                                        ' and equal to the current list id. This is how each list
                                        ' entry gets only its own rows.
                                        If riga("S") = True Then
                                            If riga("") > 0 Then
                                                If riga("") IsNot DBNull.Value Then
                                                    If riga("") = _idcont Then
                                                        ' Each detail insert starts with the new header id,
                                                        ' followed by values read from the row.
                                                        strsql = "INSERT into doccont(doc,npartita,cod,coddescr,nriga,cli,fiori,repmag,prudcod,str_codice,qtan,esis,DAT,DisStr_DATAFINE,str_idstrut,str_sub,str_datap,fior_coll_nome,fior_visione,hc,prezzo,rip,fior_mese,fior_anno,costo,perc_ricavo,imp_adddebita) VALUES (" & _iddoc.ToString & "," & riga("")
                                                        ' The description has its quotes escaped before it
                                                        ' is embedded as a quoted literal.
                                                        strsql = strsql & ",'" & AppHelper.EscapeQuotes(CStr(riga("descrizione"))) & ""
                                                        strsql += "," & riga("")
                                                        perc_iva = riga("")
                                                        ' CStr formats decimals with the current culture.
                                                        ' Each one is passed through NormalizeDecimalPoint
                                                        ' before being appended to the SQL text.
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(perc_iva))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(riga("")))
                                                        prezzo = riga("")
                                                        prezzo_base = prezzo
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo))
                                                        ' This price including VAT is not rounded. For
                                                        ' example, a price of 100 at 22 percent gives 122.
                                                        prezzo_ivato = prezzo_base + prezzo_base * perc_iva / 100
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo_ivato))
                                                        ' The amounts are chained and each step is rounded
                                                        ' AwayFromZero to FormLauncher.RoundingDigits.
                                                        ' sconto is never assigned in this method, so it
                                                        ' stays 0 and imponibile equals importo. Example
                                                        ' with 2 digits: price 12.50 × quantity 3 = 37.50.
                                                        ' VAT at 22 percent gives 8.25, and the total is
                                                        ' 45.75.
                                                        importo = Math.Round(prezzo * riga(""), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        sconto_importo = Math.Round(importo * (sconto / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        imponibile = Math.Round(importo - sconto_importo, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        iva = Math.Round(imponibile * (perc_iva / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        totale = Math.Round(imponibile + iva, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(importo))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(iva))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(totale))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto_importo))
                                                        strsql &= ""
                                                        .CommandText = strsql
                                                        .ExecuteNonQuery()
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                    ' Runs only when documents already existed for idopef. The
                                    ' statement text is built from the new npartita and the
                                    ' category text.
                                    If esiste Then
                                        strsql = "" & npartita.ToString & "" & CategoryLookup.EditValue.ToString() & "'"
                                        .CommandText = strsql
                                        .ExecuteNonQuery()
                                    End If
                                Else
                                    XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                End If

                                ' Six further statements for the new header follow in the same
                                ' transaction. Each is keyed on _iddoc, and some also embed
                                ' FormLauncher.ColorSchemeIndex. A failure in any of them rolls
                                ' back the whole batch.
                                strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & IIf(DataAccess.IsDirty, "", "") & "" & "" & "" & "" & "" & "" & "" & "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                            Next

                            ' Commit happens once, after every list id has been processed. The
                            ' notice and the optional report viewer appear only after a successful
                            ' commit.
                            t_sqlt.Commit()
                            GridHelper.ShowWarningNotice(String.Empty)

                            If PrintCheck.Checked = True Then
                                FormLauncher.OpenReportViewer2(Me, String.Empty, "", String.Empty)
                            End If
                        Catch ex As Exception
                            ' Any exception inside the loop undoes all headers and details written
                            ' in this run, then shows the message.
                            t_sqlt.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                            ' Finally closes the connection on success, on failure, and on the
                            ' early Exit Sub.
                            myConnection.Close()
                        End Try
                    End With
                Else
                    ' OleDb branch. It follows the same sequence as the SqlClient branch, using
                    ' DataAccess2's connection string and an OleDb transaction.
                    myoleConnection = New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                    sqlcex = New OleDb.OleDbCommand()
                    With sqlcex
                        If myoleConnection.State = ConnectionState.Closed Then myoleConnection.Open()
                        Dim t_sqlt As OleDb.OleDbTransaction
                        t_sqlt = myoleConnection.BeginTransaction
                        .Connection = myoleConnection
                        .Transaction = t_sqlt
                        Try
                            ' Same per-id loop as above. npartita and _iddoc carry over between
                            ' passes in the same way.
                            For index As Integer = 0 To _ListaRows.Count - 1 Step 1
                                StatusLabel.Text = TranslationModule.Translate("Fornitore(*)") & " n° " & (index + 1).ToString()
                                _idcont = _ListaRows(index)

                                ' Same fallback rule: when no clifo row matches, the category
                                ' value, converted with CInt, becomes idopef.
                                strsql = "SELECT ISNULL(MAX(id_anag_clifo),0) from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                                .CommandText = strsql
                                idopef = .ExecuteScalar

                                If idopef = 0 Then
                                    idopef = CInt(CategoryLookup.EditValue)
                                End If

                                strsql = "SELECT ISNULL(MAX(nomeaz),'') from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                                .CommandText = strsql
                                npartita_desc = .ExecuteScalar

                                strsql = "select count(idDoc) as totdoc from doc where idopef=" & idopef.ToString & "'"
                                .CommandText = strsql
                                ' Converted to Boolean as in the SqlClient branch, so any non-zero
                                ' count means earlier documents exist.
                                esiste = .ExecuteScalar

                                If esiste Then
                                    strsql = "select max(npartita) as totdoc from doc where idopef=" & idopef.ToString & "'"
                                    .CommandText = strsql
                                    npartita = .ExecuteScalar
                                    npartita = npartita + 1
                                End If

                                strsql = "select max(iddoc) from doc where idopef=" & idopef.ToString & "'"
                                .CommandText = strsql
                                conto = .ExecuteScalar

                                If GridHelper.ValidateLookUpEdit(ReferenceEdit, String.Empty, False, False) = True Then
                                    xcon = CStr(ReferenceEdit.EditValue)
                                Else
                                    xcon = "Nd"
                                End If
                                ' OleDb binds parameters by position. The ? placeholder receives
                                ' npartita_desc, and the name given to AddWithValue is not used
                                ' for matching.
                                strsql = "INSERT doc (adddata,magsor,conto,idopef,data,npartita,tipad,imptot,impeva,imppag,modpag,appagato,magentra,idagent,note) VALUES (" & _idcont.ToString & "," & _idcliente.ToString & "," & CategoryLookup.EditValue &
                                    ",?," & npartita.ToString & "" & AppHelper.SwapDayMonthFormat(DateEntry.Text) & "" & TimeEntry.Text & "" & AppHelper.EscapeQuotes(tipad_desc) & "" & AppHelper.EscapeQuotes(utente) & "'," & IIf(conto = 0, "Nd", conto.ToString) & "," & CodeEdit.EditValue & "," & xcon & "'"
                                .Parameters.AddWithValue("@npartita_desc", npartita_desc)
                                .CommandText = strsql
                                .ExecuteScalar()
                                .Parameters.Clear()
                                .CommandText = "SELECT @@IDENTITY"
                                ' The new identity is read back on the same OleDb connection and
                                ' transaction, exactly as in the SqlClient branch.
                                _iddoc = .ExecuteScalar

                                If _iddoc > 0 Then

                                    ProgressBar.Properties.Step = 1
                                    ProgressBar.Properties.PercentView = False
                                    ProgressBar.Properties.Maximum = object_tot.DataRowCount
                                    ProgressBar.Properties.Minimum = 0
                                    ProgressBar.EditValue = 0

                                    For i As Integer = 0 To object_tot.DataRowCount - 1 Step 1
                                        Application.DoEvents()  'x far ricevere l'evento della pressione del changed tark sulla cella
                                        ProgressBar.PerformStep()
                                        ProgressBar.Update()
                                        riga = object_tot.GetDataRow(i)
                                        ' The same four-step row filter as the SqlClient branch.
                                        ' Only checked rows belonging to the current list id are
                                        ' written.
                                        If riga("S") = True Then
                                            If riga("") > 0 Then
                                                If riga("") IsNot DBNull.Value Then
                                                    If riga("") = _idcont Then
                                                        strsql = "INSERT into doccont(doc,npartita,cod,coddescr,nriga,cli,fiori,repmag,prudcod,str_codice,qtan,esis,DAT,DisStr_DATAFINE,str_idstrut,str_sub,str_datap,fior_coll_nome,fior_visione,hc,prezzo,rip,fior_mese,fior_anno,costo,perc_ricavo,imp_adddebita) VALUES (" & _iddoc.ToString & "," & riga("")
                                                        strsql = strsql & ",'" & AppHelper.EscapeQuotes(CStr(riga("descrizione"))) & ""
                                                        strsql += "," & riga("")
                                                        perc_iva = riga("")
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(perc_iva))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(riga("")))
                                                        prezzo = riga("")
                                                        prezzo_base = prezzo
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo))
                                                        prezzo_ivato = prezzo_base + prezzo_base * perc_iva / 100
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo_ivato))
                                                        ' The same rounded chain: importo, sconto_importo,
                                                        ' imponibile, iva, totale. The same zero sconto
                                                        ' applies.
                                                        importo = Math.Round(prezzo * riga(""), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        sconto_importo = Math.Round(importo * (sconto / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        imponibile = Math.Round(importo - sconto_importo, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        iva = Math.Round(imponibile * (perc_iva / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        totale = Math.Round(imponibile + iva, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(importo))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(iva))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(totale))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto))
                                                        strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto_importo))
                                                        strsql &= ""
                                                        .CommandText = strsql
                                                        .ExecuteNonQuery()
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                    If esiste Then
                                        strsql = "" & npartita.ToString & "" & CategoryLookup.EditValue.ToString() & "'"
                                        .CommandText = strsql
                                        .ExecuteNonQuery()
                                    End If
                                Else
                                    XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                End If

                                ' Follow-up statements keyed on _iddoc, with the same role as in
                                ' the SqlClient branch. Their text is assembled slightly
                                ' differently here.
                                strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & _iddoc.ToString & ""
                                .CommandText = strsql
                                .ExecuteNonQuery()
                                strsql = "" & _iddoc.ToString & "'"
                                .CommandText = strsql
                                .ExecuteNonQuery()
                            Next

                            'fine transazione OLE
                            t_sqlt.Commit()
                            ' Reached only after the OleDb Commit. The report viewer opens only
                            ' when PrintCheck is ticked.
                            GridHelper.ShowWarningNotice(String.Empty)
                            If PrintCheck.Checked = True Then
                                FormLauncher.OpenReportViewer2(Me, String.Empty, "", String.Empty)
                            End If
                        Catch ex As Exception
                            ' Rolls back every insert made over the whole list on any error inside
                            ' the OleDb loop.
                            t_sqlt.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                            myoleConnection.Close()
                        End Try
                    End With
                End If
            End If
        Catch ex As Exception
            ' Catches errors raised before a transaction exists, such as fetching the selection
            ' form or opening the connection, and shows them as a timed alert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Single mode. It writes one header for the supplier chosen in ItemLookup, then one detail row
    ''' for every checked row in the source view, with no per-id filtering. Everything runs in one
    ''' transaction, followed by the same follow-up statements. When PrintCheck is ticked, it opens
    ''' a grid window for the new document instead of the report viewer.
    ''' </summary>
    Private Sub SalvaImporti()
        Try
            ' Converted before the confirmation prompt. A non-numeric selection throws to the
            ' outer Catch, and the user is never asked.
            _idcont = CInt(ItemLookup.EditValue)
            ' Only Yes proceeds. No and Cancel both return without touching the database.
            If XtraMessageBox.Show(TranslationModule.Translate("Attenzione!" & vbCrLf & "Salvare dettagli del saldo acquisto?"), TranslationModule.Translate("Saldo acquisto"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                Dim strsql As String
                Dim sqlx As SqlClient.SqlCommand
                Dim sqlcex As OleDb.OleDbCommand
                Dim riga As DataRow
                Dim object_tot As DevExpress.XtraGrid.Views.Grid.GridView = ServiceRegistry.GetRecordSelectionForm().DataView
                Dim perc_iva, prezzo, importo As Decimal
                Dim npartita As Integer
                Dim esiste As Boolean
                Dim prezzo_base, sconto_importo, imponibile, iva As Decimal
                Dim idopef As Integer
                Dim xcon As String
                Dim myConnection As SqlClient.SqlConnection, myoleConnection As OleDb.OleDbConnection
                Dim prezzo_ivato, totale, sconto As Decimal
                npartita = 0
                ' With zero rows in the source view, the save stops before any connection is
                ' opened.
                If object_tot.DataRowCount = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Attenzione" & vbCrLf & "Nessuna riga selezionata."), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Dim npartita_desc As String
                Dim conto As Integer
                Dim tipad_desc As String = DataAccess2.GetStringByLookup("")
                Dim utente As String = DataAccess2.GetStringByLookup("")
                ' The provider is chosen as in list mode: SqlClient when IsDirty is True, OleDb
                ' otherwise.
                If DataAccess.IsDirty = True Then
                    myConnection = New SqlClient.SqlConnection(DataAccess.ConnectionString)
                    sqlx = New SqlClient.SqlCommand()
                    With sqlx
                        If myConnection.State = ConnectionState.Closed Then myConnection.Open()
                        Dim t_sqlt As SqlClient.SqlTransaction
                        t_sqlt = myConnection.BeginTransaction
                        .Connection = myConnection
                        .Transaction = t_sqlt
                        Try
                            ' Resolves idopef from the category text, falling back to the category
                            ' value itself when ISNULL yields 0.
                            strsql = "SELECT ISNULL(MAX(id_anag_clifo),0) from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                            .CommandText = strsql
                            idopef = .ExecuteScalar

                            If idopef = 0 Then
                                idopef = CInt(CategoryLookup.EditValue)
                            End If

                            strsql = "SELECT ISNULL(MAX(nomeaz),'') from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                            .CommandText = strsql
                            npartita_desc = .ExecuteScalar

                            strsql = "select count(idDoc) as totdoc from doc where idopef=" & idopef.ToString & "'"
                            .CommandText = strsql
                            ' Any non-zero count becomes True, which makes the new npartita one
                            ' more than the existing maximum.
                            esiste = .ExecuteScalar

                            If esiste Then
                                strsql = "select max(npartita) as totdoc from doc where idopef=" & idopef.ToString & "'"
                                .CommandText = strsql
                                npartita = .ExecuteScalar
                                ' Example: an existing maximum of 4 gives 5. With no documents,
                                ' npartita keeps its initial 0.
                                npartita = npartita + 1
                            End If

                            strsql = "select max(iddoc) from doc where idopef=" & idopef.ToString & "'"
                            .CommandText = strsql
                            conto = .ExecuteScalar

                            If GridHelper.ValidateLookUpEdit(ReferenceEdit, String.Empty, False, False) = True Then
                                xcon = CStr(ReferenceEdit.EditValue)
                            Else
                                xcon = "Nd"
                            End If

                            ' The header uses _idcliente as set by VerificaCampiObbligatori. Save
                            ' must therefore validate before calling this method.
                            strsql = "INSERT doc (adddata,magsor,conto,idopef,data,npartita,tipad,imptot,impeva,imppag,modpag,appagato,magentra,idagent,note) VALUES (" & _idcont.ToString & "," & _idcliente.ToString & "," & CategoryLookup.EditValue & ",@npartita_desc," & npartita.ToString & "" & AppHelper.SwapDayMonthFormat(DateEntry.Text) & "" & TimeEntry.Text & "'," & "" & AppHelper.EscapeQuotes(tipad_desc) & "" & AppHelper.EscapeQuotes(utente) & "'," & IIf(conto = 0, "Nd", conto.ToString) & "," & CodeEdit.EditValue & "," & xcon & "'"
                            .Parameters.AddWithValue("@npartita_desc", npartita_desc)
                            .CommandText = strsql
                            .ExecuteScalar()
                            ' The parameter is cleared before the command is reused for SELECT
                            ' @@IDENTITY and the detail inserts.
                            .Parameters.Clear()
                            .CommandText = "SELECT @@IDENTITY"
                            _iddoc = .ExecuteScalar

                            ' A non-positive identity skips the detail rows, warns, and exits
                            ' without committing.
                            If _iddoc > 0 Then
                                ProgressBar.Properties.Step = 1
                                ProgressBar.Properties.PercentView = False
                                ProgressBar.Properties.Maximum = object_tot.DataRowCount
                                ProgressBar.Properties.Minimum = 0
                                ProgressBar.EditValue = 0

                                For i As Integer = 0 To object_tot.DataRowCount - 1 Step 1
                                    Application.DoEvents()  'x far ricevere l'evento della pressione del changed tark sulla cella
                                    ProgressBar.PerformStep()
                                    ProgressBar.Update()
                                    riga = object_tot.GetDataRow(i)

                                    ' Unlike list mode, any checked row whose value in the tested
                                    ' column is positive goes under this single header.
                                    If riga("S") = True Then
                                        If riga("") > 0 Then
                                            strsql = "INSERT into doccont(doc,npartita,cod,coddescr,nriga,cli,fiori,repmag,prudcod,str_codice,qtan,esis,DAT,DisStr_DATAFINE,str_idstrut,str_sub,str_datap,fior_coll_nome,fior_visione,hc,prezzo,rip,fior_mese,fior_anno,costo,perc_ricavo,imp_adddebita) VALUES (" & _iddoc.ToString & "," & riga("")
                                            strsql = strsql & ",'" & AppHelper.EscapeQuotes(CStr(riga("descrizione"))) & ""
                                            strsql += "," & riga("")
                                            perc_iva = riga("")
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(perc_iva))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(riga("")))
                                            prezzo = riga("")
                                            prezzo_base = prezzo
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo))
                                            prezzo_ivato = prezzo_base + prezzo_base * perc_iva / 100
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo_ivato))
                                            ' Same rounding chain as list mode. Example: 10.00 × 2
                                            ' = 20.00, VAT at 10 percent is 2.00, and the total is
                                            ' 22.00 at 2 digits.
                                            importo = Math.Round(prezzo * riga(""), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            sconto_importo = Math.Round(importo * (sconto / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            imponibile = Math.Round(importo - sconto_importo, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            iva = Math.Round(imponibile * (perc_iva / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            totale = Math.Round(imponibile + iva, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(importo))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(iva))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(totale))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto_importo))
                                            strsql &= ""
                                            .CommandText = strsql
                                            .ExecuteNonQuery()
                                        End If
                                    End If
                                Next
                                ' Runs only when earlier documents existed for idopef.
                                If esiste Then
                                    strsql = "" & npartita.ToString & "" & CategoryLookup.EditValue.ToString() & "'"
                                    .CommandText = strsql
                                    .ExecuteNonQuery()
                                End If
                            Else
                                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                            ' Follow-up statements for the new header, all inside the transaction.
                            strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & IIf(DataAccess.IsDirty, "", "") & "" & "" & "" & "" & "" & "" & "" & "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()

                            ' One commit covers the header, its details and the follow-up
                            ' statements.
                            t_sqlt.Commit()
                            GridHelper.ShowWarningNotice(String.Empty)
                            If PrintCheck.Checked = True Then
                                ' Opens the saved document by its new identity in a grid window.
                                FormLauncher.OpenGridWindow(Me, _iddoc, Nothing, String.Empty, Nothing, False, Nothing)
                            End If
                        Catch ex As Exception
                            ' Rolls back the header and all its rows on any error, then reports
                            ' it.
                            t_sqlt.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                            myConnection.Close()
                        End Try
                    End With
                Else
                    ' OleDb branch of single mode. Its steps match the SqlClient branch, with a
                    ' positional ? placeholder for the description.
                    myoleConnection = New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                    sqlcex = New OleDb.OleDbCommand()
                    With sqlcex
                        If myoleConnection.State = ConnectionState.Closed Then myoleConnection.Open()
                        Dim t_sqlt As OleDb.OleDbTransaction
                        t_sqlt = myoleConnection.BeginTransaction
                        .Connection = myoleConnection
                        .Transaction = t_sqlt

                        Try
                            strsql = "SELECT ISNULL(MAX(id_anag_clifo),0) from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                            .CommandText = strsql
                            idopef = .ExecuteScalar

                            If idopef = 0 Then
                                idopef = CInt(CategoryLookup.EditValue)
                            End If

                            strsql = "SELECT ISNULL(MAX(nomeaz),'') from clifo where NomeAzie='" & CategoryLookup.EditValue.ToString() & "'"
                            .CommandText = strsql
                            npartita_desc = .ExecuteScalar

                            strsql = "select count(idDoc) as totdoc from doc where idopef=" & idopef.ToString & "'"
                            .CommandText = strsql
                            esiste = .ExecuteScalar

                            If esiste Then
                                strsql = "select max(npartita) as totdoc from doc where idopef=" & idopef.ToString & "'"
                                .CommandText = strsql
                                npartita = .ExecuteScalar
                                npartita = npartita + 1
                            End If

                            strsql = "select max(iddoc) from doc where idopef=" & idopef.ToString & "'"
                            .CommandText = strsql
                            conto = .ExecuteScalar

                            If GridHelper.ValidateLookUpEdit(ReferenceEdit, String.Empty, False, False) = True Then
                                xcon = CStr(ReferenceEdit.EditValue)
                            Else
                                xcon = "Nd"
                            End If

                            ' The positional ? placeholder is filled with npartita_desc by the
                            ' parameter added next.
                            strsql = "INSERT doc (adddata,magsor,conto,idopef,data,npartita,tipad,imptot,impeva,imppag,modpag,appagato,magentra,idagent,note) VALUES (" & _idcont.ToString & "," & _idcliente.ToString & "," & CategoryLookup.EditValue & ",?," & npartita.ToString & "" & AppHelper.SwapDayMonthFormat(DateEntry.Text) & "" & TimeEntry.Text & "" & AppHelper.EscapeQuotes(tipad_desc) & "" & AppHelper.EscapeQuotes(utente) & "'," & IIf(conto = 0, "Nd", conto.ToString) & "," & CodeEdit.EditValue & "," & xcon & "'"
                            .Parameters.AddWithValue("@npartita_desc", npartita_desc)
                            .CommandText = strsql
                            .ExecuteScalar()
                            .Parameters.Clear()
                            .CommandText = "SELECT @@IDENTITY"
                            _iddoc = .ExecuteScalar

                            If _iddoc > 0 Then
                                ProgressBar.Properties.Step = 1
                                ProgressBar.Properties.PercentView = False
                                ProgressBar.Properties.Maximum = object_tot.DataRowCount
                                ProgressBar.Properties.Minimum = 0
                                ProgressBar.EditValue = 0


                                For i As Integer = 0 To object_tot.DataRowCount - 1 Step 1
                                    Application.DoEvents()  'x far ricevere l'evento della pressione del changed tark sulla cella
                                    ProgressBar.PerformStep()
                                    ProgressBar.Update()
                                    riga = object_tot.GetDataRow(i)


                                    ' Same unfiltered rule as the SqlClient branch: every checked
                                    ' row with a positive value is written.
                                    If riga("S") = True Then
                                        If riga("") > 0 Then
                                            strsql = "INSERT into doccont(doc,npartita,cod,coddescr,nriga,cli,fiori,repmag,prudcod,str_codice,qtan,esis,DAT,DisStr_DATAFINE,str_idstrut,str_sub,str_datap,fior_coll_nome,fior_visione,hc,prezzo,rip,fior_mese,fior_anno,costo,perc_ricavo,imp_adddebita) VALUES (" & _iddoc.ToString & "," & riga("")
                                            strsql = strsql & ",'" & AppHelper.EscapeQuotes(CStr(riga("descrizione"))) & ""
                                            strsql += "," & riga("")
                                            perc_iva = riga("")
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(perc_iva))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(riga("")))
                                            prezzo = riga("")
                                            prezzo_base = prezzo
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo))
                                            prezzo_ivato = prezzo_base + prezzo_base * perc_iva / 100
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(prezzo_ivato))
                                            importo = Math.Round(prezzo * riga(""), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            sconto_importo = Math.Round(importo * (sconto / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            imponibile = Math.Round(importo - sconto_importo, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            iva = Math.Round(imponibile * (perc_iva / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            totale = Math.Round(imponibile + iva, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(importo))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(iva))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(totale))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto))
                                            strsql = strsql & "," & AppHelper.NormalizeDecimalPoint(CStr(sconto_importo))
                                            strsql &= ""
                                            .CommandText = strsql
                                            .ExecuteNonQuery()
                                        End If
                                    End If
                                Next
                                If esiste Then
                                    strsql = "" & npartita.ToString & "" & CategoryLookup.EditValue.ToString() & "'"
                                    .CommandText = strsql
                                    .ExecuteNonQuery()
                                End If
                            Else
                                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                            ' OleDb follow-up statements keyed on the new _iddoc. They run before
                            ' the commit.
                            strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" & _iddoc.ToString
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & _iddoc.ToString & ""
                            .CommandText = strsql
                            .ExecuteNonQuery()
                            strsql = "" & _iddoc.ToString & "'"
                            .CommandText = strsql
                            .ExecuteNonQuery()

                            ' Commits the single header and its rows in the OleDb transaction.
                            t_sqlt.Commit()
                            GridHelper.ShowWarningNotice(String.Empty)

                            If PrintCheck.Checked = True Then
                                ' Printing opens the grid window for the new document id, as in
                                ' the SqlClient branch.
                                FormLauncher.OpenGridWindow(Me, _iddoc, Nothing, String.Empty, Nothing, False, Nothing)
                            End If
                        Catch ex As Exception
                            ' Undoes every OleDb insert for this header on any error.
                            t_sqlt.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                            myoleConnection.Close()
                        End Try
                    End With
                End If
            End If
        Catch ex As Exception
            ' Reports, as a timed alert, errors raised before the transaction or outside its Try.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Refuses the save under either of two fixed conditions, each with its own message. Otherwise
    ''' it runs validation and then the routine for the current mode. Validation must come first
    ''' because it fills _idcliente for single mode.
    ''' </summary>
    Private Sub SaveButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        Try
            ' Saving is refused when MainMenuHelper.SentinelValue equals this fixed number.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("Non si ha diritto di effettuare questa modifica"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf CStr(FormLauncher.CodeChars(1)) = "LANTEREL" Then
                XtraMessageBox.Show(TranslationModule.Translate("Non si ha diritto al salvataggio su ditta LANTEREL"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Validation failure stops the save. The failed check has already shown its own
                ' message.
                If Not VerificaCampiObbligatori() Then Exit Sub
                ' The same _desc test used at load chooses between single mode and list mode.
                If _desc = String.Empty Then
                    SalvaImporti()
                Else
                    SalvaImporti_Lista()
                End If

            End If
        Catch pippo As Exception
            GridHelper.ShowTimedAlert(pippo.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' When a category is selected, opens ConfigurationForm3 for that category id as a non-modal
    ''' owned form, but only if ActivateOwnedForm does not return True. Errors are ignored.
    ''' </summary>
    Private Sub OpenDetailButton_Click(sender As System.Object, e As System.EventArgs) Handles OpenDetailButton.Click
        Try
            If GridHelper.ValidateLookUpEdit(CategoryLookup, String.Empty, False, False) = True Then
                If Not FormLauncher.ActivateOwnedForm(Me, "") = True Then
                    Dim form As New ConfigurationForm3(False, 0, "descr", CInt(CategoryLookup.EditValue), Nothing, Nothing, String.Empty)
                    AddOwnedForm(form)
                    form.Show()
                End If
            End If
        Catch pippaXX As Exception

        End Try

    End Sub

End Class
