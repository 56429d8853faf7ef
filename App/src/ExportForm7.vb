' Lets the user pick a product category and run one of two stored procedures for it. On load, a
' category lookup is filled. Each button asks for confirmation, then builds an EXEC command from
' OptionCheck and the selected category ID and runs it through DataAccess2. In local mode the
' procedure name has no dbo prefix and an extra 0 argument is inserted before the ID.
Imports DevExpress.XtraEditors

Public NotInheritable Class ExportForm7

    Private Sub frmAddress_PriceList_Design_Edit_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The query is kept in Tag and read back as the lookup's source, with
            ' DataAccess.BaseFolder appended to it.
            CodeEdit.Tag = "select ProductCatID, CatName from ProductCategory" & DataAccess.BaseFolder
            GridHelper.BindLookUpFromFile(CodeEdit, CType(CodeEdit.Tag, String), "CatName", "Kategori", "", False, 12)


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when loading the lookup fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub btnAddLayer_Click(sender As Object, e As EventArgs) Handles PrimaryButton.Click

        Try
            ' Only Yes continues; No, Cancel or closing the box all exit, and No is the default
            ' button.
            Dim qq As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Bu Kategori adı ile tüm sistemde bulunan ürünleri bünyesine katacaktır. Devam Etmek Üzeresiniz!. " & vbNewLine & "Devam Etemk İstiyor musunuz ?"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If qq = Windows.Forms.DialogResult.Yes Then

            Else
                Exit Sub
            End If

            Dim sSqlCommand As String
            If DataAccess.IsLocalMode Then
                ' OptionCheck fills both of the first two arguments. Val turns a non-numeric
                ' EditValue into 0. With the box checked and category 5 this gives "EXEC
                ' Karekod_Env_NewAddCategory 1, 1, 1, 0, 5".
                sSqlCommand = "EXEC Karekod_Env_NewAddCategory " & IIf(OptionCheck.Checked, "1", "0") & ", " & IIf(OptionCheck.Checked, "1", "0") & ", " & "1" & ", 0" & ", " & Val(CodeEdit.EditValue.ToString()) & ""
            Else
                ' Same call without the extra 0, e.g. "EXEC dbo.Karekod_Env_NewAddCategory 1, 1,
                ' 1, 5".
                sSqlCommand = "EXEC dbo.Karekod_Env_NewAddCategory " & IIf(OptionCheck.Checked, "1", "0") & ", " & IIf(OptionCheck.Checked, "1", "0") & ", " & "1" & ", " & Val(CodeEdit.EditValue.ToString()) & ""
            End If
            DataAccess2.ExecuteWithStatus(sSqlCommand, 30, True, False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub btnPickTable_Receive_Click(sender As Object, e As EventArgs) Handles SecondaryButton.Click

        Try
            Dim qq As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Bu Kategori adı ile tüm sistemde bulunan ürünleri bünyesine katacaktır. Devam Etmek Üzeresiniz!. " & vbNewLine & "Devam Etemk İstiyor musunuz ?"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If qq = Windows.Forms.DialogResult.Yes Then

            Else
                Exit Sub
            End If

            Dim sSqlCommand As String
            If DataAccess.IsLocalMode Then
                ' Differs from the first button in its procedure name and in passing 2 instead of
                ' 1 as the third argument.
                sSqlCommand = "EXEC Karekod_Env_NewAddsubCategory " & IIf(OptionCheck.Checked, "1", "0") & ", " & IIf(OptionCheck.Checked, "1", "0") & ", " & "2" & ", 0" & ", " & Val(CodeEdit.EditValue.ToString()) & ""
            Else
                sSqlCommand = "EXEC dbo.Karekod_Env_NewAddsubCategory " & IIf(OptionCheck.Checked, "1", "0") & ", " & IIf(OptionCheck.Checked, "1", "0") & ", " & "2" & ", " & Val(CodeEdit.EditValue.ToString()) & ""
            End If
            DataAccess2.ExecuteWithStatus(sSqlCommand, 30, True, False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
