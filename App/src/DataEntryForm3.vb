' Declares the form's control fields and four helpers that work against them. ItemsGridKeyDown
' lets the user browse for a file into Txt_CurCustomerGridColSearchWindow, then stores that file's
' non-empty line count in Txt_LineCount. IsCodeLongEnough runs one scalar query and turns its
' count into a yes or no. FillEmptyBoxes and ValidateRequiredBoxes both walk the shared
' _requiredBoxes list in order: the first gives each blank box a default text, and the second
' checks each box's value against the number of columns ItemsView currently shows. Because of
' that, the validation result depends on which table was last bound to ItemsGrid by the import or
' XML-read handlers in the form's other partial file.
Partial Public NotInheritable Class DataEntryForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents CodeBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' NameBox, AddressBox, PhoneBox, EmailBox, NotesBox, TitleBox and CommentBox, like SearchBox
    ''' below, are also filled by LoadSettingsFromXml, each from its own element. If that element is
    ''' absent, the box keeps whatever it already held.
    ''' </summary>
    Friend WithEvents NameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommentBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The CSV import and ReadXmlFileClick rebind ItemsGrid, and WriteXmlFileClick casts its
    ''' DataSource to a DataTable. ValidateRequiredBoxes compares against ItemsView.Columns.Count,
    ''' so a box value accepted for one loaded file can fail after a narrower file is loaded.
    ''' </summary>
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HistoryTab As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' This grid is separate from ItemsGrid: ResetViewClick rebinds it and ExportGridToFileClick
    ''' exports HistoryView, and neither touches the import grid.
    ''' </summary>
    Friend WithEvents HistoryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents HistoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridMenu As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ExportSeparator As ToolStripSeparator
    Friend WithEvents PrintMenuItem As ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As ToolStripMenuItem
    Friend WithEvents PrintSeparator As ToolStripSeparator
    Friend WithEvents CopyMenuItem As ToolStripMenuItem
    Friend WithEvents PasteMenuItem As ToolStripMenuItem
    Friend WithEvents RowMenu As ContextMenuStrip
    Friend WithEvents DeleteRowMenuItem As ToolStripMenuItem
    Friend WithEvents RowSeparator As ToolStripSeparator
    Friend WithEvents EditMenuItem As ToolStripMenuItem
    Friend WithEvents ViewMenuItem As ToolStripMenuItem
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label106 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton82 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog5 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label45_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1_6_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateTimePicker1_4 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit4_5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumericUpDown9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumericUpDown33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1_52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Read by FillEmptyBoxes and ValidateRequiredBoxes in list order, and each entry is treated as
    ''' a TextEdit. While the field is Nothing, FillEmptyBoxes silently does nothing, and
    ''' ValidateRequiredBoxes shows its general error message and returns False.
    ''' </summary>
    Private _requiredBoxes As List(Of System.Windows.Forms.Control)

    ''' <summary>
    ''' Ignores both sender and e. Browsing starts from the path already in the box, so an exception
    ''' during browsing leaves that path unchanged before it is recounted.
    ''' </summary>
    Private Sub ItemsGridKeyDown(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The inner Try swallows browse errors, and the outer Try exists only to carry the
            ' Finally that recounts lines.
            Try
                Txt_CurCustomerGridColSearchWindow.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1143322373), Txt_CurCustomerGridColSearchWindow.Text,
                                                               False, TranslationModule.Translate(CallerVerifier.GetString2(-1144129747)), String.Empty)
            Catch ex As Exception
            End Try
        Finally
            ' The Finally recounts even when browsing throws or is cancelled, so the line count
            ' always matches the path left in the box.
            Txt_LineCount.EditValue = AppHelper.CountNonEmptyLines(Txt_CurCustomerGridColSearchWindow.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Has three outcomes: True for a count of 10 or more, False for any count up to 9 (for example
    ''' 9 gives False and 10 gives True), and True when anything throws.
    ''' </summary>
    Private Function IsCodeLongEnough() As Boolean
        Dim Nums As Integer

        ' The Try covers both the assignment to BaseUrl and the query, so a failure in either one
        ' ends in the Catch.
        Try
            ' This overwrites the shared DataAccess.BaseUrl before the query, and the value stays
            ' changed after the call returns.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1143510494)
            ' The text passed to the query is read back from the shared BaseUrl field just
            ' assigned, not from a local value.
            Nums = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
            ' The option is allowed only at 10 or more stored records.
            If Nums >= 10 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure while querying counts as passing, so an error never blocks the option.
            Return True
        End Try
    End Function
    ''' <summary>
    ''' A box counts as empty only when its Text equals String.Empty. A box holding only spaces is
    ''' left as it is.
    ''' </summary>
    Private Sub FillEmptyBoxes()
        Dim TextEdit As DevExpress.XtraEditors.TextEdit
        Try
            For I As Integer = 0 To _requiredBoxes.Count - 1
                ' A control in the list that is not a TextEdit throws here. The outer Catch then
                ' silently skips all remaining boxes.
                TextEdit = _requiredBoxes(I)
                ' Only empty boxes get the default. Text the user typed is never overwritten.
                If TextEdit.Text = String.Empty Then
                    ' Every filled box gets the same default string, so after a full pass no box
                    ' in the list has empty Text.
                    TextEdit.Text = CallerVerifier.GetString2(-1144099316)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every box either contains the marker text or holds a value no greater
    ''' than the current column count. Zero and negative values pass, because only the upper bound
    ''' is compared.
    ''' </summary>
    Private Function ValidateRequiredBoxes() As Boolean
        Dim TextEdit As DevExpress.XtraEditors.TextEdit
        Try
            For I As Integer = 0 To _requiredBoxes.Count - 1
                TextEdit = _requiredBoxes(I)
                ' The inner Try handles each box on its own, so a bad value produces a message
                ' naming that box instead of falling through to the general message in the outer
                ' Catch.
                Try
                    ' Boxes whose text contains this marker skip the column-range check entirely.
                    If Not TextEdit.Text.Contains(CallerVerifier.GetString2(-1144066343)) Then
                        ' The comparison is late-bound on EditValue, and it rejects only values
                        ' greater than the column count. With 5 columns, 5 passes and 6 fails. A
                        ' non-numeric value throws and is handled by the inner Catch.
                        If TextEdit.EditValue > ItemsView.Columns.Count Then
                            ' The box's own text is placed into the translated template with
                            ' String.Format, so the user sees the value that failed.
                            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143512495)), TextEdit.Text),
                                                       TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                       MessageBoxButtons.OK,
                               MessageBoxIcon.Error)
                            ' Focus moves to the failing box so it can be corrected, and returning
                            ' here leaves every later box unchecked.
                            TextEdit.Select()
                            Return False
                        End If
                    End If
                Catch
                    ' A conversion or comparison failure gets the same message as an out-of-range
                    ' value. Focus moves to the box and validation stops at the first bad box.
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143512495)), TextEdit.Text),
                                               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                               MessageBoxButtons.OK,
                               MessageBoxIcon.Error)
                    TextEdit.Select()
                    Return False
                End Try
            Next
            ' Reached after every box has passed or been skipped by the marker. An empty list
            ' reaches this line straight away and returns True.
            Return True
        Catch ex As Exception
            ' No Return follows this message, so the function yields False.
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143512136))),
                                                       TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                       MessageBoxButtons.OK,
                               MessageBoxIcon.Error)
        End Try
    End Function

    ' The designer's component container, and the constructor that builds the form; no piece held them.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents fields in both partial files stay Nothing until they are assigned, so
    ''' InitializeComponent must run before any handler or helper in the form touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ' Controls the code uses that no piece declares.
    Friend WithEvents descriptionBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents descriptionColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stageColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents codeColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents locationLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents detailNameColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents categoryBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents categoryColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents barcodeBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents barcodeColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents emailColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents brandBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents brandColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents phoneColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents addressColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nameColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents modelBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents modelColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colorBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colorColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents unitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents commentColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents notesColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents titleColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stageBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents autoCodeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents locationColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents detailNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stageTypeColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents remarkBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents remarkColumnsBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents unitColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents codeDigitsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stageTypeBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents warehouseLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents detailCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents detailKeyBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZdtSrc As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents separatorBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents trimCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents currentValueBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZdtTnam As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents IZdtTname As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents IZbS11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoTelef1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Holds the path picked in ItemsGridKeyDown, and ItemsGridKeyDown also uses it as the starting
    ''' path for the next browse.
    ''' </summary>
    Friend WithEvents Txt_CurCustomerGridColSearchWindow As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KWCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZbS30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZChk56 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VCINT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IZChkB1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NeoApEmpre12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Padre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoTipoDoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tipodoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoNumDoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoNumDoc2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToTurn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Facebook As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDom0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApEmpre5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoTelef3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoCiudad12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoMunic12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoBarrio12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoCalle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoNume As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoTelef4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoAut As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ccrcd10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NeoNotasCliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApEmpre2_3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApEmpre2_4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApPais2_2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApEmpre2_11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApEmpre2_10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ApartadoAereo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TokAut As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cequen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Aublica As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApPais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApEmpre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoTecnEmpre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Biro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cinta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NeoApPais2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ccrcd09 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NeoTecnEmpre2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NeoApEmpre2 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' ItemsGridKeyDown overwrites it with the non-empty line count of the file named in
    ''' Txt_CurCustomerGridColSearchWindow every time that method runs, whether or not browsing
    ''' succeeded.
    ''' </summary>
    Friend WithEvents Txt_LineCount As DevExpress.XtraEditors.TextEdit
End Class
