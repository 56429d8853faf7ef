' Runs an import stage and then a print stage for a primary record, and optionally for a secondary
' record, while a wait form is shown. Check boxes on the form decide which stages run. After each
' successful import, a value is read back from the database into a text box. The group control's
' caption and colour report progress, and the form is refreshed after each change so the new
' caption is drawn. Any exception becomes a timed alert, and the Finally block restores the idle
' state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditForm7
    Inherits DevExpress.XtraEditors.XtraForm

    Private Async Sub ImportAndPrint(primaryId As Integer, secondaryId As Integer)
        Try
            ' The wait form opens before either stage so that it covers both, and the Finally
            ' block is what closes it, even after an error.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If GetCheckEdit6().Checked = True Then
                GetGroupControl5().Text = CallerVerifier.GetString2(-1144346228)
                Me.Refresh()
                ' Each import is awaited before the next step, so the secondary import never
                ' starts until the primary one has finished.
                Dim bcod3 As Boolean = Await DataImporter.RunFormWithOptionsAsync(Me, False, primaryId, False, False, Nothing, Nothing, True, Nothing, 2, Nothing, False, False, 0)
                If bcod3 Then
                    ' The read-back only happens when the import reports success; the query ends
                    ' with the primary id appended to it as text.
                    GetTextEdit10().Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144346273) & primaryId)
                End If

                If GetEnableCheck().Checked = True And GetEnableCheck().Checked = True Then
                    GetGroupControl5().Text = CallerVerifier.GetString2(-1144346357)
                    Me.Refresh()
                    Dim bcod1 As Boolean = Await DataImporter.RunFormWithOptionsAsync(Me, False, secondaryId, False, False, Nothing, Nothing, True, Nothing, 2, Nothing, False, False, 0)
                    If bcod1 Then
                        TextEdit8.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144346273) & secondaryId)
                    End If
                End If
                Me.Refresh()
            End If
            If GetCheckEdit7().Checked = True Then
                ' The red caption marks the print stage and is reset to black in the Finally
                ' block.
                GetGroupControl5().ForeColor = Color.Red
                GetGroupControl5().Text = CallerVerifier.GetString2(-1144345914)
                ReportContext.PrintJobRunner.Run(Me, primaryId, False, False, True, 0, 0, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                PictureEdit15.Image = ImageResources.GetBitmap1113()
                Me.Refresh()
                If GetEnableCheck().Checked = True And GetEnableCheck().Checked = True Then
                    GetGroupControl5().Text = CallerVerifier.GetString2(-1144345977)
                    ReportContext.PrintJobRunner.Run(Me, secondaryId, False, False, True, 0, 0, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                    GetPictureEdit14().Image = ImageResources.GetBitmap1113()
                    Me.Refresh()
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144346048) & ex.Message.ToString, 10000)
        Finally
            ' This runs after success or failure, so the caption and colour always return to their
            ' idle values.
            GetGroupControl5().ForeColor = Color.Black
            GetGroupControl5().Text = CallerVerifier.GetString2(-1144346018)
            Me.Refresh()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
