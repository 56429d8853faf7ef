' Drives a panel of generated buttons with a search box that shows or hides them by their text,
' and a serial barcode reader that feeds a queue of codes. StartSerialPort opens the port and
' enables two timers. RefreshTimer's tick reads the port and appends complete 13-character codes
' to _BarkodList. AutoSaveTimer's tick hands the head of that list to ProcessPendingCode, which
' searches the grid and runs the code only when exactly one row matches. Each tick stops its own
' timer while it works and restarts it in Finally, so a tick never overlaps itself. Row colouring
' and an asynchronous save check are also handled here.
Imports System.IO.Ports
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Last text taken from FilterEdit by ProcessReceivedText; its length decides how the reading
    ''' is handled.
    ''' </summary>
    Private _UrunBarkod As String
    ''' <summary>
    ''' Queue of pending codes: both reading paths add to the back, and ProcessPendingCode consumes
    ''' index 0. It must be assigned before any read or timer tick, since every path adds to it or
    ''' counts it.
    ''' </summary>
    Private _BarkodList As List(Of String)
    Private _BarkodSecond As String
    ''' <summary>
    ''' Trailing fragment shorter than 13 characters from the previous read; it is prepended to the
    ''' next read so that a code split across two reads is rejoined.
    ''' </summary>
    Private _SerialRemainder As String = String.Empty
    ''' <summary>
    ''' Button sizes and layout option passed to ProcessingState.AddButton; _ButtonWidth also sets
    ''' the width of the search box.
    ''' </summary>
    Public _ButtonWidth As Integer
    Public _ButtonHeight As Integer
    Public _ButtonMaxByColumn As Integer
    Public ButtonOption As Integer
    ''' <summary>
    ''' StartSerialPort stops with an alert when this is empty.
    ''' </summary>
    Private _ComPortName As String
    ''' <summary>
    ''' Colour names resolved with Color.FromName in ColorRows; an unknown name yields an empty
    ''' colour rather than an exception.
    ''' </summary>
    Private _BeniAktif As String
    Private _BeniAktif2 As String
    Private _BeniUrl As String
    Private _BeniUrl2 As String

    Private Sub OnToggleButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ShowSummary()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnResetClick2(ByVal sender As Object, ByVal e As EventArgs)
        OnResetClick(Nothing, Nothing)
    End Sub

    Private Sub OnSelectAllClick(ByVal sender As Object, ByVal e As EventArgs)
        ItemsGridView.SelectAll()
    End Sub

    Private Sub OnClearSelectionClick(ByVal sender As Object, ByVal e As EventArgs)
        ItemsGridView.ClearSelection()

    End Sub

    ''' <summary>
    ''' The box's name "ButtonFilter" is how both filter loops recognise it and skip it.
    ''' </summary>
    Private Sub AddSearchBox()
        Try
            Dim ButonFilter As New TextEdit
            ButonFilter.Location = New System.Drawing.Point(3, 3)
            ButonFilter.Name = "ButtonFilter"
            ButonFilter.Properties.Appearance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
            ButonFilter.Properties.Appearance.Options.UseFont = True
            ButonFilter.Properties.NullValuePrompt = TranslationModule.Translate("Ara")
            ButonFilter.Properties.NullValuePromptShowForEmptyValue = True
            ButonFilter.Size = New System.Drawing.Size(_ButtonWidth, 30)
            ButonFilter.TabIndex = 1
            ' Every change to the text re-runs the filter over all buttons.
            AddHandler ButonFilter.EditValueChanged, AddressOf FilterButtons
            AddHandler ButonFilter.DoubleClick, AddressOf OnSearchDoubleClick
            ContentPanel.Controls.Add(ButonFilter)
        Catch ex As Exception
            XtraMessageBox.Show("Search box error: " + ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub RebuildButtons2()
        Try
            ' Disposing a control removes it from ContentPanel.Controls, so repeatedly disposing
            ' index 0 empties the panel.
            Do While ContentPanel.Controls.Count > 0
                ContentPanel.Controls(0).Dispose()
            Loop
            ContentPanel.Controls.Clear()
            ' The search box is added first, so it comes before the "All" button in the panel.
            AddSearchBox()
            ' The translated "All" text is what both filter methods compare against to leave this
            ' button untouched.
            ProcessingState.AddButton(ContentPanel, TranslationModule.Translate("All"), "ShowAll", _ButtonMaxByColumn, _ButtonWidth, _ButtonHeight, AddressOf ShowAllButtons, _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, ButtonOption, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
        End Try
    End Sub

    Private Sub ShowAllButtons()
        SetResultsPageVisible(True)
    End Sub

    ''' <summary>
    ''' Case-sensitive substring match: with the text "Ta", a button "Tart" stays visible, while
    ''' "Tea" and "tart" are hidden. SkipCount counts the visible buttons for the tab title. An
    ''' empty text matches every button, because Contains("") is true.
    ''' </summary>
    Public Sub FilterButtons(ByVal sender As TextEdit, ByVal e As EventArgs)
        Dim SkipCount As Integer = 0
        Try
            Dim ButtonFilter As TextEdit = sender
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ContentPanel.SuspendLayout()
            ' Every control other than the search box is cast to SimpleButton.
            For Each ctl As Control In ContentPanel.Controls
                If ctl.Name <> "ButtonFilter" Then
                    Dim ButonShow As SimpleButton = ctl
                    If ButonShow.Text <> TranslationModule.Translate("All") Then
                        If ButonShow.Text.Contains(ButtonFilter.Text) Then
                            ButonShow.Visible = True
                            SkipCount = SkipCount + 1
                        Else
                            ButonShow.Visible = False
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error, so the title then shows only the count reached before the
            ' failure.
            SecondTabPage.Text = TranslationModule.Translate("Filtre") + " " + SkipCount.ToString
            SplashScreenManager.CloseForm(False)
            ContentPanel.ResumeLayout()
        End Try


    End Sub

    ''' <summary>
    ''' With filter True a button must start with search; with filter False it only needs to contain
    ''' it. For search "Cake", the button "Hot Cake" is shown in the second mode only. An empty
    ''' search shows every button.
    ''' </summary>
    Public Sub FilterButtonsByText(search As String, ByVal filter As Boolean)
        Dim SkipCount As Integer = 0
        Try
            ContentPanel.SuspendLayout()
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            For Each ctl As Control In ContentPanel.Controls
                If ctl.Name <> "ButtonFilter" Then
                    Dim ButonShow As SimpleButton = ctl
                    If ButonShow.Text <> TranslationModule.Translate("All") Then
                        If search = String.Empty Then
                            ButonShow.Visible = True
                            SkipCount = SkipCount + 1
                        ElseIf Not filter And ButonShow.Text.Contains(search) Then
                            ButonShow.Visible = True
                            SkipCount = SkipCount + 1
                        ElseIf filter And ButonShow.Text.StartsWith(search) Then
                            ButonShow.Visible = True
                            SkipCount = SkipCount + 1
                        Else
                            ButonShow.Visible = False
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hata" + ex.Message.ToString, 10000)
        Finally
            SecondTabPage.Text = TranslationModule.Translate("Filtre") + " " + SkipCount.ToString
            ContentPanel.ResumeLayout()
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    ''' <summary>
    ''' Opens OpenTextEditor with the box's current text; any exception is ignored.
    ''' </summary>
    Private Sub OnSearchDoubleClick(ByVal sender As TextEdit, ByVal e As EventArgs)
        Try
            Dim ctl As TextEdit
            ctl = sender
            OpenTextEditor(ctl, ctl.Text, 0, True)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Reads whatever text is buffered on the port and passes it to ProcessReceivedText.
    ''' </summary>
    Private Sub OnSerialDataReceived(sender As Object, e As SerialDataReceivedEventArgs)
        Try
            Dim port As SerialPort = DirectCast(sender, SerialPort)
            ProcessReceivedText(port.ReadExisting)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ReadError" + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' An 8-character reading becomes LastCode. A 7-character reading contributes its first five
    ''' characters, appended to LastCode. For example, "12345678" followed by "ABCDE12" queues
    ''' "12345678ABCDE", a 13-character code. The code is processed at once only if the queue was
    ''' empty beforehand; otherwise the AutoSaveTimer picks it up later.
    ''' </summary>
    Private Sub ProcessReceivedText(value As String)
        ' FilterEdit is written only when no invoke is required. In the other case _UrunBarkod is
        ' read from whatever text the box already holds.
        If FilterEdit.InvokeRequired Then
        Else
            FilterEdit.Text = value
        End If
        _UrunBarkod = FilterEdit.Text
        If _UrunBarkod.Length = 8 Then
            LastCode = _UrunBarkod
        ElseIf _UrunBarkod.Length = 7 Then
            _BarkodSecond = _UrunBarkod.Substring(0, 5)
            _BarkodList.Add(LastCode + _BarkodSecond)
            If _BarkodList.Count = 1 Then
                ProcessPendingCode()
            End If

        Else
            ' A reading of any other length is only reported, never queued.
            GridHelper.ShowTimedAlert("Barkod" + _UrunBarkod + " " + CStr(_UrunBarkod.Length), 10000)
        End If
    End Sub

    Private Sub StartSerialPort()
        Try
            ' BarkodOkuEnable is both the switch and the RefreshTimer interval in milliseconds; a
            ' value of "500" reads every half second, and "0" does nothing. A non-numeric value
            ' throws and is reported by the Catch below.
            Dim BarkodOku As Long = Convert.ToInt32(DataAccess.SettingsKey.GetValue("BarkodOkuEnable", "0"))
            If BarkodOku > 0 Then
                If _ComPortName = String.Empty Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ComPortNull"), 10000)

                    Exit Sub
                End If
                ' OnSerialTimerTick reads from this form-level port.
                SerialPort = New SerialPort(_ComPortName)
                SerialPort.Open()
                FilterEdit.Text = TranslationModule.Translate("BarkodReadingText") + BarkodOku.ToString + TranslationModule.Translate("BarkodReadingSpeedText")
                DescriptionMemo.Visible = True
                ModifiedLabel.Visible = True
                RefreshTimer.Interval = BarkodOku
                RefreshTimer.Enabled = True
                Thumbnail.Visible = True
                Thumbnail.ToolTip = FilterEdit.Text
                ' BarkodOkuSearchEnable likewise sets the processing interval. When it is zero,
                ' codes are still read and queued, but nothing processes them until
                ' ToggleScanTimer enables the timer.
                BarkodOku = Convert.ToInt32(DataAccess.SettingsKey.GetValue("BarkodOkuSearchEnable", "0"))
                If BarkodOku > 0 Then
                    AutoSaveTimer.Interval = BarkodOku
                    AutoSaveTimer.Enabled = True
                    Icon.Visible = True
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("BarkodSearchNull"), 10000)
                End If
                GridHelper.ShowErrorAlert(_ComPortName + " " + TranslationModule.Translate("BarkodOkuOpen"), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("BarkodOkuHata" + ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Puts the oldest code into SearchEdit and lets ProcessCurrentRow apply it. The head of the
    ''' queue is removed in both outcomes, so a code that matches nothing is dropped and not
    ''' retried.
    ''' </summary>
    Private Sub ProcessPendingCode()
        Try
            If _BarkodList.Count > 0 Then
                SearchEdit.Text = _BarkodList(0)
                FilterEdit.Text = "BarkodLastText" + SearchEdit.Text
                ProcessCurrentRow()
                ' The code runs and leaves the queue only when the search narrows the grid to
                ' exactly one row. Otherwise it is reported and removed from the queue.
                If ItemsGridView.DataRowCount = 1 Then

                    RunProcess()
                    If _BarkodList.Count > 0 Then
                        _BarkodList.RemoveAt(0)
                    End If
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("BarkodNullError"), 10000)
                    If _BarkodList.Count > 0 Then
                        _BarkodList.RemoveAt(0)
                    End If
                End If

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("BarkodReadError" + ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Stopping the timer first prevents re-entry while the port is read; Thumbnail is hidden
    ''' during the read.
    ''' </summary>
    Private Sub OnSerialTimerTick(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshTimer.Tick
        Try
            RefreshTimer.Stop()
            Thumbnail.Visible = False
            ' Example: a read of "1234567890123" + CR + "12345" queues the first code and keeps
            ' "12345". The next read, "67890123" + CR, is joined to it as "1234567890123".
            Dim values As String = _SerialRemainder + SerialPort.ReadExisting
            _SerialRemainder = String.Empty
            FilterEdit.Text = String.Empty

            ' Reads are split on carriage return. Only trimmed parts of exactly 13 characters are
            ' queued. A shorter trailing part is kept and joined to the next read; other fragments
            ' and blank parts are dropped.
            Dim parts() As String = values.Split(Chr(13))
            For i As Integer = 0 To parts.Length - 1
                parts(i) = parts(i).Trim
                ' A last part of exactly 13 characters is queued at once, even without a trailing
                ' carriage return.
                If parts(i).Length = 13 Then
                    _BarkodList.Add(parts(i))
                    FilterEdit.Text += parts(i) + " "
                ElseIf i = parts.Length - 1 AndAlso parts(i).Length > 0 AndAlso parts(i).Length < 13 Then
                    _SerialRemainder = parts(i)
                End If

            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' The count label and the pending list are refreshed after every tick, including
            ' failed ones.
            ModifiedLabel.Text = _BarkodList.Count.ToString
            UpdatePendingText()
            RefreshTimer.Start()
            Thumbnail.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Processes at most one queued code per tick. Errors are swallowed, and the Finally restarts
    ''' the timer so processing continues.
    ''' </summary>
    Private Sub OnRefreshTimerTick(ByVal sender As Object, ByVal e As EventArgs) Handles AutoSaveTimer.Tick
        Try
            AutoSaveTimer.Stop()
            ProcessPendingCode()
        Catch
        Finally
            ModifiedLabel.Text = _BarkodList.Count.ToString
            UpdatePendingText()
            AutoSaveTimer.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the pending codes, separated by spaces, in DescriptionMemo.
    ''' </summary>
    Private Sub UpdatePendingText()
        Dim txt As String = String.Empty
        For i As Integer = 0 To _BarkodList.Count - 1
            txt = txt + _BarkodList(i) + " "
        Next
        DescriptionMemo.Text = txt
    End Sub

    ''' <summary>
    ''' Pauses or resumes processing of queued codes; the icon image reflects the new state.
    ''' </summary>
    Private Sub ToggleScanTimer(ByVal sender As Object, ByVal e As EventArgs)
        If AutoSaveTimer.Enabled Then
            AutoSaveTimer.Enabled = False
            Icon.Image = ImageResources.LoadBitmap060()
        Else
            AutoSaveTimer.Enabled = True
            Icon.Image = ImageResources.GetBitmap223()
        End If

    End Sub

    ''' <summary>
    ''' Pauses or resumes reading from the port; the image reflects the new state.
    ''' </summary>
    Private Sub ToggleRefreshTimer(ByVal sender As Object, ByVal e As EventArgs)
        If RefreshTimer.Enabled Then
            RefreshTimer.Enabled = False
            Thumbnail.Image = ImageResources.GetBitmap0332()
        Else
            RefreshTimer.Enabled = True
            Thumbnail.Image = ImageResources.GetBitmap223()
        End If


    End Sub

    ''' <summary>
    ''' A non-null begeni_sayisi takes precedence over begeni_url for the colours. An aktif value of
    ''' 0 then overrides both with light pink. Rows with negative handles keep their default look,
    ''' and any exception leaves the row unstyled.
    ''' </summary>
    Private Sub ColorRows(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            Dim view As GridView = sender
            If e.RowHandle >= 0 Then

                If view.GetRowCellValue(e.RowHandle, view.Columns("begeni_sayisi")) IsNot DBNull.Value Then

                    e.Appearance.BackColor = Color.FromName(_BeniAktif)
                    e.Appearance.BackColor2 = Color.FromName(_BeniAktif2)
                ElseIf view.GetRowCellValue(e.RowHandle, view.Columns("begeni_url")) IsNot DBNull.Value Then
                    e.Appearance.BackColor = Color.FromName(_BeniUrl)
                    e.Appearance.BackColor2 = Color.FromName(_BeniUrl2)


                End If
                If view.GetRowCellValue(e.RowHandle, view.Columns("aktif")) = 0.0 Then
                    e.Appearance.BackColor = Color.LightPink
                    e.Appearance.BackColor2 = Color.LightPink
                End If
            End If

        Catch
        End Try
    End Sub

    Private Async Function CheckConnectionAsync() As Task(Of Boolean)
        Return Await ValidateItemsAsync(False)
    End Function

    ''' <summary>
    ''' In mode 0, the amount comes from the preset when PresetAmount is positive. Otherwise it
    ''' comes from CodeEdit, and the button id and amount are stored on the record. The record is
    ''' then validated, marked Confirmed and saved. In other modes it is saved only if it was
    ''' already confirmed, and otherwise nothing happens.
    ''' </summary>
    Private Async Sub ApplySettings()
        Dim result As Boolean
        Try
            If ProcessingState.PrimaryRecord.Mode = 0 Then
                If ProcessingState.PrimaryRecord.PresetAmount > 0 Then
                    AmountE = ProcessingState.PrimaryRecord.Amount
                Else
                    AmountE = CDec(CodeEdit.EditValue)
                    ProcessingState.PrimaryRecord.ButtonId = CInt(SaveButton.Tag)
                    ProcessingState.PrimaryRecord.Amount = AmountE
                End If
                ' As an Async Sub this cannot be awaited by its caller; the rest of the method
                ' runs after validation completes.
                result = Await ValidateItemsAsync(True)
                If Not result Then
                    XtraMessageBox.Show("The record could not be verified.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Exit Sub
                End If
                ProcessingState.PrimaryRecord.Confirmed = True
                FinishSave(CInt(SaveButton.Tag))
            ElseIf ProcessingState.PrimaryRecord.Confirmed Then
                FinishSave(CInt(SaveButton.Tag))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Save error: " + ex.Message.ToString, 10000)
        Finally
            ' Re-enables the button in every outcome, including the early Exit Sub after a failed
            ' validation.
            SaveButton.Enabled = True
        End Try
    End Sub

End Class
