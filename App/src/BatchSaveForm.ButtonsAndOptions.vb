' Button and option handlers for the batch save form. A confirmed reset goes to PostRows or
' SaveBatch depending on ModeRadio, and on success it reports that, asks the main grid form to
' restore its filter state and repaints. The option handlers keep control visibility in step:
' ModeRadio drives SetPanelsVisible and then UpdateOptionVisibility, which reads FormatRadio,
' while two check boxes enable or hide the controls that depend on them. Several handlers catch
' exceptions, either showing the message or discarding it.
Imports DevExpress.XtraEditors
Imports TranslationModule

Partial Public NotInheritable Class BatchSaveForm
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' When zero, ShowDetailForm does nothing; otherwise the value is passed to the MainForm8
    ''' constructor.
    ''' </summary>
    Dim ResultCount As Integer
    ''' <summary>
    ''' Appended to the print preview title; an empty value shows a notice instead of opening the
    ''' preview.
    ''' </summary>
    Dim ReportTitle As String

    Private Sub OnConfirmAndSaveClick(aa As Object, ByVal [as] As EventArgs)
        Try
            ' The second element of FormLauncher.ActiveFilter is converted to a string, and when
            ' it equals KJ18.0 the reset is refused with an error message and nothing else runs.
            If CStr(FormLauncher.ActiveFilter(1)) = "KJ18.0" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Translate("Anda tidak berhak me-reset kode jurnal"), Translate("Pesan dari system"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The second button is the default, so pressing Enter does not reset; any answer
                ' other than Yes does nothing.
                Dim reply = DevExpress.XtraEditors.XtraMessageBox.Show(Translate("Anda yakin ingin me-reset nomor jurnal?"), Translate("Konfirmasi"), Windows.Forms.MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
                If reply = Windows.Forms.DialogResult.Yes Then
                    ' Mode 0 posts through PostRows, and any other mode goes through SaveBatch;
                    ' both branches then run the same success steps, but only when the call
                    ' returns True.
                    If ModeRadio.EditValue = 0 Then
                        If PostRows() = True Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(Translate("Reset kode jurnal berhasil dilakukan"), Translate("Pesan dari system"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' The null check covers the case where no main grid form is
                            ' registered; RestoreFilterState gets a null sender and null
                            ' arguments.
                            If Not ServiceRegistry.GetMainGridForm Is Nothing Then ServiceRegistry.GetMainGridForm.RestoreFilterState(Nothing, Nothing)
                            Me.Refresh()
                        End If
                    Else
                        If SaveBatch() = True Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(Translate("Reset kode jurnal berhasil dilakukan"), Translate("Pesan dari system"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            If Not ServiceRegistry.GetMainGridForm Is Nothing Then ServiceRegistry.GetMainGridForm.RestoreFilterState(Nothing, Nothing)
                            Me.Refresh()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), Translate("Pesan dari system"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OnOpenDetailClick(aa As Object, ByVal [as] As EventArgs)
        FormLauncher.OpenSelectedItemForm(TypeLookUp2)
    End Sub

    Private Sub ShowDetailForm(aa As Object, ByVal [as] As EventArgs)
        Try
            ' Zero means there are no results, so neither the splash screen nor the detail form
            ' appears.
            If ResultCount = 0 Then Exit Sub
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim frm As New MainForm8(False, 0, "KCET0", ResultCount, Nothing, Nothing, String.Empty)
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
        Finally
            ' The Finally block closes the splash even when construction or Show throws, and the
            ' empty Catch discards that exception.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OnSendNoteClick(aa As Object, ByVal [as] As EventArgs)
        Try
            ' Nothing compared with an Integer is 0, so this tests for a non-empty title; a title
            ' that is Nothing throws here and ends up in the Catch.
            If ReportTitle.Length > Nothing Then
                FormLauncher.OpenPrintPreview(Me, String.Empty, "PLAPO", "PANDUAN PELAPORAN " + ReportTitle + "", False, False, False, False, True)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(Translate("Tutorial untuk module ini masih dalam proses pengembangan"), Translate("Pesan dari system"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), Translate("Pesan dari system"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' True shows AutoCheck and hides FormatRadio and StatusLabel; False does the reverse.
    ''' </summary>
    Private Sub SetPanelsVisible(ByVal aa As Boolean)
        Try
            FormatRadio.Visible = Not aa
            StatusLabel.Visible = Not aa
            AutoCheck.Visible = aa
        Catch
        End Try
    End Sub

    Private Sub OnEditValueChanged(aa As Object, ByVal [as] As EventArgs)
        Try
            If ModeRadio.EditValue = 0 Then
                SetPanelsVisible(True)
            Else
                SetPanelsVisible(False)
            End If
            ' This runs after the panel toggle, so the format-dependent controls are refreshed
            ' even when FormatRadio has just been hidden.
            UpdateOptionVisibility()
        Catch
        End Try
    End Sub

    Private Sub UpdateOptionVisibility()
        Try
            ' Format value 1 hides the target, include, type and two label controls; any other
            ' value shows all five.
            If FormatRadio.EditValue = 1 Then
                TargetLookUp.Visible = False
                IncludeCheck.Visible = False
                TypeLookUp.Visible = False
                ColumnLabel.Visible = False
                TimeLabel.Visible = False
            Else
                TargetLookUp.Visible = True
                IncludeCheck.Visible = True
                TypeLookUp.Visible = True
                ColumnLabel.Visible = True
                TimeLabel.Visible = True
            End If

        Catch
        End Try
    End Sub

    Private Sub OnOptionCheckedChanged(aa As Object, ByVal [as] As EventArgs)
        ' A checked IncludeCheck disables target selection.
        TargetLookUp.Enabled = Not IncludeCheck.Checked
    End Sub

    Private Sub OnOptionsRefreshClick(aa As Object, ByVal [as] As EventArgs)
        UpdateOptionVisibility()
    End Sub

    Private Sub OnKeyDownShowHelp(aa As Object, ByVal [as] As KeyEventArgs) Handles Me.KeyDown
        If [as].KeyCode = Keys.F9 Then
            ' CStr(230) yields the text 230, which is appended after the translated prefix.
            DevExpress.XtraEditors.XtraMessageBox.Show(Translate("Create by calvebex : ") + CStr(230), Translate("Pesan dari system"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub OnPreviewCheckChanged(aa As Object, ByVal [as] As EventArgs)
        ' A checked AutoCheck hides ActiveCheck.
        ActiveCheck.Visible = Not AutoCheck.Checked
    End Sub

End Class
