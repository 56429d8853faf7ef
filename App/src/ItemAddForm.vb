' A DevExpress form that adds or edits one record of a single table, through up to twenty
' caption/value text-box pairs. On load it checks a feature permission, reads the table schema and
' collects the controls that match it. It then labels the pairs from FormLauncher.ItemCodes and
' either clears the values (new mode) or loads the record with the given id (edit mode). Saving
' builds an insert or update statement from the collected controls, runs it, rebinds the caller's
' grid with the caller's query and refocuses the saved row by id. The navigation buttons move
' focus in the caller's grid view and reload the form from the focused row's id.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class ItemAddForm

#Region "Declarations"
  ''' <summary>
  ''' Chooses insert or update mode; set once in the constructor and read on load and on save.
  ''' </summary>
  Private m_IsNew As Boolean
  ''' <summary>
  ''' The caller's grid, view and query: a save rebinds this grid with this query, and navigation
  ''' and refocusing act on this view.
  ''' </summary>
  Private m_GridControl As GridControl
  Private m_GridView As GridView
  Private m_GridQuery As String
  Private m_TableName As String = CallerVerifier.GetString2(-1144025244)
  ''' <summary>
  ''' Read on load before anything else uses it; when its Fields is Nothing the form shows an error
  ''' and closes.
  ''' </summary>
  Private m_Columns As ProcessingState.ColumnLists = Nothing
  ''' <summary>
  ''' Controls matched to the schema columns; LoadRecord sizes m_Values by its count, and the save
  ''' SQL takes its values from them.
  ''' </summary>
  Private m_Controls As New List(Of Control)
  Private m_SaveSql As String
  Private m_KeyField As String
  ''' <summary>
  ''' Built only in edit mode during load, before LoadRecord, which passes it to the reader fill.
  ''' </summary>
  Private m_ColumnList As String
  ''' <summary>
  ''' LoadRecord overwrites this on each navigation, so a later save updates the record currently
  ''' shown rather than the one the form opened with.
  ''' </summary>
  Private m_RecordId As Integer
  Private m_Values As New List(Of String)
  ''' <summary>
  ''' Id returned by the navigation helpers; a value of -1 or lower means no row was found, and
  ''' nothing is loaded.
  ''' </summary>
  Private m_NavigatedId As Integer
  ''' <summary>
  ''' Grid column holding the record id, "Id" unless given; used to find, refocus and read rows in
  ''' the caller's view.
  ''' </summary>
  Private m_IdColumn As String

  ''' <summary>
  ''' Only stores the arguments after InitializeComponent; all data work waits for Load. For
  ''' example, New(False, "Id", 42, grid, view, query) opens in edit mode on record 42.
  ''' </summary>
  Public Sub New(
         ByVal isNew As Boolean,
         Optional idColumn As String = "Id",
         Optional recordId As Int32 = 0,
         Optional grid As GridControl = Nothing,
         Optional view As GridView = Nothing,
         Optional gridQuery As String = ""
          )

    InitializeComponent()
    m_GridControl = grid
    m_GridView = view
    m_GridQuery = gridQuery
    m_IsNew = isNew
    m_IdColumn = idColumn
    m_RecordId = recordId
  End Sub
#End Region

  Private Sub ItemAddForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    ' Saves the window bounds so that RestoreFormBounds can reuse them on the next load.
    FormLauncher.SaveFormBounds(Me)
  End Sub

  Private Sub ItemAddForm_Load(sender As Object, e As EventArgs) Handles Me.Load
    Try
      ' Permission check at level 3; on denial it closes any splash screen and shows an error
      ' built from a translated text, the number 3 and AppHelper.AppInfo.
      If Not MainMenuHelper.IsFeatureAllowed(3, CallerVerifier.GetString2(-1144247508)) Then
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) _
              & 3 _
              & CallerVerifier.GetString2(-1144108132) _
              & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
      End If
      Cursor = Cursors.WaitCursor

      ' The schema must be read first, because control collection, the column list and both save
      ' statements depend on it.
      m_Columns = DataAccess2.GetTableSchema(m_TableName)
      If m_Columns.Fields Is Nothing Then
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
        Exit Sub
      End If
      ' Key field used both to read the record in LoadRecord and to build the insert and update
      ' SQL.
      m_KeyField = CallerVerifier.GetString2(-1144101327)
      m_Controls = GridHelper.CollectFormControls(Me, m_Columns)
      FormLauncher.RestoreFormBounds(Me, 905, 490)
      PrepareForm()
      ' Captions are set before the mode branch, so unused pairs are hidden in both new and edit
      ' mode.
      SetupFieldCaptions()

      ' New mode hides the main menu bar and starts with empty values; edit mode shows the bar,
      ' builds the column list and loads m_RecordId.
      If m_IsNew Then
        BtnSave.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144241714))
        BarMainMenu.Visible = False
        ResetForm()
      Else
        BtnSave.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))
        BarMainMenu.Visible = True
        m_ColumnList = SqlClauseBuilder.BuildArrayValueList(m_TableName, m_Columns.Fields, True)
        LoadRecord(m_RecordId)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      ' Runs in Finally, so the form is translated and the cursor restored even after an error or
      ' the early Exit Sub on a missing schema.
      TranslationModule.TranslateForm(Me, BarManager1, Nothing)
      Cursor = Cursors.Arrow
    End Try
  End Sub

  Private Sub PrepareForm()
    Try

    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' An empty caption hides both the label and its value box, so unused slots disappear; any other
  ''' caption becomes the label text.
  ''' </summary>
  Private Sub SetFieldCaption(ByVal captionEdit As TextEdit, ByVal valueEdit As TextEdit, ByVal caption As String)
    Try
      If caption.Length = 0 Then
        captionEdit.Visible = False
        valueEdit.Visible = False
      Else
        captionEdit.Text = caption
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Slot n takes ItemCodes(n - 1): slot 1 gets ItemCodes(0) and slot 20 gets ItemCodes(19). If
  ''' ItemCodes holds fewer than twenty entries, the first missing index throws and the message
  ''' shows in a timed alert. The remaining slots then keep their designer captions.
  ''' </summary>
  Private Sub SetupFieldCaptions()
    Try
      For no As Int32 = 1 To 20
        Select Case no
          Case 1
            SetFieldCaption(TxtCaption1, TxtValue1, FormLauncher.ItemCodes(no - 1))

          Case 2
            SetFieldCaption(TxtCaption2, TxtValue2, FormLauncher.ItemCodes(no - 1))

          Case 3
            SetFieldCaption(TxtCaption3, TxtValue3, FormLauncher.ItemCodes(no - 1))

          Case 4
            SetFieldCaption(TxtCaption4, TxtValue4, FormLauncher.ItemCodes(no - 1))

          Case 5
            SetFieldCaption(TxtCaption5, TxtValue5, FormLauncher.ItemCodes(no - 1))

          Case 6
            SetFieldCaption(TxtCaption6, TxtValue6, FormLauncher.ItemCodes(no - 1))

          Case 7
            SetFieldCaption(TxtCaption7, TxtValue7, FormLauncher.ItemCodes(no - 1))

          Case 8
            SetFieldCaption(TxtCaption8, TxtValue8, FormLauncher.ItemCodes(no - 1))

          Case 9
            SetFieldCaption(TxtCaption9, TxtValue9, FormLauncher.ItemCodes(no - 1))

          Case 10
            SetFieldCaption(TxtCaption10, TxtValue10, FormLauncher.ItemCodes(no - 1))

          Case 11
            SetFieldCaption(TxtCaption11, TxtValue11, FormLauncher.ItemCodes(no - 1))

          Case 12
            SetFieldCaption(TxtCaption12, TxtValue12, FormLauncher.ItemCodes(no - 1))

          Case 13
            SetFieldCaption(TxtCaption13, TxtValue13, FormLauncher.ItemCodes(no - 1))

          Case 14
            SetFieldCaption(TxtCaption14, TxtValue14, FormLauncher.ItemCodes(no - 1))

          Case 15
            SetFieldCaption(TxtCaption15, TxtValue15, FormLauncher.ItemCodes(no - 1))

          Case 16
            SetFieldCaption(TxtCaption16, TxtValue16, FormLauncher.ItemCodes(no - 1))

          Case 17
            SetFieldCaption(TxtCaption17, TxtValue17, FormLauncher.ItemCodes(no - 1))

          Case 18
            SetFieldCaption(TxtCaption18, TxtValue18, FormLauncher.ItemCodes(no - 1))

          Case 19
            SetFieldCaption(TxtCaption19, TxtValue19, FormLauncher.ItemCodes(no - 1))

          Case 20
            SetFieldCaption(TxtCaption20, TxtValue20, FormLauncher.ItemCodes(no - 1))

        End Select

      Next
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Clears all twenty value boxes, hidden ones included, to empty strings.
  ''' </summary>
  Private Sub ClearValues()
    Try

      TxtValue1.EditValue = String.Empty

      TxtValue2.EditValue = String.Empty

      TxtValue3.EditValue = String.Empty

      TxtValue4.EditValue = String.Empty

      TxtValue5.EditValue = String.Empty

      TxtValue6.EditValue = String.Empty

      TxtValue7.EditValue = String.Empty

      TxtValue8.EditValue = String.Empty

      TxtValue9.EditValue = String.Empty

      TxtValue10.EditValue = String.Empty

      TxtValue11.EditValue = String.Empty

      TxtValue12.EditValue = String.Empty

      TxtValue13.EditValue = String.Empty

      TxtValue14.EditValue = String.Empty

      TxtValue15.EditValue = String.Empty

      TxtValue16.EditValue = String.Empty

      TxtValue17.EditValue = String.Empty

      TxtValue18.EditValue = String.Empty

      TxtValue19.EditValue = String.Empty

      TxtValue20.EditValue = String.Empty
    Catch ex As Exception

    End Try
  End Sub

  Private Sub ResetForm()
    Try
      ClearValues()
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Stores the id first, so that a later save updates this record. It then creates one blank
  ''' string per collected control and fills them from a reader keyed on m_KeyField = recordId.
  ''' Finally it copies the strings into the controls in list order starting at index 0, so the
  ''' value order must match the control order.
  ''' </summary>
  Private Sub LoadRecord(ByVal recordId As Int32)
    Try
      m_RecordId = recordId
      m_Values = DataAccess.CreateBlankStrings(m_Controls.Count)
      DataAccess2.FillControlsFromReader(m_Values, m_ColumnList, m_KeyField, m_RecordId, String.Empty, 10, Nothing)
      GridHelper.FillControlValues(0, Me, m_Controls, m_Values)

    Catch ex As Exception

    End Try
  End Sub

  Private Function ValidateInput() As Boolean
    Try
      Return True
    Catch ex As Exception
      Return False
    End Try
  End Function

  Private Sub BtnSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnSave.ItemClick
    Try
      ' The button stays disabled until Finally re-enables it, so a second click cannot start
      ' another save while one is running.
      BtnSave.Enabled = False
      If Not ValidateInput() Then Exit Sub
      If m_IsNew Then
        m_SaveSql = CStr(DataAccess2.BuildSaveSql(Me, m_TableName, m_KeyField, m_Columns, m_Controls, Nothing, Nothing, String.Empty, String.Empty))
        ' An empty statement means there is nothing to insert; the user is warned and no SQL runs.
        If m_SaveSql = String.Empty Then
          XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
          Exit Sub
        End If
        ' The scalar result is taken as the new id; only a positive id triggers the grid rebind
        ' and the refocus on the new row.
        Dim newId As Int32 = DataAccess2.ExecuteScalarInTransaction(m_SaveSql, True)
        If newId > 0 Then
          DataAccess2.BindGridFromCode(m_GridControl, m_GridQuery)
          GridHelper.FocusRowByValue(m_GridView, CStr(newId), m_IdColumn)
        End If
      Else
        ' The update is keyed on m_RecordId, which is the last record loaded or navigated to.
        m_SaveSql = CStr(DataAccess2.BuildUpdateSql(Me, m_TableName, m_KeyField, m_Columns, m_Controls, m_RecordId, Nothing, Nothing, String.Empty, False, String.Empty))
        DataAccess2.ExecuteNonQueryTransacted(m_SaveSql)
        DataAccess2.BindGridFromCode(m_GridControl, m_GridQuery)
        GridHelper.FocusRowByValue(m_GridView, CStr(m_RecordId), m_IdColumn)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      BtnSave.Enabled = True
    End Try
  End Sub

  Private Sub BtnFirst_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnFirst.ItemClick
    ' The helper moves focus in the caller's view and returns that row's m_IdColumn value, with -1
    ' meaning no row; the same pattern holds for next, previous and last.
    m_NavigatedId = GridHelper.FocusFirstRowAndGetInt(m_GridView, m_IdColumn)
    If m_NavigatedId > -1 Then
      LoadRecord(m_NavigatedId)
    End If
  End Sub

  Private Sub BtnNext_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnNext.ItemClick
    m_NavigatedId = GridHelper.MoveToNextRowValue(m_GridView, m_IdColumn)
    If m_NavigatedId > -1 Then
      LoadRecord(m_NavigatedId)
    End If
  End Sub

  Private Sub BtnPrevious_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnPrevious.ItemClick
    m_NavigatedId = GridHelper.MoveToPreviousRowValue(m_GridView, m_IdColumn)
    If m_NavigatedId > -1 Then
      LoadRecord(m_NavigatedId)
    End If
  End Sub

  Private Sub BtnLast_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnLast.ItemClick
    m_NavigatedId = GridHelper.FocusLastRowAndGetInt(m_GridView, m_IdColumn)
    If m_NavigatedId > -1 Then
      LoadRecord(m_NavigatedId)
    End If
  End Sub

  Private Sub BtnClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnClose.ItemClick
    Me.Close()
  End Sub
End Class
