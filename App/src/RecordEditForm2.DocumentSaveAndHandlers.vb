' Validates the open record and forwards it to a list window, opens related lookup and grid
' windows, and keeps a dirty flag and totals current as fields change. SaveRecord runs only when
' _isLocked is False. It checks FirstTextEdit and both lookups, then asks the database for exactly
' one AHBSS row and its Id_Giden. Finally it passes a fixed-order list of 42 field values, plus
' the KasaId of each grid row, to FormLauncher.OpenListWindow. OpenEditor needs the opposite
' state, _isLocked True, before it opens the tree window. Most edit handlers set _isDirty and call
' RecalculateTotals2, and ApplyToAllRows writes the same value into the "cb" column of every grid
' data row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    Dim _isDirty As Boolean
    ''' <summary>
    ''' What CheckableTreeForm (opened by the button that checks SearchLookUp and FirstLookUp)
    ''' hands back when it saves: the file names of the invoices its user checked, with actif set,
    ''' before it calls index_form. The code that imported them is not in the source, so index_form
    ''' does nothing here and that job stops at what the tree form itself does.
    ''' </summary>
    Public actif As Boolean
    Public L_new As List(Of String)

    Public Sub index_form()
    End Sub

#Region "Fonksiyonlar"
    Private Sub SaveRecord(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _isLocked = True Then
                XtraMessageBox.Show(TranslationModule.Translate(" Üzgünüm, Seçilmiş Belge Bulunmamaktadır   "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' Both sides of And are evaluated. An empty text passes, "GENEL" passes, and any
                ' other text such as "X" stops the save.
                If FirstTextEdit.Text.Length > 0 And FirstTextEdit.Text <> "GENEL" Then
                    XtraMessageBox.Show(TranslationModule.Translate(" Üzgünüm, Belge İşleminizde Tanımlı Belge Dışında Belge Tanımlıdır   "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = False Then
                        XtraMessageBox.Show(TranslationModule.Translate(" Üzgünüm, Ödeme İşleminizde İşlem Tutarı Tekrarlanamaz   "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) = False Then
                            XtraMessageBox.Show(TranslationModule.Translate("Üzgünüm, Belge Numarası Tanımlı Değil !  "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            ' Counts the AHBSS rows joined to the MyKasa row whose BelgeTakip
                            ' equals FirstLookUp. Only a count of exactly 1 continues, so both 0
                            ' and 2 stop the save with the same warning.
                            Dim documentCount As Integer = DataAccess2.ExecuteScalarInt("select count(agt.No) from MyKasa as kst inner join AHBSS as agt on agt.BelgeTakip=kst.BelgeTakip where kst.BelgeTakip=" + CInt(FirstLookUp.EditValue).ToString() + "")
                            If documentCount <> 1 Then
                                XtraMessageBox.Show(TranslationModule.Translate(" Üzgünüm, Kasa Belge Tanımlarında Birden Fazla Kalemde Belge Tanımı Var ! "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                ' Reads the Id_Giden of the single AHBSS row confirmed above. A
                                ' result of 0 is taken to mean no target record and stops the
                                ' save.
                                Dim targetId As Integer = DataAccess2.ExecuteScalarInt("select Ana.Id_Giden from MyKasa as Kst Cross apply (select agt.Id_Giden from AHBSS as Agt where kst.BelgeTakip=agt.BelgeTakip) as Ana where kst.BelgeTakip=" + CInt(FirstLookUp.EditValue).ToString() + "")
                                If targetId = 0 Then
                                    XtraMessageBox.Show(TranslationModule.Translate(" Cari Belge Bulunmasına Rağmen Alıcı Belgesi Bulunmamaktadır ! "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Else
                                    ' Values go in by position with no keys, so this order is the
                                    ' contract with OpenListWindow. There are 42 entries: targetId
                                    ' is index 0 and _recordId is index 2. LookUpSelector is
                                    ' added twice, at index 5 and again at index 41. Reordering or
                                    ' removing a line shifts every later index.
                                    Dim values As New List(Of String)
                                    values.Add(targetId.ToString)
                                    ' IIf evaluates both branches, so SearchLookUp.EditValue is
                                    ' read even when validation fails. Only the chosen value is
                                    ' added, and an invalid lookup contributes an empty string.
                                    values.Add(IIf(GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False), SearchLookUp.EditValue, String.Empty))
                                    values.Add(_recordId.ToString)
                                    values.Add(ValueEdit.EditValue)
                                    values.Add(ThirteenthTextBox.EditValue)
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(LookUpSelector, String.Empty, False, False), LookUpSelector.EditValue, String.Empty))
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False), SecondLookUp2.EditValue, String.Empty))
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(LookUpEditor, String.Empty, False, False), LookUpEditor.EditValue, String.Empty))
                                    values.Add(EighthTextEdit.EditValue)
                                    values.Add(RateEdit.EditValue)
                                    values.Add(NotesMemo2.EditValue)
                                    values.Add(SecondLookUp.EditValue)
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(secondaryLookUp, String.Empty, False, False), secondaryLookUp.EditValue, String.Empty))
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False), primaryLookUp.EditValue, String.Empty))
                                    values.Add(entryText1.EditValue)

                                    ' The entry boxes go in descending order, entryText23 down to
                                    ' entryText3 at indices 15 to 35. notesMemo sits at index 36,
                                    ' between entryText3 and entryText2, and the next line puts
                                    ' entryText2 at 37.
                                    values.Add(entryText23.EditValue)
                                    values.Add(entryText22.EditValue)
                                    values.Add(entryText21.EditValue)
                                    values.Add(entryText20.EditValue)
                                    values.Add(entryText19.EditValue)
                                    values.Add(entryText18.EditValue)
                                    values.Add(entryText17.EditValue)
                                    values.Add(entryText16.EditValue)
                                    values.Add(entryText15.EditValue)
                                    values.Add(entryText14.EditValue)
                                    values.Add(entryText13.EditValue)
                                    values.Add(entryText12.EditValue)
                                    values.Add(entryText11.EditValue)
                                    values.Add(entryText10.EditValue)
                                    values.Add(entryText9.EditValue)
                                    values.Add(entryText8.EditValue)
                                    values.Add(entryText7.EditValue)
                                    values.Add(entryText6.EditValue)
                                    values.Add(entryText5.EditValue)
                                    values.Add(entryText4.EditValue)
                                    values.Add(entryText3.EditValue)
                                    values.Add(notesMemo.EditValue)
                                    values.Add(entryText2.EditValue)
                                    ' The date goes in as the control's displayed Text, not its
                                    ' EditValue, so the receiver gets it in whatever format the
                                    ' control shows.
                                    values.Add(dateField.Text)
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(quaternaryLookUp, String.Empty, False, False), quaternaryLookUp.EditValue, String.Empty))
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(tertiaryLookUp, String.Empty, False, False), tertiaryLookUp.EditValue, String.Empty))
                                    values.Add(IIf(GridHelper.ValidateLookUpEdit(LookUpSelector, String.Empty, False, False), LookUpSelector.EditValue, String.Empty))

                                    ' Row handles 0 to DataRowCount-1 are the data rows in the
                                    ' view's current order, so sorting or filtering the grid
                                    ' changes which KasaId values are sent and in what order.
                                    Dim rowIds As New List(Of String)
                                    For i As Integer = 0 To _gridView2.DataRowCount - 1
                                        rowIds.Add(_gridView2.GetRowCellValue(i, _gridView2.Columns("KasaId")))
                                    Next
                                    ' The record id goes in twice: once inside values at index 2
                                    ' and once as its own argument.
                                    FormLauncher.OpenListWindow(Me, values, rowIds, _recordId, True)
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            ' Any exception from the chain above, such as a failed CInt, ends the save here. Its
            ' message is shown through ShowTimedAlert with a duration argument of 10000.
            GridHelper.ShowTimedAlert("Hata Var ! " + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves a description in two steps. First id is treated as an Id_Giden to find its
    ''' BelgeTakip. If that query gives 0, id itself is used as the BelgeTakip, so id 57 with no
    ''' matching Id_Giden row looks up BelgeTakip 57. A non-positive id or any error returns an
    ''' empty string.
    ''' </summary>
    Private Function GetCodeText(id As Integer) As String
        Try
            If id > 0 Then
                ' The query text is stored in the shared DataAccess.ControlTypeName before it
                ' runs, so each step overwrites whatever that field held.
                DataAccess.ControlTypeName = "select BelgeTakip from MyKasa where Id_Giden=" + id.ToString + ""
                Dim trackingId As Int32 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If trackingId = 0 Then trackingId = id
                DataAccess.ControlTypeName = "select Aciklamasi from MyKasa where BelgeTakip=" + trackingId.ToString + ""
                Return DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Uses the same two-step BelgeTakip resolution as GetCodeText. It then reads Sira as a Boolean
    ''' into the form's IsReadOnly member, so calling it changes that state as a side effect.
    ''' </summary>
    Private Function GetNextSequence(id As Integer) As Integer
        Try
            If id > 0 Then
                DataAccess.ControlTypeName = "select BelgeTakip from MyKasa where Id_Giden=" + id.ToString + ""
                Dim trackingId As Int32 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If trackingId = 0 Then trackingId = id
                DataAccess.ControlTypeName = "select Sira from MyKasa where BelgeTakip=" + trackingId.ToString + ""
                IsReadOnly = DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)
                If IsReadOnly = True Then
                    ' isnull turns an empty set into 0, so the first sequence is 1, and a current
                    ' maximum of 4 yields 5. When Sira reads False, no Return runs and the
                    ' function yields Integer's default 0.
                    DataAccess.ControlTypeName = "select isnull(max(sira),0) from MyKasa where BelgeTakip=" + trackingId.ToString + ""
                    Return DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) + 1
                End If
            Else
                Return 0
            End If
        Catch
            Return 0
        End Try
    End Function
#End Region
#Region "Ana Form"
    ''' <summary>
    ''' Requires _isLocked True, the reverse of SaveRecord, so at any moment only one of the two
    ''' actions passes its first check.
    ''' </summary>
    Private Sub OpenEditor(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _isLocked = False Then
                XtraMessageBox.Show(TranslationModule.Translate(" Üzgünüm, Seçilmiş Belge Bulunmamaktadır   "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("Üzgünüm, Belge Numarası Tanımlı Değil !  "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("Üzgünüm, Miktar Tanımlı Değil !  "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' The wait form stays up while the owned window is found or built, and the Finally
                ' closes it on every path. Errors in between are swallowed by the empty Catch.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' Only one tree window is kept. If an owned form named "KasaEkle" can be
                ' activated, no new one is created.
                If FormLauncher.ActivateOwnedForm(Me, "KasaEkle") = False Then
                    ' The two lookup values, already validated above, become the tree form's
                    ' constructor arguments. AddOwnedForm ties its lifetime to this form.
                    Dim treeForm As New CheckableTreeForm(CInt(SearchLookUp.EditValue), CInt(FirstLookUp.EditValue))
                    AddOwnedForm(treeForm)
                    treeForm.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub HandleEditValueChanged(sender As Object, e As System.EventArgs)
        ' Changes made while the form is loading neither mark it dirty nor trigger recalculation.
        If IsLoading = True Then Exit Sub
        Try
            _isDirty = True
            ' And does not short-circuit, so Convert.ToDecimal always runs. An empty or
            ' non-numeric EighthTextEdit throws into the empty Catch, leaving _isDirty set but no
            ' totals recalculated.
            If GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) And Convert.ToDecimal(EighthTextEdit.Text) = 0 Then
                RoundEditValue(Nothing, Nothing)
            Else
                RecalculateTotals2()
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Identical to the next two handlers: each marks the form dirty and recalculates totals.
    ''' </summary>
    Private Sub MarkDirtyAndOpenEditor(sender As Object, e As System.EventArgs)
        _isDirty = True
        RecalculateTotals2()
    End Sub
    Private Sub MarkDirtyThenOpen(sender As Object, e As System.EventArgs)
        _isDirty = True
        RecalculateTotals2()
    End Sub

    Private Sub MarkDirtyAndReopen(sender As Object, e As System.EventArgs)
        _isDirty = True
        RecalculateTotals2()
    End Sub
    Private Sub OpenSelectedCustomer(sender As Object, e As System.EventArgs)
        Try
            ' A value that CInt cannot convert makes the call fail silently because of the empty
            ' Catch.
            FormLauncher.OpenGridWindow(Me, CInt(FirstTextEdit.EditValue), Nothing, String.Empty, Nothing, True, Nothing)
        Catch
        End Try
    End Sub
    Private Sub OpenSelectedProduct(sender As Object, e As System.EventArgs)

        Try
            FormLauncher.OpenGridWindow(Me, CInt(SecondTextEdit.EditValue), Nothing, String.Empty, Nothing, True, Nothing)
        Catch
        End Try
    End Sub
    Private Sub EnsureDefaultText(sender As Object, e As System.EventArgs)
        ' Text that is empty or only whitespace is replaced with "GENEL".
        If SecondTextBox2.Text.Trim.Length = 0 Then SecondTextBox2.Text = "GENEL"
    End Sub
    Private Sub OpenDetailForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' The detail grid is filtered by _recordId, so a record must be selected first.
            If _recordId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(" Lütfen Önce Kasa Kalemi Seçmelisiniz ! "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Reuses an owned "Kasa Kalemleri" window if one exists. Otherwise it builds a
            ' DataGridForm31 over MyKasaKalemleri, keyed by "KasaId" and bound to _recordId.
            If FormLauncher.ActivateOwnedForm(Me, "Kasa Kalemleri") = False Then
                Dim gridForm As New DataGridForm31("select Id  ,Turu as 'Kasa Kalemi',Aciklamasi as 'Açıklama',FormatliIsim as ' ' from MyKasaKalemleri", "KasaId",
                                "434a3de4-7fef-4152-82f9-274c0085fab3", "0", True, True, True, Nothing, _recordId)
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch
        Finally
        End Try
    End Sub
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)

    End Sub

    Private Sub RoundEditValue(sender As Object, e As System.EventArgs)
        ' AwayFromZero rounds midpoints outward, so 2.345 becomes 2.35 and -2.345 becomes -2.35.
        ' The rounded copy then feeds RecalculateTotals2.
        EighthTextEdit.EditValue = Math.Round(FourthTextBox.EditValue, 2, MidpointRounding.AwayFromZero)
        RecalculateTotals2()
    End Sub


    Private Sub RequestRefresh(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' RefreshSearchLookUp is called with True on every click of this item.
        RefreshSearchLookUp(True)
    End Sub

    Private Sub OpenLookupDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Because this runs on every Activated event, when several instances are open the one
    ''' activated last is the one most recently passed to ServiceRegistry.SetRecordEditForm2.
    ''' </summary>
    Private Sub RegisterWindow(sender As Object, e As System.EventArgs) Handles Me.Activated
        ServiceRegistry.SetRecordEditForm2(Me)
    End Sub

    Private Sub ForwardKeyDown(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenSearchLookUpItem(Nothing, Nothing)
    End Sub


    Private Sub OpenSearchPicker(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        FormLauncher.OpenLookUpEdit(Me, SearchLookUp)
    End Sub
#End Region
#Region "Diğer Formülasyonlar"
    Private Sub OpenSearchLookup(sender As Object, e As EventArgs)
        FormLauncher.OpenRepositoryLookUp(Me, _searchLookUpItem, Nothing)
    End Sub
#Region "Kur Ekleme"
    Private Sub OpenPrimaryControl(sender As Object, e As EventArgs)
        FormLauncher.OpenLookUpEdit(Me, SearchLookUp)
    End Sub

    Private Sub ForwardKeyDownFromEdit(sender As Object, e As EventArgs)
        OpenSearchLookUpItem(Nothing, Nothing)
    End Sub
#End Region
#End Region

    Private Sub OpenRowEditor(sender As Object, e As EventArgs)
        Try

            ' A DBNull BelgeTakip in the focused row opens the plain lookup. Otherwise the row's
            ' BelgeTakip is converted and passed, along with the grid and view, to the grid-bound
            ' lookup.
            If _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("BelgeTakip")) Is DBNull.Value Then
                FormLauncher.OpenRepositoryLookUp(Me, _searchLookUpItem, Nothing)
            Else
                FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("BelgeTakip"))), _gridControl, String.Empty, Nothing, False, Nothing, _gridView2, _searchLookUpItem, Nothing)
            End If
        Catch ex As Exception
            ' Errors are reported the same way as in SaveRecord.
            GridHelper.ShowTimedAlert("Hata Var ! " + ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenRowEditorFromGrid(sender As Object, e As EventArgs)
        OpenRowEditor(Nothing, Nothing)
    End Sub

    Private Sub MarkDirty(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub ApplyAllRowsOn(sender As Object, e As EventArgs)
        ApplyToAllRows(True)
    End Sub
    ''' <summary>
    ''' Writes the same Boolean into the "cb" column of every data row. BeginUpdate and EndUpdate
    ''' bracket the loop so the grid redraws once instead of once per row.
    ''' </summary>
    Private Sub ApplyToAllRows(value As Boolean)
        Try
            ' Only setting the flag requires Bradezo. Clearing with False is always allowed.
            If value = True And Bradezo = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Yetkili kullanıcılar için yapılabilir "), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                Dim column As GridColumn = _gridView2.Columns.ColumnByFieldName("cb")
                _gridControl.BeginUpdate()
                For i As Integer = 0 To _gridView2.DataRowCount - 1
                    ' _flag11 is set to True again before each cell write, so it holds True at the
                    ' moment each row's value changes.
                    _flag11 = True
                    _gridView2.SetRowCellValue(i, column, value)
                Next
            End If
        Catch
        Finally
            ' The Finally runs on the permission-denied exit too, so EndUpdate and CloseForm are
            ' called there as well.
            _gridControl.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Both clear handlers pass False, which skips the Bradezo check. The select handlers pass True
    ''' and need it.
    ''' </summary>
    Private Sub ClearAllRows(sender As Object, e As EventArgs)
        ApplyToAllRows(False)
    End Sub

    Private Sub SelectAllRowsClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ApplyToAllRows(True)
    End Sub

    Private Sub DeselectAllRowsClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ApplyToAllRows(False)
    End Sub

    Private Sub ForwardKeyDownRow(sender As Object, e As EventArgs)
        ' This grid event runs the same save handler as OnSaveClicked, passing no sender or
        ' arguments.
        OnSaveClicked(Nothing, Nothing)
    End Sub
End Class
