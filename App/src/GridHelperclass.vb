' Binds DevExpress lookup editors to rows from a SQL query or a ready DataTable, maps a form's
' named editors onto the positions of a field list, and writes string values into those editors
' according to their type. CollectFormControls builds a list with one slot per field, and
' CollectNamedControls fills it by walking the control tree. FillControlValues then reads
' pr_values at the same positions, so the control list and the value list share one index per
' field. The Refresh and Init methods re-bind an editor from the query held in its Tag, choosing
' the DataAccess path whenever DataAccess.IsDirty is set. Nearly every method catches its own
' exceptions and either shows a timed alert or ignores them, so callers never see a throw.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridHelper
	''' <summary>
	''' When DataAccess.IsDirty is set, the work goes to DataAccess.BindSearchLookUp using the query
	''' in slue.Tag rather than sSql, and the method returns. Otherwise sSql runs through
	''' DataAccess2, its rows load into a new DataTable, and that table becomes the data source. An
	''' empty result still sets the value and display members but leaves no data source.
	''' </summary>
	Public Shared Sub BindSearchLookUpFromDatabase(ByVal slue As SearchLookUpEdit, ByVal view As GridView, ByVal sSql As String, ByVal sVM As String, ByVal sDM As String, ByVal sKF As String, ByVal bShowAll As Boolean, ByVal bShowFilterLine As Boolean)
		Try
			If DataAccess.IsDirty Then
				DataAccess.BindSearchLookUp(slue, slue.Properties.View, CStr(slue.Tag), sVM, sDM, DataAccess.ConnectionString, sKF, bShowAll)
				Exit Sub
			End If
			Dim dTable As New DataTable
			Dim dr As OleDb.OleDbDataReader
			' The old source is cleared first, so a failed or empty query never leaves the
			' previous rows showing.
			If slue.Properties.DataSource IsNot Nothing Then
				slue.Properties.DataSource = Nothing
			End If
			dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSql, True)
			' The inner Finally closes the reader even when Load or a property setter throws, and
			' the exception still reaches the outer Catch.
			Try
			If dr.HasRows Then
				dTable.Load(dr)
				slue.Properties.ValueMember = sVM
				slue.Properties.DisplayMember = sDM
				slue.Properties.AutoHeight = True
				view.OptionsBehavior.AutoPopulateColumns = True
				view.OptionsView.ShowAutoFilterRow = bShowFilterLine
				slue.Properties.DataSource = dTable
			Else
				slue.Properties.ValueMember = sVM
				slue.Properties.DisplayMember = sDM
				slue.Properties.DataSource = Nothing
			End If
			Finally
				dr.Close()
			End Try
			' These view settings run on both branches, so the popup is read-only and highlights
			' find matches even when it has no rows.
			view.OptionsBehavior.Editable = False
			view.OptionsFind.HighlightFindResults = True
		Catch ex As Exception
			ShowTimedAlert("Error in Lookup: " & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' Works like BindSearchLookUpFromDatabase but binds a DataTable the caller already holds, with
	''' no query and no IsDirty branch.
	''' </summary>
	Public Shared Sub BindSearchLookUpFromTable(
		ByVal aSearchLookUp As SearchLookUpEdit,
		ByVal aView As GridView,
		ByVal aDataTable As DataTable,
		ByVal aValueMember As String,
		ByVal aDisplayMember As String,
		ByVal aKeyField As String,
		ByVal bShowAll As Boolean,
		ByVal bShowFilterLine As Boolean)
		Try
			' The alert does not exit. Execution falls through to the Else branch below, which
			' leaves the editor configured but empty.
			If aDataTable Is Nothing Then
				ShowTimedAlert(TranslationModule.Translate("Error in Lookup: No Table defined"), 10000)
			End If
			If aSearchLookUp.Properties.DataSource IsNot Nothing Then
				aSearchLookUp.Properties.DataSource = Nothing
			End If
			If aDataTable IsNot Nothing Then
				aSearchLookUp.Properties.ValueMember = aValueMember
				aSearchLookUp.Properties.DisplayMember = aDisplayMember
				aSearchLookUp.Properties.AutoHeight = True
				aView.OptionsBehavior.AutoPopulateColumns = True
				aView.OptionsView.ShowAutoFilterRow = bShowFilterLine
				aSearchLookUp.Properties.DataSource = aDataTable
			Else
				aSearchLookUp.Properties.ValueMember = aValueMember
				aSearchLookUp.Properties.DisplayMember = aDisplayMember
				aSearchLookUp.Properties.DataSource = Nothing
			End If
			aView.OptionsBehavior.Editable = False
			aView.OptionsFind.HighlightFindResults = True
		Catch ex As Exception
			ShowTimedAlert("Error in Lookup: " & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' This is the GridLookUpEdit variant. Before it queries, it compares how often two markers
	''' occur in sSql. If the counts differ, it shows a message and returns without touching the
	''' editor. Unlike the search variant, it has no IsDirty branch and never sets the auto filter
	''' row.
	''' </summary>
	Public Shared Sub BindGridLookUpFromDatabase(ByVal aSearchLookUp As GridLookUpEdit, ByVal aView As GridView, ByVal sSql As String, ByVal sVM As String, ByVal sDM As String, ByVal sKF As String, ByVal bShowAll As Boolean)
		Try
			If Not (TextUtil.CountInnerParts(sSql, CallerVerifier.GetString2(-1144074022)) = TextUtil.CountInnerParts(sSql, CallerVerifier.GetString2(-1144100262))) Then
				XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144507319)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Exit Sub
			End If
			Dim dTable As New DataTable
			Dim dr As OleDb.OleDbDataReader
			If aSearchLookUp.Properties.DataSource IsNot Nothing Then
				aSearchLookUp.Properties.DataSource = Nothing
			End If
			dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSql, True)
			Try
			If dr.HasRows Then
				dTable.Load(dr)
				aView.OptionsBehavior.AutoPopulateColumns = True
				aSearchLookUp.Properties.ValueMember = sVM
				aSearchLookUp.Properties.DisplayMember = sDM
				aSearchLookUp.Properties.DataSource = dTable
				aSearchLookUp.Properties.AutoHeight = True
			Else
				aSearchLookUp.Properties.ValueMember = sVM
				aSearchLookUp.Properties.DisplayMember = sDM
				aSearchLookUp.Properties.DataSource = Nothing
			End If
			Finally
				dr.Close()
			End Try
			aView.OptionsBehavior.Editable = False
			aView.OptionsFind.HighlightFindResults = True
		Catch ex As Exception
			ShowTimedAlert("Error in Lookup: " & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' Recurses into each child container before checking the control itself, so nested editors are
	''' found at any depth. A control qualifies when its type name is in
	''' AppHelper.SupportedExtensions. Its key is its name with the type name removed: a TextEdit
	''' named "CustomerTextEdit" gives "Customer", and if Fields holds "Customer" at index 3, the
	''' control is stored in lisArray(3). lisArray must already have Fields.Count slots, because it
	''' is written by index and never appended to.
	''' </summary>
	Public Shared Sub CollectNamedControls(ByVal hctl As System.Windows.Forms.Control.ControlCollection, ByRef lisArray As Generic.List(Of System.Windows.Forms.Control), ByVal frmScreen As ProcessingState.ColumnLists)
		Try
			Dim sTmp As String
			For Each hCtRL In hctl
				If CType(hCtRL, Control).Controls.Count > 0 Then
					CollectNamedControls(CType(hCtRL, Control).Controls, lisArray, frmScreen)
				End If
				If AppHelper.SupportedExtensions.Contains(CType(hCtRL, Control).GetType.Name) Then
					sTmp = CType(hCtRL, Control).Name.Replace(CType(hCtRL, Control).GetType.Name, String.Empty)
					If frmScreen.Fields.Contains(sTmp) Then
						' IndexOf returns the first match, so a duplicated field name only ever
						' fills its first slot. A later control with the same key overwrites an
						' earlier one.
						lisArray(frmScreen.Fields.IndexOf(sTmp)) = CType(hCtRL, Control)
					End If
				End If
			Next
		Catch ex As Exception
			ShowTimedAlert("Error Ctrl maker:" & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' Every field gets a Nothing placeholder before collection starts, so a field with no matching
	''' editor stays Nothing and the loops that use the list skip it. If the outer block fails, the
	''' function returns Nothing.
	''' </summary>
	Public Shared Function CollectFormControls(ByVal MyForm As DevExpress.XtraEditors.XtraForm, ByVal frmScreen As ProcessingState.ColumnLists) As Generic.List(Of Control)
		Try
			Dim iCount As Integer
			Dim myLisCtrl As New List(Of Control)
			For iCount = 0 To frmScreen.Fields.Count - 1
				myLisCtrl.Add(CType(Nothing, Control))
			Next
			CollectNamedControls(MyForm.Controls, myLisCtrl, frmScreen)
			' The inner Try stops applying further length limits on a bad value but still returns
			' the collected list.
			Try
				Dim irr As Integer
				Dim txtBox As TextEdit
				For irr = 0 To myLisCtrl.Count - 1
					If myLisCtrl(irr) Is Nothing Then Continue For
					' Only TextEdits whose Sorts entry is one of these four keys get a length
					' limit. The limit comes from Filters at the same index: "30" sets MaxLength
					' to 30, and -1 leaves the editor's default.
					If myLisCtrl(irr).GetType.Name = "TextEdit" And (frmScreen.Sorts(irr) = "ProId" Or frmScreen.Sorts(irr) = "HsUserNa" Or frmScreen.Sorts(irr) = "HsDetBloc" Or frmScreen.Sorts(irr) = "HsBLstNam") Then
						txtBox = CType(myLisCtrl(irr), TextEdit)
						Dim iLen = CType(frmScreen.Filters(irr), Integer)
						If iLen > -1 Then txtBox.Properties.MaxLength = iLen
					End If
				Next
			Catch exx As Exception
				ShowTimedAlert("Error Ctrl maker limits: " & exx.Message.ToString, 10000)
			End Try
			Return myLisCtrl
		Catch ex As Exception
			ShowTimedAlert("Error Ctrl maker: " & ex.Message.ToString, 10000)
			Return Nothing
		End Try
	End Function
	''' <summary>
	''' The loop starts at index returncall, so earlier positions are left untouched. ctl and
	''' pr_values are read at the same index, so pr_values needs at least as many entries as ctl.
	''' The dispatch is on the exact runtime type name, so a subclass of a listed editor matches no
	''' Case and is left unchanged. "~" marks a value as absent, and each type handles that
	''' differently.
	''' </summary>
	Public Shared Sub FillControlValues(ByVal returncall As Integer, ByVal ParentForm As XtraForm, ByVal ctl As Generic.List(Of Control), ByVal pr_values As Generic.List(Of String))
		Try
			Dim irr As Integer
			For irr = returncall To ctl.Count - 1
				Dim myCtrl = ctl(irr)
				If myCtrl Is Nothing Then Continue For
				Select Case myCtrl.GetType.Name
					Case "TextEdit", "LabelControl", "SpinEdit", "MemoEdit", "MemoExEdit", "HyperLinkEdit"
						' "~" clears the text, and an empty string clears it too through the plain
						' assignment.
						If pr_values(irr) = "~" Then
							myCtrl.Text = String.Empty
						Else
							myCtrl.Text = pr_values(irr)
						End If
					Case "CheckEdit"
						Dim chkBox As CheckEdit
						chkBox = CType(ctl(irr), CheckEdit)
						' "~" or an empty string leaves the check state as it was. Any other text
						' goes through CType, so "True" and "False" convert, and text that cannot
						' convert throws into the outer Catch.
						If pr_values(irr) = "~" Or pr_values(irr) = String.Empty Then
						Else
							chkBox.Checked = CType(pr_values(irr), Boolean)
						End If
					Case "DateEdit"
						Dim sDate As DateEdit
						sDate = CType(ctl(irr), DateEdit)
						If pr_values(irr) = "~" Or pr_values(irr) = String.Empty Then
							sDate.EditValue = DBNull.Value
						Else
							sDate.DateTime = Convert.ToDateTime(pr_values(irr))
						End If
					Case "TimeEdit"
						Dim sTime As TimeEdit
						sTime = CType(ctl(irr), TimeEdit)
						' Only "~" skips the time editor. An empty string is assigned as the
						' EditValue.
						If pr_values(irr) = "~" Then
						Else
							sTime.EditValue = pr_values(irr)
						End If
					Case "LookUpEdit"
						Dim sLook As LookUpEdit
						sLook = CType(ctl(irr), LookUpEdit)
						' A missing data source, "~" or an empty string all clear the editor to
						' DBNull. With a DataTable source, the type of its first column decides
						' the key type: "42" stays a string for a String column and becomes 42
						' otherwise. Any source that is not a DataTable is treated as
						' integer-keyed.
						If sLook.Properties.DataSource Is Nothing Or pr_values(irr) = "~" Or pr_values(irr) = String.Empty Then
							sLook.EditValue = DBNull.Value
						Else
							If sLook.Properties.DataSource.GetType.ToString = "System.Data.DataTable" Then
								Dim dt = CType(sLook.Properties.DataSource, DataTable)
								If dt IsNot Nothing Then
									If dt.Columns(0).DataType.Name = "String" Then
										sLook.EditValue = pr_values(irr)
									Else
										sLook.EditValue = Convert.ToInt32(pr_values(irr))
									End If
								End If
							Else
								sLook.EditValue = Convert.ToInt32(pr_values(irr))
							End If
						End If
					Case "SearchLookUpEdit"
						Dim sSearch As SearchLookUpEdit
						sSearch = CType(ctl(irr), SearchLookUpEdit)
						If sSearch.Properties.DataSource Is Nothing Or pr_values(irr) = "~" Or pr_values(irr) = String.Empty Then
							sSearch.EditValue = DBNull.Value
						Else
							' The source is cast straight to DataTable here. Any other source type
							' throws, and the outer Catch then stops filling the remaining
							' controls.
							Dim dt = CType(sSearch.Properties.DataSource, DataTable)
							If dt IsNot Nothing Then
								If dt.Columns(0).DataType.Name = "String" Then
									sSearch.EditValue = pr_values(irr)
								Else
									sSearch.EditValue = Convert.ToInt32(pr_values(irr))
								End If
							End If
						End If
					Case "ComboBoxEdit"
						Dim sCombo As ComboBoxEdit
						sCombo = CType(ctl(irr), ComboBoxEdit)
						If pr_values(irr) = "~" Or pr_values(irr) = String.Empty Then
							' A combo box is cleared to an empty string rather than DBNull.
							sCombo.EditValue = String.Empty
						Else
							sCombo.EditValue = pr_values(irr)
						End If
					Case "GridLookUpEdit"
						Dim sGrid As GridLookUpEdit
						sGrid = CType(ctl(irr), GridLookUpEdit)
						If sGrid.Properties.DataSource Is Nothing Or pr_values(irr) = "~" Or pr_values(irr) = String.Empty Then
							sGrid.EditValue = DBNull.Value
						Else
							Dim dt = CType(sGrid.Properties.DataSource, DataTable)
							If dt IsNot Nothing Then
								If dt.Columns(0).DataType.Name = "String" Then
									sGrid.EditValue = pr_values(irr)
								Else
									sGrid.EditValue = Convert.ToInt32(pr_values(irr))
								End If
							End If
						End If
				End Select
			Next
		Catch ex As Exception
			ShowTimedAlert("Error in Crtl en: " & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' A null or empty input, as judged by AppHelper.IsNullOrEmptyValue, clears the editor to
	''' DBNull. Otherwise bIsText chooses a string key or an Int32 key: "12" becomes 12. Text that
	''' is not an integer throws, shows the alert, and keeps the editor's previous value.
	''' </summary>
	Public Shared Sub SetLookUpValue(ByVal MycLook As LookUpEdit, ByVal mylook As Object, ByVal bIsText As Boolean)
		Try
			If AppHelper.IsNullOrEmptyValue(mylook) Then
				MycLook.EditValue = DBNull.Value
				Exit Sub
			End If
			If bIsText Then
				MycLook.EditValue = mylook.ToString
			Else
				MycLook.EditValue = Convert.ToInt32(mylook.ToString)
			End If
		Catch ex As Exception
			ShowTimedAlert("Error in Address Set: " & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' Follows the same rules as SetLookUpValue, applied to a SearchLookUpEdit.
	''' </summary>
	Public Shared Sub SetSearchLookUpValue(ByVal MycLook As SearchLookUpEdit, ByVal mylook As Object, ByVal bIsText As Boolean)
		Try
			If AppHelper.IsNullOrEmptyValue(mylook) Then
				MycLook.EditValue = DBNull.Value
				Exit Sub
			End If
			If bIsText Then
				MycLook.EditValue = mylook.ToString
			Else
				MycLook.EditValue = Convert.ToInt32(mylook.ToString)
			End If
		Catch ex As Exception
			ShowTimedAlert("Error in Address Set: " & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' True maps to index 0 and False to index 1.
	''' </summary>
	Public Shared Function BoolToIndex(ByVal bIn As Boolean) As Integer
		If bIn Then
			Return 0
		Else
			Return 1
		End If
	End Function
	''' <summary>
	''' Appends eight fixed entries, five translated and three added as is. Calling this twice
	''' duplicates them, and any failure is silently ignored.
	''' </summary>
	Public Shared Sub AddDefaultComboItems(ByVal cbCombobox As RepositoryItemComboBox)
		Try
			cbCombobox.Items.Add(TranslationModule.Translate(CallerVerifier.GetString2(-1144151532)))
			cbCombobox.Items.Add(TranslationModule.Translate(CallerVerifier.GetString2(-1144151049)))
			cbCombobox.Items.Add(TranslationModule.Translate(CallerVerifier.GetString2(-1144508021)))
			cbCombobox.Items.Add(TranslationModule.Translate(CallerVerifier.GetString2(-1144151105)))
			cbCombobox.Items.Add(TranslationModule.Translate(CallerVerifier.GetString2(-1144151198)))
			cbCombobox.Items.Add(CallerVerifier.GetString2(-1144151261))
			cbCombobox.Items.Add(CallerVerifier.GetString2(-1144151240))
			cbCombobox.Items.Add(CallerVerifier.GetString2(-1144508086))
		Catch
		End Try
	End Sub
	''' <summary>
	''' Fills the same eight entries through FillComboBoxItems, then sets the text to the fourth
	''' translated entry as the starting choice.
	''' </summary>
	Public Shared Sub FillDefaultComboItems(ByVal cbComboboxEdit As ComboBoxEdit)
		Try
			Dim lisTry = New List(Of String)(New String() {TranslationModule.Translate(CallerVerifier.GetString2(-1144151532)), TranslationModule.Translate(CallerVerifier.GetString2(-1144151049)), TranslationModule.Translate(CallerVerifier.GetString2(-1144508021)), TranslationModule.Translate(CallerVerifier.GetString2(-1144151105)), TranslationModule.Translate(CallerVerifier.GetString2(-1144151198)), CallerVerifier.GetString2(-1144151261), CallerVerifier.GetString2(-1144151240), CallerVerifier.GetString2(-1144508086)})
			FillComboBoxItems(cbComboboxEdit, lisTry, True, 12, False)
			cbComboboxEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144151105))
		Catch
		End Try
	End Sub
	''' <summary>
	''' Saves the current value, re-binds from the query in Tag, then restores the value so the
	''' selection survives the reload. A DBNull or empty value is restored as DBNull, and any other
	''' value is restored as the original object.
	''' </summary>
	Public Shared Sub RefreshLookUpValue(ByVal mLook As LookUpEdit)
		Try
			Dim cLookedit As String = IIf(IsDBNull(mLook.EditValue), String.Empty, mLook.EditValue)
			Dim oLookedit As Object = mLook.EditValue
			If DataAccess.IsDirty Then
				DataAccess.BindLookUpFromQuery(mLook, CStr(mLook.Tag), mLook.Properties.ValueMember, mLook.Properties.DisplayMember, DataAccess.ConnectionString, String.Empty, False, 12)
			Else
				BindLookUpFromFile(mLook, CStr(mLook.Tag), mLook.Properties.ValueMember, mLook.Properties.DisplayMember, String.Empty, False, 12)
			End If
			If cLookedit = String.Empty Then
				mLook.EditValue = DBNull.Value
			Else
				mLook.EditValue = oLookedit
			End If
		Catch ex As Exception
			ShowTimedAlert("Error in LU: " & ex.Message.ToString, 10000)
		End Try
	End Sub
	''' <summary>
	''' Binds the repository item from the query stored in its Tag, and ignores any error.
	''' </summary>
	Public Shared Sub InitLookUpRepository(ByVal aLook As RepositoryItemLookUpEdit)
		Try
			Call BindRepositoryLookUpFromFile(aLook, CStr(aLook.Tag), aLook.ValueMember, aLook.DisplayMember, String.Empty, False, 14)
		Catch
		End Try
	End Sub
	''' <summary>
	''' Uses the DataAccess loader when IsDirty is set, and otherwise binds from the Tag query
	''' locally. Errors are ignored.
	''' </summary>
	Public Shared Sub InitSearchLookUpRepository(ByVal aLook As RepositoryItemSearchLookUpEdit)
		Try
			If DataAccess.IsDirty Then
				DataAccess.LoadSearchLookUpEdit(aLook, aLook.View, CStr(aLook.Tag), aLook.ValueMember, aLook.DisplayMember, DataAccess.ConnectionString, String.Empty, True)
			Else
				Call BindSearchLookUpFromQuery(aLook, aLook.View, CStr(aLook.Tag), aLook.ValueMember, aLook.DisplayMember, String.Empty, True)
			End If
		Catch
		End Try
	End Sub
	''' <summary>
	''' Re-binds from the Tag query but does not save or restore the current value, unlike
	''' RefreshLookUpValue. The non-dirty path passes the Tag as sSql into
	''' BindSearchLookUpFromDatabase, which checks IsDirty again.
	''' </summary>
	Public Shared Sub RefreshSearchLookUpValue(ByVal aLook As SearchLookUpEdit)
		Try
			If DataAccess.IsDirty Then
				DataAccess.BindSearchLookUp(aLook, aLook.Properties.View, CStr(aLook.Tag), aLook.Properties.ValueMember, aLook.Properties.DisplayMember, DataAccess.ConnectionString, String.Empty, True)
			Else
				Call BindSearchLookUpFromDatabase(aLook, aLook.Properties.View, CStr(aLook.Tag), aLook.Properties.ValueMember, aLook.Properties.DisplayMember, String.Empty, True, True)
			End If
		Catch
		End Try
	End Sub
	''' <summary>
	''' The parameter is named by sSql and is added only when the editor's value has text. A Nothing
	''' EditValue throws and is swallowed, so no parameter is added.
	''' </summary>
	Public Shared Sub AddDateParameter(ByVal aSqle As SqlCommand, ByVal sSql As String, ByVal aDate As DevExpress.XtraEditors.DateEdit)
		Try
			If aDate.EditValue.ToString.Length > 0 Then aSqle.Parameters.AddWithValue(sSql, aDate.DateTime)
		Catch
		End Try
	End Sub
End Class
