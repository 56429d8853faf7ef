' Form code that fills a two-column grid from a delimited string, switches which of three tab
' pages is visible, builds and runs save scripts, opens child editor windows, and loads a record
' from a stored procedure into edit fields. Page switching depends on GetActiveTabIndex reading
' visibility before HideTabPages clears it, so every switcher reads first and hides second. The
' three Open…Window handlers differ only in the name passed to DocumentEditorForm, and each
' re-enables ApplyButton and closes the wait form in a Finally. GenerateReportFile collects one or
' two script strings and hands them to DataAccess2.RunScriptsWithProgressAndSql in one call.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab
Imports System.Data.SqlClient

Partial Public NotInheritable Class MainForm14
    Inherits DevExpress.XtraEditors.XtraForm

    Private psbno As String
    ''' <summary>
    ''' Shared editor for both grid columns; EnsurePageComboBox adds it to GetGrid86's repository
    ''' only when it is not already there, so reloads reuse it.
    ''' </summary>
    Private kullaniciadisy As RepositoryItemComboBox

    ''' <summary>
    ''' Input is a ';'-separated list whose entries look like "name#?rest": the text before '#'
    ''' fills KULLANICIADI and the text from two characters after '#' fills SUBELER, so "ali#x3"
    ''' gives "ali" and "3". Entries that are empty or have no '#' are skipped.
    ''' </summary>
    Public Sub LoadPagesIntoGrid(psbkullanicilar As String)
        Try
            Dim sayac As Integer
            Dim kullanicilist As New List(Of String)
            kullanicilist = psbkullanicilar.Split(";"c).ToList
            Dim sayi As Integer
            ' A fresh table is bound on every call, so rows from an earlier load are dropped
            ' before the new ones are added.
            Dim tabloperformans As New DataTable("Kullanicilar")
            DataAccess.AddStringColumn(tabloperformans, "KULLANICIADI", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tabloperformans, "SUBELER", False, 0, String.Empty, String.Empty, -1)
            GetGrid86.DataSource = tabloperformans
            GetGridView88.Columns("KULLANICIADI").Width = 200
            GetGridView88.Columns("SUBELER").Width = 200
            ' Run after binding because it looks up the KULLANICIADI and SUBELER columns, which
            ' exist only once the table is bound.
            EnsurePageComboBox()
            Dim sonisim As String
            Dim ilkisim As String
            For sayac = 0 To kullanicilist.Count - 1
                If kullanicilist(sayac).Length > 0 Then
                    sayi = kullanicilist(sayac).IndexOf("#")
                    If sayi > -1 Then

                        ilkisim = kullanicilist(sayac).Substring(0, sayi)
                        ' Requires at least one character after the '#'; if '#' is the last
                        ' character the start index passes the string end, Substring throws, and
                        ' the catch below shows the message with no later entries added.
                        sonisim = kullanicilist(sayac).Substring(sayi + 2, kullanicilist(sayac).Length - sayi - 2)
                        ' Each row is added through the view and committed with UpdateCurrentRow,
                        ' so the values go through the focused new-row handle into the bound
                        ' table.
                        GetGridView88.AddNewRow()
                        GetGridView88.SetRowCellValue(GetGridView88.FocusedRowHandle, GetGridView88.Columns("KULLANICIADI"), ilkisim)
                        GetGridView88.SetRowCellValue(GetGridView88.FocusedRowHandle, GetGridView88.Columns("SUBELER"), sonisim)
                        GetGridView88.UpdateCurrentRow()
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Combo items come from AppHelper.GetPrinterNamesWithExtras plus a literal "#X" entry, and
    ''' both grid columns get the same editor.
    ''' </summary>
    Private Sub EnsurePageComboBox()
        Try
            If Not GetGrid86.RepositoryItems.Contains(Me.kullaniciadisy) Then
                Dim kullaniciad As List(Of String) = AppHelper.GetPrinterNamesWithExtras(True, False)
                kullaniciad.Add("#X")
                GridHelper.FillRepositoryComboBoxItems(kullaniciadisy, kullaniciad, True, 12)
                GetGrid86.RepositoryItems.Add(Me.kullaniciadisy)
                GetGridView88.Columns("KULLANICIADI").ColumnEdit = kullaniciadisy
                GetGridView88.Columns("SUBELER").ColumnEdit = kullaniciadisy
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("kullaniciadicalistir> " + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every page of the given tab control; callers then show exactly one page.
    ''' </summary>
    Private Sub HideTabPages(xtab As XtraTabControl)
        Try
            For Each item In xtab.TabPages
                item.PageVisible = False
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("cokluacyaz>" + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Moves forward through the pages: First (index 1) to Second, Second (2) to Third, Third (3)
    ''' to First. GetActiveTabIndex must run before HideTabPages, because with all pages hidden it
    ''' would always return 3.
    ''' </summary>
    Private Sub ShowPrimaryPage()
        Try
            _activeTabIndex = GetActiveTabIndex()

            HideTabPages(MainTabs)
            If _activeTabIndex = 3 Then
                FirstTabPage.PageVisible = True
            ElseIf _activeTabIndex = 1 Then
                Me.SecondTabPage.PageVisible = True
            Else
                Me.ThirdTabPage.PageVisible = True
            End If
        Catch ex As Exception
            HideTabPages(MainTabs)
            FirstTabPage.PageVisible = True
        End Try
    End Sub
    ''' <summary>
    ''' Moves backward through the pages: First (1) to Third, Second (2) to First, Third (3) to
    ''' Second, using the same read-then-hide order as ShowPrimaryPage.
    ''' </summary>
    Private Sub ShowSecondaryPage()
        Try
            _activeTabIndex = GetActiveTabIndex()
            HideTabPages(MainTabs)
            If _activeTabIndex = 3 Then
                Me.SecondTabPage.PageVisible = True
            ElseIf _activeTabIndex = 1 Then
                Me.ThirdTabPage.PageVisible = True
            Else
                FirstTabPage.PageVisible = True
            End If
        Catch ex As Exception
            HideTabPages(MainTabs)
            FirstTabPage.PageVisible = True
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 when FirstTabPage is visible, else 2 when SecondTabPage is, else 3, which also
    ''' covers no page being visible. An exception gives 1.
    ''' </summary>
    Private Function GetActiveTabIndex() As Integer
        Dim sonuc As Integer
        Try
            If FirstTabPage.PageVisible Then
                sonuc = 1
            ElseIf SecondTabPage.PageVisible Then
                sonuc = 2
            Else
                sonuc = 3
            End If
        Catch ex As Exception
            sonuc = 1
        End Try
        Return sonuc
    End Function


    Private Sub OnPrimaryPageItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowPrimaryPage()
    End Sub

    Private Sub OnSecondaryPageItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowSecondaryPage()
    End Sub

    Private Sub OnCloseItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs only when the user answers Yes; the default button is No. The update SQL is always the
    ''' first script, and an RTF document string is added as a second script only when CountSpin is
    ''' above zero and CodeEdit has text. SaveSettings still runs after failures caught here, but
    ''' not after the user declines.
    ''' </summary>
    Private Sub GenerateReportFile(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If XtraMessageBox.Show("Kaydetmek istediğinize emin misiniz?" + System.Environment.NewLine + "(Bu işlem geri alınamaz !)", "Uyarı!", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

            Dim commandyazlist As New List(Of String)
            commandyazlist.Add(DataAccess2.BuildUpdateSql(Me, _resourceText, _reportCode, _currentState, _controlList, _reportType, Nothing, Nothing, String.Empty, False, String.Empty))

            If CountSpin.EditValue > 0 And CodeEdit.Text.Length > 0 Then
                Dim aciklamastr As String = String.Empty
                For sayac = 1 To CountSpin.EditValue
                    aciklamastr += "\\pard\par" + sayac.ToString + "-----------------------------\par"
                Next
                For koysayac = CountSpin.EditValue + 1 To 7
                    aciklamastr += "\\pard\par" + koysayac.ToString + "-----------------------------\par\par"
                Next
                If aciklamastr.Length > 0 Then
                    aciklamastr = aciklamastr.Substring(0, aciklamastr.Length - 1)
                End If
                ' The document text is kept in the shared DataAccess.ControlTypeName before being
                ' queued; each user field goes through AppHelper.EscapeQuotes before it is joined
                ' into the text.
                DataAccess.ControlTypeName = "{\rtf1\ansi\deff0{\fonttbl{\f0 Calibri;}}\sa120\sl255 \fs22" +
                    CountSpin.EditValue.ToString + "\par \b " + AppHelper.EscapeQuotes(DepthEdit.Text) +
                    CallerVerifier.GetString2(-1144325295) + AppHelper.EscapeQuotes(HeightEdit.Text) +
                    CallerVerifier.GetString2(-1144325340) + AppHelper.EscapeQuotes(WidthEdit.Text) +
                    CallerVerifier.GetString2(-1144325361) + AppHelper.EscapeQuotes(SizeEdit.Text) +
                    CallerVerifier.GetString2(-1144325357) + AppHelper.EscapeQuotes(PathEdit.Text) +
                    CallerVerifier.GetString2(-1144324890) + AppHelper.EscapeQuotes(NameEdit.Text) +
                    CallerVerifier.GetString2(-1144324919) + AppHelper.EscapeQuotes(GetTextBox18.Text) +
                    CallerVerifier.GetString2(-1144101247)
                If aciklamastr.Length > 0 Then DataAccess.ControlTypeName = DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144066343) + aciklamastr
                commandyazlist.Add(DataAccess.ControlTypeName)
            End If
            ' Both scripts run in one call; a False result shows the input-check alert instead of
            ' the notice.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, commandyazlist, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                ' The notice appears only when the "selectrecord" setting equals 1; the setting
                ' defaults to False when it is missing.
                If DataAccess.SettingsKey.GetValue("selectrecord", False) = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                End If
            Else
                GridHelper.ShowTimedAlert("Başarısız Girdileri kontrol ediniz !", 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Lets the user pick a file and puts the path in FilterEdit, starting from its current text;
    ''' any error is ignored and the field keeps its old value.
    ''' </summary>
    Private Sub FormatTitleText(sender As Object, e As EventArgs)
        Try
            FilterEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144129049), FilterEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' A _reportType of 0 stops with an error message. The Exit Sub still goes through the outer
    ''' Finally, so ApplyButton is re-enabled and CloseForm is called even when no wait form was
    ''' shown.
    ''' </summary>
    Private Sub OpenPreviewWindow(sender As Object, e As EventArgs)
        Try
            Try
                If _reportType = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Seçilen Kendi Branşlarınızda Değildir !", "Uyarı!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ApplyButton.Enabled = False
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' A new DocumentEditorForm is created only when ActivateOwnedForm finds no window
                ' for this name; the new one is added as an owned form of this form before it is
                ' shown.
                If Not FormLauncher.ActivateOwnedForm(Me, "FmNKTTank") Then
                    Dim formadd As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, _resourceText, "NKTTank", "Çalışan Seçiniz-اختر موظف", _reportType, String.Empty)
                    Me.AddOwnedForm(formadd)
                    formadd.Show()
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ApplyButton.Enabled = True
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one fixed set of texts into the same six fields that ApplyAlternateLabelTexts
    ''' overwrites with its own set; the last handler to run decides which set is shown.
    ''' </summary>
    Private Sub ApplyLabelTexts(sender As Object, e As EventArgs)
        GetTextBox18.Text = CallerVerifier.GetString2(-1144076785)
        InfoEdit2.Text = CallerVerifier.GetString2(-1144325011)
        GetTextBox38.Text = CallerVerifier.GetString2(-1144325039)
        GetTextBox40.Text = CallerVerifier.GetString2(-1144325104)
        GetTextBox32.Text = CallerVerifier.GetString2(-1144324651)
        InfoEdit6.Text = CallerVerifier.GetString2(-1144324714)
    End Sub

    Private Sub ApplyAlternateLabelTexts(sender As Object, e As EventArgs)
        GetTextBox18.Text = CallerVerifier.GetString2(-1144324776)
        InfoEdit2.Text = CallerVerifier.GetString2(-1144324852)
        GetTextBox38.Text = CallerVerifier.GetString2(-1144324367)
        GetTextBox40.Text = CallerVerifier.GetString2(-1144324431)
        GetTextBox32.Text = CallerVerifier.GetString2(-1144324482)
        InfoEdit6.Text = CallerVerifier.GetString2(-1144324552)
    End Sub

    ''' <summary>
    ''' Toggles masking on GetTextBox44, the field TestConnectionAsync sends as its second argument.
    ''' </summary>
    Private Sub ExportCurrentPage(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(GetTextBox44)
    End Sub

    ''' <summary>
    ''' Sends GetTextBox48 and GetTextBox44 to DataImporter.ProcessRequestAsync; any exception is
    ''' swallowed, so a failed request leaves the form unchanged.
    ''' </summary>
    Private Async Sub TestConnectionAsync(sender As Object, e As EventArgs)
        Dim connected As Boolean
        Try
            connected = Await DataImporter.ProcessRequestAsync(GetTextBox48.Text, GetTextBox44.Text, True, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The old image is kept until the new one is assigned, then disposed, so the picture box never
    ''' holds a disposed image. A missing file clears the picture. Disposing also releases the file
    ''' that Image.FromFile keeps open.
    ''' </summary>
    Private Sub RefreshPreviewImage(sender As Object, e As EventArgs)
        Dim previousImage As Image = PreviewPicture.Image
        If System.IO.File.Exists(FilterEdit.Text) Then
            PreviewPicture.Image = Image.FromFile(FilterEdit.Text)
        Else
            PreviewPicture.Image = Nothing
        End If
        If previousImage IsNot Nothing Then previousImage.Dispose()
    End Sub

    Private Sub LoadRecordFromProcedure(sender As Object, e As EventArgs) Handles GetButton98.Click
        Try
            Try
                Dim aranacak As String
                GetButton98.Enabled = False
                aranacak = LicenseManager.ReadLicenseSerial()
                If (MainMenuHelper.SentinelValue = 784512) Then

                    If (aranacak.Length = 0) Then
                        XtraMessageBox.Show("Arama kriteri seçimi yapılmamıştır", "Uyarı!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("Arama kriteri seçimi yapılmamıştır", "Uyarı!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim sdtacmdnesneyaz As SqlCommand
                ' The procedure runs only when the connection test succeeds and ExecuteScalarFlag
                ' returns -1; otherwise the method ends without a message.
                If DataAccess.TestActiveConnection(False) Then
                    If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = -1 Then


                        If aranacak.Length > 0 Then
                            ' The shared CommandConnection is reopened before the command is built
                            ' on it.
                            DataAccess.ReopenConnection(DataAccess.CommandConnection)
                            sdtacmdnesneyaz = New SqlCommand("SP_PSBSelectPNO", DataAccess.CommandConnection)
                            Using sdtacmdnesneyaz
                            sdtacmdnesneyaz.CommandType = CommandType.StoredProcedure

                            ' @NO is declared as VarChar(7); the other parameters are outputs
                            ' whose declared sizes set the longest value the procedure can return
                            ' into each.
                            sdtacmdnesneyaz.Parameters.Add("@NO", SqlDbType.VarChar, 7)
                            sdtacmdnesneyaz.Parameters("@NO").Value = aranacak
                            sdtacmdnesneyaz.Parameters.Add("@ADSOYAD", SqlDbType.VarChar, 200)
                            sdtacmdnesneyaz.Parameters("@ADSOYAD").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@VATANDASLIK", SqlDbType.VarChar, 100)
                            sdtacmdnesneyaz.Parameters("@VATANDASLIK").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@DOGUMYERI", SqlDbType.VarChar, 50)
                            sdtacmdnesneyaz.Parameters("@DOGUMYERI").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@YAKINTEL", SqlDbType.VarChar, 20)
                            sdtacmdnesneyaz.Parameters("@YAKINTEL").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@YAKINNAME", SqlDbType.VarChar, 200)
                            sdtacmdnesneyaz.Parameters("@YAKINNAME").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@DOGUMTARIH", SqlDbType.VarChar, 20)
                            sdtacmdnesneyaz.Parameters("@DOGUMTARIH").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@BILGIEK", SqlDbType.VarChar, 50)
                            sdtacmdnesneyaz.Parameters("@BILGIEK").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@BILGITEXT", SqlDbType.VarChar, 50)
                            sdtacmdnesneyaz.Parameters("@BILGITEXT").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@GSM", SqlDbType.VarChar, 50)
                            sdtacmdnesneyaz.Parameters("@GSM").Direction = ParameterDirection.Output
                            sdtacmdnesneyaz.Parameters.Add("@PSBNO", SqlDbType.VarChar, 12)
                            sdtacmdnesneyaz.Parameters("@PSBNO").Direction = ParameterDirection.Output

                            ' Output values can be read only after ExecuteNonQuery returns.
                            sdtacmdnesneyaz.ExecuteNonQuery()


                            Try
                                ' Each field is overwritten only when its output is not DBNull, so
                                ' a null result keeps the field's previous text. Any error while
                                ' copying stops the remaining assignments, including OwnerLookUp,
                                ' and is ignored.
                                If sdtacmdnesneyaz.Parameters("@ADSOYAD").Value IsNot DBNull.Value Then SourceEdit.Text = sdtacmdnesneyaz.Parameters("@ADSOYAD").Value
                                If sdtacmdnesneyaz.Parameters("@VATANDASLIK").Value IsNot DBNull.Value Then CommentEdit.Text = sdtacmdnesneyaz.Parameters("@VATANDASLIK").Value
                                If sdtacmdnesneyaz.Parameters("@DOGUMYERI").Value IsNot DBNull.Value Then ValueEdit.Text = sdtacmdnesneyaz.Parameters("@DOGUMYERI").Value
                                If sdtacmdnesneyaz.Parameters("@YAKINTEL").Value IsNot DBNull.Value Then ColorEdit.Text = sdtacmdnesneyaz.Parameters("@YAKINTEL").Value
                                If sdtacmdnesneyaz.Parameters("@YAKINNAME").Value IsNot DBNull.Value Then PriorityEdit.Text = sdtacmdnesneyaz.Parameters("@YAKINNAME").Value
                                If sdtacmdnesneyaz.Parameters("@DOGUMTARIH").Value IsNot DBNull.Value Then UrlEdit.Text = sdtacmdnesneyaz.Parameters("@DOGUMTARIH").Value
                                If sdtacmdnesneyaz.Parameters("@BILGIEK").Value IsNot DBNull.Value Then TagEdit.Text = sdtacmdnesneyaz.Parameters("@BILGIEK").Value
                                If sdtacmdnesneyaz.Parameters("@BILGITEXT").Value IsNot DBNull.Value Then KeyEdit.Text = sdtacmdnesneyaz.Parameters("@BILGITEXT").Value
                                If sdtacmdnesneyaz.Parameters("@GSM").Value IsNot DBNull.Value Then MaxEdit.Text = sdtacmdnesneyaz.Parameters("@GSM").Value
                                If sdtacmdnesneyaz.Parameters("@PSBNO").Value IsNot DBNull.Value Then NumberEdit.Text = sdtacmdnesneyaz.Parameters("@PSBNO").Value
                                OwnerLookUp.EditValue = "AllParts"
                            Catch

                            End Try
                            End Using
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("Arama kriterleri içinde uygun bir kayıt bulunamamıştır"), TranslationModule.Translate("Uyarı!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If

                End If


            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            GetButton98.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenPreviewWindow, but the new DocumentEditorForm is opened with "N_Yonetici".
    ''' The check for an existing window still uses "FmNKTTank".
    ''' </summary>
    Private Sub OpenSummaryWindow(sender As Object, e As EventArgs)
        Try
            Try
                If _reportType = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Seçilen Kendi Branşlarınızda Değildir !", "Uyarı!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ApplyButton.Enabled = False
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "FmNKTTank") Then
                    Dim formadd As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, _resourceText, "N_Yonetici", "Çalışan Seçiniz-اختر موظف", _reportType, String.Empty)
                    Me.AddOwnedForm(formadd)
                    formadd.Show()
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ApplyButton.Enabled = True
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Same flow as OpenPreviewWindow, but the new DocumentEditorForm is opened with
    ''' "N_Kalite_Takip_Egitimler". The check for an existing window still uses "FmNKTTank".
    ''' </summary>
    Private Sub OpenDetailWindow(sender As Object, e As EventArgs)

        Try
            Try
                If _reportType = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Seçilen Kendi Branşlarınızda Değildir !", "Uyarı!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ApplyButton.Enabled = False
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "FmNKTTank") Then
                    Dim formadd As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, _resourceText, "N_Kalite_Takip_Egitimler", "Çalışan Seçiniz-اختر موظف", _reportType, String.Empty)
                    Me.AddOwnedForm(formadd)
                    formadd.Show()
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ApplyButton.Enabled = True
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
