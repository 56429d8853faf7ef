' Declares the table-layout, insert and view ribbon items, the preview browser, notes memo and
' buttons of the editor form, and handles its load, close and memo validation. On load the form
' restores its bounds, registers itself in ServiceRegistry, hides the rulers, and picks its
' starting text from a database query when status text is set, otherwise from the memo editor or
' the last saved text and then a grid cell. Each source that yields text goes to SetContent, and
' an empty one usually falls back to RefreshPreviews. On close the registration is cleared and the
' bounds are saved.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DocumentEditorForm
    Inherits XtraForm

    ''' <summary>
    ''' The WithEvents declarations are what let the Handles clauses below, such as the one on
    ''' notesMemo.Validated, bind to these controls.
    ''' </summary>
    Friend WithEvents deleteTableItem As DevExpress.XtraRichEdit.UI.DeleteTableItem
    Friend WithEvents insertTableRowAboveItem As DevExpress.XtraRichEdit.UI.InsertTableRowAboveItem
    Friend WithEvents insertTableRowBelowItem As DevExpress.XtraRichEdit.UI.InsertTableRowBelowItem
    Friend WithEvents insertTableColumnToLeftItem As DevExpress.XtraRichEdit.UI.InsertTableColumnToLeftItem
    Friend WithEvents insertTableColumnToRightItem As DevExpress.XtraRichEdit.UI.InsertTableColumnToRightItem
    Friend WithEvents mergeTableCellsItem As DevExpress.XtraRichEdit.UI.MergeTableCellsItem
    Friend WithEvents showSplitTableCellsForm As DevExpress.XtraRichEdit.UI.ShowSplitTableCellsForm
    Friend WithEvents splitTableItem As DevExpress.XtraRichEdit.UI.SplitTableItem
    Friend WithEvents toggleTableAutoFitItem As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitItem
    Friend WithEvents toggleTableAutoFitContentsItem As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitContentsItem
    Friend WithEvents toggleTableAutoFitWindowItem As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitWindowItem
    Friend WithEvents toggleTableFixedColumnWidthItem As DevExpress.XtraRichEdit.UI.ToggleTableFixedColumnWidthItem
    Friend WithEvents toggleTableCellsTopLeftAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopLeftAlignmentItem
    Friend WithEvents toggleTableCellsMiddleLeftAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleLeftAlignmentItem
    Friend WithEvents toggleTableCellsBottomLeftAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomLeftAlignmentItem
    Friend WithEvents toggleTableCellsTopCenterAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopCenterAlignmentItem
    Friend WithEvents toggleTableCellsMiddleCenterAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleCenterAlignmentItem
    Friend WithEvents toggleTableCellsBottomCenterAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomCenterAlignmentItem
    Friend WithEvents toggleTableCellsTopRightAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopRightAlignmentItem
    Friend WithEvents toggleTableCellsMiddleRightAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleRightAlignmentItem
    Friend WithEvents toggleTableCellsBottomRightAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomRightAlignmentItem
    Friend WithEvents showTableOptionsFormItem As DevExpress.XtraRichEdit.UI.ShowTableOptionsFormItem
    Friend WithEvents tableToolsRibbonPageCategory As DevExpress.XtraRichEdit.UI.TableToolsRibbonPageCategory
    Friend WithEvents tableDesignRibbonPage As DevExpress.XtraRichEdit.UI.TableDesignRibbonPage
    Friend WithEvents tableStyleOptionsRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableStyleOptionsRibbonPageGroup
    Friend WithEvents tableStylesRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableStylesRibbonPageGroup
    Friend WithEvents tableDrawBordersRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableDrawBordersRibbonPageGroup
    Friend WithEvents tableLayoutRibbonPage As DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage
    Friend WithEvents tableTableRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableTableRibbonPageGroup
    Friend WithEvents tableRowsAndColumnsRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableRowsAndColumnsRibbonPageGroup
    Friend WithEvents tableMergeRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup
    Friend WithEvents tableCellSizeRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup
    Friend WithEvents tableAlignmentRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup
    Friend WithEvents insertRibbonPage As DevExpress.XtraRichEdit.UI.InsertRibbonPage
    Friend WithEvents pagesRibbonPageGroup As DevExpress.XtraRichEdit.UI.PagesRibbonPageGroup
    Friend WithEvents tablesRibbonPageGroup As DevExpress.XtraRichEdit.UI.TablesRibbonPageGroup
    Friend WithEvents illustrationsRibbonPageGroup As DevExpress.XtraRichEdit.UI.IllustrationsRibbonPageGroup
    Friend WithEvents linksRibbonPageGroup As DevExpress.XtraRichEdit.UI.LinksRibbonPageGroup
    Friend WithEvents headerFooterRibbonPageGroup As DevExpress.XtraRichEdit.UI.HeaderFooterRibbonPageGroup
    Friend WithEvents textRibbonPageGroup As DevExpress.XtraRichEdit.UI.TextRibbonPageGroup
    Friend WithEvents symbolsRibbonPageGroup As DevExpress.XtraRichEdit.UI.SymbolsRibbonPageGroup
    Friend WithEvents viewRibbonPage As DevExpress.XtraRichEdit.UI.ViewRibbonPage
    Friend WithEvents documentViewsRibbonPageGroup As DevExpress.XtraRichEdit.UI.DocumentViewsRibbonPageGroup
    Friend WithEvents showRibbonPageGroup As DevExpress.XtraRichEdit.UI.ShowRibbonPageGroup
    Friend WithEvents zoomRibbonPageGroup As DevExpress.XtraRichEdit.UI.ZoomRibbonPageGroup
    Friend WithEvents ContentTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Any exception while closing is swallowed, so closing the window never fails. The DocumentEditorForm slot is
    ''' cleared first, so it stops pointing at this form even if saving the bounds throws.
    ''' </summary>
    Private Overloads Sub OnFormClosed(aa As Object, [as] As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ServiceRegistry.SetDocumentEditorForm(Nothing)

            ' This runs after the registry slot is cleared and pairs with RestoreFormBounds in
            ' OnFormLoad.
            FormLauncher.SaveFormBounds(Me)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Load steps run in order inside one Try, so a failure at any step skips the remaining content
    ''' loading but still reaches the Finally.
    ''' </summary>
    Private Sub OnFormLoad(aa As Object, [as] As System.EventArgs) Handles MyBase.Load
        Try

            ' Bounds are restored before the form registers itself or touches the editor.
            FormLauncher.RestoreFormBounds(Me, 1024, 768)
            ' Registers this form in the DocumentEditorForm slot while it is open. OnFormClosed clears it again.
            ServiceRegistry.SetDocumentEditorForm(Me)

            ' Both rulers are hidden, while the horizontal scrollbar is forced visible rather than
            ' left to the editor's default.
            documentEditor.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
            documentEditor.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
            documentEditor.Options.HorizontalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Visible

            ' In search mode, Submit and Cancel are disabled, Refresh is shown and the secondary
            ' form is opened with no sender or arguments; content loading below still runs
            ' afterwards.
            If Me._isSearchActive Then
                Me.SubmitButton.Enabled = False
                Me.CancelButton.Enabled = False
                Me.RefreshButton.Visible = True
                Me.OpenSecondaryForm(Nothing, Nothing)

            End If


            ' Starts empty so the Length test below is defined even when the query branch is
            ' skipped.
            Dim st As String = ""
            ' _statusText must not be Nothing here, because Length on Nothing throws, and that
            ' exception would end up in the timed alert below.
            If Me._statusText.Length > 0 Then
                ' The query text is joined from GetString2 fragments and four values: field name,
                ' status text and file filter each have every single quote doubled, so it's
                ' becomes it''s, while the key handle is appended through ToString unchanged.
                st = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143582640) & Replace(Me._fieldName, "'", "''") & CallerVerifier.GetString2(-1143582687) & Replace(Me._statusText, "'", "''") & CallerVerifier.GetString2(-1143582670) & Replace(Me._fileFilter, "'", "''") & CallerVerifier.GetString2(-1143582719) & Me._keyHandle.ToString & CallerVerifier.GetString2(-1144100262))
                ' An empty query result falls back to RefreshPreviews instead of loading empty
                ' content.
                If st.Length > 0 Then
                    Me.SetContent(st)
                Else
                    Me.RefreshPreviews(Nothing, Nothing)
                End If
            Else
                Dim stc As String = ""
                ' The memo editor is used only when there is no status text.
                If Not (Me._memoEdit Is Nothing) Then
                    stc = Me._memoEdit.Text
                    If stc.Length > 0 Then
                        Me.SetContent(stc)
                    Else
                        Me.RefreshPreviews(Nothing, Nothing)
                    End If
                Else

                    ' _lastSavedText is consulted only when there is no memo editor, and an empty
                    ' value here leaves the content unchanged with no refresh.
                    If Me._lastSavedText.Length > 0 Then
                        stc = Me._lastSavedText
                        If stc.Length > 0 Then
                            Me.SetContent(stc)
                        Else
                            Me.RefreshPreviews(Nothing, Nothing)
                        End If
                    End If
                End If
                ' The grid check runs after the memo or last-saved step, so its result wins: with
                ' memo text abc and cell text xyz, SetContent runs with abc and then with xyz, and
                ' an empty cell calls RefreshPreviews even after content was set.
                If Not (Me._gridView Is Nothing) Then

                    ' Reads the cell at _rowHandle in the column named _columnName, and
                    ' ToStringOrEmpty turns the value into a string for the Length check.
                    stc = AppHelper.ToStringOrEmpty(Me._gridView.GetRowCellValue(Me._rowHandle, Me._gridView.Columns(Me._columnName)))
                    If stc.Length > 0 Then
                        Me.SetContent(stc)
                    Else
                        Me.RefreshPreviews(Nothing, Nothing)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any load failure is shown as a timed alert carrying the exception message, with
            ' 10000 passed as the timing argument, so the form still opens.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Translation runs in Finally so labels are translated whether loading succeeded or
            ' failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Validated fires after the memo loses focus and passes validation, so the preview updates
    ''' only when editing is committed, not on each keystroke.
    ''' </summary>
    Private Sub OnMemoValidated(aa As Object, [as] As System.EventArgs) Handles notesMemo.Validated
        ' Assigning DocumentText makes the browser render the memo text as HTML, so any markup in
        ' the notes is displayed rather than shown literally.
        Me.PreviewBrowser.DocumentText = Me.notesMemo.Text

    End Sub

End Class
