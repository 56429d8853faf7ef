' Event handlers for a record editor form, all working from the shared _recordId. They build a
' toolbar menu of category sub-menus and launch buttons from two database queries, open owned
' child forms, run a three-statement batch, and show previews for the current record. Each opener
' first asks FormLauncher.ActivateOwnedForm with its own key string and builds a new form only
' when that returns False. The menu must be loaded in two passes in a fixed order, because each
' button finds its parent sub-menu by the Name given to it in the first pass. Most handlers catch
' and discard exceptions, so a failure simply leaves the form as it was.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Public NotInheritable Class RecordEditorForm15
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
#End Region

    ''' <summary>
    ''' Hides one column of the RegionSearchLookUp popup grid, then best-fits the rest and resizes
    ''' the popup to match; any exception, for example when that column is not in the view, is
    ''' swallowed and the default layout stays.
    ''' </summary>
    Private Sub ConfigureLookUpColumns(sender As Object, e As EventArgs)
        Try
            CType(Me.RegionSearchLookUp.Properties.View, ColumnView).Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.RegionSearchLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.RegionSearchLookUp.Properties.View.BestFitColumns()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RunBatchAndClose(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Feature number 93 gates the batch: when it is not allowed, a translated error that
            ' includes 93 and AppHelper.AppInfo is shown and no SQL is built.
            If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 93 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Only an explicit Yes proceeds; No, Cancel or closing the dialog leave everything
            ' untouched, and Button2 is the default, so pressing Enter does not run the batch.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Three statements, each made of its own prefix, the numeric _recordId and a
                ' shared suffix, are handed to the helper together and in this order.
                Dim lstSql As New List(Of String)

                lstSql.Add(CallerVerifier.GetString2(-1143783381) & Me._recordId.ToString & CallerVerifier.GetString2(-1144100262))
                lstSql.Add(CallerVerifier.GetString2(-1143783394) & Me._recordId.ToString & CallerVerifier.GetString2(-1144100262))
                lstSql.Add(CallerVerifier.GetString2(-1143782975) & Me._recordId.ToString & CallerVerifier.GetString2(-1144100262))

                ' The form closes only when the helper returns True; on False it stays open.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, lstSql, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    Me.Close()
                End If

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub OpenChildForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' An id of zero or less means no record is loaded, so neither the wait form nor a
            ' child form appears.
            If _recordId > 0 Then
                ' The wait form is closed in Finally, so it is dismissed even if building the
                ' child form throws.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209488)) Then
                    Dim frmChild As New GridEditorForm11(_recordId, CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    ' Making the child an owned form means WinForms minimises and closes it
                    ' together with this form and keeps it above it.
                    AddOwnedForm(frmChild)
                    frmChild.Show()
                End If
            End If

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Builds the dynamic menu under RecentMenuItem in two passes. The first query gives category
    ''' names that become sub-menus. The second gives rows of caption (column 0), launch target
    ''' (column 1) and parent category (column 2) that become buttons. DataAccess.IsDirty picks the
    ''' SqlClient path through DataAccess or the OLE DB path through DataAccess2; both branches
    ''' otherwise do the same steps.
    ''' </summary>
    Private Sub LoadMenuItems()
        Dim reader As SqlDataReader = Nothing
        Dim oleReader As OleDbDataReader = Nothing
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The query text is kept in the shared DataAccess.ControlTypeName and then passed in
            ' as the command, so after this method that property holds the last query built here.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143783013) & CStr(_recordId) & CallerVerifier.GetString2(-1144194610)

            Dim subItem As BarSubItem
            Dim buttonItem As BarButtonItem
            Dim oleSubItem As BarSubItem
            Dim oleButtonItem As BarButtonItem

            If DataAccess.IsDirty Then
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    While reader.Read()
                        ' Blank or whitespace-only category values are skipped, so they never
                        ' produce an empty sub-menu.
                        If reader(0).ToString.Trim.Length > 0 Then
                            ' Caption, Name suffix and Tag all use the upper-cased value: a
                            ' category "tools" gives the caption "TOOLS" and a Name made of the
                            ' fixed prefix plus "TOOLS", which is the key the button pass looks
                            ' up.
                            subItem = New BarSubItem(Me.ToolbarManager, reader(0).ToString.ToUpper)
                            subItem.Name = CallerVerifier.GetString2(-1144194661) & reader(0).ToString.ToUpper
                            Me.ToolbarManager.Items.Add(subItem)
                            Me.RecentMenuItem.ItemLinks.Add(subItem)
                            subItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                            subItem.Glyph = ImageResources.BitmapResource079
                            subItem.Tag = reader(0).ToString.ToUpper
                        End If
                    End While
                End If
                ' The first reader is closed before the variable is reused for the second query;
                ' if an exception interrupts a loop, Finally closes whichever reader is still
                ' open.
                reader.Close()

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143783098) & CStr(_recordId) & CallerVerifier.GetString2(-1144100262)
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    While reader.Read()
                        buttonItem = New BarButtonItem(Me.ToolbarManager, CStr(CallerVerifier.GetString2(-1144194814) & reader(0)))
                        Me.ToolbarManager.Items.Add(buttonItem)
                        Dim parentItem As BarSubItem
                        ' An empty parent value puts the button directly under RecentMenuItem.
                        ' Otherwise the sub-menu is found by the same prefix plus the upper-cased
                        ' value, so a parent written "Tools" still matches the "TOOLS" sub-menu.
                        If reader(2).ToString.Length = 0 Then
                            parentItem = Me.RecentMenuItem
                        Else
                            parentItem = CType(Me.ToolbarManager.Items(CallerVerifier.GetString2(-1144194661) & reader(2).ToString.ToUpper), BarSubItem)
                        End If
                        parentItem.ItemLinks.Add(buttonItem)
                        buttonItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                        buttonItem.Glyph = ImageResources.GetBitmap1214
                        ' Column 1 is kept as the Tag, which LaunchMenuItemProcess later passes to
                        ' Process.Start; column 0 only forms the caption, after a fixed prefix.
                        buttonItem.Tag = reader(1)
                        AddHandler buttonItem.ItemClick, AddressOf LaunchMenuItemProcess
                    End While
                End If
                reader.Close()
            Else
                ' The OLE DB branch runs the first query text already built above, through
                ' DataAccess2 and its own connection string.
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    While oleReader.Read()
                        If oleReader(0).ToString.Trim.Length > 0 Then
                            oleSubItem = New BarSubItem(Me.ToolbarManager, oleReader(0).ToString.ToUpper)
                            oleSubItem.Name = CallerVerifier.GetString2(-1144194661) & oleReader(0).ToString.ToUpper
                            Me.ToolbarManager.Items.Add(oleSubItem)
                            Me.RecentMenuItem.ItemLinks.Add(oleSubItem)
                            oleSubItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                            oleSubItem.Glyph = ImageResources.BitmapResource079
                            oleSubItem.Tag = oleReader(0).ToString.ToUpper
                        End If
                    End While
                End If
                oleReader.Close()

                ' Same two-pass rule as the SqlClient branch: buttons are added only after every
                ' sub-menu from the first query exists.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143782712) & CStr(_recordId) & CallerVerifier.GetString2(-1144100262)
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    While oleReader.Read()
                        oleButtonItem = New BarButtonItem(Me.ToolbarManager, CStr(CallerVerifier.GetString2(-1144194814) & oleReader(0)))
                        Me.ToolbarManager.Items.Add(oleButtonItem)
                        Dim oleParentItem As BarSubItem
                        If oleReader(2).ToString.Length = 0 Then
                            oleParentItem = Me.RecentMenuItem
                        Else
                            oleParentItem = CType(Me.ToolbarManager.Items(CallerVerifier.GetString2(-1144194661) & oleReader(2).ToString.ToUpper), BarSubItem)
                        End If
                        oleParentItem.ItemLinks.Add(oleButtonItem)
                        oleButtonItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                        oleButtonItem.Glyph = ImageResources.GetBitmap1214
                        oleButtonItem.Tag = oleReader(1)
                        AddHandler oleButtonItem.ItemClick, AddressOf LaunchMenuItemProcess
                    End While
                End If
                oleReader.Close()
            End If

        Catch ex As Exception
        Finally
            ' A reader can still be open here when an exception broke out of a loop; the wait form
            ' is closed in every case.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If oleReader IsNot Nothing AndAlso Not oleReader.IsClosed Then oleReader.Close()
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub OnSelectedIdChanged(sender As Object, e As EventArgs)
        ' The menu is loaded only for a positive id and only while RecentMenuItem has no visible
        ' links, so once it is filled, changing the record does not add the items again.
        If _recordId > 0 And AppHelper.HasNoVisibleLinks(Me.RecentMenuItem) Then LoadMenuItems()
    End Sub

    Private Sub LaunchMenuItemProcess(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim menuItem As BarButtonItem = CType(e.Item, BarButtonItem)
            ' The Tag, taken from column 1 of the button query, is started through Process.Start,
            ' so it may name a file, program or URL for the shell to open.
            Process.Start(menuItem.Tag)

            SplashScreenManager.CloseForm(False)

        Catch ex As Exception

            ' Any failure to start is shown to the user with its exception message under a
            ' translated caption.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Runs when the customer lookup popup is about to open. It hides the same column that is
    ''' hidden in the region lookup, sets another column to 150 pixels, best-fits the view and then
    ''' shows the popup.
    ''' </summary>
    Private Sub OnLookUpPopupOpening(sender As Object, e As CancelEventArgs)
        Try
            CType(Me.CustomerSearchLookUp.Properties.View, ColumnView).Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CType(Me.CustomerSearchLookUp.Properties.View, ColumnView).Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            Me.CustomerSearchLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.CustomerSearchLookUp.Properties.View.BestFitColumns()
            Me.CustomerSearchLookUp.ShowPopup()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenReportForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ResetItem.ItemClick
        Try
            ' The same feature-93 check as the batch handler, but with a different second
            ' argument.
            If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144251491)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 93 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Only an id of exactly zero triggers the no-record warning.
            If _recordId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144845767)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144675908)) Then
                ' The report form gets the record id as a string in its last argument and a
                ' translated title.
                Dim frmReport As New RecordEditorForm19(CallerVerifier.GetString2(-1144446894), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144849797)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CStr(_recordId))
                AddOwnedForm(frmReport)
                frmReport.Show()
            End If

        Catch ex As Exception


        Finally

        End Try
    End Sub

    Private Sub OpenEditForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Unlike OpenChildForm there is no id check, so the edit form is opened even when
            ' _recordId is zero.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144224985)) Then
                Dim bradRRP As Boolean = True
                ' bradRRP stays True only when the Component76 slot returns Nothing.
                If ServiceRegistry.GetComponent76() IsNot Nothing Then bradRRP = False

                ' The edit form receives the flag from the line above and the current id.
                Dim frmEdit As New EntryEditForm5(bradRRP, _recordId)
                AddOwnedForm(frmEdit)
                frmEdit.Show()
            End If

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub ShowDetails(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CancelItem.ItemClick
        Try
            ' With no pending items, a translated alert shows for 5000 ms; otherwise the grid
            ' opens with PendingCount as its second argument.
            If PendingCount = 0 Then
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143782799)), 5000)
            Else
                FormLauncher.OpenGridData(Me, PendingCount, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144202982), True)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenByCode(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' ConcatenateColumn runs a query keyed on the record id and returns text joined with
            ' the given separator string.
            Dim strCode As String = DataAccess2.ConcatenateColumn(CallerVerifier.GetString2(-1143782902) & _recordId.ToString, CallerVerifier.GetString2(-1144066343), False)

            If strCode.Length > 0 Then
                ' If the separator appears, there is more than one code, and all of them go into a
                ' query shown in an export preview. A single code is converted with CInt and
                ' opened as grid data. An empty result does nothing.
                If strCode.Contains(CallerVerifier.GetString2(-1144066343)) Then
                    FormLauncher.ShowExportPreview(Me, String.Empty, CallerVerifier.GetString2(-1144216039), CallerVerifier.GetString2(-1143782453) & strCode & CallerVerifier.GetString2(-1144100262))
                Else
                    FormLauncher.OpenGridData(Me, CInt(strCode), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144202982), True)
                End If
            End If

        Catch ex As Exception
            ' A code that CInt cannot convert, or any other failure, is shown as an alert for
            ' 10000 ms instead of being swallowed.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowLookupInfo(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144845767)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' BuildHierarchyPath turns the record id into a path string; an empty result means
            ' there is nothing to show and leads to the warning below.
            Dim strPath As String = ExportHelper.BuildHierarchyPath(CallerVerifier.GetString2(-1143782488), _recordId)

            If strPath.Length > 0 Then
                ' A non-empty path is placed between a fixed prefix and the common suffix to form
                ' the query shown in the preview.
                FormLauncher.ShowExportPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143782476)), CallerVerifier.GetString2(-1144074022) & strPath & CallerVerifier.GetString2(-1144100262))
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143782577)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenDetailForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Follows the same reuse-or-create pattern as the other openers; RecordSaveForm
            ' receives the id without any check that it is positive.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144204524)) Then
                Dim frmDetail As New RecordSaveForm(_recordId)
                AddOwnedForm(frmDetail)
                frmDetail.Show()
            End If

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

End Class
