' Prepares the report filter form when it loads, and supplies date checks and selection-count
' helpers for it. On load it checks access, then fills the start and end date fields from the
' extreme results of four scalar queries each. It binds five checked lists to queries kept in
' their Tag properties, sets the initial checked values from further queries, and builds four
' caption texts from a padded scalar value and the two dates. DataAccess.ControlTypeName is shared
' scratch state: each step assigns a query text to it just before running it, so its value holds
' only until the next assignment. The dates must be filled before UpdateCaptions runs, because the
' captions read them.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports.UI
Imports AlnoLin.WinPrinting

Partial Public NotInheritable Class ReportFilterForm9
	Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

#End Region

#Region "Events"

	''' <summary>
	''' Runs on form load. Any exception from the steps below is shown as a ten-second alert and
	''' skips the remaining steps, while the Finally block still translates the form's texts.
	''' </summary>
	Private Sub OnRunClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Try
			' Feature 203 must be allowed; otherwise the user sees an error that includes the
			' feature number and application info, and the form is asked to close.
			If Not MainMenuHelper.IsFeatureAllowed(203, CallerVerifier.GetString2(-1144247508)) Then
				XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(203) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

				Me.Close()
			End If

			' A second gate: when the value from FormLauncher.CodeChars(5) matches a fixed value,
			' an error is shown and the form is asked to close.
			If CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144099316) Then
				XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143705106)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

				Me.Close()
			End If

			' Dates are loaded before anything else so that UpdateCaptions, at the end, reads
			' filled fields.
			Me.ClampStartDate()

			Me.ClampEndDate()

			Me.CaptionLabel02.Text = Me._formTitle

			Dim firstFilter As String = String.Empty

			' The optional filter is used only when its on/off setting is True and its text
			' setting is non-empty; semicolons in the stored list become commas, so "A;B" turns
			' into "A,B".
			If CBool((DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0)) Then
				firstFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(Chr(59), Chr(44))
			End If

			' The Tag holds the full query text for the list; the filter fragment is spliced in
			' only when a filter was read, otherwise just the fixed start and end parts are
			' joined.
			Me.ChoiceList03.Tag = CallerVerifier.GetString2(-1145007889) + CStr(IIf(firstFilter.Length > 0, CallerVerifier.GetString2(-1144841228) + firstFilter + CallerVerifier.GetString2(-1144051193), String.Empty)) + CallerVerifier.GetString2(-1144841308)

			GridHelper.BindCheckedComboBoxToQuery(Me.ChoiceList03, CStr(Me.ChoiceList03.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

			' The query is built around DataAccess.ExportFolderName and parked in the shared
			' ControlTypeName, where ConcatenateColumn reads it; its result becomes the list's
			' checked values.
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704878) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144100262)

			Me.ChoiceList03.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)

			Me.ChoiceList03.RefreshEditValue()

			Me.ChoiceList18.Tag = CallerVerifier.GetString2(-1143704963)

			GridHelper.BindCheckedComboBoxToQuery(Me.ChoiceList18, CStr(Me.ChoiceList18.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))

			' ChoiceList18 starts with every item checked; OnCheckListChanged keeps _currentPage
			' equal to its checked count when its edit value changes.
			Me.ChoiceList18.CheckAll()

			Me.ChoiceList27.Tag = CallerVerifier.GetString2(-1143704616)

			GridHelper.BindCheckedComboBoxToQuery(Me.ChoiceList27, CStr(Me.ChoiceList27.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704742) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144100262)

			Me.ChoiceList27.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)

			Me.ChoiceList27.RefreshEditValue()

			Me.ChoiceList32.Tag = CallerVerifier.GetString2(-1143704327)

			GridHelper.BindCheckedComboBoxToQuery(Me.ChoiceList32, CStr(Me.ChoiceList32.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))

			' ChoiceList32 likewise starts with every item checked.
			Me.ChoiceList32.CheckAll()

			Dim secondFilter As String = String.Empty

			' Same optional-filter pattern as for ChoiceList03, with its own pair of settings.
			If CBool((DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0)) Then
				secondFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(Chr(59), Chr(44))
			End If

			Me.ChoiceList29.Tag = CallerVerifier.GetString2(-1145008215) + CStr(IIf(secondFilter.Length > 0, CallerVerifier.GetString2(-1144841013) + secondFilter + CallerVerifier.GetString2(-1144051193), String.Empty)) + CallerVerifier.GetString2(-1144841051)

			GridHelper.BindCheckedComboBoxToQuery(Me.ChoiceList29, CStr(Me.ChoiceList29.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704484) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144100262)

			Me.ChoiceList29.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)

			Me.ChoiceList29.RefreshEditValue()

			Dim thirdFilter As String = String.Empty

			' Third use of the same pattern, feeding ChoiceList34.
			If CBool((DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Length > 0)) Then
				thirdFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Replace(Chr(59), Chr(44))
			End If

			Me.ChoiceList34.Tag = CallerVerifier.GetString2(-1143704069) + CStr(IIf(thirdFilter.Length > 0, CallerVerifier.GetString2(-1143704174) + thirdFilter + CallerVerifier.GetString2(-1144051193), String.Empty)) + CallerVerifier.GetString2(-1143704254)

			GridHelper.BindCheckedComboBoxToQuery(Me.ChoiceList34, CStr(Me.ChoiceList34.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143704270) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144100262)

			Me.ChoiceList34.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)

			Me.ChoiceList34.RefreshEditValue()

			' The scalar text has formatting characters removed and is limited by
			' TruncateWithWarning with a length of 12. It is then left-padded with underscores to
			' a width of 12, so "AB123" becomes "_______AB123".
			Me._lastQuery = AppHelper.RemoveFormattingChars(DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)), CallerVerifier.GetString2(-1144076964))

			Me._lastQuery = AppHelper.TruncateWithWarning(Me._lastQuery, 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).PadLeft(12, Chr(95))

			' Runs last, since it needs both _lastQuery and the two dates.
			Me.UpdateCaptions()
		Catch ex As System.Exception

			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally

			TranslationModule.TranslateForm(Me, Nothing, Nothing)
		End Try
	End Sub

	''' <summary>
	''' Builds four texts that share one prefix, the padded value, the start date and the end date,
	''' joined by the same separator, and that differ only in their closing suffix. Both dates use
	''' one format string and drop the time part. A failure shows a ten-second alert with a fixed
	''' prefix before the message.
	''' </summary>
	Private Sub UpdateCaptions()

		Try
			Dim startText As String = Format(Me.DateField07.DateTime.Date, CallerVerifier.GetString2(-1143703931))

			Dim endText As String = Format(Me.DateField06.DateTime.Date, CallerVerifier.GetString2(-1143703931))

			Me.TextField10.Text = CallerVerifier.GetString2(-1143703916) + Me._lastQuery + CallerVerifier.GetString2(-1144076964) + startText + CallerVerifier.GetString2(-1144076964) + endText + CallerVerifier.GetString2(-1143703966)

			Me.TextField24.Text = CallerVerifier.GetString2(-1143703916) + Me._lastQuery + CallerVerifier.GetString2(-1144076964) + startText + CallerVerifier.GetString2(-1144076964) + endText + CallerVerifier.GetString2(-1143703949)

			Me.TextField40.Text = CallerVerifier.GetString2(-1143703916) + Me._lastQuery + CallerVerifier.GetString2(-1144076964) + startText + CallerVerifier.GetString2(-1144076964) + endText + CallerVerifier.GetString2(-1143703988)

			Me.TextField37.Text = CallerVerifier.GetString2(-1143703916) + Me._lastQuery + CallerVerifier.GetString2(-1144076964) + startText + CallerVerifier.GetString2(-1144076964) + endText + CallerVerifier.GetString2(-1143703971)
		Catch ex As System.Exception

			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) + ex.Message.ToString, 10000)
		End Try
	End Sub

	''' <summary>
	''' Sets the end date field to the latest of a fixed starting date and the results of four
	''' scalar queries. Each query is placed in the shared ControlTypeName and run; DBNull results
	''' are skipped, and the comparisons are late-bound on Object values. Any error is swallowed,
	''' leaving the field as it was.
	''' </summary>
	Public Sub ClampEndDate()
		Try
			Dim latestDate As Object = CDate(CallerVerifier.GetString2(-1144842496))

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)

			Dim queryValue As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue > latestDate Then
					latestDate = queryValue
				End If
			End If

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)

			queryValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue > latestDate Then
					latestDate = queryValue
				End If
			End If

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143488660)

			queryValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue > latestDate Then
					latestDate = queryValue
				End If
			End If

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502549)

			queryValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue > latestDate Then
					latestDate = queryValue
				End If
			End If

			' If no query beat the starting date, the field gets AliceBlue, otherwise Azure, so
			' the colour shows whether the date came from data.
			If latestDate = CDate(CallerVerifier.GetString2(-1144842496)) Then

				CType(Me.DateField06, TextEdit).BackColor = System.Drawing.Color.AliceBlue
			Else
				CType(Me.DateField06, TextEdit).BackColor = System.Drawing.Color.Azure
			End If

			Me.DateField06.EditValue = latestDate
		Catch
		End Try
	End Sub

	''' <summary>
	''' Mirror of ClampEndDate for the start field: it keeps the earliest of its own fixed starting
	''' date and four query results. If the queries return D1, DBNull, D2 and D3, the smallest of
	''' D1, D2, D3 and the starting value wins. Errors are swallowed the same way.
	''' </summary>
	Public Sub ClampStartDate()
		Try
			Dim earliestDate As Object = CDate(CallerVerifier.GetString2(-1144841779))

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)

			Dim queryValue As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue < earliestDate Then
					earliestDate = queryValue
				End If
			End If

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)

			queryValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue < earliestDate Then
					earliestDate = queryValue
				End If
			End If

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143504665)

			queryValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue < earliestDate Then
					earliestDate = queryValue
				End If
			End If

			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143502126)

			queryValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not queryValue Is System.DBNull.Value Then

				If queryValue < earliestDate Then
					earliestDate = queryValue
				End If
			End If

			' Same colour rule as the end field: AliceBlue means no query result was earlier than
			' the starting date.
			If earliestDate = CDate(CallerVerifier.GetString2(-1144841779)) Then

				CType(Me.DateField07, TextEdit).BackColor = System.Drawing.Color.AliceBlue
			Else
				CType(Me.DateField07, TextEdit).BackColor = System.Drawing.Color.Azure
			End If

			Me.DateField07.EditValue = earliestDate
		Catch

		End Try
	End Sub

#End Region

#Region "Functions"

	''' <summary>
	''' Returns False after a warning when either date is empty (DateTime compared with Nothing
	''' means DateTime.MinValue) or when the start is after the end; equal dates pass. An exception
	''' shows an error and also returns False.
	''' </summary>
	Private Function ValidateDates() As Boolean
		Try
			If Me.DateField07.DateTime = Nothing Then
				XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491400)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

				Return False
			End If

			If Me.DateField06.DateTime = Nothing Then
				XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491565)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

				Return False
			End If

			If Me.DateField07.DateTime > Me.DateField06.DateTime Then
				XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143491210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

				Return False
			End If

			Return True
		Catch ex As System.Exception

			XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

			Return False
		End Try

	End Function

	''' <summary>
	''' Shows SelectionForm3 modally for ChoiceList18 as an owned form, then detaches and disposes
	''' it once the dialog closes.
	''' </summary>
	Private Sub OnOpenPreviewClick(ByVal sender As Object, ByVal e As EventArgs)
		Dim selectionForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Me.ChoiceList18, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)

		Me.AddOwnedForm(selectionForm)

		selectionForm.ShowDialog()

		Me.RemoveOwnedForm(selectionForm)

		selectionForm.Dispose()
	End Sub


	''' <summary>
	''' Counts checked values by splitting the edit value on commas: "a,b,c" gives 3, and an empty
	''' value gives 0. The count is kept in _currentPage and shown in CaptionLabel17; errors are
	''' ignored.
	''' </summary>
	Private Sub OnCheckListChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChoiceList18.EditValueChanged
		Try
			Dim checkedCount As Integer

			If Me.ChoiceList18.EditValue = String.Empty Then
				checkedCount = 0
			Else
				checkedCount = Me.ChoiceList18.EditValue.ToString().Split(Chr(44)).Length
			End If

			Me._currentPage = checkedCount

			Me.CaptionLabel17.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)), checkedCount)

			Me.ChoiceList18.RefreshEditValue()
		Catch
		End Try
	End Sub

	''' <summary>
	''' True when the checked count recorded in _currentPage equals the total item count of
	''' ChoiceList18, for example 7 of 7 items checked.
	''' </summary>
	Private Function IsCheckListUnchanged() As Boolean

		If Me.ChoiceList18.Properties.Items.Count = Me._currentPage Then
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' Compares the total item count of ChoiceList32 with _baselineCount, and is True only on an
	''' exact match.
	''' </summary>
	Private Function IsSecondListUnchanged() As Boolean

		If Me.ChoiceList32.Properties.Items.Count = Me._baselineCount Then
			Return True
		Else
			Return False
		End If
	End Function

#End Region

End Class
