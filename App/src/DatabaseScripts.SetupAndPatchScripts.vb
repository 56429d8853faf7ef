' Runs fixed, ordered batches of SQL statements against the database named by a stored connection
' entry, each batch inside one transaction so that it applies all-or-nothing. Every public
' function takes the same path: read the connection string, open a SqlConnection, begin a
' transaction, build a List(Of String) of statements, size the caller's progress bar to that list,
' then execute the entries one at a time with ExecuteNonQuery. A fully executed list is committed
' and a value from CallerVerifier.GetString2 is returned; a failing statement rolls the batch
' back, closes the splash form and returns String.Empty. The functions share no fields, and each
' opens and closes its own connection, so the only ordering that matters is the order of entries
' within a list.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Module DatabaseScripts

	''' <summary>
	''' Runs the largest fixed batch and shows a dialog on success or failure when showMessages is
	''' True. progressBar is dereferenced without a check, so passing Nothing ends in the outer
	''' Catch with an empty result. A caller can tell a committed run from a failed one because
	''' every failure path returns String.Empty.
	''' </summary>
	Public Function RunFullSetupScripts(ByVal connectionName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
		Dim cs = DataAccess.ReadConnectionFromRegistry(connectionName, 10, String.Empty)

		' This constructor sits outside the Try, so a malformed connection string throws straight
		' to the caller instead of reaching the message handling below.
		Dim cn As New SqlConnection(cs)
		Dim cmd As New SqlClient.SqlCommand()
		Dim trans As SqlClient.SqlTransaction
		' Holds the statement being executed so that the failure dialog can name the one that
		' broke.
		Dim LastQuery As String = String.Empty

		Try
			' Open throws when the server cannot be reached, and the outer Catch handles that
			' case. The state check after it is a second guard that reports the connection name in
			' a translated error dialog.
			If cn.State = ConnectionState.Closed Then cn.Open()
			If cn.State = ConnectionState.Closed Then
				If showMessages Then XtraMessageBox.Show(
						TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName),
						TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
						MessageBoxButtons.OK, MessageBoxIcon.Error
					)
				Return String.Empty
			End If

			' A single transaction covers the whole list. If entry k fails, entries 0 to k-1 are
			' undone as well, so this batch never leaves the database partly applied.
			trans = cn.BeginTransaction

			' CommandTimeout is in seconds, so each statement separately gets up to 30 minutes;
			' the limit does not apply to the batch as a whole. A statement that runs past it
			' throws and triggers the rollback below.
			cmd.CommandTimeout = 1800
			cmd.Connection = cn
			' SqlClient refuses to execute a command on a connection with a pending local
			' transaction unless the command's Transaction is set, so this assignment is required
			' for every statement.
			cmd.Transaction = trans


			' Entries execute in the order they are added, so moving an Add call changes when that
			' statement runs relative to the others in the same transaction.
			Dim Querys As New List(Of String)

			Querys.Add(CallerVerifier.GetString2(-1144641918))
			Querys.Add(CallerVerifier.GetString2(-1144641987))
			Querys.Add(CallerVerifier.GetString2(-1144641595))
			Querys.Add(CallerVerifier.GetString2(-1144641662))
			Querys.Add(CallerVerifier.GetString2(-1144641672))
			Querys.Add(CallerVerifier.GetString2(-1144641781))
			' BuildLogEntry results pass through CStr so that the list holds only strings, the
			' same as the plain entries around them.
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144213632), CallerVerifier.GetString2(-1144397290), CallerVerifier.GetString2(-1144396810), CallerVerifier.GetString2(-1144101327), True, False, True)))
			Querys.Add(CallerVerifier.GetString2(-1144641307))
			Querys.Add(CallerVerifier.GetString2(-1144396964))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144396546), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144396601), CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1144101327), True, True, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144396546), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144641459), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144101327), True, True, True)))

			' An exception while building these seven entries is discarded. Entries added before
			' the failing call stay, those after it in this block are skipped, and the list
			' carries on below. For example, if the second BuildLogEntry call throws, the three
			' plain entries and the first BuildLogEntry entry stay, the last three are skipped,
			' and the list holds 25 entries instead of 28.
			Try
				Querys.Add(CallerVerifier.GetString2(-1144641502))
				Querys.Add(CallerVerifier.GetString2(-1144641120))
				Querys.Add(CallerVerifier.GetString2(-1144641194))
				Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144640806), CallerVerifier.GetString2(-1144284923), CallerVerifier.GetString2(-1144640812), CallerVerifier.GetString2(-1144287151), CallerVerifier.GetString2(-1144124964), False, False, True)))
				Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144640806), CallerVerifier.GetString2(-1144284583), CallerVerifier.GetString2(-1144640887), CallerVerifier.GetString2(-1144287133), CallerVerifier.GetString2(-1144124964), False, False, True)))
				Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144640806), CallerVerifier.GetString2(-1144284583), CallerVerifier.GetString2(-1144640927), CallerVerifier.GetString2(-1144287048), CallerVerifier.GetString2(-1144124964), False, False, True)))
				Querys.Add(CallerVerifier.GetString2(-1144640936))
			Catch
			End Try

			Querys.Add(CallerVerifier.GetString2(-1144640524))
			Querys.Add(CallerVerifier.GetString2(-1144640636))
			Querys.Add(CallerVerifier.GetString2(-1144640327))
			Querys.Add(CallerVerifier.GetString2(-1144640030))
			Querys.Add(CallerVerifier.GetString2(-1144640163))
			Querys.Add(CallerVerifier.GetString2(-1144639768))
			Querys.Add(CallerVerifier.GetString2(-1144639879))
			Querys.Add(CallerVerifier.GetString2(-1144639517))
			Querys.Add(CallerVerifier.GetString2(-1144639553))
			Querys.Add(CallerVerifier.GetString2(-1144395341))


			' Maximum equals the entry count and Step is 1, so each PerformStep marks one finished
			' statement and the bar reaches 100% only when the last statement completes. With all
			' 28 entries, each step adds about 3.6%. Setting EditValue to 0 resets a bar that was
			' used by an earlier run.
			progressBar.Properties.Step = 1
			progressBar.Properties.PercentView = True
			progressBar.Properties.Maximum = Querys.Count
			progressBar.Properties.Minimum = 0
			progressBar.EditValue = 0

			Dim i As Integer
			Try
				For i = 0 To Querys.Count - 1
					' LastQuery is set before ExecuteNonQuery, so on failure it names the
					' statement that failed, not the one before it.
					LastQuery = Querys(i)
					cmd.CommandText = Querys(i)
					cmd.ExecuteNonQuery()
					' DoEvents lets the window handle pending messages between statements so the
					' form stays responsive, and Update then redraws the bar at once to show the
					' new step.
					Application.DoEvents()
					progressBar.PerformStep()
					progressBar.Update()
				Next
				' Commit happens only after the loop finishes without an exception. Nothing from
				' this batch is permanent before this call.
				trans.Commit()
				If showMessages Then
					' The splash form is closed first so that the success dialog does not appear
					' while it is still showing.
					SplashScreenManager.CloseForm(False)
					XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
				End If
				' Only this path signals a committed batch. Each function passes a different
				' GetString2 argument here.
				Return CallerVerifier.GetString2(-1144471985)
			Catch ex As Exception
				' Rollback undoes every statement that already ran in this batch. The splash form
				' is closed whether or not showMessages is set, so a caller's splash is gone after
				' a failure even in silent mode.
				trans.Rollback()
				SplashScreenManager.CloseForm(False)
				If showMessages Then
					SplashScreenManager.CloseForm(False)
					' The dialog joins the failing statement, the exception message and the
					' command text with the same separator string.
					XtraMessageBox.Show(LastQuery & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString() & CallerVerifier.GetString2(-1144108132) & cmd.CommandText.ToString())
				End If
				Return String.Empty
			Finally
				' Runs after either the commit or the rollback, including when a Return above has
				' already fixed the result, so the connection is released in both cases.
				cn.Close()
			End Try
		Catch ex As Exception
			' Handles failures that happen before the execution loop, such as opening the
			' connection, beginning the transaction, building the list or setting up the progress
			' bar.
			If showMessages Then
				SplashScreenManager.CloseForm(False)
				XtraMessageBox.Show(ex.Message.ToString())
			End If
			Return String.Empty
		End Try

	End Function

	''' <summary>
	''' Follows the same flow as RunFullSetupScripts with a fixed list of 19 entries and no guarded
	''' block. Each progress step is therefore about 5.3%, and a success dialog is shown when
	''' showMessages is True.
	''' </summary>
	Public Function RunSeedDataScripts(ByVal connectionName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
		Dim cs = DataAccess.ReadConnectionFromRegistry(connectionName, 10, String.Empty)

		Dim cn As New SqlConnection(cs)
		Dim cmd As New SqlClient.SqlCommand()
		Dim trans As SqlClient.SqlTransaction
		Dim LastQuery As String = String.Empty

		Try
			If cn.State = ConnectionState.Closed Then cn.Open()
			If cn.State = ConnectionState.Closed Then
				If showMessages Then XtraMessageBox.Show(
						TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName),
						TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
						MessageBoxButtons.OK, MessageBoxIcon.Error
					)
				Return String.Empty
			End If

			trans = cn.BeginTransaction

			cmd.CommandTimeout = 1800
			cmd.Connection = cn
			cmd.Transaction = trans


			' There is no inner Try here, so an exception from any BuildLogEntry call below goes
			' to the outer Catch and the run ends before any statement is executed.
			Dim Querys As New List(Of String)

			Querys.Add(CallerVerifier.GetString2(-1144639666))

			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144639691), CallerVerifier.GetString2(-1144343143), CallerVerifier.GetString2(-1144101327), False, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144639254))

			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144212234), CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144395109), CallerVerifier.GetString2(-1144395137), CallerVerifier.GetString2(-1144101327), False, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144639265))

			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144395251), CallerVerifier.GetString2(-1144341465), CallerVerifier.GetString2(-1144395242), CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144101327), True, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144639335))

			Querys.Add(CallerVerifier.GetString2(-1144639421))

			Querys.Add(CallerVerifier.GetString2(-1144639486))

			Querys.Add(CallerVerifier.GetString2(-1144639035))
			Querys.Add(CallerVerifier.GetString2(-1144639122))
			Querys.Add(CallerVerifier.GetString2(-1144394643))

			Querys.Add(CallerVerifier.GetString2(-1144394669))
			Querys.Add(CallerVerifier.GetString2(-1144394257))
			Querys.Add(CallerVerifier.GetString2(-1144639188))

			Querys.Add(CallerVerifier.GetString2(-1144394391))
			Querys.Add(CallerVerifier.GetString2(-1144638739))
			Querys.Add(CallerVerifier.GetString2(-1144394477))
			Querys.Add(CallerVerifier.GetString2(-1144394043))

			' With 19 entries, the bar moves from 0 to 19, and each PerformStep is one
			' committed-to-be statement out of 19.
			progressBar.Properties.Step = 1
			progressBar.Properties.PercentView = True
			progressBar.Properties.Maximum = Querys.Count
			progressBar.Properties.Minimum = 0
			progressBar.EditValue = 0

			Dim i As Integer
			Try
				For i = 0 To Querys.Count - 1
					LastQuery = Querys(i)
					cmd.CommandText = Querys(i)
					cmd.ExecuteNonQuery()
					Application.DoEvents()
					progressBar.PerformStep()
					progressBar.Update()
				Next
				' Commit follows the last of the 19 statements. If any one of them failed earlier,
				' this line is never reached.
				trans.Commit()
				If showMessages Then
					SplashScreenManager.CloseForm(False)
					XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
				End If
				' Uses a different GetString2 argument from the full setup's success value.
				Return CallerVerifier.GetString2(-1144471995)
			Catch ex As Exception
				' Undoes whatever part of the 19 statements has already run.
				trans.Rollback()
				SplashScreenManager.CloseForm(False)
				If showMessages Then
					SplashScreenManager.CloseForm(False)
					XtraMessageBox.Show(LastQuery & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString() & CallerVerifier.GetString2(-1144108132) & cmd.CommandText.ToString())
				End If
				Return String.Empty
			Finally
				' Closes the connection on both the success path and the failure path.
				cn.Close()
			End Try
		Catch ex As Exception
			' Reached when opening, beginning the transaction or building the list throws. No
			' statement from this batch has been executed when this path is taken from list
			' building.
			If showMessages Then
				SplashScreenManager.CloseForm(False)
				XtraMessageBox.Show(ex.Message.ToString())
			End If
			Return String.Empty
		End Try

	End Function

	''' <summary>
	''' Runs a five-entry batch, so each progress step is 20%. Unlike the two functions above,
	''' success shows no dialog and does not close the splash form, even when showMessages is True;
	''' only failures are reported to the user.
	''' </summary>
	Public Function RunShortPatchScripts(ByVal connectionName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
		Dim cs = DataAccess.ReadConnectionFromRegistry(connectionName, 10, String.Empty)

		Dim cn As New SqlConnection(cs)
		Dim cmd As New SqlClient.SqlCommand()
		Dim trans As SqlClient.SqlTransaction
		Dim LastQuery As String = String.Empty

		Try
			If cn.State = ConnectionState.Closed Then cn.Open()
			If cn.State = ConnectionState.Closed Then
				If showMessages Then XtraMessageBox.Show(
						TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName),
						TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
						MessageBoxButtons.OK, MessageBoxIcon.Error
					)
				Return String.Empty
			End If

			trans = cn.BeginTransaction

			cmd.CommandTimeout = 1800
			cmd.Connection = cn
			cmd.Transaction = trans


			Dim Querys As New List(Of String)

			Querys.Add(CallerVerifier.GetString2(-1144638816))

			' This BuildLogEntry call is outside any inner Try, so a failure here ends the run in
			' the outer Catch.
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144393870), CallerVerifier.GetString2(-1144213632), CallerVerifier.GetString2(-1144393916), CallerVerifier.GetString2(-1144396810), CallerVerifier.GetString2(-1144101327), True, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144638616))
			Querys.Add(CallerVerifier.GetString2(-1144638220))
			Querys.Add(CallerVerifier.GetString2(-1144638333))


			' The bar goes from 0 to 5 in steps of 1.
			progressBar.Properties.Step = 1
			progressBar.Properties.PercentView = True
			progressBar.Properties.Maximum = Querys.Count
			progressBar.Properties.Minimum = 0
			progressBar.EditValue = 0

			Dim i As Integer
			Try
				For i = 0 To Querys.Count - 1
					LastQuery = Querys(i)
					cmd.CommandText = Querys(i)
					cmd.ExecuteNonQuery()
					Application.DoEvents()
					progressBar.PerformStep()
					progressBar.Update()
				Next
				' After the commit, the function returns immediately and leaves any splash form
				' for the caller to close.
				trans.Commit()
				Return CallerVerifier.GetString2(-1144471981)
			Catch ex As Exception
				' Undoes whichever of the five statements already ran.
				trans.Rollback()
				SplashScreenManager.CloseForm(False)
				If showMessages Then
					SplashScreenManager.CloseForm(False)
					XtraMessageBox.Show(LastQuery & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString() & CallerVerifier.GetString2(-1144108132) & cmd.CommandText.ToString())
				End If
				Return String.Empty
			Finally
				' Closes the connection on both the success path and the failure path.
				cn.Close()
			End Try
		Catch ex As Exception
			' Handles failures that happen before execution, such as opening the connection or
			' building the list.
			If showMessages Then
				SplashScreenManager.CloseForm(False)
				XtraMessageBox.Show(ex.Message.ToString())
			End If
			Return String.Empty
		End Try

	End Function

	''' <summary>
	''' Runs the longest batch. Its length is not fixed in this function because FillScriptList and
	''' AddScriptGroup1 to AddScriptGroup7 receive the list while it is being built. As with the
	''' short patch, success shows no dialog; only failures are reported.
	''' </summary>
	Public Function RunExtendedPatchScripts(ByVal connectionName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
		Dim cs = DataAccess.ReadConnectionFromRegistry(connectionName, 10, String.Empty)

		Dim cn As New SqlConnection(cs)
		Dim cmd As New SqlClient.SqlCommand()
		Dim trans As SqlClient.SqlTransaction
		Dim LastQuery As String = String.Empty

		Try
			If cn.State = ConnectionState.Closed Then cn.Open()
			If cn.State = ConnectionState.Closed Then
				If showMessages Then XtraMessageBox.Show(
						TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName),
						TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
						MessageBoxButtons.OK, MessageBoxIcon.Error
					)
				Return String.Empty
			End If

			trans = cn.BeginTransaction

			cmd.CommandTimeout = 1800
			cmd.Connection = cn
			cmd.Transaction = trans


			Dim Querys As New List(Of String)

			Querys.Add(CallerVerifier.GetString2(-1144638421))
			Querys.Add(CallerVerifier.GetString2(-1144638439))
			Querys.Add(CallerVerifier.GetString2(-1144638018))
			Querys.Add(CallerVerifier.GetString2(-1144638092))
			Querys.Add(CallerVerifier.GetString2(-1144637698))
			Querys.Add(CallerVerifier.GetString2(-1144637770))
			Querys.Add(CallerVerifier.GetString2(-1144392996))

			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144393116), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144393152), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), False, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144637444))
			Querys.Add(CallerVerifier.GetString2(-1144637510))
			Querys.Add(CallerVerifier.GetString2(-1144637609))
			Querys.Add(CallerVerifier.GetString2(-1144637216))
			Querys.Add(CallerVerifier.GetString2(-1144637342))
			Querys.Add(CallerVerifier.GetString2(-1144637390))
			Querys.Add(CallerVerifier.GetString2(-1144637001))

			Querys.Add(CallerVerifier.GetString2(-1144637115))
			' List(Of String) is a reference type, so any entries FillScriptList adds go into this
			' same list at its current end, between the entry above and the ones below. Moving the
			' call therefore moves those statements within the batch.
			FillScriptList(Querys)

			Querys.Add(CallerVerifier.GetString2(-1144636693))
			Querys.Add(CallerVerifier.GetString2(-1144636817))

			Querys.Add(CallerVerifier.GetString2(-1144636877))
			' The next seven groups repeat the same pattern: fixed entries followed by a helper
			' that receives the list at that point.
			AddScriptGroup1(Querys)

			Querys.Add(CallerVerifier.GetString2(-1144636473))
			Querys.Add(CallerVerifier.GetString2(-1144392329))
			AddScriptGroup2(Querys)

			Querys.Add(CallerVerifier.GetString2(-1144636635))
			Querys.Add(CallerVerifier.GetString2(-1144392063))
			AddScriptGroup3(Querys)

			Querys.Add(CallerVerifier.GetString2(-1144636227))
			Querys.Add(CallerVerifier.GetString2(-1144391727))
			AddScriptGroup4(Querys)

			Querys.Add(CallerVerifier.GetString2(-1144636387))
			Querys.Add(CallerVerifier.GetString2(-1144391913))
			AddScriptGroup5(Querys)

			Querys.Add(CallerVerifier.GetString2(-1144636002))
			Querys.Add(CallerVerifier.GetString2(-1144391598))
			AddScriptGroup6(Querys)

			Querys.Add(CallerVerifier.GetString2(-1144636132))
			Querys.Add(CallerVerifier.GetString2(-1144391280))
			AddScriptGroup7(Querys)

			' From here to the end, all entries are written directly in this function. Each group
			' mixes plain entries with BuildLogEntry results that share the same first argument.
			Querys.Add(CallerVerifier.GetString2(-1144635759))
			Querys.Add(CallerVerifier.GetString2(-1144390956))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144391088), CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144391141), CallerVerifier.GetString2(-1144287029), CallerVerifier.GetString2(-1144101327), True, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144391088), CallerVerifier.GetString2(-1144390711), CallerVerifier.GetString2(-1144390691), CallerVerifier.GetString2(-1144390772), CallerVerifier.GetString2(-1144101327), True, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144635874))
			Querys.Add(CallerVerifier.GetString2(-1144635452))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144246381), CallerVerifier.GetString2(-1144390896), CallerVerifier.GetString2(-1144390425), CallerVerifier.GetString2(-1144390438), CallerVerifier.GetString2(-1144101327), True, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144635493))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144390193), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), True, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144390267), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), True, False, True)))
			' These three calls pass False as the first flag, unlike the two calls above, which
			' pass True.
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144651610), CallerVerifier.GetString2(-1144390087), CallerVerifier.GetString2(-1144101327), False, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144651645), CallerVerifier.GetString2(-1144651672), CallerVerifier.GetString2(-1144101327), False, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144651655), CallerVerifier.GetString2(-1144651706), CallerVerifier.GetString2(-1144101327), False, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144651689))
			Querys.Add(CallerVerifier.GetString2(-1144651343))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144390015), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), False, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144390043), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), False, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144390056), CallerVerifier.GetString2(-1144390087), CallerVerifier.GetString2(-1144101327), False, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144651058), CallerVerifier.GetString2(-1144651672), CallerVerifier.GetString2(-1144101327), False, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144651089), CallerVerifier.GetString2(-1144651706), CallerVerifier.GetString2(-1144101327), False, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144651128))
			Querys.Add(CallerVerifier.GetString2(-1144650771))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144389747), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144389737), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), True, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144389747), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144389809), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), True, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144650905))
			Querys.Add(CallerVerifier.GetString2(-1144650536))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144405830), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144405875), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), True, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144405830), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144405914), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), True, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144650669))
			Querys.Add(CallerVerifier.GetString2(-1144650315))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144405574), CallerVerifier.GetString2(-1144405611), CallerVerifier.GetString2(-1144101327), True, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144405696), CallerVerifier.GetString2(-1144405709), CallerVerifier.GetString2(-1144101327), True, False, True)))

			Querys.Add(CallerVerifier.GetString2(-1144405759))
			Querys.Add(CallerVerifier.GetString2(-1144650466))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144405421), CallerVerifier.GetString2(-1144405611), CallerVerifier.GetString2(-1144101327), True, False, True)))
			Querys.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144405496), CallerVerifier.GetString2(-1144405709), CallerVerifier.GetString2(-1144101327), True, False, True)))

			' These final entries run after every helper's contribution, because they are added
			' last.
			Querys.Add(CallerVerifier.GetString2(-1144405019))
			Querys.Add(CallerVerifier.GetString2(-1144650144))
			Querys.Add(CallerVerifier.GetString2(-1144650229))
			Querys.Add(CallerVerifier.GetString2(-1144649846))
			Querys.Add(CallerVerifier.GetString2(-1144649889))
			Querys.Add(CallerVerifier.GetString2(-1144649490))
			Querys.Add(CallerVerifier.GetString2(-1144649539))
			Querys.Add(CallerVerifier.GetString2(-1144404273))

			Querys.Add(CallerVerifier.GetString2(-1144404462))

			progressBar.Properties.Step = 1
			progressBar.Properties.PercentView = True
			' Maximum is set only after all the helpers have run, so it counts whatever they
			' added. This function itself adds 76 entries, so if the helpers added 24 more, the
			' bar would have 100 steps of 1% each.
			progressBar.Properties.Maximum = Querys.Count
			progressBar.Properties.Minimum = 0
			progressBar.EditValue = 0

			Dim i As Integer
			Try
				' Executes the entries in list order, so helper entries run exactly where their
				' calls sat among the fixed entries.
				For i = 0 To Querys.Count - 1
					LastQuery = Querys(i)
					cmd.CommandText = Querys(i)
					cmd.ExecuteNonQuery()
					Application.DoEvents()
					progressBar.PerformStep()
					progressBar.Update()
				Next
				trans.Commit()
				' Returns right after the commit and leaves any splash form for the caller to
				' close.
				Return CallerVerifier.GetString2(-1144472023)
			Catch ex As Exception
				' Undoes every statement from this batch that already ran, including any that the
				' helpers contributed.
				trans.Rollback()
				SplashScreenManager.CloseForm(False)
				If showMessages Then
					SplashScreenManager.CloseForm(False)
					' LastQuery lets the user see which entry failed, even when that entry came
					' from one of the helpers.
					XtraMessageBox.Show(LastQuery & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString() & CallerVerifier.GetString2(-1144108132) & cmd.CommandText.ToString())
				End If
				Return String.Empty
			Finally
				' Closes the connection on both the success path and the failure path.
				cn.Close()
			End Try
		Catch ex As Exception
			' Catches failures from opening the connection, building the list or any of the helper
			' calls, and reports them before returning String.Empty.
			If showMessages Then
				SplashScreenManager.CloseForm(False)
				XtraMessageBox.Show(ex.Message.ToString())
			End If
			Return String.Empty
		End Try

	End Function


End Module
