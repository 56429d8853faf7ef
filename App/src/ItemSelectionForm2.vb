' Fills button panels from payment-code and category queries, lets the user append codes to a text
' field while adding to a commission, then writes both into the focused row of the main grid. Load
' registers the form, positions it and calls LoadItems, whose Finally block captures the row's
' current text and Provvigione as the baseline. ResetButton restores that baseline and OkButton
' compares against it. Every query text goes through the shared DataAccess.ControlTypeName and
' runs on a SqlDataReader when DataAccess.IsDirty is true, otherwise on an OleDbDataReader from
' DataAccess2. The checked category button supplies the description and multiplier that
' AddSelection uses. F9 saves the layout to an XML file and to the MainForm2 slot read on the next
' open.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' Dialog that builds a payment-code text and a commission for the focused row of the grid in
''' ServiceRegistry.GetMainForm2().MainView. TopPanel lists all codes, SidePanel the codes not linked
''' to typeId, NotePanel the codes linked to ProductId, and CategoryPanel the categories. Nothing
''' reaches the grid until OkButton is clicked.
''' </summary>
Public NotInheritable Class ItemSelectionForm2

    ''' <summary>
    ''' Sizing, font and style values from the constructor, passed unchanged to every AddButton and
    ''' AddCheckButtonWithText call in LoadItems.
    ''' </summary>
    Private buttonWidth As Integer
    Private buttonHeight As Integer
    Private buttonFontSize As Integer
    Private spareValue As Integer
    Private buttonStyle1 As String
    Private buttonStyle2 As String
    Private buttonStyle3 As String
    Private buttonStyle4 As String
    Private buttonFlag As Boolean
    ''' <summary>
    ''' Text of the focused row's Codice or Nota cell, captured at the end of LoadItems; ResetButton
    ''' puts it back into StatusEdit.
    ''' </summary>
    Private originalText As String
    ''' <summary>
    ''' Provvigione of the focused row at load time, or 0 when the cell is DBNull; OkButton writes
    ''' Provvigione only if currentCommission ends up different.
    ''' </summary>
    Private originalCommission As Decimal = 0
    ''' <summary>
    ''' Running commission: starts equal to originalCommission and grows by percentage times
    ''' multiplier on each AddSelection.
    ''' </summary>
    Private currentCommission As Decimal
    ''' <summary>
    ''' 0 when ProductId is 0, otherwise a scalar read from FVS_Struttura_Catalogo; it filters
    ''' SidePanel and picks the Codice shown in SideGroup's caption.
    ''' </summary>
    Private typeId As Integer
    ''' <summary>
    ''' Read by LoadItems each time it runs, so setting it and calling LoadItems again rebuilds the
    ''' panels for another product.
    ''' </summary>
    Public ProductId As Integer

    ''' <summary>
    ''' Only stores the arguments; no query runs until Load calls LoadItems.
    ''' </summary>
    Public Sub New(width As Integer, height As Integer, fontSize As Integer, flag As Boolean, style1 As String, style2 As String, style3 As String, style4 As String, product As Integer)

        InitializeComponent()

        buttonWidth = width
        buttonHeight = height
        buttonFontSize = fontSize
        buttonFlag = flag
        buttonStyle1 = style1
        buttonStyle2 = style2
        buttonStyle3 = style3
        buttonStyle4 = style4
        ProductId = product

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click

        Close()

    End Sub

    ''' <summary>
    ''' Clears the ItemSelectionForm2 slot, which Load set to this form, so the registry no longer holds the closed
    ''' dialog.
    ''' </summary>
    Private Sub ItemSelectionForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Bounds are saved before the registry slot is cleared.
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetItemSelectionForm2(Nothing)

    End Sub

    ''' <summary>
    ''' The initial bounds come from the Selection* values in the MainForm2 slot, which SaveLayout also
    ''' updates; TranslateForm runs in Finally, so captions are translated even when loading fails.
    ''' </summary>
    Private Sub ItemSelectionForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' LoadItems catches its own query errors, so this Catch mostly covers registration and
        ' positioning.
        Try

            '---------------
            '<PERSONALIZZATO>
            '---------------

            ServiceRegistry.SetItemSelectionForm2(Me)

            ' imposta posizione e dimensioni
            Location = New Point(ServiceRegistry.GetMainForm2().SelectionLeft, ServiceRegistry.GetMainForm2().SelectionTop)
            ' Width and height come from the MainForm2 slot; LoadItems later also calls
            ' RestoreFormBounds with 720 and 580.
            Size = New Point(ServiceRegistry.GetMainForm2().SelectionWidth, ServiceRegistry.GetMainForm2().SelectionHeight)

            LoadItems()

            '---------------
            '</PERSONALIZZATO>
            '---------------

        Catch ex As Exception

            ' Shows the raw exception message under a translated "Errore" caption.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)


        Finally

            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Public and self-contained: each panel is cleared before it is refilled, so calling it again
    ''' rebuilds the panels without duplicate buttons.
    ''' </summary>
    Public Sub LoadItems()

        Try

            ' The splash form is closed in the outer Finally, so it does not stay up when a query
            ' throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            FormLauncher.RestoreFormBounds(Me, 720, 580)

            ' With no product, typeId 0 makes the SidePanel subquery filter on Tipo=0.
            If ProductId = 0 Then

                typeId = 0

            Else

                typeId = DataAccess2.ExecuteScalarInt("SELECT 1 FROM FVS_Struttura_Catalogo WHERE Prodotto=" + ProductId.ToString)
                ' The caption ends with the catalogue Codice of the row whose ID equals typeId.
                Me.SideGroup.Text = "Agg. &Codice [" + DataAccess2.ExecuteScalarString("SELECT Codice FROM CATALOGO WHERE ID=" + typeId.ToString)

            End If

            TopPanel.Controls.Clear()
            ' "WHERE 1=1" lets the optional " AND Attivo=1" be appended when ActiveOnly is set.
            ' Because ControlTypeName is shared, each block must assign it right before its reader
            ' runs.
            DataAccess.ControlTypeName = "SELECT * FROM " + DataAccess.BuildQualifiedPath("dbo", "Codici_Pagamento") + " WHERE 1=1" & IIf(ServiceRegistry.GetMainForm2().ActiveOnly, " AND Attivo=1", String.Empty)

            ' IsDirty picks the SqlClient path; the Else branch runs the same query through OleDb
            ' and builds identical buttons.
            If DataAccess.IsDirty Then

                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                If reader.HasRows Then

                    Do While reader.Read

                        ' Caption is Codice, CodeSeparator, rounded Percentuale and PercentSuffix.
                        ' For example "A1", "/", 7.25, precision 1 and "%" give "A1/7.2%", because
                        ' Math.Round rounds halves to even by default. Descrizione and
                        ' Abbreviazione go to AddButton as further texts.
                        ProcessingState.AddButton(Me.TopPanel, reader.Item("Codice") & ServiceRegistry.GetMainForm2().CodeSeparator & Math.Round(reader.Item("Percentuale"), FormLauncher.QuantityPrecision).ToString & ServiceRegistry.GetMainForm2().PercentSuffix, reader.Item("Descrizione"),
                                            buttonWidth, buttonHeight,
                                            buttonFontSize, AddressOf SelectionButton_Click, buttonFlag,
                                            buttonStyle1,
                                            buttonStyle2,
                                            buttonStyle3, reader.Item("Abbreviazione"), buttonStyle4, Nothing)

                    Loop

                End If

                ' Each reader is closed before the next query text is assigned and run.
                reader.Close()
                reader = Nothing

            Else

                ' OleDb counterpart of the block above, using DataAccess2's connection string.
                Dim oleReader As OleDbDataReader = (DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True))

                If oleReader.HasRows Then

                    Do While oleReader.Read

                        ProcessingState.AddButton(Me.TopPanel, oleReader.Item("Codice") & ServiceRegistry.GetMainForm2().CodeSeparator & Math.Round(oleReader.Item("Percentuale"), FormLauncher.QuantityPrecision).ToString & ServiceRegistry.GetMainForm2().PercentSuffix, oleReader.Item("Descrizione"),
                                            buttonWidth, buttonHeight,
                                            buttonFontSize, AddressOf SelectionButton_Click, buttonFlag,
                                            buttonStyle1,
                                            buttonStyle2,
                                            buttonStyle3, oleReader.Item("Abbreviazione"), buttonStyle4, Nothing)

                    Loop

                End If

                oleReader.Close()
                oleReader = Nothing

            End If

            SidePanel.Controls.Clear()
            ' SidePanel gets every code that has no FVS_Struttura_CodPat link with Tipo equal to
            ' typeId, still limited by ActiveOnly.
            DataAccess.ControlTypeName = "SELECT * FROM " + DataAccess.BuildQualifiedPath("dbo", "Codici_Pagamento") +
                    " WHERE 1=1 AND ID NOT IN (SELECT CodicePagamento FROM FVS_Struttura_CodPat WHERE Tipo=" + typeId.ToString + ")" &
                    IIf(ServiceRegistry.GetMainForm2().ActiveOnly, " AND Attivo=1", String.Empty)

            If DataAccess.IsDirty Then

                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                If reader.HasRows Then

                    Do While reader.Read

                        ProcessingState.AddButton(Me.SidePanel, reader.Item("Codice") & ServiceRegistry.GetMainForm2().CodeSeparator & Math.Round(reader.Item("Percentuale"), FormLauncher.QuantityPrecision).ToString & ServiceRegistry.GetMainForm2().PercentSuffix, reader.Item("Descrizione"),
                                            buttonWidth, buttonHeight,
                                            buttonFontSize, AddressOf SelectionButton_Click, buttonFlag,
                                            buttonStyle1,
                                            buttonStyle2,
                                            buttonStyle3, reader.Item("Abbreviazione"), buttonStyle4, Nothing)

                    Loop

                End If

                reader.Close()
                reader = Nothing

            Else

                Dim oleReader As OleDbDataReader = (DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True))

                If oleReader.HasRows Then

                    Do While oleReader.Read

                        ProcessingState.AddButton(Me.SidePanel, oleReader.Item("Codice") & ServiceRegistry.GetMainForm2().CodeSeparator & Math.Round(oleReader.Item("Percentuale"), FormLauncher.QuantityPrecision).ToString & ServiceRegistry.GetMainForm2().PercentSuffix, oleReader.Item("Descrizione"),
                                            buttonWidth, buttonHeight,
                                            buttonFontSize, AddressOf SelectionButton_Click, buttonFlag,
                                            buttonStyle1,
                                            buttonStyle2,
                                            buttonStyle3, oleReader.Item("Abbreviazione"), buttonStyle4, Nothing)

                    Loop

                End If

                oleReader.Close()
                oleReader = Nothing

            End If

            ' The empty Catch of this inner Try lets a failure in NotePanel or in the captions
            ' pass silently, so splitter and category setup still run.
            Try

                Me.NotePanel.Controls.Clear()
                ' Same link table as SidePanel, but here the match is on ID IN, with Tipo compared
                ' to ProductId.
                DataAccess.ControlTypeName = "SELECT * FROM " + DataAccess.BuildQualifiedPath("dbo", "Codici_Pagamento") +
                        " WHERE 1=1 AND ID IN (SELECT CodicePagamento FROM FVS_Struttura_CodPat WHERE Tipo=" + ProductId.ToString + ")" &
                        IIf(ServiceRegistry.GetMainForm2().ActiveOnly, " AND Attivo=1", String.Empty)

                If DataAccess.IsDirty Then

                    Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                    If reader.HasRows Then

                        Do While reader.Read

                            ' NotePanel buttons are wired to SelectedButton_Click, which looks
                            ' codes up by ID rather than by feinpt.
                            ProcessingState.AddButton(Me.NotePanel, reader.Item("Codice") & ServiceRegistry.GetMainForm2().CodeSeparator & Math.Round(reader.Item("Percentuale"), FormLauncher.QuantityPrecision).ToString & ServiceRegistry.GetMainForm2().PercentSuffix, reader.Item("Descrizione"),
                                                    buttonWidth, buttonHeight,
                                                    buttonFontSize, AddressOf SelectedButton_Click, buttonFlag,
                                                    buttonStyle1,
                                                    buttonStyle2,
                                                    buttonStyle3, reader.Item("Abbreviazione"), buttonStyle4, Nothing)

                        Loop

                    End If

                    reader.Close()
                    reader = Nothing

                Else

                    Dim oleReader As OleDbDataReader = (DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True))

                    If oleReader.HasRows Then

                        Do While oleReader.Read

                            ProcessingState.AddButton(Me.NotePanel, oleReader.Item("Codice") & ServiceRegistry.GetMainForm2().CodeSeparator & Math.Round(oleReader.Item("Percentuale"), FormLauncher.QuantityPrecision).ToString & ServiceRegistry.GetMainForm2().PercentSuffix, oleReader.Item("Descrizione"),
                                                    buttonWidth, buttonHeight,
                                                    buttonFontSize, AddressOf SelectedButton_Click, buttonFlag,
                                                    buttonStyle1,
                                                    buttonStyle2,
                                                    buttonStyle3, oleReader.Item("Abbreviazione"), buttonStyle4, Nothing)

                        Loop

                    End If

                    oleReader.Close()
                    oleReader = Nothing

                End If

                ' When the focused row has a Codice, it is appended after " - " to both the group
                ' caption and the form title.
                If ServiceRegistry.GetMainForm2().MainView.GetRowCellValue(ServiceRegistry.GetMainForm2().MainView.FocusedRowHandle, ServiceRegistry.GetMainForm2().MainView.Columns.Item("Codice")) Is DBNull.Value Then

                    NoteGroup.Text = TranslationModule.Translate("Codici di pagamento selezionati")
                    Me.Text = TranslationModule.Translate("Dati Codici di pagamento")

                Else

                    NoteGroup.Text = TranslationModule.Translate("Codici di pagamento selezionati") + " - " & ServiceRegistry.GetMainForm2().MainView.GetRowCellValue(ServiceRegistry.GetMainForm2().MainView.FocusedRowHandle, ServiceRegistry.GetMainForm2().MainView.Columns.Item("Codice"))
                    Me.Text = TranslationModule.Translate("Dati Codici di pagamento") + " - " & ServiceRegistry.GetMainForm2().MainView.GetRowCellValue(ServiceRegistry.GetMainForm2().MainView.FocusedRowHandle, ServiceRegistry.GetMainForm2().MainView.Columns.Item("Codice"))

                End If

            Catch

            End Try

            ' Splitter positions come from the MainForm2 slot, which SaveLayout updates.
            LeftSplit.SplitterPosition = ServiceRegistry.GetMainForm2().SelectionSplit1
            LowerSplit.SplitterPosition = ServiceRegistry.GetMainForm2().SelectionSplit2

            ' With no linked codes, only LeftSplit's second panel is shown.
            If NotePanel.Controls.Count = 0 Then

                LeftSplit.PanelVisibility = SplitPanelVisibility.Panel2

            Else

                LeftSplit.PanelVisibility = SplitPanelVisibility.Both

            End If

            ' Both lists non-empty: the splitter goes to half the current height, for example 400
            ' gives 200. When both are empty no branch runs and the visibility stays as it was.
            If TopPanel.Controls.Count > 0 And SidePanel.Controls.Count > 0 Then

                LowerSplit.SplitterPosition = Math.Round(LowerSplit.Size.Height / 2, 0)
                LowerSplit.PanelVisibility = SplitPanelVisibility.Both

            ElseIf (SidePanel.Controls.Count = 0 And TopPanel.Controls.Count > 0) Then

                ' Only TopPanel has buttons, so only the second panel is shown; the next branch is
                ' the mirror case.
                LowerSplit.PanelVisibility = SplitPanelVisibility.Panel2

            ElseIf (TopPanel.Controls.Count = 0 And SidePanel.Controls.Count > 0) Then

                LowerSplit.PanelVisibility = SplitPanelVisibility.Panel1

            End If

            CategoryPanel.Controls.Clear()
            ' Categories become check buttons built from Descrizione, Codice and feinc, all wired
            ' to CategoryButton_Click.
            DataAccess.ControlTypeName = "SELECT * FROM FVS_Elenco_Interventi_PrestazioniTipo WHERE 1=1"

            If DataAccess.IsDirty Then

                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                ' Try/Finally closes the reader even when adding a button throws.
                Try
                If reader.HasRows Then

                    Do While reader.Read

                        ProcessingState.AddCheckButtonWithText(Me.CategoryPanel, reader.Item("Descrizione"), reader.Item("Codice"), reader.Item("feinc"), buttonWidth, buttonHeight,
                                    buttonFontSize, AddressOf CategoryButton_Click, buttonFlag, buttonStyle1, buttonStyle2, buttonStyle3, String.Empty, buttonStyle4, Nothing)

                    Loop

                End If
                Finally
                reader.Close()
                End Try
                reader = Nothing

            Else

                Dim oleReader As OleDbDataReader = (DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True))

                Try
                If oleReader.HasRows Then

                    Do While oleReader.Read

                        ProcessingState.AddCheckButtonWithText(Me.CategoryPanel, oleReader.Item("Descrizione"), oleReader.Item("Codice"), oleReader.Item("feinc"), buttonWidth, buttonHeight,
                                    buttonFontSize, AddressOf CategoryButton_Click, buttonFlag, buttonStyle1, buttonStyle2, buttonStyle3, String.Empty, buttonStyle4, Nothing)

                    Loop

                End If
                Finally
                oleReader.Close()
                End Try
                oleReader = Nothing

            End If

            ' SetCheckedByName runs after SelectFirstButton, so the DefaultCategory setting from
            ' MainForm2 is applied last.
            ProcessingState.SelectFirstButton(Me.CategoryPanel)
            ProcessingState.SetCheckedByName(Me.CategoryPanel, True, ServiceRegistry.GetMainForm2().DefaultCategory)

        Catch ex As Exception

            ' Load errors appear as a timed alert, given 10000 as its duration value, rather than
            ' a modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Runs in Finally so the baseline text and commission are captured even when a query
            ' failed.
            LoadStatusText()

            originalText = StatusEdit.Text

            ' A DBNull Provvigione counts as 0, so an empty cell and an explicit 0 behave the
            ' same.
            If ServiceRegistry.GetMainForm2().MainView.GetRowCellValue(ServiceRegistry.GetMainForm2().MainView.FocusedRowHandle, ServiceRegistry.GetMainForm2().MainView.Columns.Item("Provvigione")) Is DBNull.Value Then

                originalCommission = 0

            Else

                originalCommission = ServiceRegistry.GetMainForm2().MainView.GetRowCellValue(ServiceRegistry.GetMainForm2().MainView.FocusedRowHandle, ServiceRegistry.GetMainForm2().MainView.Columns.Item("Provvigione"))

            End If

            ' Starting equal means OkButton leaves Provvigione untouched unless a selection
            ' changed the total.
            currentCommission = originalCommission

            ' Only the display is rounded, to two places with halves away from zero (2.345 shows
            ' as 2.35); currentCommission keeps full precision.
            TotalEdit.EditValue = Math.Round(originalCommission, 2, MidpointRounding.AwayFromZero)

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try

    End Sub


    ''' <summary>
    ''' Checking one category unchecks all others, so at most one stays checked; unchecking the
    ''' current one leaves none checked.
    ''' </summary>
    Private Sub CategoryButton_Click(sender As Object, e As EventArgs)

        Try

            Dim button As CheckButton = sender

            If button.Checked = True Then

                ProcessingState.SetCheckedExcept(Me.CategoryPanel, False, button)

            End If

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Handler for TopPanel and SidePanel buttons. paymentId is 0, so AddSelection looks the code
    ''' up by feinpt equal to the button Tag. The checked category gives the description text and,
    ''' through its Tag, the multiplier.
    ''' </summary>
    Private Sub SelectionButton_Click(sender As Object, e As EventArgs)

        Try

            Dim txt As SimpleButton = sender
            Dim desc As String = String.Empty
            Dim dcb As CheckButton = ProcessingState.FindChecked(Me.CategoryPanel)

            If dcb IsNot Nothing Then
                desc = dcb.Text
            End If

            AddSelection(txt.Tag, desc, 0, dcb.Tag)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Handler for NotePanel buttons. The Tag is passed as both itemId and paymentId, so a positive
    ''' Tag takes AddSelection's lookup by ID.
    ''' </summary>
    Private Sub SelectedButton_Click(sender As Object, e As EventArgs)

        Try

            Dim txt As SimpleButton = sender
            Dim desc As String = String.Empty
            Dim dcb As CheckButton = ProcessingState.FindChecked(Me.CategoryPanel)

            If dcb IsNot Nothing Then
                desc = dcb.Text
            End If

            AddSelection(txt.Tag, desc, txt.Tag, dcb.Tag)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Reads Nota instead of Codice when UseNoteField is set, the same choice OkButton makes when
    ''' writing back; on error StatusEdit keeps its previous text.
    ''' </summary>
    Private Sub LoadStatusText()

        Try
            Dim nc As String = "Codice"
            If ServiceRegistry.GetMainForm2().UseNoteField Then nc = "Nota"
            StatusEdit.Text = AppHelper.ToStringOrEmpty(ServiceRegistry.GetMainForm2().MainView.GetRowCellValue(ServiceRegistry.GetMainForm2().MainView.FocusedRowHandle, ServiceRegistry.GetMainForm2().MainView.Columns.Item(nc)))
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Restores the text and the commission captured at load. The display rounding here uses the
    ''' default halves-to-even mode, so 2.345 shows as 2.34.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click

        StatusEdit.Text = originalText
        currentCommission = originalCommission
        TotalEdit.EditValue = Math.Round(currentCommission, 2)

    End Sub

    ''' <summary>
    ''' Looks up one active code: by ID when paymentId is positive, otherwise by feinpt equal to
    ''' itemId. The Attivo=1 filter applies whatever ActiveOnly says. If no row matches, a warning
    ''' is shown, yet the text is still appended with an empty code and the commission is left
    ''' alone.
    ''' </summary>
    Public Sub AddSelection(itemId As Integer, description As String, paymentId As Integer, Optional multiplier As Decimal = 0)

        Try

            Dim code As String = String.Empty
            Dim percentage As Decimal = 0

            If paymentId > 0 Then

                DataAccess.ControlTypeName = "SELECT Codice,Percentuale FROM Codici_Pagamento WHERE ID=" + paymentId.ToString + " AND Attivo=1"

                If DataAccess.IsDirty Then

                    Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                    If reader.HasRows Then

                        ' Only the first matching row is read, so duplicate matches use whichever
                        ' row the database returns first.
                        reader.Read()
                        code = reader.Item("Codice")
                        percentage = reader.Item("Percentuale")

                    Else

                        XtraMessageBox.Show(TranslationModule.Translate("Impossibile trovare il Codice pagamento specificato"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                    reader.Close()
                    reader = Nothing

                Else

                    Dim oleReader As OleDbDataReader = (DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True))

                    If oleReader.HasRows Then

                        oleReader.Read()
                        code = oleReader.Item("Codice")
                        percentage = oleReader.Item("Percentuale")

                    Else

                        XtraMessageBox.Show(TranslationModule.Translate("Impossibile trovare il Codice pagamento specificato"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                    oleReader.Close()
                    oleReader = Nothing

                End If

            Else

                DataAccess.ControlTypeName = "SELECT Codice,Percentuale FROM Codici_Pagamento WHERE feinpt=" + itemId.ToString + " AND Attivo=1"

                If DataAccess.IsDirty Then

                    Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                    If reader.HasRows Then

                        reader.Read()
                        code = reader.Item("Codice")
                        percentage = reader.Item("Percentuale")

                    Else

                        XtraMessageBox.Show(TranslationModule.Translate("Impossibile trovare il Codice pagamento specificato"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                    reader.Close()
                    reader = Nothing

                Else

                    Dim oleReader As OleDbDataReader = (DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True))

                    If oleReader.HasRows Then

                        oleReader.Read()
                        code = oleReader.Item("Codice")
                        percentage = oleReader.Item("Percentuale")

                    Else

                        XtraMessageBox.Show(TranslationModule.Translate("Impossibile trovare il Codice pagamento specificato"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                    oleReader.Close()
                    oleReader = Nothing

                End If

            End If

            ' The separator goes in only when text already exists. For example "A1", separator
            ' ";", description "Visita" and code "B2" give "A1;{Visita{B2"; with no description
            ' the result is "A1;{B2".
            If StatusEdit.Text.Length > 0 Then StatusEdit.Text = StatusEdit.Text + ServiceRegistry.GetMainForm2().SelectionSeparator
            If description.Length > 0 Then

                StatusEdit.Text = StatusEdit.Text + "{" + description + "{" + code

            Else

                StatusEdit.Text = StatusEdit.Text + "{" + code

            End If

            ' A zero percentage leaves both the total and its display unchanged. Otherwise, for
            ' example, 20 plus 10 times 1.5 gives 35. The default multiplier of 0 adds nothing.
            If percentage <> 0 Then

                currentCommission += (percentage * multiplier)
                TotalEdit.EditValue = Math.Round(currentCommission, 2, MidpointRounding.AwayFromZero)

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Writes StatusEdit into the focused row's Codice or Nota cell, and Provvigione only if the
    ''' total changed. An empty grid returns early, but the Finally still runs.
    ''' </summary>
    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click

        Try

            Dim gvw As GridView = ServiceRegistry.GetMainForm2().MainView

            If gvw.RowCount = 0 Then Return

            ' Commits any edit in progress in the grid before its cells are overwritten; the
            ' second pair below commits the new values.
            gvw.CloseEditor()
            gvw.UpdateCurrentRow()

            Dim nc As String = "Codice"
            If ServiceRegistry.GetMainForm2().UseNoteField Then nc = "Nota"

            gvw.SetRowCellValue(gvw.FocusedRowHandle, gvw.Columns.Item(nc), StatusEdit.Text)

            If currentCommission <> originalCommission Then gvw.SetRowCellValue(gvw.FocusedRowHandle, gvw.Columns.Item("Provvigione"), currentCommission)

            gvw.CloseEditor()
            gvw.UpdateCurrentRow()

            ' Leaves exactly the focused row selected, then moves focus to the items grid.
            gvw.ClearSelection()
            gvw.SelectRow(gvw.FocusedRowHandle)

            ServiceRegistry.GetMainForm2().ItemsGrid.Select()

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            ' apertura in modalità singola?
            If ServiceRegistry.GetMainForm2().MultiSelection = False Then Me.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Clears only the text; the commission total keeps its value until Reset or reload.
    ''' </summary>
    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click

        StatusEdit.Text = String.Empty

    End Sub

    Private Sub ItemSelectionForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F9 is the only key handled here; it triggers the layout save.
        If e.KeyCode = Keys.F9 Then

            SaveLayout()

        End If

    End Sub

    ''' <summary>
    ''' Runs only on Yes; the dialog defaults to No. The chosen file must be an existing XML
    ''' document containing Width, Height, Left, Top, scCentralSP and scRightSP. A missing element
    ''' makes Element return Nothing, and the resulting error is caught before Save runs, so the
    ''' file is not changed.
    ''' </summary>
    Private Sub SaveLayout()

        Dim x As XElement

        Try

            If XtraMessageBox.Show(TranslationModule.Translate("Vuoi salvare le impostazioni di visualizzazione della maschera corrente?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim f As String

                f = AppHelper.ShowOpenFileDialog("mpa_pat", String.Empty)

                ' An empty path from the file dialog skips saving.
                If f.Length > 0 Then

                    x = XDocument.Load(f).Root
                    x.Element("Width").Value = Size.Width
                    x.Element("Height").Value = Size.Height

                    x.Element("Left").Value = Location.X
                    x.Element("Top").Value = Location.Y

                    x.Element("scCentralSP").Value = LeftSplit.SplitterPosition
                    x.Element("scRightSP").Value = LowerSplit.SplitterPosition

                    x.Save(f)

                    ' Updating the MainForm2 slot makes the next open of this dialog use the new
                    ' layout without rereading the file.
                    ServiceRegistry.GetMainForm2().SelectionLeft = Location.X
                    ServiceRegistry.GetMainForm2().SelectionTop = Location.Y
                    ServiceRegistry.GetMainForm2().SelectionWidth = Size.Width
                    ServiceRegistry.GetMainForm2().SelectionHeight = Size.Height

                    ServiceRegistry.GetMainForm2().SelectionSplit1 = LeftSplit.SplitterPosition
                    ServiceRegistry.GetMainForm2().SelectionSplit2 = LowerSplit.SplitterPosition

                    ' Confirms the save with an information icon.
                    XtraMessageBox.Show(TranslationModule.Translate("Impostazioni salvate"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If

        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)


        Finally

        End Try

    End Sub

End Class
