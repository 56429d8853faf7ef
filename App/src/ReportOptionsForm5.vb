' Collects options for an attachments report and then either previews a report or opens a summary
' grid. On load, a feature check runs first, then IN_prov fills the state selector, the two state
' combos and the date range. MyControlParam holds the number of checked states; it is updated
' whenever PageSelector changes and read by IN_bTuttiStati to decide whether the state filter text
' is left out. IN_query builds the text from the controls. The state clause inside it can throw
' OperationCanceledException, which both action buttons catch and drop without a message.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportOptionsForm5

#Region "Variabili"
    ''' <summary>
    ''' Text passed to the constructor; when it is non-empty, IN_prov puts it into PageSelector
    ''' instead of checking every item.
    ''' </summary>
    Private filtroTesto As String
    ''' <summary>
    ''' Count of comma-separated entries in PageSelector's edit value, kept in step by
    ''' PageSelector_EditValueChanged and compared with the item count in IN_bTuttiStati.
    ''' </summary>
    Private MyControlParam As Integer
#End Region

#Region "Inizializzazione"
    Public Sub New(Optional filtroTesto As String = "")
        Me.InitializeComponent()
        Me.filtroTesto = filtroTesto
    End Sub
#End Region

    ''' <summary>
    ''' Close does not leave this handler, so IN_prov still runs after a failed feature check;
    ''' Finally translates the form whether loading succeeded or failed.
    ''' </summary>
    Private Sub frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(146, "stampe_allegati") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("c'è stato un errore durante il caricamento del programma...contattare lo sviluppatore!") _
                    & 146 & ";0x00=e" & AppHelper.AppInfo, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            IN_prov()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

#Region "Eventi pulsanti"
    ''' <summary>
    ''' Resets every option to its default; RefreshButton calls it too, so any user choices are
    ''' discarded.
    ''' </summary>
    Private Sub IN_prov()
        Try
            'pulizia campi
            PrimaryFieldCombo.EditValue = TranslationModule.Translate("Chiuso")  'aperto chiuso
            SecondaryFieldCombo.EditValue = String.Empty
            PageSelector.Tag = ";0x00=f" & DataAccess.ExportFolderName & ";0x00=e"
            GridHelper.BindCheckedComboBoxToQuery(PageSelector, CStr(PageSelector.Tag), "stato", "Chiuso")
            '
            If Not filtroTesto.Length = 0 Then
                PageSelector.EditValue = filtroTesto
            Else
                PageSelector.CheckAll()
            End If
            '
            StartDateEdit.EditValue = DataAccess2.ExecuteScalarDecimal(IN_dataFrom())
            EndDateEdit.EditValue = DataAccess2.ExecuteScalarDecimal(IN_dataTo())
            ' The same two conditions decide in PreviewButton_Click between a layout loaded from
            ' SearchEdit's path and the built-in DataReport; here they either preset that path or
            ' hide the search group.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "2" Then
                SearchEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Stampa_Allegati_IP")
            Else
                SearchGroup.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Dim dtFatture As New DataTable
        Try
            Me.Cursor = Cursors.WaitCursor
            'controllo su eventuali campi non popolati
            If PageSelector.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Scegliere uno o più stati!"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            'elaboro le opzioni necessarie alla query 
            dtFatture = DataAccess2.FillDataTable(IN_query(), "Allegati")
            '
            'creazione del dataset a due tabelle: nella prima gli allegati, nella seconda i dati di testata dell'azienda
            Dim dataSource As DataSet = New DataSet()
            ' Table order matters: index 0 is bound as DataMember below, and the second table,
            ' named "first", carries the settings summary.
            dataSource.Tables.Add(dtFatture.Copy)
            dataSource.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "first").Copy)
            '
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "2" Then
                Dim ReportNameIP As XtraReport = GridHelper.LoadReportLayout(SearchEdit.Text, False)
                ' When no layout loads, the click ends with no preview and no message.
                If ReportNameIP IsNot Nothing Then
                    ReportNameIP.DataSource = dataSource
                    ReportNameIP.DataMember = dataSource.Tables(0).TableName
                    '
                    TranslationModule.TranslateReport(ReportNameIP)
                    ReportNameIP.ShowPreview()
                End If
            Else
                Dim ReportName1 As New DataReport
                ReportName1.DataSource = dataSource
                ReportName1.DataMember = dataSource.Tables(0).TableName
                '
                TranslationModule.TranslateReport(ReportName1)
                ReportName1.ShowPreview()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' sPage is "valore" or "valori" only when IncludeDetailsCheck is unchecked, otherwise empty;
    ''' the two branches differ in where the state clause is placed. Example with IsDirty False, all
    ''' states checked, details unchecked, primary "Chiuso" with PrimarySortCheck checked and
    ''' secondary empty: "tutti gli allegati in base al per Anagrafiche con oggetto in condizione:
    ''' chiusi compresi periodo compreso tra '…' ed il '…' per gg gia' frutt.: valori".
    ''' </summary>
    Private Function IN_query() As String
        Dim sPage As String = String.Empty
        If IncludeDetailsCheck.Checked = False Then
            If DataAccess.IsDirty Then sPage = "valore" Else sPage = "valori"
        End If
        If DataAccess.IsDirty Then
            IN_query = "tutti gli allegati in base al" _
                & IIf(IN_bTuttiStati(), String.Empty, "a filtro su stati:" & PageSelector.EditValue & ", ") _
                & "periodo compreso tra " _
                & "'" & AppHelper.NormalizeDecimalPoint(CStr(StartDateEdit.EditValue)) _
                & "' ed il '" _
                & AppHelper.NormalizeDecimalPoint(CStr(EndDateEdit.EditValue)) _
                & "' per gg gia' frutt.: " _
                & sPage _
                & IN_parametriProvvigioni()
        Else
            IN_query = "tutti gli allegati in base al" _
                & IIf(IN_bTuttiStati(), String.Empty, "a filtro su stati:" & PageSelector.EditValue & ", ") _
                & IN_parametriProvvigioni() _
                & "periodo compreso tra '" _
                & AppHelper.NormalizeDecimalPoint(CStr(StartDateEdit.EditValue)) _
                & "' ed il '" _
                & AppHelper.NormalizeDecimalPoint(CStr(EndDateEdit.EditValue)) _
                & "' per gg gia' frutt.: " _
                & sPage
        End If
    End Function

    ''' <summary>
    ''' Both branches return the same text: the fixed prefix, the state filter unless every item is
    ''' checked, and a trailing space.
    ''' </summary>
    Private Function IN_dataTo() As String
        If DataAccess.IsDirty Then
            Return "tutti gli allegati in base al" _
                & IIf(IN_bTuttiStati(), String.Empty, "a filtro su stati:" & PageSelector.EditValue & ", ") _
                & " "
        Else
            Return "tutti gli allegati in base al" _
                & IIf(IN_bTuttiStati(), String.Empty, "a filtro su stati:" & PageSelector.EditValue & ", ") _
                & " "
        End If
    End Function

    ''' <summary>
    ''' Returns the same text as IN_dataTo; IN_prov feeds each to its own scalar query.
    ''' </summary>
    Private Function IN_dataFrom() As String
        If DataAccess.IsDirty Then
            Return "tutti gli allegati in base al" _
                & IIf(IN_bTuttiStati(), String.Empty, "a filtro su stati:" & PageSelector.EditValue & ", ") _
                & " "
        Else
            Return "tutti gli allegati in base al" _
                & IIf(IN_bTuttiStati(), String.Empty, "a filtro su stati:" & PageSelector.EditValue & ", ") _
                & " "
        End If
    End Function

    ''' <summary>
    ''' Returns an empty clause when no primary state is chosen, even if the secondary combo is also
    ''' empty.
    ''' </summary>
    Private Function IN_parametriProvvigioni() As String
        Try
            Dim strStati_Anad As String = String.Empty
            Dim strStati_Lavor As String = String.Empty
            strStati_Anad = IN_statoSeparato(PrimaryFieldCombo)
            strStati_Lavor = IN_statoSeparato(SecondaryFieldCombo)
            ' A secondary state without a primary one warns the user and cancels the run.
            If strStati_Lavor.Length > 0 And strStati_Anad.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Scegliere lo stato dell'anagrafica oppure reimpostaore al passo iniziale"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Throw New OperationCanceledException()
            End If
            Dim sQueryReturn As String
            ' With no primary state the whole clause is empty.
            If strStati_Anad.Length > 0 Then
                sQueryReturn = " per Anagrafiche con oggetto in condizione: " & strStati_Anad _
                & IIf(PrimarySortCheck.Checked, " compresi ", " non compresi ")
            Else
                Return String.Empty
            End If
            If strStati_Lavor.Length > 0 Then
                sQueryReturn += ", per prodotti delle lavorazioni con stato: " _
                & strStati_Lavor _
                & IIf(SecondarySortCheck.Checked, " compresi ", " non compresi ")
            End If
            Return sQueryReturn
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps the translated "Aperto" or "Chiuso" to a plural form; any other value, including the
    ''' empty value IN_prov sets, gives an empty string.
    ''' </summary>
    Private Function IN_statoSeparato(ddl As DevExpress.XtraEditors.ComboBoxEdit) As String
        Select Case ddl.EditValue
            Case TranslationModule.Translate("Aperto")
                Return "aperti"
            Case TranslationModule.Translate("Chiuso")
                Return "chiusi"
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region

#Region "Eventi maschera"
    Private Sub PageSelector_EditValueChanged(sender As Object, e As EventArgs) Handles PageSelector.EditValueChanged
        Try
            'conteggio
            Dim iCount As Integer
            If PageSelector.EditValue = String.Empty Then
                iCount = 0
            Else
                ' For example, an edit value of "a, b, c" splits into 3 entries.
                iCount = PageSelector.EditValue.ToString.Split(","c).Length
            End If
            MyControlParam = iCount
            SelectedCountLabel.Text = String.Format("{0} (n°{1} stati)", TranslationModule.Translate("Stati:"), iCount)
            PageSelector.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' For example, 5 items and 5 checked entries return True, which drops the state filter from
    ''' every generated text.
    ''' </summary>
    Private Function IN_bTuttiStati() As Boolean
        If PageSelector.Properties.Items.Count = MyControlParam Then
            Return True
        Else
            Return False
        End If
    End Function


    Private Sub ViewButton_Click(sender As Object, e As EventArgs) Handles ViewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            'controllo su eventuali campi non popolati
            If PageSelector.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Scegliere uno o più stati!"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            'variabile query x stampa riepilogativo
            DataAccess.ControlTypeName = IN_query()
            '
            Dim ff As New List(Of String)
            ff.Add("stato")
            '
            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then
                Dim stampa As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Riepilogo Allegati"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, ff, Nothing, Nothing)
                Me.AddOwnedForm(stampa)
                stampa.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Both checks refresh their labels through UpdateCheckLabel whenever their value changes.
    ''' </summary>
    Private Sub PrimarySortCheck_EditValueChanged(sender As Object, e As EventArgs) Handles PrimarySortCheck.EditValueChanged
        Call AppHelper.UpdateCheckLabel(PrimarySortCheck)
    End Sub
    Private Sub SecondarySortCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondarySortCheck.EditValueChanged
        Call AppHelper.UpdateCheckLabel(SecondarySortCheck)
    End Sub
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        IN_prov()
    End Sub
#End Region
    Private Sub SettingsButton_Click(sender As Object, e As EventArgs) Handles SettingsButton.Click
        ' The dialog receives the PageSelector control itself; after it closes it is removed from
        ' the owned forms and disposed.
        Dim selezionaPagine As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, PageSelector, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty)
        Me.AddOwnedForm(selezionaPagine)
        selezionaPagine.ShowDialog()
        Me.RemoveOwnedForm(selezionaPagine)
        selezionaPagine.Dispose()
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        ' The chosen .repx path replaces SearchEdit's text, which PreviewButton_Click later loads
        ' as the layout.
        SearchEdit.Text = AppHelper.BrowseForFilteredFile("Report", SearchEdit.Text, False, "Report|*.repx", String.Empty)
    End Sub

End Class
