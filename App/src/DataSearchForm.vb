''' <summary>
''' Form with two independent picker pairs: SearchLookUpEdit4 with LookUpEdit1, and
''' SearchLookUpEdit1 with LookUpEdit7. For each pair, one button loads stored-procedure output into
''' the document editor form, and another runs an update batch that carries the editor's notes text.
''' </summary>
Public Class DataSearchForm
    ''' <summary>
    ''' Each button handler overwrites this with its own command text before executing it, so no
    ''' value carries over between clicks.
    ''' </summary>
    Dim strSQL As String = String.Empty
    ''' <summary>
    ''' Stays True until Part_Load's Finally block runs. The load handlers check it, so EditValue
    ''' assignments made during Load do not query the database before setup is done.
    ''' </summary>
    Dim mFirstLoad As Boolean = True
    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clears the registry's reference to this form so other code stops reaching it once closed.
    ''' Exceptions are swallowed so closing cannot fail.
    ''' </summary>
    Private Sub Part_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ServiceRegistry.SetDataSearchForm(Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Registers the form before anything else and docks it beside the editor form. It then binds
    ''' all four pickers. Finally always translates the form and clears mFirstLoad, even when a bind
    ''' throws.
    ''' </summary>
    Private Sub Part_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetDataSearchForm(Me)
            If ServiceRegistry.GetDocumentEditorForm() IsNot Nothing Then
                Me.Top = ServiceRegistry.GetDocumentEditorForm().Location.Y
                ' Places the form flush against the editor's right edge. For example, an editor at
                ' X 100 with width 800 puts this form at X 900, with the same Top.
                Me.Left = (ServiceRegistry.GetDocumentEditorForm().Location.X + ServiceRegistry.GetDocumentEditorForm().Size.Width)
            End If

            LookUpEdit1.Tag = "Mã nhóm"
            GridHelper.BindLookUpFromFile(LookUpEdit1, CStr(LookUpEdit1.Tag), "Mã nhóm", "Số SCT:", "", False, 12)
            ' Assigning 1 raises LookUpEdit1_EditValueChanged, which calls SimpleButton2_Click.
            ' That call does nothing here because mFirstLoad is still True.
            LookUpEdit1.EditValue = 1

            LookUpEdit7.Tag = "Mã nhóm"
            GridHelper.BindLookUpFromFile(LookUpEdit7, CStr(LookUpEdit7.Tag), "Mã nhóm", "Số SCT:", "", False, 12)
            LookUpEdit7.EditValue = 1

            SearchLookUpEdit4.Tag = "Nhà cung cấp"
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUpEdit4, SearchLookUpEdit4.Properties.View, CStr(SearchLookUpEdit4.Tag), "Nhà cung cấp", "KEY_", "list01_Partner", True, True)
            SearchLookUpEdit4.Properties.View.OptionsView.ShowAutoFilterRow = True

            ' Unlike the other pickers, this one binds to the table returned by
            ' RemoteSync.LoadSortedTree.
            GridHelper.BindSearchLookUpFromTable(SearchLookUpEdit1, SearchLookUpEdit1.Properties.View, RemoteSync.LoadSortedTree(CallerVerifier.GetString2(-1143200963), ""), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1143200963), CallerVerifier.GetString2(-1143201004), True, True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            mFirstLoad = False
        End Try
    End Sub

    ''' <summary>
    ''' Both validators are joined with And rather than AndAlso, so both always run even when the
    ''' first fails.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit4, "", False, False) And GridHelper.ValidateLookUpEdit(LookUpEdit1, "", False, False) Then
                ' Concatenates a leading fragment, an extra piece only in local mode, and the
                ' editor's notes with quotes escaped. It then appends the EXEC with both selected
                ' values added as-is; for example, values 15 and 1 end the batch with
                ' "spd_Van_CapNhatViTriChungTu 15,1". If the editor form is not registered, the
                ' resulting exception ends up in the timed alert.
                strSQL = CallerVerifier.GetString2(-1143165944) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144251394), "") & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServiceRegistry.GetDocumentEditorForm().notesMemo.Text) & CallerVerifier.GetString2(-1143165451) & "EXEC spd_Van_CapNhatViTriChungTu " & SearchLookUpEdit4.EditValue & "," & LookUpEdit1.EditValue & ""
                DataAccess2.ExecuteWithStatus(strSQL, 30, True, True, True)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa nhập đủ mã."), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs spd_Van_LocBoPACK for the first pair and replaces the editor content with the single
    ''' string it returns. It is also called with Nothing arguments whenever either picker of the
    ''' pair changes, so each selection change reloads the editor. An incomplete selection then
    ''' raises the message box.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If Not mFirstLoad Then
                If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit4, "", False, False) And GridHelper.ValidateLookUpEdit(LookUpEdit1, "", False, False) Then
                    strSQL = "EXEC spd_Van_LocBoPACK " & SearchLookUpEdit4.EditValue & "," & LookUpEdit1.EditValue & ""
                    Dim abc As String = DataAccess2.ExecuteScalarString(strSQL)
                    ServiceRegistry.GetDocumentEditorForm().SetContent(abc)
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa nhập đủ mã."), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the view's columns on every open and hides the first one. It best-fits the rest
    ''' with popup resizing, then calls ShowPopup so the popup shows with the new layout.
    ''' </summary>
    Private Sub SearchLookUpEdit4_Popup(sender As Object, e As EventArgs) Handles SearchLookUpEdit4.Popup
        Try
            SearchLookUpEdit4.Properties.PopulateViewColumns()
            CType(SearchLookUpEdit4.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False

            SearchLookUpEdit4.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SearchLookUpEdit4.Properties.View.BestFitColumns()

            SearchLookUpEdit4.ShowPopup()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as SimpleButton2_Click for the second pair, using spd_Van_LoadPhieuXuatKhoTuDo. It
    ''' is triggered by SearchLookUpEdit1 and LookUpEdit7 changes.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            If Not mFirstLoad Then
                If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, "", False, False) And GridHelper.ValidateLookUpEdit(LookUpEdit7, "", False, False) Then
                    strSQL = "EXEC spd_Van_LoadPhieuXuatKhoTuDo " & SearchLookUpEdit1.EditValue & "," & LookUpEdit7.EditValue & ""
                    Dim abc As String = DataAccess2.ExecuteScalarString(strSQL)
                    ServiceRegistry.GetDocumentEditorForm().SetContent(abc)
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa nhập đủ mã."), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SearchLookUpEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles SearchLookUpEdit4.EditValueChanged
        SimpleButton2_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Mirrors SimpleButton1_Click for the second pair. Only the leading fragment of the batch
    ''' differs; the notes text and the stored procedure are the same.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, "", False, False) And GridHelper.ValidateLookUpEdit(LookUpEdit7, "", False, False) Then
                strSQL = CallerVerifier.GetString2(-1143165678) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144251394), "") & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServiceRegistry.GetDocumentEditorForm().notesMemo.Text) & CallerVerifier.GetString2(-1143165451) & "EXEC spd_Van_CapNhatViTriChungTu " & SearchLookUpEdit1.EditValue & "," & LookUpEdit7.EditValue & ""
                DataAccess2.ExecuteWithStatus(strSQL, 30, True, True, True)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa nhập đủ mã."), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SearchLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SearchLookUpEdit1.EditValueChanged
        SimpleButton4_Click(Nothing, Nothing)
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        SimpleButton2_Click(Nothing, Nothing)
    End Sub

    Private Sub SearchLookUpEdit1_Popup(sender As Object, e As EventArgs) Handles SearchLookUpEdit1.Popup
        Try
            SearchLookUpEdit1.Properties.PopulateViewColumns()
            CType(SearchLookUpEdit1.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
            ' Beyond the first column, two more columns are hidden by name. If either name is
            ' absent from the bound table, the exception is swallowed and ShowPopup is skipped.
            CType(SearchLookUpEdit1.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(CallerVerifier.GetString2(-1143203453)).Visible = False
            CType(SearchLookUpEdit1.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(CallerVerifier.GetString2(-1144249907)).Visible = False

            SearchLookUpEdit1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SearchLookUpEdit1.Properties.View.BestFitColumns()

            SearchLookUpEdit1.ShowPopup()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change to the second pair's group value reloads the editor through SimpleButton4_Click.
    ''' </summary>
    Private Sub LookUpEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit7.EditValueChanged
        SimpleButton4_Click(Nothing, Nothing)
    End Sub
End Class
