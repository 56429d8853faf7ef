''' <summary>
''' Lets the user pick a code from a lookup and, for every row of MainMenuHelper.ReportTable, builds
''' one EXEC PR_MAjPrixrevientProduit statement from that code, the row's Code and four flags taken
''' from the option checkboxes. Load fills the lookup from a query held in its Tag. The click
''' handler validates the choice, runs the batch through DataAccess2, and on success refreshes the
''' grid form from ServiceRegistry when one exists.
''' </summary>
Public Class ExportForm8
    Private Sub ExportForm8_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The query numbers rows by Code to give Id and keeps only rows whose Souche is
            ' neither null nor empty.
            SourceLookUp.Tag = "Select row_number() over (order by Code Asc) as [Id], Code as [Code]  from " &
                               DataAccess.FormatLabelText("[F_LSTType]", String.Empty, False) & " Where IsNull([Souche],'') <> ''"
            GridHelper.BindLookUpFromFile(SourceLookUp, CStr(SourceLookUp.Tag), "Code", "Document", String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form is translated even when binding fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        If GridHelper.ValidateLookUpEdit(SourceLookUp, String.Empty, False, False) Then
            ' Blocks repeat clicks while the batch runs; Finally re-enables it.
            RunButton.Enabled = False
            Try
                Dim list_doc As New List(Of String)
                For Each plD As DataRow In MainMenuHelper.ReportTable.Rows
                    ' Quotes are doubled to stay inside the SQL literals; a checked box sends
                    ' DataAccess.Yes2, an unchecked one "0".
                    list_doc.Add(CStr("EXEC PR_MAjPrixrevientProduit '" & Convert.ToString(SourceLookUp.EditValue).Replace("'", "''") & "','" & Convert.ToString(plD("Code")).Replace("'", "''") & "','" &
                                 IIf(FirstOptionCheck.Checked, DataAccess.Yes2, "0") & "','" &
                                 IIf(SecondOptionCheck.Checked, DataAccess.Yes2, "0") & "','" &
                                 IIf(ThirdOptionCheck.Checked, DataAccess.Yes2, "0") & "','" &
                                 IIf(FourthOptionCheck.Checked, DataAccess.Yes2, "0") & "';"))
                Next
                If DataAccess2.RunScriptsWithProgressAndSql(Me, list_doc, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ' Runs only when the batch reports success.
                    If ServiceRegistry.GetDataGridForm12() IsNot Nothing Then ServiceRegistry.GetDataGridForm12().OnRefreshClick(Nothing, Nothing)
                    GridHelper.ShowErrorAlert(TranslationModule.Translate("Updating of cost price"), 5000)
                End If
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Hand) 'Message de l'erreur
            Finally
                RunButton.Enabled = True
            End Try
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Select a document type"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If
    End Sub
End Class
