' Lists the data files in the folder typed in NameTextEdit in SecondaryGrid and, when a list row
' is focused, parses the chosen file into MainGridView. ModeLookUp picks the file format: value 1
' reads an XML DataSet, and any other value reads one ';'-separated line whose parts are mapped to
' logical field numbers through the rows of KeyGridView. LoadFiles builds the list and, when
' LimitSpin is positive, ApplyConversions fills a decimal column for the top rows by calling
' ReadFileValue on each file. OnFocusedRowChanged rebuilds the path from the list's name cell plus
' the shared dnld_fldr_name suffix, fills one detail row through SetRowField, and derives missing
' numeric fields from the ones present using the percentage in field 9.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports System.Text

Partial Public NotInheritable Class EntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Suffix appended after a separator string to list file names. LoadFiles uses it in the search
    ''' pattern and strips it from the shown name, and OnFocusedRowChanged adds it back to rebuild
    ''' the path, so both must see the same value.
    ''' </summary>
    Private dnld_fldr_name As String
    ''' <summary>
    ''' Parts of the last file line, split on ';'. SetRowField and ReadFileValue index it with
    ''' positions from FindRowIndex. It holds whichever file was read last, so the current read must
    ''' fill it before SetRowField runs.
    ''' </summary>
    Private pplList As String()

    ''' <summary>
    ''' Loads the file behind the focused list row into MainGridView. In text mode it builds one row
    ''' from logical fields 1 to 11 and fills gaps by query or arithmetic. A failed check shows a
    ''' message and exits before the binding, so MainGridView keeps its previous content.
    ''' </summary>
    Private Sub OnFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles SecondaryGridView.FocusedRowChanged
        Try
            ' The path is the folder, then the focused row's name cell, then the separator and
            ' dnld_fldr_name. This reverses the stripping done in LoadFiles.
            Dim flnm As String = AppHelper.CombinePathSegments(NameTextEdit.Text, CStr(SecondaryGridView.GetRowCellValue(e.FocusedRowHandle, SecondaryGridView.Columns(CallerVerifier.GetString2(-1144102885))))) & CallerVerifier.GetString2(-1144031885) & dnld_fldr_name
            If Not File.Exists(flnm) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143394538) & flnm, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim pprce As Decimal
            ' Mode 1 shows the XML file's first table unchanged. The caption lines that follow
            ' require every column they name to exist in that table.
            If ModeLookUp.EditValue = 1 Then
                Dim ds As New System.Data.DataSet
                ds.ReadXml(flnm)
                AppHelper.BindGridToTable(MainGridView, ds.Tables(0), String.Empty)
                MainGridView.BestFitColumns()
                MainGridView.OptionsView.ColumnAutoWidth = False
                MainGridView.Columns(CallerVerifier.GetString2(-1143394085)).Caption = CallerVerifier.GetString2(-1144746677)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394135)).Caption = CallerVerifier.GetString2(-1144212439)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394117)).Caption = CallerVerifier.GetString2(-1144246832)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394123)).Caption = CallerVerifier.GetString2(-1143394891)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394170)).Caption = CallerVerifier.GetString2(-1144099913)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394197)).Caption = CallerVerifier.GetString2(-1144212019)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394182)).Caption = CallerVerifier.GetString2(-1143395064)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394188)).Caption = CallerVerifier.GetString2(-1144211970)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394234)).Caption = CallerVerifier.GetString2(-1143394221)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394244)).Caption = CallerVerifier.GetString2(-1143394291)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394284)).Caption = CallerVerifier.GetString2(-1144099425)
                MainGridView.Columns(CallerVerifier.GetString2(-1143393818)).Caption = CallerVerifier.GetString2(-1143393805)
                MainGridView.Columns(CallerVerifier.GetString2(-1143195820)).Caption = CallerVerifier.GetString2(-1143394979)
                MainGridView.Columns(CallerVerifier.GetString2(-1143393852)).Caption = CallerVerifier.GetString2(-1143394968)
            Else
                ' Text mode builds a one-row table of eleven string columns, one per logical
                ' field. Every value, numeric or not, is stored as text.
                Dim xtrct_dtl_tbl As New Data.DataTable
                Dim dtrw As System.Data.DataRow
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394085), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394135), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394117), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394170), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394197), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394182), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143393852), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143195820), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394123), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394188), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(xtrct_dtl_tbl, CallerVerifier.GetString2(-1143394284), False, 0, String.Empty, String.Empty, -1)
                ' Only the first line of the file is read, using the fixed code page 1253. Any
                ' further lines are ignored.
                Dim rdng_srce As New StreamReader(flnm, Encoding.GetEncoding(1253))
                Dim wst_ln As String
                wst_ln = rdng_srce.ReadLine()

                rdng_srce.Close()
                ' The raw line is shown in TotalLabel before any validation.
                TotalLabel.Text = wst_ln
                If wst_ln IsNot Nothing AndAlso wst_ln.Length > 0 Then
                    pplList = wst_ln.Split(";"c)
                    ' A line with fewer than four ';' parts rejects the file. With four or more, a
                    ' mapped position past the last part raises inside SetRowField, which reports
                    ' it and leaves that field unset.
                    If pplList.Length < 4 Then
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1144381842) & flnm & CallerVerifier.GetString2(-1143393318), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Else
                        ' The order below matters. Field 3 must be set before the fallback queries
                        ' for fields 4 and 9, and field 9 must be parsed before fields 6 and 7 are
                        ' derived. Field 6 must come before fields 5 and 8, and field 8 before
                        ' field 10. The last argument marks fields 1, 3 and 11 as required, so
                        ' only their missing mapping is reported.
                        dtrw = xtrct_dtl_tbl.NewRow
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394085), 1, CallerVerifier.GetString2(-1143394850), True)
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394284), 2, CallerVerifier.GetString2(-1144099425), False)
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394135), 3, CallerVerifier.GetString2(-1143393877), True)
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394117), 4, CallerVerifier.GetString2(-1144250686), False)
                        ' If field 4 is still empty, a scalar query fills it. The query is built
                        ' around field 3's text, with single quotes doubled for the SQL literal.
                        If dtrw(CallerVerifier.GetString2(-1143394117)) = String.Empty Then dtrw(CallerVerifier.GetString2(-1143394117)) = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143393912) & Convert.ToString(dtrw(CallerVerifier.GetString2(-1143394135))).Replace("'", "''") & CallerVerifier.GetString2(-1144101318))
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394188), 9, CallerVerifier.GetString2(-1144211970), False)
                        ' Field 9 falls back the same way, with MainMenuHelper.EditionName also
                        ' spliced into the query text.
                        If dtrw(CallerVerifier.GetString2(-1143394188)) = String.Empty Then dtrw(CallerVerifier.GetString2(-1143394188)) = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143393974) & Convert.ToString(dtrw(CallerVerifier.GetString2(-1143394135))).Replace("'", "''") & CallerVerifier.GetString2(-1144101318))
                        ' The percentage in field 9 must parse as a number at this point.
                        ' Otherwise the outer handler reports the exception and the file is not
                        ' shown.
                        Dim Vat_precentage As Decimal = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143394188)))))
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143393852), 6, CallerVerifier.GetString2(-1143394968), False)
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143195820), 7, CallerVerifier.GetString2(-1143394979), False)
                        ' At least one of fields 6 and 7 is required. The missing one is computed
                        ' from the other and the percentage, rounded to
                        ' FormLauncher.RoundingDigits with midpoints away from zero. When both are
                        ' given, neither is recomputed.
                        If dtrw(CallerVerifier.GetString2(-1143195820)) = String.Empty And dtrw(CallerVerifier.GetString2(-1143393852)) = String.Empty Then
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1143394031), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            If dtrw(CallerVerifier.GetString2(-1143195820)) <> String.Empty Then
                                If dtrw(CallerVerifier.GetString2(-1143393852)) = String.Empty Then
                                    ' Field 6 is field 7 divided by (1 + pct/100). For example,
                                    ' field 7 = 12.40 with pct 24 gives 12.40 / 1.24 = 10.00.
                                    pprce = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143195820)))))
                                    dtrw(CallerVerifier.GetString2(-1143393852)) = AppHelper.NormalizeDecimalPoint(CStr(Math.Round(pprce / (1 + (Vat_precentage / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)))
                                End If
                            Else
                                ' Field 7 is field 6 plus pct percent of it. For example, 10 with
                                ' pct 24 gives 10 + 2.4 = 12.4 before rounding.
                                pprce = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143393852)))))
                                dtrw(CallerVerifier.GetString2(-1143195820)) = AppHelper.NormalizeDecimalPoint(CStr(Math.Round(pprce + pprce * Vat_precentage / 100, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)))
                            End If
                        End If
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394123), 5, CallerVerifier.GetString2(-1143394891), False)
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394170), 8, CallerVerifier.GetString2(-1144099913), False)
                        ' Fields 5 and 8 are linked through field 6. At least one of them is
                        ' needed, and the other follows by multiplying or dividing by field 6,
                        ' without rounding.
                        If dtrw(CallerVerifier.GetString2(-1143394170)) = String.Empty And dtrw(CallerVerifier.GetString2(-1143394123)) = String.Empty Then
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1143393644), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        If dtrw(CallerVerifier.GetString2(-1143394170)) = String.Empty Then
                            If dtrw(CallerVerifier.GetString2(-1143394123)) <> String.Empty Then
                                ' Field 8 is field 6 times field 5. For example, 2.50 × 4 = 10.00.
                                dtrw(CallerVerifier.GetString2(-1143394170)) = AppHelper.NormalizeDecimalPoint(CStr(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143393852))))) * Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143394123)))))))
                            End If
                        End If
                        ' Field 5 is field 8 divided by field 6. For example, 10.00 / 2.50 = 4.
                        If dtrw(CallerVerifier.GetString2(-1143394123)) = String.Empty Then
                            dtrw(CallerVerifier.GetString2(-1143394123)) = AppHelper.NormalizeDecimalPoint(CStr(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143394170))))) / Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143393852)))))))
                        End If
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394182), 11, CallerVerifier.GetString2(-1143393297), True)
                        SetRowField(dtrw, CallerVerifier.GetString2(-1143394197), 10, CallerVerifier.GetString2(-1144212019), False)
                        ' Field 10 is filled only when missing. If field 11 exists, it becomes
                        ' field 11 minus field 8. Otherwise it is pct percent of field 8, rounded
                        ' to two places. For example, field 8 = 100 with pct 24 gives 24.00, and
                        ' field 11 = 124 with field 8 = 100 also gives 24.
                        If dtrw(CallerVerifier.GetString2(-1143394197)) = String.Empty Then
                            If dtrw(CallerVerifier.GetString2(-1143394182)) = String.Empty Then
                                dtrw(CallerVerifier.GetString2(-1143394197)) = AppHelper.NormalizeDecimalPoint(CStr(Math.Round((Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143394170))))) * Vat_precentage) / 100, 2, MidpointRounding.AwayFromZero)))
                            Else
                                dtrw(CallerVerifier.GetString2(-1143394197)) = AppHelper.NormalizeDecimalPoint(CStr(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143394182))))) - Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(dtrw(CallerVerifier.GetString2(-1143394170)))))))
                            End If


                        End If
                        ' A failure to add the row is shown but not rethrown, so the table is
                        ' still bound below, even if it is empty.
                        Try
                            xtrct_dtl_tbl.Rows.Add(dtrw)
                        Catch ex As Exception
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1143393330) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                Else
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144381842) & flnm & CallerVerifier.GetString2(-1143393401), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Rebinding replaces whatever MainGridView showed. Captions, the two 110-pixel
                ' widths and the four-decimal format of field 6 are applied again each time.
                AppHelper.BindGridToTable(MainGridView, xtrct_dtl_tbl, String.Empty)
                MainGridView.BestFitColumns()
                MainGridView.OptionsView.ColumnAutoWidth = False
                MainGridView.Columns(CallerVerifier.GetString2(-1143394085)).Caption = CallerVerifier.GetString2(-1144746677)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394135)).Caption = CallerVerifier.GetString2(-1144212439)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394117)).Caption = CallerVerifier.GetString2(-1144246832)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394123)).Caption = CallerVerifier.GetString2(-1143394891)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394170)).Caption = CallerVerifier.GetString2(-1144099913)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394197)).Caption = CallerVerifier.GetString2(-1144212019)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394182)).Caption = CallerVerifier.GetString2(-1143395064)
                MainGridView.Columns(CallerVerifier.GetString2(-1143394188)).Caption = CallerVerifier.GetString2(-1144211970)
                MainGridView.Columns(CallerVerifier.GetString2(-1143393852)).Caption = CallerVerifier.GetString2(-1143394968)
                MainGridView.Columns(CallerVerifier.GetString2(-1143195820)).Caption = CallerVerifier.GetString2(-1143394979)
                MainGridView.Columns(CallerVerifier.GetString2(-1143393852)).Width = 110
                MainGridView.Columns(CallerVerifier.GetString2(-1143195820)).Width = 110
                GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1143393852), 4)
                ' The field 4 check runs after binding. The row stays visible while the message
                ' names the field 3 value that found no match.
                If dtrw(CallerVerifier.GetString2(-1143394117)) = String.Empty Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143393412) & dtrw(CallerVerifier.GetString2(-1143394135)), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            ' Any other exception, including numeric text that does not parse, ends here as a
            ' ten-second timed alert.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143393509) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Copies logical field prs from pplList into column clmn and uses pps as the label in
    ''' messages. For example, if KeyGridView maps field 3 to position 2, pplList(1) is copied. An
    ''' exception, such as a position past the end of pplList, is shown as a timed alert and the
    ''' field stays unset.
    ''' </summary>
    Private Sub SetRowField(ByRef dtrw As Data.DataRow, clmn As String, prs As Integer, pps As String, proforma_regn As Boolean)
        Try
            Dim rw_clmn As Integer = FindRowIndex(prs)
            If rw_clmn > -1 Then
                ' A part that is only whitespace counts as blank. A non-blank part is stored
                ' untrimmed.
                If pplList(rw_clmn).Trim.Length > 0 Then
                    dtrw(clmn) = pplList(rw_clmn)
                Else
                    ' The message shows the position 1-based, as configured in KeyGridView.
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143393519) & pps & CallerVerifier.GetString2(-1143393120) & CStr(rw_clmn + 1) & CallerVerifier.GetString2(-1144129041), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' An unmapped field is reported only when proforma_regn is True. Otherwise the
                ' column is silently left as it was.
                If proforma_regn Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144129189) & pps & CallerVerifier.GetString2(-1143393139), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143393158) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Scans KeyGridView's data rows for one whose first key column equals oprtr and returns that
    ''' row's second column minus one. This turns a 1-based position into a pplList index; for
    ''' example, a row (11, 3) makes FindRowIndex(11) return 2. The first matching row wins. No
    ''' match, or an exception after its alert, gives -1.
    ''' </summary>
    Private Function FindRowIndex(oprtr As Integer) As Integer
        Try
            For f_rw As Integer = 0 To KeyGridView.DataRowCount - 1

                If KeyGridView.GetRowCellValue(f_rw, KeyGridView.Columns(CallerVerifier.GetString2(-1144462122))) = oprtr Then
                    Return CInt(KeyGridView.GetRowCellValue(f_rw, KeyGridView.Columns(CallerVerifier.GetString2(-1144233512))) - 1)
                End If
            Next
            Return -1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143393168) & ex.Message.ToString, 10000)
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Lists the files in the NameTextEdit folder into SecondaryGrid while a wait form is shown.
    ''' The Finally block closes the wait form on every path, including the early exit for a missing
    ''' folder.
    ''' </summary>
    Private Sub LoadFiles()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim DirInfo As New DirectoryInfo(NameTextEdit.Text)
            If Not DirInfo.Exists Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Only files matching the pattern string followed by dnld_fldr_name are listed.
            Dim CurntFlIfS() As FileInfo = DirInfo.GetFiles(CallerVerifier.GetString2(-1143393203) & dnld_fldr_name)
            Dim xpert_lst_fls_tbl As New System.Data.DataTable
            ' The integer key is a 1-based counter in enumeration order and serves as the primary
            ' key. Rows therefore never clash, even when names repeat after stripping.
            DataAccess.AddIntColumn(xpert_lst_fls_tbl, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddStringColumn(xpert_lst_fls_tbl, CallerVerifier.GetString2(-1144163779), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(xpert_lst_fls_tbl, CallerVerifier.GetString2(-1144102885), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(xpert_lst_fls_tbl, CallerVerifier.GetString2(-1144099425), False)
            ' Only ApplyConversions writes to this decimal column.
            DataAccess.AddDecimalColumn(xpert_lst_fls_tbl, CallerVerifier.GetString2(-1142969010), True, String.Empty, Decimal.Zero, -1)
            xpert_lst_fls_tbl.PrimaryKey = New DataColumn() {xpert_lst_fls_tbl.Columns(CallerVerifier.GetString2(-1144101327))}
            Dim rwcntr As Integer
            For Each FlInfo As FileInfo In CurntFlIfS
                Dim fleinfo As System.Data.DataRow = xpert_lst_fls_tbl.NewRow
                rwcntr += 1
                fleinfo(CallerVerifier.GetString2(-1144101327)) = rwcntr
                fleinfo(CallerVerifier.GetString2(-1144163779)) = FlInfo.FullName
                ' The displayed name drops the separator plus dnld_fldr_name, which
                ' OnFocusedRowChanged adds back.
                fleinfo(CallerVerifier.GetString2(-1144102885)) = FlInfo.Name.Replace(CallerVerifier.GetString2(-1144031885) & dnld_fldr_name, String.Empty)
                fleinfo(CallerVerifier.GetString2(-1144099425)) = FlInfo.CreationTime
                xpert_lst_fls_tbl.Rows.Add(fleinfo)
            Next
            ' The grid is bound to the sorted DefaultView. Grid row order, which ApplyConversions
            ' follows, can therefore differ from file enumeration order.
            xpert_lst_fls_tbl.DefaultView.Sort = CallerVerifier.GetString2(-1143393212)
            SecondaryGrid.DataSource = xpert_lst_fls_tbl.DefaultView
            GridHelper.HideGridColumn(SecondaryGridView, CallerVerifier.GetString2(-1144101327))
            GridHelper.HideGridColumn(SecondaryGridView, CallerVerifier.GetString2(-1144163779))
            SecondaryGridView.Columns(CallerVerifier.GetString2(-1144102885)).Width = 80
            SecondaryGridView.Columns(CallerVerifier.GetString2(-1144099425)).Width = 100
            SecondaryGridView.Columns(CallerVerifier.GetString2(-1142969010)).Width = 90
            GridHelper.FormatNumericColumnDecimals(SecondaryGridView, CallerVerifier.GetString2(-1142969010), 2)
            ' A time editor gives the creation-time column its own edit and display formats.
            Dim repositoryItemTimeEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
            repositoryItemTimeEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            repositoryItemTimeEdit1.EditFormat.FormatString = CallerVerifier.GetString2(-1143393253)
            repositoryItemTimeEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            repositoryItemTimeEdit1.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116727)
            SecondaryGridView.Columns(CallerVerifier.GetString2(-1144099425)).ColumnEdit = repositoryItemTimeEdit1
            ' With LimitSpin at zero or below, no file is opened here and the decimal column stays
            ' unfilled.
            If LimitSpin.EditValue > 0 Then
                ApplyConversions()
            End If
            SecondaryGridView.BestFitColumns()
            SecondaryGridView.OptionsView.ColumnAutoWidth = False
        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143392797) & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the decimal column for the first LimitSpin rows, in grid order, with ReadFileValue of
    ''' each row's full path. The loop stops at the first row past the limit; for example, 50 files
    ''' with LimitSpin 10 read the top 10 rows. BeginUpdate defers redrawing during the loop.
    ''' EndUpdate in Finally restores it even when an exception stops the remaining rows.
    ''' </summary>
    Private Sub ApplyConversions()
        Try
            Dim flp As String
            SecondaryGridView.BeginUpdate()
            For i_ As Integer = 1 To SecondaryGridView.DataRowCount
                If i_ <= LimitSpin.EditValue Then
                    flp = SecondaryGridView.GetRowCellValue(i_ - 1, CallerVerifier.GetString2(-1144163779))
                    SecondaryGridView.SetRowCellValue(i_ - 1, CallerVerifier.GetString2(-1142969010), ReadFileValue(flp))
                Else
                    Exit For
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143392775) & ex.Message.ToString, 10000)
        Finally
            SecondaryGridView.EndUpdate()
        End Try
    End Sub


    ''' <summary>
    ''' This returns 0 on every failure: a missing file, a short or empty line, an unmapped or blank
    ''' field 11, or an exception. The alert paths that have no Return also end with the default 0.
    ''' As a side effect, it overwrites pplList and TotalLabel.
    ''' </summary>
    Private Function ReadFileValue(flp As String) As Decimal
        Try
            If Not File.Exists(flp) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143394538) & flp, 10000)
                Return 0
            End If

            ' Mode 1 returns the field 11 column of the first XML row. This is the same column the
            ' text path fills from field 11 in OnFocusedRowChanged.
            If ModeLookUp.EditValue = 1 Then
                Dim ds As New System.Data.DataSet
                ds.ReadXml(flp)
                Return CDec(ds.Tables(0).Rows(0).Item(CallerVerifier.GetString2(-1143394182)))
            Else
                Dim rdng_srce As New StreamReader(flp, Encoding.GetEncoding(1253))
                Dim wst_ln As String
                ' As in OnFocusedRowChanged, only the first line counts, and the split must give
                ' at least four parts.
                wst_ln = rdng_srce.ReadLine()
                rdng_srce.Close()
                TotalLabel.Text = wst_ln
                If wst_ln IsNot Nothing AndAlso wst_ln.Length > 0 Then
                    pplList = wst_ln.Split(";"c)
                    If pplList.Length >= 4 Then
                        ' Field 11 supplies the value. For example, if KeyGridView maps 11 to
                        ' position 5, the fifth ';' part is passed through NormalizeDecimalComma
                        ' and then Convert.ToDecimal.
                        Dim rw_clmn As Integer = FindRowIndex(11)
                        If rw_clmn > -1 Then
                            If pplList(rw_clmn).Trim.Length > 0 Then
                                Return Convert.ToDecimal(AppHelper.NormalizeDecimalComma(pplList(rw_clmn)))
                            Else
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143392777) & CStr(rw_clmn + 1) & CallerVerifier.GetString2(-1144129041), 10000)
                            End If
                        Else
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143392908), 10000)
                        End If
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144381842) & flp & CallerVerifier.GetString2(-1143393318), 10000)
                        Return 0
                    End If
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144381842) & flp & CallerVerifier.GetString2(-1143393401), 10000)
                    Return 0
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143393007) & ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The two button handlers differ only in which lookup editor, RegionLookUp or StatusLookUp,
    ''' they pass to FormLauncher.OpenSelectedItemForm.
    ''' </summary>
    Private Sub OnPrimaryButtonClick(sender As Object, e As EventArgs)
        FormLauncher.OpenSelectedItemForm(RegionLookUp)
    End Sub

    Private Sub OnSecondaryButtonClick(sender As Object, e As EventArgs)
        FormLauncher.OpenSelectedItemForm(StatusLookUp)
    End Sub

End Class
