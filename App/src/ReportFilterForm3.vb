' Windows form that lets the user choose a date range, an optional set of selected items and up to
' three sort keys for the mge_tbdivisioni table, then either previews a report or opens a grid
' over the result. GeneraFiltro combines the date range and selection with the ORDER BY text from
' GeneraQuery, which maps each combo's label to a column through CreaCampo.
' DataAccess.ControlTypeName is shared state that ResetButton_Click, PreviewButton_Click and
' ViewerButton_Click each overwrite just before they use it. When SentinelValue is 784512 and
' CodeChars(5) is "Admin", a user-chosen .repx layout replaces the built-in ListingReport.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class ReportFilterForm3
#Region "Metodi"

    Private counter As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Feature 123 is checked first, then ResetButton_Click is reused to fill the default filter
    ''' values; the Finally block translates the form even when an exception was shown.
    ''' </summary>
    Private Sub FormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If Not MainMenuHelper.IsFeatureAllowed(123, "modAccesso") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Funzionalità non disponibile per l'utente corrente.Abilitazione necessaria:") & 123 & " su ditta: " & AppHelper.AppInfo, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ResetButton_Click(Nothing, Nothing)

            ' Only in this case is the layout file group kept visible, prefilled with
            ' report_Divisioni.repx combined with the user name; PreviewButton_Click repeats the
            ' same test to decide which report to build.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Admin" Then
                FilePathEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "report_Divisioni.repx")
            Else
                Me.FileGroup.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the ORDER BY suffix from the three sort combos in priority order, each followed by
    ''' asc when its check box is checked and desc otherwise. Example: first "Art.vasa" checked,
    ''' second "Commessa" unchecked, third empty gives " order by barr5 asc,codice_imballo desc". An
    ''' empty first key yields an empty string, so no ordering is applied.
    ''' </summary>
    Private Function GeneraQuery() As String
        Try
            Dim campo, campo1, campo2, rigatotale As String
            campo = String.Empty
            campo1 = String.Empty
            campo2 = String.Empty
            campo = CreaCampo(FirstFilterCombo)
            campo1 = CreaCampo(SecondFilterCombo)
            campo2 = CreaCampo(ThirdFilterCombo)

            ' A lower-priority key without the keys above it is rejected: after the message,
            ' OperationCanceledException escapes the catch filter below and reaches the button
            ' handlers, whose empty catch ends the action silently.
            If (campo1.Length > 0 Or campo2.Length > 0) And campo.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Definisci criterio di ordinamento"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If campo2.Length > 0 And campo1.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Definisci criterio di ordinamento"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If campo.Length > 0 Then
                rigatotale = " order by " & campo & IIf(FirstFilterCheck.Checked, " asc", " desc")
            Else
                Return String.Empty
            End If

            If campo1.Length > 0 Then
                rigatotale += "," & campo1 & IIf(SecondFilterCheck.Checked, " asc", " desc")
            End If

            If campo2.Length > 0 Then
                rigatotale += "," & campo2 & IIf(ThirdFilterCheck.Checked, " asc", " desc")
            End If


            Return rigatotale

        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Compares the combo value with each translated label and returns the matching column name, or
    ''' an empty string when nothing matches, which GeneraQuery treats as an unset key.
    ''' </summary>
    Private Function CreaCampo(campo As DevExpress.XtraEditors.ComboBoxEdit) As String
        Dim lin As Object = campo.EditValue
        If lin = TranslationModule.Translate("Art.vasa") Then
            Return "barr5"
        ElseIf lin = TranslationModule.Translate("Art.rosa") Then
            Return "barr3"
        ElseIf lin = TranslationModule.Translate("Ragione sociale") Then
            ' The column name carries the EditionName suffix.
            Return "denominazione" & MainMenuHelper.EditionName
        ElseIf lin = TranslationModule.Translate("p.iva") Then
            Return "partita_iva"
        ElseIf lin = TranslationModule.Translate("codice fisc") Then
            Return "codice_fisc"
        ElseIf lin = TranslationModule.Translate("Art.giallo") Then
            Return "barr4"
        ElseIf lin = TranslationModule.Translate("Art.arancione") Then
            Return "barr1"
        ElseIf lin = TranslationModule.Translate("Art.viola") Then
            Return "barr2"
        ElseIf lin = TranslationModule.Translate("Art.rosso") Then
            Return "co_barr1"
        ElseIf lin = TranslationModule.Translate("Commessa") Then
            Return "codice_imballo"
        ElseIf lin = TranslationModule.Translate("Art.marrone") Then
            Return "co_barr2"
        ElseIf lin = TranslationModule.Translate("Art.celeste") Then
            Return "co_barr3"
        ElseIf lin = TranslationModule.Translate("Art.blu") Then
            Return "co_barr4"
        ElseIf lin = TranslationModule.Translate("Codice fisc.") Then
            Return "cod_fiscale"
        ElseIf lin = TranslationModule.Translate("Codice interno") Then
            Return "co_interno"
        ElseIf lin = TranslationModule.Translate("codice fornitore") Then
            Return "co_forn1"
        ElseIf lin = TranslationModule.Translate("codice magazzino") Then
            Return "codice_fornitore_magazzino"
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Returns a query fragment starting at "from", limited to rows whose updated_at date lies
    ''' between the two date editors. When InfoButton.TabIndex is not 0, its Tag is inserted into an
    ''' "id in (...)" list, and the sort suffix from GeneraQuery is appended last.
    ''' </summary>
    Private Function GeneraFiltro() As String
#Disable Warning BC42016 ' Conversione implicita da "".
        Return "from " & MainMenuHelper.EditionName & ".mge_tbdivisioni where date(updated_at) between '" & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "' and '" & AppHelper.FormatQuotedDate(ToDateEdit.Text) & "'" & IIf(InfoButton.TabIndex = 0, String.Empty, " and id in (" & InfoButton.Tag & ")") & GeneraQuery()
#Enable Warning BC42016 ' Conversione implicita da "".
    End Function
    Private Sub FirstFilterCheck_CheckedChanged(sender As Object, e As EventArgs) Handles FirstFilterCheck.CheckedChanged
        ChekedStatoFisc(FirstFilterCheck)
    End Sub

    Private Sub SecondFilterCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SecondFilterCheck.CheckedChanged
        ChekedStatoFisc(SecondFilterCheck)
    End Sub

    Private Sub ThirdFilterCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ThirdFilterCheck.CheckedChanged
        ChekedStatoFisc(ThirdFilterCheck)
    End Sub

    ''' <summary>
    ''' Keeps each check box caption in step with the direction GeneraQuery will use: checked means
    ''' ascending.
    ''' </summary>
    Private Sub ChekedStatoFisc(chk As DevExpress.XtraEditors.CheckEdit)

        If chk.Checked = True Then
            chk.Text = TranslationModule.Translate("Ordine ascendente")
        Else
            chk.Text = TranslationModule.Translate("Ordine discendente")
        End If
    End Sub

    ''' <summary>
    ''' InfoButton itself is passed to PageSelectorForm, whose code is responsible for any change to
    ''' its Tag and TabIndex that GeneraFiltro later reads.
    ''' </summary>
    Private Sub InfoButton_Click(sender As Object, e As EventArgs) Handles InfoButton.Click
        Dim f = New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, InfoButton, TranslationModule.Translate("Prodotti"))
        Me.AddOwnedForm(f)
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds a DataSet and previews it as a report; TabIndex 1 with an empty Tag means selection
    ''' mode with nothing chosen, so the preview stops with a warning.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            If (InfoButton.Tag.ToString.Length = 0) And InfoButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Non sono statti selezionati articoli da stampare"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim table = New DataTable
            table = DataAccess2.FillDataTable(GeneraFiltro(), "def")
            Dim report As New DataSet
            ' Copy gives a detached table, because DataTableCollection.Add rejects a table that
            ' already belongs to another DataSet.
            report.Tables.Add(table.Copy())
            DataAccess.ControlTypeName = "select * from admin.mge_tbcaratteristiche"
            report.Tables.Add(DataAccess2.FillDataTable(DataAccess.ControlTypeName, "temp").Copy())
            ' Relates the filtered "def" rows to the "temp" rows under the name "Articoli", using
            ' the Divisione and Codice columns as passed.
            report = DataAccess2.AddRelation(report, report.Tables("def"), report.Tables("temp"), "Divisione", "Codice", False, "Articoli")
            ' A "config" table with the settings summary is added as a third table for the report
            ' to use.
            report.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "config").Copy())
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Admin" Then
                Dim f As XtraReport = GridHelper.LoadReportLayout(FilePathEdit.Text, False)
                ' If the layout cannot be loaded, nothing is shown and no message appears.
                If f IsNot Nothing Then
                    f.DataSource = report
                    ' Table 0 is "def", so the report binds to the filtered rows.
                    f.DataMember = report.Tables(0).TableName
                    TranslationModule.TranslateReport(f)
                    f.ShowPreview()
                End If
            Else
                Dim MyReport As New ListingReport()
                MyReport.DataSource = report
                MyReport.DataMember = report.Tables(0).TableName
                TranslationModule.TranslateReport(MyReport)
                MyReport.ShowPreview()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show("errore:" & ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub ViewerButton_Click(sender As Object, e As EventArgs) Handles ViewerButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If (InfoButton.Tag.ToString.Length = 0) And InfoButton.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate("Non sono statti selezionati articoli da stampare"), MsgBoxStyle.Critical, "Attenzione")
                Exit Sub
            End If
            ' The filter is stored in the shared ControlTypeName and also passed directly to
            ' GridForm8.
            DataAccess.ControlTypeName = GeneraFiltro()
            Dim myarrLista As New List(Of String)
            myarrLista.Add("Divisione")
            ' A new grid is created only when ActivateOwnedForm does not return True for "Lista
            ' divisioni".
            If FormLauncher.ActivateOwnedForm(Me, "Lista divisioni") <> True Then
                Dim F As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Divisioni"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, myarrLista, Nothing, Nothing)
                Me.AddOwnedForm(F)
                F.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show("errore:" & ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' Limits the dialog to .repx files, the layout format GridHelper.LoadReportLayout reads.
        FilePathEdit.Text = AppHelper.BrowseForFilteredFile("", FilePathEdit.Text, False, "Report (*.repx)|*.repx", String.Empty)
    End Sub

    ''' <summary>
    ''' Restores defaults: the date range covers min to max updated_at, the first sort key is
    ''' "Art.vasa", and the selection is cleared.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        FromDateEdit.EditValue = DataAccess2.ExecuteScalarObject("select min(updated_at) from mge_tbdivisioni")
        ToDateEdit.EditValue = DataAccess2.ExecuteScalarObject("select max(updated_at) from mge_tbdivisioni")
        FirstFilterCombo.EditValue = "Art.vasa"
        ' ControlTypeName is set to the table name here so ExecuteScalarInt can produce the item
        ' count shown on InfoButton.
        DataAccess.ControlTypeName = "admin.mge_tbcaratteristiche"
        InfoButton.Text = String.Format("{0}: {1}", TranslationModule.Translate("Prodotti"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
        InfoButton.Tag = String.Empty
        ' TabIndex 0 is the "no selection filter" state tested by GeneraFiltro and the button
        ' handlers.
        InfoButton.TabIndex = 0
    End Sub


#End Region

End Class
