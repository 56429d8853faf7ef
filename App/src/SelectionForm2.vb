''' <summary>
''' Shows a dialog that lists the rows of a caller-supplied query as check buttons in PageFlow and,
''' on confirm, can pass per-button totals to the main form. The constructor only stores layout,
''' color, query and mode values. The Load handler then fills the panel, checks every button and
''' updates the group caption. The select-all and clear buttons change every check state and refresh
''' that caption count. Confirm runs the save pass only when the mode is 1, then closes the form.
''' </summary>
Public Class SelectionForm2
    Private buttonWidth As Integer
    Private buttonHeight As Integer
    Private buttonFontSize As Integer
    Private saveMode As Integer
    Private fontName As String
    Private checkedColor As String
    Private uncheckedColor As String
    Private buttonBold As Boolean
    Private listQuery As String
    Private selectedId As Integer
    Private formTitle As String
    Private extraQuery As String
    Private panelId As Integer
    Private resultText As String
    ''' <summary>
    ''' Only stores settings and reads nothing from the database, so query must be set here for Load
    ''' to have rows to show. Mode defaults to 0, which makes confirm close without saving.
    ''' </summary>
    Public Sub New(ByVal panelNo As Integer, ByVal itemWidth As Integer, ByVal itemHeight As Integer, ByVal itemFontSize As Integer, ByVal itemBold As Boolean, ByVal itemFontName As String, ByVal itemCheckedColor As String, ByVal itemUncheckedColor As String, ByVal title As String, Optional ByVal query As String = "", Optional ByVal secondQuery As String = "", Optional ByVal mode As Integer = 0)
        MyBase.New()
        InitializeComponent()
        Me.panelId = panelNo
        Me.Text = title
        Me.formTitle = title
        Me.listQuery = query
        Me.extraQuery = secondQuery
        Me.saveMode = mode
        Me.buttonWidth = itemWidth
        Me.buttonHeight = itemHeight
        Me.buttonFontSize = itemFontSize
        Me.buttonBold = itemBold
        Me.fontName = itemFontName
        Me.checkedColor = itemCheckedColor
        Me.uncheckedColor = itemUncheckedColor
    End Sub

    Private Sub TorsavexEkleniyor(sender As Object, e As EventArgs) Handles Me.Load
        Try
            selectedId = 0
            TorsavexDoldur()
            ' Every button starts checked, so confirming without changes saves all rows. The
            ' caption is refreshed after this step so its count covers the full set.
            ProcessingState.SetAllChecked(PageFlow, True)
            TorsavexCerceveTxt()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(".: Uyarı :."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally, so the form's texts are translated even when loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub TorsavexCerceveTxt()
        ' The caption is the translated prompt followed by the number CountChecked returns in
        ' parentheses; with five buttons checked it ends in " -> (5)".
        PagesGroup.Text = TranslationModule.Translate("Windows Form Seçiniz") & " -> " & "(" & ProcessingState.CountChecked(PageFlow, True) & ")"
    End Sub

    Private Sub TorsavexDoldur()
        Try
            ' IsDirty picks which data-access layer runs listQuery. Both branches build identical
            ' buttons from the reader.
            If DataAccess.IsDirty = True Then
                Dim reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, listQuery, True)
                Try
                    If reader.HasRows Then
                        Do While reader.Read
                            ' Each row gives one button. Its amount text comes from FormatAmount
                            ' over columns caj and cai with the main form's PriceFormat, and both
                            ' colors come from PickLabel keyed on chm.
                            ProcessingState.AddCheckButton(PageFlow, ServiceRegistry.GetMainForm2().FormatAmount(CStr(reader("caj")), ServiceRegistry.GetMainForm2().PriceFormat, CDec(reader("cai"))), CStr(reader("cbd")), buttonWidth, buttonHeight, buttonFontSize, AddressOf Torsavex_Click, buttonBold, fontName, ServiceRegistry.GetMainForm2().PickLabel(CInt(reader("chm")), checkedColor), ServiceRegistry.GetMainForm2().PickLabel(CInt(reader("chm")), uncheckedColor), CStr(reader("ch13")), 7, Nothing)
                        Loop
                    End If
                Finally
                    ' Closing in Finally releases the reader even when a row conversion throws.
                    ' That exception then reaches the outer Catch and is shown in a message box.
                    reader.Close()
                    reader = Nothing
                End Try
            Else
                Dim reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, listQuery, True)
                Try
                    If reader.HasRows Then
                        Do While reader.Read
                            ProcessingState.AddCheckButton(PageFlow, ServiceRegistry.GetMainForm2().FormatAmount(CStr(reader("caj")), ServiceRegistry.GetMainForm2().PriceFormat, CDec(reader("cai"))), CStr(reader("cbd")), buttonWidth, buttonHeight, buttonFontSize, AddressOf Torsavex_Click, buttonBold, fontName, ServiceRegistry.GetMainForm2().PickLabel(CInt(reader("chm")), checkedColor), ServiceRegistry.GetMainForm2().PickLabel(CInt(reader("chm")), uncheckedColor), CStr(reader("ch13")), 7, Nothing)
                        Loop
                    End If
                Finally
                    reader.Close()
                    reader = Nothing
                End Try
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(".: Uyarı :."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub

    Private Sub Torsavex_Click(sender As Object, e As EventArgs)
        Try
            Dim s As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
            ' The sender's Tag must convert to an Integer. Any failure is swallowed silently, and
            ' the caption is then not refreshed.
            selectedId = CInt(s.Tag)
            TorsavexCerceveTxt()
        Catch

        End Try
    End Sub

    Private Sub TumPanelEkranlariKaydet()
        Try
            Dim avali1 As Decimal
            Dim ardiger1 As Decimal
            ' For each checked button, two sums are read for this panelId, filtered on the
            ' button's Tag, and one row holding both sums is added to the main form.
            For Each ctrl As DevExpress.XtraEditors.CheckButton In PageFlow.Controls
                If ctrl.Checked = True Then
                    ' The SQL text is kept in DataAccess.ControlTypeName before DataAccess2 runs
                    ' it, so that shared field still holds the last query afterwards.
                    DataAccess.ControlTypeName = "select sum(id_AliFiyat*2.2) from PanelEkran where PanelId=" & panelId.ToString & " and id_AliParaBirimi=" & CInt(ctrl.Tag) & ""
                    avali1 = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                    DataAccess.ControlTypeName = "select sum(id_ArdigerFiyat*1.9) from PanelEkran where PanelId=" & panelId.ToString & " and id_AliParaBirimi=" & CInt(ctrl.Tag) & ""
                    ardiger1 = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
                    ServiceRegistry.GetMainForm2().AddRow(CInt(ctrl.Tag), avali1, ardiger1)
                End If
            Next
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(".: Uyarı :."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub

    Private Sub btnIptal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelFormButton.Click
        Me.Close()
    End Sub

    Private Sub btnSec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' Other modes close without saving. Exceptions are not shown here because the save
            ' routine reports its own errors.
            Select Case saveMode
                Case 1
                    TumPanelEkranlariKaydet()
            End Select
        Catch
        Finally
            ' Restores the cursor and closes the form whether or not the save succeeded.
            Cursor = Cursors.Arrow
            Me.Close()
        End Try
    End Sub

    Private Sub SelectAllButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllButton.Click
        ProcessingState.SetAllChecked(PageFlow, True)
        TorsavexCerceveTxt()
    End Sub

    Private Sub TorsavexTemizle(ByVal sender As Object, ByVal e As EventArgs) Handles ClearAllButton.Click
        ' Unchecks every button and refreshes the caption so its count stays in step, as
        ' select-all does.
        ProcessingState.SetAllChecked(PageFlow, False)
        TorsavexCerceveTxt()
    End Sub

End Class
