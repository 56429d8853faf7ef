' Asks the user to confirm sending the grid's selected rows, then builds one script string per
' selected row and passes the whole list to the batch runner in a single call. The grid is
' reloaded with its filters kept only when that runner returns True, and any exception becomes a
' ten-second alert.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports AlnoLin.WinPrinting

Partial Public NotInheritable Class BarGridForm
    Inherits XtraForm

#Region "GridView Events"

#Region "Gönder"
    Private Sub ProcessSelectedRowsClick(sender As Object, e As EventArgs)
        Try
            ' The prompt's placeholder receives the selected row count, No is the default button,
            ' and only Yes continues.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142668021)), GridView_notepad_events.SelectedRowsCount), CallerVerifier.GetString2(-1144199927), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim sendo As New List(Of String)
                For Each vs In GridView_notepad_events.GetSelectedRows
                    sendo.Add(CStr(CallerVerifier.GetString2(-1142667700) & GridView_notepad_events.GetRowCellValue(vs, GridView_notepad_events.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262)))
                Next
                ' No reload happens when the runner returns False.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, sendo, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) + ex.Message.ToString, 10000)
        End Try


    End Sub

#End Region

#End Region


End Class
