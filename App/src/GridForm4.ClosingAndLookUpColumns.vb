' Closes this grid form and attaches lookup editors to its grid columns. While closing, if
' GridHelper reports pending changes or deletions in DataView, the user picks Yes, No or Cancel;
' Yes commits the cell being edited and the current row, then saves; Cancel, or any save attempt
' that leaves changes pending, keeps the form open. Once the form has closed, it passes Nothing to
' ServiceRegistry.SetGridForm4, stores its bounds and refreshes lookup data through GridHelper.
' ConfigureLookUpColumns repeats one sequence per repository item: set the Tag, bind through
' GridHelper with that Tag, register the item with DataGrid, and make it a column's editor.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NewButton As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Must be assigned before ConfigureLookUpColumns runs; if it is Nothing, setting its Tag
    ''' throws, the Catch shows the message, and this column and the ones after it get no editor.
    ''' </summary>
    Private _seventhLookUpRepository As RepositoryItemLookUpEdit
    Private _tenthLookUpRepository As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Runs only after a close that OnFormClosing did not cancel.
    ''' </summary>
    Private Sub OnFormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ServiceRegistry.SetGridForm4(Nothing)
        FormLauncher.SaveFormBounds(Me)

        ' Each refresh is guarded because the editor or repository may never have been created; a
        ' Nothing value is skipped.
        If Not _lookUpEditor Is Nothing Then
            GridHelper.RefreshLookUpValue(_lookUpEditor)
        End If
        If Not _firstLookUpRepository Is Nothing Then
            GridHelper.InitLookUpRepository(_firstLookUpRepository)
        End If

    End Sub

    ''' <summary>
    ''' Any exception is caught and dropped, so e.Cancel keeps whatever value it had when the error
    ''' occurred.
    ''' </summary>
    Private Sub OnFormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            If GridHelper.HasPendingChangesOrDeletions(DataView, _pendingChanges) Then
                ' MessageBoxDefaultButton.Button2 makes No the default answer, so pressing Enter
                ' closes without saving.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' CloseEditor writes the value of any open cell editor into the row, so
                    ' UpdateCurrentRow sees the user's last edit.
                    DataView.CloseEditor()
                    ' SaveChanges runs only when UpdateCurrentRow returns True; otherwise nothing
                    ' is saved and the close is cancelled.
                    If DataView.UpdateCurrentRow() Then
                        SaveChanges(False)
                        ' Checks again after SaveChanges: if anything is still pending, the form
                        ' stays open so the unsaved work is not lost.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, _pendingChanges) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    ' A No answer sets nothing here, so the close goes on and pending changes are
                    ' dropped.
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each block sets the Tag first because BindRepositoryLookUpFromFile receives that Tag as its
    ''' second argument. The item is added to DataGrid.RepositoryItems before it becomes a column's
    ''' ColumnEdit. If any step throws, the Catch shows one alert and the remaining blocks do not
    ''' run.
    ''' </summary>
    Private Sub ConfigureLookUpColumns()

        Try

            _repositoryLookUpFirst.Tag = CallerVerifier.GetString2(-1143131758)
            ' In this block and the next four, the third argument is the same key that selects the
            ' column on the block's last line.
            GridHelper.BindRepositoryLookUpFromFile(_repositoryLookUpFirst, _repositoryLookUpFirst.Tag, CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144250315), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_repositoryLookUpFirst)
            DataView.Columns(CallerVerifier.GetString2(-1144250294)).ColumnEdit = _repositoryLookUpFirst

            _fourthLookUpRepository.Tag = CallerVerifier.GetString2(-1143131443)
            GridHelper.BindRepositoryLookUpFromFile(_fourthLookUpRepository, _fourthLookUpRepository.Tag, CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144250215), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_fourthLookUpRepository)
            DataView.Columns(CallerVerifier.GetString2(-1144234168)).ColumnEdit = _fourthLookUpRepository

            _repositoryLookUpFifth.Tag = CallerVerifier.GetString2(-1143131164)
            GridHelper.BindRepositoryLookUpFromFile(_repositoryLookUpFifth, _repositoryLookUpFifth.Tag, CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234129), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_repositoryLookUpFifth)
            DataView.Columns(CallerVerifier.GetString2(-1144234065)).ColumnEdit = _repositoryLookUpFifth

            _fifthLookUpRepository.Tag = CallerVerifier.GetString2(-1143131337)
            GridHelper.BindRepositoryLookUpFromFile(_fifthLookUpRepository, _fifthLookUpRepository.Tag, CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234034), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_fifthLookUpRepository)
            DataView.Columns(CallerVerifier.GetString2(-1144234482)).ColumnEdit = _fifthLookUpRepository

            _seventhLookUpRepository.Tag = CallerVerifier.GetString2(-1143161738)
            GridHelper.BindRepositoryLookUpFromFile(_seventhLookUpRepository, _seventhLookUpRepository.Tag, CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234449), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_seventhLookUpRepository)
            DataView.Columns(CallerVerifier.GetString2(-1144234385)).ColumnEdit = _seventhLookUpRepository

            _eighthLookUpRepository.Tag = CallerVerifier.GetString2(-1143131070)
            ' From here on, every block passes the same third argument, and the column key on the
            ' block's last line is a separate value.
            GridHelper.BindRepositoryLookUpFromFile(_eighthLookUpRepository, _eighthLookUpRepository.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242360), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_eighthLookUpRepository)
            DataView.Columns(CallerVerifier.GetString2(-1144233979)).ColumnEdit = _eighthLookUpRepository

            _ninthLookUpRepository.Tag = CallerVerifier.GetString2(-1143130719)
            GridHelper.BindRepositoryLookUpFromFile(_ninthLookUpRepository, _ninthLookUpRepository.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144231946), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_ninthLookUpRepository)
            DataView.Columns(CallerVerifier.GetString2(-1144231981)).ColumnEdit = _ninthLookUpRepository

            ' This Tag is built from three parts, with a text from DataAccess.FormatLabelText
            ' placed between two fixed strings.
            _tenthLookUpRepository.Tag = CallerVerifier.GetString2(-1144244136) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144243930)
            ' Unlike the blocks above, this call passes a non-empty fifth argument instead of
            ' String.Empty, and its value is the fourth argument of the ninth-repository call.
            GridHelper.BindRepositoryLookUpFromFile(_tenthLookUpRepository, _tenthLookUpRepository.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144231946), False, 14)
            DataGrid.RepositoryItems.Add(_tenthLookUpRepository)
            DataView.Columns(CallerVerifier.GetString2(-1144232081)).ColumnEdit = _tenthLookUpRepository

            _eleventhLookUpRepository.Tag = CallerVerifier.GetString2(-1144243465) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243279), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144243299)
            ' The fifth argument is non-empty here too, but it differs from the one passed in the
            ' block above.
            GridHelper.BindRepositoryLookUpFromFile(_eleventhLookUpRepository, _eleventhLookUpRepository.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144258319), False, 14)
            DataGrid.RepositoryItems.Add(_eleventhLookUpRepository)
            DataView.Columns(CallerVerifier.GetString2(-1144232159)).ColumnEdit = _eleventhLookUpRepository

            _repositoryLookUpEleventh.Tag = CallerVerifier.GetString2(-1143130876)
            GridHelper.BindRepositoryLookUpFromFile(_repositoryLookUpEleventh, _repositoryLookUpEleventh.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242397), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_repositoryLookUpEleventh)
            DataView.Columns(CallerVerifier.GetString2(-1144232469)).ColumnEdit = _repositoryLookUpEleventh

            _repositoryLookUpSecond.Tag = CallerVerifier.GetString2(-1143130475) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143998369), String.Empty, False) & CallerVerifier.GetString2(-1144244421)
            GridHelper.BindRepositoryLookUpFromFile(_repositoryLookUpSecond, _repositoryLookUpSecond.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_repositoryLookUpSecond)
            DataView.Columns(CallerVerifier.GetString2(-1143998369)).ColumnEdit = _repositoryLookUpSecond

        Catch ex As Exception
            ' The exception message is shown through GridHelper.ShowTimedAlert with 10000 as its
            ' second argument; nothing is rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
