' Exports order rows from a database view to a semicolon-separated text file for a chosen
' creation-date range and set of status IDs, and can also show the same rows in a grid. On load,
' the form checks feature permission and fills the start and end date editors with the earliest
' and latest DATE_CREATE in T_COMMANDES_CLI. It also fills the status selector with every entry
' checked. Export and preview both run Valitation first, then build one query through GetSplFact
' from the current editor values. Export runs that query once to size the progress bar, then again
' through a reader, writing each row in ISO-8859-1 to the path in filePathEdit.
Imports DevExpress.XtraEditors

Public NotInheritable Class ExportForm2

    Private Sub ExportForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Close is called when permission is refused, but the method does not return, so the
            ' date and status setup below still runs before the form closes.
            If Not MainMenuHelper.IsFeatureAllowed(202, Me.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate("Fermeture, niveau utilisateur invalide. Vérifiez vos autorisation avec votre administrateur ::") & CStr(202) & vbNewLine &
                                    "Mot de passe de secours :: " & AppHelper.BackupPassword, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Each date method swallows its own errors, so a failed query leaves that editor at
            ' its default instead of reaching the Catch here.
            ApplyStartDate()
            ApplyEndDate()

            ' The Tag holds the status column name that the binding helper receives, and CheckAll
            ' makes every status part of GetSplFact's IN list by default.
            Me.columnSelector.Tag = "ORDER_STATUS_ID"
            GridHelper.BindCheckedComboBoxToQuery(Me.columnSelector, CStr(Me.columnSelector.Tag), "LibStatuts", "ID_STATUS")
            Me.columnSelector.CheckAll()

            Me.filePathEdit.Text = ""
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Sits in Finally so the form is translated even when setup threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from a 01/01/1950 floor and keeps a non-null MAX only if it is later, e.g. a MAX of
    ''' 2021-03-05 shows that date on Azure, while an empty table returns DBNull and leaves 1950 on
    ''' AliceBlue.
    ''' </summary>
    Public Sub ApplyEndDate()

        Try
            Dim vMaxDate As Object = CDate("01/01/1950")

            ' The query text goes through DataAccess.ControlTypeName, which ApplyStartDate also
            ' overwrites.
            DataAccess.ControlTypeName = "SELECT MAX(DATE_CREATE) FROM T_COMMANDES_CLI"
            Dim maxDate As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If Not IsDBNull(maxDate) Then
                If maxDate > vMaxDate Then vMaxDate = maxDate
            End If

            If vMaxDate = CDate("01/01/1950") Then
                Me.endDate.BackColor = Color.AliceBlue
            Else
                Me.endDate.BackColor = Color.Azure
            End If

            Me.endDate.EditValue = vMaxDate

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ApplyEndDate with a 01/01/2250 ceiling: only a non-null MIN earlier than it
    ''' replaces it, otherwise the ceiling stays and the editor turns AliceBlue.
    ''' </summary>
    Public Sub ApplyStartDate()

        Try
            Dim vMinDate As Object = CDate("01/01/2250")

            DataAccess.ControlTypeName = "SELECT MIN(DATE_CREATE) FROM T_COMMANDES_CLI"
            Dim minDate As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If Not IsDBNull(minDate) Then
                If minDate < vMinDate Then vMinDate = minDate
            End If

            If vMinDate = CDate("01/01/2250") Then
                Me.startDate.BackColor = Color.AliceBlue
            Else
                Me.startDate.BackColor = Color.Azure
            End If

            Me.startDate.EditValue = vMinDate

        Catch
        End Try

    End Sub

    Private Sub browseButton_Click(sender As Object, e As EventArgs) Handles browseButton.Click

        AppHelper.BrowseForSaveFile("DirExportWeb", Me.filePathEdit.Text)
    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure warns and returns False; a time-only date literal
    ''' means the first day of year 1, so an editor whose DateTime is that minimum counts as unset,
    ''' and equal start and end dates pass.
    ''' </summary>
    Private Function Valitation() As Boolean
        Try
            If startDate.DateTime = #12:00:00 AM# Then
                XtraMessageBox.Show(TranslationModule.Translate("Vous devez definir une date de début d'extraction"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If endDate.DateTime = #12:00:00 AM# Then
                XtraMessageBox.Show(TranslationModule.Translate("Vous devez definir une date de fin d'extraction"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If startDate.DateTime > endDate.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate("La date de fin ne peut pas être infèrieur à la date de début"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub exportButton_Click(sender As Object, e As EventArgs) Handles exportButton.Click

        Try
            If Not Valitation() Then Exit Sub

            ' The separator follows every field, including the last, so fields a, b, c are written
            ' as "a;b;c;".
            Dim vSeparator As Char = CChar(";")
            Dim vRowLn As String = String.Empty

            '' Pour progressBar
            Dim dTbRowCrownt As DataTable = DataAccess2.FillDataTable(GetSplFact, "SplFact")
            If dTbRowCrownt Is Nothing Then Exit Sub

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = dTbRowCrownt.Rows.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            dTbRowCrownt.Dispose()
            dTbRowCrownt = Nothing

            ' IsDirty only chooses which data layer and connection string supply the reader; both
            ' branches write the file the same way.
            If DataAccess.IsDirty Then
                Dim MyDataX = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, GetSplFact, True)

                Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("iso-8859-1") '' ISO-8859-1 // Extended ASCII
                ' FileMode.Create replaces any existing file, and the file is created before
                ' HasRows is checked, so an empty result still leaves an empty file.
                Dim fs As New System.IO.FileStream(filePathEdit.Text, System.IO.FileMode.Create)
                Dim reader As New System.IO.StreamWriter(fs, enc)
                Try

                    If MyDataX.HasRows() Then
                        Do While MyDataX.Read()
                            progressBar.PerformStep()
                            progressBar.Update()
                            vRowLn = String.Empty

                            For zId As Integer = 0 To MyDataX.FieldCount - 1
                                vRowLn += MyDataX.Item(zId) & vSeparator
                            Next

                            reader.WriteLine(vRowLn)
                            progressLabel.Text = CStr(progressBar.EditValue & "/" & progressBar.Properties.Maximum)

                            ' DoEvents lets the bar and the label, e.g. "37/120", repaint during
                            ' the loop.
                            Application.DoEvents()
                        Loop
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Aucune données trouvées ::"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                    reader.Flush()
                    fs.Flush()
                Finally
                    ' Finally closes the reader and the file even when a write throws; the
                    ' exception then reaches the outer Catch.
                    MyDataX.Close()
                    MyDataX = Nothing

                    reader.Close()
                    fs.Close()
                End Try
            Else

                Dim vXData As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, GetSplFact, True)

                Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("iso-8859-1") '' ISO-8859-1 // Extended ASCII
                Dim fs As New System.IO.FileStream(filePathEdit.Text, System.IO.FileMode.Create)
                Dim reader As New System.IO.StreamWriter(fs, enc)
                Try

                    If vXData.HasRows() Then
                        Do While vXData.Read()
                            progressBar.PerformStep()
                            progressBar.Update()
                            vRowLn = String.Empty

                            For i As Integer = 0 To vXData.FieldCount - 1
                                vRowLn += vXData(i) & vSeparator
                            Next

                            reader.WriteLine(vRowLn)
                            progressLabel.Text = CStr(progressBar.EditValue & "/" & progressBar.Properties.Maximum)

                            Application.DoEvents()
                        Loop
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Aucune données trouvées ::"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                    reader.Flush()
                    fs.Flush()
                Finally
                    vXData.Close()
                    vXData = Nothing

                    reader.Close()
                    fs.Close()
                End Try
            End If

            ' Reached after either branch, including when no rows were found; only Yes opens the
            ' file through Process.Start, and the second button is the default.
            If XtraMessageBox.Show(TranslationModule.Translate("Génération terminer avec succès ::" & vbNewLine & vbNewLine & "Voulez-vous visualiser le fichier ?"), TranslationModule.Translate("Erreur"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                System.Diagnostics.Process.Start(filePathEdit.Text)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Function GetSplFact() As String
        ' Each editor's text goes through FormatQuotedDate, and DATE_CREATE is cast to date, so
        ' both bounds are inclusive whole days; the selector's EditValue supplies the checked IDs
        ' for IN, and DataAccess.FalseText sits between the view name and the first AND.
        GetSplFact = "SELECT * FROM [ViewExportOrderHeaderLine] " & DataAccess.FalseText & " AND CAST([DATE_CREATE] AS date) >= CAST('" & AppHelper.FormatQuotedDate(Me.startDate.Text) & "' AS date) AND CAST([DATE_CREATE] AS date) <= CAST('" & AppHelper.FormatQuotedDate(Me.endDate.Text) & "' AS date) AND [ORDER_STATUS_ID] IN (" & Me.columnSelector.EditValue.ToString() & ")"
    End Function

    Private Sub previewButton_Click(sender As Object, e As EventArgs) Handles previewButton.Click
        Try
            If Not Valitation() Then Exit Sub

            ' The whole result is loaded into memory and handed to GridForm8 as its last argument.
            Dim myDTSrc As DataTable = DataAccess2.FillDataTable(GetSplFact, "SplFact")

            ' When ActivateOwnedForm returns True no new window is created, so the table just
            ' loaded is not passed on.
            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then
                Dim vGView As New GridForm8("", TranslationModule.Translate("Visualiser l'export"), 1024, 728, "", "", True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, myDTSrc)
                Me.AddOwnedForm(vGView)
                vGView.Show()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
