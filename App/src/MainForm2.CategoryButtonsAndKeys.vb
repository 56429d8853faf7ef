' Builds the point-of-sale button panel from category and product rows, and maps the form's
' shortcut keys to dialogs and actions. A category click clears the panel chosen by _layoutMode
' and queries rows whose CategoryID equals the button's Tag. It then adds one button per row
' through ProcessingState.AddButton, which passes each row's ProductID as the button key. When
' CategoryLevel is above 1, subcategory buttons come before product buttons, and a subcategory
' click repeats the load with its own key. Product clicks go to ResetSelection, which calls
' AddRow. In layout mode 7, SetResultsPageVisible switches between a waiting tab and the main tab.
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' Set to True by Alt+Shift+F10 in HandleKeyDown.
    ''' </summary>
    Private _adminMode As Boolean
    Public ItemTextSize As Integer
    Public CategoryWidth As Integer
    Public CategoryHeight As Integer
    Public CategoryTextSize As Integer
    Public PanelBackColor As Integer
    Public PanelForeColor As Integer
    Public PanelColor As Integer
    ''' <summary>
    ''' The value 7 selects the RebuildButtons2 and tab-switching path. The value is passed to
    ''' GetPanelByMode through CByte, so a value outside 0 to 255 raises an OverflowException.
    ''' </summary>
    Private _layoutMode As Integer
    Public ItemImageKey As String
    Public ItemPrimaryLabel As String
    Public ItemSecondaryLabel As String
    Private _categoryImageKey As String
    Private _categoryTooltip As String
    ''' <summary>
    ''' A value above 1 makes a category click show subcategory buttons before that category's
    ''' products.
    ''' </summary>
    Public CategoryLevel As Integer
    Public CategoryButtonStyle As Integer
    Public ItemButtonStyle As Integer
    Public PriceDecimals As Integer
    ''' <summary>
    ''' Zero means no price sector is chosen. OpenRecordEditor refuses to run in that case, and F4
    ''' does nothing.
    ''' </summary>
    Public currentSectorId As Short
    ''' <summary>
    ''' When True, F4 calls OpenRowEditor(-1) before OpenRecordEditor.
    ''' </summary>
    Private IsPOSProductCodeAutoComplete As Boolean


    ''' <summary>
    ''' Click handler for a category button. The sender must be a SimpleButton, because DirectCast
    ''' throws otherwise and the Catch below shows the error.
    ''' </summary>
    Private Sub LoadCategoryButtons(sender As Object, e As EventArgs)
        Try
            Dim sbutton = DirectCast(sender, SimpleButton)
            ' Reassigns the shared _buttonPanel before anything else, so the Finally block resumes
            ' layout on the panel used by this call.
            _buttonPanel = GetPanelByMode(CByte(_layoutMode))
            If _layoutMode = 7 Then
                RebuildButtons2()
            Else
                ' Clearing inside SuspendLayout/ResumeLayout lets the panel lay out once instead
                ' of after each removed control.
                _buttonPanel.SuspendLayout()
                _buttonPanel.Controls.Clear()
                _buttonPanel.ResumeLayout()
            End If

            If CategoryLevel > 1 Then
                ' The button's Tag is the CategoryID. Single quotes are doubled before it goes
                ' into the quoted literal, so a Tag of A'1 is sent as 'A''1'.
                DataAccess.BaseUrl = String.Format("SELECT * from itemproduct where CategoryID='{0}' ORDER BY UrutanID DESC", Convert.ToString(TryCast(sbutton, Control).Tag).Replace("'", "''"))
                ItemTable = DataAccess2.FillDataTable(DataAccess.BaseUrl, "createProduk")
                ' Only a Nothing table stops here. An empty table adds no subcategory buttons, and
                ' the method still goes on to the product query.
                If ItemTable Is Nothing Then
                    XtraMessageBox.Show(String.Format("Produk dalam kategori {0} belum tersedia,tunggu proses sinkronisasi", sbutton.Text), "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
                For Each o1 In ItemTable.Rows
                    ' Each row's ProductID becomes the new button's key, and its click goes to
                    ' LoadSubcategoryButtons. That method then treats the key as the CategoryID to
                    ' load.
                    ProcessingState.AddButton(_buttonPanel, CStr(o1("ItemName")), CStr(o1("ProductID")), CategoryTextSize, CategoryWidth, CategoryHeight, New EventHandler(AddressOf LoadSubcategoryButtons), CanSelect, _categoryImageKey, GroupName, _categoryTooltip, String.Empty, CategoryButtonStyle, Nothing)
                Next

                DataAccess.BaseUrl = String.Format("SELECT ProductID,ItemCode,ItemName,ItemPics from itemClassification where CategoryID='{1}' ORDER BY UrutanID DESC", DataAccess.BuildQualifiedPath("Product", "CategoryID"), Convert.ToString(TryCast(sbutton, Control).Tag).Replace("'", "''"))
                ItemTable = DataAccess2.FillDataTable(DataAccess.BaseUrl, "createProduk")
                ' Returns without a message when there are no products. Any subcategory buttons
                ' already added stay on the panel, and the Finally block still runs.
                If ItemTable Is Nothing OrElse ItemTable.Rows.Count = 0 Then Return

                For Each o1 In ItemTable.Rows
                    ' The caption comes from FormatAmount using the name, PriceDecimals and Price,
                    ' and ItemType picks both labels through PickLabel. CStr, CDec or CInt on a
                    ' DBNull or missing column throws, which ends the loop and shows the Catch
                    ' message.
                    ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(o1("ProductName")), PriceDecimals, CDec(o1("Price"))), CStr(o1("ProductID")), ItemTextSize, TileWidth, TileHeight, New EventHandler(AddressOf ResetSelection), AllowEdit, ItemImageKey, PickLabel(CInt(o1("ItemType")), ItemPrimaryLabel), PickLabel(CInt(o1("ItemType")), ItemSecondaryLabel), CStr(o1("ItemPics")), ItemButtonStyle, Nothing)
                Next
                _buttonPanel.ResumeLayout()

            Else

                ' Used when CategoryLevel is 1 or less: products are loaded straight into the
                ' cleared panel.
                DataAccess.BaseUrl = String.Format("SELECT * from itemproduct where CategoryID='{1}' ORDER BY UrutanID DESC", DataAccess.BuildQualifiedPath("Product", "CategoryID"), Convert.ToString(TryCast(sbutton, Control).Tag).Replace("'", "''"))
                ItemTable = DataAccess2.FillDataTable(DataAccess.BaseUrl, "createProduk")
                ' Unlike the subcategory branch, an empty table here also shows the "not yet
                ' available" message.
                If ItemTable Is Nothing OrElse ItemTable.Rows.Count = 0 Then
                    XtraMessageBox.Show(String.Format("Produk dalam kategori {0} belum tersedia,tunggu proses sinkronisasi", sbutton.Text), "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                For Each o1 In ItemTable.Rows
                    ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(o1("ProductName")), PriceDecimals, CDec(o1("Price"))), CStr(o1("ProductID")), ItemTextSize, TileWidth, TileHeight, New EventHandler(AddressOf ResetSelection), AllowEdit, ItemImageKey, PickLabel(CInt(o1("ItemType")), ItemPrimaryLabel), PickLabel(CInt(o1("ItemType")), ItemSecondaryLabel), CStr(o1("ItemPics")), ItemButtonStyle, Nothing)
                Next
                _buttonPanel.ResumeLayout()
            End If

        Catch ee As Exception
            XtraMessageBox.Show("Kesalahan insert Produk : " & ee.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block also runs after the early Returns and after exceptions. In mode 7,
            ' it always leaves the waiting tab showing with the current control count.
            If _layoutMode = 7 Then SetResultsPageVisible(False)
            _buttonPanel.ResumeLayout()
        End Try

    End Sub


    ''' <summary>
    ''' Click handler wired to subcategory buttons. The button's key, a ProductID from the category
    ''' query, is used as the CategoryID filter for the product rows.
    ''' </summary>
    Private Sub LoadSubcategoryButtons(sender As Object, e As EventArgs)
        Try

            Dim sbutton = DirectCast(sender, SimpleButton)
            _buttonPanel = GetPanelByMode(CByte(_layoutMode))
            If _layoutMode = 7 Then
                RebuildButtons2()
            Else
                _buttonPanel.SuspendLayout()
                _buttonPanel.Controls.Clear()
                _buttonPanel.ResumeLayout()
            End If

            DataAccess.BaseUrl = String.Format("SELECT * from itemproduct where CategoryID='{1}' ORDER BY UrutanID DESC", DataAccess.BuildQualifiedPath("Product", "CategoryID"), Convert.ToString(TryCast(sbutton, Control).Tag).Replace("'", "''"))
            ItemTable = DataAccess2.FillDataTable(DataAccess.BaseUrl, "createProductGroup")
            ' Both a Nothing table and an empty table show the message and return. The Finally
            ' block then still updates the tabs and layout.
            If ItemTable Is Nothing OrElse ItemTable.Rows.Count = 0 Then
                XtraMessageBox.Show(String.Format("Produk dalam kategori {0} belum tersedia,tunggu proses sinkronisasi123", sbutton.Text), "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            For Each o1 In ItemTable.Rows
                ' Builds each product button the same way as LoadCategoryButtons, so its click
                ' also goes to ResetSelection.
                ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(o1("ProductName")), PriceDecimals, CDec(o1("Price"))), CStr(o1("ProductID")), ItemTextSize, TileWidth, TileHeight, New EventHandler(AddressOf ResetSelection), AllowEdit, ItemImageKey, PickLabel(CInt(o1("ItemType")), ItemPrimaryLabel), PickLabel(CInt(o1("ItemType")), ItemSecondaryLabel), CStr(o1("ItemPics")), ItemButtonStyle, Nothing)
            Next
            _buttonPanel.ResumeLayout()
        Catch ee As Exception
            XtraMessageBox.Show("Kesalahan insert Produk : " & ee.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If _layoutMode = 7 Then SetResultsPageVisible(False)
            _buttonPanel.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Click handler for product buttons. CInt on a non-numeric key throws, and the empty Catch
    ''' then hides the failure.
    ''' </summary>
    Private Sub ResetSelection(sender As Object, e As EventArgs)
        Try
            Dim sbutton = DirectCast(sender, SimpleButton)
            AddRow(CInt(TryCast(sbutton, Control).Tag), -1D, -1D)

            ' In mode 7 this returns to the main tab and disposes the tiles in ContentPanel.
            If _layoutMode = 7 Then SetResultsPageVisible(True)

        Catch ex As Exception
        Finally
            ' Runs even after a failure, so keyboard focus always returns to SearchEdit for the
            ' next entry.
            SearchEdit.Select()
        End Try
    End Sub

    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        Try
            Dim sbutton = DirectCast(sender, SimpleButton)
            Try
                ' A new detail form is created only when ActivateOwnedForm returns False.
                If Not FormLauncher.ActivateOwnedForm(Me, "FormItemEdit") Then

                    Dim action = "Tambah"
                    ' The action text is placed into the query as a literal Action column:
                    ' "Tambah" normally, "Update" in local mode.
                    If DataAccess.IsLocalMode Then
                        action = "Update"
                    End If
                    DataAccess.BaseUrl = "SELECT *,'" & action & "' AS Action,(select CategoryName from itemCategory where itemCategory.CategoryID=Product.CategoryID)CategoryNames from " & DataAccess.BuildQualifiedPath("Product", "CategoryID") & " WHERE ProductID ='" & Convert.ToString(TryCast(sbutton, Control).Tag).Replace("'", "''") & "'"

                    ' The button key is passed both as an Integer and inside the query text, so a
                    ' non-numeric key throws here. The inner Catch swallows that error.
                    Dim form = New SelectionForm2(CInt(TryCast(sbutton, Control).Tag), PanelColor, PanelBackColor, PanelForeColor, _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, TranslationModule.Translate("Pencapaian Omzet"), DataAccess.BaseUrl, TranslationModule.Translate("Pencapaian Omzet"), 1)
                    Me.AddOwnedForm(form)
                    form.Show()
                End If
            Catch ex As Exception
            End Try
            ' Still runs after an inner failure, because the inner Catch swallows it.
            If _layoutMode = 7 Then SetResultsPageVisible(True)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub CloseForm()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Opens an ItemSelectionForm for the focused grid row when its Bahan value passes a scalar
    ''' check.
    ''' </summary>
    Private Sub OpenRecordEditor()
        Try
            Dim countNo = -1

            ' Checked before reading the grid, so no row is read while the sector is zero.
            If currentSectorId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Pilih Sektor Harga "), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' countNo is always -1 here, so the focused row handle is always used.
            If countNo = -1 Then
                ' Closing the editor and posting the row makes GetRowCellValue see a value the
                ' user is still typing.
                ItemsGridView.CloseEditor()
                ItemsGridView.UpdateCurrentRow()
                countNo = ItemsGridView.FocusedRowHandle
            End If

            If Not AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(countNo, ItemsGridView.Columns("Bahan"))) Then

                ' Builds the command text from the keyword, the qualified path and the Bahan value
                ' between pipes, with quotes doubled. For example, Bahan X'1 becomes |X''1|.
                Me.CachedText = "bahan " & DataAccess.BuildQualifiedPath("Bahan", "Penjualan") & " |" & Convert.ToString(ItemsGridView.GetRowCellValue(countNo, ItemsGridView.Columns("Bahan"))).Replace("'", "''") & "|"
                ' The form opens only when the scalar result is above zero.
                If DataAccess2.ExecuteScalarInt(CachedText) > 0 Then
                    If FormLauncher.ActivateOwnedForm(Me, "FormProductImg") Then Return

                    Dim fEdit = New ItemSelectionForm(ItemsGridView, TableLoader.CurrentTable)

                    Me.AddOwnedForm(fEdit)
                    fEdit.Show()
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show("Kesalahan insert Produk : " & ex.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Form-level key handler. Every exception is swallowed, so a failing shortcut shows nothing.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Must be tested before the plain F10 branch below, or Alt+Shift+F10 would open the
            ' text editor instead.
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                Me.Text = "Pencapaian Omzet"
                _adminMode = True
            ElseIf e.KeyCode = Keys.F4 Then
                ' F4 works only when the first CodeChars entry is "Penjualan" and a sector is
                ' chosen.
                If CStr(FormLauncher.CodeChars(0)) = "Penjualan" And currentSectorId <> 0 Then
                    If IsPOSProductCodeAutoComplete Then OpenRowEditor(-1)
                    OpenRecordEditor()
                End If
            ElseIf e.KeyCode = Keys.F3 Then
            ElseIf e.KeyCode = Keys.F11 Then
                My.Forms.FormPendingOrder.Show(Me)
            ElseIf e.KeyCode = Keys.F12 Then
                ShowSummary()
            ElseIf e.KeyCode = Keys.F8 Then
                SaveLayoutSettings()
            ElseIf e.KeyCode = Keys.F9 Then
                XtraMessageBox.Show(TranslationModule.Translate("VERSION : ") & 148, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 opens a new on-screen keyboard form bound to SearchEdit, using its current
                ' text and index 2.
                OpenTextEditor(SearchEdit, SearchEdit.Text, 2, False)
            ElseIf e.KeyCode = Keys.C And e.Alt And e.Shift Then
                GridHelper.SetColumnsVisibility(ItemsGridView, True, False, True)
            ElseIf e.KeyCode = Keys.F1 And e.Alt Then
                OpenGroupingDialog()

            ElseIf e.KeyCode = Keys.F2 And e.Alt Then
                OpenExportDialog()
            ElseIf SeparatorChar.ToString.Length > 0 AndAlso (e.Control And e.KeyCode = Asc(SeparatorChar)) Then

                If e.Control And e.KeyCode = Asc(SeparatorChar) Then

                    RunProcess()

                End If

            ElseIf e.KeyCode = Keys.X And e.Alt And e.Shift Then

                ' Shows _elapsed in seconds rounded to two places, for example 1.23456 becomes
                ' 1.23, in an alert lasting 3000 ms.
                GridHelper.ShowAlert(My.Forms.AppHost, 3000, 0, "Informasi", "Waktu proses: " & Math.Round(_elapsed.TotalSeconds, 2).ToString() & " detik", ImageResources.BitmapResource001)

            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Splits the selected rows by whether KodeUnik is DBNull. Exactly one row with a KodeUnik is
    ''' required, plus at least one row without.
    ''' </summary>
    Private Sub OpenGroupingDialog()
        Try

            If Not HasSelectedRows() Then Return

            Dim checkedHandles = ItemsGridView.GetSelectedRows()
            Dim unCheckedHandles As New List(Of Integer)
            Dim checkedHandles2 As New List(Of Integer)
            For Each handel In checkedHandles
                If ItemsGridView.GetRowCellValue(handel, "KodeUnik") Is DBNull.Value Then
                    unCheckedHandles.Add(handel)
                Else
                    checkedHandles2.Add(handel)
                End If
            Next

            ' Example: three rows are selected, one with a KodeUnik and two without. That gives
            ' counts of 1 and 2, so both checks pass and the form gets the two rows plus the one
            ' row.
            If checkedHandles2.Count <> 1 Then
                XtraMessageBox.Show("Silahkan tandai 1 kolom treeview saja", "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If unCheckedHandles.Count < 1 Then
                XtraMessageBox.Show("Silahkan tandai minimal 1 produk yang belum memiliki kode unik", "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If FormLauncher.ActivateOwnedForm(Me, "bbbbbbbbbbbbbbbbb") Then Return

            ' The form receives the grid, the handles of rows without KodeUnik, and the single row
            ' with one.
            Dim fnB = New StockAdjustmentForm(ItemsGridView, unCheckedHandles, checkedHandles2(0))
            Me.AddOwnedForm(fnB)
            fnB.Show()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kesalahan: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenExportDialog()
        Try

            If Not HasSelectedRows() Then Return


            ' Collects the ProductID of each selected row as text. A DBNull ProductID throws in
            ' CStr and ends in the timed alert.
            Dim MutlSelection = ItemsGridView.GetSelectedRows()
            Dim MutlContent As New List(Of String)

            For Each handel In MutlSelection
                MutlContent.Add(CStr(ItemsGridView.GetRowCellValue(handel, "ProductID")))
            Next

            If FormLauncher.ActivateOwnedForm(Me, "anonymSuccess") Then Return


            ' The command text is kept in DataAccess.BaseUrl and handed to AllocationForm2
            ' together with the product list.
            DataAccess.BaseUrl = "Update " & DataAccess.BuildQualifiedPath("Product", "CategoryID") & " set to NULL"

            Dim formDelete = New AllocationForm2(ItemsGridView, MutlContent, DataAccess.BaseUrl, 1)
            Me.AddOwnedForm(formDelete)
            formDelete.Show()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kesalahan: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Assigns the result to the function name. If an exception is swallowed, the function returns
    ''' the default False.
    ''' </summary>
    Private Function HasSelectedRows() As Boolean
        Try
            If ItemsGridView.SelectedRowsCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Silahkan tandai produknya"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                HasSelectedRows = False
                Exit Function
            Else
                HasSelectedRows = True
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Creates a new keyboard form on each call, without checking for an existing owned instance.
    ''' </summary>
    Private Sub OpenTextEditor(PosProductView As TextEdit, title As String, index As Integer,
                              retail As Boolean)
        Try

            Dim dialogProductSearch = New VirtualKeyboardForm(PosProductView, title, retail, Nothing, False, True, False, index, False, Nothing)

            Me.AddOwnedForm(dialogProductSearch)
            dialogProductSearch.Show()

        Catch ex As Exception
            XtraMessageBox.Show("Kesalahan di tabel pelanggan : " & ex.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    Private Sub SaveLayoutSettings()
        Try


            ' Only Yes continues; No and Cancel leave the file untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Anda yakin mengatur perubahan pada Panel ?"), TranslationModule.Translate("Informasi"),
                               MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) =
                DialogResult.Yes Then

                ' The file dialog starts from the NewLayoutPosPath registry value. A cancelled
                ' dialog gives an empty path, and then nothing is saved.
                Dim nodeProduk = AppHelper.ShowOpenFileDialog("NewLayoutPos", CStr(DataAccess.RegistryStore.GetValue("NewLayoutPosPath", String.Empty)))

                If nodeProduk.Length > 0 Then

                    ' Every named element must already exist in the file. A missing one makes
                    ' Element return Nothing, so setting Value throws and the Catch shows the
                    ' error.
                    Dim myXmlSettings As XElement =
                            XDocument.Load(nodeProduk).Root
                    myXmlSettings.Element("Width").Value = Me.Size.Width
                    myXmlSettings.Element("Height").Value = Me.Size.Height
                    myXmlSettings.Element("PosX").Value = Me.Location.X
                    myXmlSettings.Element("PosY").Value = Me.Location.Y
                    myXmlSettings.Element("OrderWidth").Value = MainSplit.SplitterPosition
                    myXmlSettings.Element("GroupProductHeight").Value = TopSplit.SplitterPosition
                    myXmlSettings.Element("GroupProductWidth").Value = DetailSplit.SplitterPosition
                    myXmlSettings.Element("ProductHeight").Value = RightSplit.SplitterPosition
                    myXmlSettings.Element("ItemWidth").Value = SideSplit.SplitterPosition
                    myXmlSettings.Element("GroupProductSelected").Value = BottomSplit.SplitterPosition
                    ' Stores the height of MainSplit's second panel, not a splitter position,
                    ' under HideGridOrderPanel.
                    myXmlSettings.Element("HideGridOrderPanel").Value = MainSplit.Panel2.Height
                    myXmlSettings.Element("GroupProductGroupSelectedWidth").Value = FilterSplit.SplitterPosition
                    ' Saving the root element writes the updated settings back over the chosen
                    ' file.
                    myXmlSettings.Save(nodeProduk)

                    GridHelper.ShowWarningNotice(TranslationModule.Translate("Pengaturan Panel disimpan"))
                End If
            End If
        Catch e As Exception
            XtraMessageBox.Show("Kesalahan Simpan Pengaturan Panel: " & e.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' False shows the waiting page with a product count of ContentPanel.Controls.Count minus 1;
    ''' for example, 13 controls give 12. True returns to the main page and disposes all tiles.
    ''' </summary>
    Private Sub SetResultsPageVisible(value As Boolean)
        Try
            If value = False Then
                SecondTabPage.PageVisible = True
                SecondTabPage.Text = TranslationModule.Translate("Mohon Tunggu...") & " Jumlah Produk : " & (ContentPanel.Controls.Count - 1).ToString
                MainTabs.SelectedTabPage = SecondTabPage
            Else
                MainTabs.SelectedTabPage = MainTabPage
                SecondTabPage.PageVisible = False

                ContentPanel.SuspendLayout()
                ' Disposing a control removes it from its parent's collection, so always taking
                ' index 0 eventually empties the collection and ends the loop.
                Do While ContentPanel.Controls.Count > 0
                    ContentPanel.Controls(0).Dispose()
                Loop
                ContentPanel.Controls.Clear()
                ContentPanel.ResumeLayout()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens a note editor seeded with the current PrimaryRecord's Notes. A Nothing PrimaryRecord
    ''' throws, and the empty Catch hides it.
    ''' </summary>
    Private Sub OpenNewWindow()
        Try

            Dim fnB = New TextEntryForm(TranslationModule.Translate("Catatan Pesanan"), Nothing, 1, ProcessingState.PrimaryRecord.Notes, Nothing, Nothing)

            Me.AddOwnedForm(fnB)
            fnB.Show()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes Nothing for both optional arguments of OpenRepositoryLookUp.
    ''' </summary>
    Private Sub RefreshLookups()
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub

End Class
