' Helpers for DevExpress WinForms editors and grids: colouring a text box by its sign, preparing
' search-lookup popups, converting HTML to PDF, exporting grid and pivot views to files, and
' applying column layouts from comma-separated strings. Each method is Shared and works only on
' the controls passed in. The two export methods pick a format, ask for a file name, write the
' file, log it through MainMenuHelper.WriteLog and then open it. Most methods catch their own
' exceptions, either showing a timed alert or swallowing them, so callers never see failures.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports System.IO

Partial Public NotInheritable Class GridHelper
    ''' <summary>
    ''' Colours the editor by the sign of its current value: negative values get MistyRose, zero and
    ''' positive values get LightBlue. A value that cannot be parsed as Decimal under the current
    ''' culture gets Color.Empty. A null EditValue becomes an empty string through Convert.ToString
    ''' and so takes that last path.
    ''' </summary>
    Public Shared Sub ShadeTextEditByValue(ByVal edit As DevExpress.XtraEditors.TextEdit)
        If edit Is Nothing Then Return
        Dim result As Decimal
        If Decimal.TryParse(Convert.ToString(edit.EditValue), result) Then
            If result < 0 Then
                edit.Properties.Appearance.BackColor = Color.MistyRose
            ElseIf result >= 0 Then
                edit.Properties.Appearance.BackColor = Color.LightBlue
            End If
            edit.Properties.Appearance.Options.UseBackColor = True
        Else
            edit.Properties.Appearance.BackColor = Color.Empty
            edit.Properties.Appearance.Options.UseBackColor = True
        End If
    End Sub

    ''' <summary>
    ''' PopulateViewColumns must run first, because it builds the popup view's columns from the data
    ''' source; before it the Columns collection can be empty and the hide and best-fit steps would
    ''' do nothing. The first generated column is hidden, the auto-filter row is shown for
    ''' searching, and BestFitResizePopup lets the popup grow to the fitted column widths.
    ''' </summary>
    Public Shared Sub ConfigureSearchLookUp(ByVal edit As DevExpress.XtraEditors.SearchLookUpEdit)
        Dim SearchLookUpEdit1View As RepositoryItemSearchLookUpEdit =
            edit.Properties
        SearchLookUpEdit1View.PopulateViewColumns()
        If SearchLookUpEdit1View.View.Columns.Count > 0 Then
            SearchLookUpEdit1View.View.Columns(0).Visible = False
        End If
        SearchLookUpEdit1View.View.OptionsView.ShowAutoFilterRow = True
        SearchLookUpEdit1View.BestFitMode =
            DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        SearchLookUpEdit1View.View.BestFitColumns()
        SearchLookUpEdit1View = Nothing
    End Sub

    ''' <summary>
    ''' The HTML string is encoded as UTF-8 and loaded from a memory stream that is disposed right
    ''' after LoadDocument. The export then writes from the server's loaded document, so the stream
    ''' does not need to stay open. Any failure in loading or exporting is reported as a ten-second
    ''' alert instead of being thrown.
    ''' </summary>
    Public Shared Sub SaveHtmlAsPdf(ByVal htmlText As String, ByVal pdfPath As String)
        Try
            ' Error handling: If an error occurs, display an error message.  
            ' Create an instance of RichEditDocumentServer.  
            Using server As RichEditDocumentServer = New RichEditDocumentServer()
                ' Convert HTML text from String to a Byte array.  
                Dim byteArray As [Byte]() = System.Text.Encoding.UTF8.GetBytes(htmlText)

                ' Create a stream instance based on the HTML text Byte array.  
                Using strm As MemoryStream = New MemoryStream(byteArray)

                    ' Load a document. Specify the required document format.  
                    server.LoadDocument(strm, DocumentFormat.Html)
                End Using

                ' Export a loaded document to the PDF document format with default export options.  
                server.ExportToPdf(pdfPath)
                ShowErrorAlert("Document saved to : " & pdfPath, "5000")
            End Using
        Catch ex As Exception
            ShowTimedAlert("ERROR : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Exactly one branch runs, chosen by comparing exportFormat with TranslationModule.Translate
    ''' of Pdf, Rtf, Txt, Xls or Xlsx, or with the literal strings Html, Csv and Mht. An unmatched
    ''' format leaves filename empty, so nothing is written or opened. In every branch, an empty
    ''' name from the save dialog skips both the export and the log entry.
    ''' </summary>
    Public Shared Sub ExportGridView(ByVal grid As GridControl, ByVal view As GridView, ByVal exportFormat As String, ByVal useLink As Boolean,
                     ByVal useXlsxOptions As Boolean)
        Try
            If view Is Nothing Then Return
            Dim filename As String = String.Empty
            If exportFormat = TranslationModule.Translate("Pdf") Then
                filename = AppHelper.ShowSaveFileDialog("pdf files (*.pdf)|*.pdf", String.Empty)
                ' With useLink the whole GridControl is printed through a PrintingSystem link in
                ' landscape. Without it, only the view's own PDF export is used.
                If useLink And filename.Length > 0 Then
                    Using ps As PrintingSystem = New PrintingSystem,
                            printableComponentLink1 As PrintableComponentLink = New PrintableComponentLink(ps)

                        printableComponentLink1.Component = grid
                        printableComponentLink1.Landscape = True

                        ' CreateDocument must build the pages before ExportToPdf, or the printing
                        ' system would have no document to export.
                        printableComponentLink1.CreateDocument(printableComponentLink1.PrintingSystem)
                        ' Export the document to a Pdf file
                        printableComponentLink1.PrintingSystem.ExportToPdf(filename)
                    End Using
                    ' The log text joins "Grid" and the parent's Text with no space, so a parent
                    ' titled Orders logs as "GridOrders >>> Export to: " followed by the path.
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                ElseIf filename.Length > 0 Then
                    view.ExportToPdf(filename)
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Rtf") Then
                filename = AppHelper.ShowSaveFileDialog("rtf files (*.rtf)|*.rtf", String.Empty)
                If filename.Length > 0 Then
                    view.ExportToRtf(filename)
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Txt") Then
                filename = AppHelper.ShowSaveFileDialog("text files (*.txt)|*.txt", String.Empty)
                If filename.Length > 0 Then
                    view.ExportToText(filename)
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Xls") Then
                filename = AppHelper.ShowSaveFileDialog("xls files (*.xls)|*.xls", String.Empty)
                If filename.Length > 0 Then
                    ' useXlsxOptions selects a WYSIWYG export, which follows the on-screen layout.
                    ' Print styles are turned off on the view before exporting, and that setting
                    ' stays on the view after this method returns.
                    If useXlsxOptions Then
                        Dim et As DevExpress.Export.ExportType = DevExpress.Export.ExportType.WYSIWYG
                        Dim exoptions As New DevExpress.XtraPrinting.XlsExportOptionsEx With {
                            .ExportType = et
                        }
                        view.OptionsPrint.UsePrintStyles = False 'https://supportcenter.devexpress.com/ticket/details/a4383/a-cell-with-a-white-background-color-remains-selected-after-a-grid-is-exported-to-xls-x
                        view.ExportToXls(filename, exoptions)
                    Else
                        view.ExportToXls(filename)
                    End If
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Xlsx") Then
                filename = AppHelper.ShowSaveFileDialog("xlsx files (*.xlsx)|*.xlsx", String.Empty)
                If filename.Length > 0 Then
                    If useXlsxOptions Then
                        Dim et As DevExpress.Export.ExportType = DevExpress.Export.ExportType.WYSIWYG
                        Dim exoptions As New DevExpress.XtraPrinting.XlsxExportOptionsEx With {
                            .ExportType = et
                        }
                        view.OptionsPrint.UsePrintStyles = False 'https://supportcenter.devexpress.com/ticket/details/a4383/a-cell-with-a-white-background-color-remains-selected-after-a-grid-is-exported-to-xls-x
                        view.ExportToXlsx(filename, exoptions)
                    Else
                        view.ExportToXlsx(filename)
                    End If
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = "Html" Then
                filename = AppHelper.ShowSaveFileDialog("html files (*.html)|*.html", String.Empty)
                If filename.Length > 0 Then
                    view.ExportToHtml(filename)
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = "Csv" Then
                filename = AppHelper.ShowSaveFileDialog("csv files (*.csv)|*.csv", String.Empty)
                If filename.Length > 0 Then
                    view.ExportToCsv(filename)
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = "Mht" Then
                filename = AppHelper.ShowSaveFileDialog("mht files (*.mht)|*.mht", String.Empty)
                If filename.Length > 0 Then
                    view.ExportToMht(filename)
                    MainMenuHelper.WriteLog(10, "Grid" & grid.Parent.Text & " >>> Export to: " & filename)
                End If
            End If
            ' Only a non-empty name reaches here. Process.Start opens the exported file with the
            ' program registered for its extension, and a failure there is shown as a timed alert
            ' like any export error.
            If filename.Length > 0 Then Process.Start(filename)
        Catch ex As Exception
            ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same format dispatch as ExportGridView, but for a pivot grid. It has no Csv
    ''' branch and no WYSIWYG Excel options. The log text starts with "Pivot" and uses the pivot
    ''' control's own Text.
    ''' </summary>
    Public Shared Sub ExportPivotGrid(ByVal pivotGrid As DevExpress.XtraPivotGrid.PivotGridControl,
                     ByVal exportFormat As String, ByVal useLink As Boolean)
        Try
            If pivotGrid Is Nothing Then Return
            Dim filename As String = String.Empty
            If exportFormat = TranslationModule.Translate("Pdf") Then
                filename = AppHelper.ShowSaveFileDialog("pdf files (*.pdf)|*.pdf", String.Empty)
                ' The link path prints the pivot control itself in landscape. The direct path uses
                ' the pivot control's built-in PDF export.
                If useLink And filename.Length > 0 Then
                    Using ps As PrintingSystem = New PrintingSystem,
                            printableComponentLink1 As PrintableComponentLink = New PrintableComponentLink(ps)

                        printableComponentLink1.Component = pivotGrid
                        printableComponentLink1.Landscape = True

                        printableComponentLink1.CreateDocument(printableComponentLink1.PrintingSystem)
                        ' Export the document to a Pdf file
                        printableComponentLink1.PrintingSystem.ExportToPdf(filename)
                    End Using
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                ElseIf filename.Length > 0 Then
                    pivotGrid.ExportToPdf(filename)
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Rtf") Then
                filename = AppHelper.ShowSaveFileDialog("rtf files (*.rtf)|*.rtf", String.Empty)
                If filename.Length > 0 Then
                    pivotGrid.ExportToRtf(filename)
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Txt") Then
                filename = AppHelper.ShowSaveFileDialog("text files (*.txt)|*.txt", String.Empty)
                If filename.Length > 0 Then
                    pivotGrid.ExportToText(filename)
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Xls") Then
                filename = AppHelper.ShowSaveFileDialog("xls files (*.xls)|*.xls", String.Empty)
                If filename.Length > 0 Then
                    pivotGrid.ExportToXls(filename)
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = TranslationModule.Translate("Xlsx") Then
                filename = AppHelper.ShowSaveFileDialog("xlsx files (*.xlsx)|*.xlsx", String.Empty)
                If filename.Length > 0 Then
                    pivotGrid.ExportToXlsx(filename)
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = "Html" Then
                filename = AppHelper.ShowSaveFileDialog("html files (*.html)|*.html", String.Empty)
                If filename.Length > 0 Then
                    pivotGrid.ExportToHtml(filename)
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                End If
            ElseIf exportFormat = "Mht" Then
                filename = AppHelper.ShowSaveFileDialog("mht files (*.mht)|*.mht", String.Empty)
                If filename.Length > 0 Then
                    pivotGrid.ExportToMht(filename)
                    MainMenuHelper.WriteLog(10, "Pivot" & pivotGrid.Text & " >>> Export to: " & filename)
                End If
            End If
            If filename.Length > 0 Then Process.Start(filename)
        Catch ex As Exception
            ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A non-empty filePath is used as given, with no dialog. An empty one asks the user, and
    ''' cancelling returns without exporting. The export goes through view.GridControl, so the
    ''' control's main view is what gets written. A null filePath fails on Length and is reported
    ''' through the alert.
    ''' </summary>
    Public Shared Sub ExportGridToCsv(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView,
                     ByVal filePath As String, ByVal openFile As Boolean)
        Try
            Dim filename As String
            If filePath.Length > 0 Then
                filename = filePath
            Else
                filename = AppHelper.ShowSaveFileDialog("csv files (*.csv)|*.csv", String.Empty)
                If filename.Length = 0 Then Return
            End If
            view.GridControl.ExportToCsv(filename)
            ' openFile lets batch callers write a file without launching the associated program.
            If openFile Then
                Process.Start(filename)
            End If
        Catch ex As Exception
            ShowTimedAlert("ERROR : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses ExportGridView with useLink off and WYSIWYG options on. Only a GridView main view is
    ''' exported; any other view type returns silently. The literal "Xlsx" matches the Xlsx branch
    ''' only when TranslationModule.Translate("Xlsx") returns that same text. Every exception here
    ''' is swallowed without an alert.
    ''' </summary>
    Public Shared Sub ExportGridToExcel(ByVal grid As DevExpress.XtraGrid.GridControl)
        Try
            Dim view As GridView =
                    TryCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            ExportGridView(grid, view, "Xlsx", False, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each comma-separated entry applies to the column at the same position. An entry is a width,
    ''' "x" to hide the column, or width;format to set a display format as well. For example,
    ''' "x,120;Nominal,80" hides column 0, sets column 1 to width 120 with the numeric format
    ''' Nominal aligned right, and sets column 2 to width 80. The widths sum to 200, so resizeForm
    ''' makes the form 300 wide.
    ''' </summary>
    Public Shared Sub ApplyColumnWidths(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal view As GridView,
                     ByVal targetForm As Form, ByVal widthList As String, ByVal resizeForm As Boolean,
                     ByVal centerForm As Boolean)
        Try
            Dim n As Integer
            Dim c As Int16 = 0
            If widthList.Length = 0 Then Return
            Dim kolom() As String = widthList.Split(",")
            Dim ItemList As List(Of String)
            If kolom.Length = 0 Then Return
            Dim totKolom As Integer = view.Columns.Count
            For n = 0 To kolom.Length - 1
                ' Everything after the first semicolon is taken as the format string, and the text
                ' before it replaces the entry so the width can be parsed below.
                If kolom(n).Contains(";") Then
                    Dim strm As Int16 = kolom(n).IndexOf(";")
                    Dim formatstr As String = kolom(n).Substring(strm + 1, kolom(n).ToString.Length - strm - 1)
                    kolom(n) = kolom(n).Substring(0, strm)
                    ' The raw format string is set on every entry that has one. Unlisted formats
                    ' keep it with the column's existing FormatType, while the branches below also
                    ' change the type and alignment.
                    view.Columns(n).DisplayFormat.FormatString = formatstr
                    ItemList = New List(Of String)
                    ItemList.Add("NUmber")
                    ItemList.Add("Format")
                    ItemList.Add("Kurs")
                    ItemList.Add("Nominal")
                    ItemList.Add("Tarif")
                    ItemList.Add("Angka")
                    ItemList.Add("BulanAngka")
                    ItemList.Add("Bulan")
                    ItemList.Add("MataUang")
                    ItemList.Add("RP")
                    ItemList.Add("USD")
                    ItemList.Add("Persen")
                    ' Listed names are treated as numeric formats and right-aligned. The
                    ' comparison is case-sensitive and exact.
                    If ItemList.Contains(formatstr) Then
                        view.Columns(n).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        view.Columns(n).DisplayFormat.FormatString = formatstr
                        view.Columns(n).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                        'https://supportcenter.devexpress.com/ticket/details/t951/displayformat-with-groupsummaries
                    ElseIf formatstr = "dd-MM-yyyy" Then
                        view.Columns(n).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                        view.Columns(n).DisplayFormat.FormatString = "d-M-y"
                        view.Columns(n).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                    ElseIf formatstr = "yyyy-MM-dd" Then
                        view.Columns(n).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                        view.Columns(n).DisplayFormat.FormatString = "y-M-d"
                        view.Columns(n).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                    ElseIf formatstr = "MM-yyyy" Then
                        view.Columns(n).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                        view.Columns(n).DisplayFormat.FormatString = "M-y"
                        view.Columns(n).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                    End If
                End If
                ' Hidden columns add nothing to c, so the form width counts only visible widths.
                ' An entry that is not "x" and not an integer throws, which stops the loop and
                ' skips the resize.
                If kolom(n) = "x" Then
                    view.Columns(n).Visible = False
                Else
                    view.Columns(n).Width = Convert.ToInt32(kolom(n))
                    c += Convert.ToInt32(kolom(n))
                End If
            Next
            If resizeForm Then
                targetForm.Size = New Size(c + 100, targetForm.Height)
            End If
        Catch
        Finally
            ' The Finally block runs on the early Returns too, so centerForm takes effect even for
            ' an empty width list.
            If centerForm Then targetForm.StartPosition = FormStartPosition.CenterScreen
        End Try
    End Sub

    ''' <summary>
    ''' The column is found by field name. An unknown name causes an error that is shown as a
    ''' ten-second alert, and no format is applied.
    ''' </summary>
    Public Shared Sub SetColumnNumberFormat(ByVal view As GridView, fieldName As String, formatString As String)
        Try
            view.Columns(fieldName).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            view.Columns(fieldName).DisplayFormat.FormatString = formatString
            view.Columns(fieldName).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        Catch ex As Exception
            ShowTimedAlert("Format error : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each comma-separated entry is a column index, not a field name; for example "0,2" pins the
    ''' first and third columns to the left edge. The fixedbg setting is read once, and when it is
    ''' true each pinned column also gets the colour named by the fixedbgColorName setting, with
    ''' AliceBlue as the default.
    ''' </summary>
    Public Shared Sub FixColumns(ByVal grid As DevExpress.XtraGrid.GridControl,
                     ByVal view As GridView, ByVal fixedColumns As String)
        Try
            If fixedColumns.Length = 0 Then Return
            Dim n As Integer
            Dim fixedbg As Boolean = CBool(DataAccess.SettingsKey.GetValue("fixedbg", False))
            Dim kolom() As String = fixedColumns.Split(",")
            For n = 0 To kolom.Length - 1
                ' An index that is not an integer, or is out of range, throws and stops the loop.
                ' Columns pinned before it stay pinned, and the error is swallowed.
                view.Columns(Convert.ToInt32(kolom(n))).Fixed = FixedStyle.Left
                If fixedbg Then
                    view.Columns(Convert.ToInt32(kolom(n))).AppearanceCell.BackColor = Color.FromName(DataAccess.SettingsKey.GetValue("fixedbgColorName", "AliceBlue"))
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets every column's visibility to the same value. A GroupIndex of -1 removes a column from
    ''' grouping, so ungroup flattens any grouped layout.
    ''' </summary>
    Public Shared Sub SetColumnsVisibility(ByVal view As GridView, ByVal visible As Boolean, ByVal ungroup As Boolean, ByVal notify As Boolean)
        Try
            For Each Column As GridColumn In view.Columns
                Column.Visible = visible
                If ungroup Then Column.GroupIndex = -1
            Next
            ' The notice is shown for 5000 ms and only when notify is set.
            If notify Then ShowErrorAlert(TranslationModule.Translate("Columns visible readjusted"), 5000)
        Catch
        End Try
    End Sub

    ' A view with fewer than two columns opens the editor with no column.
    Public Shared Sub ShowFilterEditorOnSecondColumn(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView)
        ' Passing a column makes the filter editor open with that column already chosen for its
        ' first condition.
        view.ShowFilterEditor(If(view.Columns.Count > 1, view.Columns(1), Nothing))
    End Sub

    ''' <summary>
    ''' Turns off adding, deleting and editing rows, then hides columns 0 through lastHiddenColumn
    ''' inclusive. For example, 1 hides the first two columns and -1 hides none. An index past the
    ''' last column throws after the earlier columns are already hidden, and the error is swallowed.
    ''' </summary>
    Public Shared Sub ConfigureReadOnlyGrid(ByVal view As GridView, ByVal lastHiddenColumn As Int16)
        Try
            view.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            view.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            view.OptionsBehavior.Editable = False
            For n As Integer = 0 To lastHiddenColumn
                view.Columns(n).Visible = False
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes each row's share of the source column's total into a new decimal column, added at
    ''' columnOrdinal through DataAccess.AddDecimalColumn. Shares are fractions, not multiplied by
    ''' 100. For example, values 1 and 2 total 3, so with decimals = 2 they become 0.33 and 0.67.
    ''' </summary>
    Public Shared Sub ComputeSharePercentages(ByVal table As DataTable, ByVal sourceColumn As String, ByVal targetColumn As String, ByVal columnOrdinal As Int32,
                     ByVal decimals As Integer)
        If table Is Nothing Then
            Throw New ArgumentNullException("dt")
        End If
        If table.Columns.Contains(sourceColumn) = False Then
            Throw New Exception("Missing column: " + sourceColumn)
        End If
        Call DataAccess.AddDecimalColumn(table, targetColumn, True, String.Empty, 0@, columnOrdinal)

        ' DBNull cells are skipped both when summing and when writing, so rows with no source
        ' value keep whatever value the new column gave them.
        Dim totalCol As Decimal = 0@
        For Each myRow As DataRow In table.Rows
            If IsDBNull(myRow.Item(sourceColumn)) = False Then
                totalCol += Convert.ToDecimal(myRow.Item(sourceColumn))
            End If
        Next

        ' A total of zero or less leaves every target cell unset, which avoids dividing by zero.
        If totalCol > 0@ Then
            For Each myRow In table.Rows
                ' MidpointRounding.AwayFromZero rounds exact halves up in size, so 0.125 with two
                ' decimals becomes 0.13 rather than the banker's 0.12.
                If IsDBNull(myRow.Item(sourceColumn)) = False Then myRow(targetColumn) = Math.Round(myRow(sourceColumn) / totalCol, decimals, MidpointRounding.AwayFromZero)
            Next
        End If

        ' AcceptChanges marks every row as unchanged, so the computed column is not reported as a
        ' pending edit.
        table.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Square brackets are removed from the field name, so "[Kode]" and "Kode" read the same
    ''' column. Focus moves one row down only when the focused row is not the last one. The
    ''' selection is reset to that row and scrolled into view, and the cell value is returned as an
    ''' Integer.
    ''' </summary>
    Public Shared Function MoveToNextRowValue(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView,
                          ByVal fieldName As String) As Integer
        Try
            fieldName = fieldName.Replace("[", "")
            fieldName = fieldName.Replace("]", "")
            If view.FocusedRowHandle < view.RowCount - 1 Then
                view.ClearSelection()
                view.FocusedRowHandle = view.FocusedRowHandle + 1
                view.SelectRow(view.FocusedRowHandle)
                view.MakeRowVisible(view.FocusedRowHandle)
                Return view.GetRowCellValue(view.FocusedRowHandle, fieldName)
            End If
            ' -1 is returned when already on the last row. It is also returned when the cell value
            ' cannot be converted to Integer, although in that case focus has already moved.
            Return -1
        Catch
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Mirrors MoveToNextRowValue, moving focus one row up. It returns -1 when the focused handle
    ''' is 0 or less, so nothing moves from the first row.
    ''' </summary>
    Public Shared Function MoveToPreviousRowValue(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal fieldName As String) As Integer
        Try
            fieldName = fieldName.Replace("[", "")
            fieldName = fieldName.Replace("]", "")
            If view.FocusedRowHandle > 0 Then
                view.ClearSelection()
                view.FocusedRowHandle = view.FocusedRowHandle - 1
                view.SelectRow(view.FocusedRowHandle)
                view.MakeRowVisible(view.FocusedRowHandle)
                Return view.GetRowCellValue(view.FocusedRowHandle, fieldName)
            End If
            Return -1
        Catch
            Return -1
        End Try
    End Function
End Class
