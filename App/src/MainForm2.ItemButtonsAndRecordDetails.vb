' Builds rows of selectable buttons on the main form from database queries and loads the detail
' fields of the chosen record. Each list handler picks the panel for the current _viewMode and
' empties it, or rebuilds it in mode 7. It then runs a query through SqlClient when
' DataAccess.IsDirty is set, or through OleDb otherwise, and adds one button per row with a click
' handler attached. Those click handlers read the clicked button's Tag as the chosen value and
' store it in ProcessingState.PrimaryRecord, the registry or the items grid. They then show the
' results page again, which the list handlers hid in mode 7; _showListDialog and _showAgeDialog
' can switch some lists to a SettingsGridForm dialog instead.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' When True, OnRefreshListClick and OnAddItemClick open a SettingsGridForm dialog instead of
    ''' filling the button panel, and their Finally blocks then leave the results page alone.
    ''' </summary>
    Private _showListDialog As Boolean
    ''' <summary>
    ''' Same switch for OnExportClick: True opens the age-category dialog instead of building age
    ''' buttons in the panel.
    ''' </summary>
    Private _showAgeDialog As Boolean
    ''' <summary>
    ''' Button size and spacing passed to every ProcessingState.AddButton call in this file, so all
    ''' generated buttons share one layout.
    ''' </summary>
    Public ButtonHeight As Integer
    Public ButtonSpacing As Integer
    Public ButtonWidth As Integer
    ''' <summary>
    ''' Selects which extra filter, colva_adult or col_varste_pedi, is appended to the col_varste
    ''' queries in OnExportClick.
    ''' </summary>
    Public AdultCategories As Boolean
    ''' <summary>
    ''' Filled from the first row read by LoadRecordDetails and reset to empty when the record has
    ''' no rows.
    ''' </summary>
    Private _recordName As String
    Private _packageName As String
    Private _notes As String
    Private _description As String
    ''' <summary>
    ''' Set from ColorCode after LoadRecordDetails reads a row. Codes 1, 2 and 3 map to the three
    ''' fixed labels, any other code keeps the previous text, and an unexpected error in
    ''' LoadRecordDetails forces "FULL EXT SF".
    ''' </summary>
    Private _contractType As String
    ''' <summary>
    ''' Row count of the detail query, taken from the netot window column. It is reset to 0 at the
    ''' start of each LoadRecordDetails, so an empty or failed load leaves 0.
    ''' </summary>
    Private _totalCount As Integer
    ''' <summary>
    ''' Together with the refreshTotals argument, decides whether LoadRecordDetails calls
    ''' ShowTotalLine in its Finally block.
    ''' </summary>
    Public AutoShowTotals As Boolean
    Private _secondAmount As Decimal
    ''' <summary>
    ''' Optional button whose text mirrors the current user: LoadRecordDetails writes the nrab
    ''' column into it and OnPickItemClick copies the picked button's caption; every write checks
    ''' for Nothing first.
    ''' </summary>
    Public UserButton As SimpleButton

    ''' <summary>
    ''' Handles a click on a record button. The Tag becomes PrimaryRecord.SelectedItemId and
    ''' LoadRecord is called with (True, False); the modal dialog follows unless
    ''' PrimaryRecord.SkipDialog is set after loading.
    ''' </summary>
    Private Sub OnPrimaryButtonClick(sender As Object, e As EventArgs)
        Try
            Dim button As SimpleButton
            ' The cast assumes the event came from a SimpleButton whose Tag converts to Integer.
            ' Either failure lands in the Catch and is shown as a 10-second timed alert.
            button = CType(sender, SimpleButton)
            ProcessingState.PrimaryRecord.SelectedItemId = CInt(button.Tag)
            LoadRecord(True, False)
            If Not ProcessingState.PrimaryRecord.SkipDialog Then ShowModalDialog()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not loading failed. In mode 7 the results page, hidden while the
            ' button list was shown, comes back; the status text refreshes and focus returns to
            ' the search box.
            If _viewMode = 7 Then SetResultsPageVisible(True)
            UpdateStatusText2()
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the list of user buttons for the current PrimaryRecord.RecordId, either as a dialog
    ''' or as buttons in the mode panel wired to OnPickItemClick.
    ''' </summary>
    Private Sub OnRefreshListClick(sender As Object, e As EventArgs)
        Try
            If _showListDialog Then
                ' A new SettingsGridForm is created only when ActivateOwnedForm returns False.
                ' AddOwnedForm makes it an owned window, so it minimizes and closes together with
                ' this form.
                If Not FormLauncher.ActivateOwnedForm(Me, RoPrefix) Then
                    DataAccess.ControlTypeName = RoPrefix & ProcessingState.PrimaryRecord.RecordId & " '"
                    Dim form As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate(CaretPrefix), 840, 500, "Abonamentul Client", String.Empty, True, True, True, CType(sender, SimpleButton), "Select", 23)
                    AddOwnedForm(form)
                    form.Show()
                End If
            Else
                ' The panel is chosen by the current view mode. Mode 7 rebuilds its buttons
                ' through RebuildButtons2, while every other mode removes the old buttons so the
                ' query results replace them.
                _buttonPanel = GetPanelByMode(CByte(_viewMode))
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    _buttonPanel.SuspendLayout()
                    _buttonPanel.Controls.Clear()
                    _buttonPanel.ResumeLayout()
                End If

                ' The wait form is shown only on the panel path; the dialog branch above never
                ' opens it.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' Errors inside this block are passed on once the wait form is closed, so the outer
                ' message box reports them.
                Try
                    ' The query text is stored in the shared DataAccess.ControlTypeName and rows
                    ' are filtered by the current record id, so PrimaryRecord.RecordId must
                    ' already be set when this runs.
                    DataAccess.ControlTypeName = "Select ano.id,anl.nume as NumeAnaf,anl.cantitate AS Cantitate,anl.cantitate2 AS Cantitate2,anl.simbol,colva.id as id_categorie,colva.Nume as DenumireCategorie,anl.id as idAbo,anl.Observ as Observatii From " & DataAccess.DefaultBackgroundPath & "." & DataAccess.DefaultBackgroundPath & "abo_nomcos_contracte ano Inner join " & DataAccess.DefaultBackgroundPath & "." & DataAccess.DefaultBackgroundPath & " " & DataAccess.BuildQualifiedPath("ana_nom_anal_pachet anl On ano.id_anl=anl.Id", "anl") & " " & DataAccess.DefaultBackgroundPath & "." & DataAccess.DefaultBackgroundPath & " " & DataAccess.BuildQualifiedPath("Inner Join col_varste colva On anl.id_colva=colva.id", "anl") & " Where ano.id_tip_anx=21 and id_aba=" & ProcessingState.PrimaryRecord.RecordId & " '"

                    ' IsDirty picks the provider. True runs the query with SqlClient on
                    ' DataAccess.ConnectionString; False runs the same text through OleDb on
                    ' DataAccess2.ConnectionString. Both branches must stay in step when the
                    ' button logic changes.
                    If DataAccess.IsDirty Then
                        Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                            If reader.HasRows Then
                                _buttonPanel.SuspendLayout()
                                Do While reader.Read
                                    ' Column 1 and the column keyed by CaretPrefix are handed to
                                    ' AddButton. OnPickItemClick later converts the button's Tag
                                    ' with CInt, so the value placed in Tag must be an integer.
                                    ' Layout is suspended around the loop so the panel lays out
                                    ' once rather than once per button.
                                    ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnPickItemClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                                Loop
                                _buttonPanel.ResumeLayout()
                            End If
                        Finally
                            ' Closing in Finally releases the reader even if AddButton throws
                            ' partway through; buttons already added stay in the panel.
                            reader.Close()
                        End Try
                        reader = Nothing
                    Else
                        Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                            If reader.HasRows Then
                                _buttonPanel.SuspendLayout()
                                Do While reader.Read
                                    ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnPickItemClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                                Loop
                                _buttonPanel.ResumeLayout()
                            End If
                        Finally
                            reader.Close()
                        End Try
                        reader = Nothing
                    End If

                Finally
                    SplashScreenManager.CloseForm(False)
                End Try

            End If
        Catch ex As Exception
            XtraMessageBox.Show("Eroare la executarea query-ului  !" & vbCrLf & ex.Message.ToString, TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Hides the results page in mode 7 only when buttons were built in the panel; the pick
            ' handlers show it again after a choice.
            If _viewMode = 7 And Not _showListDialog Then
                SetResultsPageVisible(False)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists products that have package rows, either as a price-detail dialog or as buttons wired
    ''' to OnSelectItemByIdClick. The button list is capped at PaddingValue entries when that value
    ''' is positive.
    ''' </summary>
    Private Sub OnAddItemClick(sender As Object, e As EventArgs)
        Try
            If _showListDialog Then
                If Not FormLauncher.ActivateOwnedForm(Me, RoPrefix) Then

                    ' Each display column goes through MainMenuHelper.BuildDisplayText with its
                    ' own feature flag. The price columns are scaled by package quantity over
                    ' product quantity and rounded up with CEILING.
                    DataAccess.ControlTypeName = "Select " & MainMenuHelper.BuildDisplayText("ana.denumire", "Denumire", MainMenuHelper.FeatureOneEnabled, String.Empty) & "," & MainMenuHelper.BuildDisplayText("CEILING((anl.cantitate/ana.Cantitate)*anc.Pret)", "Pret", MainMenuHelper.FeatureSevenEnabled, String.Empty) & "," & MainMenuHelper.BuildDisplayText("CEILING((anl.cantitate2/ana.Cantitate)*anc.Pret2)", "Pret2", MainMenuHelper.FeatureThreeEnabled, String.Empty) & ", " & MainMenuHelper.BuildDisplayText("vfc2.Valoare_Factura_TVA", "Vfc2", MainMenuHelper.FeatureThreeEnabled, String.Empty) & " From ana_nom_anal_pachet anl Inner Join ana_nomen ana On anl.id_anal=ana.Id Where anl.id_lm=21 " & DataAccess.AppDataFolderName & " Order By ana.denumire"
                    Dim form As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate("Detalii Pachete Penetrante (Ecograf CF Neg V. - 720) "), 840, 500, "Pachete Penetrante", String.Empty, True, True, True, CType(sender, SimpleButton), "Select", 2)
                    AddOwnedForm(form)
                    form.Show()
                End If
            Else
                _buttonPanel = GetPanelByMode(CByte(_viewMode))
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    _buttonPanel.SuspendLayout()
                    _buttonPanel.Controls.Clear()
                    _buttonPanel.ResumeLayout()
                End If

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                Try
                    Dim total As Integer = 0
                    ' The count runs only when a limit is in force, so with PaddingValue at 0 no
                    ' extra query is made and total stays 0.
                    If PaddingValue > 0 Then
                        total = DataAccess2.ExecuteScalarInt("Select count(*) from ana_nomen ana Where is_active=1 And categ_ana='Rom' And Exists(Select 1 From ana_nom_anal_pachet anl Where anl.id_anal=ana.Id AND id_anal IS NOT NULL) " & DataAccess.AppDataFolderName)
                    End If
                    ' Uses the same filter as the count query, so both agree on which products
                    ' qualify; "Top n" is inserted only for a positive PaddingValue.
                    DataAccess.ControlTypeName = "Select" & If(PaddingValue = 0, String.Empty, " Top " & CStr(PaddingValue)) & " ana.Id, " & MainMenuHelper.BuildDisplayText("ana.denumire", "Denumire", MainMenuHelper.FeatureOneEnabled, String.Empty) & " from ana_nomen ana Where is_active=1 And categ_ana='Rom' And Exists(Select 1 From ana_nom_anal_pachet anl Where anl.id_anal=ana.Id AND id_anal IS NOT NULL) " & DataAccess.AppDataFolderName & " Order By ana.denumire"

                    If DataAccess.IsDirty Then
                        Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                            If reader.HasRows Then
                                _buttonPanel.SuspendLayout()
                                Do While reader.Read
                                    ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnSelectItemByIdClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                                Loop
                                _buttonPanel.ResumeLayout()
                            End If
                        Finally
                            reader.Close()
                        End Try
                        reader = Nothing
                    Else
                        Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                            If reader.HasRows Then
                                _buttonPanel.SuspendLayout()
                                Do While reader.Read
                                    ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnSelectItemByIdClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                                Loop
                                _buttonPanel.ResumeLayout()
                            End If
                        Finally
                            reader.Close()
                        End Try
                        reader = Nothing
                    End If
                    ' Example: with PaddingValue 50 and 120 matching products, the alert reads 50
                    ' of 120. With 30 products, or with PaddingValue 0, no alert appears.
                    If total > PaddingValue And PaddingValue > 0 Then
                        GridHelper.ShowAlertIfOptionEnabled(String.Format(TranslationModule.Translate("Prezentate {0} produse din totalul de {1} produse."), PaddingValue, total), 15000)
                    End If
                Finally
                    SplashScreenManager.CloseForm(False)
                End Try

            End If
        Catch ex As Exception
            XtraMessageBox.Show("Eroare la executarea query-ului  !" & vbCrLf & ex.Message.ToString, TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If _viewMode = 7 And Not _showListDialog Then
                SetResultsPageVisible(False)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first row of details for recordId into form fields, labels and
    ''' ProcessingState.PrimaryRecord. It can also set the campaign and redraw the totals line.
    ''' </summary>
    Public Sub LoadRecordDetails(recordId As Integer, ByVal refreshTotals As Boolean, loadCampaign As Boolean)
        Try
            Dim campaignId As Integer = 0
            _totalCount = 0
            ' Count(*) over () returns the full row count on every row, so the single row read
            ' below still yields the total in netot. The text is kept in CachedText.
            CachedText = "Select" & DataAccess.BuildQualifiedPath(" Count(*) over () as netot, pfp.pachet2", "anl") & " as pachet2, " & MainMenuHelper.BuildDisplayText("ana.denumire", "nume", MainMenuHelper.FeatureOneEnabled, String.Empty) & ", " & DataAccess.BuildQualifiedPath("anl.Observ", "pfp") & " as observatii, " & DataAccess.BuildQualifiedPath("tip.id_tip_contract", "pfp") & " as id_tip_contract, " & DataAccess.BuildQualifiedPath("pfp.bani", "pfp") & " as bani, " & DataAccess.BuildQualifiedPath("Convert(bit,scut_acre_acute)", "pfp") & " as scutB, " & DataAccess.BuildQualifiedPath("Convert(bit,In_val)", "anl") & " as scutH, " & DataAccess.BuildQualifiedPath("pfp.vgrp", "pfp") & " as vgrp, " & DataAccess.BuildQualifiedPath("pfp.bani2", "pfp") & " as bani2, " & DataAccess.BuildQualifiedPath("itc.id_ctr", "pfp") & " as id_ctr, " & DataAccess.BuildQualifiedPath("anl.gr", "pfp") & " as gr, " & DataAccess.BuildQualifiedPath("itc.utilizator", "pfp") & " as utilizator, " & DataAccess.BuildQualifiedPath("itc.id_utr", "anl") & " as id_utr, anx.nrab FROM ana_nom_anal_pachet anl inner join abo_nomcos_contracte anx on anx.id_anl=anl.Id left join ana_nomen ana on anx.ID_ANA=ana.Id INNER JOIN tip_anx_matrice tip ON anx.id_tip_anx=tip.id Left Join pachet_full_price(getdate()) pfp on pfp.id=anx.id_anl Left Join item_contract itc on itc.id_acn=anx.id_ACN Where(1 = 1) ANd Anx.id_tip_anx=21 ANd Anx.id_aba=" & recordId.ToString & " '"

            ' Same provider choice as the list handlers; the two branches differ only in reader
            ' type and must stay in step.
            If DataAccess.IsDirty Then
                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, CachedText, True)
                If reader.HasRows Then

                    ' Only the first row is read; the other rows matter only through the netot
                    ' count.
                    reader.Read()
                    ' Fields are assigned in order. If a conversion fails, for example CInt on a
                    ' DBNull id_ctr, the fields before it keep their new values and the rest keep
                    ' their old ones. The Catch then resets only CountFinal, UserId and the user
                    ' button and shows an alert.
                    Try
                        _packageName = CStr(reader("pachet2"))
                        _recordName = CStr(reader("nume"))
                        _notes = CStr(reader("observatii"))
                        ColorCode = CByte(reader("id_tip_contract"))
                        DefaultAmount2 = CDec(reader("bani"))
                        HasSelection = CBool(reader("scutB"))
                        IsFlagged = CBool(reader("scutH"))
                        RowLimit = CInt(reader("vgrp"))
                        _secondAmount = CDec(reader("bani2"))
                        campaignId = CInt(reader("id_ctr"))
                        _totalCount = CInt(reader("netot"))
                        ' A DBNull gr becomes an empty string through ToString, giving 0, and "12"
                        ' parses to 12. Non-numeric text throws and falls into the Catch, which
                        ' also sets 0.
                        If reader("gr").ToString.Length = 0 Then
                            CountFinal = 0
                        Else
                            CountFinal = Integer.Parse(CStr(reader("gr")))
                        End If

                        PathEdit.EditValue = reader("utilizator")
                        ProcessingState.PrimaryRecord.UserId = CInt(reader("id_utr"))
                        ' A zero user id is treated as missing and the operator is asked to add
                        ' one, but loading continues.
                        If ProcessingState.PrimaryRecord.UserId = 0 Then
                            XtraMessageBox.Show(TranslationModule.Translate("Va rugam adaugati utilizator !"), TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        If UserButton IsNot Nothing Then UserButton.Text = CStr(reader("nrab"))
                    Catch
                        CountFinal = 0
                        ProcessingState.PrimaryRecord.UserId = 0
                        If UserButton IsNot Nothing Then UserButton.Text = String.Empty
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Eroare in structura create abonaent !"), 10000)
                    End Try
                Else
                    ' With no rows, the fields are cleared, IsFlagged is set to True and the
                    ' method returns early. This skips UpdateStatusText, the contract type and the
                    ' campaign, but the Finally still runs, so totals can still be redrawn.
                    _packageName = String.Empty
                    _recordName = String.Empty
                    ColorCode = 0
                    DefaultAmount2 = 0
                    HasSelection = False
                    IsFlagged = True
                    RowLimit = 0
                    _secondAmount = 0
                    ProcessingState.PrimaryRecord.UserId = 0
                    CountFinal = 0
                    XtraMessageBox.Show(TranslationModule.Translate("Nu exista abonament parinte !"), TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    reader.Close()
                    Return
                End If
                reader.Close()
                reader = Nothing
            Else
                Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, CachedText, True)
                If oleReader.HasRows Then

                    oleReader.Read()
                    Try
                        _packageName = CStr(oleReader("pachet2"))
                        _recordName = CStr(oleReader("nume"))
                        _notes = CStr(oleReader("observatii"))
                        ColorCode = CByte(oleReader("id_tip_contract"))
                        DefaultAmount2 = CDec(oleReader("bani"))
                        HasSelection = CBool(oleReader("scutB"))
                        IsFlagged = CBool(oleReader("scutH"))
                        RowLimit = CInt(oleReader("vgrp"))
                        _secondAmount = CDec(oleReader("bani2"))
                        campaignId = CInt(oleReader("id_ctr"))
                        _totalCount = CInt(oleReader("netot"))
                        If oleReader("gr").ToString.Length = 0 Then
                            CountFinal = 0
                        Else
                            CountFinal = Integer.Parse(CStr(oleReader("gr")))
                        End If

                        PathEdit.EditValue = oleReader("utilizator")
                        ProcessingState.PrimaryRecord.UserId = CInt(oleReader("id_utr"))
                        If ProcessingState.PrimaryRecord.UserId = 0 Then
                            XtraMessageBox.Show(TranslationModule.Translate("Va rugam adaugati utilizator !"), TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        If UserButton IsNot Nothing Then UserButton.Text = CStr(oleReader("nrab"))
                    Catch
                        CountFinal = 0
                        ProcessingState.PrimaryRecord.UserId = 0
                        If UserButton IsNot Nothing Then UserButton.Text = String.Empty
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Eroare in structura create abonaent !"), 10000)
                    End Try

                Else
                    _packageName = String.Empty
                    _recordName = String.Empty
                    ColorCode = 0
                    DefaultAmount2 = 0
                    HasSelection = False
                    IsFlagged = True
                    RowLimit = 0
                    _secondAmount = 0
                    ProcessingState.PrimaryRecord.UserId = 0
                    CountFinal = 0
                    XtraMessageBox.Show(TranslationModule.Translate("Nu exista abonament parinte !"), TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    oleReader.Close()
                    Return
                End If
                oleReader.Close()
                oleReader = Nothing
            End If

            ' Reached only after a row was read, including when the inner Catch handled a
            ' conversion error.
            UpdateStatusText()
            If ColorCode = 1 Then
                _contractType = "FULL EXT SF"
            ElseIf ColorCode = 2 Then
                _contractType = "FULL INT SF"
            ElseIf ColorCode = 3 Then
                _contractType = "DIV SF"
            End If
            ' With a campaign id above 0, the label text comes from a scalar lookup. Otherwise the
            ' primary record inherits SecondaryRecord.CampaignId and the label shows _description.
            ' campaignId stays 0 when the read failed before id_ctr.
            If loadCampaign Then
                If campaignId > 0 Then
                    ProcessingState.PrimaryRecord.CampaignId = campaignId
                    CampaignLabel.Text = DataAccess2.ExecuteScalarString("CAMPANIE: " & CStr(ProcessingState.PrimaryRecord.CampaignId) & " '")
                Else
                    ProcessingState.PrimaryRecord.CampaignId = ProcessingState.SecondaryRecord.CampaignId
                    CampaignLabel.Text = _description
                End If
            End If
        Catch ex As Exception
            ' Any error not handled by the inner Catch falls back to the first contract type and a
            ' 10-second alert.
            _contractType = "FULL EXT SF"
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Eroare la aducerea informatiilor despre abonament"), 10000)
        Finally
            ' Runs on every exit path, including the no-rows Return and the error path.
            If AutoShowTotals And refreshTotals Then
                ShowTotalLine()
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Picks a product: the button's Tag becomes PrimaryRecord.RecordId and LoadRecordDetails runs
    ''' with totals refresh and campaign loading both on. Errors are dropped; the Finally still
    ''' restores the results page, status text and search focus.
    ''' </summary>
    Private Sub OnSelectItemByIdClick(sender As Object, e As EventArgs)
        Try
            Dim button As SimpleButton = CType(sender, SimpleButton)
            ProcessingState.PrimaryRecord.RecordId = CInt(button.Tag)
            LoadRecordDetails(ProcessingState.PrimaryRecord.RecordId, True, True)
        Catch
        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            UpdateStatusText2()
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Picks a user from the buttons built by OnRefreshListClick. The Tag becomes
    ''' PrimaryRecord.UserId and the caption is copied to UserButton; the record is not reloaded.
    ''' </summary>
    Private Sub OnPickItemClick(sender As Object, e As EventArgs)
        Try
            Dim button As SimpleButton = CType(sender, SimpleButton)
            ProcessingState.PrimaryRecord.UserId = CInt(button.Tag)
            If UserButton IsNot Nothing Then UserButton.Text = button.Text
        Catch

        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            UpdateStatusText2()
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Lists age categories from col_varste, excluding Id 1 and filtered by AdultCategories, as a
    ''' dialog or as buttons wired to OnSaveViewModeClick. Unlike the other list handlers, no wait
    ''' form is shown.
    ''' </summary>
    Private Sub OnExportClick(sender As Object, e As EventArgs)
        Try
            If _showAgeDialog Then
                If Not FormLauncher.ActivateOwnedForm(Me, RoPrefix) Then
                    ' The dialog query orders by Id and appends DataAccess.AppDataFolderName. The
                    ' panel query below orders by Nume without it, so the two views can differ in
                    ' order and rows.
                    DataAccess.ControlTypeName = "Select*From col_varste where Id<>1 " & IIf(AdultCategories, colva_adult, col_varste_pedi) & " " & DataAccess.AppDataFolderName & " Order By Id"
                    Dim form As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate("Alegere varsta"), 500, 400, "Categoria Varsta", String.Empty, True, True, True, CType(sender, SimpleButton), "Select", 3)
                    AddOwnedForm(form)
                    form.Show()
                End If
            Else
                _buttonPanel = GetPanelByMode(CByte(_viewMode))
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    _buttonPanel.SuspendLayout()
                    _buttonPanel.Controls.Clear()
                    _buttonPanel.ResumeLayout()
                End If

                DataAccess.ControlTypeName = "Select*From col_varste where Id<>1 " & IIf(AdultCategories, colva_adult, col_varste_pedi) & " Order By Nume"
                If DataAccess.IsDirty Then
                    Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If reader.HasRows Then
                            _buttonPanel.SuspendLayout()
                            Do While reader.Read
                                ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnSaveViewModeClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                            Loop
                            _buttonPanel.ResumeLayout()
                        End If
                    Finally
                        reader.Close()
                    End Try
                    reader = Nothing
                Else
                    Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If reader.HasRows Then
                            _buttonPanel.SuspendLayout()
                            Do While reader.Read
                                ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnSaveViewModeClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                            Loop
                            _buttonPanel.ResumeLayout()
                        End If
                    Finally
                        reader.Close()
                    End Try
                    reader = Nothing
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Eroare la executarea query-ului  !" & vbCrLf & ex.Message.ToString, TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If _viewMode = 7 And Not _showAgeDialog Then
                SetResultsPageVisible(False)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores the picked button's Tag as PrimaryRecord.DisplayMode and writes it as a DWORD to the
    ''' ddlt value under DataAccess.SettingsKey, so the choice persists in the registry between
    ''' runs. Errors are swallowed.
    ''' </summary>
    Private Sub OnSaveViewModeClick(sender As Object, e As EventArgs)
        Try
            Dim button As SimpleButton = CType(sender, SimpleButton)
            ProcessingState.PrimaryRecord.DisplayMode = CInt(button.Tag)
            DataAccess.SettingsKey.SetValue(ddlt, ProcessingState.PrimaryRecord.DisplayMode, RegistryValueKind.DWord)
        Catch

        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            UpdateStatusText2()
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the panel with one button per colectiv row, wired to OnApplyTagToCellClick. There is
    ''' no dialog variant, so in mode 7 the results page is always hidden afterward.
    ''' </summary>
    Private Sub LoadAllItems(sender As Object, e As EventArgs)
        Try
            _buttonPanel = GetPanelByMode(CByte(_viewMode))
            If _viewMode = 7 Then
                RebuildButtons2()
            Else
                _buttonPanel.SuspendLayout()
                _buttonPanel.Controls.Clear()
                _buttonPanel.ResumeLayout()
            End If

            DataAccess.ControlTypeName = "select*from colectiv"
            If DataAccess.IsDirty Then
                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If reader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        Do While reader.Read
                            ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnApplyTagToCellClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        Loop
                        _buttonPanel.ResumeLayout()
                    End If
                Finally
                    reader.Close()
                End Try
                reader = Nothing
            Else
                Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If reader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        Do While reader.Read
                            ProcessingState.AddButton(_buttonPanel, CStr(reader(1)), CStr(reader(CaretPrefix)), ButtonWidth, ButtonHeight, ButtonSpacing, New EventHandler(AddressOf OnApplyTagToCellClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        Loop
                        _buttonPanel.ResumeLayout()
                    End If
                Finally
                    reader.Close()
                End Try
                reader = Nothing
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Eroare la executarea query-ului  !" & vbCrLf & ex.Message.ToString, TranslationModule.Translate(cNumeProgram), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If _viewMode = 7 Then SetResultsPageVisible(False)
        End Try
    End Sub

    ''' <summary>
    ''' Tag is written into the utilizatoruser_id column of the focused row of ItemsGridView.
    ''' </summary>
    Private Sub OnApplyTagToCellClick(sender As Object, e As EventArgs)
        Try
            Dim button As SimpleButton = CType(sender, SimpleButton)
            ' Writes to whichever row has focus at click time, finding the column by name; any
            ' failure is swallowed by the empty Catch.
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("utilizatoruser_id"), button.Tag)
        Catch
        Finally
            ' Unlike the other pick handlers, UpdateStatusText2 is not called here; only the
            ' results page and search focus are restored.
            If _viewMode = 7 Then SetResultsPageVisible(True)
            SearchEdit.Select()
        End Try
    End Sub


End Class
