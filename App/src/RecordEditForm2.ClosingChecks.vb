' Handles closing of the record edit form and checks whether the record's values still agree with
' linked data. When the form closes, it asks about unsaved changes, which are found through a
' flag, changed grid rows and pending notes. When Multiplier is non-zero, it also runs the
' linked-record checks before letting the close go ahead. The two mismatch functions return a text
' list of names for rows whose values disagree. They read either through a SqlClient reader or an
' OleDb reader, chosen by DataAccess.IsDirty, and both pass their query through the shared
' DataAccess.ControlTypeName. LoadGrid binds the grid and then calls UpdateGrouping, which groups
' or ungroups depending on whether any row holds a positive value.
Option Strict Off

Imports DevExpress.XtraEditors
Imports Newtonsoft.Json.Serialization
Imports Newtonsoft.Json

Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Linq
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Serializing
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Services.Implementation
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnSelectBankAccount As DevExpress.XtraBars.BarEditItem
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView

#Region "Methods"

    ''' <summary>
    ''' Errors are swallowed so closing can never fail here; if saving the bounds throws, the
    ''' registry reference is not cleared either.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetRecordEditForm2(Nothing)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in order: bypass flags, then the unsaved-changes prompt, then the linked
    ''' checks. Any step can cancel by setting e.Cancel, and an exception keeps whatever e.Cancel
    ''' held at that moment.
    ''' </summary>
    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _skipCloseCheck Then Exit Sub
            If _flag4 Then Exit Sub

            If HasUnsavedChanges() Then
                ' The default button is Button2, so pressing Enter answers No, and No closes the
                ' form without saving.
                Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = vbYes Then
                    If ValidateInput() = False Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    ' After this call the method goes on to the linked checks without looking at
                    ' the result of the save.
                    OnSaveClicked(Nothing, Nothing)
                ElseIf answer = vbCancel Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' A zero Multiplier skips the linked checks entirely, so the close is allowed.
            If Multiplier <> 0 Then
                ' VB's And does not short-circuit, so CheckLinkedDocuments runs even when CheckLinkedRecords
                ' returns False. Both must be True for the close to go ahead.
                If CheckLinkedRecords() And CheckLinkedDocuments(False) = True Then
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns each mismatching row's name column followed by a separator string. It returns an
    ''' empty string when the guard matches, when itemId is 0, when Multiplier is 0, or on any
    ''' error.
    ''' </summary>
    Public Function GetMismatchedItems(itemId As Integer) As String

        Dim reader As System.Data.SqlClient.SqlDataReader
        Dim oleReader As OleDb.OleDbDataReader
        Dim result As String

        Try
            ' Exit Try jumps to the Return, so each guard returns the empty result without
            ' touching the database.
            If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144099316) Then result = String.Empty : Exit Try
            If itemId = 0 Then result = String.Empty : Exit Try
            If Multiplier = 0 Then result = String.Empty : Exit Try
            Dim names As String = String.Empty

            ' The query text is kept in the shared DataAccess.ControlTypeName, which
            ' GetMismatchedAllocations also overwrites.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142735947) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1142735379) + itemId.ToString + CallerVerifier.GetString2(-1144051193)
            ' IsDirty picks the provider: True reads through SqlClient, False reads through OleDb,
            ' and both branches apply the same comparison.
            If DataAccess.IsDirty Then
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    While reader.Read
                        If reader(CallerVerifier.GetString2(-1144126548)) <> reader(CallerVerifier.GetString2(-1144146115)) Then
                            names &= reader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                        End If
                    End While
                End If
                ' Setting the reader to Nothing after closing it stops the Catch block from
                ' closing it a second time.
                reader.Close() : reader = Nothing
            Else
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    While oleReader.Read
                        If oleReader(CallerVerifier.GetString2(-1144126548)) <> oleReader(CallerVerifier.GetString2(-1144146115)) Then
                            names &= oleReader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                        End If
                    End While
                End If
                oleReader.Close() : oleReader = Nothing
            End If

            result = names

        Catch ex As Exception
            ' Either reader may still be Nothing here, because only one branch runs and the error
            ' may come before it is opened.
            If reader IsNot Nothing Then reader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142735537) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = String.Empty
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Adds up the amount column of every AllocationsTable row whose key equals itemId. For rows
    ''' (5, 10.5), (7, 3) and (5, 2) with itemId 5, the result is 12.5. Any failure, such as a
    ''' DBNull amount, returns 0.
    ''' </summary>
    Private Function SumAllocated(itemId As Integer) As Decimal

        Try
            Dim grd As DataRow
            Dim total As Decimal = 0D

            For Each grd In TableLoader.AllocationsTable.Rows
                If grd(CallerVerifier.GetString2(-1144312971)) = itemId Then
                    total += grd(CallerVerifier.GetString2(-1144234618))
                End If
            Next

            Return total

        Catch ex As Exception
            Return 0D
        End Try

    End Function

    ''' <summary>
    ''' Works in two modes. When the form is locked, it checks the rows in the grid against the
    ''' in-memory allocations; otherwise it runs a database query like GetMismatchedItems, comparing
    ''' a different pair of columns.
    ''' </summary>
    Public Function GetMismatchedAllocations(itemId As Integer) As String

        Dim i As Integer
        Dim names As String
        Dim reader As System.Data.SqlClient.SqlDataReader
        Dim oleReader As OleDb.OleDbDataReader
        Dim result As String

        Try
            If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144099316) Then result = String.Empty : Exit Try
            ' When locked, itemId 0 is accepted because the grid rows, not itemId, supply the
            ' data.
            If itemId = 0 And Me._isLocked = False Then result = String.Empty : Exit Try
            If Multiplier = 0 Then result = String.Empty : Exit Try
            names = String.Empty

            If Me._isLocked Then
                For i = 0 To Me._gridView2.DataRowCount - 1
                    ' Rows whose key cell is empty are skipped, so they can never be reported.
                    If Not AppHelper.IsNullOrEmptyValue(Me._gridView2.GetRowCellValue(i, Me._gridView2.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                        Dim prj As Integer = Me._gridView2.GetRowCellValue(i, Me._gridView2.Columns(CallerVerifier.GetString2(-1144315611)))
                        ' If this cell is DBNull, CInt throws, and the whole function returns an
                        ' empty string after showing the error.
                        Dim tdr As Integer = CInt(Me._gridView2.GetRowCellValue(i, Me._gridView2.Columns(CallerVerifier.GetString2(-1144101327))))
                        Dim CurrentValue As Decimal = Me._gridView2.GetRowCellValue(i, Me._gridView2.Columns(CallerVerifier.GetString2(-1144126548)))

                        Dim gg As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144315160) + prj.ToString + CallerVerifier.GetString2(-1144100262))
                        ' Only rows for which the scalar query returns a positive number are
                        ' compared with their summed allocations.
                        If gg > 0 Then
                            If CurrentValue <> SumAllocated(tdr) Then
                                names &= Me._gridView2.GetRowCellValue(i, Me._gridView2.Columns(CallerVerifier.GetString2(-1144123753))) & CallerVerifier.GetString2(-1144108132)
                            End If
                        End If

                    End If
                Next

            Else

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142735525) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142735108), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1142735149) + itemId.ToString + CallerVerifier.GetString2(-1144051193)
                If DataAccess.IsDirty Then
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If reader.HasRows Then
                        While reader.Read
                            If reader(CallerVerifier.GetString2(-1144126548)) <> reader(CallerVerifier.GetString2(-1143026146)) Then
                                names &= reader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                            End If
                        End While
                    End If
                    reader.Close() : reader = Nothing
                Else
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If oleReader.HasRows Then
                        While oleReader.Read
                            If oleReader(CallerVerifier.GetString2(-1144126548)) <> oleReader(CallerVerifier.GetString2(-1143026146)) Then
                                names &= oleReader(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                            End If
                        End While
                    End If
                    oleReader.Close() : oleReader = Nothing
                End If
            End If


            result = names

        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142735081) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = String.Empty
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Reports pending work in three steps: the change flag, then any grid row whose RowState is
    ''' not Unchanged, then queued notes. It leaves _currentRow pointing at the last row examined.
    ''' </summary>
    Private Function HasUnsavedChanges() As Boolean
        '' This function check if some modification have been done but not 
        '' yet saved.


        Try
            If Me._hasChanges Then Return True

            Dim i As Integer
            For i = 0 To Me._gridView2.DataRowCount - 1
                Me._currentRow = Me._gridView2.GetDataRow(i)
                If Me._currentRow.RowState = DataRowState.Unchanged Then Continue For
                Return True
            Next
            If Me._pendingNotes.Count > 0 Then Return True

            Return False

        Catch
        End Try


    End Function

    ''' <summary>
    ''' IsLoading stays True for the whole reload, and pending notes are discarded because the rows
    ''' are replaced.
    ''' </summary>
    Private Sub LoadGrid()

        Try
            Me.IsLoading = True
            Me._pendingNotes.Clear()

            ' The base query differs by provider, while the filter built with _recordId is shared
            ' by both branches.
            If DataAccess.IsDirty Then
                Me._stringValue8 = CallerVerifier.GetString2(-1142751005)
            Else
                Me._stringValue8 = CallerVerifier.GetString2(-1142750490)
            End If
            Me._stringValue10 = CallerVerifier.GetString2(-1143957999) + Me._recordId.ToString + CallerVerifier.GetString2(-1144100262)
            Me._stringValue9 = DataAccess.JoinNonEmpty(Me._stringValue8, Me._stringValue10, CallerVerifier.GetString2(-1144101327))

            Me._grid1.DataSource = DataAccess2.FillDataTable(Me._stringValue9, CallerVerifier.GetString2(-1144099859))

        Catch ex As Exception
            ' The alert is timed at 10000 milliseconds, which is 10 seconds.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142750439) & ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so grouping is refreshed and IsLoading is reset even when the fill
            ' fails.
            Me.UpdateGrouping()
            Me.IsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' Returns True as soon as any row's cell is greater than zero; DBNull cells are skipped, and
    ''' any error counts as False.
    ''' </summary>
    Private Function HasPositiveValues() As Boolean
        '' This function check if a particular row exists

        Try
            Dim i As Integer
            For i = 0 To Me._gridView2.DataRowCount - 1
                If Me._gridView2.GetRowCellValue(i, Me._gridView2.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value Then
                ElseIf Me._gridView2.GetRowCellValue(i, Me._gridView2.Columns(CallerVerifier.GetString2(-1144506837))) > 0 Then
                    Return True
                End If
            Next
            Return False


        Catch
            Return False
        End Try

    End Function

    Private Sub UpdateGrouping()

        Try
            ' The grid is grouped only while at least one positive value exists; otherwise it is
            ' ungrouped.
            If HasPositiveValues() Then Me.GroupByColumn(Nothing, Nothing) Else Me.UngroupColumn(Nothing, Nothing)

        Catch
        End Try

    End Sub

#End Region


End Class
