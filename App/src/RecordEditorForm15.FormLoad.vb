' Opens one record in the editor form. It first checks access to feature 93 and registers the form
' with ServiceRegistry. It then reads six section flags, a tab index and a title, either from an
' XML layout file or from the object returned by ServiceRegistry.GetComponent76. Those flags
' decide which lookup editors are bound and which are hidden. The record for _recordId is then
' read through SqlClient or OleDb, depending on DataAccess.IsDirty, and count queries fill the bar
' captions. UpdateBarCaptions runs from the Finally of HandleLoad, so it runs even after a failed
' load, and it reads the PendingCount that the record read may have set.
Partial Public NotInheritable Class RecordEditorForm15
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' Any exception in the body is shown as a timed alert for 10000 ms. The Finally block still
  ''' refreshes the bar captions, clears the links of RecentMenuItem and translates the form and its
  ''' toolbar manager.
  ''' </summary>
  Private Sub HandleLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try

      ' If feature 93 is refused for this first check string, the splash screen is closed and an
      ' error is shown. The error joins the translated text, the number 93 and AppHelper.AppInfo.
      ' Then Me.Close() is called.
      If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144247508)) Then
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(93) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
      End If
      ' A second check on feature 93 with a different string does not close the form. On refusal
      ' it only hides ApplyItem and CloseItem.
      If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144247524)) Then
        ApplyItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        CloseItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      End If
      ' Registers this form instance in ServiceRegistry before any settings or data are read.
      ServiceRegistry.SetRecordEditorForm15(Me)

      ' The caption is built from a format string that takes the translated label as the first
      ' argument and _recordId as the second.
      Me.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143771127)), _recordId)

      ' Each coordinate reads a settings value whose name is a prefix, the form's Name and a
      ' suffix. A missing value defaults to 200, and 30 is added, so a form with nothing stored
      ' opens at Left 230, Top 230. A stored Left of 500 gives 530.
      If RestoreWindowPosition Then Me.Left = CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143278705) & Me.Name & CallerVerifier.GetString2(-1144186444), 200) + 30) : Me.Top = CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143278705) & Me.Name & CallerVerifier.GetString2(-1144186460), 200) + 30)

      If UseSettingsFile Then
        ' The layout file path comes from the settings key and is empty when no value is stored.
        Dim settingsPath As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144215133), String.Empty))
        ' File.Exists returns False for an empty path as well as for a missing file. In either
        ' case the splash screen closes, a translated error naming the path appears, and the path
        ' from the open-file dialog replaces settingsPath.
        If Not System.IO.File.Exists(settingsPath) Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), settingsPath), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : settingsPath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
        ' An empty path skips the layout file entirely, so the title, tab index and every flag
        ' keep the values they had before loading.
        If settingsPath.Length > 0 Then
          ' XDocument.Load throws if the file cannot be read or is not well-formed XML. The outer
          ' Catch then shows the message, and none of the later binding or record reading happens.
          Dim root As System.Xml.Linq.XElement = System.Xml.Linq.XDocument.Load(settingsPath).Root
          ' This element is not wrapped in its own Try. If it is missing, Element returns Nothing
          ' and reading Value throws, which ends the load through the outer Catch. The flag reads
          ' below behave differently.
          StoredTabIndex = CInt(AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144215119)).Value))
          ' Each flag is parsed inside its own empty Try. A missing element, or a value
          ' Boolean.Parse rejects, leaves that one flag unchanged and lets the next flag load. For
          ' example, "true" or "False" parse, while "1" or "yes" throw and are ignored.
          Try : ShowPrimaryGrid = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215140)).Value) : Catch : End Try
          Try : ShowFifthGrid = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215194)).Value) : Catch : End Try
          Try : ShowThirdPanel = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215229)).Value) : Catch : End Try
          Try : ShowSecondaryGrid = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215254)).Value) : Catch : End Try
          Try : ShowSixthGrid = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215235)).Value) : Catch : End Try
          Try : ShowFourthPanel = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215295)).Value) : Catch : End Try
          ' The title follows the same rule as the flags. If its element is missing, SavedTitle
          ' keeps its earlier value, and that value is what QuantityLabel shows.
          Try : SavedTitle = root.Element(CallerVerifier.GetString2(-1144214806)).Value : Catch : End Try
          QuantityLabel().Text = SavedTitle
        End If
      Else
        ' Without a layout file, the title, tab index and all six visibility flags come from the
        ' object returned by ServiceRegistry.GetComponent76.
        QuantityLabel().Text = ServiceRegistry.GetComponent76().Title : StoredTabIndex = ServiceRegistry.GetComponent76().TabIndexValue : ShowPrimaryGrid = ServiceRegistry.GetComponent76().ShowPrimaryGrid : ShowSecondaryGrid = ServiceRegistry.GetComponent76().ShowSecondaryGrid : ShowThirdPanel = ServiceRegistry.GetComponent76().ShowThirdPanel : ShowFourthPanel = ServiceRegistry.GetComponent76().ShowFourthPanel : ShowFifthGrid = ServiceRegistry.GetComponent76().ShowFifthGrid : ShowSixthGrid = ServiceRegistry.GetComponent76().ShowSixthGrid
      End If

      ' Location, group and status lookups are bound whatever the flags say. Tag holds the query
      ' text, and CStr(Tag) passes that same text to the binder, so the query stays on the control
      ' afterwards.
      LocationLookUp().Tag = CallerVerifier.GetString2(-1144215619)
      GridHelper.BindLookUpFromFile(LocationLookUp(), CStr(LocationLookUp().Tag), CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144215754), String.Empty, False, 12)

      GroupLookUp().Tag = CallerVerifier.GetString2(-1144215783)
      GridHelper.BindLookUpFromFile(GroupLookUp(), CStr(GroupLookUp().Tag), CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144058722), String.Empty, False, 12)

      ' The status query is built from fixed pieces around the text that
      ' DataAccess.FormatLabelText returns. It is then bound the same way as the two lookups
      ' above.
      StatusLookUp().Tag = (CallerVerifier.GetString2(-1144215446) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144215063), String.Empty, False)) & CallerVerifier.GetString2(-1144215047)
      GridHelper.BindLookUpFromFile(StatusLookUp(), CStr(StatusLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144215076), String.Empty, False, 12)

      ' Each flag either binds its editor or hides the editor together with its label or button. A
      ' hidden section's editor is never bound, but the record read below still assigns its
      ' EditValue when the column is not null.
      If ShowPrimaryGrid Then
        ItemSearchLookUp().Tag = (CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False)) & CallerVerifier.GetString2(-1144215006)
        ' The search lookup receives the control, its popup grid view and the query from Tag.
        ' After binding, the auto filter row is turned on so the popup grid shows a filter row
        ' above its columns.
        GridHelper.BindSearchLookUpFromDatabase(ItemSearchLookUp(), ItemSearchLookUp().Properties.View, CStr(ItemSearchLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
        ItemSearchLookUp().Properties.View.OptionsView.ShowAutoFilterRow = True
      Else : ItemSearchLookUp().Visible = False : TitleLabel().Visible = False : FirstButton().Visible = False : End If
      If ShowSecondaryGrid Then
        ' This query places DataAccess.DefaultBackgroundPath between fixed pieces several times,
        ' then adds the text from FormatLabelText before its final piece.
        CustomerSearchLookUp().Tag = (CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144214641)) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)
        GridHelper.BindSearchLookUpFromDatabase(CustomerSearchLookUp(), CustomerSearchLookUp().Properties.View, CStr(CustomerSearchLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144213896), True, True)
        CustomerSearchLookUp().Properties.View.OptionsView.ShowAutoFilterRow = True
      Else : CustomerSearchLookUp().Visible = False : StatusLabel.Visible = False : ClearButton().Visible = False : End If
      If ShowThirdPanel Then
        CategoryLookUp().Tag = (CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False)) & CallerVerifier.GetString2(-1144213609)
        GridHelper.BindLookUpFromFile(CategoryLookUp(), CStr(CategoryLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 12)
      Else : CategoryLookUp().Visible = False : ProductLabel().Visible = False : End If
      If ShowFourthPanel Then
        UnitLookUp().Tag = (CallerVerifier.GetString2(-1144213715) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213312), String.Empty, False)) & CallerVerifier.GetString2(-1144213292)
        GridHelper.BindLookUpFromFile(UnitLookUp(), CStr(UnitLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
      Else : UnitLookUp().Visible = False : QuantityLabel().Visible = False : End If
      If ShowFifthGrid Then
        ' The supplier query passes the same second argument to FormatLabelText as the item query.
        ' It is bound with the same last column argument as the item lookup.
        SupplierSearchLookUp().Tag = (CallerVerifier.GetString2(-1144213367) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144243326), False)) & CallerVerifier.GetString2(-1144242279)
        GridHelper.BindSearchLookUpFromDatabase(SupplierSearchLookUp(), SupplierSearchLookUp().Properties.View, CStr(SupplierSearchLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), CallerVerifier.GetString2(-1144215015), True, True)
        SupplierSearchLookUp().Properties.View.OptionsView.ShowAutoFilterRow = True
      Else : SupplierSearchLookUp().Visible = False : SupplierLabel().Visible = False : End If
      If ShowSixthGrid Then
        ' This query is assembled in the same pattern as the customer query, with different fixed
        ' pieces. It shares the last fragment and the second FormatLabelText argument with that
        ' query.
        ProductSearchLookUp().Tag = (CallerVerifier.GetString2(-1144212994) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144213105)) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144212234), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)
        GridHelper.BindSearchLookUpFromDatabase(ProductSearchLookUp(), ProductSearchLookUp().Properties.View, CStr(ProductSearchLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144212263), True, True)
        ProductSearchLookUp().Properties.View.OptionsView.ShowAutoFilterRow = True
      Else : ProductSearchLookUp().Visible = False : HintLabel().Visible = False : End If
      Dim query As String
      ' DataAccess.IsDirty chooses the provider. True reads through SqlClient with
      ' DataAccess.ConnectionString, and False reads through OleDb with
      ' DataAccess2.ConnectionString. Both branches fill the same controls from the same column
      ' names.
      If DataAccess.IsDirty Then
        ' The record id is appended to the query as text, not passed as a parameter.
        query = CallerVerifier.GetString2(-1143770630) & CStr(_recordId)
        Dim sqlReader As System.Data.SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
        Try
          ' Only the first row is read. With no rows, a translated alert shows for 10000 ms and
          ' every control keeps the value it had.
          If sqlReader.HasRows Then
            sqlReader.Read()
            ' These three columns are read with CStr and no DBNull check. A null value throws
            ' InvalidCastException, and the outer Catch shows it, skipping the rest of the load.
            NotesMemo().Text = CStr(sqlReader(CallerVerifier.GetString2(-1143770211)))
            NameTextEdit().Text = CStr(sqlReader(CallerVerifier.GetString2(-1143770270)))
            CodeTextEdit().Text = CStr(sqlReader(CallerVerifier.GetString2(-1143770254)))
            ' A lookup takes the column value only when it is not DBNull. On null it keeps
            ' whatever EditValue it already had.
            If Not sqlReader(CallerVerifier.GetString2(-1144217318)) Is DBNull.Value Then LocationLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144217318))
            If Not sqlReader(CallerVerifier.GetString2(-1144464422)) Is DBNull.Value Then GroupLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144464422))
            If Not sqlReader(CallerVerifier.GetString2(-1144217255)) Is DBNull.Value Then StatusLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144217255))
            If Not sqlReader(CallerVerifier.GetString2(-1144216835)) Is DBNull.Value Then ItemSearchLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144216835))
            If Not sqlReader(CallerVerifier.GetString2(-1144216999)) Is DBNull.Value Then CustomerSearchLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144216999))
            If Not sqlReader(CallerVerifier.GetString2(-1144217004)) Is DBNull.Value Then ProductSearchLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144217004))
            If Not sqlReader(CallerVerifier.GetString2(-1144216597)) Is DBNull.Value Then CategoryLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144216597))
            If Not sqlReader(CallerVerifier.GetString2(-1144227774)) Is DBNull.Value Then SupplierSearchLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144227774))
            If Not sqlReader(CallerVerifier.GetString2(-1144216742)) Is DBNull.Value Then UnitLookUp().EditValue = sqlReader(CallerVerifier.GetString2(-1144216742))
            ' Unlike the lookups, ActiveCheck is set to False when the column is null instead of
            ' keeping its state.
            If Not sqlReader(CallerVerifier.GetString2(-1144217587)) Is DBNull.Value Then ActiveCheck().Checked = CBool(sqlReader(CallerVerifier.GetString2(-1144217587))) Else ActiveCheck().Checked = False
            ' PendingCount changes only when the column is not null. UpdateBarCaptions later reads
            ' it to decide whether CancelItem is visible.
            If Not sqlReader(CallerVerifier.GetString2(-1143770301)) Is DBNull.Value Then PendingCount = CInt(sqlReader(CallerVerifier.GetString2(-1143770301)))
            ' The same column fills both the date editor and the time editor. Each receives the
            ' full DateTime, and both fall back to Now when the column is null.
            If Not sqlReader(CallerVerifier.GetString2(-1144459128)) Is DBNull.Value Then
              EndDateEdit().DateTime = CDate(sqlReader(CallerVerifier.GetString2(-1144459128)))
              EndTimeEdit().Time = CDate(sqlReader(CallerVerifier.GetString2(-1144459128)))
            Else
              EndDateEdit().DateTime = Now
              EndTimeEdit().Time = Now
            End If
            ' The start pair follows the same rule as the end pair: the stored value in both
            ' editors, or Now when the column is null.
            If Not sqlReader(CallerVerifier.GetString2(-1143770286)) Is DBNull.Value Then
              StartDateEdit().DateTime = CDate(sqlReader(CallerVerifier.GetString2(-1143770286)))
              StartTimeEdit().Time = CDate(sqlReader(CallerVerifier.GetString2(-1143770286)))
            Else
              StartDateEdit().DateTime = Now
              StartTimeEdit().Time = Now
            End If
            ' This column writes the same end editors again after the earlier end column. The end
            ' values left on screen therefore come from this column, or from Now when it is null.
            If Not sqlReader(CallerVerifier.GetString2(-1144470140)) Is DBNull.Value Then
              EndDateEdit.DateTime = CDate(sqlReader(CallerVerifier.GetString2(-1144470140)))
              EndTimeEdit.Time = CDate(sqlReader(CallerVerifier.GetString2(-1144470140)))
            Else
              EndDateEdit.DateTime = Now
              EndTimeEdit.Time = Now
            End If
          Else : GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143770324)), 10000) : End If
        Finally : sqlReader.Close() : sqlReader = Nothing : End Try
      Else
        ' The OleDb branch uses its own query prefix with _recordId appended as text. Every
        ' assignment below mirrors the SqlClient branch, so a change to one branch must be
        ' repeated in the other.
        query = CallerVerifier.GetString2(-1143769915) & CStr(_recordId)
        Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
        Try
          ' With no rows, the same translated alert as in the SqlClient branch appears for 10000
          ' ms.
          If oleReader.HasRows Then
            oleReader.Read()
            ' As in the SqlClient branch, these three columns are converted with CStr and a null
            ' value throws.
            NotesMemo().Text = CStr(oleReader(CallerVerifier.GetString2(-1143770211)))
            NameTextEdit().Text = CStr(oleReader(CallerVerifier.GetString2(-1143770270)))
            CodeTextEdit().Text = CStr(oleReader(CallerVerifier.GetString2(-1143770254)))
            If Not oleReader(CallerVerifier.GetString2(-1144217318)) Is DBNull.Value Then LocationLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144217318))
            If Not oleReader(CallerVerifier.GetString2(-1144464422)) Is DBNull.Value Then GroupLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144464422))
            If Not oleReader(CallerVerifier.GetString2(-1144217255)) Is DBNull.Value Then StatusLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144217255))
            If Not oleReader(CallerVerifier.GetString2(-1144216835)) Is DBNull.Value Then ItemSearchLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144216835))
            If Not oleReader(CallerVerifier.GetString2(-1144216999)) Is DBNull.Value Then CustomerSearchLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144216999))
            If Not oleReader(CallerVerifier.GetString2(-1144217004)) Is DBNull.Value Then ProductSearchLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144217004))
            If Not oleReader(CallerVerifier.GetString2(-1144216597)) Is DBNull.Value Then CategoryLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144216597))
            If Not oleReader(CallerVerifier.GetString2(-1144227774)) Is DBNull.Value Then SupplierSearchLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144227774))
            If Not oleReader(CallerVerifier.GetString2(-1144216742)) Is DBNull.Value Then UnitLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144216742))
            ' A null value sets ActiveCheck to False here too.
            If Not oleReader(CallerVerifier.GetString2(-1144217587)) Is DBNull.Value Then ActiveCheck().Checked = CBool(oleReader(CallerVerifier.GetString2(-1144217587))) Else ActiveCheck().Checked = False
            If Not oleReader(CallerVerifier.GetString2(-1143770301)) Is DBNull.Value Then PendingCount = CInt(oleReader(CallerVerifier.GetString2(-1143770301)))
            If Not oleReader(CallerVerifier.GetString2(-1144459128)) Is DBNull.Value Then
              EndDateEdit().DateTime = CDate(oleReader(CallerVerifier.GetString2(-1144459128)))
              EndTimeEdit().Time = CDate(oleReader(CallerVerifier.GetString2(-1144459128)))
            Else
              EndDateEdit().DateTime = Now
              EndTimeEdit().Time = Now
            End If
            If Not oleReader(CallerVerifier.GetString2(-1143770286)) Is DBNull.Value Then
              StartDateEdit().DateTime = CDate(oleReader(CallerVerifier.GetString2(-1143770286)))
              StartTimeEdit().Time = CDate(oleReader(CallerVerifier.GetString2(-1143770286)))
            Else
              StartDateEdit().DateTime = Now
              StartTimeEdit().Time = Now
            End If
            ' As above, this second write to the end editors replaces the values set from the
            ' earlier end column.
            If Not oleReader(CallerVerifier.GetString2(-1144470140)) Is DBNull.Value Then
              EndDateEdit.DateTime = CDate(oleReader(CallerVerifier.GetString2(-1144470140)))
              EndTimeEdit.Time = CDate(oleReader(CallerVerifier.GetString2(-1144470140)))
            Else
              EndDateEdit.DateTime = Now
              EndTimeEdit.Time = Now
            End If
          Else : GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143770324)), 10000) : End If
        Finally : oleReader.Close() : oleReader = Nothing : End Try
      End If

      ' The caption uses the shared format string with the translated label and a count. The count
      ' is a scalar query whose text has _recordId placed between two fixed pieces. The query
      ' always runs through DataAccess2, whatever DataAccess.IsDirty says.
      PrintButtonItem().Caption = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144000099)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143769599) & CStr(_recordId) & CallerVerifier.GetString2(-1144100262)))
      ' The same pattern with a different query and label gives ResetItem a count caption. It uses
      ' the same closing fragment as the print count.
      ResetItem.Caption = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144849797)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143769127) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)))
    Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally : UpdateBarCaptions() : RecentMenuItem.ClearLinks() : TranslationModule.TranslateForm(Me, ToolbarManager(), Nothing) : End Try
  End Sub

  ''' <summary>
  ''' Sets the visibility and captions of HelpItem and CancelItem. It is called from the Finally of
  ''' HandleLoad, and its own Catch turns any failure into a 10000 ms alert instead of letting it
  ''' escape that Finally.
  ''' </summary>
  Private Sub UpdateBarCaptions()
    Try
      ' The count query has _recordId appended as text and runs through DataAccess2 regardless of
      ' the provider used for the record.
      Dim cnt As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143769200) & _recordId.ToString())
      ' A count of 3 shows HelpItem with a caption built from the translated label and 3. A count
      ' of 0 or less hides it.
      If cnt > 0 Then HelpItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always : HelpItem.Caption = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143772153)), cnt) Else HelpItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      ' PendingCount is compared with zero only, so any non-zero value shows CancelItem, including
      ' a negative one. Its value is the one the record read left, or its earlier value if the
      ' read did not set it.
      If PendingCount = 0 Then
        CancelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      Else
        ' The cancel caption is the translated text plus a fixed suffix and does not include
        ' PendingCount itself.
        CancelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always : CancelItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144329586)) & CallerVerifier.GetString2(-1144841590)
      End If
    Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000) : End Try
  End Sub

End Class
