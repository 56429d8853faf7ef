' Edits one record of the "@LC1Setting" table. On load it checks the feature permission, reads the
' column schema for secretKey and collects the schema-bound controls. It then either clears the
' inputs for a new record (vIsUpdate True) or reads the row for IDValue into the controls. An IP
' value travels inside DescriptionMemo as JSON of PosSettings2: Load_item unpacks it into
' FieldEdit after a row is filled, and Save_item packs it back before the SQL is built. Saving
' inserts or updates the row, then rebinds the parent grid and focuses the saved row; the
' navigation buttons move that grid's focus and reload through Proc_Update.
Imports Newtonsoft.Json

Public NotInheritable Class SettingsForm7
#Region "Khai báo biến"
    ''' <summary>
    ''' Passed to the schema lookup and to both SQL builders, so the columns read and written come
    ''' from the same schema entry.
    ''' </summary>
    Dim secretKey As String = "aqb"

    ''' <summary>
    ''' Filled in Load; if its Fields come back Nothing the form reports a missing configuration and
    ''' closes.
    ''' </summary>
    Dim KeySetting As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    '2. Khai bao control
    Dim controlList As New List(Of Control)

    ''' <summary>
    ''' Table name used for reading, inserting and updating; it is set in Load before any of those
    ''' run.
    ''' </summary>
    Dim vTabNameSetting As String
    ''' <summary>
    ''' Column list for reading a row; it is built only in the branch where vIsUpdate is False.
    ''' </summary>
    Dim vSelectString As String
    ''' <summary>
    ''' Key of the row being edited: it starts as id_parent_value, is replaced on each Proc_Update
    ''' call, and drives the update SQL and the row refocus.
    ''' </summary>
    Dim IDValue As Integer
    Dim itemForUpdate As Integer

    ''' <summary>
    ''' Receives the column values read by FillControlsFromReader before FillControlValues pushes
    ''' them into the controls.
    ''' </summary>
    Dim listParams As New List(Of String)

    ''' <summary>
    ''' Generated SQL text; an empty result from BuildSaveSql stops the save with a warning.
    ''' </summary>
    Dim StrValueOutPut As String
    ''' <summary>
    ''' Key value returned by the grid navigation helpers; -1 means no row was reached and nothing
    ''' is reloaded.
    ''' </summary>
    Dim vSelectedIndex As Integer
    ''' <summary>
    ''' Grid column whose value identifies a row, "Id" unless the caller passes another; used both
    ''' to read keys and to refocus after saving.
    ''' </summary>
    Dim associated_column_name As String
    ''' <summary>
    ''' Help text assembled in Load's Finally block; it feeds KeyEdit's tooltip and the ImportButton
    ''' message.
    ''' </summary>
    Dim strBasicGroup As String
    Dim strGroupSettings As String

    '--------------------------------------EndDeclare--------------------------------------
    Dim vIsUpdate As Boolean
    ''' <summary>
    ''' Parent grid that is rebound after saving and navigated by the toolbar buttons; both default
    ''' to Nothing when the caller passes no grid.
    ''' </summary>
    Dim _gridControl As DevExpress.XtraGrid.GridControl
    Dim _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Dim vDisplayName As String
#End Region

#Region "khai bao ham di chuyen tu form cha"
    ''' <summary>
    ''' Only stores the caller's arguments; no data is read until the Load event runs.
    ''' </summary>
    Public Sub New(ByVal isUpdate As Boolean, ByVal ID_hientai As Integer, Optional ByVal DisplayMember As String = "Id", Optional ByVal id_parent_value As Integer = 0, Optional ByVal gridControl As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal displayName As String = "")
        InitializeComponent()
        ' Thêm bất kỳ mã khởi tạo bổ sung sau lệnh gọi InitializeComponent().
        _gridControl = gridControl
        _gridView = gridView
        vDisplayName = displayName

        vIsUpdate = isUpdate
        itemForUpdate = ID_hientai
        associated_column_name = DisplayMember
        IDValue = id_parent_value
    End Sub

#End Region
#Region "Chạy khi form load"
    ''' <summary>
    ''' Load order matters: the schema must exist before the controls are collected, and the lookups
    ''' must be bound before a row is filled into them. The Finally block runs even after the early
    ''' Return or an exception, so the help texts, the translation and the cursor reset always
    ''' happen.
    ''' </summary>
    Private Sub Form_myForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If (Not MainMenuHelper.IsFeatureAllowed(87, CallerVerifier.GetString2(-1144247508))) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bạn chưa đăng ký chức năng ") & 87 & " " & AppHelper.AppInfo, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Column schema for secretKey; later steps all depend on it.
            KeySetting = DataAccess2.GetTableSchema(secretKey)

            If (KeySetting.Fields Is Nothing) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không tìm thấy cấu hình thiết bị"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            vTabNameSetting = "@LC1Setting"

            ' Collects the controls that map to schema fields; their count sizes listParams in
            ' Proc_Update.
            controlList = GridHelper.CollectFormControls(Me, KeySetting)
            ' Restores the saved window bounds; paired with SaveFormBounds in FormClosed.
            FormLauncher.RestoreFormBounds(Me, 745, 610)

            LoadSettingGroup()
            Fnc_LoadForm()
            ' The caption and MainBar visibility differ per mode; the toolbar is shown only when
            ' editing an existing row.
            If vIsUpdate = True Then
                Me.SaveItem.Caption = TranslationModule.Translate("Tạo mới thiết bị")
                Me.MainBar.Visible = False
                Reset_Input()
            Else
                Me.SaveItem.Caption = TranslationModule.Translate("Chỉnh sửa thiết bị")
                Me.MainBar.Visible = True
                ' Select list built from the same schema fields, right before Proc_Update reads
                ' the row.
                vSelectString = SqlClauseBuilder.BuildArrayValueList(secretKey, KeySetting.Fields, True)
                Proc_Update(IDValue)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Joins eleven translated strings with spaces into one help text.
            strBasicGroup = TranslationModule.Translate(CallerVerifier.GetString2(-1143401352)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143401461)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143401018)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143401029)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143401162)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143401195)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143400708)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143400775)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143400928)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143400643)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143400334))
            KeyEdit.SuperTip = GridHelper.BuildSuperToolTip("Thông tin", strBasicGroup, String.Empty, False)
            ' Second help text, shown by ExportButton.
            strGroupSettings = TranslationModule.Translate(CallerVerifier.GetString2(-1143400387)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143400188)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143399885)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143399256)) & " " &
                TranslationModule.Translate(CallerVerifier.GetString2(-1143399371))

            ' Runs after every caption is set, so the captions from both branches get translated.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Each lookup's source key is stored in its Tag and read back from Tag by BindLookUpFromFile.
    ''' Errors are swallowed, so a failed bind leaves that lookup empty without a message.
    ''' </summary>
    Private Sub LoadSettingGroup()
        Try
            TypeLookUp.Tag = "2" & DataAccess.FormatLabelText("Thực thi chương trình", "Block", False) & CallerVerifier.GetString2(-1143398449)
            GridHelper.BindLookUpFromFile(TypeLookUp, CStr(TypeLookUp.Tag), "@LC1Setting", "Cờ hiệu", "Thiết lập tag cho máy để thiết bị nhận đúng chuỗi lệnh", False, 12)

            CategoryLookUp.Tag = CallerVerifier.GetString2(-1143398610)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), "@LC1Setting", CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Default inputs for a new record; DBNull clears the lookup selection and CountEdit starts at
    ''' 4. Errors are ignored.
    ''' </summary>
    Private Sub Reset_Input()
        Try
            NameEdit.EditValue = String.Empty
            TypeLookUp.EditValue = DBNull.Value
            PasswordEdit.Text = String.Empty
            UserEdit.Text = String.Empty
            SeparatorEdit.Text = String.Empty
            ValueEdit.Text = String.Empty
            CountEdit.EditValue = 4
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' DescriptionMemo holds the JSON read from the row, so this must run after FillControlValues.
    ''' Text that is not valid JSON raises an exception, which is shown as an alert.
    ''' </summary>
    Private Sub Load_item()
        Try
            Dim vitem As PaymentGateway2.PosSettings2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(DescriptionMemo.Text)
            If vitem IsNot Nothing Then
                FieldEdit.Text = vitem.FHMAS_ip
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi và thông báo:" & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region
#Region "Thêm"
    ''' <summary>
    ''' Only NameEdit is required; any exception counts as a failed validation.
    ''' </summary>
    Private Function CheckItemValidate() As Boolean
        Try
            If Not AppHelper.ValidateRequiredTextBox(NameEdit, TranslationModule.Translate("Mã máy tính")) Then Return False
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Replaces the whole memo with a new PosSettings2 whose only assigned property is FHMAS_ip, so
    ''' values the old JSON held in other properties are not carried over.
    ''' </summary>
    Private Sub Save_item()
        Try
            Dim NewsModel As PaymentGateway2.PosSettings2 = New PaymentGateway2.PosSettings2()
            NewsModel.FHMAS_ip = FieldEdit.Text
            DescriptionMemo.Text = JsonConvert.SerializeObject(NewsModel)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region
#Region "Cập nhật, sửa"
    Private Sub myForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    ''' <summary>
    ''' Reads one row into the form: it sizes the buffer, fills it from the reader, pushes it into
    ''' the controls, unpacks the JSON and then sets the title. It is shared by Load and all four
    ''' navigation handlers.
    ''' </summary>
    Private Sub Proc_Update(ByVal id As Integer)
        Try
            IDValue = id
            ' One blank string per collected control, giving the reader a slot for each.
            listParams = DataAccess.CreateBlankStrings(controlList.Count)
            DataAccess2.FillControlsFromReader(listParams, vSelectString, vTabNameSetting, IDValue, String.Empty, 10, Nothing)
            GridHelper.FillControlValues(0, Me, controlList, listParams)
            Load_item()
            ' The title is set after filling, so it shows the loaded NameEdit value.
            Me.Text = CallerVerifier.GetString2(-1143349135) & NameEdit.Text
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region
#Region "khai bao ham xoa, sua, luu, moi, thoat"
    ''' <summary>
    ''' SaveItem is disabled to block repeated clicks; Finally re-enables it on every exit,
    ''' including the validation Return and Exit Sub.
    ''' </summary>
    Private Sub myForm_SaveClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            SaveItem.Enabled = False
            If Not CheckItemValidate() Then Return
            ' The JSON is packed first so the SQL builders read the current memo text.
            Save_item()
            If vIsUpdate = True Then
                StrValueOutPut = CStr(DataAccess2.BuildSaveSql(Me, secretKey, vTabNameSetting, KeySetting, controlList, Nothing, Nothing, String.Empty, String.Empty))
                If StrValueOutPut = String.Empty Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không xác định mã cấu hình"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' Insert path: the scalar returned is taken as the new row's key; only a positive
                ' value triggers the grid refresh and refocus.
                Dim vID As Integer = DataAccess2.ExecuteScalarInTransaction(StrValueOutPut, True)
                If vID > 0 Then
                    DataAccess2.BindGridFromCode(_gridControl, vDisplayName)
                    GridHelper.FocusRowByValue(_gridView, CStr(vID), associated_column_name)
                End If
            Else
                ' Update path keyed by IDValue; the grid is always rebound and refocused on that
                ' same key afterwards.
                StrValueOutPut = CStr(DataAccess2.BuildUpdateSql(Me, secretKey, vTabNameSetting, KeySetting, controlList, IDValue, Nothing, Nothing, String.Empty, False, String.Empty))
                DataAccess2.ExecuteNonQueryTransacted(StrValueOutPut)
                DataAccess2.BindGridFromCode(_gridControl, vDisplayName)
                GridHelper.FocusRowByValue(_gridView, CStr(IDValue), associated_column_name)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Each navigation handler moves focus in the parent grid and reads the associated column as an
    ''' integer, then reloads the form from that key.
    ''' </summary>
    Private Sub myForm_FirstClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles LoadItem.ItemClick
        vSelectedIndex = GridHelper.FocusFirstRowAndGetInt(_gridView, associated_column_name)
        If vSelectedIndex > -1 Then
            Proc_Update(vSelectedIndex)
        End If
    End Sub

    Private Sub myForm_NextClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearItem.ItemClick
        vSelectedIndex = GridHelper.MoveToNextRowValue(_gridView, associated_column_name)
        If vSelectedIndex > -1 Then
            Proc_Update(vSelectedIndex)
        End If
    End Sub

    Private Sub myForm_PreviousClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportItem.ItemClick
        vSelectedIndex = GridHelper.MoveToPreviousRowValue(_gridView, associated_column_name)
        If vSelectedIndex > -1 Then
            Proc_Update(vSelectedIndex)
        End If
    End Sub

    Private Sub myForm_LastClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        vSelectedIndex = GridHelper.FocusLastRowAndGetInt(_gridView, associated_column_name)
        If vSelectedIndex > -1 Then
            Proc_Update(vSelectedIndex)
        End If
    End Sub
    Private Sub myForm_Exit(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub
#End Region

#Region "khai bao bình thường"

    ''' <summary>
    ''' Builds a reference table of 49 translated parameter names, numbered through
    ''' CreateNumberedTable, and shows it in RecordGrid with fixed widths for both columns. Errors
    ''' are swallowed, leaving the grid empty.
    ''' </summary>
    Private Sub Fnc_LoadForm()
        Try
            Dim kb As List(Of String) = New List(Of String)()
            kb.Add(CallerVerifier.GetString2(-1144106116))
            kb.Add(CallerVerifier.GetString2(-1144105849))
            kb.Add(CallerVerifier.GetString2(-1143349183))
            kb.Add(CallerVerifier.GetString2(-1143349222))
            kb.Add(CallerVerifier.GetString2(-1144861108))
            kb.Add(CallerVerifier.GetString2(-1143348747))
            kb.Add(CallerVerifier.GetString2(-1143348816))
            kb.Add(CallerVerifier.GetString2(-1143348843))
            kb.Add(CallerVerifier.GetString2(-1143348922))
            kb.Add(CallerVerifier.GetString2(-1143348957))
            kb.Add(CallerVerifier.GetString2(-1143348984))
            kb.Add(CallerVerifier.GetString2(-1143348971))
            kb.Add(CallerVerifier.GetString2(-1143348494))
            kb.Add(CallerVerifier.GetString2(-1143348513))
            kb.Add(CallerVerifier.GetString2(-1143348602))
            kb.Add(CallerVerifier.GetString2(-1143348659))
            kb.Add(CallerVerifier.GetString2(-1143348684))
            kb.Add(CallerVerifier.GetString2(-1143348237))
            kb.Add(CallerVerifier.GetString2(-1143348294))
            kb.Add(CallerVerifier.GetString2(-1143348353))
            kb.Add(CallerVerifier.GetString2(-1143348418))
            kb.Add(CallerVerifier.GetString2(-1143347997))
            kb.Add(CallerVerifier.GetString2(-1143348016))
            kb.Add(CallerVerifier.GetString2(-1143348091))
            kb.Add(CallerVerifier.GetString2(-1143348150))
            kb.Add(CallerVerifier.GetString2(-1143348215))
            kb.Add(CallerVerifier.GetString2(-1143347768))
            kb.Add(CallerVerifier.GetString2(-1143347825))
            kb.Add(CallerVerifier.GetString2(-1143347890))
            kb.Add(CallerVerifier.GetString2(-1143347955))
            kb.Add(CallerVerifier.GetString2(-1143347494))
            kb.Add(CallerVerifier.GetString2(-1143347567))
            kb.Add(CallerVerifier.GetString2(-1143347618))
            kb.Add(CallerVerifier.GetString2(-1143347685))
            kb.Add(CallerVerifier.GetString2(-1143347264))
            kb.Add(CallerVerifier.GetString2(-1143347315))
            kb.Add(CallerVerifier.GetString2(-1143347340))
            kb.Add(CallerVerifier.GetString2(-1143347405))
            kb.Add(CallerVerifier.GetString2(-1143346950))
            kb.Add(CallerVerifier.GetString2(-1143347039))
            kb.Add(CallerVerifier.GetString2(-1143347096))
            kb.Add(CallerVerifier.GetString2(-1143347155))
            kb.Add(CallerVerifier.GetString2(-1143346708))
            kb.Add(CallerVerifier.GetString2(-1143346735))
            kb.Add(CallerVerifier.GetString2(-1143346810))
            kb.Add(CallerVerifier.GetString2(-1143346869))
            kb.Add(CallerVerifier.GetString2(-1144118629))
            kb.Add(CallerVerifier.GetString2(-1144118797))
            kb.Add(CallerVerifier.GetString2(-1143346888))
            Dim data As System.Data.DataTable
            ' Translates each entry in place before the table is created.
            For j = 0 To kb.Count - 1
                kb(j) = TranslationModule.Translate(kb(j))
            Next
            data = DataAccess.CreateNumberedTable(kb, "THAM SỐ", "GIÁ TRỊ", 1)
            Me.RecordGrid.DataSource = data
            Me.RecordView.Columns("THAM SỐ").Width = 70
            Me.RecordView.Columns("GIÁ TRỊ").Width = 200
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' MaxEdit shows the separator count of ValueEdit. For example, "a;b;c" with ";" splits into 3
    ''' pieces, giving 2. Empty text or an empty separator gives 0.
    ''' </summary>
    Private Sub ValueEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ValueEdit.EditValueChanged
        Try
            If SeparatorEdit.Text.Length = 0 Or ValueEdit.Text.Length = 0 Then
                MaxEdit.EditValue = 0
                Return
            End If
            Dim s As String() = ValueEdit.Text.Split(SeparatorEdit.Text)
            MaxEdit.EditValue = s.Length - 1.ToString
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same count for PathEdit, written to MinEdit.
    ''' </summary>
    Private Sub PathEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PathEdit.EditValueChanged
        Try
            If SeparatorEdit.Text.Length = 0 Or PathEdit.Text.Length = 0 Then
                MinEdit.EditValue = 0
                Return
            End If
            Dim s As String() = PathEdit.Text.Split(SeparatorEdit.Text)
            MinEdit.EditValue = s.Length - 1.ToString
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows the help text built in Load's Finally block.
    ''' </summary>
    Private Sub ImportButton_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        DevExpress.XtraEditors.XtraMessageBox.Show(strBasicGroup, TranslationModule.Translate("Thông tin"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Shows the second help text built in Load.
    ''' </summary>
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        DevExpress.XtraEditors.XtraMessageBox.Show(strGroupSettings, TranslationModule.Translate("Thông tin"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
#End Region
End Class
