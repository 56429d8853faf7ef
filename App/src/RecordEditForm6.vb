' Edits a record that is split into two linked documents: the first follows the Type selector and
' the Branch lookup, and the second follows the Status selector and the Account lookup. Each
' document carries up to three item rows with an amount and a note. Load reads the record and
' refuses locked or closed ones. It then treats the record as new or existing by whether it has a
' first entry id, resolves both accounts through the selector handlers, and fills the rows with
' LoadRows. SaveRecord writes both documents in one SQL transaction and sends notifications only
' after commit. Form fields carry state between these steps.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient

Public NotInheritable Class RecordEditForm6
    ''' <summary>
    ''' Account ids touched by a save. These are the linked ids of any existing entries plus both
    ''' current accounts. After commit they become an in-clause for SendTextMessage and, when the
    ''' code-character check passes, one record notice each.
    ''' </summary>
    Private affectedAccountIds As New List(Of Integer)
    ''' <summary>
    ''' Item ids placed in the three rows. LoadRows checks this list so that a configured item
    ''' already shown as a saved line is not offered again, and SaveRecord logs the list after
    ''' commit. Nothing in the form removes entries from it.
    ''' </summary>
    Private affectedItemIds As New List(Of Integer)
    ''' <summary>
    ''' Last item table queried. LoadRows keys it on the id column so that Rows.Find can look items
    ''' up by their configured id.
    ''' </summary>
    Private itemTable As DataTable
    ''' <summary>
    ''' Item rows behind the three slots. SaveRecord passes them to BuildPostingLine, and rolls
    ''' everything back if a slot has a positive amount but no row here.
    ''' </summary>
    Private firstRowData As DataRow
    Private secondRowData As DataRow
    Private thirdRowData As DataRow
    ''' <summary>
    ''' Account picked on the entry editor form according to TypeEdit. LoadFirstAccount fills its
    ''' name and reference id, and a zero reference id blocks saving.
    ''' </summary>
    Private firstAccountId As Integer
    Private firstAccountRefId As Integer
    Private firstAccountName As String
    ''' <summary>
    ''' Counterpart of the first account, chosen through StatusEdit and filled by LoadSecondAccount
    ''' for the second document.
    ''' </summary>
    Private secondAccountId As Integer
    Private secondAccountRefId As Integer
    Private secondAccountName As String
    ''' <summary>
    ''' Scratch string reused for the settings filter, the joined item id list and, after commit,
    ''' the in-clauses passed to notifications.
    ''' </summary>
    Private filterText As String
    ''' <summary>
    ''' Saved lines of the first existing entry, read by LoadRows when editing.
    ''' </summary>
    Private existingRows As DataTable
    Private foundRow As DataRow
    ''' <summary>
    ''' Next free slot, from 1 to 3, while LoadRows fills rows; once it reaches 4 all slots are
    ''' taken.
    ''' </summary>
    Private rowIndex As Integer
    Private itemName As String
    ''' <summary>
    ''' Id of the record being edited, as given by the caller. It keys the first Load query and the
    ''' statements that tie the new documents to the record.
    ''' </summary>
    Private recordId As Integer
    ''' <summary>
    ''' Linked ids read for the existing entries. A zero value after Load means that entry could not
    ''' be resolved.
    ''' </summary>
    Private firstLinkedId As Integer
    Private secondLinkedId As Integer
    Private sqlText As String
    ''' <summary>
    ''' Code and number read for documentTypeId. They are used for a new document whose account does
    ''' not auto-number.
    ''' </summary>
    Private defaultDocCode As String
    Private defaultDocNumber As Integer
    ''' <summary>
    ''' Code and number of the existing documents. SaveRecord reuses them, so editing a record does
    ''' not take a new number.
    ''' </summary>
    Private firstDocCode As String
    Private firstDocNumber As Integer
    Private secondDocCode As String
    Private secondDocNumber As Integer
    Private documentTypeId As Integer
    ''' <summary>
    ''' Ids of the documents already attached to the record. A zero first id marks the record as
    ''' new. A positive id makes SaveRecord run three statements for that entry before writing.
    ''' </summary>
    Private firstEntryId As Integer
    Private secondEntryId As Integer
    ''' <summary>
    ''' Any positive value in these markers makes Load warn the user and ask the form to close.
    ''' </summary>
    Private closedMarker As Integer
    Private lockedMarker As Integer
    ''' <summary>
    ''' Type and status stored on the record; they seed TypeEdit and StatusEdit when editing.
    ''' </summary>
    Private savedType As Byte
    Private savedStatus As Byte
    ''' <summary>
    ''' Reader shared by the sequential Load queries. Each use is closed in its own Finally before
    ''' the next query reassigns the field.
    ''' </summary>
    Private entryReader As SqlDataReader
    ''' <summary>
    ''' Set in Load from firstEntryId. LoadRows reads it to choose between configured defaults and
    ''' the saved lines.
    ''' </summary>
    Private isNewRecord As Boolean

    ''' <summary>
    ''' Only the entry id is stored here; every query runs later in Load, after the designer
    ''' controls exist.
    ''' </summary>
    Public Sub New(ByVal entryId As Integer)
        firstAccountId = 0
        firstAccountRefId = 0
        secondAccountId = 0
        secondAccountRefId = 0
        firstLinkedId = 0
        secondLinkedId = 0
        defaultDocNumber = 0
        firstDocNumber = 0
        secondDocNumber = 0
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        recordId = entryId
    End Sub

    ''' <summary>
    ''' Runs in a fixed order: read the record, reject locked or closed ones, fetch the document
    ''' type's defaults, set both selectors (which resolve both accounts), read the existing entries
    ''' when editing, then fill the rows. The outer Finally translates the form's captions whatever
    ''' happened.
    ''' </summary>
    Private Sub RecordEditForm6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Try
                ' The first query, keyed on recordId, returns the document type, both entry ids,
                ' the closed and locked markers, and the saved type and status. An empty result
                ' leaves every field at zero, and the later steps then read that as a new,
                ' unlocked record.
                sqlText = CallerVerifier.GetString2(-1143409289) & recordId.ToString()
                entryReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                If entryReader.HasRows Then
                    entryReader.Read()
                    documentTypeId = CInt(entryReader(CallerVerifier.GetString2(-1143412355)))
                    firstEntryId = CInt(entryReader(CallerVerifier.GetString2(-1143408971)))
                    secondEntryId = CInt(entryReader(CallerVerifier.GetString2(-1143408995)))
                    closedMarker = CInt(entryReader(CallerVerifier.GetString2(-1143409052)))
                    lockedMarker = CInt(entryReader(CallerVerifier.GetString2(-1143409087)))
                    savedType = CByte(entryReader(CallerVerifier.GetString2(-1143409105)))
                    savedStatus = CByte(entryReader(CallerVerifier.GetString2(-1143409100)))
                End If
            Catch ex As Exception
                ' If the query fails, every value is reset and the method returns at once, so no
                ' partly read state reaches the later steps.
                documentTypeId = 0
                firstEntryId = 0
                secondEntryId = 0
                closedMarker = 0
                lockedMarker = 0
                savedType = 0
                savedStatus = 0
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
                Me.Close()
                Return
            Finally
                ' The reader is closed so the same field can take the next query's reader.
                If entryReader IsNot Nothing Then entryReader.Close()
            End Try

            ' Locked is checked before closed. Both cases show a message under the same caption
            ' and ask the form to close.
            If lockedMarker > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143409136)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
            End If

            If closedMarker > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143408845)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
            End If

            Try
                ' Reads the default code and number for the document type. A failure here is
                ' tolerated: it leaves an empty code and a zero number, and SaveRecord's insert
                ' then writes the placeholderValue text instead of a number.
                sqlText = CallerVerifier.GetString2(-1143408546) & documentTypeId.ToString()
                entryReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                If entryReader.HasRows Then
                    entryReader.Read()
                    defaultDocCode = CStr(entryReader(CallerVerifier.GetString2(-1144833012)))
                    defaultDocNumber = CInt(entryReader(CallerVerifier.GetString2(-1144105497)))
                End If
            Catch ex As Exception
                defaultDocCode = String.Empty
                defaultDocNumber = 0
            Finally
                If entryReader IsNot Nothing Then entryReader.Close()
            End Try

            ' A record without a first entry is new. Type and Status then start from values kept
            ' in the settings key, with fixed fallbacks when the key holds none.
            If firstEntryId = 0 Then
                isNewRecord = True
                TypeEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408135), CallerVerifier.GetString2(-1144118448)))
                ' The handler is called directly so that the label and the first account's name
                ' and reference id follow the value just assigned, whether or not assigning Text
                ' raised the event.
                TypeEdit_EditValueChanged(Nothing, Nothing)
                StatusEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408165), CallerVerifier.GetString2(-1144101506)))
                StatusEdit_EditValueChanged(Nothing, Nothing)
            Else
                isNewRecord = False
                ' When editing, the selectors show the type and status saved on the record instead
                ' of the settings defaults.
                TypeEdit.Text = CStr(savedType)
                TypeEdit_EditValueChanged(Nothing, Nothing)
                StatusEdit.Text = CStr(savedStatus)
                StatusEdit_EditValueChanged(Nothing, Nothing)

                Try
                    ' Both existing entries are read with the same query text, which gives each
                    ' its linked id, document code and number. A failed read gives linked id zero
                    ' and the code text "0".
                    sqlText = CallerVerifier.GetString2(-1143408220) & firstEntryId.ToString()
                    entryReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                    If entryReader.HasRows Then
                        entryReader.Read()
                        firstLinkedId = CInt(entryReader(CallerVerifier.GetString2(-1144216835)))
                        firstDocCode = CStr(entryReader(CallerVerifier.GetString2(-1144833012)))
                        firstDocNumber = CInt(entryReader(CallerVerifier.GetString2(-1144105497)))
                    End If
                Catch ex As Exception
                    firstLinkedId = 0
                    firstDocCode = CStr(0)
                    firstDocNumber = 0
                Finally
                    If entryReader IsNot Nothing Then entryReader.Close()
                End Try
                ' A zero linked id, whether from no row or from a failed read, means the first
                ' existing entry cannot be resolved. The user is warned and the form is asked to
                ' close.
                If firstLinkedId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143408291)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If

                Try
                    sqlText = CallerVerifier.GetString2(-1143408220) & secondEntryId.ToString()
                    entryReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                    If entryReader.HasRows Then
                        entryReader.Read()
                        secondLinkedId = CInt(entryReader(CallerVerifier.GetString2(-1144216835)))
                        secondDocCode = CStr(entryReader(CallerVerifier.GetString2(-1144833012)))
                        secondDocNumber = CInt(entryReader(CallerVerifier.GetString2(-1144105497)))
                    End If
                Catch ex As Exception
                    secondLinkedId = 0
                    secondDocCode = CStr(0)
                    secondDocNumber = 0
                Finally
                    If entryReader IsNot Nothing Then entryReader.Close()
                End Try
                ' Same check for the second existing entry, with its own message.
                If secondLinkedId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143407938)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If
            End If

            ' Rows are filled only after the selectors, so LoadRows can rely on isNewRecord and
            ' the entry ids set above.
            LoadRows()
            PrepareForm()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub PrepareForm()
        Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the branch and account lookups and the three item rows. For a new record, both lookups
    ''' use the configured filter and defaults, and each row is tied to a configured item. For an
    ''' existing record, the lookups show the saved values and the rows show the first document's
    ''' saved lines. Any free slots are then topped up with configured items not already shown.
    ''' </summary>
    Private Sub LoadRows()
        Try
            If isNewRecord Then
                ' A non-empty settings value narrows both lookups. Semicolons in it become commas
                ' before it is spliced into the lookup query text, which is kept in each control's
                ' Tag.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408099), String.Empty).ToString().Length > 0 Then
                    filterText = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408099), String.Empty).ToString().Replace(";"c, ","c)
                    BranchLookUpEdit.Tag = CallerVerifier.GetString2(-1143407624) & filterText & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                    AccountLookUpEdit.Tag = CallerVerifier.GetString2(-1143407624) & filterText & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Else
                    BranchLookUpEdit.Tag = CallerVerifier.GetString2(-1143407837) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                    AccountLookUpEdit.Tag = CallerVerifier.GetString2(-1143407837) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                End If
                ' Binding reads the query text back from Tag, so Tag must be set before this call.
                GridHelper.BindSearchLookUpFromDatabase(BranchLookUpEdit, BranchLookUpEdit.Properties.View, CStr(BranchLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
                GridHelper.BindSearchLookUpFromDatabase(AccountLookUpEdit, AccountLookUpEdit.Properties.View, CStr(AccountLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
                ' Default selections come from settings and are parsed as integers. Without a
                ' stored value the lookup is set to DBNull so nothing is preselected. A
                ' non-numeric value makes Integer.Parse throw, and LoadRows' handler then ends the
                ' method with an alert.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407466), String.Empty) <> String.Empty Then BranchLookUpEdit.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407466)))) Else BranchLookUpEdit.EditValue = DBNull.Value
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407541), String.Empty) <> String.Empty Then AccountLookUpEdit.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407541)))) Else AccountLookUpEdit.EditValue = DBNull.Value

                ' Up to three configured item ids are joined, each followed by a separator string.
                ' For example, ids 12 and 40 with an empty third setting and a separator s give
                ' "12s40s". The Substring below drops the last character, giving "12s40", which is
                ' then wrapped in the prefix and suffix texts.
                filterText = String.Empty
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) <> String.Empty Then
                    filterText += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) & CallerVerifier.GetString2(-1144066343)
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) <> String.Empty Then
                    filterText += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) & CallerVerifier.GetString2(-1144066343)
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) <> String.Empty Then
                    filterText += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) & CallerVerifier.GetString2(-1144066343)
                End If

                ' If no item is configured at all, the user is told and the rows are left as they
                ' are.
                If filterText.Length > 0 Then
                    filterText = CallerVerifier.GetString2(-1143407128) & filterText.Substring(0, filterText.Length - 1) & CallerVerifier.GetString2(-1144100262)
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143407113)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return
                End If
                If filterText.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143407266)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return
                End If

                ' The item query joins two qualified tables and is limited to the configured ids.
                sqlText = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406995) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406677) & filterText & CallerVerifier.GetString2(-1144100262)
                itemTable = DataAccess.FillDataTable(sqlText, CallerVerifier.GetString2(-1143406721), DataAccess.Connection)
                If itemTable IsNot Nothing Then
                    ' Keying the table on the id column is what lets Rows.Find below take the raw
                    ' settings value as its key.
                    itemTable.PrimaryKey = New DataColumn() {itemTable.Columns(CallerVerifier.GetString2(-1144212385))}
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) <> String.Empty Then
                        ' Each slot is tied to its own setting: the first setting always fills the
                        ' first row, and so on, even when an earlier setting is empty. The name
                        ' comes from FindRowValue, which receives the setting through CInt. The
                        ' Tag keeps the id, and the id is also recorded in affectedItemIds.
                        firstRowData = itemTable.Rows.Find(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty))
                        itemName = SqlClauseBuilder.FindRowValue(itemTable, CallerVerifier.GetString2(-1144123753), CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty)))
                        FirstRowNameEdit.Text = itemName
                        FirstRowNameEdit.Tag = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty)
                        affectedItemIds.Add(CInt(FirstRowNameEdit.Tag))
                    Else
                        ' A slot without a configured item has its name, amount and note editors
                        ' disabled. AppendNote skips disabled note editors when it builds the
                        ' notes for the save.
                        FirstRowNameEdit.Enabled = False
                        FirstRowAmountEdit.Enabled = False
                        FirstRowNoteEdit.Enabled = False
                    End If
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) <> String.Empty Then
                        secondRowData = itemTable.Rows.Find(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty))
                        itemName = SqlClauseBuilder.FindRowValue(itemTable, CallerVerifier.GetString2(-1144123753), CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty)))
                        SecondRowNameEdit.Text = itemName
                        SecondRowNameEdit.Tag = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty)
                        affectedItemIds.Add(CInt(SecondRowNameEdit.Tag))
                    Else
                        SecondRowNameEdit.Enabled = False
                        SecondRowAmountEdit.Enabled = False
                        SecondRowNoteEdit.Enabled = False
                    End If
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) <> String.Empty Then
                        thirdRowData = itemTable.Rows.Find(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty))
                        itemName = SqlClauseBuilder.FindRowValue(itemTable, CallerVerifier.GetString2(-1144123753), CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty)))
                        ThirdRowNameEdit.Text = itemName
                        ThirdRowNameEdit.Tag = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty)
                        affectedItemIds.Add(CInt(ThirdRowNameEdit.Tag))
                    Else
                        ThirdRowNameEdit.Enabled = False
                        ThirdRowAmountEdit.Enabled = False
                        ThirdRowNoteEdit.Enabled = False
                    End If
                End If
            Else
                ' When editing, the lookups are bound without the settings filter. Their selected
                ' values come from scalar queries keyed on each existing entry id.
                BranchLookUpEdit.Tag = CallerVerifier.GetString2(-1143407837) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                AccountLookUpEdit.Tag = CallerVerifier.GetString2(-1143407837) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                GridHelper.BindSearchLookUpFromDatabase(BranchLookUpEdit, BranchLookUpEdit.Properties.View, CStr(BranchLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
                GridHelper.BindSearchLookUpFromDatabase(AccountLookUpEdit, AccountLookUpEdit.Properties.View, CStr(AccountLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
                BranchLookUpEdit.EditValue = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143406732) & firstEntryId.ToString(), DataAccess.Connection, 30)
                AccountLookUpEdit.EditValue = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143406732) & secondEntryId.ToString(), DataAccess.Connection, 30)

                ' Only the first document's saved lines are read. Saving writes the same rows into
                ' both documents, so the first one serves as the source.
                sqlText = CallerVerifier.GetString2(-1143406838) & firstEntryId
                existingRows = DataAccess.FillDataTable(sqlText, CallerVerifier.GetString2(-1143422794), DataAccess.Connection)
                ' A null table counts as a load failure. Any splash screen is closed, an error is
                ' shown, and the rows stay empty.
                If existingRows Is Nothing Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143422822)), TranslationModule.Translate(CallerVerifier.GetString2(-1143422949)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return
                End If

                ' Each saved line is paired with its item row, fetched by the line's item id, and
                ' placed in the next slot. Lines beyond the third match no branch in
                ' FillRowFromEntry and are not shown, although rowIndex keeps counting.
                rowIndex = 1
                For Each entryRow As DataRow In existingRows.Rows
                    sqlText = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406995) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143422526) & entryRow(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                    itemTable = DataAccess.FillDataTable(sqlText, CallerVerifier.GetString2(-1143406721), DataAccess.Connection)
                    ' If the item query returns nothing, the slot still shows the saved line but
                    ' has no item row behind it. SaveRecord then refuses that slot if it holds a
                    ' positive amount.
                    FillRowFromEntry(rowIndex, entryRow, If(itemTable IsNot Nothing AndAlso itemTable.Rows.Count > 0, itemTable.Rows(0), Nothing))
                    rowIndex += 1
                Next

                ' When there are fewer than three saved lines, the free slots are topped up with
                ' configured items. For example, one saved line for item 12 and settings 12, 40
                ' and 55 leave rowIndex at 2. Item 12 is skipped as already present, 40 goes to
                ' slot 2, and 55 to slot 3.
                If rowIndex < 4 Then
                    filterText = String.Empty
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) <> String.Empty Then
                        filterText += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) & CallerVerifier.GetString2(-1144066343)
                    End If
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) <> String.Empty Then
                        filterText += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) & CallerVerifier.GetString2(-1144066343)
                    End If
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) <> String.Empty Then
                        filterText += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) & CallerVerifier.GetString2(-1144066343)
                    End If

                    If filterText.Length > 0 Then
                        filterText = CallerVerifier.GetString2(-1143407128) & filterText.Substring(0, filterText.Length - 1) & CallerVerifier.GetString2(-1144100262)
                    Else
                        ' With nothing configured, only the saved lines are shown.
                        Return
                    End If
                    If filterText.Length = 0 Then Return

                    ' Same item query as for a new record, built with a different joining text
                    ' between the two tables.
                    sqlText = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143422622) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406677) & filterText & CallerVerifier.GetString2(-1144100262)
                    itemTable = DataAccess.FillDataTable(sqlText, CallerVerifier.GetString2(-1143406721), DataAccess.Connection)
                    If itemTable IsNot Nothing Then
                        itemTable.PrimaryKey = New DataColumn() {itemTable.Columns(CallerVerifier.GetString2(-1144212385))}
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) <> String.Empty Then
                            ' The Contains check keeps an item that is already a saved line from
                            ' appearing twice. Each fill moves rowIndex to the next slot, and the
                            ' rowIndex < 4 guards stop once all three slots are taken.
                            If Not affectedItemIds.Contains(CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty))) Then
                                ' If the configured id is not in the table, Find returns Nothing.
                                ' FillRowFromItem then fails inside its own handler and shows an
                                ' alert, and the slot index still advances.
                                foundRow = itemTable.Rows.Find(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty))
                                FillRowFromItem(rowIndex, foundRow)
                                rowIndex += 1
                            End If
                        End If
                        If rowIndex < 4 Then
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) <> String.Empty Then
                                If Not affectedItemIds.Contains(CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty))) Then
                                    foundRow = itemTable.Rows.Find(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty))
                                    FillRowFromItem(rowIndex, foundRow)
                                    rowIndex += 1
                                End If
                            End If
                        End If
                        If rowIndex < 4 Then
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) <> String.Empty Then
                                If Not affectedItemIds.Contains(CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty))) Then
                                    foundRow = itemTable.Rows.Find(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty))
                                    FillRowFromItem(rowIndex, foundRow)
                                    rowIndex += 1
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Puts a configured item into a slot as a new, empty line: zero amount, blank note, and the
    ''' name followed by a translated suffix in blue to set it apart from saved lines. The item id
    ''' goes to the Tag and to affectedItemIds, and the item row becomes the slot's posting source.
    ''' An index outside 1 to 3 changes nothing.
    ''' </summary>
    Private Sub FillRowFromItem(ByVal index As Integer, ByVal item As DataRow)
        Try
            If index = 1 Then
                FirstRowNameEdit.Tag = item(CallerVerifier.GetString2(-1144212385))
                FirstRowNameEdit.Text = item(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1143422289))
                FirstRowAmountEdit.EditValue = 0.0
                FirstRowNoteEdit.Text = String.Empty
                affectedItemIds.Add(CInt(FirstRowNameEdit.Tag))
                firstRowData = item
                FirstRowNameEdit.ForeColor = Color.Blue
            ElseIf index = 2 Then
                SecondRowNameEdit.Tag = item(CallerVerifier.GetString2(-1144212385))
                SecondRowNameEdit.Text = item(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1143422289))
                SecondRowAmountEdit.EditValue = 0.0
                SecondRowNoteEdit.Text = String.Empty
                affectedItemIds.Add(CInt(SecondRowNameEdit.Tag))
                secondRowData = item
                SecondRowNameEdit.ForeColor = Color.Blue
            ElseIf index = 3 Then
                ThirdRowNameEdit.Tag = item(CallerVerifier.GetString2(-1144212385))
                ThirdRowNameEdit.Text = item(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1143422289))
                ThirdRowAmountEdit.EditValue = 0.0
                ThirdRowNoteEdit.Text = String.Empty
                affectedItemIds.Add(CInt(ThirdRowNameEdit.Tag))
                thirdRowData = item
                ThirdRowNameEdit.ForeColor = Color.Blue
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a saved line in a slot. The Tag takes the line's item id, the name, amount and note
    ''' come from the line itself, and the separately fetched item row, which may be Nothing,
    ''' becomes the posting source. Errors, such as a DBNull note that CStr cannot convert, are
    ''' swallowed, so a slot can end up partly filled.
    ''' </summary>
    Private Sub FillRowFromEntry(ByVal index As Integer, ByVal entry As DataRow, ByVal item As DataRow)
        Try
            If index = 1 Then
                FirstRowNameEdit.Tag = entry(CallerVerifier.GetString2(-1144315611))
                FirstRowNameEdit.Text = CStr(entry(CallerVerifier.GetString2(-1144123753)))
                FirstRowAmountEdit.EditValue = entry(CallerVerifier.GetString2(-1144212110))
                FirstRowNoteEdit.Text = CStr(entry(CallerVerifier.GetString2(-1143422278)))
                affectedItemIds.Add(CInt(FirstRowNameEdit.Tag))
                firstRowData = item
            ElseIf index = 2 Then
                SecondRowNameEdit.Tag = entry(CallerVerifier.GetString2(-1144315611))
                SecondRowNameEdit.Text = CStr(entry(CallerVerifier.GetString2(-1144123753)))
                SecondRowAmountEdit.EditValue = entry(CallerVerifier.GetString2(-1144212110))
                SecondRowNoteEdit.Text = CStr(entry(CallerVerifier.GetString2(-1143422278)))
                affectedItemIds.Add(CInt(SecondRowNameEdit.Tag))
                secondRowData = item
            ElseIf index = 3 Then
                ThirdRowNameEdit.Tag = entry(CallerVerifier.GetString2(-1144315611))
                ThirdRowNameEdit.Text = CStr(entry(CallerVerifier.GetString2(-1144123753)))
                ThirdRowAmountEdit.EditValue = entry(CallerVerifier.GetString2(-1144212110))
                ThirdRowNoteEdit.Text = CStr(entry(CallerVerifier.GetString2(-1143422278)))
                affectedItemIds.Add(CInt(ThirdRowNameEdit.Tag))
                thirdRowData = item
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The button stays disabled for the whole save and is re-enabled in Finally. On success, the
    ''' entry editor and grid forms are refreshed when they exist, UpdatePostingStatus is called for
    ''' recordId with 4, and the form closes.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            SaveButton.Enabled = False
            If SaveRecord() Then
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then ServiceRegistry.GetEntryEditorForm3().SetMode(recordId)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                PostingService.UpdatePostingStatus(recordId, 4)
                ServiceRegistry.GetEntryEditorForm3().SetMode(recordId)
                Me.Close()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Rejects a save in which all three amounts are zero. Any exception is shown and counts as
    ''' invalid.
    ''' </summary>
    Private Function ValidateAmounts() As Boolean
        Try
            If FirstRowAmountEdit.EditValue = 0 And SecondRowAmountEdit.EditValue = 0 And ThirdRowAmountEdit.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143422284)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' Value 3 on either selector makes LoadFirstAccount or LoadSecondAccount take that
            ' account from the warehouse lookup, so that lookup on the entry editor form must be
            ' valid.
            If TypeEdit.EditValue = 3 Or StatusEdit.EditValue = 3 Then
                If Not GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143422377)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends the editor's text plus a separator to notes, which is passed ByRef so that the three
    ''' calls build one string. Disabled or empty editors add nothing. With notes "a" and "b" in the
    ''' first and third rows and a separator s, the result is "asbs".
    ''' </summary>
    Private Sub AppendNote(ByVal edit As TextEdit, ByRef notes As String)
        Try
            If edit.Enabled And edit.Text.Length > 0 Then
                notes = notes & edit.Text & CallerVerifier.GetString2(-1144108132)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole save in one SqlTransaction. It first runs the statements for existing entries
    ''' and updates the record's type and status. Then, for each document, it reads the account
    ''' details, picks the numbering, inserts the header, reads the new id, writes the lines and
    ''' runs the follow-up updates. Any refusal after the transaction starts rolls back, so either
    ''' both documents are written or neither is.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            ' A sentinel equal to 657893 blocks the save with a message before any other check.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144283204)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            End If

            If Not ValidateAmounts() Then
                Return False
            End If

            ' Only an explicit Yes continues. No and Cancel both end the save before any
            ' connection is opened.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143422018)), TranslationModule.Translate(CallerVerifier.GetString2(-1143422207)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then
                Return False
            End If

            Dim notes As String = String.Empty
            Dim settingValue As Integer = 0
            ' A stored settings value is required and is parsed as an integer; it is written into
            ' both document headers. Without it the save stops before any connection is opened.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString().Length > 0 Then
                settingValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142976108)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            Dim docNumber As Integer = 0
            ' Two lookup strings, fetched once and reused in both header inserts.
            Dim lookupValue1 As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim lookupValue2 As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
            Dim firstNewId As Integer = 0
            Dim secondNewId As Integer = 0
            Dim commandText As String
            Dim docCode As String
            Dim autoNumber As Boolean
            Dim postingFlag As Boolean
            Dim accountId As Integer
            Dim linkedId As Integer
            Dim placeholderValue As String

            ' Every command below reuses sqlCmd on this one connection and transaction. Each
            ' Rollback therefore undoes all statements run so far, including any counter updates.
            Dim sqlConn As SqlConnection = New SqlConnection(DataAccess.ConnectionString)
            Dim sqlCmd As SqlCommand = New SqlCommand()
            If sqlConn.State = ConnectionState.Closed Then sqlConn.Open()
            Dim sqlTrans As SqlTransaction = sqlConn.BeginTransaction()
            ' The committed flag separates errors before commit, which roll back and fail, from
            ' errors in the notification steps after commit, which must not roll back.
            Dim committed As Boolean = False
            sqlCmd.Connection = sqlConn
            sqlCmd.Transaction = sqlTrans

            Try
                ' Notes are gathered once from the enabled note editors and go into both document
                ' headers.
                AppendNote(FirstRowNoteEdit, notes)
                AppendNote(SecondRowNoteEdit, notes)
                AppendNote(ThirdRowNoteEdit, notes)

                ' When editing, the first entry's old linked id is kept for notifications. Then
                ' three statements keyed on recordId and firstEntryId run before the new documents
                ' are inserted.
                If firstEntryId > 0 Then
                    affectedAccountIds.Add(firstLinkedId)
                    commandText = CallerVerifier.GetString2(-1143421730) & recordId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1143421807) & firstEntryId.ToString() & CallerVerifier.GetString2(-1143421859) & firstEntryId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1143421920) & firstEntryId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                End If

                ' Same three-statement sequence for the second existing entry, with its own first
                ' statement text.
                If secondEntryId > 0 Then
                    affectedAccountIds.Add(secondLinkedId)
                    commandText = CallerVerifier.GetString2(-1143421929) & recordId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1143421807) & secondEntryId.ToString() & CallerVerifier.GetString2(-1143421859) & secondEntryId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1143421920) & secondEntryId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                End If

                ' The selector values are concatenated directly into the update for recordId.
                commandText = CallerVerifier.GetString2(-1143421527) & TypeEdit.EditValue & CallerVerifier.GetString2(-1143421539) & StatusEdit.EditValue & CallerVerifier.GetString2(-1144077231) & recordId.ToString()
                sqlCmd.CommandText = commandText
                sqlCmd.ExecuteNonQuery()

                ' First document
                commandText = CallerVerifier.GetString2(-1144355073) & BranchLookUpEdit.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                ' The branch lookup value resolves to the account whose code, auto-number flag and
                ' posting flag are read next. A scalar of zero falls back to the lookup value
                ' itself.
                sqlCmd.CommandText = commandText
                accountId = CInt(sqlCmd.ExecuteScalar())
                If accountId = 0 Then accountId = CInt(BranchLookUpEdit.EditValue)
                commandText = CallerVerifier.GetString2(-1144355187) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                docCode = CStr(sqlCmd.ExecuteScalar())
                commandText = CallerVerifier.GetString2(-1144355260) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                autoNumber = CBool(sqlCmd.ExecuteScalar())
                commandText = CallerVerifier.GetString2(-1144355303) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                postingFlag = CBool(sqlCmd.ExecuteScalar())
                ' A separate scalar keyed on the branch value gives the linked id. A zero linked
                ' id is written as the placeholderValue text in the insert.
                commandText = CallerVerifier.GetString2(-1144354850) & BranchLookUpEdit.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                linkedId = CInt(sqlCmd.ExecuteScalar())

                ' This check runs inside the transaction, so the rollback also undoes the
                ' existing-entry statements and the type and status update. The account name is
                ' formatted into the message.
                If firstAccountRefId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143421571)), firstAccountName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    sqlTrans.Rollback()
                    Return False
                End If

                firstNewId = 0
                ' An existing document keeps its old code and number. An auto-numbering account
                ' reads its current number and adds one, so 41 becomes 42, and gets its code from
                ' another query. Otherwise the document type's defaults apply.
                If firstEntryId > 0 Then
                    docCode = firstDocCode
                    docNumber = firstDocNumber
                ElseIf autoNumber Then
                    commandText = CallerVerifier.GetString2(-1144354656) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    docNumber = CInt(sqlCmd.ExecuteScalar())
                    docNumber += 1
                    commandText = CallerVerifier.GetString2(-1143421330) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    docCode = CStr(sqlCmd.ExecuteScalar())
                Else
                    docCode = defaultDocCode
                    docNumber = defaultDocNumber
                End If

                placeholderValue = CallerVerifier.GetString2(-1144224437)
                ' The current account joins the notification list only once, whereas the linked
                ' ids of existing entries were added without a check.
                If Not affectedAccountIds.Contains(firstAccountId) Then affectedAccountIds.Add(firstAccountId)

                ' The header insert is built by concatenation. It holds the account id and
                ' reference id, the branch value, the escaped code and number, the start date and
                ' name from the entry editor form, both lookup strings, the linked id, the setting
                ' value and the notes. A zero number, a zero linked id and empty notes are each
                ' written as the placeholderValue text.
                commandText = CallerVerifier.GetString2(-1143421403) & firstAccountId.ToString() & CallerVerifier.GetString2(-1144066343) & firstAccountRefId.ToString() & CallerVerifier.GetString2(-1144120393) & BranchLookUpEdit.EditValue.ToString() & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(docCode) & CallerVerifier.GetString2(-1144016215) & IIf(docNumber = 0, CallerVerifier.GetString2(-1144224437), docNumber.ToString()) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(ServiceRegistry.GetEntryEditorForm3().StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ServiceRegistry.GetEntryEditorForm3().NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(lookupValue1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(lookupValue2) & CallerVerifier.GetString2(-1144016215) & IIf(linkedId = 0, CallerVerifier.GetString2(-1144224437), linkedId.ToString()) & CallerVerifier.GetString2(-1144066343) & settingValue.ToString() & CallerVerifier.GetString2(-1143421111) & placeholderValue & CallerVerifier.GetString2(-1143421116) & IIf(notes.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(notes) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                sqlCmd.ExecuteNonQuery()
                ' The new header id is read with a separate scalar on the same command and
                ' transaction. A value of zero or less aborts the whole save in the Else branch
                ' below.
                sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                firstNewId = CInt(sqlCmd.ExecuteScalar())

                If firstNewId > 0 Then
                    ' Only rows with a positive amount become lines. A positive amount without an
                    ' item row behind it rolls everything back and names the row. Each amount goes
                    ' through NormalizeDecimalComma before Convert.ToDecimal.
                    If FirstRowAmountEdit.EditValue > 0 Then
                        If firstRowData Is Nothing Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & FirstRowNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            sqlTrans.Rollback()
                            Return False
                        End If
                        commandText = PostingService.BuildPostingLine(firstNewId, firstRowData, FirstRowNoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(FirstRowAmountEdit.EditValue))), postingFlag, True, 0, CallerVerifier.GetString2(-1144125052), 0)
                        ' An empty line text from BuildPostingLine does not stop the save: the
                        ' item is named in a timed alert and the line is skipped.
                        If commandText.Length > 0 Then
                            sqlCmd.CommandText = commandText
                            sqlCmd.ExecuteNonQuery()
                        Else
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & firstRowData(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                        End If
                    End If
                    If SecondRowAmountEdit.EditValue > 0 Then
                        If secondRowData Is Nothing Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & SecondRowNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            sqlTrans.Rollback()
                            Return False
                        End If
                        commandText = PostingService.BuildPostingLine(firstNewId, secondRowData, SecondRowNoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(SecondRowAmountEdit.EditValue))), postingFlag, True, 0, CallerVerifier.GetString2(-1144125052), 0)
                        If commandText.Length > 0 Then
                            sqlCmd.CommandText = commandText
                            sqlCmd.ExecuteNonQuery()
                        Else
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & secondRowData(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                        End If
                    End If
                    If ThirdRowAmountEdit.EditValue > 0 Then
                        If thirdRowData Is Nothing Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & ThirdRowNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            sqlTrans.Rollback()
                            Return False
                        End If
                        commandText = PostingService.BuildPostingLine(firstNewId, thirdRowData, ThirdRowNoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(ThirdRowAmountEdit.EditValue))), postingFlag, True, 0, CallerVerifier.GetString2(-1144125052), 0)
                        If commandText.Length > 0 Then
                            sqlCmd.CommandText = commandText
                            sqlCmd.ExecuteNonQuery()
                        Else
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & thirdRowData(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                        End If
                    End If

                    ' The counter update is keyed on accountId and uses the new number. It runs
                    ' only after the lines and inside the transaction, so an aborted save leaves
                    ' the counter where it was.
                    If autoNumber Then
                        commandText = CallerVerifier.GetString2(-1144354519) & docNumber & CallerVerifier.GetString2(-1144354543) & accountId.ToString() & CallerVerifier.GetString2(-1144354075) & docNumber & CallerVerifier.GetString2(-1144354057)
                        sqlCmd.CommandText = commandText
                        sqlCmd.ExecuteNonQuery()
                    End If

                    ' Three follow-up statements for the new document. The first two insert
                    ' FormLauncher.ColorSchemeIndex in several places.
                    commandText = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & firstNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & firstNewId.ToString()
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1144351891) & firstNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()

                    ' These two extra statements run only when the second code character matches.
                    ' One of them carries FormLauncher.PendingAmount with a decimal point. The
                    ' same check gates the per-account notices after commit.
                    If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                        commandText = CallerVerifier.GetString2(-1144351625) & firstNewId.ToString() & CallerVerifier.GetString2(-1144051193)
                        sqlCmd.CommandText = commandText
                        sqlCmd.ExecuteNonQuery()
                        commandText = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144350867) & firstNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = commandText
                        sqlCmd.ExecuteNonQuery()
                    End If

                    ' The posting flag picks one of two texts for this update. The next statement
                    ' ties the new document to recordId.
                    commandText = CallerVerifier.GetString2(-1144350035) & IIf(postingFlag, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & firstNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1143420831) & firstNewId.ToString() & CallerVerifier.GetString2(-1144077231) & recordId.ToString()
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                Else
                    ' No new id was returned: the user is warned, everything is rolled back, and
                    ' the save fails.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143420841)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    sqlTrans.Rollback()
                    Return False
                End If

                ' Second document
                commandText = CallerVerifier.GetString2(-1144355073) & AccountLookUpEdit.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                ' The second document repeats the first step for step, using the account lookup,
                ' the second account and the second existing entry. It posts the same three rows,
                ' with the same amounts and notes, under its own new id.
                sqlCmd.CommandText = commandText
                accountId = CInt(sqlCmd.ExecuteScalar())
                If accountId = 0 Then accountId = CInt(AccountLookUpEdit.EditValue)
                commandText = CallerVerifier.GetString2(-1144355187) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                docCode = CStr(sqlCmd.ExecuteScalar())
                commandText = CallerVerifier.GetString2(-1144355260) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                autoNumber = CBool(sqlCmd.ExecuteScalar())
                commandText = CallerVerifier.GetString2(-1144355303) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                postingFlag = CBool(sqlCmd.ExecuteScalar())
                commandText = CallerVerifier.GetString2(-1144354850) & AccountLookUpEdit.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                linkedId = CInt(sqlCmd.ExecuteScalar())

                ' As for the first document, a missing reference id rolls everything back,
                ' including the first document already inserted.
                If secondAccountRefId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143420488)), secondAccountName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    sqlTrans.Rollback()
                    Return False
                End If

                secondNewId = 0
                If secondEntryId > 0 Then
                    docCode = secondDocCode
                    docNumber = secondDocNumber
                ElseIf autoNumber Then
                    commandText = CallerVerifier.GetString2(-1144354656) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    docNumber = CInt(sqlCmd.ExecuteScalar())
                    docNumber += 1
                    commandText = CallerVerifier.GetString2(-1143421330) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    docCode = CStr(sqlCmd.ExecuteScalar())
                Else
                    docCode = defaultDocCode
                    docNumber = defaultDocNumber
                End If

                placeholderValue = CallerVerifier.GetString2(-1144224437)
                If Not affectedAccountIds.Contains(secondAccountId) Then affectedAccountIds.Add(secondAccountId)

                commandText = CallerVerifier.GetString2(-1143421403) & secondAccountId.ToString() & CallerVerifier.GetString2(-1144066343) & secondAccountRefId.ToString() & CallerVerifier.GetString2(-1144120393) & AccountLookUpEdit.EditValue.ToString() & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(docCode) & CallerVerifier.GetString2(-1144016215) & IIf(docNumber = 0, CallerVerifier.GetString2(-1144224437), docNumber.ToString()) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(ServiceRegistry.GetEntryEditorForm3().StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ServiceRegistry.GetEntryEditorForm3().NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(lookupValue1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(lookupValue2) & CallerVerifier.GetString2(-1144016215) & IIf(linkedId = 0, CallerVerifier.GetString2(-1144224437), linkedId.ToString()) & CallerVerifier.GetString2(-1144066343) & settingValue.ToString() & CallerVerifier.GetString2(-1143421111) & placeholderValue & CallerVerifier.GetString2(-1143421116) & IIf(notes.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(notes) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandText
                sqlCmd.ExecuteNonQuery()
                sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                secondNewId = CInt(sqlCmd.ExecuteScalar())

                If secondNewId > 0 Then
                    If FirstRowAmountEdit.EditValue > 0 Then
                        If firstRowData Is Nothing Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & FirstRowNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            sqlTrans.Rollback()
                            Return False
                        End If
                        commandText = PostingService.BuildPostingLine(secondNewId, firstRowData, FirstRowNoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(FirstRowAmountEdit.EditValue))), postingFlag, True, 0, CallerVerifier.GetString2(-1144125052), 0)
                        ' Unlike the first document, an empty line text here is skipped without an
                        ' alert.
                        If commandText.Length > 0 Then
                            sqlCmd.CommandText = commandText
                            sqlCmd.ExecuteNonQuery()
                        End If
                    End If
                    If SecondRowAmountEdit.EditValue > 0 Then
                        If secondRowData Is Nothing Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & SecondRowNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            sqlTrans.Rollback()
                            Return False
                        End If
                        commandText = PostingService.BuildPostingLine(secondNewId, secondRowData, SecondRowNoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(SecondRowAmountEdit.EditValue))), postingFlag, True, 0, CallerVerifier.GetString2(-1144125052), 0)
                        If commandText.Length > 0 Then
                            sqlCmd.CommandText = commandText
                            sqlCmd.ExecuteNonQuery()
                        End If
                    End If
                    If ThirdRowAmountEdit.EditValue > 0 Then
                        If thirdRowData Is Nothing Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & ThirdRowNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            sqlTrans.Rollback()
                            Return False
                        End If
                        commandText = PostingService.BuildPostingLine(secondNewId, thirdRowData, ThirdRowNoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(ThirdRowAmountEdit.EditValue))), postingFlag, True, 0, CallerVerifier.GetString2(-1144125052), 0)
                        If commandText.Length > 0 Then
                            sqlCmd.CommandText = commandText
                            sqlCmd.ExecuteNonQuery()
                        End If
                    End If

                    If autoNumber Then
                        commandText = CallerVerifier.GetString2(-1144354519) & docNumber & CallerVerifier.GetString2(-1144354543) & accountId.ToString() & CallerVerifier.GetString2(-1144354075) & docNumber & CallerVerifier.GetString2(-1144354057)
                        sqlCmd.CommandText = commandText
                        sqlCmd.ExecuteNonQuery()
                    End If

                    commandText = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & secondNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & secondNewId.ToString()
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    commandText = CallerVerifier.GetString2(-1144351891) & secondNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()

                    If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                        commandText = CallerVerifier.GetString2(-1144351625) & secondNewId.ToString() & CallerVerifier.GetString2(-1144051193)
                        sqlCmd.CommandText = commandText
                        sqlCmd.ExecuteNonQuery()
                        commandText = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString()) & CallerVerifier.GetString2(-1144350867) & secondNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = commandText
                        sqlCmd.ExecuteNonQuery()
                    End If

                    commandText = CallerVerifier.GetString2(-1144350035) & IIf(postingFlag, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & secondNewId.ToString() & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                    ' Ties the second new document to recordId with its own statement text.
                    commandText = CallerVerifier.GetString2(-1143420241) & secondNewId.ToString() & CallerVerifier.GetString2(-1144077231) & recordId.ToString()
                    sqlCmd.CommandText = commandText
                    sqlCmd.ExecuteNonQuery()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143420841)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    sqlTrans.Rollback()
                    Return False
                End If

                ' Commit happens only after both documents and all their statements have
                ' succeeded.
                sqlTrans.Commit()
                committed = True

                ' Notifications after commit: the account ids go as an in-clause to
                ' SendTextMessage, the item ids as an in-clause to two log calls, and one record
                ' notice per account is sent when the code character matches.
                filterText = AppHelper.BuildInClauseFromIntegers(affectedAccountIds, CallerVerifier.GetString2(-1144475816))
                SalesReports.SendTextMessage(filterText, True, True)
                filterText = AppHelper.BuildInClauseFromIntegers(affectedItemIds, CallerVerifier.GetString2(-1144475816))
                ExportHelper.LogMessageEntry(filterText, True, True)
                ExportHelper.LogTextMessage(filterText, True, True)
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    For i As Integer = 0 To affectedAccountIds.Count - 1
                        SalesReports.SendRecordNotice(affectedAccountIds(i), False)
                    Next
                End If

                GridHelper.ShowWarningNotice(String.Empty)
                Return True

            Catch ex As Exception
                ' An error after commit is only shown. Returning True lets the caller refresh and
                ' close, because the documents are already stored.
                If committed Then
                    GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
                    Return True
                End If
                ' Before commit, the whole transaction is undone and the save fails.
                sqlTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            Finally
                ' The connection closes on every path, including the early Return False after a
                ' rollback.
                sqlConn.Close()
            End Try

        Catch ex As Exception
            ' Catches failures outside the inner block, such as opening the connection, starting
            ' the transaction or parsing the setting value. Nothing has been committed at that
            ' point.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Values 1, 2 and 3 set a translated label in blue, red or green; any other value leaves the
    ''' label as it was. LoadFirstAccount runs from Finally, so the first account is resolved again
    ''' on every change even if the label step fails.
    ''' </summary>
    Private Sub TypeEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TypeEdit.EditValueChanged
        Try
            If TypeEdit.EditValue = 1 Then
                TypeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143409797))
                TypeLabel.ForeColor = Color.Blue
            ElseIf TypeEdit.EditValue = 2 Then
                TypeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144168647))
                TypeLabel.ForeColor = Color.Red
            ElseIf TypeEdit.EditValue = 3 Then
                TypeLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143420260))
                TypeLabel.ForeColor = Color.Green
            End If
        Catch ex As Exception
        Finally
            LoadFirstAccount()
        End Try
    End Sub

    ''' <summary>
    ''' Same value-to-label mapping and texts as the Type selector. Finally re-resolves the second
    ''' account through LoadSecondAccount.
    ''' </summary>
    Private Sub StatusEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StatusEdit.EditValueChanged
        Try
            If StatusEdit.EditValue = 1 Then
                StatusLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143409797))
                StatusLabel.ForeColor = Color.Blue
            ElseIf StatusEdit.EditValue = 2 Then
                StatusLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144168647))
                StatusLabel.ForeColor = Color.Red
            ElseIf StatusEdit.EditValue = 3 Then
                StatusLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143420260))
                StatusLabel.ForeColor = Color.Green
            End If
        Catch ex As Exception
        Finally
            LoadSecondAccount()
        End Try
    End Sub

    ''' <summary>
    ''' Maps the Type value to a lookup on the entry editor form: 1 uses the product search, 2 the
    ''' supplier search and 3 the warehouse search. The id is replaced only when that lookup
    ''' validates and has a value, so an invalid lookup leaves the previous id in place. A zero id
    ''' ends the method here; otherwise the id drives one query for the account's name and reference
    ''' id.
    ''' </summary>
    Private Sub LoadFirstAccount()
        Try
            If TypeEdit.Text = String.Empty Then Return

            If TypeEdit.EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().ProductSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue.ToString().Length > 0 Then firstAccountId = CInt(ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue)
                End If
            ElseIf TypeEdit.EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().SupplierSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue.ToString().Length > 0 Then firstAccountId = CInt(ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue)
                End If
            ElseIf TypeEdit.EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue.ToString().Length > 0 Then firstAccountId = CInt(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue)
                End If
            Else
                Return
            End If
            If firstAccountId = 0 Then Return

            ' One long query over several qualified tables, filtered by the chosen account id.
            sqlText = CallerVerifier.GetString2(-1144294668) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294767) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294840) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294854) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294453) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294468) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294628) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294182) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143420315) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294382) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143420326) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489835) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489905) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489928) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489489) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489517) & firstAccountId.ToString() & CallerVerifier.GetString2(-1144100262)
            Dim accountReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
            ' A read or conversion error on the row clears the name and reference id and shows a
            ' timed alert. The reader is still closed below.
            If accountReader.HasRows Then
                Try
                    accountReader.Read()
                    firstAccountName = CStr(accountReader(CallerVerifier.GetString2(-1144102463)))
                    firstAccountRefId = CInt(accountReader(CallerVerifier.GetString2(-1144354951)))
                Catch ex As Exception
                    firstAccountName = String.Empty
                    firstAccountRefId = 0
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                ' With no matching row, the name and reference id are cleared, which makes
                ' SaveRecord refuse the first document, and the user is warned.
                firstAccountName = String.Empty
                firstAccountRefId = 0
                accountReader.Close()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            accountReader.Close()
            accountReader = Nothing
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420396) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors LoadFirstAccount, driven by StatusEdit and filling the second account fields. The
    ''' same value-to-lookup mapping and query apply.
    ''' </summary>
    Private Sub LoadSecondAccount()
        Try
            If StatusEdit.Text = String.Empty Then Return

            If StatusEdit.EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().ProductSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue.ToString().Length > 0 Then secondAccountId = CInt(ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue)
                End If
            ElseIf StatusEdit.EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().SupplierSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue.ToString().Length > 0 Then secondAccountId = CInt(ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue)
                End If
            ElseIf StatusEdit.EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue.ToString().Length > 0 Then secondAccountId = CInt(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue)
                End If
            Else
                Return
            End If
            If secondAccountId = 0 Then Return

            sqlText = CallerVerifier.GetString2(-1144294668) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294767) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294840) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294854) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294453) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294468) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294628) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294182) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143420315) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294382) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143420326) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489835) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489905) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489928) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489489) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489517) & secondAccountId.ToString() & CallerVerifier.GetString2(-1144100262)
            Dim accountReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
            If accountReader.HasRows Then
                Try
                    accountReader.Read()
                    secondAccountName = CStr(accountReader(CallerVerifier.GetString2(-1144102463)))
                    secondAccountRefId = Convert.ToInt32(accountReader(CallerVerifier.GetString2(-1144354951)))
                Catch ex As Exception
                    secondAccountName = String.Empty
                    secondAccountRefId = 0
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                secondAccountName = String.Empty
                secondAccountRefId = 0
                accountReader.Close()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            accountReader.Close()
            accountReader = Nothing
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143419965) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A zero amount shows in red, since SaveRecord writes lines only for positive amounts. Every
    ''' change also recomputes the total.
    ''' </summary>
    Private Sub FirstRowAmountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstRowAmountEdit.EditValueChanged
        If FirstRowAmountEdit.EditValue = 0 Then FirstRowAmountEdit.ForeColor = Color.Red Else FirstRowAmountEdit.ForeColor = Color.Black
        UpdateTotal()
    End Sub

    Private Sub SecondRowAmountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondRowAmountEdit.EditValueChanged
        If SecondRowAmountEdit.EditValue = 0 Then SecondRowAmountEdit.ForeColor = Color.Red Else SecondRowAmountEdit.ForeColor = Color.Black
        UpdateTotal()
    End Sub

    Private Sub ThirdRowAmountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdRowAmountEdit.EditValueChanged
        If ThirdRowAmountEdit.EditValue = 0 Then ThirdRowAmountEdit.ForeColor = Color.Red Else ThirdRowAmountEdit.ForeColor = Color.Black
        UpdateTotal()
    End Sub

    ''' <summary>
    ''' Sums the three amounts after NormalizeDecimalComma, so 10, 2.5 and 0 give 12.5. If any value
    ''' cannot be converted, the exception is swallowed and the total keeps its previous value.
    ''' </summary>
    Private Sub UpdateTotal()
        Try
            TotalEdit.EditValue = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(FirstRowAmountEdit.EditValue))) + Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(SecondRowAmountEdit.EditValue))) + Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(ThirdRowAmountEdit.EditValue)))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first column of the popup grid each time it opens.
    ''' </summary>
    Private Sub BranchLookUpEdit_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles BranchLookUpEdit.Popup
        BranchLookUpEdit.Properties.View.Columns(0).Visible = False
    End Sub

    Private Sub AccountLookUpEdit_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles AccountLookUpEdit.Popup
        AccountLookUpEdit.Properties.View.Columns(0).Visible = False
    End Sub

    ''' <summary>
    ''' Selecting all the text on click lets a typed amount replace the old one.
    ''' </summary>
    Private Sub FirstRowAmountEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FirstRowAmountEdit.Click
        FirstRowAmountEdit.SelectAll()
    End Sub

    Private Sub SecondRowAmountEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SecondRowAmountEdit.Click
        SecondRowAmountEdit.SelectAll()
    End Sub

    Private Sub ThirdRowAmountEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdRowAmountEdit.Click
        ThirdRowAmountEdit.SelectAll()
    End Sub
End Class
