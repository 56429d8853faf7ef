' Sets up a date-range export form when it loads. It checks access first, then fills the start and
' end dates from the earliest and latest values found by several scalar queries, and binds five
' checked combo boxes to query text kept in their Tag. Some combo boxes get their checked items
' from a concatenated column query; the others are fully checked. Each query is written into the
' shared DataAccess.ControlTypeName field and used at once, so each assignment must stay directly
' before its call. After the dates and the store prefix are ready, UpdateCaptions builds four file
' names from them; the remaining members validate the range and count checked items.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DateRangeFilterForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copied into TxtKodeOutlet during load.
    ''' </summary>
    Private KodeToko As String
    ''' <summary>
    ''' Built during load from a scalar query, then truncated and left-padded with underscores to at
    ''' least 12 characters, so "AB" becomes "__________AB"; UpdateCaptions puts it into every file
    ''' name.
    ''' </summary>
    Private PrefixToko As String

    ''' <summary>
    ''' Runs on form load. The dates and PrefixToko must be set before UpdateCaptions, because it
    ''' reads both.
    ''' </summary>
    Private Sub HandleSaveClick(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 203 must be allowed for this user; if not, the error text shows the feature
            ' number and AppHelper.AppInfo, and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(203, CallerVerifier.GetString2(-1144247508)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(203) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' A second gate compares the character at index 5 of FormLauncher.CodeChars with a
            ' fixed string and closes the form when they match.
            If CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143705106)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Fills TglAwal and TglAkhir from the database; UpdateCaptions later formats both.
            ApplyEarliestDate()
            ApplyLatestDate()
            TxtKodeOutlet.Text = KodeToko

            ' An optional list from settings narrows the query only when its flag is True and the
            ' stored list is non-empty. Semicolons become commas, so "A;B;C" is inserted as
            ' "A,B,C" between two fixed fragments; otherwise the extra clause is left out.
            Dim listGudang As String = String.Empty
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                listGudang = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' Tag keeps the full query text so the same string can be handed to the binder.
            CboGudang.Tag = CallerVerifier.GetString2(-1145007889) & IIf(listGudang.Length > 0, CallerVerifier.GetString2(-1144841228) & listGudang & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(CboGudang, CboGudang.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' ControlTypeName is shared and overwritten by later steps, so it is read right away
            ' by ConcatenateColumn.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704878) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            ' Setting EditValue to the concatenated column checks the matching items;
            ' RefreshEditValue updates the displayed text.
            CboGudang.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            CboGudang.RefreshEditValue()

            CboGudangInternet.Tag = CallerVerifier.GetString2(-1143704963)
            GridHelper.BindCheckedComboBoxToQuery(CboGudangInternet, CboGudangInternet.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ' This list is not restored from a query; every item starts checked.
            CboGudangInternet.CheckAll()

            CboGudangAsal.Tag = CallerVerifier.GetString2(-1143704616)
            GridHelper.BindCheckedComboBoxToQuery(CboGudangAsal, CboGudangAsal.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            ' Same restore pattern as CboGudang, with the query built around
            ' DataAccess.ExportFolderName.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704742) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            CboGudangAsal.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            CboGudangAsal.RefreshEditValue()

            CboGudangTerima.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(CboGudangTerima, CboGudangTerima.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            CboGudangTerima.CheckAll()

            Dim listLokasi As String = String.Empty
            ' Same optional-list rule as the first combo box, read from a different pair of
            ' settings.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0 Then
                listLokasi = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
            End If
            CboGudangOrder.Tag = CallerVerifier.GetString2(-1145008215) & IIf(listLokasi.Length > 0, CallerVerifier.GetString2(-1144841013) & listLokasi & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(CboGudangOrder, CboGudangOrder.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704484) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            CboGudangOrder.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            CboGudangOrder.RefreshEditValue()

            Dim listLokasiStok As String = String.Empty
            ' Same optional-list rule again, for the stock-location list.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Length > 0 Then
                listLokasiStok = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Replace(";"c, ","c)
            End If
            CboLokasiStok.Tag = CallerVerifier.GetString2(-1143704069) & IIf(listLokasiStok.Length > 0, CallerVerifier.GetString2(-1143704174) & listLokasiStok & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1143704254)
            GridHelper.BindCheckedComboBoxToQuery(CboLokasiStok, CboLokasiStok.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704270) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            CboLokasiStok.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            CboLokasiStok.RefreshEditValue()

            ' Formatting characters are removed from the scalar result before it is truncated and
            ' padded.
            PrefixToko = AppHelper.RemoveFormattingChars(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)), CallerVerifier.GetString2(-1144076964))
            PrefixToko = AppHelper.TruncateWithWarning(PrefixToko, 12S, Nothing, String.Empty, Nothing, String.Empty, String.Empty).PadLeft(12, "_"c)
            UpdateCaptions()
        Catch ex As Exception
            ' Any failure during load is shown as a timed alert instead of being rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading failed part-way.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' All four file names share the same base, prefix and two dates; only the final suffix
    ''' differs. Each date is formatted from its Date part, so any time of day is dropped.
    ''' </summary>
    Private Sub UpdateCaptions()
        Try
            Dim tglAwalText As String = Format(TglAwal.DateTime.Date, CallerVerifier.GetString2(-1143703931))
            Dim tglAkhirText As String = Format(TglAkhir.DateTime.Date, CallerVerifier.GetString2(-1143703931))
            TxtNamaFile1.Text = CallerVerifier.GetString2(-1143703916) & PrefixToko & CallerVerifier.GetString2(-1144076964) & tglAwalText & CallerVerifier.GetString2(-1144076964) & tglAkhirText & CallerVerifier.GetString2(-1143670197)
            TxtNamaFile2.Text = CallerVerifier.GetString2(-1143703916) & PrefixToko & CallerVerifier.GetString2(-1144076964) & tglAwalText & CallerVerifier.GetString2(-1144076964) & tglAkhirText & CallerVerifier.GetString2(-1143670204)
            TxtNamaFile3.Text = CallerVerifier.GetString2(-1143703916) & PrefixToko & CallerVerifier.GetString2(-1144076964) & tglAwalText & CallerVerifier.GetString2(-1144076964) & tglAkhirText & CallerVerifier.GetString2(-1143670187)
            TxtNamaFile4.Text = CallerVerifier.GetString2(-1143703916) & PrefixToko & CallerVerifier.GetString2(-1144076964) & tglAwalText & CallerVerifier.GetString2(-1144076964) & tglAkhirText & CallerVerifier.GetString2(-1143670234)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from a fixed sentinel date and keeps the largest non-null result of four scalar
    ''' queries. For example, with results DBNull, d1 and d2 where d2 &gt; d1, the end date becomes
    ''' d2. The comparisons are late-bound on Object values. Any exception is swallowed, which
    ''' leaves TglAkhir as it was.
    ''' </summary>
    Public Sub ApplyLatestDate()
        Try
            Dim latestDate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim result As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result > latestDate Then latestDate = result
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result > latestDate Then latestDate = result
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143488660)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result > latestDate Then latestDate = result
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502549)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result > latestDate Then latestDate = result
            End If
            ' AliceBlue marks that no query result rose above the sentinel, including a result
            ' equal to it; Azure marks that a database value was used.
            If latestDate = CDate(CallerVerifier.GetString2(-1144842496)) Then
                TglAkhir.BackColor = Color.AliceBlue
            Else
                TglAkhir.BackColor = Color.Azure
            End If
            TglAkhir.EditValue = latestDate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ApplyLatestDate: starts from its own sentinel and keeps the smallest non-null
    ''' result of four queries. Exceptions likewise leave TglAwal unchanged.
    ''' </summary>
    Public Sub ApplyEarliestDate()
        Try
            Dim earliestDate As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim result As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result < earliestDate Then earliestDate = result
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result < earliestDate Then earliestDate = result
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143504665)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result < earliestDate Then earliestDate = result
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502126)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result < earliestDate Then earliestDate = result
            End If
            ' Same colour rule as the end date: AliceBlue when the sentinel survived.
            If earliestDate = CDate(CallerVerifier.GetString2(-1144841779)) Then
                TglAwal.BackColor = Color.AliceBlue
            Else
                TglAwal.BackColor = Color.Azure
            End If
            TglAwal.EditValue = earliestDate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: a missing start date, then a missing end date, then start after end.
    ''' Each failure shows its own warning and returns False. Date.MinValue counts as unset. Equal
    ''' dates pass, so a one-day range is valid.
    ''' </summary>
    Private Function ValidateDateRange() As Boolean
        Try
            If TglAwal.DateTime = Date.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491400)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If TglAkhir.DateTime = Date.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491565)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If TglAwal.DateTime > TglAkhir.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Return True
        Catch ex As Exception
            ' An unexpected error is reported and treated as an invalid range.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens SelectionForm3 modally with CboGudangInternet passed in. The form is owned by this one
    ''' and is disposed once the dialog closes.
    ''' </summary>
    Private Sub ShowPickerDialog(sender As Object, e As EventArgs)
        Dim f As SelectionForm3 = New SelectionForm3(String.Empty, 1024, 728, String.Empty, CboGudangInternet, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(f)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Counts the checked entries by splitting EditValue on commas, so "a,b,c" gives 3 and an empty
    ''' value gives 0. The count is stored for FirstListCountUnchanged and shown in the label.
    ''' </summary>
    Private Sub RefreshSelectionCount(sender As Object, e As EventArgs) Handles CboGudangInternet.EditValueChanged
        Try
            Dim jmlData As Integer
            If CboGudangInternet.EditValue = String.Empty Then
                jmlData = 0
            Else
                jmlData = CboGudangInternet.EditValue.ToString.Split(",").Length
            End If

            _firstListItemCount = jmlData
            LabelControlJmlInternet.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)), jmlData)
            CboGudangInternet.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True when the number of checked entries last counted equals the total item count, for
    ''' example 5 of 5. That happens when every item is checked.
    ''' </summary>
    Private Function FirstListCountUnchanged() As Boolean
        If CboGudangInternet.Properties.Items.Count = _firstListItemCount Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Compares the item count of CboGudangTerima with _pageSize.
    ''' </summary>
    Private Function SecondListCountUnchanged() As Boolean
        If CboGudangTerima.Properties.Items.Count = _pageSize Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
