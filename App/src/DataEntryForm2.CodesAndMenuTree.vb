' Generates the next serial code for TextEdit4, checks the serial typed in _nameTextEdit for
' validity and reuse, builds a database-driven menu under MenuContainer, and handles the form's
' grid, bar and editor events. Code generation reads the highest stored code through one of two
' data-access paths chosen by DataAccess.IsDirty, then increments its numeric run. Name checking
' depends on call order: UpdateNameStatusIcon sets the logo tooltip, and CheckDuplicateName then
' reads that tooltip as its validity flag. LoadMenuTree must create the parent submenus before the
' child buttons that look them up by name. RunMenuItemProcess later starts whatever each child's
' Tag holds.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Passed as the last argument to GridEditorForm19 when OpenRowDetailDialog opens a row editor.
    ''' </summary>
    Public RowLookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Returns the next code for TextEdit4 in one of three ways. With no mask and some text, the
    ''' text is a prefix and the stored code's numeric tail is incremented. With no mask and no
    ''' text, it returns the highest empID plus one. With a mask, the run of '0' characters ending
    ''' at the mask's last '0' is the counter. Known failures alert the user and return the prefix
    ''' or current value; unexpected exceptions return an empty string.
    ''' </summary>
    Private Function GenerateNextCode() As String
        Try
            Dim position As Integer, lastCode As String
            ' The mask is first stripped of one GetString2 fragment. An empty remainder means
            ' TextEdit4 has no usable mask, which selects the prefix or plain-ID branches.
            Dim mask As String = TextEdit4.Properties.Mask.EditMask.ToString.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            Dim numberPart As String
            Dim digitCount As Integer
            If mask.Length = 0 Then
                If TextEdit4.Text.Length > 0 Then
                    Dim lastNumber As Long = 0
                    Try
                        ' Both branches build the same query. They differ only in whether
                        ' DataAccess on its own connection or DataAccess2 runs it.
                        If DataAccess.IsDirty Then
                            DataAccess.ControlTypeName = "select isnull(max(right(" & TextEdit4.Text & CallerVerifier.GetString2(-1144195852)
                            lastCode = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                            ' An empty result means no stored code matches this prefix, so the
                            ' prefix alone is returned.
                            If lastCode = String.Empty Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate("No existe serie para el concepto $1"), TextEdit4.Text), 10000)
                                Return TextEdit4.Text
                            End If
                            ' The numeric tail is whatever follows the prefix in the stored code;
                            ' for example, prefix CH and stored CH0099 give 0099.
                            numberPart = lastCode.Substring(TextEdit4.Text.Length, lastCode.Length - TextEdit4.Text.Length)
                            If Long.TryParse(numberPart, lastNumber) = False Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate("No se puede crear la serie del cheque porque, $1 no es numerico"), numberPart), 10000)
                                Return TextEdit4.Text
                            End If
                            ' The tail's width is kept so the returned code keeps its leading
                            ' zeros.
                            digitCount = lastCode.Length - TextEdit4.Text.Length
                            lastNumber = Convert.ToInt32(lastCode.Substring(TextEdit4.Text.Length, lastCode.Length - TextEdit4.Text.Length))
                        Else
                            DataAccess.ControlTypeName = "select isnull(max(right(" & TextEdit4.Text & CallerVerifier.GetString2(-1144195852)
                            lastCode = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                            If lastCode = String.Empty Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate("No existe serie para el concepto $1"), TextEdit4.Text), 10000)
                                Return TextEdit4.Text
                            End If
                            numberPart = lastCode.Substring(TextEdit4.Text.Length, lastCode.Length - TextEdit4.Text.Length)
                            If Long.TryParse(numberPart, lastNumber) = False Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate("No se puede crear la serie del cheque porque, $1 no es numerico"), numberPart), 10000)
                                Return TextEdit4.Text
                            End If
                            digitCount = lastCode.Length - TextEdit4.Text.Length
                            lastNumber = Convert.ToInt32(lastCode.Substring(TextEdit4.Text.Length, lastCode.Length - TextEdit4.Text.Length))
                        End If
                        ' Example: prefix CH with tail 0099 gives CH0100. A tail of 9999 gives
                        ' CH10000, because PadLeft only widens and never truncates.
                        Return TextEdit4.Text & (lastNumber + 1).ToString().PadLeft(digitCount, "0"c)
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Return String.Empty
                    Finally
                    End Try
                Else
                    ' With no mask and no text, the code is a plain number: the highest empID plus
                    ' one. A highest of 41 returns 42, and in the first query isnull makes an
                    ' empty table yield 1.
                    Dim lastId As Long = 0
                    Try
                        If DataAccess.IsDirty Then
                            DataAccess.ControlTypeName = "select isnull(max(empID),0) as NextID from [o32empres]"
                            lastId = DataAccess.QueryLongOnConnection(DataAccess.ControlTypeName, DataAccess.Connection, 30)
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142052329)
                            lastId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                        End If
                        Return (lastId + 1).ToString
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Return String.Empty
                    Finally
                    End Try
                End If
            End If
            ' From here the mask has content, and EditValue holds the masked text in which '_'
            ' marks positions not yet filled.
            Dim text As String = TextEdit4.EditValue.ToString

            If text.Length > 0 Then
                ' Non-empty text without any '_' is taken as not matching the mask's form, so the
                ' current value is returned unchanged after the warning.
                If text.IndexOf("_") = -1 Then
                    XtraMessageBox.Show(TranslationModule.Translate("La formato original del serial del cheque parece eqdMask"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return TextEdit4.EditValue
                Else
                    ' The lookup query carries the escaped text and the mask length; with nothing
                    ' typed, only the mask length goes into it.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142051991) & AppHelper.EscapeQuotes(text.ToString) & CallerVerifier.GetString2(-1144195459) & CStr(mask.Length) & CallerVerifier.GetString2(-1142052044)
                End If
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142051616) & CStr(mask.Length) & CallerVerifier.GetString2(-1142052044)
            End If
            Dim placeholderCount As Integer = CountPlaceholders(mask)
            ' Splitting on '_' yields one more piece than there are underscores, so subtracting 1
            ' counts them. When that count equals CountPlaceholders and nothing is stored, the
            ' text is returned as it stands.
            Dim filledCount As Integer = text.Split("_"c).Length - 1
            Dim result As String = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            If result.Length = 0 And placeholderCount = filledCount Then
                Return TextEdit4.EditValue.ToString
            ElseIf result.Length = 0 Then
                ' With no stored code, the first code is built from the text: each '_' at a mask
                ' '0' becomes '0', and every other character is copied. For example, mask AB000
                ' and text AB___ give AB000.
                For position = 0 To text.Length - 1
                    If mask.Substring(position, 1) = "0"c And text.Substring(position, 1) = "_"c Then
                        result += "0"
                    Else
                        result += text.Substring(position, 1)
                    End If
                Next
                position = mask.LastIndexOf("0"c)
                ' The result is the built code up to the mask's last counter character followed by
                ' a fixed ending. With nothing typed, the mask text stands in for it.
                If text.Length = 0 Then result = mask
                ' Continuing the example, the mask's last '0' is at index 4, so AB00 is kept and 1
                ' is appended, giving AB001.
                result = result.Substring(0, position) & "1"
                Return result
            End If
            ' A stored code exists, so the counter is the run of consecutive '0' characters in the
            ' mask that ends at its last '0'.
            Dim lastZero As Integer = mask.LastIndexOf("0"c)
            Dim scanIndex As Integer = lastZero - 1
            Dim seriesPart As String = String.Empty
            ' Scanning left stops at the first non-'0' mask character or at the start. For mask
            ' AB000, lastZero is 4 and scanIndex ends at 1.
            While scanIndex >= 0 AndAlso mask.Substring(scanIndex, 1) = "0"c
                scanIndex -= 1
            End While
            ' The counter spans positions scanIndex+1 through lastZero of the stored code, so
            ' stored AB041 gives 041.
            seriesPart = result.Substring(scanIndex + 1, lastZero - scanIndex)
            ' A counter made entirely of 9s has no larger value of the same width, so the user is
            ' warned and the current value is kept.
            If seriesPart = New String("9"c, seriesPart.Length) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("No hay ningun serial libre con menos de $1 digitos en serie"), seriesPart.Length), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return TextEdit4.EditValue
            End If
            Dim nextNumber As Integer = AppHelper.ToInt32Safe(seriesPart)
            nextNumber += 1
            ' The counter is incremented and re-padded to its width, and the text before and after
            ' the run is kept, so AB041 becomes AB042.
            result = result.Substring(0, scanIndex + 1) & nextNumber.ToString.PadLeft(seriesPart.Length, "0"c) & result.Substring(lastZero + 1, result.Length - lastZero - 1)
            Return result
        Catch
            ' Any other error ends here with an empty string. One example is a mask with no '0',
            ' which makes the counter's Substring start index negative.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Replaces TextEdit4's value with a freshly generated code and clears any validation error
    ''' shown on it.
    ''' </summary>
    Private Sub RegenerateCode(ByVal sender As Object, ByVal e As System.EventArgs)
        TextEdit4.EditValue = GenerateNextCode()
        _validationProvider.SetError(TextEdit4, String.Empty)
    End Sub

    ''' <summary>
    ''' Looks for SetqueCheck rows with the serial in _nameTextEdit and offers to open them in a
    ''' report preview. It runs only when the logo tooltip is empty, which UpdateNameStatusIcon sets
    ''' only for a valid serial, and when some text is present. Errors are swallowed.
    ''' </summary>
    Private Sub CheckDuplicateName()
        Try

            If _logoPicture.ToolTip = String.Empty And _nameTextEdit.Text.Length > 0 Then
                Dim duplicateCount As Integer = DataAccess2.ExecuteScalarInt("select count(serialnumber) as exist from SetqueCheck where SerialNumber='" & _nameTextEdit.Text.Replace("'", "''") & "'")
                ' Unless ForceSync is set, a second count leaves out the current record by
                ' sqo_code. When exactly one other row has the serial, the method returns without
                ' prompting.
                If Not ForceSync Then
                    Dim otherCount As Integer = DataAccess2.ExecuteScalarInt("select count(serialnumber) as exist from SetqueCheck where SerialNumber='" & _nameTextEdit.Text.Replace("'", "''") & "' and sqo_code<>" & _recordId.ToString)
                    If otherCount = 1 Then Return
                End If
                If duplicateCount > 0 Then
                    If XtraMessageBox.Show(String.Format(TranslationModule.Translate("La serie $1 ya eqd usada para el número de fecha no. $2 Desea consultarlo?. "), duplicateCount, _nameTextEdit.Text), TranslationModule.Translate("Error"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' On Yes, the sqo_code values of every matching row are joined by
                        ' DataAccess2.ConcatenateColumn and passed as CodOper1 to the Venta report
                        ' preview.
                        Dim code As String = DataAccess2.ConcatenateColumn("select sqo_code from SetqueCheck where SerialNumber='" & _nameTextEdit.Text.Replace("'", "''") & "'", CallerVerifier.GetString2(-1144066343), False)
                        FormLauncher.OpenReportPreview(Me, String.Empty, "Venta", "&CodOper1=" & code & "&send=Buscar")
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. Trimming comes first so both checks see the stored form, and the icon
    ''' update must run before CheckDuplicateName because that method reads the tooltip it sets.
    ''' </summary>
    Private Sub TrimNameAndValidate(sender As Object, e As EventArgs)
        _nameTextEdit.Text = _nameTextEdit.Text.Trim
        UpdateNameStatusIcon()
        CheckDuplicateName()
    End Sub

    ''' <summary>
    ''' The tooltip doubles as a validity flag: it is empty when AppHelper.IsValidTaxNumber accepts
    ''' the text and holds a message otherwise. Errors are swallowed.
    ''' </summary>
    Private Sub UpdateNameStatusIcon()
        Try
            If AppHelper.IsValidTaxNumber(_nameTextEdit.Text) Then
                _logoPicture.Image = ImageResources.GetBitmap1113()
                _logoPicture.ToolTip = String.Empty
            Else
                _logoPicture.Image = ImageResources.GetBitmap0142()
                _logoPicture.ToolTip = TranslationModule.Translate("El serial no es correcto")
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a RecordEditForm12 for the current record, owned by this form, unless
    ''' ActivateOwnedForm returns True for the given caption. With no record yet (_recordId of 0 or
    ''' less), it only shows an error.
    ''' </summary>
    Private Sub OpenDetailForm(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If _recordId > 0 Then
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If FormLauncher.ActivateOwnedForm(Me, "Asignar representante") = False Then
                    Dim detailForm As New RecordEditForm12(_recordId)
                    AddOwnedForm(detailForm)
                    detailForm.Show()
                End If
            Catch
            Finally
                ' Runs on success or failure, so the wait form shown above does not stay on
                ' screen.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End Try
        Else
            XtraMessageBox.Show(TranslationModule.Translate("Debes crear o seleccionar un cliente primero"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Sets _isDirty; the other MarkDirty handlers in this file do the same for their own events.
    ''' </summary>
    Private Sub MarkDirtyOnEdit(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Forwards to AddMasterRow with no sender or arguments. The next two handlers forward the same
    ''' way to CommitMasterRow and DeleteMasterRows.
    ''' </summary>
    Private Sub RefreshFromBgkz(sender As Object, e As EventArgs)
        AddMasterRow(Nothing, Nothing)
    End Sub

    Private Sub RefreshFromBglb(sender As Object, e As EventArgs)
        CommitMasterRow(Nothing, Nothing)
    End Sub

    Private Sub RefreshFromBgld(sender As Object, e As EventArgs)
        DeleteMasterRows(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a GridEditorForm19 for the focused row of _mainGridView unless ActivateOwnedForm
    ''' returns True. The row id comes from one column of that row, with -1 passed as
    ''' ToIntOrDefault's default.
    ''' </summary>
    Private Sub OpenRowDetailDialog(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144905934)) Then
                Dim rowId As Integer = DataAccess2.ToIntOrDefault(_mainGridView.GetRowCellValue(_mainGridView.FocusedRowHandle, _mainGridView.Columns(CallerVerifier.GetString2(-1144181384))), -1)
                Dim editorForm As New GridEditorForm19(CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144905980)), CStr(rowId), True, True, True, Nothing, RowLookUpRepository)
                AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the row dialog only when the point lies in a row or row cell and the hit has a column;
    ''' any other hit does nothing.
    ''' </summary>
    Private Sub GridHitCheck(ByVal g As DevExpress.XtraGrid.Views.Grid.GridView, ByVal p As Point)
        Try
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = g.CalcHitInfo(p)
            If info.InRow OrElse info.InRowCell Then
                If Not info.Column Is Nothing Then
                    OpenRowDetailDialog(Nothing, Nothing)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub OnGridRightClick(sender As Object, e As EventArgs)
        ' The handler must be attached to a GridView's event, because sender is assigned straight
        ' to a GridView variable.
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        Dim pt As Point
        ' CalcHitInfo expects coordinates relative to the grid control, so the screen mouse
        ' position is converted first.
        pt = view.GridControl.PointToClient(Control.MousePosition)
        GridHitCheck(view, pt)
    End Sub

    Private Sub OnOpenRowRequested(sender As Object, e As EventArgs)
        OpenRowDetailDialog(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Fills defaults into each new row of _mainGridView. The reason text goes only into the first
    ''' row, when there are no data rows yet. Every row gets fixed values "0" and "1" in two
    ''' columns. The director and company are copied only when their lookups pass
    ''' ValidateLookUpEdit.
    ''' </summary>
    Private Sub InitializeNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles _mainGridView.InitNewRow
        Try
            If _mainGridView.DataRowCount = 0 Then
                Dim reasonColumn As GridColumn = _mainGridView.Columns(CallerVerifier.GetString2(-1144123753))
                _mainGridView.SetRowCellValue(e.RowHandle, reasonColumn, TranslationModule.Translate("Sin motivo asignado"))
            End If
            _mainGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144098548), "0")
            _mainGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144118496), "1")
            If GridHelper.ValidateLookUpEdit(DirectorLookUp, String.Empty, False, False) Then _mainGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144390225), DirectorLookUp.EditValue)
            If GridHelper.ValidateLookUpEdit(CompanyLookUp, String.Empty, False, False) Then _mainGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144390300), CompanyLookUp.EditValue)
        Catch
        End Try
    End Sub

    Private Sub OpenLookupPicker(sender As Object, e As EventArgs)
        Try
            ' Uses the focused row of _historyGridView, with -1 as the default id, and opens a
            ' lookup child form bound to _footerLookup.
            Dim rowId As Integer = DataAccess2.ToIntOrDefault(_historyGridView.GetRowCellValue(_historyGridView.FocusedRowHandle, _historyGridView.Columns(CallerVerifier.GetString2(-1144484059))), -1)
            DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143647656)), CallerVerifier.GetString2(-1143647695), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144228702)), Nothing, 350, 600, CStr(rowId), _footerLookup, 34)
        Catch
        End Try
    End Sub

    Private Sub MarkDirtyOnChange2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnSelect2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Works like OpenDetailForm but opens a RecordGridForm57 list. With no record it does nothing
    ''' visible, yet the Finally still calls CloseForm.
    ''' </summary>
    Private Sub OpenChildListForm(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144854696)) = False Then
                    Dim listForm As New RecordGridForm57(_recordId, CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    AddOwnedForm(listForm)
                    listForm.Show()
                End If
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-level menu under MenuContainer from two queries keyed by _recordId. Non-blank
    ''' column 0 values from the first query become submenus. Rows of the second query become
    ''' buttons: column 1 becomes the Tag, and column 2 names the submenu to join. The DataAccess
    ''' and DataAccess2 branches are identical apart from the reader type. Errors are swallowed, and
    ''' the wait form is closed in every case.
    ''' </summary>
    Private Sub LoadMenuTree()
        Try
            Dim parentItem As BarSubItem
            Dim childItem As BarButtonItem
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142051814) & CStr(_recordId) & CallerVerifier.GetString2(-1144194610)
            If DataAccess.IsDirty Then
                Dim dr As System.Data.SqlClient.SqlDataReader
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        If dr.Item(0).ToString.Trim.Length > 0 Then
                            parentItem = New DevExpress.XtraBars.BarSubItem(_barManager, dr.Item(0).ToString.ToUpper())
                            ' This name is the key the second pass uses to find the submenu, so
                            ' both passes must apply the xlC prefix and ToUpper in the same way.
                            parentItem.Name = "xlC" & dr.Item(0).ToString.ToUpper
                            _barManager.Items.Add(parentItem)
                            MenuContainer.ItemLinks.Add(parentItem)
                            parentItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
                            parentItem.Glyph = ImageResources.BitmapResource079()
                            parentItem.Tag = dr.Item(0).ToString.ToUpper()
                        End If
                    End While
                End If
                ' The first reader is closed before the second query opens a new one.
                dr.Close()
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142051378) & CStr(_recordId) & CallerVerifier.GetString2(-1144100262)
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        childItem = New DevExpress.XtraBars.BarButtonItem(_barManager, CallerVerifier.GetString2(-1144194814) & dr.Item(0))
                        _barManager.Items.Add(childItem)
                        Dim containerItem As BarSubItem
                        ' A blank column 2 puts the button straight under MenuContainer. Otherwise
                        ' the value is upper-cased and prefixed, so sales is looked up as
                        ' xlCSALES.
                        If dr.Item(2).ToString.Length = 0 Then
                            containerItem = MenuContainer
                        Else
                            containerItem = _barManager.Items("xlC" & dr.Item(2).ToString.ToUpper)
                        End If
                        containerItem.ItemLinks.Add(childItem)
                        childItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
                        childItem.Glyph = ImageResources.GetBitmap1214()
                        ' The Tag is what RunMenuItemProcess passes to Process.Start when the
                        ' button is clicked.
                        childItem.Tag = dr.Item(1)
                        AddHandler childItem.ItemClick, AddressOf RunMenuItemProcess
                    End While
                End If
                dr.Close()
            Else
                ' Runs the same two passes as above, read through DataAccess2 with an OleDb
                ' reader.
                Dim dr As OleDb.OleDbDataReader
                dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        If dr.Item(0).ToString.Trim.Length > 0 Then
                            parentItem = New DevExpress.XtraBars.BarSubItem(_barManager, dr.Item(0).ToString.ToUpper())
                            parentItem.Name = "xlC" & dr.Item(0).ToString.ToUpper
                            _barManager.Items.Add(parentItem)
                            MenuContainer.ItemLinks.Add(parentItem)
                            parentItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
                            parentItem.Glyph = ImageResources.BitmapResource079()
                            parentItem.Tag = dr.Item(0).ToString.ToUpper()
                        End If
                    End While
                End If
                dr.Close()
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142051378) & CStr(_recordId) & CallerVerifier.GetString2(-1144100262)
                dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    While dr.Read
                        childItem = New DevExpress.XtraBars.BarButtonItem(_barManager, CallerVerifier.GetString2(-1144194814) & dr.Item(0))
                        _barManager.Items.Add(childItem)
                        Dim containerItem As BarSubItem
                        If dr.Item(2).ToString.Length = 0 Then
                            containerItem = MenuContainer
                        Else
                            containerItem = _barManager.Items("xlC" & dr.Item(2).ToString.ToUpper)
                        End If
                        containerItem.ItemLinks.Add(childItem)
                        childItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
                        childItem.Glyph = ImageResources.GetBitmap1214()
                        childItem.Tag = dr.Item(1)
                        AddHandler childItem.ItemClick, AddressOf RunMenuItemProcess
                    End While
                End If
                dr.Close()
            End If

        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the target stored by LoadMenuTree in the clicked button's Tag. Any failure, including
    ''' a clicked item that is not a BarButtonItem, is shown in a message box. The wait form is
    ''' closed after a successful start and again in the outer Finally, so it also closes when
    ''' Process.Start fails.
    ''' </summary>
    Private Sub RunMenuItemProcess(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                'defini que es un elemento tipo barbutton
                Dim i As DevExpress.XtraBars.BarButtonItem = CType(e.Item, DevExpress.XtraBars.BarButtonItem)
                Call Process.Start(i.Tag)
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the menu only for a saved record, and only while AppHelper.HasNoVisibleLinks reports
    ''' MenuContainer empty, so repeated events do not add the items again.
    ''' </summary>
    Private Sub OnLoadMenuIfReady(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _recordId > 0 And AppHelper.HasNoVisibleLinks(MenuContainer) Then
            LoadMenuTree()
        End If
    End Sub

    Private Sub MarkDirtyOnTextChange2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnValueChange2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnCheck2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Calls ReportExporter.LogAmount for the record, then reloads CountryEdit with the country
    ''' read for this empID from O32EMPRES. Errors are shown, and the wait form is closed in every
    ''' case.
    ''' </summary>
    Private Sub ReloadEditValue(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ReportExporter.LogAmount(_recordId)
            CountryEdit.EditValue = DataAccess2.ExecuteScalarDecimal("Select country from [O32EMPRES] where empID=" & CStr(_recordId))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub MarkDirtyOnLeave2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Opens a SnippetEditorForm seeded with TextBox11's text. It is owned by this form, so it
    ''' closes when the form closes.
    ''' </summary>
    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        Dim helper As New SnippetEditorForm(TextBox11().Text, TranslationModule.Translate("Elegir direccion"), String.Empty, True, String.Empty, String.Empty, String.Empty)
        AddOwnedForm(helper)
        helper.Show()
    End Sub

    ''' <summary>
    ''' Swaps the item's glyph to match its checked state, then calls UpdateCaptions.
    ''' </summary>
    Private Sub ToggleGlyphAndRefresh(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _optionCheckItem.CheckedChanged
        If _optionCheckItem.Checked Then
            _optionCheckItem.Glyph = ImageResources.GetBitmap0052()
        Else
            _optionCheckItem.Glyph = ImageResources.GetBitmap0042()
        End If
        UpdateCaptions()
    End Sub

    ''' <summary>
    ''' Brings the main form into view and copies _sourceTextEdit's text into the search box of
    ''' GetComponent40's component.
    ''' </summary>
    Private Sub ShowAndSyncText(sender As Object, e As EventArgs)
        AppHost.AppHost.GetMainForm().Show()
        ServiceRegistry.GetComponent40().GetSearchTextBox().Text = _sourceTextEdit.Text
    End Sub

End Class
