' Lets the user pick a value and write its name into the worker row focused in the grid of the
' form returned by ServiceRegistry.GetRecordEditForm2. On load, the dialog checks access to
' feature 6 and shows that row's department and cost-centre codes. It then reads the type of the
' cost centre chosen in that form's experiencia_laboral lookup and fills LookupEdit with the rows
' of that type. ApplyButton copies the chosen row's nombre into the focused grid row. Both
' handlers fetch the other form each time they need it, so they read whatever row is focused at
' that moment.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class AssignmentDialog
    ''' <summary>
    ''' Cost-centre type read on load. It stays 0 until the query returns, and only the values 1, 2
    ''' and 3 set csCodTipoCCo.
    ''' </summary>
    Private csTipoCCo As Byte
    Private csCodTipoCCo As String
    Private csTitulo As String
    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub
    Private Sub AssignmentDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(6, cg_Usuario) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No tiene acceso a la opción ") + CStr(6) + " del sistema en " + AppHelper.AppInfo, TranslationModule.Translate(MsgFacturacion), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' A worker row is one whose cod_Trab cell is not null or empty and which is not a
            ' group row. Because And is used rather than AndAlso, both tests are evaluated every
            ' time.
            Dim fila As Integer = ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle
            If Not AppHelper.IsNullOrEmptyValue(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(fila, Rrh.cod_Trab)) And Not ServiceRegistry.GetRecordEditForm2()._gridView2.IsGroupRow(fila) Then
                Me.NameLabel.Text = CStr(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(fila, Rrh.cod_Dto))
                Me.ValueLabel.Text = CStr(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(fila, Rrh.cod_CCo))
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione un trabajador en la grilla"), TranslationModule.Translate(MsgFacturacion), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
            End If
            Try
                ' The cost centre must already be chosen on the other form. A failed lookup check
                ' or an empty value shows a warning and closes the dialog.
                If GridHelper.ValidateLookUpEdit(ServiceRegistry.GetRecordEditForm2().experiencia_laboral, "", False, False) Then
                    If ServiceRegistry.GetRecordEditForm2().experiencia_laboral.EditValue.ToString.Length > 0 Then
                        csTipoCCo = DataAccess2.ExecuteScalarByte("select tipocco from ccocostos where codcco=" + ServiceRegistry.GetRecordEditForm2().experiencia_laboral.EditValue.ToString)
                        ' The cost-centre type picks a grid column name: 1 the cost-centre column,
                        ' 2 the region column, 3 the locality column. Any other type leaves
                        ' csCodTipoCCo as it was. The lookup lists the rows of the same type.
                        If csTipoCCo = 1 Then
                            csCodTipoCCo = Rrh.cod_CCo
                        ElseIf csTipoCCo = 2 Then
                            csCodTipoCCo = Rrh.cod_Reg
                        ElseIf csTipoCCo = 3 Then
                            csCodTipoCCo = Rrh.cod_Loc
                        End If
                        ' The query is kept in Tag and then passed from there to the binding call,
                        ' which uses codigo as the key and nombre as the display text. For
                        ' example, a type of 2 lists only the rows with tipocco=2.
                        Me.LookupEdit.Tag = "select codigo,nombre from vstabasdtrreg where tipocco=" + CStr(csTipoCCo) + ""
                        GridHelper.BindLookUpFromFile(LookupEdit, CStr(Me.LookupEdit.Tag), "codigo", "nombre", "", False, CByte(12))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Seleccione el centro de costos"), TranslationModule.Translate(MsgFacturacion), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.Close()
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Seleccione el centro de costos"), TranslationModule.Translate(MsgFacturacion), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                End If
            Catch ex As Exception
                ' Errors from the type query or the binding are reported here with a Region
                ' prefix. That leaves the outer handler with failures from the access check and
                ' the row read.
                GridHelper.ShowTimedAlert("Region:" + ex.Message.ToString, 10000)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert("AssignmentDialog_Load:" + ex.Message.ToString, 10000)
        Finally
            ' Runs on success and on error alike, so the form's text is translated even when a
            ' step above fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        Try
            If Not GridHelper.ValidateLookUpEdit(Me.LookupEdit, "", False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione un valor de la lista"), TranslationModule.Translate(MsgFacturacion), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Maps the selected key back to its source row. The value written later is that row's
            ' nombre, not the codigo key.
            Dim rrvResult As DataRowView = CType(Me.LookupEdit.Properties.GetDataSourceRowByKeyValue(Me.LookupEdit.EditValue), DataRowView)
            Dim nombreRegionValue As Object = rrvResult("nombre")
            Dim fila As Integer = ServiceRegistry.GetRecordEditForm2()._gridView2.FocusedRowHandle
            ' The focused row is read again with the same worker-row test as on load, because
            ' focus may have changed since then.
            If Not AppHelper.IsNullOrEmptyValue(ServiceRegistry.GetRecordEditForm2()._gridView2.GetRowCellValue(fila, Rrh.cod_Trab)) And Not ServiceRegistry.GetRecordEditForm2()._gridView2.IsGroupRow(fila) Then
                ' The name goes into the cod_CCo cell of the focused row. The dialog does not
                ' close afterwards, so further values can be applied.
                ServiceRegistry.GetRecordEditForm2()._gridView2.SetRowCellValue(fila, Rrh.cod_CCo, nombreRegionValue)
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Registro actualizado"), 5000)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione un trabajador en la grilla"), TranslationModule.Translate(MsgFacturacion), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ApplyButton_Click:" + ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
