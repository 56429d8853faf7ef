' Exports one item by optionally printing its reports and then running a follow-up database
' statement for it. A negative id is rejected at once. When CanSave is set, values are loaded for
' the current pending print job, the user may be asked to confirm, and a revision is created for a
' locked record that has none. PrintReports then runs. These steps share form fields and
' FormLauncher.MaxDecimals, and later steps read what earlier ones set.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Any exception lands in the empty Catch, so the function then returns False. The Finally
    ''' block still restores the cursor.
    ''' </summary>
    Private Function ExportItem(ByVal itemId As Integer) As Boolean
        Try
            Dim result As Boolean = True
            ' Only negative ids are rejected here. Zero passes through.
            If itemId < 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144109333)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Dim cancelled As Boolean = False
            If CanSave Then

                Application.DoEvents()
                ' With no pending job, the fields are cleared and MaxDecimals falls back to 8.
                ' Cancelled stays False, so confirmation and printing still run, and PrintReports
                ' later overwrites this False result.
                If ReportContext.PrintJobRunner.PendingCount <= 0 Then
                    FirstValue = String.Empty
                    RecordId = String.Empty
                    Prefix = String.Empty
                    FourthValue = String.Empty
                    FifthValue = String.Empty
                    FormLauncher.MaxDecimals = 8
                    result = False
                    cancelled = False

                Else
                    ' Each of the five lookups places PendingCount between a different prefix and
                    ' the same suffix, and each returns one value.
                    FirstValue = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142701756) & ReportContext.PrintJobRunner.PendingCount & CallerVerifier.GetString2(-1144051193))
                    RecordId = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142701797) & ReportContext.PrintJobRunner.PendingCount & CallerVerifier.GetString2(-1144051193))
                    Prefix = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142701347) & ReportContext.PrintJobRunner.PendingCount & CallerVerifier.GetString2(-1144051193))
                    FourthValue = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142701417) & ReportContext.PrintJobRunner.PendingCount & CallerVerifier.GetString2(-1144051193))
                    FifthValue = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142701525) & ReportContext.PrintJobRunner.PendingCount & CallerVerifier.GetString2(-1144051193))

                    ' An empty FifthValue cancels the export, but the rest of this branch still
                    ' runs, including the MaxDecimals lookup.
                    If FifthValue.Length = 0 Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143871890)), FirstValue), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        result = False
                        cancelled = True
                    End If
                    ' CByte throws on a non-numeric value or one outside 0 to 255. The exception
                    ' is absorbed and the function returns False.
                    FormLauncher.MaxDecimals = CByte(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142701073) & ReportContext.PrintJobRunner.PendingCount & CallerVerifier.GetString2(-1144051193)))
                End If

                Application.DoEvents()
                If ConfirmOverwrite Then
                    ' Any answer other than Yes cancels, including No, Cancel or closing the box.
                    ' The default button is the second one.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143872015)), TranslationModule.Translate(CallerVerifier.GetString2(-1143629639)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                        result = False
                        cancelled = True
                    End If
                End If

                Application.DoEvents()
                If cancelled = True Then

                Else
                    If IsLocked = True Then

                        Dim sql As String = CallerVerifier.GetString2(-1142686634) & itemId.ToString & CallerVerifier.GetString2(-1144253922)
                        Dim count As Integer = DataAccess2.ExecuteScalarInt(sql)

                        ' A revision is created only when the count query finds zero matching rows
                        ' for this item.
                        If count = 0 Then
                            If CreateRevision(itemId) = False Then
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143871665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = False
                                cancelled = True
                            End If
                        End If
                    End If

                    If cancelled = False Then
                        ' The print outcome replaces any earlier result.
                        result = PrintReports(itemId, ReplaceExisting, True)
                    End If
                End If
            Else
                ' With CanSave off, nothing is printed, yet the follow-up statement below still
                ' runs.
                result = True
            End If

            If result Then
                ' The statement text is kept in the shared DataAccess.ControlTypeName before it is
                ' executed.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142745027) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144132016) & itemId & CallerVerifier.GetString2(-1144100262)
                DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                Return True
            Else
                Return False
            End If
        Catch
        Finally
            Cursor = System.Windows.Forms.Cursors.Arrow
        End Try

    End Function
End Class
