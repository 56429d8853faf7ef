Partial Public NotInheritable Class DataEntryForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents descriptionColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommentBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents logTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HistoryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents HistoryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents HistoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridMenu As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ExportSeparator As ToolStripSeparator
    Friend WithEvents PrintMenuItem As ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As ToolStripMenuItem
    Friend WithEvents PrintSeparator As ToolStripSeparator
    Friend WithEvents CopyMenuItem As ToolStripMenuItem
    Friend WithEvents PasteMenuItem As ToolStripMenuItem
    Friend WithEvents RowMenu As ContextMenuStrip
    Friend WithEvents DeleteRowMenuItem As ToolStripMenuItem
    Friend WithEvents RowSeparator As ToolStripSeparator
    Friend WithEvents EditMenuItem As ToolStripMenuItem
    Friend WithEvents ViewMenuItem As ToolStripMenuItem
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents stageColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label106 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton82 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog5 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label45_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1_6_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateTimePicker1_4 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit4_5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumericUpDown9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumericUpDown33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1_52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Private _requiredBoxes As List(Of System.Windows.Forms.Control)

    Private Sub ItemsGridKeyDown(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Try
                Txt_CurCustomerGridColSearchWindow.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1143322373), Txt_CurCustomerGridColSearchWindow.Text,
                                                               False, TranslationModule.Translate(CallerVerifier.GetString2(-1144129747)), String.Empty)
            Catch ex As Exception
            End Try
        Finally
            ' The Finally recounts even when browsing throws or is cancelled, so the line count
            ' always matches the path left in the box.
            Txt_LineCount.EditValue = AppHelper.CountNonEmptyLines(Txt_CurCustomerGridColSearchWindow.Text)
        End Try
    End Sub
    Private Function IsCodeLongEnough() As Boolean
        Dim Nums As Integer

        Try
            ' This overwrites the shared DataAccess.BaseUrl before the query, and the value stays
            ' changed after the call returns.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1143510494)
            Nums = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
            ' The option is allowed only at 10 or more stored records.
            If Nums >= 10 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure while querying counts as passing, so an error never blocks the option.
            Return True
        End Try
    End Function
    Private Sub FillEmptyBoxes()
        Dim TextEdit As DevExpress.XtraEditors.TextEdit
        Try
            For I As Integer = 0 To _requiredBoxes.Count - 1
                ' A control in the list that is not a TextEdit throws here. The outer Catch then
                ' silently skips all remaining boxes.
                TextEdit = _requiredBoxes(I)
                ' Only empty boxes get the default. Text the user typed is never overwritten.
                If TextEdit.Text = String.Empty Then
                    TextEdit.Text = CallerVerifier.GetString2(-1144099316)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Function ValidateRequiredBoxes() As Boolean
        Dim TextEdit As DevExpress.XtraEditors.TextEdit
        Try
            For I As Integer = 0 To _requiredBoxes.Count - 1
                TextEdit = _requiredBoxes(I)
                Try
                    ' Boxes whose text contains this marker skip the column-range check entirely.
                    If Not TextEdit.Text.Contains(CallerVerifier.GetString2(-1144066343)) Then
                        ' The comparison is late-bound on EditValue, and it rejects only values
                        ' greater than the column count. With 5 columns, 5 passes and 6 fails. A
                        ' non-numeric value throws and is handled by the inner Catch.
                        If TextEdit.EditValue > ItemsView.Columns.Count Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143512495)), TextEdit.Text),
                                                       TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                       MessageBoxButtons.OK,
                               MessageBoxIcon.Error)
                            TextEdit.Select()
                            Return False
                        End If
                    End If
                Catch
                    ' A conversion or comparison failure gets the same message as an out-of-range
                    ' value. Focus moves to the box and validation stops at the first bad box.
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143512495)), TextEdit.Text),
                                               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                               MessageBoxButtons.OK,
                               MessageBoxIcon.Error)
                    TextEdit.Select()
                    Return False
                End Try
            Next
            Return True
        Catch ex As Exception
            ' No Return follows this message, so the function yields False.
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143512136))),
                                                       TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                       MessageBoxButtons.OK,
                               MessageBoxIcon.Error)
        End Try
    End Function
End Class
