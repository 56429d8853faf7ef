' The form gathers a date range, up to three period choices, an optional page selection and
' display options, then either previews a report or opens a grid filtered by them. Where1 builds
' the filter text from the dates, the page button's Tag and KriteriumInString, which maps each
' period combo to a number through KriteriumInStringEdit. GenerateButton_Click fills a DataTable
' with that filter and, outside detail mode, runs one extra query per row, over SqlClient or OleDb
' depending on DataAccess.IsDirty, to write a rounded price per piece into it. ResetButton_Click
' seeds the dates, period and page button state that these handlers read, so Load runs it before
' anything else uses them.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public Class ReportFilterForm18
    Private Sub ReportFilterForm18_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Feature id 134 is checked first; the splash screen is closed before the denial
            ' message box is shown.
            If Not MainMenuHelper.IsFeatureAllowed(134, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Keine Berechtigung für Eingabeformular id ") & 134 & " !" & vbNewLine & vbNewLine & "Kontaktieren Sie Ihren Administrator !" & AppHelper.AppInfo, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            'Demoversion
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "Jtl" Then
                ' And does not short-circuit in VB, so both the sentinel value and the CodeChars
                ' entry are always evaluated.
                XtraMessageBox.Show(TranslationModule.Translate("Das Exportieren ist in der Demoversion nicht möglich."), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The Tag holds the query key that the next call reads back, so it has to be set
            ' before binding.
            SelectionCombo.Tag = "14.5652534"

            GridHelper.BindCheckedComboBoxToQuery(SelectionCombo, CStr(SelectionCombo.Tag), "Monatsumsatz", "Kalender.png")

            ' DataAccess.ControlTypeName is shared state: it is set here for ConcatenateColumn,
            ' then overwritten by ResetButton_Click and OpenButton_Click, so its value depends on
            ' which handler ran last.
            DataAccess.ControlTypeName = "Stückliste"
            SelectionCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, " AND Artikelgruppe = ", False)
            SelectionCombo.RefreshEditValue()

            ' Calling the reset handler with Nothing arguments reuses its defaults: both dates,
            ' the first period, the page button text, an empty Tag and TabIndex 0.
            ResetButton_Click(Nothing, Nothing)

            ' This is the same condition GenerateButton_Click uses to load a layout from
            ' FolderEdit, so the folder controls are shown only when that path can be taken.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Jtl" Then
                FolderEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, " MwSt")
            Else
                FolderGroup.Visible = False
            End If
        Catch ex As Exception
            ' Any setup error is shown as a timed alert, and the Finally block still translates
            ' the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Returns an extra criteria suffix or an empty string. The checks enforce order: the second
    ''' period needs the first, and the third needs the second. For example, first period "März"
    ''' with the others empty gives " and k.kundennummer = 3 ". The filtered Catch lets
    ''' OperationCanceledException pass to the callers, while any other exception is swallowed.
    ''' </summary>
    Private Function KriteriumInString() As String
        Try
            Dim sqla As String = String.Empty
            Dim s2 As String = String.Empty
            Dim s3 As String = String.Empty

            sqla = KriteriumInStringEdit(FirstPeriodCombo)
            s2 = KriteriumInStringEdit(SecondPeriodCombo)
            s3 = KriteriumInStringEdit(ThirdPeriodCombo)

            If (s2.Length > 0 Or s3.Length > 0) And sqla.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Sie müssen Debitor auswählen"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The exception passes through Where1 to the button handlers, which catch it
                ' without showing a second message.
                Throw New OperationCanceledException()
            ElseIf s3.Length > 0 And s2.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Sie müssen Debitor auswählen"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            Dim sql1 As String
            If sqla.Length > 0 Then
                sql1 = " and k.kundennummer = " & sqla & IIf(FirstOptionCheck.Checked, " ", " ")
            Else
                ' Because of the checks above, an empty first period here means all three are
                ' empty.
                Return String.Empty
            End If

            If s2.Length > 0 Then
                sql1 = sql1 + (" AND Artikelgruppe = " & s2 & IIf(SecondOptionCheck.Checked, " ", " "))
            End If

            If s3.Length > 0 Then
                sql1 = sql1 + (" AND Artikelgruppe = " & s3 & IIf(ThirdOptionCheck.Checked, " ", " "))
            End If

            Return sql1
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
        End Try
        ' Reached only after a non-cancel exception was swallowed inside the Try.
        Return String.Empty
    End Function

    ''' <summary>
    ''' EditValue is an Object, so = is a late-bound comparison against each translated label.
    ''' Months give "1" to "12", "Stückliste" gives "13", "Fakturawert" "14" and "Rohertrag" "15",
    ''' and any other value gives an empty string. ResetButton_Click stores the untranslated
    ''' "Januar", so it maps to "1" only when Translate returns that label unchanged.
    ''' </summary>
    Private Function KriteriumInStringEdit(vertreter As ComboBoxEdit) As String
        Dim dim1 As Object = vertreter.EditValue

        If dim1 = TranslationModule.Translate("Januar") Then
            Return "1"
        ElseIf dim1 = TranslationModule.Translate("Februar") Then
            Return "2"
        ElseIf dim1 = TranslationModule.Translate("März") Then
            Return "3"
        ElseIf dim1 = TranslationModule.Translate("April") Then
            Return "4"
        ElseIf dim1 = TranslationModule.Translate("Mai") Then
            Return "5"
        ElseIf dim1 = TranslationModule.Translate("Juni") Then
            Return "6"
        ElseIf dim1 = TranslationModule.Translate("Juli") Then
            Return "7"
        ElseIf dim1 = TranslationModule.Translate("August") Then
            Return "8"
        ElseIf dim1 = TranslationModule.Translate("September") Then
            Return "9"
        ElseIf dim1 = TranslationModule.Translate("Oktober") Then
            Return "10"
        ElseIf dim1 = TranslationModule.Translate("November") Then
            Return "11"
        ElseIf dim1 = TranslationModule.Translate("Dezember") Then
            Return "12"
        ElseIf dim1 = TranslationModule.Translate("Stückliste") Then
            Return "13"
        ElseIf dim1 = TranslationModule.Translate("Zellnachweis") Then
            Return ""
        ElseIf dim1 = TranslationModule.Translate("Fakturawert") Then
            Return "14"
        ElseIf dim1 = TranslationModule.Translate("Rohertrag") Then
            Return "15"
        ElseIf dim1 = TranslationModule.Translate(" ") Then
            Return ""
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' The IsDirty branch matches the SqlClient path in GenerateButton_Click, and the other branch
    ''' filters t.Abrechnungstag between the two quoted dates. The page button's Tag is appended
    ''' only when its TabIndex is nonzero, and KriteriumInString comes last and may throw
    ''' OperationCanceledException.
    ''' </summary>
    Private Function Where1() As String
        If DataAccess.IsDirty Then
            Return CStr("" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & AppHelper.FormatQuotedDate(DateFrom.Text) & " AND " & AppHelper.FormatQuotedDate(DateTo.Text) & "" &
                IIf(PageSelectButton.TabIndex = 0, String.Empty, "" & PageSelectButton.Tag & "") & KriteriumInString())
        Else
            Return CStr("" & MainMenuHelper.EditionName & " where t.Abrechnungstag Between " & AppHelper.FormatQuotedDate(DateFrom.Text) & " AND " & AppHelper.FormatQuotedDate(DateTo.Text) & "" &
                IIf(PageSelectButton.TabIndex = 0, String.Empty, "" & PageSelectButton.Tag & "") & KriteriumInString())
        End If
    End Function

    Private Sub FirstOptionCheck_CheckedChanged(sender As Object, e As EventArgs) Handles FirstOptionCheck.CheckedChanged
        UpdateOptionCaption(FirstOptionCheck)
    End Sub

    Private Sub SecondOptionCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SecondOptionCheck.CheckedChanged
        UpdateOptionCaption(SecondOptionCheck)
    End Sub

    Private Sub ThirdOptionCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ThirdOptionCheck.CheckedChanged
        UpdateOptionCaption(ThirdOptionCheck)
    End Sub

    ''' <summary>
    ''' Shared by the three option handlers; the caption alternates between the two translated texts
    ''' as the box is checked or cleared.
    ''' </summary>
    Private Sub UpdateOptionCaption(optionCheck As CheckEdit)
        If optionCheck.Checked Then
            optionCheck.Text = TranslationModule.Translate("Weniger...")
        Else
            optionCheck.Text = TranslationModule.Translate("Mehrere")
        End If
    End Sub

    ''' <summary>
    ''' The page button itself is passed to the selector. ShowDialog blocks, so the button's state
    ''' that Where1 and the guards read is current once the handler returns.
    ''' </summary>
    Private Sub PageSelectButton_Click(sender As Object, e As EventArgs) Handles PageSelectButton.Click
        Dim frm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PageSelectButton, TranslationModule.Translate("Verkaufspreis"))
        Me.AddOwnedForm(frm)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills a table from the Where1 filter, adds a per-row price per piece unless DetailCheck is
    ''' checked, then previews it.
    ''' </summary>
    Private Sub GenerateButton_Click(sender As Object, e As EventArgs) Handles GenerateButton.Click
        Dim rep As XtraReport
        Dim listing As ListingReport2
        Dim daReader As SqlDataReader
        Dim oleReader As OleDbDataReader
        Dim ds11 As DataSet
        Dim dt As DataTable
        Dim summe3 As Decimal

        Try
            Dim summeOle As Decimal
            Dim sql As String
            Dim stueckzahl As Decimal
            Dim stueckzahlOle As Decimal
            Dim verkaufserloes As Decimal
            Dim verkaufserloesOle As Decimal

            Me.Cursor = Cursors.WaitCursor

            ' TabIndex 1 with an empty Tag means page mode is on but nothing was picked, so it
            ' returns before querying; the Finally block still restores the cursor.
            If PageSelectButton.Tag.ToString().Length = 0 And PageSelectButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            dt = New DataTable
            ' The table created on the line before is replaced by the one FillDataTable returns.
            dt = DataAccess2.FillDataTable(Where1(), "")

            ' Per-row enrichment and the progress bar are used only outside detail mode.
            If Not DetailCheck.Checked Then
                Me.Refresh()
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ' The maximum is parsed from the text ResetButton_Click built: with Translate
                ' returning labels unchanged and a count of 42, stripping the three fixed phrases
                ' leaves "42". Any other leftover text makes Convert.ToInt32 throw, and the timed
                ' alert is shown.
                ProgressBar.Properties.Maximum = Convert.ToInt32(PageSelectButton.Text.Replace("Verkaufspreis", String.Empty).Replace("Anzeigen der Artikel, bei denen für einen Monat kein ", String.Empty).Replace(" vorhanden ist. Gewünschten Monat auswählen ", String.Empty))
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                ' The SqlClient and OleDb loops do the same work, each with its own reader and
                ' variables.
                If DataAccess.IsDirty Then
                    For Each dtr1 As Object In dt.Rows
                        ProgressBar.PerformStep()

                        sql = CStr("" & dtr1("pnr") & "" & SelectionCombo.EditValue & "" & AppHelper.FormatQuotedDate(DateFrom.Text) & "" & AppHelper.FormatQuotedDate(DateTo.Text) & "")

                        daReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                        Try

                            ' Only the first result row is read; if there is none, the table row
                            ' stays unchanged.
                            If daReader.HasRows Then
                                daReader.Read()

                                If Not AppHelper.IsNullOrEmptyValue(daReader("Stueckzahl")) Then
                                    stueckzahl = CDec(daReader("Stueckzahl"))
                                Else
                                    stueckzahl = 0
                                End If

                                If Not AppHelper.IsNullOrEmptyValue(daReader("Verkaufserloes")) Then
                                    verkaufserloes = CDec(daReader("Verkaufserloes"))
                                Else
                                    verkaufserloes = 0
                                End If

                                ' The quantity is checked because Decimal division by zero throws.
                                ' Example: Verkaufserloes 100 and Stueckzahl 3 give 33.3333 after
                                ' rounding to four places.
                                If stueckzahl <> 0 Then
                                    summe3 = Math.Round(verkaufserloes / stueckzahl, 4)
                                Else
                                    summe3 = 0
                                End If

                                ' The absolute value is taken after rounding.
                                If AbsoluteValueCheck.Checked Then
                                    summe3 = Math.Abs(summe3)
                                End If

                                ' A zero result is written only when HideZeroCheck is cleared;
                                ' otherwise the row keeps its queried values.
                                If summe3 <> 0 Or Not HideZeroCheck.Checked Then
                                    dtr1("Kriterium") = summe3
                                    dtr1("") = dtr1("Kriterium") + dtr1("Kriterium") * dtr1("März") / 100
                                    dtr1("") = dtr1("Kriterium") * dtr1("")
                                    dtr1("") = dtr1("") * dtr1("")
                                    dtr1("") = False
                                End If

                            End If
                        Finally
                            ' The reader is closed for every row, even when reading or writing the
                            ' row throws.
                            daReader.Close()
                        End Try
                    Next
                Else
                    ' Same steps as the SqlClient loop, using the OleDb reader.
                    For Each dtr2 As Object In dt.Rows
                        ProgressBar.PerformStep()

                        sql = CStr("" & dtr2("pnr") & "" & SelectionCombo.EditValue & "" & AppHelper.FormatQuotedDate(DateFrom.Text) & "" & AppHelper.FormatQuotedDate(DateTo.Text) & "")

                        oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
                        Try

                            If oleReader.HasRows Then
                                oleReader.Read()

                                If Not AppHelper.IsNullOrEmptyValue(oleReader("Stueckzahl")) Then
                                    stueckzahlOle = CDec(oleReader("Stueckzahl"))
                                Else
                                    stueckzahlOle = 0
                                End If

                                If Not AppHelper.IsNullOrEmptyValue(oleReader("Verkaufserloes")) Then
                                    verkaufserloesOle = CDec(oleReader("Verkaufserloes"))
                                Else
                                    verkaufserloesOle = 0
                                End If

                                If stueckzahlOle <> 0 Then
                                    summeOle = Math.Round(verkaufserloesOle / stueckzahlOle, 4)
                                Else
                                    summeOle = 0
                                End If

                                If AbsoluteValueCheck.Checked Then
                                    summeOle = Math.Abs(summeOle)
                                End If

                                If summeOle <> 0 Or Not HideZeroCheck.Checked Then
                                    dtr2("Kriterium") = summeOle
                                    dtr2("") = dtr2("Kriterium") + dtr2("Kriterium") * dtr2("März") / 100
                                    dtr2("") = dtr2("Kriterium") * dtr2("")
                                    dtr2("") = dtr2("") * dtr2("")
                                    dtr2("") = False
                                End If

                            End If
                        Finally
                            oleReader.Close()
                        End Try
                    Next
                End If
            End If

            ' The report binds to a copy of the table placed in a new DataSet, addressed by that
            ' table's name.
            ds11 = New DataSet
            ds11.Tables.Add(dt.Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Jtl" Then
                ' If no layout can be loaded from the FolderEdit path, nothing is previewed and no
                ' message is shown.
                rep = GridHelper.LoadReportLayout(FolderEdit.Text, False)
                If rep IsNot Nothing Then
                    rep.DataSource = ds11
                    rep.DataMember = ds11.Tables(0).TableName

                    If Not DetailCheck.Checked Then
                        ' The two parameter texts depend on whether detail mode is on, matching
                        ' what the table holds.
                        rep.Parameters("Kriterium").Value = TranslationModule.Translate("Nur prozente die nicht leer sind")
                        rep.Parameters("KriteriumAlleProz").Value = TranslationModule.Translate("Tabelle für alle Prozente")
                    Else
                        rep.Parameters("Kriterium").Value = TranslationModule.Translate("Dezember")
                        rep.Parameters("KriteriumAlleProz").Value = TranslationModule.Translate("Alle Prozente")
                    End If

                    ' The report is translated before preview so its texts appear in the current
                    ' language.
                    TranslationModule.TranslateReport(rep)
                    rep.ShowPreview()
                End If
            Else
                ' Without the layout-file condition the built-in ListingReport2 gets the same data
                ' and parameters.
                listing = New ListingReport2()
                listing.DataSource = ds11
                listing.DataMember = ds11.Tables(0).TableName

                If Not DetailCheck.Checked Then
                    listing.Parameters("Kriterium").Value = TranslationModule.Translate("Nur prozente die nicht leer sind")
                    listing.Parameters("KriteriumAlleProz").Value = TranslationModule.Translate("Tabelle für alle Prozente")
                Else
                    listing.Parameters("Kriterium").Value = TranslationModule.Translate("Dezember")
                    listing.Parameters("KriteriumAlleProz").Value = TranslationModule.Translate("Alle Prozente")
                End If

                TranslationModule.TranslateReport(listing)
                listing.ShowPreview()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            ' A cancel from KriteriumInString was already reported there and ends silently through
            ' the empty Catch above; other errors show a timed alert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The cursor is restored on every exit, including the early return.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Same page-mode guard as GenerateButton_Click.
            If PageSelectButton.Tag.ToString().Length = 0 And PageSelectButton.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate(""), MsgBoxStyle.Critical, "Information")
                Return
            End If

            ' The full filter replaces the value set by Load or reset in the shared
            ' ControlTypeName, and the grid form is given it.
            DataAccess.ControlTypeName = Where1()

            Dim zeichnenSpeichernPdfKriterium As New List(Of String)
            ' The list holding "pnr" is passed to the grid form.
            zeichnenSpeichernPdfKriterium.Add("pnr")

            ' A new grid form is created only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "Stücklisten") Then
                Dim frm As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Stückliste"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, zeichnenSpeichernPdfKriterium, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' The chosen path becomes the layout file that GenerateButton_Click loads.
        FolderEdit.Text = AppHelper.BrowseForFilteredFile("", FolderEdit.Text, False, "", String.Empty)
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' Both dates come from the same "Gestern" scalar query, so the range starts as a single
        ' day.
        DateFrom.EditValue = DataAccess2.ExecuteScalarObject("Gestern")
        DateTo.EditValue = DataAccess2.ExecuteScalarObject("Gestern")
        FirstPeriodCombo.EditValue = "Januar"
        ' ControlTypeName must be set before ExecuteScalarInt reads it; the count it returns is
        ' embedded in the button text that GenerateButton_Click later parses.
        DataAccess.ControlTypeName = "12.2019"
        PageSelectButton.Text = String.Format("Anzeigen der Artikel, bei denen für einen Monat kein {0} vorhanden ist. Gewünschten Monat auswählen {1}", TranslationModule.Translate("Verkaufspreis"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
        PageSelectButton.Tag = String.Empty
        ' An empty Tag with TabIndex 0 means no page filter is applied by Where1.
        PageSelectButton.TabIndex = 0
    End Sub

    Private Sub DetailCheck_CheckedChanged(sender As Object, e As EventArgs) Handles DetailCheck.CheckedChanged
        ' HideZeroCheck is hidden in detail mode because the per-row step it controls is skipped
        ' there.
        If DetailCheck.Checked Then
            DetailCheck.Text = TranslationModule.Translate("")
            HideZeroCheck.Visible = False
        Else
            DetailCheck.Text = TranslationModule.Translate("")
            HideZeroCheck.Visible = True
        End If
    End Sub
End Class
