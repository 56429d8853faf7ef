' Lets the user pick a value for the focused row of the grid on the form returned by
' ServiceRegistry.GetRecordEditForm5. On load it checks feature access, copies two cells of that
' row into labels, and uses that form's lkupIDKar selection to choose a column name for binding
' ItemLookup. ApplyButton_Click writes a field of the chosen ItemLookup row back into whichever
' grid row is focused at click time.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ItemEditForm5 : Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Position number read from the database on load; only 1, 2 and 3 map to a column name.
    ''' </summary>
    Dim xPosID As Byte
    ''' <summary>
    ''' xPosNm holds the column name chosen from xPosID and is placed in ItemLookup.Tag; any other
    ''' xPosID leaves its earlier value, Nothing on first load, which concatenates as an empty
    ''' string.
    ''' </summary>
    Dim xPosNm, xTagPosID As String
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub ItemEditForm5_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' When feature 6 is not allowed, the splash screen is closed first, then the message
            ' is shown and the form closed.
            If MainMenuHelper.IsFeatureAllowed(6, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Hey CUK sebelum menggunakan menu ") & CStr(6) & ", wajib Login dulu di " & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

            Dim irowHandle As Integer
            irowHandle = ServiceRegistry.GetRecordEditForm5().GridView1.FocusedRowHandle
            ' A row is usable only when its key cell is non-empty and it is not a group row; Apply
            ' repeats this test. On failure, Exit Sub skips the lookup binding, though Finally
            ' still translates the form.
            If Not AppHelper.IsNullOrEmptyValue(ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(irowHandle, CallerVerifier.GetString2(-1144315611))) And ServiceRegistry.GetRecordEditForm5().GridView1.IsGroupRow(irowHandle) = False Then
                ErrorLabel.Text = CStr(ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(irowHandle, CallerVerifier.GetString2(-1144123753)))
                WarningLabel.Text = CStr(ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(irowHandle, "idpeg"))
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142723224)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Close()
                Exit Sub
            End If

            Try
                If GridHelper.ValidateLookUpEdit(ServiceRegistry.GetRecordEditForm5().lkupIDKar, String.Empty, False, False) Then
                    If ServiceRegistry.GetRecordEditForm5().lkupIDKar.EditValue.ToString.Length > 0 Then
                        ' The lookup's value is appended to the query text, and the single byte
                        ' result picks the position; the inner Try turns query or binding errors
                        ' into a ten-second alert without closing the form.
                        xPosID = DataAccess2.ExecuteScalarByte(CallerVerifier.GetString2(-1142722902) & ServiceRegistry.GetRecordEditForm5().lkupIDKar.EditValue.ToString)
                        ' Example: a result of 2 selects idpeg2, so the Tag becomes the first
                        ' fixed text, then idpeg2, then the second fixed text.
                        If xPosID = 1 Then
                            xPosNm = "idpeg"
                        ElseIf xPosID = 2 Then
                            xPosNm = "idpeg2"
                        ElseIf xPosID = 3 Then
                            xPosNm = "idpeg3"
                        End If
                        ItemLookup.Tag = CallerVerifier.GetString2(-1144255011) & xPosNm & CallerVerifier.GetString2(-1143611573)
                        ' ItemLookup is bound from the text just stored in its Tag, so the Tag
                        ' must be set first.
                        GridHelper.BindLookUpFromFile(ItemLookup, CStr(ItemLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), String.Empty, False, 12)
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Harus pilih karyawan yang cuti dulu, tidak boleh kosong !"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Close()
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Harus pilih karyawan yang cuti dulu, tidak boleh kosong !"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Close()
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert("proses gagal  : " & ex.Message.ToString, 10000)
            End Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert("proses gagal  : " & ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including after Close or an exception.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Try
            If Not GridHelper.ValidateLookUpEdit(ItemLookup, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143627256)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The edit value is only the lookup's key, so the matching source row is fetched to
            ' read another field from it.
            Dim selectedRowView As DataRowView = DirectCast(ItemLookup.Properties.GetDataSourceRowByKeyValue(ItemLookup.EditValue), DataRowView)
            Dim ValueField As Object = selectedRowView(CallerVerifier.GetString2(-1144099950))

            Dim irowHandle As Integer
            irowHandle = ServiceRegistry.GetRecordEditForm5().GridView1.FocusedRowHandle
            If Not AppHelper.IsNullOrEmptyValue(ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(irowHandle, CallerVerifier.GetString2(-1144315611))) And ServiceRegistry.GetRecordEditForm5().GridView1.IsGroupRow(irowHandle) = False Then
                ' Uses the row focused when the button is clicked, which may differ from the row
                ' shown in the labels at load.
                ServiceRegistry.GetRecordEditForm5().GridView1.SetRowCellValue(irowHandle, "idpeg", ValueField)
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144010461)), 5000)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142723224)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("proses gagal  : " & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
