Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Yhteystiedon lisäys ja muokkaus
''' </summary>
Public Class RecordEditForm10
  ''' <summary>
  ''' True = uusi tietue (kentät tyhjennetään), False = olemassa olevan tietueen muokkaus
  ''' </summary>
  Dim muut As Boolean
#Region "Gridin komennot"
  ''' <summary>
  ''' Kontrolli - Pääohjelmasta tulee
  ''' </summary>
  Private gridi As GridControl
  ''' <summary>
  ''' Grid näkymä - Pääohjelmasta tulee
  ''' </summary>
  Private gridn As GridView
  ''' <summary>
  ''' Näkymän nimi pääohjelmasta
  ''' </summary>
  Private nakyma_nimi As String
#End Region
  ''' <summary>
  ''' Lomakkeen tunniste, jolla rakenne haetaan
  ''' </summary>
  Private muokkaaja_t As String = "Yhteystiedot"
  ''' <summary>
  ''' Tietoalueen lomakkeen rakenteen kuvaus.
  ''' </summary>
  Private lomake_t As ProcessingState.ColumnLists = Nothing
  ''' <summary>
  ''' Dataan liittyvät kentät, 
  ''' ja muut varsinaiset tietokenttien kontrollit
  ''' </summary>
  Private hallitsimet_List_t As List(Of Control) = New List(Of Control)
#Region "Run Muokaus dialog"
  ''' <summary>
  ''' Tallennuslause
  ''' </summary>
  Private tallenna_muutokset As String
#End Region
  ''' <summary>
  ''' Tietokannan avainkentän nimi
  ''' </summary>
  Private avainkentta As String
  ''' <summary>
  ''' Tietueen hakulause
  ''' </summary>
  Private viimeisin_data As String
  ''' <summary>
  ''' Id tai tietoavain arvo
  ''' </summary>
  Private avainarvo As Integer
  ''' <summary>
  ''' Lomakkeen kenttien arvot
  ''' </summary>
  Private hallitsimet_nimet As List(Of String) = New List(Of String)
  ''' <summary>
  ''' Ohjelman rivilaskuri  0-n
  ''' </summary>
  Private rvl As Integer
  ''' <summary>
  ''' Gridin avainsarakkeen nimi, jolla rivi valitaan
  ''' </summary>
  Private perusavain As String

  ''' <summary>
  ''' True opens the form for a new record with empty fields. The grid view and key column are
  ''' needed for row navigation and for reselecting the row after a save.
  ''' </summary>
  Public Sub New(ByVal muutos As Boolean, Optional avainSarake As String = "Id", Optional avain As Integer = 0,
                 Optional grid As GridControl = Nothing, Optional nakyma As GridView = Nothing, Optional nakymaNimi As String = "")
    ' This call is required by the designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
    gridi = grid : gridn = nakyma
    nakyma_nimi = nakymaNimi
    Me.muut = muutos
    perusavain = avainSarake
    avainarvo = avain
  End Sub
  ''' <summary>
  ''' Sulje variaabelit
  ''' </summary>
  Private Sub RecordEditForm10_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
    ' Errors are ignored here so that closing the form can never fail.
    Try
      ServiceRegistry.SetRecordEditForm10(Nothing)
      FormLauncher.SaveFormBounds(Me)
    Catch
    End Try
  End Sub

  Private Sub RecordEditForm10_Load(sender As Object, e As EventArgs) Handles Me.Load
    Try
      Cursor = Cursors.WaitCursor
      '  Tuo raaka dataa pohjaksi
      lomake_t = DataAccess2.GetTableSchema(muokkaaja_t)
      ' This form is stored in the RecordEditForm10 slot until FormClosed puts Nothing back there.
      ServiceRegistry.SetRecordEditForm10(Me)
      '  Jos ei tietoja niin Lopeta
      If lomake_t.Fields Is Nothing Then
        XtraMessageBox.Show(TranslationModule.Translate("Lomakkeen määrityksiä ei löytynyt"), TranslationModule.Translate("Huomio"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Me.Close()
        Exit Sub
      End If
      avainkentta = "Id"
      hallitsimet_List_t = GridHelper.CollectFormControls(Me, lomake_t) 'Kerää dataan sidotut kentät
      FormLauncher.RestoreFormBounds(Me, 327, 287)
      InitializeEditors()
      If muut = True Then
        btnSave.Caption = TranslationModule.Translate("Lisää")
        ' Hiding the toolbar keeps the row buttons out of reach in add mode, where the fetch
        ' statement that LoadRecord needs is never built.
        barMainMenu.Visible = False 'toolbar piiloon
        ClearFields()
      Else
        btnSave.Caption = TranslationModule.Translate("Tallenna")
        barMainMenu.Visible = True
        ' This fetch statement is built only here, so LoadRecord works only on a form opened for
        ' editing.
        viimeisin_data = SqlClauseBuilder.BuildArrayValueList(muokkaaja_t, lomake_t.Fields, True)
        LoadRecord(avainarvo)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      ' This runs in Finally, so the form is translated even when loading fails.
      TranslationModule.TranslateForm(Me, Nothing, Nothing)
      Cursor = Cursors.Arrow
    End Try
  End Sub
  Private Sub InitializeEditors()
    Try
    Catch
    End Try
  End Sub

  Private Sub ClearFields()
    Try
      txtName.Text = String.Empty
      txtPhone.Text = String.Empty
      Email.Text = String.Empty
      memNotes.Text = String.Empty
    Catch
    End Try
  End Sub
  ''' <summary>
  ''' Tuo tiedon
  ''' </summary>
  Private Sub LoadRecord(aa As Integer)
    Try
      ' One blank slot per data-bound control, in the same order as hallitsimet_List_t, so value n
      ' goes to control n.
      hallitsimet_nimet = DataAccess.CreateBlankStrings(hallitsimet_List_t.Count)
      DataAccess2.FillControlsFromReader(hallitsimet_nimet, viimeisin_data, avainkentta, aa, String.Empty, 10, Nothing)
      GridHelper.FillControlValues(0, Me, hallitsimet_List_t, hallitsimet_nimet)
      avainarvo = aa
      Text = "Yhteystiedot = " & txtName.Text
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

  Private Function ValidateFields() As Boolean
    Try
      If Not AppHelper.ValidateRequiredTextBox(txtName, TranslationModule.Translate("Nimike")) Then
        Return False
      End If
      Return True
    Catch
      Return False
    End Try
  End Function

  Private Sub btnSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSave.ItemClick
    Try
      ' Disabling the button blocks a second click while the save runs. Finally turns it back on,
      ' even when validation fails.
      btnSave.Enabled = False
      If ValidateFields() = False Then Return
      If muut = True Then
        tallenna_muutokset = CStr(DataAccess2.BuildSaveSql(Me, muokkaaja_t, avainkentta, lomake_t, hallitsimet_List_t, Nothing, Nothing, String.Empty, String.Empty))
        ' An empty statement means nothing could be built. Nothing is run, but Finally still
        ' refreshes and reselects.
        If (tallenna_muutokset = String.Empty) Then
          XtraMessageBox.Show(TranslationModule.Translate("Tallennus ei onnistunut"), TranslationModule.Translate("Huomio"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
          Return
        End If
        Dim uusi_avain As Integer = DataAccess2.ExecuteScalarInTransaction(tallenna_muutokset, True)
        ' A failed insert returns 0 and leaves the form in add mode; a positive key is the new
        ' row, which later saves update.
        If uusi_avain > 0 Then
          avainarvo = uusi_avain
          muut = False
          btnSave.Caption = TranslationModule.Translate("Tallenna")
        End If
      Else
        tallenna_muutokset = CStr(DataAccess2.BuildUpdateSql(Me, muokkaaja_t, avainkentta, lomake_t, hallitsimet_List_t, avainarvo, Nothing, Nothing, String.Empty, False, String.Empty))
        DataAccess2.ExecuteNonQueryTransacted(tallenna_muutokset)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      btnSave.Enabled = True
      If ServiceRegistry.GetRecordGridForm55() IsNot Nothing Then ServiceRegistry.GetRecordGridForm55().CargarDatos()
      ' After an insert avainarvo holds the new key, so that value is the one looked up.
      GridHelper.FocusRowByValue(gridn, CStr(avainarvo), perusavain)  'Valitse sama rivi uudelleen
    End Try
  End Sub
  Private Sub btnFirst_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFirst.ItemClick
    ' The returned value is the row's key from the perusavain column and goes to LoadRecord as the
    ' record key, not as a row position.
    rvl = GridHelper.FocusFirstRowAndGetInt(gridn, perusavain)
    ' -1 means no row was found, so the loaded record stays as it is.
    If rvl > -1 Then
      LoadRecord(rvl)
    End If
  End Sub
  Private Sub btnNext_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNext.ItemClick
    rvl = GridHelper.MoveToNextRowValue(gridn, perusavain)
    If rvl > -1 Then
      LoadRecord(rvl)
    End If
  End Sub
  Private Sub btnPrevious_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrevious.ItemClick
    rvl = GridHelper.MoveToPreviousRowValue(gridn, perusavain)
    If rvl > -1 Then
      LoadRecord(rvl)
    End If
  End Sub
  Private Sub btnLast_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLast.ItemClick
    rvl = GridHelper.FocusLastRowAndGetInt(gridn, perusavain)
    If rvl > -1 Then
      LoadRecord(rvl)
    End If
  End Sub
  'Sulje-painike
  Private Sub btnClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnClose.ItemClick
    Me.Close()
  End Sub
End Class
