' Edits one s_repair record, chosen by the id given to the constructor, as a two-slot stock return
' and saves it in a single SQL transaction. Load reads the record's parent ids and levels, then
' either prepares defaults from the settings key when no first parent exists, or reloads the
' stored s_pf, s_pic and rule rows. The type editors pick which staff lookup on the
' EntryEditorForm3 slot supplies each slot's user id, and LoadFirstRule and LoadSecondRule turn
' that id into a rule id, name and posting kind held in fields. SaveReturn reads those fields,
' plus rateRow from LoadLookUps, so Load and the type handlers must have run before the save
' button is pressed.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public NotInheritable Class RecordEditForm9

    ''' <summary>
    ''' Set from s_type in LoadFirstRule and passed to the first slot's posting line; postingText is
    ''' its matching label, kept from the last value when the kind is not 1, 2 or 3.
    ''' </summary>
    Private postingKind As Byte
    Private postingText As String
    ''' <summary>
    ''' Rule row loaded by LoadLookUps, either from the settings key or from ownerId. Both posting
    ''' lines price from it, and its p_id is used after commit.
    ''' </summary>
    Private rateRow As System.Data.DataRow
    ''' <summary>
    ''' Filled by LoadFirstRule from the chosen staff lookup; 0 means no user yet, and the rule
    ''' query is then skipped.
    ''' </summary>
    Private firstUserId As Integer = 0
    ''' <summary>
    ''' Stays 0 when no rule row matches the user. SaveReturn refuses to save and rolls back while
    ''' it is 0.
    ''' </summary>
    Private firstRuleId As Integer = 0
    Private firstRuleName As String
    Private secondUserId As Integer = 0
    Private secondRuleId As Integer = 0
    Private secondRuleName As String
    ''' <summary>
    ''' Key of the s_repair row, used as p_id in every read and update of that table.
    ''' </summary>
    Private recordId As Integer
    ''' <summary>
    ''' s_id of the s_pf rows behind the first and second parents. Load exits when either is 0 on
    ''' the stored path, and SaveReturn adds both to the notice list.
    ''' </summary>
    Private firstItemId As Integer = 0
    Private secondItemId As Integer = 0
    ''' <summary>
    ''' u_id from s_pic for the first parent. LoadLookUps uses it as the p_id of the saved rule row.
    ''' </summary>
    Private ownerId As Integer
    ''' <summary>
    ''' Scratch SQL text shared by Load, LoadLookUps and the rule loaders; each step overwrites it
    ''' before use.
    ''' </summary>
    Private sqlText As String
    ''' <summary>
    ''' Place text and count from s_rule for sourceId, used by SaveReturn for a slot that has no
    ''' parent and no priced resource.
    ''' </summary>
    Private defaultHistoryText As String
    Private defaultHistoryCount As Integer = 0
    ''' <summary>
    ''' Place text and count stored on the first and second parents' s_pf rows, reused unchanged
    ''' when those parents exist.
    ''' </summary>
    Private firstHistoryText As String
    Private firstHistoryCount As Integer = 0
    Private secondHistoryText As String
    Private secondHistoryCount As Integer = 0
    Private sourceId As Integer
    ''' <summary>
    ''' Parent ids read from s_repair. A 0 in firstParentId selects the defaults path, and a
    ''' non-zero third or fourth id stops editing with a warning.
    ''' </summary>
    Private firstParentId As Integer
    Private secondParentId As Integer
    Private thirdParentId As Integer
    Private fourthParentId As Integer
    ''' <summary>
    ''' Stored type values for the two slots, written back into the type editors when the record
    ''' already has a first parent.
    ''' </summary>
    Private secondLevel As Byte
    Private firstLevel As Byte

    ''' <summary>
    ''' One reader shared across the Load steps. Each step closes the previous reader before opening
    ''' the next, and Finally closes the last.
    ''' </summary>
    Private reader As SqlDataReader
    ''' <summary>
    ''' Set in Load from firstParentId and read by LoadLookUps to choose between settings defaults
    ''' and stored values.
    ''' </summary>
    Private useDefaults As Boolean

    ''' <summary>
    ''' Only keeps the id; every database read happens later, in Load.
    ''' </summary>
    Public Sub New(id As Integer)

        InitializeComponent()
        recordId = id

    End Sub

    Private Sub RecordEditForm9_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Try
                ' Reads the parent ids and levels of this record. If no row exists the integer
                ' fields keep their default 0, which leads to the defaults path below.
                sqlText = "select * from s_repair where p_id=" & recordId.ToString
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                If reader.HasRows = True Then
                    reader.Read()

                    sourceId = reader.Item("s_id")
                    firstParentId = reader.Item("parent_id_1")
                    secondParentId = reader.Item("parent_id_2")
                    thirdParentId = reader.Item("parent_id_3")
                    fourthParentId = reader.Item("parent_id_4")

                    firstLevel = reader.Item("parent_level_1")
                    secondLevel = reader.Item("parent_level_2")
                End If
            Catch ex As Exception
                sourceId = 0
                firstParentId = 0
                secondParentId = 0
                thirdParentId = 0
                fourthParentId = 0

                firstLevel = 0
                secondLevel = 0
            End Try

            ' A non-zero fourth parent id shows a warning and closes the form. The third parent id
            ' below does the same with a different message.
            If fourthParentId > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("สถานที่เก็บหรือก็อปปี้นี้ ถูกจำหน่าย หรือ ย้อนกลับ จากสต๊อก แล้ว"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
            End If

            If thirdParentId > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("สถานที่เก็บหรือก็อปปี้นี้ ถูกรับคืน เข้าสต๊อก แล้ว"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
            End If

            Try
                ' Loads the default place text and count for the record's s_id. On failure they
                ' become empty text and 0, which SaveReturn later turns into a null reference
                ' count.
                sqlText = "select s_ruleunitcourse,s_rule from s_rule where s_id=" & sourceId.ToString
                If reader IsNot Nothing Then reader.Close()
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                If reader.HasRows = True Then
                    reader.Read()

                    defaultHistoryText = reader.Item("s_ruleunitcourse")
                    defaultHistoryCount = reader.Item("s_rule")
                End If
            Catch ex As Exception
                defaultHistoryText = String.Empty
                defaultHistoryCount = 0
            End Try


            ' With no first parent, the two type editors take their values from the settings key
            ' (default "1"), and useDefaults tells LoadLookUps to bind from settings.
            If firstParentId = 0 Then
                useDefaults = True
                Me.FirstTypeEdit.Text = DataAccess.SettingsKey.GetValue("sysdefault_default_f_unit", "1")
                ' The handler is called directly after the text is set, so the status label and
                ' the slot's user and rule fields follow the new type before the lookups load.
                FirstTypeEdit_EditValueChanged(Nothing, Nothing)
                Me.SecondTypeEdit.Text = DataAccess.SettingsKey.GetValue("sysdefault_default_f_company", "1")
                SecondTypeEdit_EditValueChanged(Nothing, Nothing)
            Else
                useDefaults = False
                ' Stored levels replace the settings values here, and the same direct handler
                ' calls refresh labels and rules.
                Me.FirstTypeEdit.Text = firstLevel
                FirstTypeEdit_EditValueChanged(Nothing, Nothing)
                Me.SecondTypeEdit.Text = secondLevel
                SecondTypeEdit_EditValueChanged(Nothing, Nothing)

                Try
                    ' Reads the first parent's s_pf row, which supplies the item id, the amount,
                    ' the notes and the stored place text and count.
                    sqlText = "select s_id,s_qty,s_detailmain,s_ruleunitcourse,s_rule from s_pf where p_id=" & firstParentId.ToString
                    If reader IsNot Nothing Then reader.Close()
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                    If reader.HasRows = True Then
                        reader.Read()

                        firstItemId = reader.Item("s_id")
                        ' The quantity is rounded to two places away from zero, so 2.345 shows as
                        ' 2.35 and 2.344 as 2.34.
                        Me.AmountEdit.EditValue = Math.Round(reader.Item("s_qty"), 2, MidpointRounding.AwayFromZero)
                        Me.NotesMemo.Text = reader.Item("s_detailmain")
                        firstHistoryText = reader.Item("s_ruleunitcourse")
                        firstHistoryCount = reader.Item("s_rule")
                    End If
                Catch ex As Exception
                    firstItemId = 0
                    Me.AmountEdit.EditValue = 0
                End Try

                ' Without the first parent's s_pf row the form cannot edit the record, so it
                ' warns, closes and leaves Load before the lookups are bound.
                If firstItemId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่พบข้อมูลพื้นที่หลักของชั้นหนังสือนี้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                    Exit Sub
                End If

                Try
                    ' The same read for the second parent fills only the item id and its place
                    ' text and count; amount and notes come from the first parent alone.
                    sqlText = "select s_id,s_qty,s_detailmain,s_ruleunitcourse,s_rule from s_pf where p_id=" & secondParentId.ToString
                    If reader IsNot Nothing Then reader.Close()
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                    If reader.HasRows = True Then
                        reader.Read()

                        secondItemId = reader.Item("s_id")
                        secondHistoryText = reader.Item("s_ruleunitcourse")
                        secondHistoryCount = reader.Item("s_rule")
                    End If
                Catch ex As Exception
                    secondItemId = 0
                    Me.AmountEdit.EditValue = 0
                End Try

                If secondItemId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่พบข้อมูลพื้นที่ย่อยของชั้นหนังสือนี้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                    Exit Sub
                End If

                Try
                    ' The first parent's s_pic row gives ownerId, which LoadLookUps needs to find
                    ' the saved rule; a 0 closes the form.
                    sqlText = "select p_id,u_id from s_pic where s_id=" & firstParentId.ToString
                    If reader IsNot Nothing Then reader.Close()
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                    If reader.HasRows = True Then
                        reader.Read()

                        ownerId = reader.Item("u_id")
                    End If
                Catch ex As Exception
                    ownerId = 0
                End Try
                If ownerId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่พบข้อมูลก็อปปี้ของชั้นหนังสือนี้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                    Exit Sub
                End If
            End If

            ' Runs after all fields above are set, because it reads useDefaults, the parent ids
            ' and ownerId.
            LoadLookUps()
            PrepareView()

        Catch ex As Exception
            ' Any other failure in Load is shown as an alert lasting 10000 ms instead of being
            ' raised.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If reader IsNot Nothing Then reader.Close()
            ' The form's captions are translated on every path out of Load, including the early
            ' exits.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub PrepareView()
        Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Binds both search lookups and sets their selected values, then loads rateRow. The defaults
    ''' path reads everything from the settings key; the stored path reads the lookup values from
    ''' s_pf and the rule row from ownerId.
    ''' </summary>
    Private Sub LoadLookUps()
        Try
            Dim ruleTable, savedRuleTable As DataTable
            If useDefaults = True Then
                ' The setting's semicolons become commas before it is placed in the like filter,
                ' so "12;15" matches names containing "12,15". Both lookups get the same where
                ' clause, held in Tag.
                If DataAccess.SettingsKey.GetValue("sysdefault_default_f_unitstore", String.Empty).ToString.Length > 0 Then
                    Dim storeFilter As String = DataAccess.SettingsKey.GetValue("sysdefault_default_f_unitstore", String.Empty).ToString.Replace(";"c, ","c)
                    Me.FirstLookUp.Tag = "where s_searchname like '%" & storeFilter & "%' and " & DataAccess.FormatLabelText("s_stacode", "note", False) & " "
                    Me.SecondLookUp.Tag = "where s_searchname like '%" & storeFilter & "%' and " & DataAccess.FormatLabelText("s_stacode", "note", False) & " "
                Else
                    Me.FirstLookUp.Tag = "where " & DataAccess.FormatLabelText("s_stacode", "note", False) & " "
                    Me.SecondLookUp.Tag = "where " & DataAccess.FormatLabelText("s_stacode", "note", False) & " "
                End If

                ' The Tag text is passed as the filter of the bound query, with "note" and
                ' "s_name" as the two column names given to the helper.
                GridHelper.BindSearchLookUpFromDatabase(Me.FirstLookUp, Me.FirstLookUp.Properties.View, Me.FirstLookUp.Tag.ToString, "note", "s_name", String.Empty, True, True)
                GridHelper.BindSearchLookUpFromDatabase(Me.SecondLookUp, Me.SecondLookUp.Properties.View, Me.SecondLookUp.Tag.ToString, "note", "s_name", String.Empty, True, True)


                ' Each lookup is preselected from its settings key when the key holds text, and
                ' cleared with DBNull otherwise. Integer.Parse throws on non-numeric text, and the
                ' outer Catch then shows the message.
                If DataAccess.SettingsKey.GetValue("sysdefault_default_f_unit", String.Empty) <> String.Empty Then
                    Me.FirstLookUp.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue("sysdefault_default_f_unit"))
                Else
                    Me.FirstLookUp.EditValue = DBNull.Value
                End If
                If DataAccess.SettingsKey.GetValue("sysdefault_default_f_company", String.Empty) <> String.Empty Then
                    Me.SecondLookUp.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue("sysdefault_default_f_company"))
                Else
                    Me.SecondLookUp.EditValue = DBNull.Value
                End If


                ' The rule row comes from the p_id held in the picrulestore setting, joined to
                ' s_rule for its name. Only the first row is kept as rateRow.
                If DataAccess.SettingsKey.GetValue("sysdefault_default_f_picrulestore", String.Empty) <> String.Empty Then
                    sqlText = "select a.*,b.s_name from " & DataAccess.BuildQualifiedPath("s_ruleunitcourse", "0") & " a left join " & DataAccess.BuildQualifiedPath("s_rule", "0") & " b on a.s_rule=b.s_id where a.p_id=" & DataAccess.SettingsKey.GetValue("sysdefault_default_f_picrulestore") & ""
                    ruleTable = DataAccess.FillDataTable(sqlText, "QueryData", DataAccess.Connection)
                    ruleTable.PrimaryKey = New DataColumn() {ruleTable.Columns("p_id")}
                    If ruleTable Is Nothing Then
                        XtraMessageBox.Show(TranslationModule.Translate("ไม่พบข้อมูลประเภทชั้น กรุณาคิดต่อผู้ดูแลระบบ"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    rateRow = ruleTable.Rows(0)
                Else
                    ' Without that setting an error is shown and rateRow stays unset, which later
                    ' makes SaveReturn roll back both history inserts.
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่พบค่ากำหนดประเภทชั้นในการตั้งค่าระบบ"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            Else
                ' The stored path uses the plain status filter without the setting's name filter.
                Me.FirstLookUp.Tag = "where " & DataAccess.FormatLabelText("s_stacode", "note", False) & " "
                Me.SecondLookUp.Tag = "where " & DataAccess.FormatLabelText("s_stacode", "note", False) & " "

                GridHelper.BindSearchLookUpFromDatabase(Me.FirstLookUp, Me.FirstLookUp.Properties.View, Me.FirstLookUp.Tag.ToString, "note", "s_name", String.Empty, True, True)
                GridHelper.BindSearchLookUpFromDatabase(Me.SecondLookUp, Me.SecondLookUp.Properties.View, Me.SecondLookUp.Tag.ToString, "note", "s_name", String.Empty, True, True)

                ' Each lookup is set to the u_id of its parent's s_pf row.
                Me.FirstLookUp.EditValue = DataAccess.QueryIntOnConnection("select u_id from s_pf where p_id=" & firstParentId.ToString, DataAccess.Connection, 30)
                Me.SecondLookUp.EditValue = DataAccess.QueryIntOnConnection("select u_id from s_pf where p_id=" & secondParentId.ToString, DataAccess.Connection, 30)

                ' The rule row here is keyed on ownerId rather than on a setting, and its first
                ' row becomes rateRow.
                sqlText = "select a.*,b.s_name from " & DataAccess.BuildQualifiedPath("s_ruleunitcourse", "0") & " a left join " & DataAccess.BuildQualifiedPath("s_rule", "0") & " b on a.s_rule=b.s_id where a.p_id=" & ownerId.ToString & ""
                savedRuleTable = DataAccess.FillDataTable(sqlText, "QueryData", DataAccess.Connection)
                savedRuleTable.PrimaryKey = New DataColumn() {savedRuleTable.Columns("p_id")}
                If savedRuleTable Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่พบข้อมูลประเภทชั้น กรุณาคิดต่อผู้ดูแลระบบ"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                rateRow = savedRuleTable.Rows(0)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' The button stays disabled while the save runs, so a second click cannot start
            ' another transaction; Finally enables it again on every path.
            Me.SimpleButton1.Enabled = False
            ' Runs only when SaveReturn reports success, including a commit followed by a later
            ' error. The open editor and grid are refreshed before the posting status is set to 3.
            If SaveReturn() Then
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then ServiceRegistry.GetEntryEditorForm3().SetMode(recordId)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                PostingService.UpdatePostingStatus(recordId, 3)
                ' The EntryEditorForm3 slot is refreshed again after the status change so it shows the updated
                ' status.
                ServiceRegistry.GetEntryEditorForm3().SetMode(recordId)
                Me.Close()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.SimpleButton1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns False with a message when the amount is 0, or when either type is 3 and the third
    ''' staff lookup on the EntryEditorForm3 slot is not valid.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Me.AmountEdit.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("กรุณาระบุจำนวนเงิน"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' Type value 3 in either slot draws its user from the third staff lookup on the EntryEditorForm3 slot,
            ' so that lookup must be valid before saving.
            If Me.FirstTypeEdit.EditValue = 3 Or Me.SecondTypeEdit.EditValue = 3 Then
                If Not GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("กรุณาเลือกพนักงานลำดับที่ 3"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks, confirms and then writes both slots in one transaction on its own connection. Each
    ''' slot resolves its resource, chooses a place text and count, inserts an s_stockhistory row,
    ''' posts its price line and links the new id to s_repair. Notices are sent only after commit.
    ''' </summary>
    Private Function SaveReturn() As Boolean
        Try

            ' When the shared sentinel holds this fixed value the save is refused with an error
            ' before any validation.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("วันที่ของโปรแกรมหมดอายุแล้ว กรุณาอัพเดทเวอร์ชัน"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If ValidateInput() = False Then Return False

            ' Anything but Yes, including Cancel, ends the save with no database work.
            If XtraMessageBox.Show(TranslationModule.Translate("คุณต้องการบันทึกการรับชั้นหนังสือเข้าสต๊อก หรือไม่?"), TranslationModule.Translate("ยืนยัน"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Return False

            ' Collects ids for the notices sent after commit: both parents' item ids, and each
            ' slot's user id when not already listed. With firstItemId 5 and firstUserId 5, 5
            ' appears once.
            Dim aid As New List(Of Integer)

            Dim check1 As Boolean

            Dim check2 As Boolean

            Dim outpfirst As String
            Dim server1 As Integer
            Dim lastRepairId As Integer
            Dim new1 As Integer = 0

            ' The unitstore setting must be present. Its parsed value is written as f_id on both
            ' history rows.
            If DataAccess.SettingsKey.GetValue("sysdefault_default_f_unitstore", String.Empty).ToString.Length > 0 Then
                new1 = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("sysdefault_default_f_unitstore", DBNull.Value)))
            Else
                XtraMessageBox.Show(TranslationModule.Translate("โปรดเติมชื่อสถานที่ ในการตั้งค่าระบบก่อน"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Dim server_unit1 As Integer = 0

            ' Looked up once and written into the authority and position columns of both history
            ' rows.
            Dim lookupValue1 As String = DataAccess2.GetStringByLookup("authority")
            Dim lookupValue2 As String = DataAccess2.GetStringByLookup("positionname")
            Dim newhistory As String
            Dim newhistorysum As Integer = 0
            Dim newhistorysum2 As Integer = 0
            Dim miu As String

            ' A separate connection carries the transaction, so all commands below share it, and
            ' the Finally of the inner Try closes it.
            Dim sqlcon As New SqlConnection(DataAccess.ConnectionString)
            Dim cmd As New SqlCommand
            Dim sqlquery As String


            Dim sql As SqlTransaction
            Dim committed As Boolean = False


            If sqlcon.State = ConnectionState.Closed Then
                sqlcon.Open()
            End If

            sql = sqlcon.BeginTransaction()

            cmd.Connection = sqlcon
            cmd.Transaction = sql


            Try


                If firstParentId > 0 Then
                    aid.Add(firstItemId)

                    sqlquery = "select s_id from s_pf where s_parentprint=" & recordId.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    ' Clears the stock history references on s_pf rows pointing at the first
                    ' parent, then on the first parent's s_secondary row, so the new history rows
                    ' can replace them.
                    sqlquery = "update s_pf set s_stockhistory=null,s_stockhistoryid=null,s_stockrefhistory=null,s_stockhistorysum=null where s_stockhistoryid=" & firstParentId.ToString & " or s_stockhistorysum=" & firstParentId.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    sqlquery = "update s_secondary set s_stockhistory=null,s_stockhistoryid=null,s_stockrefhistory=null,s_stockhistorysum=null where s_id=" & firstParentId.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                End If
                If secondParentId > 0 Then
                    aid.Add(secondItemId)

                    sqlquery = "select s_id from s_pf where s_parentprint=" & recordId.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    ' The same clearing is done for the second parent when it exists.
                    sqlquery = "update s_pf set s_stockhistory=null,s_stockhistoryid=null,s_stockrefhistory=null,s_stockhistorysum=null where s_stockhistoryid=" & secondParentId.ToString & " or s_stockhistorysum=" & secondParentId.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    sqlquery = "update s_secondary set s_stockhistory=null,s_stockhistoryid=null,s_stockrefhistory=null,s_stockhistorysum=null where s_id=" & secondParentId.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                End If


                ' Stores the chosen type values of both slots on the repair record inside the same
                ' transaction.
                sqlquery = "update s_repair set i_author=" & Me.FirstTypeEdit.EditValue & ", i_editor=" & Me.SecondTypeEdit.EditValue & " where p_id=" & recordId.ToString
                cmd.CommandText = sqlquery
                cmd.ExecuteNonQuery()

                ' Resolves the first lookup's value to a resource id. When no row matches, the
                ' scalar converts to 0 and the lookup value itself is used as the id.
                sqlquery = "select s_id from s_resource where s_name=" & Me.FirstLookUp.EditValue.ToString & ""
                cmd.CommandText = sqlquery
                server1 = cmd.ExecuteScalar()
                If server1 = 0 Then server1 = Me.FirstLookUp.EditValue

                sqlquery = "select s_name from s_resource where s_id=" & server1.ToString & ""
                cmd.CommandText = sqlquery
                outpfirst = cmd.ExecuteScalar()

                ' check1 marks a priced resource and decides below how the place reference count
                ' is chosen; check2 is passed to the posting line and stored as the trans flag.
                sqlquery = "select s_pricein from s_resource where s_id=" & server1.ToString & ""
                cmd.CommandText = sqlquery
                check1 = cmd.ExecuteScalar()

                sqlquery = "select s_pricein_trans from s_resource where s_id=" & server1.ToString & ""
                cmd.CommandText = sqlquery
                check2 = cmd.ExecuteScalar()

                ' Latest s_repair s_id for the same name, written as the document number; 0
                ' becomes SQL null in the insert.
                sqlquery = "select isnull(max(s_id),0) from s_repair where s_name=" & Me.FirstLookUp.EditValue.ToString & ""
                cmd.CommandText = sqlquery
                lastRepairId = cmd.ExecuteScalar


                If firstRuleId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("ไม่พบหน้าตาการาคอก {0}"), firstRuleName), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sql.Rollback()
                    Return False
                End If


                ' Place text and count are chosen in three ways: a stored first parent reuses its
                ' s_pf values; a priced resource counts its references and adds one, so 4 existing
                ' becomes 5; otherwise the s_rule defaults are used.
                newhistorysum = 0
                If firstParentId > 0 Then
                    outpfirst = firstHistoryText
                    server_unit1 = firstHistoryCount
                Else
                    If check1 = True Then

                        sqlquery = "select count(s_stockrefhistory) from s_repair where s_id=" & server1.ToString & ""
                        cmd.CommandText = sqlquery
                        server_unit1 = cmd.ExecuteScalar()
                        server_unit1 += 1

                        sqlquery = "select s_stockhistory from s_resource where s_id=" & server1.ToString & ""
                        cmd.CommandText = sqlquery
                        outpfirst = cmd.ExecuteScalar()
                    Else
                        outpfirst = defaultHistoryText
                        server_unit1 = defaultHistoryCount
                    End If
                End If

                ' The literal text null is written as s_stockhistorynew.
                newhistory = "null"
                If Not aid.Contains(firstUserId) Then
                    aid.Add(firstUserId)
                End If
                ' The insert uses select with literal values. A count of 0 and empty notes become
                ' SQL null, and quotes in text values pass through EscapeQuotes. Date and name
                ' come from the EntryEditorForm3 slot.
                sqlquery = "" _
    & "insert into s_stockhistory " _
    & "(" _
    & "s_stockhistoryuser," _
    & "s_stockhistorymain," _
    & "s_stockhistoryplace_id," _
    & "s_stockhistoryplace," _
    & "s_stockhistoryref," _
    & "s_stockhistoryidpc," _
    & "s_stockhistorypc," _
    & "s_stockhistoryauthority," _
    & "s_stockhistoryposition," _
    & "s_stockhistorydocno," _
    & "f_id," _
    & "s_stockhistorynew," _
    & "s_stockhistorydetail" _
    & ") " _
    & "select " & firstUserId.ToString _
    & "," & firstRuleId.ToString _
    & "," & Me.FirstLookUp.EditValue.ToString _
    & ",'" & AppHelper.EscapeQuotes(outpfirst) _
    & "'," & IIf(server_unit1 = 0, "null", server_unit1.ToString) _
    & "," & AppHelper.QuoteWithSuffix(ServiceRegistry.GetEntryEditorForm3().StartDateEdit.Text, String.Empty) _
    & ",'" & AppHelper.EscapeQuotes(ServiceRegistry.GetEntryEditorForm3().NameTextBox.Text) _
    & "'," & "'" & AppHelper.EscapeQuotes(lookupValue1) _
    & "','" & AppHelper.EscapeQuotes(lookupValue2) _
    & "'," & IIf(lastRepairId = 0, "null", lastRepairId.ToString) _
    & "," & new1.ToString _
    & "," & newhistory _
    & "," & IIf(Me.NotesMemo.Text.Length = 0, "null", "'" & AppHelper.EscapeQuotes(Me.NotesMemo.Text) & "'") _
    & ""

                cmd.CommandText = sqlquery & "; select scope_identity()"

                ' The new history id is read back as the identity created by this insert on this
                ' same transaction. Every update that follows in this block is keyed on it, and a
                ' result of 0 or less rolls back everything done so far.
                newhistorysum = cmd.ExecuteScalar()

                If newhistorysum > 0 Then
                    ' Without a rule row no price line can be built, so the whole transaction is
                    ' rolled back.
                    If rateRow Is Nothing Then
                        XtraMessageBox.Show(TranslationModule.Translate("เกิดข้อผิดพลาด ข้อมูลการาคอกเป็น Null"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sql.Rollback()
                        Return False
                    End If

                    ' The amount passes through CStr and NormalizeDecimalComma before
                    ' Convert.ToDecimal. The first slot uses postingKind and postingText from
                    ' LoadFirstRule.
                    sqlquery = PostingService.BuildPostingLine(newhistorysum, rateRow, String.Empty, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(Me.AmountEdit.EditValue))), check2, True, postingKind, postingText, 0)
                    If sqlquery.Length > 0 Then
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()
                    Else
                        ' An empty posting line does not stop the save; a timed alert names the
                        ' rule row's s_pricestoreid, and the remaining updates still run.
                        GridHelper.ShowTimedAlert("ไม่พบค่ากำหนดระบบ โปรดระบุค่าดิฟัลท์  การบันทึกล่าสุดไม่ ID autoprice คำเตือนของการาคอกของ : " & rateRow("s_pricestoreid") & "", 10000)
                    End If

                    ' The resource's reference sum only moves upward: with a new count of 5, a
                    ' stored 3 or null becomes 5, while a stored 7 is left alone.
                    If check1 = True Then
                        sqlquery = "update s_resource set s_stockhistorysum=" & CStr(server_unit1) & " where s_id=" & server1.ToString & " and (s_stockhistorysum is null or s_stockhistorysum<" & CStr(server_unit1) & ")"
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()
                    End If

                    ' The current FormLauncher.ColorSchemeIndex value is written as text into four
                    ' product history columns of the new row, and then as a number into its sum
                    ' column.
                    sqlquery = "update s_stockhistory set s_product_history='" & CStr(FormLauncher.ColorSchemeIndex) & "',s_product_historyid='" & CStr(FormLauncher.ColorSchemeIndex) & "',s_product_company_history='" & CStr(FormLauncher.ColorSchemeIndex) & "',s_product_company_historyid='" & CStr(FormLauncher.ColorSchemeIndex) & "' where s_id=" & newhistorysum.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    sqlquery = "update s_stockhistory set s_product_historysum=" & CStr(FormLauncher.ColorSchemeIndex) & " where s_id=" & newhistorysum.ToString
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    ' Each new history id also gets a row in s_hiddenzero.
                    sqlquery = "insert into s_hiddenzero (br_id) select " & newhistorysum.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    ' When the second code character is "1", any s_resourcetop rows not yet linked
                    ' are claimed by this history id, then those rows have PendingAmount added to
                    ' s_qty and s_qty_total, so 2.5 raises both by 2.5.
                    If CStr(FormLauncher.CodeChars(1)) = "1" Then
                        sqlquery = "update s_resourcetop set s_pf_history=" & newhistorysum.ToString & " where s_pf_history is null"
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()

                        sqlquery = "update s_resourcetop set s_qty=s_qty+" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & ",s_qty_total=s_qty_total+" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & " where s_pf_history=" & newhistorysum.ToString & ""
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()
                    End If

                    sqlquery = "update s_stockhistory set s_stockhistorytrans=" & IIf(check2, "1", "0") & " where s_id=" & newhistorysum.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    ' Links the first slot's new history row back to the repair record.
                    sqlquery = "update s_repair set s_historyid_1=" & newhistorysum.ToString & " where p_id=" & recordId.ToString
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่สามารถบันทึกประวัติได้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    sql.Rollback()
                    Return False
                End If


                ' The second slot repeats the first slot's steps with SecondLookUp, secondRuleId
                ' and the second parent's stored values.
                sqlquery = "select s_id from s_resource where s_name=" & Me.SecondLookUp.EditValue.ToString & ""
                cmd.CommandText = sqlquery
                server1 = cmd.ExecuteScalar()
                If server1 = 0 Then server1 = Me.SecondLookUp.EditValue

                sqlquery = "select s_name from s_resource where s_id=" & server1.ToString & ""
                cmd.CommandText = sqlquery
                outpfirst = cmd.ExecuteScalar()

                sqlquery = "select s_pricein from s_resource where s_id=" & server1.ToString & ""
                cmd.CommandText = sqlquery
                check1 = cmd.ExecuteScalar()

                sqlquery = "select s_pricein_trans from s_resource where s_id=" & server1.ToString & ""
                cmd.CommandText = sqlquery
                check2 = cmd.ExecuteScalar()

                sqlquery = "select isnull(max(s_id),0) from s_repair where s_name=" & Me.SecondLookUp.EditValue.ToString & ""
                cmd.CommandText = sqlquery
                lastRepairId = cmd.ExecuteScalar


                ' A missing second rule rolls back the first slot's writes as well, since both
                ' share the transaction.
                If secondRuleId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("ไม่พบหน้าตาการาคอก {0}"), secondRuleName), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sql.Rollback()
                    Return False
                End If

                newhistorysum2 = 0
                If secondParentId > 0 Then
                    outpfirst = secondHistoryText
                    server_unit1 = secondHistoryCount
                Else
                    If check1 = True Then

                        sqlquery = "select count(s_stockrefhistory) from s_repair where s_id=" & server1.ToString & ""
                        cmd.CommandText = sqlquery
                        server_unit1 = cmd.ExecuteScalar()
                        server_unit1 += 1

                        sqlquery = "select s_stockhistory from s_resource where s_id=" & server1.ToString & ""
                        cmd.CommandText = sqlquery
                        outpfirst = cmd.ExecuteScalar()
                    Else
                        outpfirst = defaultHistoryText
                        server_unit1 = defaultHistoryCount
                    End If
                End If

                newhistory = "null"
                If Not aid.Contains(secondUserId) Then
                    aid.Add(secondUserId)
                End If
                sqlquery = "" _
    & "insert into s_stockhistory " _
    & "(" _
    & "s_stockhistoryuser," _
    & "s_stockhistorymain," _
    & "s_stockhistoryplace_id," _
    & "s_stockhistoryplace," _
    & "s_stockhistoryref," _
    & "s_stockhistoryidpc," _
    & "s_stockhistorypc," _
    & "s_stockhistoryauthority," _
    & "s_stockhistoryposition," _
    & "s_stockhistorydocno," _
    & "f_id," _
    & "s_stockhistorynew," _
    & "s_stockhistorydetail" _
    & ") " _
    & "select " & secondUserId.ToString _
    & "," & secondRuleId.ToString _
    & "," & Me.SecondLookUp.EditValue.ToString _
    & ",'" & AppHelper.EscapeQuotes(outpfirst) _
    & "'," & IIf(server_unit1 = 0, "null", server_unit1.ToString) _
    & "," & AppHelper.QuoteWithSuffix(ServiceRegistry.GetEntryEditorForm3().StartDateEdit.Text, String.Empty) _
    & ",'" & AppHelper.EscapeQuotes(ServiceRegistry.GetEntryEditorForm3().NameTextBox.Text) _
    & "'," & "'" & AppHelper.EscapeQuotes(lookupValue1) _
    & "','" & AppHelper.EscapeQuotes(lookupValue2) _
    & "'," & IIf(lastRepairId = 0, "null", lastRepairId.ToString) _
    & "," & new1.ToString _
    & "," & newhistory _
    & "," & IIf(Me.NotesMemo.Text.Length = 0, "null", "'" & AppHelper.EscapeQuotes(Me.NotesMemo.Text) & "'") _
    & ""

                cmd.CommandText = sqlquery & "; select scope_identity()"

                ' Read back like the first slot's id; a value of 0 or less rolls back both slots.
                newhistorysum2 = cmd.ExecuteScalar()

                If newhistorysum2 > 0 Then
                    If rateRow Is Nothing Then
                        XtraMessageBox.Show(TranslationModule.Translate("เกิดข้อผิดพลาด ข้อมูลการาคอกเป็น Null"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sql.Rollback()
                        Return False
                    End If

                    ' Unlike the first slot, the posting kind is fixed at 0 with a fixed label,
                    ' and an empty line is skipped without an alert.
                    sqlquery = PostingService.BuildPostingLine(newhistorysum2, rateRow, String.Empty, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(Me.AmountEdit.EditValue))), check2, True, CByte(0), "ส่งคืนชั้น", 0)
                    If sqlquery.Length > 0 Then
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()
                    End If

                    If check1 = True Then
                        sqlquery = "update s_resource set s_stockhistorysum=" & CStr(server_unit1) & " where s_id=" & server1.ToString & " and (s_stockhistorysum is null or s_stockhistorysum<" & CStr(server_unit1) & ")"
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()
                    End If

                    sqlquery = "update s_stockhistory set s_product_history='" & CStr(FormLauncher.ColorSchemeIndex) & "',s_product_historyid='" & CStr(FormLauncher.ColorSchemeIndex) & "',s_product_company_history='" & CStr(FormLauncher.ColorSchemeIndex) & "',s_product_company_historyid='" & CStr(FormLauncher.ColorSchemeIndex) & "' where s_id=" & newhistorysum2.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    sqlquery = "update s_stockhistory set s_product_historysum=" & CStr(FormLauncher.ColorSchemeIndex) & " where s_id=" & newhistorysum2.ToString
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    sqlquery = "insert into s_hiddenzero (br_id) select " & newhistorysum2.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    If CStr(FormLauncher.CodeChars(1)) = "1" Then
                        sqlquery = "update s_resourcetop set s_pf_history=" & newhistorysum2.ToString & " where s_pf_history is null"
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()

                        sqlquery = "update s_resourcetop set s_qty=s_qty+" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & ",s_qty_total=s_qty_total+" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & " where s_pf_history=" & newhistorysum2.ToString & ""
                        cmd.CommandText = sqlquery
                        cmd.ExecuteNonQuery()
                    End If

                    sqlquery = "update s_stockhistory set s_stockhistorytrans=" & IIf(check2, "1", "0") & " where s_id=" & newhistorysum2.ToString & ""
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()

                    ' Links the second slot's history row to the repair record, in s_historyid_2.
                    sqlquery = "update s_repair set s_historyid_2=" & newhistorysum2.ToString & " where p_id=" & recordId.ToString
                    cmd.CommandText = sqlquery
                    cmd.ExecuteNonQuery()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("ไม่สามารถบันทึกประวัติได้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    sql.Rollback()
                    Return False
                End If


                ' committed is set right after the commit so the Catch below neither rolls back
                ' nor reports failure for errors in the notice steps.
                sql.Commit()
                committed = True
                ' The collected ids are joined with a comma and passed to the text message sender.
                miu = AppHelper.BuildInClauseFromIntegers(aid, ",")

                SalesReports.SendTextMessage(miu, True, True)

                ' The variable is reused for an update text on the s_pic row named by rateRow's
                ' p_id, which is handed to both logging calls.
                miu = "update s_pic set s_stock=1 where p_id=" & rateRow("p_id") & ""

                ExportHelper.LogMessageEntry(miu, True, True)

                ExportHelper.LogTextMessage(miu, True, True)

                ' Under the same code character check as above, a record notice is sent for every
                ' id in the list, duplicates included.
                If CStr(FormLauncher.CodeChars(1)) = "1" Then
                    For iu As Integer = 0 To aid.Count - 1

                        SalesReports.SendRecordNotice(aid(iu), False)

                    Next
                End If


                GridHelper.ShowWarningNotice(String.Empty)

                Return True
            Catch ex As Exception
                ' A failure before the commit rolls back every write; one after it leaves the
                ' stored rows and counts the save as done. The connection is
                ' closed in Finally on every path.
                If Not committed Then sql.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return committed
            Finally
                sqlcon.Close()
            End Try

        Catch ex As Exception
            ' Failures before the transaction starts, such as opening the connection, end here
            ' with a timed alert and no save.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Values 1, 2 and 3 set a label text and color; any other value leaves the label as it was.
    ''' Finally reloads the slot's rule even when the label update throws.
    ''' </summary>
    Private Sub FirstTypeEdit_EditValueChanged(sender As Object, e As EventArgs) Handles FirstTypeEdit.EditValueChanged
        Try
            If Me.FirstTypeEdit.EditValue = 1 Then
                Me.FirstStatusLabel.Text = TranslationModule.Translate("จำนวนชั้นเก็บ")
                Me.FirstStatusLabel.ForeColor = Color.Blue
            ElseIf Me.FirstTypeEdit.EditValue = 2 Then
                Me.FirstStatusLabel.Text = TranslationModule.Translate("จำนวนเพทายนถูกต้อง")
                Me.FirstStatusLabel.ForeColor = Color.Red
            ElseIf Me.FirstTypeEdit.EditValue = 3 Then
                Me.FirstStatusLabel.Text = TranslationModule.Translate("จำนวนจงชั่ม")
                Me.FirstStatusLabel.ForeColor = Color.Green
            End If
        Catch ex As Exception
        Finally
            LoadFirstRule()
        End Try
    End Sub

    ''' <summary>
    ''' Same label mapping for the second slot, followed by LoadSecondRule.
    ''' </summary>
    Private Sub SecondTypeEdit_EditValueChanged(sender As Object, e As EventArgs) Handles SecondTypeEdit.EditValueChanged
        Try
            If Me.SecondTypeEdit.EditValue = 1 Then
                Me.SecondStatusLabel.Text = TranslationModule.Translate("จำนวนชั้นเก็บ")
                Me.SecondStatusLabel.ForeColor = Color.Blue
            ElseIf Me.SecondTypeEdit.EditValue = 2 Then
                Me.SecondStatusLabel.Text = TranslationModule.Translate("จำนวนเพทายนถูกต้อง")
                Me.SecondStatusLabel.ForeColor = Color.Red
            ElseIf Me.SecondTypeEdit.EditValue = 3 Then
                Me.SecondStatusLabel.Text = TranslationModule.Translate("จำนวนจงชั่ม")
                Me.SecondStatusLabel.ForeColor = Color.Green
            End If
        Catch ex As Exception
        Finally
            LoadSecondRule()
        End Try
    End Sub


    ''' <summary>
    ''' Finds the first slot's user from the staff lookup chosen by the type value, then reads that
    ''' user's rule name, rule id and s_type from s_pf, and maps the type to postingText.
    ''' </summary>
    Private Sub LoadFirstRule()
        Try
            If Me.FirstTypeEdit.Text = String.Empty Then Exit Sub
            ' Type value 1, 2 or 3 picks which staff lookup on the EntryEditorForm3 slot supplies the user id. Any
            ' other value returns without loading a rule. An empty lookup leaves firstUserId as it
            ' was, and while it is still 0 the query is skipped.
            If Me.FirstTypeEdit.EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().ProductSearch, String.Empty, False, False) = True Then
                    If ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue.ToString.Length > 0 Then
                        firstUserId = ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue
                    End If
                End If
            ElseIf Me.FirstTypeEdit.EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().SupplierSearch, String.Empty, False, False) = True Then
                    If ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue.ToString.Length > 0 Then
                        firstUserId = ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue
                    End If
                End If
            ElseIf Me.FirstTypeEdit.EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) = True Then
                    If ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue.ToString.Length > 0 Then
                        firstUserId = ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue
                    End If
                End If
            Else
                Return
            End If
            If firstUserId = 0 Then Exit Sub

            ' Selects the user's s_pf rows that pass every stock, status and history condition.
            ' Only the first returned row is read.
            sqlText = "select s_name,s_ruleid,s_type from s_pf where " & DataAccess.BuildQualifiedPath("s_stockqty", "1") & ">0 and " & DataAccess.BuildQualifiedPath("s_stock", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_status", "0") & "=0 and " & DataAccess.BuildQualifiedPath("s_stockhistorysum", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistoryplace", "0") & " is not null and " & DataAccess.BuildQualifiedPath("s_stockhistoryplace_id", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistoryuser", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistorymain", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistoryref", "1") & ">=0 and " & DataAccess.BuildQualifiedPath("s_stockhistorytrans", "0") & ">=0 and " & DataAccess.BuildQualifiedPath("s_stockhistorynew", "1") & " is null and " & DataAccess.BuildQualifiedPath("s_ruleid", "1") & ">0 and " & DataAccess.BuildQualifiedPath("s_type", "1") & ">0 and " & DataAccess.BuildQualifiedPath("s_name", "1") & " is not null and " & DataAccess.BuildQualifiedPath("s_id", "1") & ">0 and " & DataAccess.BuildQualifiedPath("u_id", "1") & "=" & firstUserId.ToString & ""
            Dim ruleReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
            If ruleReader.HasRows = True Then
                ruleReader.Read()
                Try
                    firstRuleName = ruleReader.Item("s_name")
                    firstRuleId = ruleReader.Item("s_ruleid")
                    postingKind = ruleReader.Item("s_type")
                Catch ex As Exception
                    ' A conversion failure, such as a DBNull column, shows a timed alert and keeps
                    ' whatever fields were already assigned.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ข้อมูลกฎการคิดค่าบริการไม่ถูกต้อง"), 10000)
                End Try
            Else
                ' No matching row clears the rule name and id, which later blocks the save, and
                ' warns the user.
                firstRuleName = String.Empty
                firstRuleId = 0
                ruleReader.Close()
                XtraMessageBox.Show(TranslationModule.Translate("ไม่พบกฎการคิดค่าบริการของพนักงานนี้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ruleReader.Close()
            ruleReader = Nothing

            ' postingKind 1, 2 and 3 each map to a fixed posting label; any other kind keeps the
            ' previous label.
            If postingKind = 1 Then
                postingText = "ส่งคืนชั้น"
            ElseIf postingKind = 2 Then
                postingText = "ส่งคืนชั้นบางส่วน"
            ElseIf postingKind = 3 Then
                postingText = "ส่งคืนชั้นพิเศษ"
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("โปรดเติมสายเอกสารการเรียกเก็บค่าบริการล่วงหน้า ของสถานที่เก็บ" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as LoadFirstRule for the second slot, but s_type is not read and no posting
    ''' label is set, since the second slot posts with a fixed kind.
    ''' </summary>
    Private Sub LoadSecondRule()
        Try
            If Me.SecondTypeEdit.Text = String.Empty Then Exit Sub
            If Me.SecondTypeEdit.EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().ProductSearch, String.Empty, False, False) = True Then
                    If ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue.ToString.Length > 0 Then
                        secondUserId = ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue
                    End If
                End If
            ElseIf Me.SecondTypeEdit.EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().SupplierSearch, String.Empty, False, False) = True Then
                    If ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue.ToString.Length > 0 Then
                        secondUserId = ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue
                    End If
                End If
            ElseIf Me.SecondTypeEdit.EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) = True Then
                    If ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue.ToString.Length > 0 Then
                        secondUserId = ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue
                    End If
                End If
            Else
                Return
            End If
            If secondUserId = 0 Then Exit Sub

            sqlText = "select s_name,s_ruleid,s_type from s_pf where " & DataAccess.BuildQualifiedPath("s_stockqty", "1") & ">0 and " & DataAccess.BuildQualifiedPath("s_stock", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_status", "0") & "=0 and " & DataAccess.BuildQualifiedPath("s_stockhistorysum", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistoryplace", "0") & " is not null and " & DataAccess.BuildQualifiedPath("s_stockhistoryplace_id", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistoryuser", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistorymain", "0") & ">0 and " & DataAccess.BuildQualifiedPath("s_stockhistoryref", "1") & ">=0 and " & DataAccess.BuildQualifiedPath("s_stockhistorytrans", "0") & ">=0 and " & DataAccess.BuildQualifiedPath("s_stockhistorynew", "1") & " is null and " & DataAccess.BuildQualifiedPath("s_ruleid", "1") & ">0 and " & DataAccess.BuildQualifiedPath("s_type", "1") & ">0 and " & DataAccess.BuildQualifiedPath("s_name", "1") & " is not null and " & DataAccess.BuildQualifiedPath("s_id", "1") & ">0 and " & DataAccess.BuildQualifiedPath("u_id", "1") & "=" & secondUserId.ToString & ""
            Dim ruleReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
            If ruleReader.HasRows = True Then
                ruleReader.Read()
                Try
                    secondRuleName = ruleReader.Item("s_name")
                    secondRuleId = ruleReader.Item("s_ruleid")
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ข้อมูลกฎการคิดค่าบริการไม่ถูกต้อง"), 10000)
                End Try
            Else
                secondRuleName = String.Empty
                secondRuleId = 0
                ruleReader.Close()
                XtraMessageBox.Show(TranslationModule.Translate("ไม่พบกฎการคิดค่าบริการของพนักงานนี้"), TranslationModule.Translate("แจ้งเตือน"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ruleReader.Close()
            ruleReader = Nothing

        Catch ex As Exception
            GridHelper.ShowTimedAlert("โปรดเติมสายเอกสารการเรียกเก็บค่าบริการล่วงหน้า ของสถานที่เก็บ" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The first column of the lookup's grid view is hidden each time the popup opens; the second
    ''' lookup does the same.
    ''' </summary>
    Private Sub FirstLookUp_Popup(sender As Object, e As EventArgs) Handles FirstLookUp.Popup
        Me.FirstLookUp.Properties.View.Columns(0).Visible = False
    End Sub

    Private Sub SecondLookUp_Popup(sender As Object, e As EventArgs) Handles SecondLookUp.Popup
        Me.SecondLookUp.Properties.View.Columns(0).Visible = False
    End Sub


    ''' <summary>
    ''' Selecting all text on click lets a typed amount replace the current one rather than append
    ''' to it.
    ''' </summary>
    Private Sub AmountEdit_Click(sender As Object, e As EventArgs) Handles AmountEdit.Click
        Me.AmountEdit.SelectAll()
    End Sub

End Class
