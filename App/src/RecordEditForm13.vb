' Edits one table row in a form that either inserts a new row or updates an existing one,
' depending on the Edycja flag passed to the constructor. On load it checks feature 75, reads the
' table's column lists, collects the form's bound controls into głListaODO, and then either clears
' the fields (insert mode) or reads the row with key głID into them (update mode). Saving builds
' SQL from those same controls, runs it, rebinds the owning grid and focuses the saved row there.
' The navigation buttons move the owning grid's focus and reload the form from the key they
' return, so the grid and the form stay on the same row.
#Region "Imports"

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Public NotInheritable Class RecordEditForm13

#Region "Konstruktory"

    ''' <summary>
    ''' The constructor only stores its arguments and reads no data, so the grid control and view
    ''' passed here must still exist when Load and the bar handlers run. With the defaults, the key
    ''' column is "Id", głID is 0 and both grid references are Nothing, and the save and navigation
    ''' handlers hand these straight to GridHelper and DataAccess2.
    ''' </summary>
    Public Sub New(ByVal Edycja As Boolean, Optional ByVal Nazwa_Pola_ID As String = "Id", _
                   Optional ByVal ID As Integer = 0, Optional ByVal ObiektGridControl As GridControl = Nothing, _
                   Optional ByVal Obiekt_GridView As GridView = Nothing, Optional ByVal NrIdentyfikacyjny As String = "")

        ' To wywołanie jest wymagane przez projektanta.
        InitializeComponent()

        ' Dodaj wszelkie inicjatory po wywołaniu funkcji InitializeComponent().

        głObiektGridControl = ObiektGridControl
        głObiektGridView = Obiekt_GridView
        głNrIdentyfikacyjny = NrIdentyfikacyjny

        ' When głEdycja is True the form is in insert mode: Load clears the fields and Save builds
        ' an insert. When it is False, Load reads the row with key ID and Save builds an update.
        głEdycja = Edycja
        głNazwa_Pola_ID = Nazwa_Pola_ID
        głID = ID

    End Sub

#End Region

#Region "Zmienne"

    Private głEdycja As Boolean
    Private głObiektGridControl As GridControl
    Private głObiektGridView As GridView
    Private głNrIdentyfikacyjny As String
    ''' <summary>
    ''' This table name drives the schema read in Load and every SQL builder call made by this form.
    ''' </summary>
    Private aktTabela As String = CallerVerifier.GetString2(-1144281412)
    Private aktTabelaStruktura As New ProcessingState.ColumnLists
    ''' <summary>
    ''' These are the controls matched to the schema's columns. Their order is the order in which
    ''' values are filled in Pobranie_Rekordu_Z_Bazy_Danych, which builds one blank string per
    ''' control.
    ''' </summary>
    Private głListaODO As List(Of Control) = New List(Of Control)
    Private głWartość_Dodanego_Rekordu As String
    Private głWartość_Zaznaczonego_Pola_Wybranego_Rekordu As String
    Private głŹródło_Danych_Na_Podstawie_Uprawnień As String
    Private głNazwa_Pola_ID As String
    Private głID As Integer
    Private głListaPolPowiazanych As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Holds the key value returned by the last navigation call; any value of -1 or less means no
    ''' row was reached.
    ''' </summary>
    Private głRekord_Startowy As Integer

#End Region

#Region "Formularz"

    ''' <summary>
    ''' Stores the size and position so that RestoreFormBounds in Load can reuse them the next time
    ''' the form opens.
    ''' </summary>
    Private Sub Standard_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)

    End Sub

    Private Sub Standard_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try

            ' Sprawdz czy jest uprawnienie do uruchamiania okna.

            If Not MainMenuHelper.IsFeatureAllowed(75, "Cannot save?") Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                ' Pokazuje okno komunikatu.

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(75) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Zamkniecie okna.
                Me.Close()

            End If

            ' Ustawienie kursora.
            Me.Cursor = Cursors.WaitCursor

            ' The schema must be read before CollectFormControls and the SQL helpers run, because
            ' they all take aktTabelaStruktura. A schema with no Fields closes the form before any
            ' control is filled.
            aktTabelaStruktura = DataAccess2.GetTableSchema(aktTabela)

            ' Sprawdzenie czy jest kolumna Id Jezeli jest nie ma czego pokazac.
            If aktTabelaStruktura.Fields Is Nothing Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), _
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Zamkniecie okna.
                Me.Close()
                ' Exit Sub stops the rest of the load, but the Finally block still translates the
                ' form and resets the cursor.
                Exit Sub

            End If

            głŹródło_Danych_Na_Podstawie_Uprawnień = CallerVerifier.GetString2(-1144101327)

            głListaODO = GridHelper.CollectFormControls(Me, aktTabelaStruktura)

            ' Dopasuj rozmiar.

            FormLauncher.RestoreFormBounds(Me, 620, 460)

            ' In insert mode MainBar is hidden and the fields are cleared. Otherwise the value
            ' list for the selected fields is built from the schema, and the row with key głID is
            ' read in.
            If głEdycja Then

                ' Zmiana opierając się na właściwości głEdycja.
                SaveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144241714))

                ' Chowanie panelu.
                MainBar.Visible = False
                ' Ustawia dane domyślne i odpowiednie.
                Przygotowanie_Formularza()

            Else

                ' Zmiana opierając się na właściwości głEdycja.
                SaveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))

                ' Pokazuje panel.
                MainBar.Visible = True

                ' Warunek wybrania rekordu.
                głWartość_Zaznaczonego_Pola_Wybranego_Rekordu = SqlClauseBuilder.BuildArrayValueList(aktTabela, aktTabelaStruktura.Fields, True)

                Pobranie_Rekordu_Z_Bazy_Danych(głID)

            End If

        Catch ex As Exception

            ' Wyświetlenie okna z błędem.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' This runs in Finally, so the form is translated even when the permission check, the
            ' schema read or the row read fails.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
            ' Zwróć kursora do wyglądu strzałka.
            Me.Cursor = Cursors.Arrow

        End Try

    End Sub

    ''' <summary>
    ''' Resets every editor before an insert, and DateField is set to DBNull.Value. An exception
    ''' from any editor is swallowed, which leaves the remaining fields untouched.
    ''' </summary>
    Private Sub Czyszczenie()

        Try

            TitleField.EditValue = String.Empty
            OwnerField.EditValue = 0.0
            OfficeField.EditValue = String.Empty
            EmailField.EditValue = 0.0
            HomeField.EditValue = String.Empty
            FaxField.EditValue = 0.0
            PagerField.EditValue = String.Empty
            PhoneField.EditValue = 0.0
            MobileField.EditValue = String.Empty
            ZipField.EditValue = 0.0
            WorkPhoneField.EditValue = String.Empty
            StateField.EditValue = 0.0
            AltPhoneField.EditValue = String.Empty
            CityField.EditValue = String.Empty
            AltContactField.EditValue = String.Empty
            RegionField.EditValue = String.Empty
            ContactField.EditValue = String.Empty
            NameField.EditValue = String.Empty
            SourceField.EditValue = String.Empty
            CodeField.EditValue = String.Empty
            ReferenceField.EditValue = String.Empty
            NotesMemo.EditValue = String.Empty
            RemarkField.EditValue = String.Empty
            DateField.EditValue = DBNull.Value

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Przygotowanie_Formularza()

        Try

            ' Czyszczenie pol.
            Czyszczenie()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds one blank string per collected control and lets FillControlsFromReader fill them for
    ''' the row whose key is Rekord. FillControlValues then copies them into the controls by
    ''' position. An exception anywhere keeps głID at its old value and shows no message.
    ''' </summary>
    Private Sub Pobranie_Rekordu_Z_Bazy_Danych(ByVal Rekord As Integer)

        Try

            ' Dodawanie listy pol do listy.
            głListaPolPowiazanych = DataAccess.CreateBlankStrings(głListaODO.Count)

            DataAccess2.FillControlsFromReader(głListaPolPowiazanych, głWartość_Zaznaczonego_Pola_Wybranego_Rekordu, głŹródło_Danych_Na_Podstawie_Uprawnień, Rekord, String.Empty, 10, Nothing)

            GridHelper.FillControlValues(0, Me, głListaODO, głListaPolPowiazanych)
            ' Saves the key after the values are shown, so a later save in update mode writes to the
            ' row that was just loaded, including rows reached by navigation.
            głID = Rekord

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Funkcje"

    ''' <summary>
    ''' This is the validation step for Save; it always yields True here, so every save goes ahead.
    ''' </summary>
    Private Function Sprawdzenie_Czy_Dane_Poprawne() As Boolean

        Dim Wynik As Boolean

        Try

            ' Tutaj w formularzu standard jest zawsze true dla ksiegowych bedzie inaczej!

            Wynik = True

            Return Wynik

        Catch ex As Exception

            ' Zwrotka false.
            Wynik = False

            ' Zwrotka.
            Return Wynik

        Finally

        End Try

    End Function

#End Region

#Region "Komendy Bar"

    ''' <summary>
    ''' The button stays disabled for the whole save so repeated clicks cannot start a second
    ''' insert. The Finally block re-enables it on every path, including the early returns.
    ''' </summary>
    Private Sub Dodaj_obiekt_Click(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        Try

            ' Zablokowanie przycisku.
            SaveItem.Enabled = False

            ' Sprawdzenie czy mozna zapisac.

            If Not Sprawdzenie_Czy_Dane_Poprawne() Then

                Return
            End If

            ' In insert mode the SQL text is built first, and an empty result stops the save with
            ' a warning.
            If głEdycja Then

                ' Zapisanie rekordu.
                głWartość_Dodanego_Rekordu = CStr(DataAccess2.BuildSaveSql(Me, aktTabela, głŹródło_Danych_Na_Podstawie_Uprawnień, aktTabelaStruktura, głListaODO, Nothing, Nothing, String.Empty, String.Empty))

                ' Sprawdzenie czy zostal zapisany.

                If głWartość_Dodanego_Rekordu = String.Empty Then

                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return

                End If

                ' The grid is refreshed and focused only when the insert returns a positive key,
                ' which later saves update.
                Dim Id As Integer = DataAccess2.ExecuteScalarInTransaction(głWartość_Dodanego_Rekordu, True)

                If Id > 0 Then

                    ' For example, a returned key of 57 becomes głID, and the grid is then
                    ' searched for 57 in the column named by głNazwa_Pola_ID.
                    głID = Id
                    głEdycja = False

                    ' Odswiezenie danych w grid control.
                    DataAccess2.BindGridFromCode(głObiektGridControl, głNrIdentyfikacyjny)
                    ' Przejscie do zapisanego rekordu.
                    GridHelper.FocusRowByValue(głObiektGridView, CStr(Id), głNazwa_Pola_ID)

                End If

            Else

                ' Update mode writes the controls' values to the row with key głID. That key is
                ' the constructor ID, the key from the last insert, or the last row loaded by
                ' navigation.
                głWartość_Dodanego_Rekordu = CStr(DataAccess2.BuildUpdateSql(Me, aktTabela, głŹródło_Danych_Na_Podstawie_Uprawnień, aktTabelaStruktura, _
                                                 głListaODO, głID, Nothing, Nothing, String.Empty, False, String.Empty))

                ' The grid is rebound and refocused only after this runs. An exception skips both
                ' and shows its message through ShowTimedAlert.
                DataAccess2.ExecuteNonQueryTransacted(głWartość_Dodanego_Rekordu)

                ' Odswiezenie danych w grid control.
                DataAccess2.BindGridFromCode(głObiektGridControl, głNrIdentyfikacyjny)

                ' Przejscie do zapisanego rekordu.
                GridHelper.FocusRowByValue(głObiektGridView, CStr(głID), głNazwa_Pola_ID)

            End If

        Catch ex As Exception

            ' Wyświetlenie okna z błędem.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Odblokowanie przycisku.
            SaveItem.Enabled = True

        End Try

    End Sub

    ''' <summary>
    ''' Wired to OpenItem, this moves the owning grid's focus one row up and gets that row's key. It
    ''' reloads the form only when the key is above -1.
    ''' </summary>
    Private Sub Poprzedni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick

        głRekord_Startowy = GridHelper.MoveToPreviousRowValue(głObiektGridView, głNazwa_Pola_ID)

        If głRekord_Startowy > -1 Then

            Pobranie_Rekordu_Z_Bazy_Danych(głRekord_Startowy)

        End If

    End Sub

    ''' <summary>
    ''' Wired to RefreshItem, this does the same as the previous handler but moves one row down.
    ''' </summary>
    Private Sub Nastepny(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        głRekord_Startowy = GridHelper.MoveToNextRowValue(głObiektGridView, głNazwa_Pola_ID)

        If głRekord_Startowy > -1 Then

            Pobranie_Rekordu_Z_Bazy_Danych(głRekord_Startowy)

        End If

    End Sub

    ''' <summary>
    ''' Wired to ClearItem, this focuses the first grid row and loads its key when that key is above
    ''' -1.
    ''' </summary>
    Private Sub Pierwszy(sender As Object, e As ItemClickEventArgs) Handles ClearItem.ItemClick

        głRekord_Startowy = GridHelper.FocusFirstRowAndGetInt(głObiektGridView, głNazwa_Pola_ID)

        If głRekord_Startowy > -1 Then

            Pobranie_Rekordu_Z_Bazy_Danych(głRekord_Startowy)

        End If

    End Sub

    ''' <summary>
    ''' Wired to ExportItem, this focuses the last grid row and loads its key when that key is above
    ''' -1.
    ''' </summary>
    Private Sub Ostatni(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick

        głRekord_Startowy = GridHelper.FocusLastRowAndGetInt(głObiektGridView, głNazwa_Pola_ID)

        If głRekord_Startowy > -1 Then

            Pobranie_Rekordu_Z_Bazy_Danych(głRekord_Startowy)

        End If

    End Sub

    ''' <summary>
    ''' Closes without saving; FormClosed still stores the form bounds.
    ''' </summary>
    Private Sub Wyjd_z_bez_zapisywania(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick

        Me.Close()

    End Sub

#End Region

#Region "Komendy Rozne"

    ''' <summary>
    ''' Pressing F9 shows the message text followed by feature number 75, the same number checked in
    ''' Load.
    ''' </summary>
    Private Sub Standard_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F9 Then

            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(75), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

#End Region

End Class
