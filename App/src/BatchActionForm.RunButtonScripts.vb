' Defines ten batch handlers, each of which turns every entry of _selectedFiles into one script
' string and runs the list through DataAccess2.RunScriptsWithProgressAndSql. Eight handlers first
' check one of four lookup editors with GridHelper.ValidateLookUpEdit and stop with an error box
' before asking anything if the check fails. The other two go straight to the Yes/No/Cancel
' question, where only Yes continues. Each script is made of fixed CallerVerifier.GetString2
' fragments joined around the item and, depending on the handler, a lookup's EditValue or a date
' and flag computed from the form. After running, each handler reloads the shared selection grid
' and reselects SourcePaths.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchActionForm
    Inherits XtraForm

    ''' <summary>
    ''' Builds each script from a date and a flag that are computed once before the loop and shared
    ''' by every item. Like every runner call in this file, it passes False as the sixth argument,
    ''' where the handlers in the rename file pass True.
    ''' </summary>
    Private Sub OnRunWithFilterClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim SqlKptString As String
                Dim i As Integer
                Dim lsData As New List(Of String)
                ' With 3 selected items each step adds a third, so the bar shows 100% once
                ' building ends, before the runner is called. The same bar is passed to the runner
                ' afterwards.
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                ' ToSqlDateTime converts the picker's display text. An empty result is replaced by
                ' a fixed fragment; otherwise the converted date is wrapped on both sides by the
                ' same fragment.
                SqlKptString = DatabaseHelper.ToSqlDateTime(_thirdDatePicker.Text)
                If SqlKptString = String.Empty Then
                    SqlKptString = CallerVerifier.GetString2(-1144224437)
                Else
                    SqlKptString = CallerVerifier.GetString2(-1144101247) & SqlKptString & CallerVerifier.GetString2(-1144101247)
                End If

                Dim cz_IsActive As String = String.Empty
                ' An EditValue of 0 or 1 picks one of two fragments. Any other value leaves the
                ' flag text empty, so the script gets nothing at that position.
                If _fourthLookUp.EditValue = 0 Then
                    cz_IsActive = CallerVerifier.GetString2(-1142939008)
                ElseIf _fourthLookUp.EditValue = 1 Then
                    cz_IsActive = CallerVerifier.GetString2(-1142939039)
                End If
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    ' DoEvents lets the bar repaint while the loop runs on the UI thread. It also
                    ' lets the form take input between items.
                    Application.DoEvents()
                    ' IIf evaluates both fragment calls and then returns one of them based on
                    ' DataAccess.IsLocalMode. The mode text, flag and date are the same for every
                    ' item; only the item changes.
                    lsData.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144066343) & cz_IsActive & CallerVerifier.GetString2(-1144506537) & SqlKptString & CallerVerifier.GetString2(-1144354543) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                ' An empty selection skips the runner, but the grid below is still reloaded.
                If lsData.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, lsData, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' The reload follows the same order as everywhere else: raise IsReloading,
                ' refresh, reselect SourcePaths, then lower the flag.
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            ' Exceptions from building, running or reloading land here. Only the message is shown
            ' through ShowTimedAlert, and nothing is rethrown to the caller.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the value chosen in _sixthLookUp to each selected item. The lookup's EditValue comes
    ''' first in the script, followed by the item, with fixed fragments around both.
    ''' </summary>
    Private Sub OnRunFromSourceClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Validation runs before the confirmation, so an invalid lookup never reaches the
            ' question. The error box offers only OK and then the method exits.
            If Not GridHelper.ValidateLookUpEdit(_sixthLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' Joining with & converts EditValue to text late-bound. Because DoEvents runs
                    ' between passes, a change made to the lookup during the loop would appear in
                    ' later scripts.
                    Data.Add(CallerVerifier.GetString2(-1142939060) & _sixthLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    ' An empty list skips this call, but the reload below still runs.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same _sixthLookUp as OnRunFromSourceClick but reverses the order: the item comes
    ''' before the lookup value, with its own fragments around both.
    ''' </summary>
    Private Sub OnRunWithPrefixClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(_sixthLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The item sits between the opening and middle fragments and the lookup value
                    ' sits before the closing fragment, which is the reverse of the value-first
                    ' handlers.
                    Data.Add(CallerVerifier.GetString2(-1142939076) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938678) & _sixthLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Value-first handler for _fifthLookUp. It shares its middle and closing fragments with
    ''' OnRunFromSourceClick and differs only in its opening fragment.
    ''' </summary>
    Private Sub OnRunFromTargetClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The check now targets _fifthLookUp, so a valid _sixthLookUp does not let this
            ' handler proceed.
            If Not GridHelper.ValidateLookUpEdit(_fifthLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' Script shape: opening fragment, lookup value, the shared middle fragment,
                    ' item, closing fragment.
                    Data.Add(CallerVerifier.GetString2(-1142938705) & _fifthLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Item-first counterpart for _fifthLookUp, in the same way that OnRunWithPrefixClick is for
    ''' _sixthLookUp. The fragments around the item and the value are its own.
    ''' </summary>
    Private Sub OnRunWithPrefixTargetClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(_fifthLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The item comes first, then the lookup value, each after a fragment specific
                    ' to this handler.
                    Data.Add(CallerVerifier.GetString2(-1142938727) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938799) & _fifthLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Value-first handler for _seventhLookUp. Its script shape matches OnRunFromSourceClick apart
    ''' from the opening fragment.
    ''' </summary>
    Private Sub OnRunFromOtherClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(_seventhLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' Only the opening fragment and the lookup read differ from the other
                    ' value-first scripts.
                    Data.Add(CallerVerifier.GetString2(-1142938832) & _seventhLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Value-first handler for _eighthLookUp, with the same script shape as the other three
    ''' value-first handlers.
    ''' </summary>
    Private Sub OnRunFromAltClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(_eighthLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The opening fragment is the only text that separates these scripts from
                    ' those of OnRunFromOtherClick.
                    Data.Add(CallerVerifier.GetString2(-1142938396) & _eighthLookUp.EditValue & CallerVerifier.GetString2(-1143198737) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Item-first handler for _seventhLookUp and the pair of OnRunFromOtherClick. It validates the
    ''' same lookup but puts the item before the value.
    ''' </summary>
    Private Sub OnRunWithAltPrefixClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(_seventhLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The item comes before the value from _seventhLookUp, framed by this
                    ' handler's own opening and middle fragments.
                    Data.Add(CallerVerifier.GetString2(-1142938450) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938504) & _seventhLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Item-first handler for _eighthLookUp and the pair of OnRunFromAltClick, following the same
    ''' validate, confirm, build, run and reload order.
    ''' </summary>
    Private Sub OnRunWithSuffixClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not GridHelper.ValidateLookUpEdit(_eighthLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim i As Integer
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The item comes before the value from _eighthLookUp, framed by this handler's
                    ' own opening and middle fragments.
                    Data.Add(CallerVerifier.GetString2(-1142938543) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1142938143) & _eighthLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The only handler here with neither a lookup check nor computed values. Each script is one
    ''' fixed opening fragment, the item and the closing fragment.
    ''' </summary>
    Private Sub OnRunPlainClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143199166)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim Data As New List(Of String)
                _progressBar.Properties.Step = 1
                _progressBar.Properties.PercentView = True
                _progressBar.Properties.Maximum = Me._selectedFiles.Length
                _progressBar.Properties.Minimum = 0
                _progressBar.EditValue = 0
                For i As Integer = 0 To Me._selectedFiles.Length - 1
                    _progressBar.PerformStep()
                    _progressBar.Update()
                    Application.DoEvents()
                    ' The loop variable is local to the For statement here, and nothing but the
                    ' item varies between scripts.
                    Data.Add(CallerVerifier.GetString2(-1142938152) & Me._selectedFiles(i) & CallerVerifier.GetString2(-1144100262))
                Next
                If Data.Count > 0 Then
                    ' Like the other handlers in this file, it passes False as the sixth argument,
                    ' and the runner is skipped when nothing is selected.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, Data, 30, _progressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetSelectionGridForm2().IsReloading = True
                ServiceRegistry.GetSelectionGridForm2().RefreshData(Nothing, Nothing)
                ServiceRegistry.GetSelectionGridForm2().SelectRowsByNames(Me.SourcePaths)
                ServiceRegistry.GetSelectionGridForm2().IsReloading = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
