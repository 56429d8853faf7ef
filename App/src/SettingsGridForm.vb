' A pick-list window that fills a read-only DevExpress grid from sList, styles its rows from an
' XML settings file, and passes the focused row's ID cell to the main form. On load, GetPathExcel
' fills the styling fields, and the grid is then bound, set up and styled from them. Enter,
' double-click or the confirm commands all go through SelectData. SelectData picks a target by
' iDbgValue when no button was passed, and by the button's Tag otherwise, then writes the ID into
' ProcessingState.PrimaryRecord or the main form. The form closes after every selection attempt,
' whether or not it succeeded.
Imports System.IO

''' <summary>
''' Pick-list window that shows the rows produced from sList in a read-only grid and hands the
''' chosen row's ID to ServiceRegistry.GetMainForm2(), which is then refreshed.
''' </summary>
Public NotInheritable Class SettingsGridForm
    ''' <summary>
    ''' Source passed to DataAccess2.BindGridFromCode both on load and on refresh, so refresh
    ''' rebuilds exactly the same list.
    ''' </summary>
    Dim sList As String
    Dim sttName As String
    Dim sttText As String
    ''' <summary>
    ''' When Nothing, SelectData picks its target from iDbgValue; otherwise it compares this
    ''' button's Tag against a set of strings.
    ''' </summary>
    Dim cmdSelect As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Name of the grid column whose focused-row value is handed to SelectData; it defaults to "Id"
    ''' in the constructor.
    ''' </summary>
    Dim colUpdate As String
    ''' <summary>
    ''' This and the next five fields stay at their defaults (0, False, Nothing) unless GetPathExcel
    ''' reads them; a parse failure partway leaves the later ones at their defaults.
    ''' </summary>
    Dim iMinYear As Integer
    Dim iMinFont As Integer
    ''' <summary>
    ''' Used in the Load handler as the row font size in points, not as a width.
    ''' </summary>
    Dim iMinWidthComp As Integer
    Dim iMinRowHeight As Integer
    Dim bIsBold As Boolean
    Dim sColor As String
    Dim iDbgValue As Integer = 0
    ''' <summary>
    ''' Only stores arguments and sets bar-item visibility; data binding and styling wait for Load.
    ''' Each bShow flag is mapped through GridHelper.BoolToIndex onto one bar item: bShowEdit to
    ''' FindPanelItem, bShowNew to GroupPanelItem, and bShowDel to AutoFilterRowItem.
    ''' </summary>
    Sub New(ByVal aSList As String, sttTxt As String, Optional ByVal w As Integer = 1024, Optional ByVal h As Integer = 728, Optional ByVal sCaptionName As String = "", Optional ByVal sIdCaption As String = "", Optional ByVal bShowEdit As Boolean = True, Optional ByVal bShowNew As Boolean = True, Optional ByVal bShowDel As Boolean = True, Optional ByVal cb As DevExpress.XtraEditors.SimpleButton = Nothing, Optional ByVal sColIdent As String = "Id", Optional ByVal iDbgVal As Integer = 0)
        MyBase.New()
        InitializeComponent()
        sList = aSList
        Text = sttTxt
        sttName = sCaptionName
        sttText = sIdCaption
        cmdSelect = cb
        colUpdate = sColIdent
        iDbgValue = iDbgVal
        FindPanelItem.Visibility = GridHelper.BoolToIndex(bShowEdit)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(bShowNew)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(bShowDel)
        ' Single row selection, so the focused row is the only candidate for SelectData.
        Me.MainGridView.OptionsSelection.MultiSelect = False
        Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
    End Sub
    Private Sub SettingsGridForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in the Load handler, so the next opening reuses this size
        ' and position.
        FormLauncher.SaveFormBounds(Me)
    End Sub
    ''' <summary>
    ''' With True, the path comes first from a DataAccess.SettingsKey value, and the user is asked
    ''' to browse only when that file is missing; with False, the user always browses. An empty path
    ''' from a cancelled dialog exits with no field changed.
    ''' </summary>
    Private Sub GetPathExcel(bCreateSkin As Boolean)
        Try
            Dim sPath As String
            If bCreateSkin = True Then
                sPath = CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty), String)
                If Not File.Exists(sPath) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), sPath), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sPath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
                End If
            Else
                sPath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            End If
            If sPath.Length = 0 Then
                Exit Sub
            End If
            ' Each xr.Element lookup returns Nothing for a missing element, so .Value throws, as
            ' does Parse on bad text. The Catch shows the message, and the fields assigned before
            ' the failing line keep their new values.
            Dim xr As System.Xml.Linq.XElement = System.Xml.Linq.XDocument.Load(sPath).Root
            iMinYear = Integer.Parse(xr.Element(CallerVerifier.GetString2(-1144261475)).Value)
            iMinFont = Integer.Parse(xr.Element(CallerVerifier.GetString2(-1144261531)).Value)
            iMinWidthComp = Integer.Parse(xr.Element(CallerVerifier.GetString2(-1144261556)).Value)
            iMinRowHeight = Integer.Parse(xr.Element(CallerVerifier.GetString2(-1144261547)).Value)
            sColor = xr.Element(CallerVerifier.GetString2(-1144261571)).Value
            bIsBold = Boolean.Parse(xr.Element(CallerVerifier.GetString2(-1144261627)).Value)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SettingsGridForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AppHost.Cursor = Cursors.WaitCursor
            ' Must run before the styling below, which reads the fields it fills.
            GetPathExcel(True)
            ' 835 by 540 is the size used when no saved bounds exist.
            FormLauncher.RestoreFormBounds(Me, 835, 540)
            DataAccess2.BindGridFromCode(DataGrid, sList)

            With Me.MainGridView
                .OptionsBehavior.Editable = False
                .OptionsFind.HighlightFindResults = True
            End With

            ' Each handler is also called directly so the grid matches the item state even if the
            ' CheckedChanged event does not fire. The handlers only assign options, so running
            ' them twice is harmless.
            FindPanelItem.Checked = True
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            ' GroupPanelItem.Checked is not set here, so the group panel keeps whatever state that
            ' item already has.
            GroupPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterRowItem.Checked = True
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)

            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect

            GridHelper.ApplyColumnWidths(Me.DataGrid, MainGridView, Me, sttName, False, False)
            MainGridView.RowHeight = iMinRowHeight

            ' No color is applied when sColor is empty or equals the comparison string.
            If Not String.IsNullOrEmpty(sColor) AndAlso sColor <> CallerVerifier.GetString2(-1144261142) Then
                MainGridView.Appearance.Row.ForeColor = Color.FromName(sColor)
            End If

            ' The guard matters because the Font constructor throws ArgumentException for a size
            ' of zero or less, which would abort the rest of the Load handler.
            If iMinWidthComp <= 0 Then
                ' No font size was read from the settings file, so the row font stays as it is.
            ElseIf bIsBold = True Then
                MainGridView.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), iMinWidthComp, FontStyle.Bold)
            Else
                MainGridView.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), iMinWidthComp)
            End If
            Me.DataGrid.ForceInitialize()
        Catch ex As Exception
            ' The alert is shown for 10000 ms. The Finally still translates the form and restores
            ' the cursor when loading fails.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            AppHost.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together, so a checked item keeps the find
    ''' panel pinned open. Errors are swallowed.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        Try
            If FindPanelItem.Checked Then
                MainGridView.OptionsFind.AllowFindPanel = True
                MainGridView.OptionsFind.AlwaysVisible = True
                MainGridView.ShowFindPanel()
            Else
                MainGridView.OptionsFind.AllowFindPanel = False
                MainGridView.OptionsFind.AlwaysVisible = False
                MainGridView.HideFindPanel()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The wait form is closed in Finally, so a failed rebind cannot leave it open.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, sList)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' CloseEditor commits any pending edit before the cell is read. The cell value is converted to
    ''' Integer for SelectData; for example, an Id cell holding 42 becomes SelectData(42). A value
    ''' that cannot convert throws, the empty Catch swallows it, and the form still closes.
    ''' </summary>
    Private Sub ConfirmSelection(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Me.MainGridView.CloseEditor()
            Me.SelectData(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(colUpdate)))
        Catch

        Finally
            ' Runs in Finally, so the window closes after every confirm attempt, successful or
            ' not.
            If Not Me Is DBNull.Value Then
                Me.Close()
            End If
        End Try
    End Sub
    Private Sub DataGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataGrid.KeyPress
        Try
            ' Chr(13) is Enter and confirms the focused row; Chr(27) is Escape and closes without
            ' selecting.
            If e.KeyChar = Chr(13) Then
                ConfirmSelection(Nothing, Nothing)
            ElseIf e.KeyChar = Chr(27) Then
                Me.Close()
            End If
        Catch
        End Try
    End Sub
    Private Sub CloseFormItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseFormItem.ItemClick
        Me.Close()
    End Sub
    Private Sub MoveUpMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveUpMenuItem.Click
        ' Confirms the selection, the same as Enter.
        ConfirmSelection(Nothing, Nothing)
    End Sub
    Private Sub MoveDownMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDownMenuItem.Click
        ' Closes without selecting, the same as Escape.
        Me.Close()
    End Sub
    Private Sub ConfirmItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ConfirmItem.ItemClick
        ConfirmSelection(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Repeats the ConfirmSelection steps so that a double-click on a row both selects it and
    ''' closes the form.
    ''' </summary>
    Private Sub DataGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid.DoubleClick
        Try
            MainGridView.CloseEditor()
            Me.SelectData(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(colUpdate)))
        Catch

        Finally
            If Not Me Is DBNull.Value Then
                Me.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Cases that only assign a PrimaryRecord field, such as 5, do not reload anything: with
    ''' iDbgValue 5 and aSel 17, idcFirm becomes 17 and only the status text below refreshes. A
    ''' value matching no branch stores nothing.
    ''' </summary>
    Private Sub SelectData(ByVal aSel As Integer)
        Try
            If Me.cmdSelect Is Nothing Then
                If Me.iDbgValue = 1 Then
                    ' Case 1 reloads the order and case 2 loads the contract's details. Case 2 passes
                    ' the contract ID it has just stored.
                    ProcessingState.PrimaryRecord.idcClientContract = aSel
                    ServiceRegistry.GetMainForm2().LoadRecord(True, False)
                ElseIf Me.iDbgValue = 2 Then
                    ProcessingState.PrimaryRecord.idcContract = aSel
                    ServiceRegistry.GetMainForm2().LoadRecordDetails(ProcessingState.PrimaryRecord.idcContract, True, False)
                ElseIf Me.iDbgValue = 3 Then
                    ProcessingState.PrimaryRecord.idcRabType = aSel
                ElseIf Me.iDbgValue = 4 Then
                    ServiceRegistry.GetMainForm2().AddRow(aSel, Decimal.MinusOne, Decimal.MinusOne)
                ElseIf Me.iDbgValue = 5 Then
                    ProcessingState.PrimaryRecord.idcFirm = aSel
                ElseIf Me.iDbgValue = 6 Then
                    ProcessingState.PrimaryRecord.idcClient = aSel
                ElseIf Me.iDbgValue = 7 Then
                    ProcessingState.PrimaryRecord.idcKontakt = aSel
                ElseIf Me.iDbgValue = 8 Then
                    ProcessingState.PrimaryRecord.idcRabota = aSel
                ElseIf Me.iDbgValue = 13 Then
                    ' Case 13 writes the ID into the focused row of the main screen's items grid
                    ' rather than into PrimaryRecord.
                    ServiceRegistry.GetMainForm2().ItemsGridView.SetRowCellValue(ServiceRegistry.GetMainForm2().ItemsGridView.FocusedRowHandle, ServiceRegistry.GetMainForm2().ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086)), aSel)
                ElseIf Me.iDbgValue = 23 Then
                    ProcessingState.PrimaryRecord.idcZp = aSel
                    ' Builds the main form's text from two columns of this grid's focused row,
                    ' joined by a separator string.
                    ServiceRegistry.GetMainForm2().txtRabota.Text = Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144246832))) & CallerVerifier.GetString2(-1144104199) & Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144118336)))
                End If
            Else
                ' Tag is compared with late-bound =, and the branches are tested in order, so the
                ' first matching Tag wins.
                If cmdSelect.Tag = CallerVerifier.GetString2(-1144101506) Then
                    ProcessingState.PrimaryRecord.idcClientContract = aSel
                    ServiceRegistry.GetMainForm2().LoadRecord(True, False)
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144118448) Then
                    ProcessingState.PrimaryRecord.idcContract = aSel
                    ServiceRegistry.GetMainForm2().LoadRecordDetails(ProcessingState.PrimaryRecord.idcContract, True, False)
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144116718) Then
                    ProcessingState.PrimaryRecord.idcRabType = aSel
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144033896) Then
                    ServiceRegistry.GetMainForm2().AddRow(aSel, Decimal.MinusOne, Decimal.MinusOne)
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144110061) Then
                    ProcessingState.PrimaryRecord.idcFirm = aSel
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144033957) Then
                    ProcessingState.PrimaryRecord.idcClient = aSel
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144033904) Then
                    ProcessingState.PrimaryRecord.idcKontakt = aSel
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144033397) Then
                    ProcessingState.PrimaryRecord.idcRabota = aSel
                ElseIf Me.iDbgValue = 13 Then
                    ServiceRegistry.GetMainForm2().ItemsGridView.SetRowCellValue(ServiceRegistry.GetMainForm2().ItemsGridView.FocusedRowHandle, ServiceRegistry.GetMainForm2().ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086)), aSel)
                ElseIf cmdSelect.Tag = CallerVerifier.GetString2(-1144033922) Then
                    ProcessingState.PrimaryRecord.idcZp = aSel
                    ServiceRegistry.GetMainForm2().txtRabota.Text = Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144246832))) & CallerVerifier.GetString2(-1144104199) & Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144118336)))

                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the main form's status text refreshes even when the selection
            ' threw.
            ServiceRegistry.GetMainForm2().UpdateStatusText2()
        End Try
    End Sub
    Private Sub NewFormItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewFormItem.ItemClick
        Try
            ' Reuses an already open owned form when ActivateOwnedForm finds one, so repeated
            ' clicks do not stack keyboards. The new form is owned by this one and therefore
            ' closes with it.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144264490)) Then
                Dim frm As VirtualKeyboardForm = New VirtualKeyboardForm(Nothing, String.Empty, False, Me.MainGridView, False, True, False, 0, False, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        End Try
    End Sub
    Private Sub ClearFindItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearFindItem.ItemClick
        Try
            ' Applying an empty find filter clears any active search.
            MainGridView.ApplyFindFilter(String.Empty)
        Catch
        End Try
    End Sub
    Private Sub SelPrev()
        Try
            ' Stops at the first row: with the focus on handle 0, nothing moves.
            If Me.MainGridView.FocusedRowHandle > 0 Then
                Me.MainGridView.FocusedRowHandle -= 1
                ' ClearSelection followed by SelectRow keeps the focused row as the only selected
                ' row.
                Me.MainGridView.ClearSelection()
                Me.MainGridView.SelectRow(Me.MainGridView.FocusedRowHandle)
                ' Returns keyboard focus to the grid so that Enter and Escape reach
                ' DataGrid_KeyPress again.
                Me.DataGrid.Select()
            End If

        Catch
        End Try

    End Sub
    Private Sub SelNext()
        Try
            ' Stops at the last data row: with 5 rows, handle 4 does not advance.
            If Me.MainGridView.FocusedRowHandle < Me.MainGridView.DataRowCount - 1 Then
                Me.MainGridView.FocusedRowHandle += 1
                Me.MainGridView.ClearSelection()
                Me.MainGridView.SelectRow(Me.MainGridView.FocusedRowHandle)
                Me.DataGrid.Select()
            End If

        Catch
        End Try

    End Sub

    Private Sub NextRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles NextRowItem.ItemClick
        Me.SelNext()

    End Sub

    Private Sub PreviousRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviousRowItem.ItemClick
        SelPrev()
    End Sub
    Private Sub ColumnAutoWidthItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        Try
            ' Errors are swallowed, so a failed toggle leaves the column layout as it was.
            Me.MainGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
        Catch

        End Try
    End Sub
End Class
