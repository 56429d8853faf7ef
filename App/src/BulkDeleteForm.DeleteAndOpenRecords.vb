' Handles the bulk delete and opens the child forms linked to several lookup editors.
' DeleteSelectedRows goes through the shared _itemList array, which the Load handler fills. For
' each item it runs two statements on one connection and one transaction, committing only after
' the last item. The connection is SqlClient or OleDb, chosen by DataAccess.IsLocalMode. The
' Open... handlers read an id from one lookup, build a child form bound to that lookup, make it
' owned by this form and show it. SetInclusionFilter and SetExclusionFilter put lookup text and
' _filterValue into _commandText for ExecuteCommand, and GetMonthName and GetCategoryName map
' MonthLookup's value to a string.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System.Web
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class BulkDeleteForm
    Inherits XtraForm

    ''' <summary>
    ''' Opens a RecordEditorForm22 for the record chosen in RecordLookup. When
    ''' FormLauncher.ActivateOwnedForm returns True for this form, the handler exits and builds no
    ''' new form.
    ''' </summary>
    Private Sub OpenRecordEditForm(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208202)) = True Then
                Exit Sub
            End If
            ' The value -1 is given to ToIntOrDefault as the default, so the editor receives -1
            ' whenever RecordLookup holds nothing convertible.
            Dim id As Integer = DataAccess2.ToIntOrDefault(RecordLookup.EditValue, -1)
            Dim frm As New RecordEditorForm22(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144208237)), String.Empty, id, True, True, True, RecordLookup, Nothing, Nothing)
            ' Registering the child as owned before Show ties it to this form, since Windows Forms
            ' keeps owned forms above their owner and closes them with it.
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every entry of _itemList against the source chosen in SourceLookup. It needs a valid
    ''' SourceLookup selection and an explicit Yes before it opens any connection.
    ''' </summary>
    Private Sub DeleteSelectedRows(sender As Object, e As EventArgs)
        Try
            ' A failed validation shows a warning and returns before any database work starts.
            If GridHelper.ValidateLookUpEdit(SourceLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143627256)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Only Yes continues, and No and Cancel both do nothing. Button2 (No) is the default,
            ' so pressing Enter does not delete.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143626787)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' affectr adds up only the counts returned by the second statement of each item.
                ' inRow holds one item's count, and the first statement's count is never kept.
                Dim log As String, affectr As Integer = 0, inRow As Integer
                ' Both branches run the same sequence. Only the fragments of the first statement
                ' differ, so a change to the flow has to be made in both.
                If DataAccess.IsLocalMode Then
                    Dim sqlcon As New SqlConnection(DataAccess.SelectCommand), sqlcmd As New SqlCommand
                    If sqlcon.State = ConnectionState.Closed Then sqlcon.Open()
                    ' One transaction covers every item. All statements for all items are either
                    ' committed together or rolled back together.
                    Dim trans As SqlTransaction = sqlcon.BeginTransaction()
                    sqlcmd.Connection = sqlcon
                    ' SqlClient refuses to run a command on a connection with a pending local
                    ' transaction unless the command is enlisted in it.
                    sqlcmd.Transaction = trans
                    Try
                        ' String.Split never returns an empty array, so a blank input still makes
                        ' the loop run once, with an empty item.
                        For h As Integer = 0 To _itemList.Length - 1
                            ' AutoSaveCheck chooses the tail fragments of the first statement.
                            ' IncludeHeaderCheck chooses the fragment placed before the
                            ' SourceLookup column value.
                            If AutoSaveCheck.Checked Then
                                log = CallerVerifier.GetString2(-1143626936)
                                If IncludeHeaderCheck.Checked Then
                                    ' IIf evaluates both arguments. Inside this branch IsLocalMode
                                    ' is True, so the first argument is always the one used.
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626947) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626499)
                                Else
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626560) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626603)
                                End If
                                ' The current item is joined straight into the text, after a
                                ' column value of SourceLookup read twice with the same key.
                                log += CallerVerifier.GetString2(-1143626632) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626499) & CallerVerifier.GetString2(-1143626741) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626304) & _itemList(h) & CallerVerifier.GetString2(-1144100262)
                            Else
                                log = CallerVerifier.GetString2(-1143626936)
                                If IncludeHeaderCheck.Checked Then
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626947) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626499)
                                Else
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626560) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626603)
                                End If
                                log += CallerVerifier.GetString2(-1143626331) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626402) & CallerVerifier.GetString2(-1143626464) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626044) & _itemList(h) & CallerVerifier.GetString2(-1144100262)
                            End If
                            sqlcmd.CommandText = log
                            ' The first statement's affected-row count is discarded.
                            sqlcmd.ExecuteNonQuery()
                            ' The second statement uses SourceLookup.EditValue rather than the
                            ' column value used above, together with the same item.
                            log = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626055) & SourceLookup.EditValue & CallerVerifier.GetString2(-1144825561) & _itemList(h) & CallerVerifier.GetString2(-1144100262)
                            sqlcmd.CommandText = log
                            inRow = sqlcmd.ExecuteNonQuery()
                            ' Example: three items whose second statements report 2, 0 and 1 rows
                            ' leave affectr at 3, and that number is shown after the commit.
                            affectr += inRow
                        Next
                        ' The commit is reached only if no statement for any item threw an
                        ' exception.
                        trans.Commit()
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144519825)), affectr), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        ' A failure on the third of five items also undoes the work done for the
                        ' first two items, and no count message appears.
                        trans.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' The connection is closed in Finally, so this happens after either the
                        ' commit or the rollback.
                        sqlcon.Close()
                    End Try
                Else
                    ' Same flow over OleDb using DataAccess2.OleConnection. Here IsLocalMode is
                    ' False, so every IIf below takes its second argument.
                    Dim sqlcon As New OleDbConnection(DataAccess2.OleConnection), sqlcmd As New OleDbCommand
                    If sqlcon.State = ConnectionState.Closed Then sqlcon.Open()
                    Dim trans As OleDbTransaction = sqlcon.BeginTransaction()
                    sqlcmd.Connection = sqlcon
                    sqlcmd.Transaction = trans
                    Try
                        For h As Integer = 0 To _itemList.Length - 1
                            If AutoSaveCheck.Checked Then
                                log = CallerVerifier.GetString2(-1143626936)
                                If IncludeHeaderCheck.Checked Then
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626103) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626499)
                                Else
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626157) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626603)
                                End If
                                log += CallerVerifier.GetString2(-1143625788) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626499) & CallerVerifier.GetString2(-1143625870) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626304) & _itemList(h) & CallerVerifier.GetString2(-1144100262)
                            Else
                                log = CallerVerifier.GetString2(-1143626936)
                                If IncludeHeaderCheck.Checked Then
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626103) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626499)
                                Else
                                    log += CallerVerifier.GetString2(-1143626921) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626157) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626603)
                                End If
                                log += CallerVerifier.GetString2(-1143625493) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626402) & CallerVerifier.GetString2(-1143625614) & SourceLookup.GetColumnValue(CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1143626044) & _itemList(h) & CallerVerifier.GetString2(-1144100262)
                            End If
                            sqlcmd.CommandText = log
                            sqlcmd.ExecuteNonQuery()
                            ' This second statement is built exactly as in the SqlClient branch.
                            log = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143626055) & SourceLookup.EditValue & CallerVerifier.GetString2(-1144825561) & _itemList(h) & CallerVerifier.GetString2(-1144100262)
                            sqlcmd.CommandText = log
                            inRow = sqlcmd.ExecuteNonQuery()
                            affectr += inRow
                        Next
                        trans.Commit()
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144519825)), affectr), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        trans.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        sqlcon.Close()
                    End Try
                End If

            End If
        Catch ex As Exception
            ' Catches failures raised before or outside the inner Try, such as opening the
            ' connection or starting the transaction, where there is nothing to roll back.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenRecordEditForm, using PageLookup and a GridEditorForm8 built with empty
    ''' strings for its second and third arguments.
    ''' </summary>
    Private Sub OpenRecordViewForm(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207682)) = True Then Exit Sub
            Dim id As Integer = DataAccess2.ToIntOrDefault(PageLookup.EditValue, -1)
            Dim frm As New GridEditorForm8(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, id, True, True, True, PageLookup, Nothing)
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, using ListLookup and a RecordEditorForm3.
    ''' </summary>
    Private Sub OpenRecordListForm(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207715)) = True Then Exit Sub
            Dim id As Integer = DataAccess2.ToIntOrDefault(ListLookup.EditValue, -1)
            Dim frm As New RecordEditorForm3(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, id, True, True, True, ListLookup, Nothing)
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a command from PageLookup's display text and the whole raw _filterValue, not the
    ''' split list, and passes it to ExecuteCommand. The command also stays in _commandText.
    ''' </summary>
    Private Sub SetInclusionFilter(sender As Object, e As EventArgs)
        _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143625274) & GridHelper.GetLookUpEditText(PageLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        ExecuteCommand(_commandText)
    End Sub

    ''' <summary>
    ''' Identical to SetInclusionFilter except for the fragment key and the use of ListLookup's
    ''' text.
    ''' </summary>
    Private Sub SetExclusionFilter(sender As Object, e As EventArgs)
        _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143625311) & GridHelper.GetLookUpEditText(ListLookup, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        ExecuteCommand(_commandText)
    End Sub

    ''' <summary>
    ''' Select Case compares the Object EditValue with the Integers 1 to 12, and any other number
    ''' falls to Case Else (13 gives String.Empty). A value that cannot be compared with an Integer
    ''' throws, and the Catch also turns that into String.Empty.
    ''' </summary>
    Private Function GetMonthName() As String
        Try
            Select Case MonthLookup.EditValue
                Case 1
                    Return CallerVerifier.GetString2(-1143625342)
                Case 2
                    Return CallerVerifier.GetString2(-1143625375)
                Case 3
                    Return CallerVerifier.GetString2(-1143164364)
                Case 4
                    Return CallerVerifier.GetString2(-1144941472)
                Case 5
                    Return CallerVerifier.GetString2(-1143625407)
                Case 6
                    Return CallerVerifier.GetString2(-1144941503)
                Case 7
                    Return CallerVerifier.GetString2(-1143625433)
                Case 8
                    Return CallerVerifier.GetString2(-1144659975)
                Case 9
                    Return CallerVerifier.GetString2(-1144296004)
                Case 10
                    Return CallerVerifier.GetString2(-1143625466)
                Case 11
                    Return CallerVerifier.GetString2(-1143624979)
                Case 12
                    Return CallerVerifier.GetString2(-1143473536)
                Case Else
                    Return String.Empty
            End Select
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Reads MonthLookup as GetMonthName does, but maps only 5 to 8 to strings. Every other value,
    ''' or a comparison that throws, gives String.Empty.
    ''' </summary>
    Private Function GetCategoryName() As String
        Try
            Select Case MonthLookup.EditValue
                Case 5
                    Return CallerVerifier.GetString2(-1144232732)
                Case 6
                    Return CallerVerifier.GetString2(-1144232568)
                Case 7
                    Return CallerVerifier.GetString2(-1144232197)
                Case 8
                    Return CallerVerifier.GetString2(-1144232649)
                Case Else
                    Return String.Empty
            End Select
        Catch
            Return String.Empty
        End Try
    End Function
End Class
