' Shared GridHelper routines for DevExpress WinForms screens: pop-up alerts, grid column layout
' and styling, a comment-log grid with text export, editor values kept in the settings registry
' key, and grid layouts loaded from XML. Every alert wrapper goes through ShowAlert, which builds
' a new AlertControl per call and shows it on the form from AppHost.AppHost.AppHost(). Several
' helpers report caught errors through ShowTimedAlert, which shows nothing unless the
' IsShowAlertMessages setting is above zero. The log helpers share one data shape: BindNoteColumn
' binds a DataTable with a CommentLine column, and AddLogRow, AddTimestampedLogRow and
' ExportGridToFile depend on it, so BindNoteColumn must run on the grid first.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Images

Partial Public NotInheritable Class GridHelper


    ''' <summary>
    ''' Shows a sliding alert on form f with an auto-sized height. A delaytime of 0 suppresses the
    ''' alert entirely. Location is cast directly to AlertFormLocation. ImageName must hold an
    ''' Image. Any failure, including a non-image object, is swallowed and no alert appears.
    ''' </summary>
    Public Shared Sub ShowAlert(ByVal f As XtraForm, delaytime As Int32, Location As Byte, Heading As String, Body As String, ByVal ImageName As Object)
        If delaytime = 0 Then
            Exit Sub
        End If
        Dim alertControl1 As New DevExpress.XtraBars.Alerter.AlertControl
            Try : With alertControl1
                    .AutoHeight = True ' automatically determines the alert's height to display the entire message text
                    .AutoFormDelay = delaytime ' time, in milliseconds
                    .FormLocation = CType(Location, AlertFormLocation)
                    .FormShowingEffect = AlertFormShowingEffect.SlideHorizontal
                    .FormDisplaySpeed = AlertFormDisplaySpeed.Moderate
                    Dim alert As New AlertInfo(Heading, Body)
                    alert.Image = CType(ImageName, Image)
                    .Show(f, alert)
                End With : Catch : End Try
    End Sub

    Public Shared Sub ShowNotice(Msg As String)

        ' The display time comes from FormLauncher.MaxTextLength converted to Int32. The "Note: "
        ' prefix is translated separately and then joined to the untranslated message.
        ShowAlert(AppHost.AppHost.AppHost(), CInt(FormLauncher.MaxTextLength),
                  3, TranslationModule.Translate("Information"), TranslationModule.Translate("Note: ") & Msg, ImageResources.BitmapResource005())

    End Sub

    Public Shared Sub ShowWarningNotice(Msg As String)

        ShowAlert(AppHost.AppHost.AppHost(), CInt(FormLauncher.MaxTextLength),
                  3, TranslationModule.Translate("Information"), TranslationModule.Translate("Warning: ") & Msg, ImageResources.BitmapResource012())

    End Sub

    Public Shared Sub ShowTimedAlert(Msg As String, delay As Integer)

        Try
            ' The display time in milliseconds is the IsShowAlertMessages setting, not the delay
            ' argument. A missing setting reads as "0" and shows nothing. A non-numeric value
            ' makes Convert.ToInt32 throw, and the empty Catch swallows it. For example, a setting
            ' of 10000 shows the alert for ten seconds.
            Dim IsShowAlertMessages As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue("IsShowAlertMessages", "0"))
            If IsShowAlertMessages > 0 Then
                ShowAlert(AppHost.AppHost.AppHost(), IsShowAlertMessages, 2, TranslationModule.Translate("Information"), Msg, ImageResources.GetBitmap483())
            End If
        Catch
        End Try
    End Sub
    Public Shared Sub ShowAlertWithDelay(Msg As String, delay As Integer)
        ShowAlert(AppHost.AppHost.AppHost(), delay, 3, TranslationModule.Translate("Information"), Msg, ImageResources.LoadBitmap068())
    End Sub

    Public Shared Sub ShowDelayedAlert(Msg As String, delay As Integer)

        Try
            ' Works like ShowTimedAlert, with the same setting used as the display time, but shows
            ' a different image.
            Dim IsShowAlertMessages As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue("IsShowAlertMessages", "0"))
            If IsShowAlertMessages > 0 Then
                ShowAlert(AppHost.AppHost.AppHost(), IsShowAlertMessages, 2, TranslationModule.Translate("Information"), Msg, ImageResources.LoadBitmap068())
            End If
        Catch
        End Try
    End Sub
    Public Shared Sub ShowWarningAlert(Msg As String, delay As Integer)
        ShowAlert(AppHost.AppHost.AppHost(), delay, 3, TranslationModule.Translate("Information"), Msg, ImageResources.GetBitmap710())
    End Sub
    Public Shared Sub ShowErrorAlert(Msg As String, delay As Integer)
        ShowAlert(AppHost.AppHost.AppHost(), delay, 3, TranslationModule.Translate("Information"), Msg, ImageResources.GetBitmap48())
    End Sub

    Public Shared Sub ShowAlertIfEnabled(Msg As String, delay As Integer)
        ' Shows the alert only while the main form's IsAutoSend flag is set. The caller's delay is
        ' used as the display time.
        If ServiceRegistry.GetMainForm2().IsAutoSend Then
            ShowAlert(AppHost.AppHost.AppHost(), delay, 2, TranslationModule.Translate("Information"), Msg, ImageResources.GetBitmap483())
        End If
    End Sub
    Public Shared Sub ShowStatusAlert(Msg As String, delay As Integer)
        ShowAlert(AppHost.AppHost.AppHost(), delay, 3, TranslationModule.Translate("Information"), Msg, ImageResources.GetBitmap024())
    End Sub

    Public Shared Sub ShowAlertIfOptionEnabled(Msg As String, delay As Integer)
        ' Shows the alert only while the main form's IsAlertEnabled flag is set.
        If ServiceRegistry.GetMainForm2().IsAlertEnabled Then
            ShowAlert(AppHost.AppHost.AppHost(), delay, 3, TranslationModule.Translate("Information"), Msg, ImageResources.GetBitmap48())
        End If
    End Sub
    Public Shared Sub ShowSecondaryAlert(Msg As String, delay As Integer)
        ShowAlert(AppHost.AppHost.AppHost(), delay, 3, TranslationModule.Translate("Information"), Msg, ImageResources.BitmapResource029())
    End Sub
    Public Shared Sub ShowTertiaryAlert(Msg As String, delay As Integer)
        ShowAlert(AppHost.AppHost.AppHost(), delay, 3, TranslationModule.Translate("Information"), Msg, ImageResources.BitmapResource030())
    End Sub

    ''' <summary>
    ''' Shows the image file at filePath in picture and disposes the image it replaces. Used by
    ''' the change handlers of the image path boxes in DataEntryForm5 and SettingsForm8.
    ''' </summary>
    Friend Shared Sub ShowPreviewImage(picture As PictureEdit, filePath As String)
        Try
            ' The old image is captured before replacement so it can be disposed only after the
            ' control holds its new image or Nothing. If FromFile throws, the old image is never
            ' disposed and stays on screen.
            Dim previousImage As Image = picture.Image
            If File.Exists(filePath) Then
                ' Image.FromFile keeps the file open while the image lives, so the previewed file
                ' cannot be overwritten or deleted meanwhile. An existing file that is not a
                ' readable image makes FromFile throw; the Catch reports it and the previous image
                ' stays.
                picture.Image = Image.FromFile(filePath)
            Else
                picture.Image = Nothing
            End If
            ' This also runs when the file is missing, so a cleared preview releases the previous
            ' image and its file handle.
            If previousImage IsNot Nothing Then previousImage.Dispose()
        Catch ex As Exception
            ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Counts the checked items as comma-separated parts of EditValue, so "A, B, C" gives 3. It
    ''' writes the count both to the label as "prefix (3)" and back through ByRef i. An empty
    ''' EditValue gives 0. Errors leave both the label and i unchanged.
    ''' </summary>
    Public Shared Sub UpdateCheckedCount(ByVal edit As CheckedComboBoxEdit, ByVal lbl As LabelControl, prefix As String, ByRef i As Integer)

        Try

            Dim n As Int16
            If edit.EditValue = String.Empty Then
                n = 0
            Else
                n = edit.EditValue.ToString.Split(","c).Length
            End If

            i = n 'for set the GROUP
            lbl.Text = prefix & " (" & n.ToString & ")"
            edit.RefreshEditValue()

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Visible does double duty: 0 hides the column, and any other value becomes its width in
    ''' pixels without changing visibility. For example, 120 sets the width to 120. Any exception is
    ''' swallowed and leaves the view as it was.
    ''' </summary>
    Public Shared Sub SetColumnVisibilityOrWidth(ByVal grid As GridView, ByVal FieldName As String, ByVal Visible As Integer)
        Try
            If Visible = 0 Then
                grid.Columns(FieldName).Visible = False
            Else
                grid.Columns(FieldName).Width = Visible
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With a nonzero Visible, the column is placed at VisibleIndex and then widened to Visible
    ''' pixels. In DevExpress, a non-negative VisibleIndex also shows the column, so a hidden column
    ''' reappears at that position.
    ''' </summary>
    Public Shared Sub SetColumnLayout(ByVal grid As GridView, ByVal FieldName As String, ByVal Visible As Integer, VisibleIndex As Integer)


        Try
            If Visible = 0 Then
                grid.Columns(FieldName).Visible = False
            Else
                grid.Columns(FieldName).VisibleIndex = VisibleIndex
                grid.Columns(FieldName).Width = Visible
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Curly braces are removed from strPrimaryValue, which is then used as the field name of the
    ''' column to search. Rows are scanned in data order, and the first non-null cell equal to
    ''' strPrimaryKey gives the result. A missing column, no match, or any exception returns -1.
    ''' </summary>
    Public Shared Function FindRowIndexByValue(ByVal g_primaryView As GridView, ByVal strPrimaryKey As String, ByVal strPrimaryValue As String) As Integer

        Try
            strPrimaryValue = strPrimaryValue.Replace("{", String.Empty)
            strPrimaryValue = strPrimaryValue.Replace("}", String.Empty)

            Dim c_id As DevExpress.XtraGrid.Columns.GridColumn
            c_id = g_primaryView.Columns.ColumnByFieldName(strPrimaryValue)
            If c_id Is Nothing Then
                FindRowIndexByValue = -1
                Exit Function
            End If
            Dim iRowCount As Integer = g_primaryView.DataRowCount
            Dim i As Integer
            For i = 0 To iRowCount - 1
                ' The IsDBNull check comes first so a null cell is skipped before the late-bound
                ' comparison with the string.
                If Not IsDBNull(g_primaryView.GetRowCellValue(i, c_id)) AndAlso strPrimaryKey = g_primaryView.GetRowCellValue(i, c_id) Then
                    FindRowIndexByValue = i
                    Exit Function
                End If
            Next
            FindRowIndexByValue = -1
        Catch
            FindRowIndexByValue = -1
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the button font from its current name and size, bold or regular according to
    ''' Has_Bold, because a Font's style cannot be changed in place. A non-empty colour string is
    ''' resolved with Color.FromName. An empty one leaves the current ForeColor.
    ''' </summary>
    Public Shared Sub ApplyButtonStyle(btn As SimpleButton, Has_Bold As Boolean, color_hasfilter As String, color_notfilter As String)
        Try
            If Has_Bold Then

                btn.Appearance.Font = New Font(btn.Appearance.Font.Name, btn.Appearance.Font.Size, FontStyle.Bold)
                If Not color_hasfilter = String.Empty Then
                    btn.ForeColor = Color.FromName(color_hasfilter)
                End If

            Else


                btn.Appearance.Font = New Font(btn.Appearance.Font.Name, btn.Appearance.Font.Size)
                If Not color_notfilter = String.Empty Then
                    btn.ForeColor = Color.FromName(color_notfilter)
                End If

            End If


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Label counterpart of ApplyButtonStyle, with identical font and colour rules.
    ''' </summary>
    Public Shared Sub ApplyLabelStyle(btn As DevExpress.XtraEditors.LabelControl, Has_Bold As Boolean, color_hasfilter As String, color_notfilter As String)
        Try
            If Has_Bold Then

                btn.Appearance.Font = New Font(btn.Appearance.Font.Name, btn.Appearance.Font.Size, FontStyle.Bold)
                If Not color_hasfilter = String.Empty Then
                    btn.ForeColor = Color.FromName(color_hasfilter)
                End If

            Else


                btn.Appearance.Font = New Font(btn.Appearance.Font.Name, btn.Appearance.Font.Size)
                If Not color_notfilter = String.Empty Then
                    btn.ForeColor = Color.FromName(color_notfilter)
                End If

            End If


        Catch
        End Try
    End Sub


    Public Shared Sub ToggleFindPanel(view As GridView)
        Try

            ' When the find panel is already open, focus moves to its text box. The FindControl is
            ' located by a recursive search of the grid control's children. If none is found,
            ' indexing the empty result throws and the Catch ends the call.
            If view.IsFindPanelVisible Then
                Dim findCtrl As DevExpress.XtraGrid.Controls.FindControl = TryCast(view.GridControl.Controls.Find("FindControl", True)(0), DevExpress.XtraGrid.Controls.FindControl)
                findCtrl.FindEdit.Focus()
            Else
                view.ShowFindPanel()
            End If
        Catch
        End Try
    End Sub

    Public Shared Sub AddCheckBoxColumn(grid As GridControl, gridv As GridView, ColumnName As String)
        Try
            ' Adding by editor name "CheckEdit" makes the collection create the repository item
            ' itself. TryCast gives Nothing if the created item is not a RepositoryItemCheckEdit,
            ' and the next line then throws into the Catch.
            Dim repositoryItemCheckEdit As RepositoryItemCheckEdit = TryCast(grid.RepositoryItems.Add("CheckEdit"), RepositoryItemCheckEdit)
            repositoryItemCheckEdit.ImageOptions.ImageChecked = ImageResources.GetBitmap1133()
            repositoryItemCheckEdit.ImageOptions.ImageUnchecked = ImageResourceCache.Default.GetImage("Windows_16x16.Uncheck.png")

            ' The Custom style makes the check box draw the two images set above instead of the
            ' default glyph.
            repositoryItemCheckEdit.CheckBoxOptions.Style = CheckBoxStyle.Custom


            gridv.Columns(ColumnName).ColumnEdit = repositoryItemCheckEdit
            grid.RepositoryItems.Add(repositoryItemCheckEdit)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a new empty "Comments" table holding one string column,
    ''' CommentLine, plus a boolean "Search" column when AllowSubSearch is set. CommentLine gets a
    ''' memo editor with a vertical scroll bar. Search gets the custom check box from
    ''' AddCheckBoxColumn.
    ''' </summary>
    Public Shared Sub BindNoteColumn(grid As GridControl, gridv As GridView, AllowSubSearch As Boolean)
        Try
            Dim repositoryMemo As New RepositoryItemMemoEdit()
            repositoryMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical

            Dim dt As New DataTable("Comments")
            Dim dc As New DataColumn("CommentLine")
            dc.DataType = System.Type.GetType("System.String")
            dt.Columns.Add(dc)
            If AllowSubSearch Then
                DataAccess.AddBoolColumn(dt, "Search", False, -1, False)
            End If


            grid.DataSource = dt

            ' The view columns exist only after the DataSource assignment above creates them from
            ' the table. That is why captions and editors are set afterwards.
            gridv.Columns("CommentLine").Caption = TranslationModule.Translate("Comment")
            grid.RepositoryItems.Add(repositoryMemo)
            gridv.Columns("CommentLine").ColumnEdit = repositoryMemo
            If AllowSubSearch Then
                gridv.Columns("Search").Caption = "Subsearch"
                AddCheckBoxColumn(grid, gridv, "Search")
            End If


        Catch ex As Exception
            ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Requires the grid's data source to be a DataTable with a CommentLine column, as
    ''' BindNoteColumn builds. Otherwise TryCast yields Nothing and the row is silently dropped.
    ''' </summary>
    Public Shared Sub AddLogRow(str As String, gridv As GridView, XT_PG_Comment As XtraTabPage, Cap As String)
        Try
            Dim dt As DataTable = TryCast(gridv.GridControl.DataSource, DataTable)
            Dim newrow As DataRow = dt.NewRow()
            newrow("CommentLine") = str
            ' Inserting at position 0 keeps the newest entry at the top of the table, and
            ' MakeRowVisible(0) scrolls to it.
            dt.Rows.InsertAt(newrow, 0)
            gridv.MakeRowVisible(0)
            If Not XT_PG_Comment Is Nothing Then
                ' The tab caption shows the view's row count. For example, Cap "Log" with 5 rows
                ' gives "Log (5)".
                XT_PG_Comment.Text = String.Format("{0} ({1})", Cap, gridv.RowCount)
            End If

        Catch
        End Try

    End Sub


    Public Shared Sub AddTimestampedLogRow(str As String, gridv As GridView, XT_PG_Comment As XtraTabPage, Cap As String, AddDateNow As Boolean)


        Try


            ' The prefix is the current date and time in the current culture's format, followed by
            ' three spaces.
            If AddDateNow Then str = Now.ToString & New String(" "c, 3) & str
            AddLogRow(str, gridv, XT_PG_Comment, Cap)
            ' DoEvents lets the grid repaint after each row when many rows are logged inside one
            ' long-running loop.
            Application.DoEvents()

        Catch
        End Try

    End Sub

#Region "Export_to_logfile_new"
    Public Shared Sub ExportGridToFile(gridv As GridView, _pb As ProgressBarControl, lb_pr As LabelControl, ReverseOrder As Boolean, filename As String, OpenFileAfterSaving As Boolean)

        Try
            ' Text is written in the Windows-1254 code page, whatever the variable is named.
            Dim utf8 = Encoding.GetEncoding("windows-1254")

            Dim strFileName As String

            ' An empty filename opens a save dialog. An empty result from the dialog, such as a
            ' cancel, ends the export before any file is created.
            If filename.Length > 0 Then
                strFileName = filename
            Else
                strFileName = AppHelper.ShowSaveFileDialog("log", String.Empty)

            End If

            If strFileName.Length = 0 Then Exit Sub

            ' Open a file to Write  
            Dim _fs As New FileStream(strFileName, FileMode.Create)
            Dim _sWriter As New StreamWriter(_fs, utf8)
            Try

            If Not _pb Is Nothing Then
                With _pb.Properties
                    .Step = 1
                    .PercentView = True
                    ' The bar runs from 0 to the row count in steps of 1, so it reaches 100% after
                    ' the last row.
                    .Maximum = gridv.DataRowCount
                    _pb.EditValue = 0
                End With
            End If

            Dim i As Integer

            ' Because AddLogRow puts new rows on top, the reverse order writes the oldest entry
            ' first. The counter label then counts down: with 10 rows it shows "10 of 10" first
            ' and "1 of 10" last.
            If ReverseOrder Then
                For i = gridv.DataRowCount - 1 To 0 Step -1

                    If Not _pb Is Nothing Then
                        _pb.PerformStep()
                        _pb.Update()
                    End If

                    If Not lb_pr Is Nothing Then
                        lb_pr.Text = (i + 1).ToString & " " & TranslationModule.Translate("of") & " " & gridv.DataRowCount.ToString
                    End If

                    ' Writes one line per data row containing only the CommentLine cell.
                    ' FileMode.Create above has already overwritten any existing file.
                    _sWriter.WriteLine(gridv.GetRowCellValue(i, "CommentLine"))
                    Application.DoEvents()

                Next

            Else

                For i = 0 To gridv.DataRowCount - 1

                    If Not _pb Is Nothing Then
                        _pb.PerformStep()
                        _pb.Update()
                    End If

                    If Not lb_pr Is Nothing Then
                        lb_pr.Text = (i + 1).ToString & " " & TranslationModule.Translate("of") & " " & gridv.DataRowCount.ToString
                    End If

                    _sWriter.WriteLine(gridv.GetRowCellValue(i, "CommentLine"))
                    Application.DoEvents()

                Next

            End If
            Finally
                ' Closing the writer flushes the text it still buffers and then closes the
                ' FileStream, whether the rows were all written or one of them failed.
                _sWriter.Close()
            End Try

            ' Runs only after the writer is closed, so the opened file is complete.
            If OpenFileAfterSaving Then System.Diagnostics.Process.Start(strFileName)

        Catch ex As Exception
            ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        End Try
    End Sub


#End Region

#Region "Registry Binding"
    ''' <summary>
    ''' A missing registry value returns DBNull, and assigning it to the Int32 throws. The inner
    ''' Catch leaves default_value at 0. So both a missing value and a stored 0 clear the editor to
    ''' DBNull, meaning no selection.
    ''' </summary>
    Public Shared Sub LoadLookUpValue(ByVal super As LookUpEdit, ByVal reg As String)
        Try
            Dim default_value As Int32 = 0

            Try
                default_value = DataAccess.SettingsKey.GetValue(reg, System.DBNull.Value)
            Catch
            End Try

            If default_value = 0 Then
                super.EditValue = System.DBNull.Value
            Else
                super.EditValue = default_value
            End If
        Catch ex As Exception
            ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' When ValidateSearchLookUpEdit returns False, 0 is stored, which LoadSearchLookUpValue reads
    ''' back as no selection. Otherwise EditValue is written as a DWord, so it must convert to a
    ''' 32-bit integer. A failed write is swallowed.
    ''' </summary>
    Public Shared Sub SaveSearchLookUpValue(ByVal super As SearchLookUpEdit, ByVal reg As String)
        Try

            If ValidateSearchLookUpEdit(super, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue(reg, super.EditValue, RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue(reg, 0, RegistryValueKind.DWord)

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same rule as LoadLookUpValue: a missing value or 0 clears the editor, and any other
    ''' number becomes its EditValue.
    ''' </summary>
    Public Shared Sub LoadSearchLookUpValue(ByVal super As SearchLookUpEdit, ByVal reg As String)
        Try

            Dim default_value As Integer = 0

            Try
                default_value = DataAccess.SettingsKey.GetValue(reg, System.DBNull.Value)
            Catch
            End Try

            If default_value = 0 Then
                super.EditValue = System.DBNull.Value
            Else
                super.EditValue = default_value
            End If

        Catch
        End Try
    End Sub

    Public Shared Sub LoadCheckEditValue(ByVal super As CheckEdit, ByVal reg As String)
        Try
            ' A missing value leaves the box unchecked. A value that cannot convert to Boolean
            ' throws, and the box keeps its state.
            super.Checked = DataAccess.SettingsKey.GetValue(reg, False)
        Catch
        End Try
    End Sub


    Public Shared Sub LoadTextEditValue(ByVal super As TextEdit, ByVal reg As String)
        Try
            ' A missing value sets empty text.
            super.Text = DataAccess.SettingsKey.GetValue(reg, String.Empty)
        Catch

        End Try
    End Sub

    Public Shared Sub LoadMemoEditValue(ByVal super As MemoEdit, ByVal reg As String)
        Try
            super.Text = DataAccess.SettingsKey.GetValue(reg, String.Empty)
        Catch

        End Try
    End Sub


    Public Shared Sub LoadCheckButtonValue(ByVal super As CheckButton, ByVal reg As String)
        Try
            super.Checked = DataAccess.SettingsKey.GetValue(reg, False)
        Catch
        End Try
    End Sub

    Public Shared Sub LoadCheckEditFlag(ByVal super As CheckEdit, ByVal reg As String)
        Try
            super.Checked = DataAccess.SettingsKey.GetValue(reg, False)
        Catch
        End Try
    End Sub
#End Region

#Region "Export_to_XML"
    ''' <summary>
    ''' Each element that has attributes is read in a fixed layout. The first attribute is the
    ''' filter string, where empty clears the filter. Then come groups of column name, visible
    ''' index, width and group index. Names have "_" turned into spaces and "." into "/". For
    ''' example, "Order_No", 2, 120, -1 puts column "Order No" at position 2 with width 120. A group
    ''' index of 0 or more groups the column instead and shows the group panel.
    ''' </summary>
    Public Shared Sub LoadGridLayoutFromXml(XMLfileLayout As String, grv As GridView)

        Try

            If Not System.IO.File.Exists(XMLfileLayout) Then
                ShowTimedAlert(String.Format("Cannot find file Layout {0}", XMLfileLayout), 10000)
                Return
            End If


            If XMLfileLayout.Length = 0 Then Exit Sub
            ' Runs before reading the file, and the group panel is hidden, so only the layout in
            ' the file decides which columns are visible and grouped.
            SetColumnsVisibility(grv, False, True, False)
            grv.OptionsView.ShowGroupPanel = False

            Dim XmlR As System.Xml.XmlTextReader

            Dim clm As GridColumn = Nothing

            ' BeginUpdate batches all column changes into one redraw. The Finally ensures
            ' EndUpdate and the reader close even when a malformed number makes Int32.Parse throw.
            grv.BeginUpdate()
            Try
            grv.ActiveFilter.Clear()

            XmlR = New XmlTextReader(XMLfileLayout)
            ' A null resolver stops the reader from fetching external resources named in the file.
            XmlR.XmlResolver = Nothing
            While XmlR.Read()
                Select Case XmlR.NodeType

                    Case XmlNodeType.Element
                        If XmlR.HasAttributes Then

                            Dim ColVis As Integer
                            Dim ColWidth As Integer
                            Dim GroupIndex As Integer
                            XmlR.MoveToNextAttribute()
                            If XmlR.Value.ToString.Length = 0 Then
                                grv.ActiveFilter.Clear()
                            Else
                                grv.ActiveFilterString = XmlR.Value
                            End If
                            While XmlR.MoveToNextAttribute()
                                clm = grv.Columns(XmlR.Value.Replace("_"c, " "c).Replace("."c, "/"c))
                                If Not clm Is Nothing Then
                                    XmlR.MoveToNextAttribute()
                                    ColVis = Int32.Parse(XmlR.Value)
                                    XmlR.MoveToNextAttribute()
                                    ColWidth = Int32.Parse(XmlR.Value)

                                    XmlR.MoveToNextAttribute()
                                    GroupIndex = Int32.Parse(XmlR.Value)

                                    If GroupIndex > -1 Then
                                        grv.OptionsView.ShowGroupPanel = True
                                        clm.GroupIndex = GroupIndex
                                    Else
                                        ' A negative visible index leaves an ungrouped column as
                                        ' SetColumnsVisibility set it.
                                        If ColVis > -1 Then
                                            clm.VisibleIndex = ColVis
                                            clm.Width = Int32.Parse(CStr(ColWidth))
                                        End If

                                    End If

                                End If
                            End While

                        End If

                End Select

            End While

            Finally
            grv.EndUpdate()


            If XmlR IsNot Nothing Then XmlR.Close()
            End Try

            ' The success message is shown with ShowErrorAlert's image for five seconds.
            ShowErrorAlert(TranslationModule.Translate("Successful import"), 5000)

        Catch ex As Exception
            ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
        End Try
    End Sub


    Public Shared Sub LoadGridLayoutForForm(frm As XtraForm, grv As GridView)

        Try
            Dim DirStr As String = DataAccess.SettingsKey.GetValue("FormsDirectory", String.Empty)
            ' The layout file is named after the form, as "<form name>.LayoutXML" inside the
            ' FormsDirectory setting. A missing file returns silently, unlike a direct
            ' LoadGridLayoutFromXml call, which reports it.
            Dim LayoutXMLFilePath As String = AppHelper.CombinePathSegments(DirStr, frm.Name & ".LayoutXML")
            If Not System.IO.File.Exists(LayoutXMLFilePath) Then
                Return
            End If
            LoadGridLayoutFromXml(LayoutXMLFilePath, grv)
        Catch
        End Try
    End Sub

#End Region

    Public Shared Sub DeleteSelectedRows2(grv As GridView)
        Try

            ' Selected rows are collected into an array before any deletion, because deleting
            ' changes the row handles and the selection. Group rows give Nothing from GetDataRow
            ' and are skipped.
            Dim dp_rows(grv.SelectedRowsCount - 1) As DataRow

            Dim i As Integer
            For i = 0 To grv.SelectedRowsCount - 1
                dp_rows(i) = grv.GetDataRow(grv.GetSelectedRows(i))

            Next

            ' BeginSort defers re-sorting until every row is deleted. EndSort sits in the Finally
            ' so the view is restored even if a Delete throws.
            grv.BeginSort()
            Try
                For Each row As DataRow In dp_rows
                    If row IsNot Nothing Then
                        ' DataRow.Delete removes a row that was only added since the last
                        ' AcceptChanges. Any other row is marked Deleted until changes are
                        ' accepted.
                        row.Delete()
                    End If
                Next

            Finally
                grv.EndSort()
            End Try


            ' This message also appears when nothing was selected, since the loops then do
            ' nothing.
            ShowErrorAlert(TranslationModule.Translate("Delete the line successfully"), 5000)

        Catch ex As Exception
            ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        End Try

    End Sub

    Public Shared Sub SetCustomizationVisible(ByVal grid As GridView, ByVal Visible As Boolean)
        Try
            If Visible Then
                grid.ShowCustomization()
                ' The chooser form is styled only after ShowCustomization, because the view
                ' creates it when it is first shown.
                With grid.CustomizationForm
                    .Text = TranslationModule.Translate("Column chooser")
                    .Opacity = 0.9
                    .FormBorderStyle = FormBorderStyle.FixedDialog
                End With
            Else
                grid.HideCustomization()
            End If
        Catch
        End Try
    End Sub

End Class
