' Handles a toolbar item click: with editing allowed, it saves records and, only if the save
' succeeds, stores four selections in the settings key, prints the report, exports the summary
' grid and reloads form values; otherwise it calls TrySaveAll.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditorForm3
    Inherits XtraForm

    Private Async Sub SaveAndReloadItem_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles ClearFilterItem.ItemClick
        Try
            ' Disabling the item stops a second click from starting an overlapping run while the
            ' awaits are pending.
            ClearFilterItem.Enabled = False
            If _allowEdit2 Then
                ' A False result skips storing, printing and reloading.
                If Await SaveRecords() Then
                    ' Each value is written as a string under a name from
                    ' CallerVerifier.GetString2.
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143431315), AppHelper.GetLookUpValueOrNull(TypeLookUp, False), Microsoft.Win32.RegistryValueKind.String)
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143431312), AppHelper.GetSearchLookUpText(ProductSearch), Microsoft.Win32.RegistryValueKind.String)
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143431333), AppHelper.GetLookUpValueOrNull(ChannelLookUp, False), Microsoft.Win32.RegistryValueKind.String)
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143431339), AppHelper.GetLookUpValueOrNull(RegionLookup, False), Microsoft.Win32.RegistryValueKind.String)

                    Await DataSetLoader.PrintReportAsync(Me, _recordId, _captionEdited, True, True, False)
                    ExportSummaryGrid()
                    LoadFormValues()
                End If

            Else
                TrySaveAll()
            End If
        Catch ex As Exception
            ' Exceptions from any step are shown as a 10000 ms alert rather than rethrown.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, so the item is re-enabled even after a failed save or an
            ' exception.
            ClearFilterItem.Enabled = True
        End Try
    End Sub

End Class
