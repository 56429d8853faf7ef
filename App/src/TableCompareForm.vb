' Compares two data files keyed on ARTICOLO and, once the user confirms, writes each article's
' difference in LORDO_ELETTROCASA to the database. On load the form checks permission for feature
' 157 and points both path boxes at the Default_Files folder under the "Server upd" setting. The
' browse buttons pick the left and right files, the export buttons write a table to the chosen
' path through SaveTable, and btnstart reads both files back through LoadTable. The updates run in
' two batches: Ingresso rows for each changed article first, then Exel_Impianto prices for the
' same articles, which run only if the first batch reports success.
Imports DevExpress.XtraEditors

Public NotInheritable Class TableCompareForm

    Private Sub TableCompareForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 157 must grant Show; otherwise the splash screen is closed and an error is
            ' shown that carries the feature number and the application info.
            If Not MainMenuHelper.IsFeatureAllowed(157, "Show") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Permessi mancati contattare amministratore") & 157 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Both sides start in the same default folder, taken from the "Server upd" setting,
            ' which defaults to an empty string.
            leftPathEdit.Text = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue("Server upd", String.Empty), "Default_Files")
            rightPathEdit.Text = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue("Server upd", String.Empty), "Default_Files")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so the form is translated whether or not the steps above threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try


    End Sub


    ''' <summary>
    ''' Reads the file as an XML DataSet using its embedded schema, the format SaveTable writes, and
    ''' returns a copy of the first table; a missing file or any read error gives Nothing after a
    ''' message.
    ''' </summary>
    Public Function LoadTable(fileName As String) As DataTable
        Try
            If Not System.IO.File.Exists(fileName) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("File non selezionato o non trovato.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return Nothing
            End If

            Dim dsc As New System.Data.DataSet

            dsc = New System.Data.DataSet
            dsc.ReadXml(fileName, System.Data.XmlReadMode.ReadSchema)

            ' A file with no table makes Tables(0) throw, which the Catch turns into Nothing.
            Return dsc.Tables(0).Copy ' mantiene tutte le columns

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Lettura dati da CSV:" & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills a table from the named source and writes it to tableName as XML with its schema, so
    ''' LoadTable gets the columns back with their types; returns True on success, or False after a
    ''' timed alert.
    ''' </summary>
    Public Function SaveTable(tableSource As String, tableName As String, notifica As Boolean) As Boolean
        Try
            Dim table As DataTable = DataAccess2.FillDataTable(tableSource, "CSV")
            table.WriteXml(tableName, System.Data.XmlWriteMode.WriteSchema)
            table.Dispose()

            If notifica Then
                GridHelper.ShowWarningNotice("FIle:" & tableName & " salvato correttamente")
            End If

            Return True

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore Salvataggio Tabella su CSV:" & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    Private Sub btnstart_Click(sender As Object, e As EventArgs) Handles btnstart.Click
        Try
            ' Each side is checked on its own, so the message tells which file is missing.
            If Not System.IO.File.Exists(leftPathEdit.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("File non selezionato o non trovato.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If Not System.IO.File.Exists(rightPathEdit.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("File da modificare non selezionato o non trovato.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim tableDestinazione As DataTable = LoadTable(leftPathEdit.Text)
            Dim tableModificare As DataTable = LoadTable(rightPathEdit.Text)
            ' LoadTable has already shown its message, so a failed load just ends the click.
            If tableDestinazione Is Nothing Or tableModificare Is Nothing Then Exit Sub
            'Chiave Primaria 
            tableDestinazione.PrimaryKey = New DataColumn() {tableDestinazione.Columns("ARTICOLO")}
            tableModificare.PrimaryKey = New DataColumn() {tableModificare.Columns("ARTICOLO")}

            ' Only Yes runs the updates; No and Cancel both leave everything unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate("Scegliere SI per Aggiornare Tutti gli Articoli con il nuovo prezzo," & Chr(13) & "Scegliere NO per aggiornare solo gli articoli già esistenti aggiornando il Prezzo"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                'Aggiorna tutto Tabella modifiche ricestando
                Dim sql As New List(Of String)

                Dim prezziow As New List(Of String)
                Dim ii As Integer
                For Each row In tableDestinazione.Rows
                    'seleziona la productid dal productcode nella tabella dei comaprati
                    Dim select1 = tableModificare.Rows.Find(row("ARTICOLO"))

                    'per ogni prezzo leggi il listino e per cercare il prezzo dell'articolo
                    If select1 Is Nothing Then
                        ' Articles in the left file that are missing from the right one are
                        ' reported one by one and skipped.
                        DevExpress.XtraEditors.XtraMessageBox.Show("Valore non trovato in file " & row("descrizione") & ", codice: " & row("ARTICOLO"), "Errore")
                    Else
                        ' Difference rounded to cents, with halves rounded away from zero: 120.456
                        ' - 100.1 = 20.356 becomes 20.36, and a gap of 0.004 becomes 0, so that
                        ' article is skipped.
                        Dim a1 As Decimal = Math.Round((row("LORDO_ELETTROCASA") - select1("LORDO_ELETTROCASA")), 2, MidpointRounding.AwayFromZero)
                        If Not a1 = 0 Then
                            ' ARTICOLO must parse as an invariant-culture integer; a non-numeric
                            ' code throws and ends the whole click before any SQL runs.
                            Dim codiceArticolo As Integer = Integer.Parse(Convert.ToString(row("ARTICOLO"), Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture)
                            ' Keeps the codes of changed articles so the second batch updates
                            ' exactly those.
                            prezziow.Add(row("ARTICOLO"))
                            ' CStr formats with the current culture, so NormalizeDecimalPoint is
                            ' applied before the value goes into the SQL text; both flag columns
                            ' get the same literal, taken from IsDirty.
                            sql.Add("Update Ingresso Set [Valore Aggiunto] = " & AppHelper.NormalizeDecimalPoint(CStr(a1)) & ", [Perc S1] = " & IIf(DataAccess.IsDirty, "True", "False") & ", [Gruppo 6] = " & IIf(DataAccess.IsDirty, "True", "False") & " WHERE [Codice Articolo] = " & codiceArticolo.ToString(Globalization.CultureInfo.InvariantCulture))
                        End If
                    End If
                Next

                ' First batch; if it fails, an alert is shown and the Exel_Impianto batch never
                ' runs.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, sql, 30, Nothing, 1, True, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    'controlla se esiste in quelllo che devo modificare , prendo il prezzo esistente e sostituisco
                    GridHelper.ShowWarningNotice(String.Empty)
                    ' The same list is reused for the second batch.
                    sql.Clear()
                    For ii = 0 To prezziow.Count - 1  ' ci sono dei prezzi che rimangono fissi
                        ' The new price comes from GetRoundedTotal for the integer code; single
                        ' quotes are doubled because ARTICOLO1 is compared as a string literal.
                        sql.Add("Update Exel_Impianto Set [LORDO_PAPERLESS] = " & AppHelper.NormalizeDecimalPoint(CStr(SalesReports.GetRoundedTotal(CInt(prezziow.Item(ii)), String.Empty, String.Empty))) & " WHERE [ARTICOLO1] = '" & prezziow.Item(ii).Replace("'", "''") & "';")
                    Next
                    If DataAccess2.RunScriptsWithProgressAndSql(Me, sql, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                        GridHelper.ShowWarningNotice(String.Empty)
                    End If

                Else
                    GridHelper.ShowTimedAlert("Errore di Aggiornamento:" & vbCr, 10000)
                End If
            End If


        Catch ex As Exception
            ' Any exception from the comparison or the updates is shown here rather than ending
            ' the form.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub leftNormalizeButton_Click(sender As Object, e As EventArgs) Handles leftNormalizeButton.Click
        ' Opens a CSV-filtered picker that starts at the current path.
        leftPathEdit.Text = AppHelper.BrowseForFilteredFile("CSV|*.csv", leftPathEdit.Text, False, "Seleziona File test", String.Empty)
    End Sub


    Private Sub rightNormalizeButton_Click(sender As Object, e As EventArgs) Handles rightNormalizeButton.Click
        rightPathEdit.Text = AppHelper.BrowseForFilteredFile("CSV|*.csv", rightPathEdit.Text, False, "Seleziona File test", String.Empty)
    End Sub


    Private Sub leftExportButton_Click(sender As Object, e As EventArgs) Handles leftExportButton.Click
        ' The source name is stored in the shared ControlTypeName before being passed to
        ' SaveTable, and the result overwrites the file at the left path.
        DataAccess.ControlTypeName = "File Correzione.csv"
        SaveTable(DataAccess.ControlTypeName, leftPathEdit.Text, True)
    End Sub

    Private Sub rightExportButton_Click(sender As Object, e As EventArgs) Handles rightExportButton.Click
        DataAccess.ControlTypeName = "File Correzione.csv"
        SaveTable(DataAccess.ControlTypeName, rightPathEdit.Text, True)
    End Sub

    Private Sub leftOpenButton_Click(sender As Object, e As EventArgs) Handles leftOpenButton.Click
        ' Opens the folder that holds the chosen file.
        AppHelper.OpenDirectoryOfFile(leftPathEdit.Text)
    End Sub

    Private Sub rightOpenButton_Click(sender As Object, e As EventArgs) Handles rightOpenButton.Click
        AppHelper.OpenDirectoryOfFile(rightPathEdit.Text)
    End Sub
End Class
