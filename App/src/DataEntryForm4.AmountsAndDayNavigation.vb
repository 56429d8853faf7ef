' Keeps the form's quantity, rate and amount editors in step, moves a start and end date by single
' days while counting the days between them, and loads a picked part's record into the form.
' Quantity and rate changes go to MultiplyValues, while the divide handlers work the other way and
' derive a rate from an amount and a quantity. Date changes made here, by the buttons, the day
' spin handler or LoadRecord, pass through the two date editors' EditValueChanged handlers, which
' refresh the weekday captions and call UpdateDayDifference. RecalculateSelection sets
' ReferenceText, and SubtractTotals takes it from the ExtraText sum that SumAmounts writes.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Ids gathered by LoadItemIdsAndTotal in RecalculateSelection; it is cleared at the start of
    ''' every recalculation, and its count decides whether DetailsGroup is enabled.
    ''' </summary>
    Dim TotalDayArray As List(Of Integer)
    ''' <summary>
    ''' Value written back into FO by ResetForm.
    ''' </summary>
    Dim TotalDay_Index As Integer
    ''' <summary>
    ''' Set to True by RecalculateSelection when ids were found for an FO value above 1, and to
    ''' False when none were.
    ''' </summary>
    Dim EditStatus As Boolean
    ''' <summary>
    ''' Query text shared by both queries in LoadRecord; each query overwrites it before it is run.
    ''' </summary>
    Dim strData As String

#Region " Calculation Functuion Zone "

    Private Sub OnQuantityOneChanged(sender As Object, e As EventArgs)
        ' TextBox30 is the middle argument, and DivideEditValues derives it back as TextBox52
        ' divided by PrimarySpinEdit.
        MultiplyValues(PrimarySpinEdit, TextBox30, TextBox52)
    End Sub

    Private Sub OnRateOneChanged(sender As Object, e As EventArgs)
        ' Same triple as OnRateTwoChanged, so either change reruns the same calculation;
        ' RecalculateRatioOne is its inverse.
        MultiplyValues(SecondarySpinEdit, TextBox24, AmountTwoText)
    End Sub

    Private Sub OnRateTwoChanged(sender As Object, e As EventArgs)
        MultiplyValues(SecondarySpinEdit, TextBox24, AmountTwoText)
    End Sub

    Private Sub OnQuantityTwoChanged(sender As Object, e As EventArgs)
        ' Same triple as OnQuantityThreeChanged; RecalculateRatioTwo derives RateThreeText back
        ' from AmountThreeText.
        MultiplyValues(Spin13, RateThreeText, AmountThreeText)
    End Sub

    Private Sub OnQuantityThreeChanged(sender As Object, e As EventArgs)
        MultiplyValues(Spin13, RateThreeText, AmountThreeText)
    End Sub

    Private Sub DivideEditValues(sender As Object, e As EventArgs)
        Try
            ' For example, an amount of 120 over a quantity of 4 gives 30. If the late-bound
            ' division throws, the empty catch leaves TextBox30 as it was.
            TextBox30.EditValue = TextBox52.EditValue / PrimarySpinEdit.EditValue
        Catch

        End Try
    End Sub

    Private Sub OnGroupACheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Check_A.CheckedChanged
        SetGroupAVisible(CheckEdit_Check_A.Checked)
    End Sub

    Private Sub SetGroupAVisible(visible As Boolean)
        GroupAFieldOne.Visible = visible
        GroupAFieldTwo.Visible = visible
        GroupAFieldThree.Visible = visible
        GroupAFieldFour.Visible = visible
    End Sub

    Private Sub OnGroupBCheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Check_B.CheckedChanged
        SetGroupBVisible(CheckEdit_Check_B.Checked)
    End Sub

    Private Sub SetGroupBVisible(visible As Boolean)
        GroupBFieldOne.Visible = visible
        GroupBFieldTwo.Visible = visible
        GroupBFieldThree.Visible = visible
        GroupBFieldFour.Visible = visible
    End Sub

    Private Sub OnShowListClicked(sender As Object, e As EventArgs)
        FormLauncher.OpenSelectedItemForm(Combo11)
    End Sub

    Private Sub OnPreviousDayClicked(sender As Object, e As EventArgs)
        ' Navigation is refused with a timed alert when FO.EditValue is above 1 and CalTotalQty
        ' holds a valid pick. This button has no lower bound and can move the start date back
        ' freely.
        If Not (FO.EditValue > 1 And GridHelper.ValidateSearchLookUpEdit(CalTotalQty, String.Empty, False, False)) Then
            Dim FODate As DateTime = EditTime_StartFromDate.DateTime.Date.AddDays(-1)
            EditTime_StartFromDate.DateTime = FODate.Date
            ' Setting the start date also raises OnStartDateEdited, which rewrites this caption
            ' and recounts the days.
            LabelControl_FoToDate.Text = AppHelper.GetGreekWeekdayName(EditTime_StartFromDate.DateTime)
        Else
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143597464), 10000)
        End If
    End Sub

    Private Sub OnNextDayClicked(sender As Object, e As EventArgs)
        If Not (FO.EditValue > 1 And GridHelper.ValidateSearchLookUpEdit(CalTotalQty, String.Empty, False, False)) Then
            Dim getDateTime As DateTime = FoDate_0.DateTime.Date
            ' The start date moves forward only while it is strictly before the end date, so this
            ' button never pushes the start past the end.
            If getDateTime.Date > EditTime_StartFromDate.DateTime.Date Then
                EditTime_StartFromDate.DateTime = EditTime_StartFromDate.DateTime.Date.AddDays(1).Date
                LabelControl_FoToDate.Text = AppHelper.GetGreekWeekdayName(EditTime_StartFromDate.DateTime)
            End If
        Else
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143597464), 10000)
        End If
    End Sub

    Private Sub OnNextDayEndClicked(sender As Object, e As EventArgs)
        If Not (FO.EditValue > 1 And GridHelper.ValidateSearchLookUpEdit(CalTotalQty, String.Empty, False, False)) Then
            ' The end date has no upper bound here; the new value reaches OnEndDateEdited, which
            ' recounts the days.
            FoDate_0.DateTime = FoDate_0.DateTime.Date.AddDays(1).Date
            LabelControl_ToDate.Text = AppHelper.GetGreekWeekdayName(FoDate_0.DateTime)
        Else
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143597464), 10000)
        End If
    End Sub

    Private Sub OnPreviousDayEndClicked(sender As Object, e As EventArgs)
        If Not (FO.EditValue > 1 And GridHelper.ValidateSearchLookUpEdit(CalTotalQty, String.Empty, False, False)) Then
            Dim getDateTime As DateTime = FoDate_0.DateTime.Date
            ' The end date steps back only while it is after the start date, so it stops when it
            ' equals the start and never goes below it.
            If getDateTime.Date > EditTime_StartFromDate.DateTime.Date Then
                FoDate_0.DateTime = FoDate_0.DateTime.Date.AddDays(-1).Date
                LabelControl_ToDate.Text = AppHelper.GetGreekWeekdayName(FoDate_0.DateTime)
            End If
        Else
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143597464), 10000)
        End If
    End Sub

    Private Sub OnStartDateEdited(sender As Object, e As EventArgs) Handles EditTime_StartFromDate.EditValueChanged
        LabelControl_FoToDate.Text = AppHelper.GetGreekWeekdayName(EditTime_StartFromDate.DateTime)
        UpdateDayDifference()
    End Sub

    Private Sub OnEndDateEdited(sender As Object, e As EventArgs) Handles FoDate_0.EditValueChanged
        LabelControl_ToDate.Text = AppHelper.GetGreekWeekdayName(FoDate_0.DateTime)
        UpdateDayDifference()
    End Sub

    ''' <summary>
    ''' Counts the whole days from start to end and shows that count; it also rebuilds up to three
    ''' range captions, each only when its own lookup holds a valid pick.
    ''' </summary>
    Private Sub UpdateDayDifference()

        Dim TotalDay As Integer = 0

        Try
            Dim difference As TimeSpan = FoDate_0.DateTime.Subtract(EditTime_StartFromDate.DateTime)
            ' Days is the whole-day part of the span. A start of the 1st at 00:00 and an end of
            ' the 4th at 00:00 give 3, and an end before the start gives a negative count. If
            ' anything throws, TotalDay stays 0.
            TotalDay = difference.Days
        Catch

        End Try

        Label_TotalFoDay.Text = CallerVerifier.GetString2(-1143579790) + TotalDay.ToString()

        If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
            ' The day count goes into the quantity spin only when LookUp54 has a valid pick.
            ' The three range captions are likewise rebuilt only for their own valid lookups.
            PrimarySpinEdit.EditValue = TotalDay
            ' The caption is built from the label's Tag followed by the start and end dates as
            ' text, joined by fixed strings.
            Label_Days.Text = Label_Days.Tag & CallerVerifier.GetString2(-1143597545) & EditTime_StartFromDate.Text & CallerVerifier.GetString2(-1143597084) & FoDate_0.Text & CallerVerifier.GetString2(-1144100262)
        End If

        If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
            TextBox41.Text = TextBox41.Tag & CallerVerifier.GetString2(-1143597545) & EditTime_StartFromDate.Text & CallerVerifier.GetString2(-1143597084) & FoDate_0.Text & CallerVerifier.GetString2(-1144100262)
        End If

        If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
            TextBox3.Text = TextBox3.Tag & CallerVerifier.GetString2(-1143597545) & EditTime_StartFromDate.Text & CallerVerifier.GetString2(-1143597084) & FoDate_0.Text & CallerVerifier.GetString2(-1144100262)
        End If
    End Sub

    Private Sub OnDayOffsetChanged(sender As Object, e As EventArgs)
        ' Negative values are ignored, so this path never puts the end date before the start. A
        ' start of the 10th with a value of 3 sets the end to the 13th. The new end date then
        ' reaches OnEndDateEdited, which recounts the days.
        If PrimarySpinEdit.EditValue >= 0 Then
            FoDate_0.DateTime = EditTime_StartFromDate.DateTime.Date.AddDays(PrimarySpinEdit.EditValue).Date
        End If
    End Sub

    Private Sub OnCustomEnabledChanged(sender As Object, e As EventArgs) Handles CheckEdit_AllowTimeLab.CheckedChanged
        ' The time-delay lookup is editable only while its check box is ticked.
        LookUpEdit_TimeDelay.Enabled = CheckEdit_AllowTimeLab.Checked
    End Sub

#End Region

    Private Sub RecalculateRatioOne(sender As Object, e As EventArgs)
        Try
            ' Inverse of the MultiplyValues call on SecondarySpinEdit, TextBox24 and
            ' AmountTwoText. A failure in the division leaves TextBox24 unchanged.
            TextBox24.EditValue = AmountTwoText.EditValue / SecondarySpinEdit.EditValue
        Catch

        End Try
    End Sub

    Private Sub RecalculateRatioTwo(sender As Object, e As EventArgs)
        Try
            ' Inverse of the MultiplyValues call on Spin13, RateThreeText and AmountThreeText. A
            ' failure in the division leaves RateThreeText unchanged.
            RateThreeText.EditValue = AmountThreeText.EditValue / Spin13.EditValue
        Catch

        End Try
    End Sub

#Region " ====== Balance QTY ======== "
    Private Sub SumAmounts()
        Try
            ' The sum is written first so that SubtractTotals works from the new ExtraText. For
            ' example, 100 + 50 + 0 + 25 gives 175, and a ReferenceText of 75 then leaves 100 in
            ' RemarksText.
            ExtraText.EditValue = TextBox52.EditValue + AmountTwoText.EditValue + CodeText.EditValue + AmountThreeText.EditValue
            SubtractTotals()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SubtractTotals()
        Try
            ' RemarksText is the remaining balance, meaning the summed amounts less the reference
            ' total set by RecalculateSelection.
            RemarksText.EditValue = ExtraText.EditValue - ReferenceText.EditValue
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub AddAmounts()
        Try
            ' Any exception in the addition is reported through ShowTimedAlert with its message
            ' appended, and GrandTotalText keeps its old value.
            GrandTotalText.EditValue = TaxText.EditValue + TotalText.EditValue
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) + ex.Message.ToString(), 10000)
        End Try
    End Sub
#End Region

    Private Sub ResetForm(sender As Object, e As EventArgs)
        SimpleButton_SaveStatus.Enabled = True
        ' The entry pick is cleared and FO is restored from TotalDay_Index before the refresh
        ' runs, so the refresh sees the reset state.
        CalTotalQty.EditValue = DBNull.Value
        FO.EditValue = TotalDay_Index
        HandleRefreshClick(Nothing, Nothing)
    End Sub

    Private Sub OpenNewEntryDialog(sender As Object, e As EventArgs)
        Try
            ' Opens a modal picker with GridLookUpEdit_PartName as its last argument. The form is
            ' owned by this one and is disposed when the dialog closes. Errors are swallowed.
            Using f As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, GridLookUpEdit_PartName)
                Me.AddOwnedForm(f)
                f.ShowDialog()
            End Using
        Catch
        End Try
    End Sub

    Private Sub ShowSelectionList(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(GridLookUpEdit_PartName, String.Empty, False, False) Then
                ' A valid part pick opens the detail view for that part's id. Otherwise the report
                ' list opens with no id.
                FormLauncher.OpenGridDetail(Me, CInt(GridLookUpEdit_PartName.EditValue), Nothing,
                         String.Empty, Nothing, False,
                         Nothing, False, False, True)
            Else
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            End If
        Catch
        End Try
    End Sub

    Private Sub LoadRecord(sender As Object, e As EventArgs)
        ' Group15 is locked while a part is picked and unlocked when the pick is cleared.
        If GridHelper.ValidateSearchLookUpEdit(GridLookUpEdit_PartName, String.Empty, False, False) Then
            Group15.Enabled = False
            Try
                ' The first query is keyed on the picked part's id.
                strData = CallerVerifier.GetString2(-1143597109) + CInt(GridLookUpEdit_PartName.EditValue).ToString() + CallerVerifier.GetString2(-1144100262)

                ' Local mode reads through SqlClient, and other modes through OleDb. Both branches
                ' read the same columns into the same editors.
                If DataAccess.IsLocalMode Then
                    Using dataReader_mysql As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, strData, True)
                        If dataReader_mysql.HasRows Then
                            dataReader_mysql.Read()
                            LookUp34.EditValue = dataReader_mysql(CallerVerifier.GetString2(-1144216835))
                            ' One column feeds both LookUp34 and TextEdit_QtyPerDay.
                            TextEdit_QtyPerDay.EditValue = dataReader_mysql(CallerVerifier.GetString2(-1144216835))
                            ' Setting the dates raises OnStartDateEdited and OnEndDateEdited, so
                            ' the captions and day count follow the loaded record.
                            EditTime_StartFromDate.DateTime = dataReader_mysql(CallerVerifier.GetString2(-1144104745))
                            ' When the end-date column is DBNull, the end date falls back to the
                            ' start-date column, which gives a zero-day range.
                            If dataReader_mysql(CallerVerifier.GetString2(-1144179718)) Is DBNull.Value Then
                                FoDate_0.DateTime = dataReader_mysql(CallerVerifier.GetString2(-1144104745))
                            Else
                                FoDate_0.DateTime = dataReader_mysql(CallerVerifier.GetString2(-1144179718))
                            End If
                        End If
                    End Using
                Else
                    Using dataReader_SQL As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, strData, True)
                        If dataReader_SQL.HasRows Then
                            dataReader_SQL.Read()
                            LookUp34.EditValue = dataReader_SQL(CallerVerifier.GetString2(-1144216835))
                            TextEdit_QtyPerDay.EditValue = dataReader_SQL(CallerVerifier.GetString2(-1144216835))
                            EditTime_StartFromDate.DateTime = dataReader_SQL(CallerVerifier.GetString2(-1144104745))
                            If dataReader_SQL(CallerVerifier.GetString2(-1144179718)) Is DBNull.Value Then
                                FoDate_0.DateTime = dataReader_SQL(CallerVerifier.GetString2(-1144104745))
                            Else
                                FoDate_0.DateTime = dataReader_SQL(CallerVerifier.GetString2(-1144179718))
                            End If
                        End If
                    End Using
                End If
                ' Spin13 is reset to 1 before the second query, so it stays 1 if that query
                ' returns no rows.
                Spin13.EditValue = 1

                ' The second query is also keyed on the part id. Its first row fills Spin13,
                ' RateThreeText and Memo7.
                strData = CallerVerifier.GetString2(-1143597179) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144488434), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143597242) + CInt(GridLookUpEdit_PartName.EditValue).ToString() + CallerVerifier.GetString2(-1143597310)

                If DataAccess.IsLocalMode Then
                    Using data_mysql As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, strData, True)
                        If data_mysql.HasRows Then
                            data_mysql.Read()
                            Spin13.EditValue = data_mysql(CallerVerifier.GetString2(-1144126548))
                            RateThreeText.EditValue = data_mysql(CallerVerifier.GetString2(-1144212110))
                            Memo7.EditValue = data_mysql(CallerVerifier.GetString2(-1143416655))
                        End If
                    End Using

                Else
                    Using data_sql As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, strData, True)
                        If data_sql.HasRows Then
                            data_sql.Read()
                            Spin13.EditValue = data_sql(CallerVerifier.GetString2(-1144126548))
                            RateThreeText.EditValue = data_sql(CallerVerifier.GetString2(-1144212110))
                            Memo7.EditValue = data_sql(CallerVerifier.GetString2(-1143416655))
                        End If
                    End Using
                End If


            Catch ex As Exception
                ' A failure in either query skips everything after it, while Group15 stays
                ' disabled.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143596827) + ex.Message.ToString(), 10000)
            End Try
        Else
            Group15.Enabled = True
        End If
    End Sub

    Private Sub ShowLookUpPopup(sender As Object, e As EventArgs)
        Try
            ' The popup layout is set before ShowPopup, so it opens with one column hidden,
            ' another at width 150 and the columns best-fitted. If any step throws, the popup does
            ' not open.
            GridLookUpEdit_PartName.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridLookUpEdit_PartName.Properties.View.Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            GridLookUpEdit_PartName.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            GridLookUpEdit_PartName.Properties.View.BestFitColumns()
            GridLookUpEdit_PartName.ShowPopup()
        Catch
        End Try
    End Sub

    Private Sub OpenEntryEditor(sender As Object, e As EventArgs)
        Try
            ' Same modal picker as OpenNewEntryDialog, but bound to CalTotalQty.
            Using f As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, CalTotalQty)
                Me.AddOwnedForm(f)
                f.ShowDialog()
            End Using
        Catch
        End Try
    End Sub

    Private Sub ShowEntryList(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(CalTotalQty, String.Empty, False, False) Then
                ' Same as ShowSelectionList but for CalTotalQty, and the eighth argument is True
                ' here.
                FormLauncher.OpenGridDetail(Me, CInt(CalTotalQty.EditValue), Nothing,
                         String.Empty, Nothing, False,
                         Nothing, True, False, True)
            Else
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            End If
        Catch
        End Try
    End Sub

    Private Sub ShowSecondLookUpPopup(sender As Object, e As EventArgs)
        Try
            ' Applies the same popup layout as ShowLookUpPopup to CalTotalQty before opening it.
            CalTotalQty.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CalTotalQty.Properties.View.Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            CalTotalQty.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            CalTotalQty.Properties.View.BestFitColumns()
            CalTotalQty.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds TotalDayArray and ReferenceText for an item, according to FO.EditValue, and then
    ''' recomputes the balance.
    ''' </summary>
    Private Sub RecalculateSelection(itemId As Integer)
        Dim parentId As Integer
        Try
            TotalDayArray.Clear()
            ' The reference is zeroed and the balance recomputed first, so a failure later in this
            ' method leaves a zero reference instead of the previous one.
            ReferenceText.EditValue = 0
            SubtractTotals()
            Dim total As Decimal = 0
            ' A value of 1 loads nothing and leaves the total at 0. Values of 2 and 3 load the
            ' item, and 3 also loads its parent when one is found. Any other value loads nothing.
            If FO.EditValue = 1 Then
            ElseIf FO.EditValue = 2 Then
                LoadItemIdsAndTotal(itemId, TotalDayArray, total)
            ElseIf FO.EditValue = 3 Then
                LoadItemIdsAndTotal(itemId, TotalDayArray, total)
                parentId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143596813) + CStr(itemId))
                If parentId > 0 Then
                    ' The parent's ids and total go into the same list and variable as the item's.
                    LoadItemIdsAndTotal(parentId, TotalDayArray, total)
                End If
            End If
            ReferenceText.EditValue = total
            SubtractTotals()
            ' The enabled states change only for FO values above 1. With a value of 1 they stay as
            ' they were.
            If FO.EditValue > 1 Then
                ' Found ids open DetailsGroup and lock Combo31 and SelectionEdit. An empty list
                ' reverses all three.
                If TotalDayArray.Count > 0 Then
                    EditStatus = True
                    DetailsGroup.Enabled = True
                    Combo31.Enabled = False
                    SelectionEdit.Enabled = False
                Else
                    EditStatus = False
                    DetailsGroup.Enabled = False
                    Combo31.Enabled = True
                    SelectionEdit.Enabled = True
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143596827) + ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
