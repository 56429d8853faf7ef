' Opens grid and batch windows. Each Show method builds a source string from fixed fragments
' fetched through CallerVerifier.GetString2 and appends a filter. It then fills placeholders in a
' settings string and passes both to a grid form, which it attaches to ownerForm and shows without
' waiting. Nine of the methods cover their work with a DevExpress wait form that a Finally block
' closes, while the two export methods switch ownerForm's cursor instead. Most methods store the
' source string in the shared DataAccess.ControlTypeName, so the last one to run leaves its text
' there; ShowReportOptions keeps its own in a local. Exceptions are reported with
' GridHelper.ShowTimedAlert rather than passed to the caller.
Imports System.Web
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Module FormLauncher

	''' <summary>
	''' Builds the source text for a MainGridForm from three lookup values, the customer code and
	''' name, MainMenuHelper feature flags and an optional code restriction read from settings, then
	''' opens the form. The caller's filterText takes priority over defaultFilter, and baseFilter is
	''' applied on its own only when both are empty.
	''' </summary>
	Sub ShowReportPreview(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			Dim baseFilter As String = String.Empty
			' The wait form is shown before any lookups so it covers the data access. The Finally
			' block closes it whether or not an exception is thrown.
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			' Each lookup result is tested only with Length > 0 further down. A non-empty value
			' adds one segment to the source text and one entry to viewSettings, so the two must
			' stay in step.
			Dim lookupValue1 As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143059503))
			Dim lookupValue2 As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143059552))
			Dim lookupValue3 As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143260581))
			' baseFilter starts from a fixed fragment and may be extended with the allowed-code
			' list. It serves as the base for both the caller's filter and the default filter.
			baseFilter = CallerVerifier.GetString2(-1143253816)
			Dim allowedCodes As String = String.Empty
			' The restriction applies only when the flag setting equals 1 and the code list is
			' non-empty. A missing flag defaults to False, which does not equal 1. Because And
			' (not AndAlso) evaluates both sides, the list setting is read even when the flag is
			' off.
			If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Length > 0 Then
				' Stored codes are separated by semicolons and turned into commas before being
				' wrapped between two fixed fragments. For example, "A;B;C" becomes "A,B,C".
				allowedCodes = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Replace(";"c, ","c)
				baseFilter &= CallerVerifier.GetString2(-1143265434) & allowedCodes & CallerVerifier.GetString2(-1144051193)
			End If
			Dim viewSettings As String = String.Empty
			' IsDirty selects one of two templates. Both share the same display-text pieces and
			' optional segments but differ in their fixed fragments and in where one separator
			' falls. Each BuildDisplayText call receives a feature flag, so its output can vary
			' with which features are enabled.
			If DataAccess.IsDirty Then
				' Each optional segment is emitted only for a non-empty value and closed with the
				' same fragment. With lookupValue1 set to "X" and the other two lookups empty,
				' exactly one lookup segment is added. IIf evaluates both of its branches, so
				' every fragment is fetched regardless of the test.
				DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143260630) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1143260263) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143260408), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1143259926), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1143259959), MainMenuHelper.FeatureFourEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144672855), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1143259946) & IIf(lookupValue1.Length > 0, CallerVerifier.GetString2(-1143275325) & lookupValue1 & CallerVerifier.GetString2(-1144186110), String.Empty) & String.Empty & IIf(lookupValue2.Length > 0, CallerVerifier.GetString2(-1143275353) & lookupValue2 & CallerVerifier.GetString2(-1144186110), String.Empty) & String.Empty & IIf(lookupValue3.Length > 0, CallerVerifier.GetString2(-1143275365) & lookupValue3 & CallerVerifier.GetString2(-1144186110), String.Empty) & IIf(CustomerCode.Length > 0, CallerVerifier.GetString2(-1143275393) & CustomerCode & CallerVerifier.GetString2(-1144186110), String.Empty) & IIf(CustomerName.Length > 0, CallerVerifier.GetString2(-1143275440) & CustomerName & CallerVerifier.GetString2(-1144186110), String.Empty) & CallerVerifier.GetString2(-1143275512) & CallerVerifier.GetString2(-1143275154) & CallerVerifier.GetString2(-1143274912) & CallerVerifier.GetString2(-1143274589) & CallerVerifier.GetString2(-1143274258) & CallerVerifier.GetString2(-1143274399) & CallerVerifier.GetString2(-1143274016) & CallerVerifier.GetString2(-1143274137) & CallerVerifier.GetString2(-1143273753) & CallerVerifier.GetString2(-1143273865) & CallerVerifier.GetString2(-1143273561) & CallerVerifier.GetString2(-1143273236) & CallerVerifier.GetString2(-1143273386) & CallerVerifier.GetString2(-1143273113)
			Else
				DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143260630) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1143260263) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143260408), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1143259926), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1143259959), MainMenuHelper.FeatureFourEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144672855), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1143272782) & IIf(lookupValue1.Length > 0, CallerVerifier.GetString2(-1143271861) & lookupValue1 & CallerVerifier.GetString2(-1144186110), String.Empty) & String.Empty & IIf(lookupValue2.Length > 0, CallerVerifier.GetString2(-1143271890) & lookupValue2 & CallerVerifier.GetString2(-1144186110), String.Empty) & String.Empty & IIf(lookupValue3.Length > 0, CallerVerifier.GetString2(-1143271935) & lookupValue3 & CallerVerifier.GetString2(-1144186110), String.Empty) & IIf(CustomerCode.Length > 0, CallerVerifier.GetString2(-1143275393) & CustomerCode & CallerVerifier.GetString2(-1144186110), String.Empty) & IIf(CustomerName.Length > 0, CallerVerifier.GetString2(-1143275440) & CustomerName & CallerVerifier.GetString2(-1144186110), String.Empty) & CallerVerifier.GetString2(-1143271452) & CallerVerifier.GetString2(-1143271627) & CallerVerifier.GetString2(-1143271341) & CallerVerifier.GetString2(-1143274912) & CallerVerifier.GetString2(-1143274589) & CallerVerifier.GetString2(-1143274258) & CallerVerifier.GetString2(-1143274399) & CallerVerifier.GetString2(-1143274016) & CallerVerifier.GetString2(-1143274137) & CallerVerifier.GetString2(-1143271046)
			End If
			' Every filtered method here uses the same precedence: a non-empty filterText wins,
			' then defaultFilter, and baseFilter alone only when both are empty. A Nothing
			' argument makes Length throw, which lands in the Catch and is shown as an alert.
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				' With no filter text, baseFilter is attached after its own joining fragment
				' instead of going through BuildWhereClause.
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			' This closing fragment is appended after any filter, so it has to stay last in the
			' string.
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143270588)
			' Adds one identical fragment per non-empty lookup value, customer code and customer
			' name, matching the optional segments in the source text. With two of the five values
			' set, the fragment appears twice between the fixed opening and closing pieces.
			viewSettings = CallerVerifier.GetString2(-1143270608) & IIf(lookupValue1.Length > 0, CallerVerifier.GetString2(-1144323419), String.Empty) & String.Empty & IIf(lookupValue2.Length > 0, CallerVerifier.GetString2(-1144323419), String.Empty) & String.Empty & IIf(lookupValue3.Length > 0, CallerVerifier.GetString2(-1144323419), String.Empty) & IIf(CustomerCode.Length > 0, CallerVerifier.GetString2(-1144323419), String.Empty) & IIf(CustomerName.Length > 0, CallerVerifier.GetString2(-1144323419), String.Empty) & CallerVerifier.GetString2(-1143270233)
			' Fills the placeholder fragment with the current ColorSchemeIndex. Replace changes
			' every occurrence and leaves the string unchanged if the placeholder is absent.
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			' This call passes False in the argument slot where ShowReportOptions passes
			' showExtra; the other flags are the same fixed pattern.
			Dim gridForm As New MainGridForm(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144265681), True, True, True, True, True, True, True, True, True, False, False, True)
			' As an owned form, the grid stays above ownerForm and is minimized or closed together
			' with it. Show is modeless, so the method returns and the wait form closes while the
			' grid stays open.
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			' Only the exception message is shown, with 10000 as the timing argument. Nothing is
			' rethrown, so callers cannot tell whether the form opened.
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Opens a DataGridForm4 over a fixed source text with only the caller's filter added. Unlike
	''' ShowReportPreview, it reads no settings, lookups or feature flags.
	''' </summary>
	Sub ShowReportDesigner(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			' baseFilter stays empty in this method, so BuildWhereClause receives an empty base
			' together with the caller's text.
			Dim baseFilter As String = String.Empty
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim viewSettings As String = String.Empty
			' Overwrites any text left in DataAccess.ControlTypeName by an earlier launch, so the
			' filter is appended to a fresh start.
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143270220)
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			' Two fixed fragments are appended in this order after the filter.
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143269625)
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143269367)
			' This settings text takes only the color scheme placeholder.
			viewSettings = CallerVerifier.GetString2(-1143268927)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			Dim gridForm As New DataGridForm4(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Works like ShowReportPreview, but builds its source text in a local query variable and
	''' leaves DataAccess.ControlTypeName untouched. It can also add line and column count
	''' conditions to the base filter. ignoreCounts skips both conditions, and showExtra is
	''' forwarded to MainGridForm.
	''' </summary>
	Sub ShowReportOptions(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String, useLineFilter As Boolean, ignoreCounts As Boolean, showExtra As Boolean, useColumnFilter As Boolean)
		Try
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim baseFilter As String = String.Empty
			Dim query As String
			Dim viewSettings As String = String.Empty
			baseFilter = CallerVerifier.GetString2(-1143253816)
			Dim allowedCodes As String = String.Empty
			If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Length > 0 Then
				allowedCodes = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Replace(";"c, ","c)
				baseFilter &= CallerVerifier.GetString2(-1143265434) & allowedCodes & CallerVerifier.GetString2(-1144051193)
			End If
			' Each count adds one of two fragments, followed by the count and the same closing
			' fragment. The first fragment is used only when the matching flag is True and the
			' count is above zero; otherwise the second is used with the same number. For example,
			' useLineFilter True with LineCount 0 appends the second fragment followed by "0".
			If Not ignoreCounts Then
				If useLineFilter And LineCount > 0 Then
					baseFilter &= CallerVerifier.GetString2(-1143265449) & LineCount.ToString() & CallerVerifier.GetString2(-1144219520)
				Else
					baseFilter &= CallerVerifier.GetString2(-1143265528) & LineCount.ToString() & CallerVerifier.GetString2(-1144219520)
				End If
				' Uses the same pair of fragments as the line condition, so the two conditions
				' differ only in the number inserted.
				If useColumnFilter And ColumnCount > 0 Then
					baseFilter &= CallerVerifier.GetString2(-1143265449) & ColumnCount.ToString() & CallerVerifier.GetString2(-1144219520)
				Else
					baseFilter &= CallerVerifier.GetString2(-1143265528) & ColumnCount.ToString() & CallerVerifier.GetString2(-1144219520)
				End If
			End If
			' IsDirty chooses between two fixed starting fragments. The filter and the closing
			' fragment are added the same way in both cases.
			If DataAccess.IsDirty Then
				query = CallerVerifier.GetString2(-1143268969)
			Else
				query = CallerVerifier.GetString2(-1143268051)
			End If
			If filterText.Length > 0 Then
				query &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				query &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				query &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			query &= CallerVerifier.GetString2(-1144061936)
			viewSettings = CallerVerifier.GetString2(-1143217625)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			Dim gridForm As New MainGridForm(query, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True, showExtra, False, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Opens a GridReportForm2 over a fixed source text plus the caller's filter. Its settings text
	''' needs both the color scheme and DiscountPrecision substituted.
	''' </summary>
	Sub ShowDocumentView(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			Dim baseFilter As String = String.Empty
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim viewSettings As String = String.Empty
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143217206)
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143216533)
			viewSettings = CallerVerifier.GetString2(-1143216576)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			' The second placeholder is filled with DiscountPrecision after the color scheme. Each
			' replacement only takes effect if its placeholder is present in the fetched settings
			' text.
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144129057), DiscountPrecision.ToString())
			Dim gridForm As New GridReportForm2(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Follows the same steps as ShowDocumentView, with its own fragments and a GridBrowserForm3.
	''' </summary>
	Sub ShowPrintView(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			Dim baseFilter As String = String.Empty
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim viewSettings As String = String.Empty
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143216615)
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143215499)
			viewSettings = CallerVerifier.GetString2(-1143215577)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144129057), DiscountPrecision.ToString())
			Dim gridForm As New GridBrowserForm3(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Opens a RecordGridForm25 whose source text has a prefix and a suffix, both chosen by
	''' IsDirty, with the filter between them. The allowed-code restriction here reads its own pair
	''' of settings keys and uses its own opening fragment, separate from ShowReportPreview and
	''' ShowReportOptions.
	''' </summary>
	Sub ShowChartPreview(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			Dim baseFilter As String = String.Empty
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim allowedCodes As String = String.Empty
			If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215112), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString().Length > 0 Then
				allowedCodes = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString().Replace(";"c, ","c)
				baseFilter &= CallerVerifier.GetString2(-1143215187) & allowedCodes & CallerVerifier.GetString2(-1144051193)
			End If
			Dim viewSettings As String = String.Empty
			' The prefix carries two BuildDisplayText results, gated by FeatureOneEnabled and
			' FeatureSevenEnabled.
			If DataAccess.IsDirty Then
				DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143215207) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1143214904)
			Else
				DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143215207) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1143214581)
			End If
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			' IsDirty is read a second time here, so the suffix matches the prefix only if the
			' value does not change while the method runs. These BuildDisplayText calls pass an
			' empty second argument where the prefix passed a fetched fragment.
			If DataAccess.IsDirty Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143213701) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), String.Empty, MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), String.Empty, MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1143213816)
			Else
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143213449) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), String.Empty, MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), String.Empty, MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1143213541)
			End If
			viewSettings = CallerVerifier.GetString2(-1143213251)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			Dim gridForm As New RecordGridForm25(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Uses the same form class as ShowChartPreview, but with a fixed source text, no settings or
	''' flags, and a different sixth constructor argument, the same one ShowListDesigner passes.
	''' </summary>
	Sub ShowChartDesigner(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			Dim baseFilter As String = String.Empty
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim viewSettings As String = String.Empty
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143212808)
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143211923)
			viewSettings = CallerVerifier.GetString2(-1143211962)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			Dim gridForm As New RecordGridForm25(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144259870), True, True, True, True, True, True, True, True, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Opens BatchProcessForm2 with True as the first argument, record id 0, and no grid, view,
	''' status label or parent form. It switches ownerForm's cursor instead of showing a wait form.
	''' </summary>
	Public Sub ShowExportDialog(ownerForm As DevExpress.XtraEditors.XtraForm)
		Try
			ownerForm.Cursor = Cursors.WaitCursor
			Dim batchForm As New BatchProcessForm2(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing)
			ownerForm.AddOwnedForm(batchForm)
			batchForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			' The cursor is set to Arrow rather than restored, so any other cursor set before the
			' call is lost.
			ownerForm.Cursor = Cursors.Arrow
		End Try
	End Sub

	''' <summary>
	''' Opens BatchProcessForm2 for one record, passing through the grid, view, status label, source
	''' name, parent form and refreshOnClose unchanged.
	''' </summary>
	Public Sub ShowGridExportDialog(ownerForm As DevExpress.XtraEditors.XtraForm, recordId As Integer, grid As GridControl, sourceName As String, statusLabel As ToolStripLabel, refreshOnClose As Boolean, parentForm As Form, view As GridView)
		Try
			ownerForm.Cursor = Cursors.WaitCursor
			' Only positive ids open the form. Zero or a negative id opens nothing and instead
			' shows an error box with the Hand icon, whose message and caption both pass through
			' TranslationModule.Translate.
			If recordId > 0 Then
				Dim batchForm As New BatchProcessForm2(False, recordId, refreshOnClose, parentForm, grid, sourceName, statusLabel, view)
				ownerForm.AddOwnedForm(batchForm)
				batchForm.Show()
			Else
				DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143288322)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
			End If
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			ownerForm.Cursor = Cursors.Arrow
		End Try
	End Sub

	''' <summary>
	''' Handles the restriction and filter the same way as ShowChartPreview, with its own settings
	''' keys. It picks one of two fixed starting fragments by IsDirty and opens a GridViewForm.
	''' </summary>
	Sub ShowListPreview(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			Dim baseFilter As String = String.Empty
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim allowedCodes As String = String.Empty
			If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString().Length > 0 Then
				allowedCodes = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString().Replace(";"c, ","c)
				baseFilter &= CallerVerifier.GetString2(-1143211576) & allowedCodes & CallerVerifier.GetString2(-1144051193)
			End If
			Dim viewSettings As String = String.Empty
			If DataAccess.IsDirty Then
				DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143211610)
			Else
				DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143210787)
			End If
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143210030)
			viewSettings = CallerVerifier.GetString2(-1143226143)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			' Passes the same sixth constructor argument as the report, document, print and chart
			' previews.
			Dim gridForm As New GridViewForm(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144260941), True, True, True, True, True, True, True, True, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub

	''' <summary>
	''' Shares GridViewForm with ShowListPreview, but uses a fixed source text and no settings. It
	''' passes the same sixth constructor argument as ShowChartDesigner.
	''' </summary>
	Sub ShowListDesigner(ownerForm As DevExpress.XtraEditors.XtraForm, filterText As String, caption As String, defaultFilter As String)
		Try
			Dim baseFilter As String = String.Empty
			SplashScreenManager.ShowForm(ownerForm, GetType(WaitForm), True, True, False)
			Dim viewSettings As String = String.Empty
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143226198)
			If filterText.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, filterText, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf defaultFilter.Length > 0 Then
				DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(baseFilter, defaultFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
			ElseIf baseFilter.Length > 0 Then
				DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144252861) & baseFilter
			End If
			DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143225518)
			viewSettings = CallerVerifier.GetString2(-1143225547)
			viewSettings = viewSettings.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
			Dim gridForm As New GridViewForm(DataAccess.ControlTypeName, caption, 1024, 728, viewSettings, CallerVerifier.GetString2(-1144259870), True, True, True, True, True, True, True, True, True)
			ownerForm.AddOwnedForm(gridForm)
			gridForm.Show()
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			SplashScreenManager.CloseForm(False)
		End Try
	End Sub
End Module
