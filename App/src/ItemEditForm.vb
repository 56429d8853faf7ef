' Shows one record from the kmeautomezz table, highlights the fields that contain the search text,
' and lists the record's related kmeautomezz_item rows in a grid. The constructor only stores the
' id, the search text and the optional caller coordinates. The Load handler then registers the
' form in ServiceRegistry, places it, reads the record, applies the highlighting and fills the
' grid. The buttons open related forms as owned forms behind a wait form, and bring an existing
' owned form forward instead of opening a second one. Closing saves the bounds and clears the
' registry slot that Load set.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Text.RegularExpressions

Public NotInheritable Class ItemEditForm
#Region "Variabili"
    ''' <summary>
    ''' Values of zero or less mean no record. Load then shows an alert instead of reading, and most
    ''' buttons do nothing or show the same alert.
    ''' </summary>
    Private _IdPrg As Integer = 0 'Contine l'ID del documento da visualizzre
    Private strSQLAnagrafica As String
    ''' <summary>
    ''' Search text from the constructor's _tag. ConfrontaRicerca matches against it, and the
    ''' intervention form receives it.
    ''' </summary>
    Private strRicerca As String
    ''' <summary>
    ''' Caller screen coordinates, where -1 means the coordinate was not given.
    ''' </summary>
    Private _X, _Y As Integer
#End Region

    ''' <summary>
    ''' Nothing is read here. The data is loaded in the Load handler, after these fields are set.
    ''' </summary>
    Public Sub New(ByVal _Id As Integer, ByVal _tag As String, Optional ByVal _x_ As Integer = -1, Optional ByVal _y_ As Integer = -1)

        MyBase.New()

        'Inizializzo il form
        InitializeComponent()
        _IdPrg = _Id
        strRicerca = _tag
        _X = _x_
        _Y = _y_

    End Sub

    Private Sub sistema_NascondiFinestra(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try
            FormLauncher.SaveFormBounds(Me)

        Catch ex As Exception
            'NOP
        Finally
            ' This runs in Finally so the ItemEditForm slot is cleared even if saving the bounds throws.
            ServiceRegistry.SetItemEditForm(Nothing)
        End Try

    End Sub

    Private Sub sistema_Apri(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' The form is registered first, so the registry points at it even if loading fails.
            ' FormClosed clears the slot again.
            ServiceRegistry.SetItemEditForm(Me)
            FormLauncher.RestoreFormBounds(Me, 500, 372)

            ' Coordinate passate
            If _X <> -1 And _Y <> -1 Then
                ' This runs after RestoreFormBounds and so overrides it. For example, a caller at
                ' (100, 200) puts the form at (120, 230). If only one coordinate is -1, the form
                ' is not moved.
                Me.Left = _X + 20
                Me.Top = _Y + 30
            End If

            If _IdPrg > 0 Then
                ' The id is appended to the query, followed by a fragment from
                ' CallerVerifier.GetString2.
                strSQLAnagrafica = "SELECT * FROM kmeautomezz where IdAutomezz=" & _IdPrg & CallerVerifier.GetString2(-1144100262)
                ' Only the first row is read. With no rows the editors keep their designer values,
                ' and the reader is disposed when the Using block ends.
                Using drAnagrafica As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, strSQLAnagrafica, True)
                    If drAnagrafica.HasRows = True Then
                        ' Accedi al primo record e leggi il valore del campi
                        drAnagrafica.Read()

                        ' Each field is converted to a string on assignment. A null column throws
                        ' here, and the Catch shows the message; the remaining fields, the
                        ' highlighting and the grid are then skipped.
                        CodeEdit.Text = drAnagrafica("Codice")
                        NameEdit.Text = drAnagrafica("Ragione_Sociale")
                        AddressEdit.Text = drAnagrafica("Nominativo")
                        ReferenceEdit.Text = drAnagrafica("Riferimento")
                        CountryEdit.Text = drAnagrafica("Contatto")
                        PhoneEdit.Text = drAnagrafica("Citta")
                        PostalCodeEdit.Text = drAnagrafica("Indirizzo")
                        EmailEdit.Text = drAnagrafica("Provincia")
                        CityEdit.Text = drAnagrafica("Cap")

                    End If
                End Using

                ' Highlighting must follow the assignments above because it compares the editors'
                ' text.
                OpzioniAbbellimento()
                LoadGrid()
            Else
                ' Shown when no valid id was passed. No query runs in this case.
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144332756)), 10000)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' This is in Finally, so captions are translated whether the load succeeded or failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Public, so it can be called again to refresh the grid. The query is kept in the shared
    ''' DataAccess.ControlTypeName, filled into a table and bound to GridControl.
    ''' </summary>
    Public Sub LoadGrid()

        Try
            'Popoliamo il controllo che contine la tabella  con codice estendi
            DataAccess.ControlTypeName = "SELECT * FROM kmeautomezz_item where IdAutomezzFK=" & _IdPrg & CallerVerifier.GetString2(-1144348495)
            GridControl.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
            ' The column to hide is named by CallerVerifier.GetString2.
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            ' Auto Dimensiona gli elementi delle colonne
            GridView.OptionsView.ColumnAutoWidth = True
            ' If any named column is absent, the exception is caught below and the later widths
            ' are not set.
            GridView.Columns("Data").Width = 57 'DataEvento
            GridView.Columns("Descrizione_Evento").Width = 170 'Descrizione Evento
            GridView.Columns("Ora").Width = 60 ' Ora
            GridView.Columns("NomeTecnico").Width = 180 'Nome 

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub sistema_apriScheda(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenButton.Click

        If _IdPrg > 0 Then
            ' Opens the lookup grid for this id. An id of zero or less gets the same alert as
            ' Load.
            FormLauncher.OpenLookUpSearchGrid(Me, _IdPrg, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144332756)), 10000)
        End If

    End Sub

    ''' <summary>
    ''' Only six editor and label pairs are checked; the code, name and address editors are not.
    ''' ConfrontaRicerca already catches its own errors.
    ''' </summary>
    Private Sub OpzioniAbbellimento()
        Try
            ConfrontaRicerca(ReferenceLabel, ReferenceEdit)
            ConfrontaRicerca(CountryLabel, CountryEdit)
            ConfrontaRicerca(PhoneLabel, PhoneEdit)
            ConfrontaRicerca(PostalCodeLabel, PostalCodeEdit)
            ConfrontaRicerca(CityLabel, CityEdit)
            ConfrontaRicerca(EmailLabel, EmailEdit)
        Catch
            'NOP
        End Try
    End Sub

    ''' <summary>
    ''' Strips CR, LF, hyphen, closing parenthesis, question mark, pipe, plus and space from the
    ''' editor text. It then runs a case-sensitive Contains with strRicerca, which is not stripped
    ''' itself. For example, "+39 012-345" becomes "39012345", so the search "012345" matches and
    ''' both controls turn bold red. A Nothing search text makes Contains throw, and the Catch
    ''' silently swallows it.
    ''' </summary>
    Private Sub ConfrontaRicerca(ByVal lb As DevExpress.XtraEditors.LabelControl, ByVal te As DevExpress.XtraEditors.TextEdit)
        Try
            If te.Text.Length = 0 Then Exit Sub
            If Regex.Replace(te.Text, "(\r|\n|-|\)|\?|\||\+| )", "").ToString.Contains(strRicerca) Then
                te.ForeColor = Color.Red
                te.Font = New Font("Tahoma", 10, FontStyle.Bold)
                lb.ForeColor = Color.Red
                lb.Font = New Font("Tahoma", 8.25, FontStyle.Bold)
            End If
        Catch
            'NOP
        End Try
    End Sub

    Private Sub sistema_chiudiScheda(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        Try

            ' The caller form holds a check button keyed by "ANAGRAFICAGA" and this id. It is
            ' removed before closing. If no such button exists, a message is shown and the form
            ' stays open.
            Dim sk As DevExpress.XtraEditors.CheckButton = ServiceRegistry.GetCallerIdForm().FindCheckButton("ANAGRAFICAGA", CStr(_IdPrg))
            If sk Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("La scheda risulta già chiusa"), TranslationModule.Translate("Avviso"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ServiceRegistry.GetCallerIdForm().GetEntryPanel.Controls.Remove(sk)
                Me.Close()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub sistema_nuovaIns(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectButton.Click

        Try
            ' When the MainForm2 slot is empty, the document is opened behind a wait form first. Any error
            ' there is shown once the wait form is closed.
            If ServiceRegistry.GetMainForm2() Is Nothing Then
                Try
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    ' The document path comes from a setting under DataAccess.SettingsKey, with an
                    ' empty default.
                    ProcessingState.OpenDocument(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty)))
                    ' If the MainForm2 slot is still empty after the document opens, this throws,
                    ' and the outer Catch shows the message.
                    ServiceRegistry.GetMainForm2().sistema_nuovaIns(_IdPrg)
                Finally
                    SplashScreenManager.CloseForm(False)
                End Try
            Else
                ServiceRegistry.GetMainForm2().sistema_nuovaIns(_IdPrg)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub sistema_nuovaIntervento(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddButton.Click

        Try
            If _IdPrg > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' ActivateOwnedForm returns False when there is nothing to bring forward. Only
                ' then is a new owned form created, so it closes together with this form.
                If FormLauncher.ActivateOwnedForm(Me, "INTERVENTO") = False Then

                    ' The caption joins the translated prefix with the name editor's text. The
                    ' search text and the current time are passed on.
                    Dim form As New RecordGridForm29(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate("Apertura form intervento, anagrafica ") + NameEdit.Text, CStr(_IdPrg), True, True, True, Nothing, True, strRicerca, Now)

                    AddOwnedForm(form)
                    form.Show()

                End If
            End If

        Catch ex As Exception
            'NOP
        Finally
            ' CloseForm runs even when the id check skipped ShowForm. Errors in this handler are
            ' silently ignored.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub sistema_nuovaAttrezzatura(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditButton.Click

        Try
            If _IdPrg > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' This follows the same pattern as the intervention button, keyed by
                ' "ATTREZZATURA". The id is passed twice to the new form.
                If FormLauncher.ActivateOwnedForm(Me, "ATTREZZATURA") = False Then
                    Dim form As New RecordGridForm45(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate("Apertura form attrezzatura, anagrafica ") + NameEdit.Text, CStr(_IdPrg), True, True, True, Nothing, Nothing, CStr(_IdPrg), String.Empty, String.Empty)

                    AddOwnedForm(form)
                    form.Show()

                End If
            End If

        Catch ex As Exception
            'NOP
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub sistema_visualizzaAnagraficaDidascalia(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickButton.Click
        Try
            FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            ' The product lookup on RecordEditForm5 is updated only when the report list left a
            ' positive IdSelezionato. The category lookup below is always set to this id, and an
            ' empty RecordEditForm5 slot throws to the Catch.
            If ServiceRegistry.GetCallerIdForm().IdSelezionato > 0 Then ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue = ServiceRegistry.GetCallerIdForm().IdSelezionato
            ServiceRegistry.GetRecordEditForm5().CategoryLookUp2.EditValue = _IdPrg
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub sistema_visualizzaMat(ByVal sender As Object, ByVal e As System.EventArgs) Handles HistoryButton.Click

        Try
            If _IdPrg > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' The key used to find an existing owned form comes from
                ' CallerVerifier.GetString2. A new RecordDetailForm receives this id and 1.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144348309)) = False Then
                    Dim form As New RecordDetailForm(_IdPrg, 1)

                    AddOwnedForm(form)
                    form.Show()

                End If
            End If

        Catch ex As Exception
            'NOP
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

End Class
