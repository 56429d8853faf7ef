' Provides a form for running a bulk operation over two checked lists of warehouse codes, filled
' from the "SkladKM" and "Sklad" queries. Each selection change rebuilds a filter string from both
' lists and uses it to refresh the counts shown on the preview and generate buttons. Generate
' either sends one "Setx" command or, when DataAccess.IsDirty is false, runs a command for every
' pair of warehouses. DataAccess.ControlTypeName is shared scratch space that every builder
' overwrites, so its value depends on which builder ran last.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class BulkGenerateForm

    ''' <summary>
    ''' Preselected primary code from the constructor; zero or less means "check every item" at
    ''' load.
    ''' </summary>
    Private glPrimaryID As Integer
    Private glSecondaryID As Integer
    ''' <summary>
    ''' Declared but never read or written by the methods here.
    ''' </summary>
    Private Property SourceData As DataSet

    Sub New(Optional ByVal p_primary As Integer = 0, Optional ByVal p_secondary As Integer = 0)

        ' Этот вызов является обязательным.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        glPrimaryID = p_primary
        glSecondaryID = p_secondary
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        UpdateRunCaption()
        UpdateGenerateCaption()
    End Sub

    Private Sub BulkGenerateForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Configures the numeric mask on MaskEdit; its text is later passed through
            ' NormalizeDecimalPoint into every generate command.
            GridHelper.ApplyNumericMask(MaskEdit, 2, 2)

            ' The Tag is set first because its text is passed as the query name that fills the
            ' combo.
            SecondaryCombo.Tag = "Sklad"
            GridHelper.BindCheckedComboBoxToQuery(SecondaryCombo, CStr(SecondaryCombo.Tag), "Value", "Display")

            PrimaryCombo.Tag = "SkladKM"
            GridHelper.BindCheckedComboBoxToQuery(PrimaryCombo, CStr(PrimaryCombo.Tag), "Value", "Display")

            ' An ID passed to the constructor selects that single code; otherwise every item is
            ' checked.
            If glPrimaryID > 0 Then
                PrimaryCombo.EditValue = glPrimaryID
            Else
                PrimaryCombo.CheckAll()
            End If

            If glSecondaryID > 0 Then
                SecondaryCombo.EditValue = glSecondaryID
            Else
                SecondaryCombo.CheckAll()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Runs in Finally so the form is translated and both captions get counts even if
            ' binding failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            UpdateRunCaption()
            UpdateGenerateCaption()
        End Try
    End Sub

    Private Sub GenerateButton_Click(sender As Object, e As EventArgs) Handles GenerateButton.Click

        Try
            ' Disabled for the whole run so a second click cannot start another generate; the
            ' Finally re-enables it even if the run fails.
            GenerateButton.Enabled = False
            GenerateReport()
            UpdateRunCaption()
            UpdateGenerateCaption()
        Catch ex As Exception
        Finally
            GenerateButton.Enabled = True

        End Try
    End Sub

    Public Sub UpdateGenerateCaption()
        Try
            Dim newW As String = String.Empty
            ' Example: primary "1,2" and secondary "5" give "( Where Skl.kod in (1,2) or
            ' SklNac.kod in (5))"; with both empty the filter stays empty.
            If PrimaryCombo.EditValue IsNot Nothing AndAlso PrimaryCombo.EditValue.ToString.Length > 0 Then newW = " Where Skl.kod in (" & PrimaryCombo.EditValue & ")"
            If SecondaryCombo.EditValue IsNot Nothing AndAlso SecondaryCombo.EditValue.ToString.Length > 0 Then
                If newW.Length > 0 Then newW &= " or "
                newW += " SklNac.kod in (" & SecondaryCombo.EditValue & ")"
            End If
            If newW.Length > 0 Then newW = "(" & newW & ")"
            ' The generate count is queried only when IsDirty is set; otherwise the caption shows
            ' no count.
            If DataAccess.IsDirty Then
                ' Stored in the shared ControlTypeName, overwriting the "Getx" text that
                ' UpdateRunCaption put there just before.
                DataAccess.ControlTypeName = " and " + newW
                GenerateButton.Text = TranslationModule.Translate("Настройка наценок") + " ->" + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + ")"
            Else
                GenerateButton.Text = TranslationModule.Translate("Настройка наценок")
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error setSkladText " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub GenerateReport()
        Try
            Dim newW As String = String.Empty
            ' Same filter as UpdateGenerateCaption, but EditValue is read without a Nothing check.
            If PrimaryCombo.EditValue.ToString.Length > 0 Then newW = " Where Skl.kod in (" & PrimaryCombo.EditValue & ")"
            If SecondaryCombo.EditValue.ToString.Length > 0 Then
                If newW.Length > 0 Then newW &= " or "
                newW += " SklNac.kod in (" & SecondaryCombo.EditValue & ")"
            End If
            If newW.Length > 0 Then newW = "(" & newW & ")"

            ' The wait form stays up for both branches; the Finally always closes it.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If DataAccess.IsDirty Then
                ' One command carries the normalized mask value followed by the filter, separated
                ' by ", ".
                DataAccess.ControlTypeName = "Setx " + AppHelper.NormalizeDecimalPoint(MaskEdit.Text) + ", " + newW
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, True)
            Else
                ' Without IsDirty the work is done pair by pair in RefreshData instead.
                RefreshData()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error GenerateReport " + ex.Message.ToString, 10000)

        Finally
            ' Whether the run succeeded or failed, the grid form returned by the registry is
            ' refreshed if one exists.
            If ServiceRegistry.GetDataGridForm19() IsNot Nothing Then ServiceRegistry.GetDataGridForm19().RefreshGridData(Nothing, Nothing)
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub RefreshData()
        Try
            Dim gsum As Integer = 0
            Dim strSkl As String = String.Empty
            ' Both lists are filtered with "Skl.kod", unlike the captions, which use "SklNac.kod"
            ' for the secondary list.
            If SecondaryCombo.EditValue.ToString.Length > 0 Then strSkl = " Where Skl.kod in (" & SecondaryCombo.EditValue & ")"
            Dim dsSklad As DataTable = DataAccess2.FillDataTable(" SpRefresh ," & strSkl, "Nacl")
            ' A missing table ends the run before the progress bar is touched.
            If IsNothing(dsSklad) Then
                XtraMessageBox.Show(TranslationModule.Translate("Склады не определены"), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            strSkl = String.Empty
            If PrimaryCombo.EditValue.ToString.Length > 0 Then strSkl = " Where Skl.kod in (" & PrimaryCombo.EditValue & ")"

            Dim dsSkladKM As DataTable = DataAccess2.FillDataTable(" SpRefresh ," & strSkl, "Nacl")
            If IsNothing(dsSkladKM) Then
                XtraMessageBox.Show(TranslationModule.Translate("Склады контрагентов не определены"), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ' One step per pair; for example, 3 secondary rows × 4 primary rows give a maximum of
            ' 12.
            Dim n As Integer = dsSklad.Rows.Count * dsSkladKM.Rows.Count
            ProgressBar.Properties.Maximum = n
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            Dim mySql As String
            For Each row As DataRow In dsSklad.Rows
                For Each row_km As DataRow In dsSkladKM.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' Each pair is sent as three variable assignments: the primary row's Value,
                    ' the secondary row's Value and the normalized mask text.
                    mySql = "Set @Sk_KM=(" + row_km("Value").ToString + ");Set @Sklad=(" + row("Value").ToString + ");Set @Dni=(" + AppHelper.NormalizeDecimalPoint(MaskEdit.Text) + ")"
                    Dim mysum As Integer
                    Try
                        ' Reset for each pair, so the running total only adds what the current
                        ' call leaves in mysum. A pair whose call throws is skipped silently and
                        ' the loop moves on.
                        mysum = 0
                        DataAccess2.ExecuteNonQueryWithProgress(mySql, String.Empty, mysum, 30)
                    Catch
                    End Try
                    gsum += mysum
                Next
            Next

            dsSklad = Nothing
            dsSkladKM = Nothing

            ' The splash is closed before the message box so the summary is not hidden behind the
            ' wait form.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format(TranslationModule.Translate("Обработано {0} позиций"), gsum), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Catch ex As Exception

            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub UpdateRunCaption()
        Try
            Dim newW As String = String.Empty
            If PrimaryCombo.EditValue IsNot Nothing AndAlso PrimaryCombo.EditValue.ToString.Length > 0 Then newW = " Where Skl.kod in (" & PrimaryCombo.EditValue & ")"
            If SecondaryCombo.EditValue IsNot Nothing AndAlso SecondaryCombo.EditValue.ToString.Length > 0 Then
                If newW.Length > 0 Then newW &= " or "
                newW += " SklNac.kod in (" & SecondaryCombo.EditValue & ")"
            End If
            If newW.Length > 0 Then newW = "(" & newW & ")"
            ' "Getx" plus the filter; the scalar result becomes the count in PreviewButton's
            ' caption.
            DataAccess.ControlTypeName = "Getx " + newW
            PreviewButton.Text = TranslationModule.Translate("Выгрузить остатки") + " ->" + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + ")"

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error UpdateRunCaption " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub OpenPreviewForm()
        Try

            Dim newW As String = String.Empty
            ' Builds the same condition as the other methods but does not wrap it in parentheses;
            ' it is passed unwrapped as the last argument of RecordEditorForm9.
            If PrimaryCombo.EditValue IsNot Nothing AndAlso PrimaryCombo.EditValue.ToString.Length > 0 Then newW = " Where Skl.kod in (" & PrimaryCombo.EditValue & ")"
            If SecondaryCombo.EditValue IsNot Nothing AndAlso SecondaryCombo.EditValue.ToString.Length > 0 Then
                If newW.Length > 0 Then newW &= " or "
                newW += " SklNac.kod in (" & SecondaryCombo.EditValue & ")"
            End If

            Try
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' If an owned form named "mOstalnoe" exists it is activated; otherwise a new
                ' editor is created.
                If Not FormLauncher.ActivateOwnedForm(Me, "mOstalnoe") Then
                    Dim y2 As New RecordEditorForm9("Value", String.Empty, String.Empty, "Менеджер оплат", True, True, True, Nothing, Nothing, 0, 0, newW)

                    ' Made an owned form, so the name lookup above can find it on the next click.
                    Me.AddOwnedForm(y2)
                    y2.Show()
                End If
            Catch
                ' Rethrown so the inner Finally closes the splash before the outer handler shows
                ' the alert.
                Throw
            Finally
                SplashScreenManager.CloseForm(False)
            End Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click

        OpenPreviewForm()

    End Sub

    Private Sub SecondaryCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondaryCombo.EditValueChanged
        Try
            Dim count As Int16
            ' An empty EditValue counts as zero selections. Otherwise the count is the number of
            ' comma-separated pieces, so "3,7,9" gives 3.
            If SecondaryCombo.EditValue = String.Empty Then
                count = 0
            Else
                count = SecondaryCombo.EditValue.ToString.Split(",").Length()
            End If

            ' The format puts argument 1, the count, before argument 0, the translated label.
            SecondaryCountLabel.Text = String.Format("{1} выбрано: {0}", TranslationModule.Translate("Склад контрагента"), count)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error SecondaryCombo " + ex.Message.ToString, 10000)

        Finally
            ' Both captions are refreshed here even if counting failed, so the button counts
            ' follow every selection change.
            UpdateRunCaption()
            UpdateGenerateCaption()
        End Try

    End Sub

    Private Sub PrimaryCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrimaryCombo.EditValueChanged
        Try
            Dim count As Int16

            If PrimaryCombo.EditValue = String.Empty Then
                count = 0
            Else
                count = PrimaryCombo.EditValue.ToString.Split(",").Length()
            End If

            PrimaryCountLabel.Text = String.Format("{1} выбрано: {0}", TranslationModule.Translate("Остатки склада"), count)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error PrimaryCombo " + ex.Message.ToString, 10000)

        Finally
            ' Same refresh as the secondary handler, keeping both captions in step with the
            ' primary selection.
            UpdateRunCaption()
            UpdateGenerateCaption()
        End Try
    End Sub
End Class
