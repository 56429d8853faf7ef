' Declares the form's editor, grid, button and label controls, and saves the user's choices when
' the form closes. On close it stores the window bounds, the chosen lookup, search-lookup and
' check values, the name, interval and limit texts, and the rows of the key grid. Everything is
' written under keys from CallerVerifier.GetString2, so the code that reads these settings back
' has to use the same keys.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Win32

Partial Public NotInheritable Class EntryForm2
    Inherits XtraForm

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class subscribe to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents MainGrid As GridControl
    Friend WithEvents MainGridView As GridView
    Friend WithEvents OptionsGroup As GroupControl
    Friend WithEvents EnableCheckBox As CheckEdit
    Friend WithEvents StartTimeEdit As TimeEdit
    Friend WithEvents StartDateEdit As DateEdit
    Friend WithEvents StartLabel As LabelControl
    Friend WithEvents DateLabel As LabelControl
    Friend WithEvents TimeLabel As LabelControl
    Friend WithEvents CategoryLookUp As LookUpEdit
    Friend WithEvents TypeLookUp As LookUpEdit
    Friend WithEvents ProductSearchLookUp As SearchLookUpEdit
    Friend WithEvents DetailGridView As GridView
    Friend WithEvents CountLabel As LabelControl
    Friend WithEvents TotalLabel As LabelControl
    Friend WithEvents StatusLookUp As LookUpEdit
    Friend WithEvents StatusLabel As LabelControl
    Friend WithEvents RegionLookUp As LookUpEdit
    Friend WithEvents SearchButton As SimpleButton
    Friend WithEvents NameTextEdit As TextEdit
    Friend WithEvents NameLabel As LabelControl
    Friend WithEvents ClearButton As SimpleButton
    Friend WithEvents SecondaryGrid As GridControl
    Friend WithEvents SecondaryGridView As GridView
    Friend WithEvents ExportButton As SimpleButton
    Friend WithEvents ImportButton As SimpleButton
    Friend WithEvents PrintButton As SimpleButton
    Friend WithEvents PreviewButton As SimpleButton
    Friend WithEvents AddButton As SimpleButton
    Friend WithEvents RemoveButton As SimpleButton
    Friend WithEvents TaxRecalcButton As SimpleButton
    Friend WithEvents RefreshButton As SimpleButton
    Friend WithEvents ClearDiscountButton As SimpleButton
    Friend WithEvents AddWarehouseButton As SimpleButton
    Friend WithEvents ModeLabel As LabelControl
    Friend WithEvents ModeLookUp As LookUpEdit
    Friend WithEvents KeyGrid As GridControl
    Friend WithEvents KeyGridView As GridView
    Friend WithEvents AlertLabel As LabelControl
    Friend WithEvents WarningLabel As LabelControl
    Friend WithEvents AutoSaveCheck As CheckEdit
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents IntervalSpin As SpinEdit
    Friend WithEvents LogoPicture As PictureEdit
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents LimitSpin As SpinEdit

    ''' <summary>
    ''' Runs from the FormClosed event. Every setting is written in turn inside one Try block, so a
    ''' failure stops all the writes after it, while the writes before it stay stored.
    ''' </summary>
    Private Overloads Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' Each lookup is saved through a helper under its own key, and the search lookup goes
            ' through GridHelper.
            AppHelper.SaveLookUpRegistryValue(ModeLookUp, CallerVerifier.GetString2(-1143395164))
            AppHelper.SaveLookUpRegistryValue(RegionLookUp, CallerVerifier.GetString2(-1143395190))
            AppHelper.SaveLookUpRegistryValue(StatusLookUp, CallerVerifier.GetString2(-1143395176))
            AppHelper.SaveLookUpRegistryValue(TypeLookUp, CallerVerifier.GetString2(-1143395218))
            AppHelper.SaveLookUpRegistryValue(CategoryLookUp, CallerVerifier.GetString2(-1143395202))
            GridHelper.SaveSearchLookUpValue(ProductSearchLookUp, CallerVerifier.GetString2(-1143395252))
            AppHelper.SaveCheckRegistryValue(EnableCheckBox, CallerVerifier.GetString2(-1143395285))
            ' These three values are stored as text, so the spin values come back as strings and
            ' must be parsed when read.
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143395278), NameTextEdit.Text, RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143395322), IntervalSpin.Text, RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143394848), LimitSpin.Text, RegistryValueKind.String)
            ' Commits any cell still being edited, so a value the user typed but did not confirm
            ' is included in the saved rows.
            KeyGridView.CloseEditor()
            ' If the current row cannot be committed, for example because it fails validation, the
            ' key rows are skipped and the value stored earlier for them stays unchanged.
            If KeyGridView.UpdateCurrentRow Then
                Dim query As String = String.Empty
                For hh = 0 To KeyGridView.DataRowCount - 1
                    ' For each data row, the two column values are joined by a separator string,
                    ' and a terminator string is added after the row. Two rows therefore give
                    ' value1, separator, value2, terminator, value3, separator, value4,
                    ' terminator. If the grid has no rows, an empty string is stored.
                    query += KeyGridView.GetRowCellValue(hh, CallerVerifier.GetString2(-1144462122)) & CallerVerifier.GetString2(-1144132237) & KeyGridView.GetRowCellValue(hh, CallerVerifier.GetString2(-1144233512)) & CallerVerifier.GetString2(-1144028248)
                Next
                DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143394865), query, RegistryValueKind.String)
            End If
        Catch ex As Exception
            ' The error is shown as a timed alert instead of being raised, so a failed save never
            ' surfaces as an unhandled exception while the form is closing.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
