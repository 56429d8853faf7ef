' Builds a text from a stored template and sends it through MailSender.SendMail, returning True
' only when that call reports success. SendReportById reads a template row and then one row for
' the given report. DataAccess.IsDirty picks a SqlClient reader or an OleDb reader for those rows.
' The template's placeholders are filled with the current time, scalar lookups and fields of the
' report row. SendConfiguredReport instead takes its template, recipient and a seconds value from
' DataAccess.SettingsKey, and fills in counts queried for that seconds value. Success and failure
' alerts appear only when showErrors is False; exceptions open a message box only when it is True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient

''' <summary>
''' Holds only Shared functions and keeps no state of its own; the shared state it writes,
''' DataAccess.ControlTypeName, lives in DataAccess.
''' </summary>
Public NotInheritable Class ReportSender

    ''' <summary>
    ''' Returns True only if SendMail succeeds. Every missing-data branch returns False. Alerts for
    ''' a missing row and the exception box need showErrors True, and success or failure alerts need
    ''' it False. The empty-recipient and flag alerts appear either way.
    ''' </summary>
    Public Shared Function SendReportById(ownerForm As DevExpress.XtraEditors.XtraForm, reportId As Integer, showErrors As Boolean) As Boolean
        Dim modalss As String
        Dim dtr As SqlDataReader = Nothing
        Dim drr As OleDb.OleDbDataReader = Nothing
        Dim vle As Boolean
        Try
            vle = False
            Dim namMostri As String
            Dim bl As String
            Dim str As String
            ' lbl is fetched once up front and is only passed on to SendMail; if this query
            ' throws, the Catch below handles it like any other failure.
            Dim lbl As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144139743) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262))
            str = String.Empty
            namMostri = String.Empty
            modalss = String.Empty

            bl = CallerVerifier.GetString2(-1143781524)
            ' IsDirty picks the reader for both row queries: True uses the SqlClient reader
            ' through DataAccess, False the OleDb reader through DataAccess2. Both branches read
            ' the same column names, so a change to one must be mirrored in the other.
            If DataAccess.IsDirty Then
                dtr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, bl, True)
                If dtr.HasRows Then
                    ' Only the first row is used; any further rows are ignored.
                    dtr.Read()
                    str = dtr.Item(CallerVerifier.GetString2(-1143781624))
                    namMostri = String.Empty
                    modalss = AppHelper.ToStringOrEmpty(dtr.Item(CallerVerifier.GetString2(-1143781615)))
                Else
                    If showErrors Then
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143781133) & TranslationModule.Translate(CallerVerifier.GetString2(-1143781176)), 10000)
                    End If
                    ' Returning here leaves dtr open; the Finally block closes it.
                    Return False
                End If
                ' Setting the reader to Nothing after closing keeps the Finally block from closing
                ' it again and frees the variable for the report query.
                dtr.Close()
                dtr = Nothing
            Else
                drr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, bl, True)
                If drr.HasRows Then
                    drr.Read()
                    str = drr.Item(CallerVerifier.GetString2(-1143781624))
                    namMostri = String.Empty
                    modalss = AppHelper.ToStringOrEmpty(drr.Item(CallerVerifier.GetString2(-1143781615)))
                Else
                    If showErrors Then
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143781133) & TranslationModule.Translate(CallerVerifier.GetString2(-1143781176)), 10000)
                    End If
                    Return False
                End If
                drr.Close()
                drr = Nothing
            End If

            ' The time placeholder is replaced before any report field is inserted, so placeholder
            ' text that appears inside a report field is not expanded by this step.
            modalss = modalss.Replace(CallerVerifier.GetString2(-1143720680), Format(Now, CallerVerifier.GetString2(-1144116727)))
            ' This scalar lookup goes through DataAccess2 on both paths, whatever IsDirty says.
            modalss = modalss.Replace(CallerVerifier.GetString2(-1143720207), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143781291)))

            If DataAccess.IsDirty Then
                ' The report query is built by concatenation, with
                ' DataAccess.DefaultBackgroundPath inserted four times and reportId appended as
                ' text (reportId 42 becomes "42"). The OleDb branch differs only in the fixed text
                ' just before reportId.
                bl = CallerVerifier.GetString2(-1143781345) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143780920) & reportId.ToString & CallerVerifier.GetString2(-1144100262)
                dtr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, bl, True)
                If dtr.HasRows Then
                    dtr.Read()
                    ' An empty recipient column sends nothing: an alert naming the report is shown
                    ' whatever showErrors is, and False is returned.
                    If dtr.Item(CallerVerifier.GetString2(-1143780510)).ToString.Length > 0 Then
                        ' Both flag columns must be set. The two values are combined with And and
                        ' then passed to CBool, so two Boolean True values pass and True with
                        ' False does not. The OleDb branch compares each flag to -1 instead.
                        If CBool(dtr.Item(CallerVerifier.GetString2(-1143780490)) And dtr.Item(CallerVerifier.GetString2(-1143780527))) Then
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780557), CStr(dtr.Item(CallerVerifier.GetString2(-1143780607))))
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780588), CStr(dtr.Item(CallerVerifier.GetString2(-1144118778))))
                            ' This placeholder gets two fields joined by the same separator string
                            ' that the alerts below use.
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780104), CStr(dtr.Item(CallerVerifier.GetString2(-1144104745)) & CallerVerifier.GetString2(-1144118488) & dtr.Item(CallerVerifier.GetString2(-1144118301))))
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780150), CStr(dtr.Item(CallerVerifier.GetString2(-1144106731))))
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780142), dtr.Item(CallerVerifier.GetString2(-1144011346)).ToString)

                            ' A third query keyed by reportId is collapsed by
                            ' DataAccess2.ConcatenateColumn into one string for the next
                            ' placeholder; it runs through DataAccess2 even on the SqlClient path.
                            bl = CallerVerifier.GetString2(-1143780179) & reportId.ToString & CallerVerifier.GetString2(-1143779987)
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780025), DataAccess2.ConcatenateColumn(bl, CallerVerifier.GetString2(-1144028711), True))

                            ' namMostri is still empty here, and the same empty value is passed to
                            ' SendMail next.
                            modalss = ReportHelper.InsertSuffixBeforeExtension(namMostri, modalss)

                            ' The recipient column checked above is the only address given. Apart
                            ' from str, namMostri and the filled template, the text arguments are
                            ' empty, and showErrors is passed through unchanged.
                            vle = MailSender.SendMail(String.Empty, String.Empty, CStr(dtr.Item(CallerVerifier.GetString2(-1143780510))), String.Empty, String.Empty, str, namMostri, modalss, String.Empty, showErrors, String.Empty, lbl, True, False, False, Nothing)
                            ' Success or failure is announced only when showErrors is False, with
                            ' the report field appended after the separator.
                            If Not showErrors Then
                                If vle Then
                                    GridHelper.ShowSecondaryAlert(CStr(TranslationModule.Translate(CallerVerifier.GetString2(-1143780009)) & CallerVerifier.GetString2(-1144118488) & dtr.Item(CallerVerifier.GetString2(-1143780607))), 5000)
                                Else
                                    GridHelper.ShowTertiaryAlert(CStr(TranslationModule.Translate(CallerVerifier.GetString2(-1143780068)) & CallerVerifier.GetString2(-1144118488) & dtr.Item(CallerVerifier.GetString2(-1143780607))), 5000)
                                End If
                            End If
                        Else
                            ' The flags are not both set: this shows the alert and leaves vle
                            ' False, then falls through to close the reader and return False.
                            GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143779619)), dtr.Item(CallerVerifier.GetString2(-1143780607))), 10000)
                        End If
                    Else
                        GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143779794)), dtr.Item(CallerVerifier.GetString2(-1143780607))), 10000)
                        Return False
                    End If
                Else
                    If showErrors Then
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143779461)), 10000)
                    End If
                    Return False
                End If
                ' Reached after a send or after the flag alert; the reader is closed before vle is
                ' returned.
                dtr.Close()
                dtr = Nothing
            Else
                bl = CallerVerifier.GetString2(-1143781345) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143779080) & reportId.ToString & CallerVerifier.GetString2(-1144100262)
                drr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, bl, True)
                If drr.HasRows Then
                    drr.Read()
                    If drr.Item(CallerVerifier.GetString2(-1143780510)).ToString.Length > 0 Then
                        ' Each flag must equal -1. For values -1 and 0 the And is False, so the
                        ' flag alert is shown instead of sending.
                        If CBool(drr.Item(CallerVerifier.GetString2(-1143780490)) = -1 And drr.Item(CallerVerifier.GetString2(-1143780527)) = -1) Then
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780557), CStr(drr.Item(CallerVerifier.GetString2(-1143780607))))
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780588), CStr(drr.Item(CallerVerifier.GetString2(-1144118778))))
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780104), CStr(drr.Item(CallerVerifier.GetString2(-1144104745)) & CallerVerifier.GetString2(-1144118488) & drr.Item(CallerVerifier.GetString2(-1144118301))))
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780150), CStr(drr.Item(CallerVerifier.GetString2(-1144106731))))
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780142), drr.Item(CallerVerifier.GetString2(-1144011346)).ToString)

                            bl = CallerVerifier.GetString2(-1143778748) & reportId.ToString & CallerVerifier.GetString2(-1143779987)
                            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780025), DataAccess2.ConcatenateColumn(bl, CallerVerifier.GetString2(-1144028711), True))

                            modalss = ReportHelper.InsertSuffixBeforeExtension(namMostri, modalss)

                            vle = MailSender.SendMail(String.Empty, String.Empty, CStr(drr.Item(CallerVerifier.GetString2(-1143780510))), String.Empty, String.Empty, str, namMostri, modalss, String.Empty, showErrors, String.Empty, lbl, True, False, False, Nothing)
                            If Not showErrors Then
                                If vle Then
                                    GridHelper.ShowSecondaryAlert(CStr(TranslationModule.Translate(CallerVerifier.GetString2(-1143780009)) & CallerVerifier.GetString2(-1144118488) & drr.Item(CallerVerifier.GetString2(-1143780607))), 5000)
                                Else
                                    GridHelper.ShowTertiaryAlert(CStr(TranslationModule.Translate(CallerVerifier.GetString2(-1143780068)) & CallerVerifier.GetString2(-1144118488) & drr.Item(CallerVerifier.GetString2(-1143780607))), 5000)
                                End If
                            End If
                        Else
                            GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143779619)), drr.Item(CallerVerifier.GetString2(-1143780607))), 10000)
                        End If
                    Else
                        GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143779794)), drr.Item(CallerVerifier.GetString2(-1143780607))), 10000)
                        Return False
                    End If
                Else
                    If showErrors Then
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143779461)), 10000)
                    End If
                    Return False
                End If
                drr.Close()
                drr = Nothing
            End If

            ' vle is True only when the SendMail call made above returned True.
            Return vle
        Catch ex As Exception
            ' Exceptions from any query, cast or the send end here. With showErrors True, the
            ' splash form is closed before the message box appears; with it False, the failure
            ' shows only as the False result.
            If showErrors Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143778499) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        Finally
            ' Closes any reader left open by an early Return or an exception; readers already
            ' closed in the Try were set to Nothing and are skipped.
            If dtr IsNot Nothing Then dtr.Close()
            If drr IsNot Nothing Then drr.Close()
        End Try
    End Function

    ''' <summary>
    ''' Follows the same send flow as SendReportById, but str, the template, the recipient and a
    ''' seconds value come from DataAccess.SettingsKey. A missing template or recipient shows an
    ''' alert whatever showErrors is and returns False.
    ''' </summary>
    Public Shared Function SendConfiguredReport(ownerForm As DevExpress.XtraEditors.XtraForm, showErrors As Boolean) As Boolean
        Dim modalss As String
        Dim vle As Boolean
        Try
            vle = False
            Dim seconds As Long
            Dim recipient, namMostri, str As String
            ' lbl comes from a different query than in SendReportById but is likewise only passed
            ' on to SendMail.
            Dim lbl As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143778550) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262))
            str = String.Empty
            namMostri = String.Empty
            modalss = String.Empty

            ' Each setting is read with an empty-string default, so an absent value gives an empty
            ' string; the empty-template check below depends on that.
            str = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143778103), String.Empty))
            namMostri = String.Empty
            modalss = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143778092), String.Empty))
            If modalss.Length = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143778168)), 10000)
                Return False
            End If

            ' The time placeholder uses a different format string here than in SendReportById.
            modalss = modalss.Replace(CallerVerifier.GetString2(-1143720680), Format(Now, CallerVerifier.GetString2(-1144460732)))
            modalss = modalss.Replace(CallerVerifier.GetString2(-1143720207), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)))

            ' A missing seconds setting defaults to 0. CLng throws on a non-numeric stored value,
            ' and the Catch turns that into a False result.
            seconds = CLng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143665595), 0))
            modalss = modalss.Replace(CallerVerifier.GetString2(-1143777863), AppHelper.FormatDurationFromSeconds(seconds))

            ' The count query is written into the shared DataAccess.ControlTypeName field,
            ' overwriting its previous value, with seconds inserted as text (3600 becomes "3600").
            ' Only the SQL text depends on IsDirty; DataAccess2.ExecuteScalarInt runs it on both
            ' paths.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143777911) & CStr(seconds) & CallerVerifier.GetString2(-1144100262)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143777717) & CStr(seconds) & CallerVerifier.GetString2(-1144051193)
            End If
            modalss = modalss.Replace(CallerVerifier.GetString2(-1143777492), CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)))

            ' The second count reuses ControlTypeName the same way, so once this method returns
            ' the field holds this second query.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143777474) & CStr(seconds) & CallerVerifier.GetString2(-1144253922)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143776822) & CStr(seconds) & CallerVerifier.GetString2(-1144153456)
            End If
            ' This placeholder is the same one SendReportById fills from a report column; here it
            ' receives the second count.
            modalss = modalss.Replace(CallerVerifier.GetString2(-1143780142), CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)))

            ' An empty recipient setting skips the send and returns False after an alert.
            recipient = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143776577), String.Empty).ToString
            If recipient.Length > 0 Then
                modalss = ReportHelper.InsertSuffixBeforeExtension(namMostri, modalss)

                ' The argument layout matches SendReportById's call, with the recipient setting as
                ' the only address.
                vle = MailSender.SendMail(String.Empty, String.Empty, recipient, String.Empty, String.Empty, str, namMostri, modalss, String.Empty, showErrors, String.Empty, lbl, True, False, False, Nothing)
                If Not showErrors Then
                    If vle Then
                        GridHelper.ShowSecondaryAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143776639)) & CallerVerifier.GetString2(-1144118488) & recipient, 5000)
                    Else
                        GridHelper.ShowTertiaryAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143776712)) & CallerVerifier.GetString2(-1144118488) & recipient, 5000)
                    End If
                End If
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143776341)), 10000)
                Return False
            End If

            Return vle
        Catch ex As Exception
            ' No Finally is needed here because this method opens no reader; errors reach the user
            ' only when showErrors is True.
            If showErrors Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143776050) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function

End Class
