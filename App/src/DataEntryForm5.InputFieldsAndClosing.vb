' Declares the form's editor, label, button and bar item fields and handles its close sequence.
' When closing begins, HasUnsavedChanges checks a dirty flag, the row states of two grid views and
' the pending deleted and detail collections. OnFormClosing then asks whether to save, and cancels
' the close when the user cancels or validation fails. Once the form is closed, OnFormClosed
' stores the window bounds, refreshes any search lookup editor and repository, and clears the
' form's registration. SetControlsEnabled toggles one group of controls together, and
' ApplyRestrictions hides a set of fields unless a feature check passes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets each of these controls be used in the Handles clauses of the class's event
    ''' handlers.
    ''' </summary>
    Friend WithEvents TextInput1 As TextEdit
    Friend WithEvents CaptionLabel1 As LabelControl
    Friend WithEvents ActionItem1 As BarButtonItem
    Friend WithEvents CaptionLabel2 As LabelControl
    Friend WithEvents TextInput2 As TextEdit
    Friend WithEvents ChoiceEdit1 As LookUpEdit
    Friend WithEvents CommandButton1 As SimpleButton
    Friend WithEvents CaptionLabel3 As LabelControl
    Friend WithEvents ChoiceEdit2 As LookUpEdit
    Friend WithEvents CommandButton2 As SimpleButton
    Friend WithEvents CaptionLabel4 As LabelControl
    Friend WithEvents ChoiceEdit3 As LookUpEdit
    Friend WithEvents CommandButton3 As SimpleButton
    Friend WithEvents CaptionLabel5 As LabelControl
    Friend WithEvents DateInput1 As DateEdit
    Friend WithEvents CaptionLabel6 As LabelControl
    Friend WithEvents DateInput2 As DateEdit
    Friend WithEvents CaptionLabel7 As LabelControl
    Friend WithEvents CommandButton4 As SimpleButton
    Friend WithEvents CommandButton5 As SimpleButton
    Friend WithEvents CommandButton6 As SimpleButton
    Friend WithEvents ActionItem2 As BarButtonItem
    Friend WithEvents OptionCheck1 As CheckEdit
    Friend WithEvents CaptionLabel8 As LabelControl
    Friend WithEvents ChoiceEdit4 As LookUpEdit
    Friend WithEvents OptionCheck2 As CheckEdit
    Friend WithEvents TextInput3 As TextEdit
    Friend WithEvents OptionCheck3 As CheckEdit
    Friend WithEvents TextInput4 As TextEdit
    Friend WithEvents CaptionLabel10 As LabelControl
    Friend WithEvents CommandButton7 As SimpleButton
    Friend WithEvents CommandButton8 As SimpleButton
    Friend WithEvents CaptionLabel11 As LabelControl
    Friend WithEvents TextInput5 As TextEdit
    Friend WithEvents ActionItem3 As BarButtonItem
    Friend WithEvents CaptionLabel12 As LabelControl
    Friend WithEvents CaptionLabel13 As LabelControl
    Friend WithEvents TextInput6 As TextEdit

#Region "Thu hep chuong trinh"
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Bounds are saved first so they are recorded even if a later step throws, since the
            ' Try block stops at the first exception.
            FormLauncher.SaveFormBounds(Me)
            If _searchEditor IsNot Nothing Then GridHelper.RefreshSearchLookUpValue(_searchEditor)
            If _searchItemRepository IsNot Nothing Then GridHelper.InitSearchLookUpRepository(_searchItemRepository)

            ' Passing Nothing clears this instance from the registry, after the search lookups
            ' have been refreshed.
            ServiceRegistry.SetDataEntryForm5(Nothing)
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Returns True at the first sign of change. If any step throws, control leaves the Try and the
    ''' function yields False, its default value.
    ''' </summary>
    Private Function HasUnsavedChanges() As Boolean
        Try
            If _isDirty Then
                Return True
            End If


            For i As Integer = 0 To ItemsView.DataRowCount - 1
                ' The shared _currentRow field is reused here, so after this check it holds the
                ' last row examined.
                _currentRow = ItemsView.GetDataRow(i)
                If _currentRow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next

            ' Removed rows are counted through DeletedIds, because the loop above only visits
            ' rows the view still holds.
            If DeletedIds.Count > 0 Then Return True

            For j As Integer = 0 To SummaryView.DataRowCount - 1
                _currentRow = SummaryView.GetDataRow(j)
                If _currentRow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next

            ' Any entries in DetailRowLabels also count as pending work, even when both views are
            ' unchanged.
            If DetailRowLabels.Count > 0 Then Return True
            Return False

        Catch
        End Try
    End Function


    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' The close goes ahead with no prompt when this flag is set or when the form failed to
            ' load.
            If _closeWithoutPrompt Then Return
            If LoadFailed Then Return
            If HasUnsavedChanges() Then

                ' Message text and caption come from numbered translations. Button2 (No) is the
                ' default, so pressing Enter closes without saving. Yes with failing input cancels
                ' the close, Yes with valid input saves and closes, and Cancel keeps the form
                ' open.
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(313), TranslationModule.Translate(314), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    If ValidateInputs() = False Then
                        e.Cancel = True
                        Return
                    End If
                    ' Nothing is passed as both sender and event args, so the save handler is
                    ' called directly rather than through a control event.
                    SaveCurrentRecord(Nothing, Nothing)
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The three controls always share one enabled state.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        GetLookUpField4.Enabled = enabled
        GetActionButton6.Enabled = enabled
        GetCaptionLabel8.Enabled = enabled
    End Sub


    Private Sub ApplyRestrictions()
        Try
            ' Every field stays visible when the feature check passes. Otherwise each label and
            ' editor listed below is hidden.
            If MainMenuHelper.IsFeatureAllowed(211, 315) Then Return
            NinthLabel.Visible = False
            SeventhTextEdit.Visible = False
            CodeLabel.Visible = False
            CodeBox.Visible = False
            EighthLabel.Visible = False
            SixthTextEdit.Visible = False
            NameLabel.Visible = False
            NameBox.Visible = False
            DateLabel.Visible = False
            DateBox.Visible = False
            AmountLabel.Visible = False
            AmountBox.Visible = False
            RemarkLabel.Visible = False
            RemarkBox.Visible = False
            GetCaptionLabel1.Visible = False
            NoteLabel.Visible = False
            NoteBox.Visible = False
            GetCaptionLabel2.Visible = False
            OptionalField1.Visible = False
            OptionalField2.Visible = False
            _label9.Visible = False
            _textEdit7.Visible = False
        Catch
        End Try
    End Sub


End Class
