' Finds the earliest contract or bill date across four tables to seed StartDate, validates the
' start/end range, and tracks how many ContractList entries are selected. Each query's text is
' placed in DataAccess.BaseUrl and then run through DataAccess2.ExecuteScalarObject.
' UpdateItemCount stores the selected count in _currentPage, which IsItemCountUnchanged compares
' with the list's total item count.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DateRangeForm6
    Inherits XtraForm

    Public Sub ShowEarliestDate()
        ' Any failure in the queries is swallowed by the empty Catch, leaving StartDate as it was.
        Try

            ' Today's date with the time dropped by a string round-trip; it is the upper bound
            ' that any earlier MIN result replaces.
            Dim dt As Object = CDate(Now.ToString("yyyy/MM/dd"))

            DataAccess.BaseUrl = "SELECT MIN(`contract_date`) FROM `contracts`"
            Dim pdf As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            ' MIN returns DBNull for an empty table, so that table is skipped and dt keeps its
            ' current value.
            If pdf IsNot DBNull.Value Then
                If pdf < dt Then
                    dt = pdf
                End If
            End If
            DataAccess.BaseUrl = "SELECT MIN(`contract_date`) FROM `contracts_istanbul`"
            pdf = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If pdf IsNot DBNull.Value Then
                If pdf < dt Then
                    dt = pdf
                End If
            End If

            DataAccess.BaseUrl = "SELECT MIN(`bill_date`) FROM `bills`"
            pdf = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If pdf IsNot DBNull.Value Then
                If pdf < dt Then
                    dt = pdf
                End If
            End If

            DataAccess.BaseUrl = "SELECT MIN(`bill_date`) FROM `bills_abroad`"
            pdf = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If pdf IsNot DBNull.Value Then
                If pdf < dt Then
                    dt = pdf
                End If
            End If


            ' dt still equals today only if no table held an earlier date, and the back colour
            ' marks that case.
            If dt = CDate(Now.ToString("yyyy/MM/dd")) Then
                StartDate.BackColor = Color.AliceBlue
            Else
                StartDate.BackColor = Color.Azure
            End If

            StartDate.EditValue = dt

        Catch
        End Try
    End Sub

    Private Function ValidateDates() As Boolean
        Try
            ' DateTime.MinValue is treated as an unset date; checks run in order and stop at the
            ' first failure, and equal start and end dates pass.
            If StartDate.DateTime = DateTime.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate("شروع تاریخ اشتباه است"), TranslationModule.Translate("هشدار"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf EndDate.DateTime = DateTime.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate("پایان تاریخ اشتباه است"), TranslationModule.Translate("هشدار"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf StartDate.DateTime > EndDate.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate("پایان تاریخ باید بزرگتر از شروع تاریخ باشد"), TranslationModule.Translate("هشدار"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("هشدار"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub OpenSelectionDialog(sender As Object, e As EventArgs)
        ' The dialog works on ContractList directly, so selections made there flow back through
        ' ContractList.EditValueChanged.
        Dim Frm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, ContractList, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        AddOwnedForm(Frm)
        Frm.ShowDialog()
        ' ShowDialog does not dispose the form, hence the explicit Dispose.
        Frm.Dispose()
    End Sub

    Private Sub UpdateItemCount(sender As Object, e As EventArgs) Handles ContractList.EditValueChanged
        Try
            Dim CountedRows As Int32
            ' Empty means nothing is selected; otherwise entries are comma-separated, so "a,b,c"
            ' counts as 3.
            If ContractList.EditValue = String.Empty Then
                CountedRows = 0
            Else
                Dim SelectedItems As String() = ContractList.EditValue.ToString.Split(","c)
                CountedRows = SelectedItems.Length
            End If

            _currentPage = CountedRows
            NoteLabel.Text = String.Format("{0}: {1}", TranslationModule.Translate("ردیف انتخاب شده"), CountedRows)

            ContractList.RefreshEditValue()
        Catch
        End Try
    End Sub


    Private Function IsItemCountUnchanged() As Boolean
        ' This is True when the selected count equals the number of list items, e.g. 5 items with
        ' 5 selected.
        If ContractList.Properties.Items.Count = _currentPage Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function IsSecondItemCountUnchanged() As Boolean
        ' Same check as above, for StatusList against _pageCount.
        If StatusList.Properties.Items.Count = _pageCount Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
