' Fills the form's date range and captions from four named data sources, and checks the range
' before it is used. SetEarliestDate and SetLatestDate each query the sources in turn through the
' shared DataAccess.BaseUrl. The smallest result goes into EndDate and the largest into StartDate,
' so EndDate holds the lower bound and StartDate the upper one, and ValidateDates enforces that
' order. UpdateCaptions writes the range into four caption boxes. RefreshTagCount keeps
' _pendingCount in step with the comma-separated GroupSelector value, which IsTagListUnchanged
' compares against the selector's item count.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ReportBuilderForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set the caption labels
    ''' </summary>
    Private Sub UpdateCaptions()
        Try
            ' tgl1 comes from EndDate and tgl2 from StartDate, so each caption shows the lower
            ' bound first, and only the date part of each is kept.
            Dim tgl1, tgl2 As String
            tgl1 = Format(EndDate.DateTime.Date, "yyyy-MM-dd")
            tgl2 = Format(StartDate.DateTime.Date, "yyyy-MM-dd")

            ' All four boxes get the same teal markup text, built from _lastPath and both dates.
            ServerTextBox.Text = "<color=Teal>Dari transaksi " & _lastPath & " " & tgl1 & " " & tgl2 & " </color>"
            DomainTextBox.Text = "<color=Teal>Dari transaksi " & _lastPath & " " & tgl1 & " " & tgl2 & " </color>"
            TimeoutTextBox.Text = "<color=Teal>Dari transaksi " & _lastPath & " " & tgl1 & " " & tgl2 & " </color>"
            FilterTextBox.Text = "<color=Teal>Dari transaksi " & _lastPath & " " & tgl1 & " " & tgl2 & " </color>"

        Catch ex As Exception
            ' A failure while formatting or assigning is shown in a timed alert instead of being
            ' rethrown, so the caller carries on.
            GridHelper.ShowTimedAlert("Internal error " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub SetLatestDate()
        Try

            ' Starting at the year-1900 sentinel lets the first non-DBNull result replace it. The
            ' value stays Object because the comparisons below are late-bound.
            Dim d As Object = CDate("1900-01-01")

            'penjualan
            DataAccess.BaseUrl = "penjualan"
            ' Each block sets DataAccess.BaseUrl and passes that same value to
            ' ExecuteScalarObject. BaseUrl stays at the last name queried once the method ends,
            ' which anything reading it later will see.
            Dim obj As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            ' DBNull means the source gave no value, so it is skipped and cannot lower the running
            ' maximum.
            If Not obj Is DBNull.Value Then
                If obj > d Then
                    d = obj
                End If
            End If

            'penjualanv2
            DataAccess.BaseUrl = "penjualanv2"
            obj = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not obj Is DBNull.Value Then
                If obj > d Then
                    d = obj
                End If
            End If

            'penjualantemp
            DataAccess.BaseUrl = "penjualantemp"
            obj = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not obj Is DBNull.Value Then
                If obj > d Then
                    d = obj
                End If
            End If

            'penjualanfaktur
            DataAccess.BaseUrl = "penjualanfaktur"
            obj = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not obj Is DBNull.Value Then
                If obj > d Then
                    d = obj
                End If
            End If

            ' Still equal to the sentinel means every source returned DBNull. AliceBlue marks that
            ' no date was found, and Azure marks that one was.
            If d = CDate("1900-01-01") Then
                StartDate.BackColor = Color.AliceBlue
            Else
                StartDate.BackColor = Color.Azure
            End If
            ' For example, if two sources return dates and two return DBNull, StartDate gets the
            ' later of the two dates.
            StartDate.EditValue = d

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Internal error " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub SetEarliestDate()
        Try

            ' This mirrors SetLatestDate. The year-2100 start is replaced by any earlier result,
            ' so EndDate ends with the smallest date across the four sources.
            Dim d As Object = CDate("2100-01-01")

            'penjualan
            DataAccess.BaseUrl = "penjualan"
            Dim obj As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not obj Is DBNull.Value Then
                If obj < d Then
                    d = obj
                End If
            End If

            'penjualanv2
            DataAccess.BaseUrl = "penjualanv2"
            obj = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not obj Is DBNull.Value Then
                If obj < d Then
                    d = obj
                End If
            End If

            'penjualantemp
            DataAccess.BaseUrl = "penjualantemp"
            obj = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not obj Is DBNull.Value Then
                If obj < d Then
                    d = obj
                End If
            End If

            'penjualanfaktur
            DataAccess.BaseUrl = "penjualanfaktur"
            obj = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not obj Is DBNull.Value Then
                If obj < d Then
                    d = obj
                End If
            End If

            ' Equality with the sentinel again means all four sources returned DBNull.
            If d = CDate("2100-01-01") Then
                EndDate.BackColor = Color.AliceBlue
            Else
                EndDate.BackColor = Color.Azure
            End If
            EndDate.EditValue = d

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Internal error " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Validasi tanggal
    ''' </summary>
    Private Function ValidateDates() As Boolean
        Try

            ' Comparing a DateTime with Nothing tests it against DateTime.MinValue, which means
            ' the editor is unset. EndDate is checked first because it holds the start of the
            ' range.
            If EndDate.DateTime = Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Tentukan tanggal awal"), TranslationModule.Translate("Validasi"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If StartDate.DateTime = Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Tentukan tanggal akhir"), TranslationModule.Translate("Validasi"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' Only a strictly later EndDate fails, so two equal dates pass and the function
            ' returns True.
            If EndDate.DateTime > StartDate.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate("Tanggal akhir harus lebih besar daripada tanggal awal"), TranslationModule.Translate("Validasi"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' An unexpected error also returns False, so callers treat it as a failed validation.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Validasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub OpenPreviewForm(sender As Object, e As EventArgs)
        Dim fSelection As New SelectionForm3(String.Empty, 1024, 728, String.Empty, GroupSelector, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        ' The dialog is owned by this form while it is shown, then unlinked and disposed once
        ' ShowDialog returns.
        Me.AddOwnedForm(fSelection)
        fSelection.ShowDialog()
        Me.RemoveOwnedForm(fSelection)
        fSelection.Dispose()
    End Sub

    Private Sub RefreshTagCount(sender As Object, e As EventArgs) Handles GroupSelector.EditValueChanged
        Try
            Dim cou As Integer
            ' An empty value counts as zero selections. Otherwise the count is the number of
            ' comma-separated pieces, so "a,b,c" gives 3.
            If GroupSelector.EditValue = String.Empty Then
                cou = 0
            Else
                cou = GroupSelector.EditValue.ToString.Split(","c).Length
            End If
            ' _pendingCount is the value IsTagListUnchanged compares against the selector's item
            ' count.
            Me._pendingCount = cou
            UserLabel.Text = TranslationModule.Translate("Data yang dikeluarkan dari laporan ") & " <color=red>(" & cou.ToString & " baris)</color>"
            GroupSelector.RefreshEditValue()
        Catch
        End Try
    End Sub

    Private Function IsTagListUnchanged() As Boolean
        ' This returns True only when the selected count equals the item count, for example 5 of
        ' 5. Any other count returns False.
        If GroupSelector.Properties.Items.Count = Me._pendingCount Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function IsOtherListUnchanged() As Boolean
        ' The same test applied to AltGroupSelector, compared against _baselineCount instead of
        ' _pendingCount.
        If AltGroupSelector.Properties.Items.Count = Me._baselineCount Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
