' Runs a confirmed batch payment over every entry in _fileNames, one entry at a time, from the
' form's UI thread. After a lock-count check and a configuration load, each entry is converted to
' an integer and passed to one of two DataImporter routines, chosen by OptionCheckFour, along with
' the memos and SecondTextBox. The progress bar, the log grid and FourthButton's text are shared
' state, and the button text also serves as a stop signal checked before each item. The Finally
' block restores the buttons however the run ends.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.SqlClient
Imports System.Linq.Expressions
Imports System.Net.Mail
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Text.Json
Imports DevExpress.Data.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSplashScreen
Imports Ionic.Zip
Imports AlnoLin
Imports AlnoLin.WinPrinting
Imports MailKit.Net.Smtp
Imports Microsoft.VisualBasic.Logging
Imports MimeKit
Imports RestSharp
Imports DXR = DevExpress.XtraReports.UI

Partial Public NotInheritable Class MainForm
    Inherits XtraForm

    ''' <summary>
    ''' Declared Async Sub, so callers cannot await it and go on while payments run; the awaits
    ''' inside yield back to the message loop between items.
    ''' </summary>
    Private Async Sub RunBatchPayment()
        ' Only Yes starts the run; No and Cancel both skip everything, including the auto-close at
        ' the end.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Are you sure to continue being paid, allItem service, product, plusPPN related member (total = {0} items) ? "), _fileNames.Length), TranslationModule.Translate("Transaction"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            FirstMemo.Text = String.Empty
            ThirdMemo.Text = String.Empty
            FourthButton.Visible = True
            ' While the run lasts the button reads "Select..."; the loop below treats a change
            ' back to the translated "Process..." as a request to stop.
            FourthButton.Text = "Select..."
            Refresh()
            SecondButton.Enabled = False
            GridHelper.BindNoteColumn(MainGrid, MainGridView, True)
            MainGridView.Columns("DiskonPersen").Width = 55
            Dim paid As Boolean = False
            Try
                Dim lockCount As Integer = DataAccess2.ExecuteScalarInt("aax.btnOK_Click")
                ' A count above one aborts before any item is paid; the Return still runs the
                ' Finally block, so the buttons are restored.
                If lockCount > 1 Then
                    GridHelper.AddTimestampedLogRow("Double lock proses mengunakan username yg sama... silahkan dicoba ulangi bayar lagi.", MainGridView, Nothing, String.Empty, False)
                    Return
                End If
                DataImporter.LoadConfiguration()
                Dim isMulti As Boolean = False
                If _fileNames.Length > 1 Then isMulti = True
                MainProgressBar.Properties.Step = 1
                MainProgressBar.Properties.PercentView = False
                ' Maximum equals the item count and the step is taken before each item, so with 3
                ' entries the bar reads 1, 2, 3 as items one to three start.
                MainProgressBar.Properties.Maximum = _fileNames.Length
                MainProgressBar.Properties.Minimum = 0
                MainProgressBar.EditValue = 0
                For x As Integer = 0 To _fileNames.Length - 1
                    MainProgressBar.PerformStep()
                    MainProgressBar.Update()
                    ' Lets pending clicks run here, which is what allows the stop check on the
                    ' next line to see a changed button text.
                    Application.DoEvents()
                    If FourthButton.Text = TranslationModule.Translate("Process...") Then
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143518128), MainGridView, Nothing, String.Empty, False)
                        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143518128), 5000)
                        Exit For
                    End If
                    If OptionCheckFour.Checked Then
                        ' CInt requires each entry to be numeric text; a non-numeric entry throws
                        ' and lands in the Catch, ending the whole batch.
                        paid = Await DataImporter.RunFormAsync(Me, isMulti, CInt(_fileNames(x)), 0, OptionCheckOne.Checked, False, FirstMemo, ThirdMemo, Not OptionCheckTwo.Checked, SecondTextBox, 2, FourthMemo)
                    Else
                        paid = Await DataImporter.RunFormWithOptionsAsync(Me, isMulti, CInt(_fileNames(x)), OptionCheckOne.Checked, False, FirstMemo, ThirdMemo, Not OptionCheckTwo.Checked, SecondTextBox, 2, FourthMemo, OptionCheckSix.Checked, False, CInt(GetGroupLookup().EditValue))
                    End If

                    ' With OptionCheckThree set, the first failed item stops the batch; otherwise
                    ' failures are logged and the loop continues.
                    If OptionCheckThree.Checked Then
                        If Not paid Then
                            GridHelper.AddTimestampedLogRow("Error payment process.", MainGridView, Nothing, String.Empty, False)
                            Exit For
                        End If
                    End If
                    GridHelper.AddTimestampedLogRow(SecondTextBox.Text, MainGridView, Nothing, String.Empty, False)
                    ' Writes this item's result into the first row's DiskonPersen cell, so the
                    ' cell holds the latest result, not one value per item.
                    MainGridView.SetRowCellValue(0, "DiskonPersen", paid)
                    Application.DoEvents()
                Next x

                If ServiceRegistry.GetMainGridForm() IsNot Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)

                ' The open button is offered only when exactly one entry was processed.
                GetOpenButton().Visible = IIf(_fileNames.Length = 1, True, False)
                Refresh()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Done.."), 5000)
            Catch ex As Exception
                SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert("Failure cls_btchThrmpl (proc_Paid) : " & ex.Message.ToString, 10000)
            Finally
                FourthButton.Visible = False
                FourthButton.Text = "Process..."
                SecondButton.Enabled = True
            End Try

            ' paid holds only the last processed item's result, so the form closes on its own only
            ' for a single-item auto run whose payment succeeded.
            If _autoRun And _fileNames.Length = 1 And paid Then Me.Close()
        End If
    End Sub
End Class
