' Button and menu handlers for this form each check whether a lookup editor holds a selection,
' then open a FormLauncher window either for that record's id or in a general mode.
' RecalculateMargins derives the amount, VAT, NDS and total cells of the focused LinesGridView
' row. It sets the shared _isConfirmed flag before every cell write. Errors in every routine here
' are caught and dropped, so a failure leaves the form as it was.
Imports DevExpress.XtraEditors

Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public NotInheritable Class EntryEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnSearchClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' When the customer lookup validates, its EditValue is cast to Integer and passed as
            ' the record id. Otherwise the plain search window opens instead.
            If GridHelper.ValidateSearchLookUpEdit(Me.CustomerLookup, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.CustomerLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Me.CustomerLookup, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, Me.CustomerLookup, True, Nothing, 3)
            End If
        Catch

        End Try
    End Sub

    Private Sub OnSelectClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Same split as OnSearchClick, but for the product lookup: the edit grid opens for the
            ' selected id, and the plain edit window opens when nothing valid is chosen.
            If GridHelper.ValidateSearchLookUpEdit(Me.ProductLookup, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(Me.ProductLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Me.ProductLookup, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, Me.ProductLookup)
            End If
        Catch

        End Try
    End Sub

    Private Sub OnExportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(Me.RegionLookup, String.Empty, False, False) Then
                FormLauncher.OpenGridDetail(Me, CInt(Me.RegionLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                ' With no valid region, the report list opens without any record id.
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            End If
        Catch

        End Try
    End Sub

    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Uses the same product check as OnSelectClick, but opens grid and list windows rather
            ' than edit ones.
            If GridHelper.ValidateSearchLookUpEdit(Me.ProductLookup, String.Empty, False, False) Then
                FormLauncher.OpenGridWindow(Me, CInt(Me.ProductLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing)
            Else
                FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
            End If
        Catch

        End Try
    End Sub

    Private Sub OnOpenDetailItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Ids of zero or below do nothing. The Finally block still calls CloseForm in that
            ' case.
            If Me._recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' A new GridEditorForm11 is built only when ActivateOwnedForm returns False. It is
                ' added as an owned form before it is shown.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209488)) Then
                    Dim detailForm = New GridEditorForm11(Me._recordId, CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    Me.AddOwnedForm(detailForm)
                    detailForm.Show()
                End If
            End If
        Catch
        Finally
            ' Runs after success, error or the early skip, so the wait form opened above is closed
            ' on every path.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OnSetCodeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GridHelper.ValidateLookUpEdit(Me.CategoryLookup, String.Empty, False, False) Then
                ' The category value is appended to the query text. The nullable scalar result
                ' goes straight into StatusLookup.
                StatusLookup.EditValue = DataAccess2.ExecuteScalarNullable(CStr(CallerVerifier.GetString2(-1144209511) & Me.CategoryLookup.EditValue))
            Else
                ' An invalid category is reset to DBNull and StatusLookup is left as it was.
                Me.CategoryLookup.EditValue = DBNull.Value
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The query is built by concatenating the edition name and id. Any exception gives 0, so a
    ''' failed lookup looks the same as a zero rate.
    ''' </summary>
    Private Function LoadRate(ByVal id As Integer) As Decimal
        Try
            Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & id.ToString() & CallerVerifier.GetString2(-1144100262))
        Catch : End Try
        Return 0
    End Function

    Private Sub RecalculateMargins()
        Try
            Dim amount As Decimal = 0
            Dim vatSum As Decimal = 0
            Dim withoutNDS As Decimal = 0
            Dim ndsSum As Decimal = 0
            Dim total As Decimal = 0

            ' Amount is the product of two cells of the focused row, each parsed by
            ' ParseRoundedDecimal with 8. Example: 10 and 5 give an amount of 50.
            amount = AppHelper.ParseRoundedDecimal(Me.LinesGridView.GetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144126548))), 8) * AppHelper.ParseRoundedDecimal(Me.LinesGridView.GetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144212035))), 8)
            ' The third cell is a percentage of the amount: 20 on an amount of 50 gives a vatSum
            ' of 10.
            vatSum = amount * (AppHelper.ParseRoundedDecimal(Me.LinesGridView.GetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144123361))), 8) / 100)
            withoutNDS = amount - vatSum
            ' NDS is a percentage of the amount after VAT is removed. Continuing the example, 10
            ' on 40 gives 4, and the total is 44.
            ndsSum = withoutNDS * (AppHelper.ParseRoundedDecimal(Me.LinesGridView.GetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100)
            total = withoutNDS + ndsSum

            ' The flag is set again before each of the four writes, so every write happens with it
            ' True even if an earlier write changes it.
            _isConfirmed = True
            Me.LinesGridView.SetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144010416)), amount)
            _isConfirmed = True
            Me.LinesGridView.SetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144122903)), vatSum)
            _isConfirmed = True
            Me.LinesGridView.SetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144110079)), ndsSum)
            _isConfirmed = True
            Me.LinesGridView.SetRowCellValue(Me.LinesGridView.FocusedRowHandle, Me.LinesGridView.Columns(CallerVerifier.GetString2(-1144113078)), total)

        Catch
        Finally
        End Try
    End Sub

End Class
