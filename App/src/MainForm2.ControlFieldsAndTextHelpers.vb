' Part of MainForm2 that declares the form's designer controls as WithEvents fields, handles
' confirmation when the form closes, and supplies small text helpers. On closing, the handler
' checks the items grid and then any open primary record in ProcessingState, asking the user about
' each and running one SQL statement for the open record if confirmed. FormatAmount builds its
' text from TruncateText and form-level values (CountHeld, TextLength, ConnectionString,
' ExportPath), and caches the result in ServerName. PickLabel returns SearchField or SearchText
' only while IsDirtyE is set.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declaring these WithEvents lets Handles clauses in other parts of the class bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MainSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TopSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents BottomSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HeaderPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FooterPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SideSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SidePanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContentPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ActionPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DetailSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents DetailPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents FilterPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ListSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents FilterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Preview As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RowMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents AutoSaveTimer As System.Windows.Forms.Timer
    Friend WithEvents ModifiedLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Thumbnail As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' Shadows hides the inherited Form.Icon, so inside this class Icon means this PictureEdit, not
    ''' the window icon.
    ''' </summary>
    Friend Shadows WithEvents Icon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SerialEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Any exception is shown to the user and keeps the form open.
    ''' </summary>
    Private Sub ConfirmFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Choosing No or Cancel sets e.Cancel, but execution still goes on to the open-record
            ' check below.
            If ItemsGridView.DataRowCount > 0 Then
                If Not (XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1143061688), ItemsGridView.DataRowCount), CallerVerifier.GetString2(-1143061315), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                    e.Cancel = True
                End If
            End If
            ' Only a Yes answer goes further. No or Cancel leave the open record untouched and do
            ' not cancel the close.
            If ProcessingState.PrimaryRecord.HasOpenRecord Then
                If XtraMessageBox.Show(CallerVerifier.GetString2(-1143061398), CallerVerifier.GetString2(-1143061315), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' A zero RecordId shows an error and returns before any SQL runs. Closing is
                    ' cancelled here only if the grid prompt already cancelled it.
                    If ProcessingState.PrimaryRecord.RecordId = 0 Then
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1143061031), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return
                    End If
                    ' The list holds one statement, built by formatting RecordId into the
                    ' retrieved template.
                    Dim sqlList As New List(Of String)
                    sqlList.Add(String.Format(CallerVerifier.GetString2(-1143061144), ProcessingState.PrimaryRecord.RecordId))
                    ' ProcessIdRecord runs only when the script run returns True. A False result
                    ' neither reports nor cancels the close.
                    If DataAccess2.RunScriptsWithProgressAndSql(Me, sqlList, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                        SalesReports.ProcessIdRecord(ProcessingState.PrimaryRecord.ReportNo)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Cancel is set before the message is shown, so the form stays open even if showing
            ' the message fails.
            e.Cancel = True
            XtraMessageBox.Show(ex.Message, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Property TitleText As String

    ''' <summary>
    ''' If TextLength is zero, text is returned unchanged. Otherwise Strings.Left keeps the first
    ''' length characters and yields an empty string for Nothing. For example, ("abcdef", 3) gives
    ''' "abc".
    ''' </summary>
    Public Function TruncateText(text As String, length As Integer) As String
        Try
            If TextLength = 0 Then
                Return text
            End If
            Return Microsoft.VisualBasic.Strings.Left(text, length)
        Catch ex As Exception
            ' Strings.Left throws ArgumentException for a negative length, and that case ends up
            ' here as an empty string.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The index parameter is not used. Rounding uses QuantityPrecision with AwayFromZero. With
    ''' precision 2, an amount of 2.345 becomes "2.35" (formatted by the current culture), not the
    ''' banker's 2.34.
    ''' </summary>
    Public Function FormatAmount(text As String, index As Integer, amount As Decimal) As String
        Try
            ' CountHeld 1 puts the amount first (amount, ExportPath, ConnectionString, text).
            ' CountHeld 2 puts the text first (text, ConnectionString, amount, ExportPath). Any
            ' other value returns only the truncated text.
            If CountHeld = 1 Then
                ServerName = Math.Round(amount, CInt(FormLauncher.QuantityPrecision), MidpointRounding.AwayFromZero).ToString() & ExportPath & ConnectionString & TruncateText(text, TextLength)
            ElseIf CountHeld = 2 Then
                ServerName = TruncateText(text, TextLength) & ConnectionString & Math.Round(amount, CInt(FormLauncher.QuantityPrecision), MidpointRounding.AwayFromZero).ToString() & ExportPath
            Else
                ServerName = TruncateText(text, TextLength)
            End If
            ' The result is kept in ServerName as well as returned, so a later read of ServerName
            ' shows the last formatted value.
            Return ServerName
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Public Function PickLabel(mode As Integer, defaultText As String) As String
        Try
            ' When IsDirtyE is False, defaultText is returned whatever the mode.
            If Not IsDirtyE Then
                Return defaultText
            End If
            If mode = 1 Then
                Return SearchField
            End If
            If mode = 2 Then
                Return SearchText
            End If
            ' Modes other than 1 and 2 fall back to defaultText, as does any exception.
            Return defaultText
        Catch ex As Exception
            Return defaultText
        End Try
    End Function
End Class
