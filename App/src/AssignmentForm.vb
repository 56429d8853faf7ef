' A form that takes a date and two selections from searchable lookups and, after confirmation,
' writes client rows in one SQL Server transaction. Load binds both lookups to the same query kept
' in each control's Tag. Each time a lookup opens, its columns are rebuilt. Save reads the WOOCOMM
' rows tied to the source value. For each one it inserts a PCCLIENT row for the target value,
' reads back the new identity, and inserts a PCCLIENTFV row for every branch row with the same
' code. The info and open buttons pass the selected value, as an Integer, to FormLauncher.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class AssignmentForm
    Sub New()
        InitializeComponent()
    End Sub

    Private Sub AssignmentForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Defaults to the current date and time, so the IsDate check in SaveButton_Click
            ' passes unless the user clears it.
            DatePicker.EditValue = Now
            ' The UNION ALL puts a row with code 0 and an empty name in the list, and the final
            ' ORDER BY sorts the combined result.
            SourceLookUp.Tag = "SELECT 0 As CODFILIAL, '' As Matricula, '' AS Nome UNION ALL " & acp.WooCommWs & " WHERE IsSeller = 1 Order By Nome"
            ' Both lookups share one query text, so they list the same rows.
            TargetLookUp.Tag = SourceLookUp.Tag

            GridHelper.BindSearchLookUpFromDatabase(SourceLookUp, SourceLookUp.Properties.View, CStr(SourceLookUp.Tag), SourceLookUp.Properties.DisplayMember, SourceLookUp.Properties.ValueMember, "Cód. Cliente", True, True)
            SourceLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True

            ' The display and value member names come from SourceLookUp, so both controls key on
            ' the same columns.
            GridHelper.BindSearchLookUpFromDatabase(TargetLookUp, TargetLookUp.Properties.View, CStr(TargetLookUp.Tag), SourceLookUp.Properties.DisplayMember, SourceLookUp.Properties.ValueMember, "Cód. Cliente", True, True)
            TargetLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True
        Catch ex As Exception
            ' A failure while loading shows a 10-second alert, and the form still opens.
            GridHelper.ShowTimedAlert("Error On Constructor: " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Try
            ' Each of these guards shows a message and returns before the button is disabled.
            If MainMenuHelper.SentinelValue = 657893 Then XtraMessageBox.Show(TranslationModule.Translate("SS178"), TranslationModule.Translate("C001"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return
            If Not IsDate(DatePicker.EditValue) Then XtraMessageBox.Show("Informe a data de emissão.", TranslationModule.Translate("C001"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Return
            ' Or evaluates both validations without short-circuiting, and either one failing stops
            ' the save.
            If Not GridHelper.ValidateSearchLookUpEdit(SourceLookUp, String.Empty, False, False) Or Not GridHelper.ValidateSearchLookUpEdit(TargetLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show("Selecione todos os campos", TranslationModule.Translate("C001"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Return
            End If

            ' Blocks repeat clicks while the dialogs and the transaction run. The outer Finally
            ' re-enables the button on every exit, including each Exit Sub.
            SaveButton.Enabled = False
            ' Only Yes continues. No and Cancel skip straight to the Finally.
            If XtraMessageBox.Show(TranslationModule.Translate("EXCLUIR"), TranslationModule.Translate("C009"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                Dim i As Integer = 0
                ' When IsDirty is false, nothing is written and no message is shown.
                If DataAccess.IsDirty Then
                    Dim Sql = String.Empty
                    Dim Tabela = New DataTable

                    ' Each returned row becomes one PCCLIENT insert. For example, three matching
                    ' sellers give three new client rows.
                    Sql = "SELECT A.CODIGO, (A.CODIGO || ' - ' || A.NOME) AS NOME FROM WOOCOMM A WHERE A.SELLER = " & CInt(SourceLookUp.EditValue).ToString & " ORDER BY A.Nome"
                    Tabela = DataAccess2.FillDataTable(Sql, "Tabela")
                    ' Only a Nothing result stops here. An empty table runs no inserts and still
                    ' commits.
                    If Tabela Is Nothing Then GridHelper.ShowTimedAlert("Vendedor Não Encontrado", 10000) : Exit Sub

                    Dim Tabela_Filiais = New DataTable
                    ' Selects only branch rows whose CODIGO equals the source value, so every
                    ' later match compares against that single code.
                    Sql = "SELECT C.CODIGO, (C.CODIGO || ' - ' || C.NOME) AS NOME FROM WOOCOMM C WHERE C.ISFILIAL = 1 AND C.CODIGO = " & CInt(SourceLookUp.EditValue).ToString & " ORDER BY C.NOME"
                    Tabela_Filiais = DataAccess2.FillDataTable(Sql, "Tabela")
                    If Tabela_Filiais Is Nothing Then GridHelper.ShowTimedAlert("Filial Não Encontrada", 10000) : Exit Sub
                    Dim dr_filial As DataRow

                    ' BEGIN TRANSACTION
                    Dim conexao = New SqlConnection(DataAccess.ConnectionString)
                    Dim Comando = New SqlCommand
                    ' The connection was just created, so it is always closed here. Binding the
                    ' transaction to the reused command puts every statement in it.
                    If conexao.State = ConnectionState.Closed Then conexao.Open()
                    Dim tran As SqlTransaction = conexao.BeginTransaction
                    Comando.Connection = conexao
                    Comando.Transaction = tran

                    Try
                        For Each dr As DataRow In Tabela.Rows
                            ' The date is formatted into the SQL text. CODPRACA and CODFILIAL are
                            ' always 1.
                            Sql = "INSERT INTO PCCLIENT (CODCLI, CODPRACA, DTCADASTRO, CODVENDA, CODFILIAL) VALUES " & _
                                 "(@CODCLI, 1, " & AppHelper.FormatQuotedDate(DatePicker.Text) & ", @CODIGO, 1)"

                            Comando.CommandText = Sql
                            ' The command is reused across iterations, so earlier parameters are
                            ' cleared first.
                            Comando.Parameters.Clear()
                            Comando.Parameters.AddWithValue("@CODCLI", CInt(TargetLookUp.EditValue))
                            Comando.Parameters.AddWithValue("@CODIGO", dr("CODIGO"))
                            Comando.ExecuteScalar()
                            ' This runs on the same connection and transaction, so @@IDENTITY
                            ' returns the last identity value produced in that session. A DBNull
                            ' result makes CInt throw, and the catch below rolls back.
                            Comando.CommandText = "SELECT @@IDENTITY"
                            i = CInt(Comando.ExecuteScalar())

                            ' A non-positive identity rolls back every insert made in earlier
                            ' iterations too, not just this one.
                            If i > 0 Then
                                For Each dr_filial In Tabela_Filiais.Rows()
                                    ' The comparison is a loose Object equality. Each match
                                    ' inserts one PCCLIENTFV row linking the new identity to the
                                    ' branch and representative columns.
                                    If dr_filial("CODIGO") = dr("CODIGO") Then
                                        Sql = "INSERT INTO PCCLIENTFV (CODCLI, CODFILIAL, CODREPRES) VALUES " & _
                                        "(@CODCLI, @FILIAL, @SELLER)"
                                        Comando.CommandText = Sql
                                        Comando.Parameters.Clear()
                                        Comando.Parameters.AddWithValue("@CODCLI", i)
                                        Comando.Parameters.AddWithValue("@CODIGO", dr_filial("CODIGO"))
                                        Comando.Parameters.AddWithValue("@SELLER", dr_filial("SELLER"))
                                        Comando.Parameters.AddWithValue("@FILIAL", dr_filial("CODFILIAL"))
                                        Comando.ExecuteNonQuery()
                                    End If
                                Next
                            Else
                                tran.Rollback()
                                XtraMessageBox.Show("Ocorreu um erro na geração do código do fornecedor/cliente.", TranslationModule.Translate("C001"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        Next

                        ' The commit happens only after every seller row has been processed.
                        tran.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)

                    Catch ex As Exception
                        ' Any exception in the loop rolls back the whole batch, so no partial set
                        ' of client rows remains.
                        tran.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("C001"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Runs after the commit, after a rollback, and on the Exit Sub path.
                        conexao.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Catches failures outside the transaction, such as CInt on the lookup values or the
            ' two lookup queries.
            GridHelper.ShowTimedAlert("ERRO: " & ex.Message.ToString(), 10000)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    Private Sub SourceLookUp_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles SourceLookUp.Popup
        Try
            ' Columns are regenerated on every open, then the first column is hidden and the
            ' translated headers are best-fitted into the popup.
            SourceLookUp.Properties.PopulateViewColumns()
            SourceLookUp.Properties.View.Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(SourceLookUp.Properties.View)
            SourceLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SourceLookUp.Properties.View.BestFitColumns()

            SourceLookUp.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERRO: " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SourceOpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceOpenButton.Click
        Try
            ' Opens only after validation passes. Any exception is swallowed without a message.
            If GridHelper.ValidateSearchLookUpEdit(SourceLookUp, String.Empty, False, False) Then
                FormLauncher.OpenDetailForm(Me, CInt(SourceLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, SourceLookUp)
            End If
        Catch
        End Try
    End Sub

    Private Sub TargetLookUp_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles TargetLookUp.Popup
        Try
            TargetLookUp.Properties.PopulateViewColumns()
            ' Same setup as SourceLookUp_Popup, applied to the target control.
            TargetLookUp.Properties.View.Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(TargetLookUp.Properties.View)
            TargetLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            TargetLookUp.Properties.View.BestFitColumns()

            TargetLookUp.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERRO: " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SourceInfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceInfoButton.Click
        ' The record form gets the selected code converted with CInt, and only after validation.
        If GridHelper.ValidateSearchLookUpEdit(SourceLookUp, String.Empty, False, False) Then FormLauncher.OpenRecordForm(CInt(SourceLookUp.EditValue))
    End Sub

    Private Sub TargetInfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TargetInfoButton.Click
        ' Same as SourceInfoButton_Click, but for the target selection.
        If GridHelper.ValidateSearchLookUpEdit(TargetLookUp, String.Empty, False, False) Then FormLauncher.OpenRecordForm(CInt(TargetLookUp.EditValue))
    End Sub

End Class
