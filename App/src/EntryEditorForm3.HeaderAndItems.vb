' Builds this form's caption and fills four parallel item slots from lookup selections.
' BuildHeader chooses the caption from DisplayMode and Mode, can append a suffix when
' ActiveCheckEdit is checked, and hands off to SyncLineEdits on every path. LoadFirstItem,
' LoadSecondItem, LoadThirdItem and LoadFourthItem work the same way, each driven by its own
' selector editor. The selector value 1, 2 or 3 picks whether ProductSearch, SupplierSearch or
' WarehouseSearch supplies an id, and which control's Tag seeds a companion number. Each loader
' then runs the same query for that id and stores a name, the number and a level, and the level
' picks a label. The loaders share the Query field and the three lookups, but each rebuilds Query
' before use and writes only its own slot fields.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Mode is consulted only when DisplayMode is 0. Mode 2 and any Mode other than 1 or 3 share
    ''' one caption key, and DisplayMode 1 uses that key too. DisplayMode 2 reuses the Mode 1 key.
    ''' For any other DisplayMode, Caption keeps its current text, and the suffix step still applies
    ''' to that text.
    ''' </summary>
    Private Sub BuildHeader()
        ' The bare Catch swallows any error in choosing the caption, and the Finally still runs.
        Try
            If DisplayMode = 0 Then
                If Mode = 1 Then
                    Caption = CallerVerifier.GetString2(-1144232732)

                ElseIf Mode = 2 Then
                    Caption = CallerVerifier.GetString2(-1144232197)

                ElseIf Mode = 3 Then
                    Caption = CallerVerifier.GetString2(-1144232832)
                Else
                    ' Fallback for Mode values outside 1 to 3, for example 0 or 4, which get the
                    ' same caption key as Mode 2.
                    Caption = CallerVerifier.GetString2(-1144232197)
                End If
            ElseIf DisplayMode = 1 Then
                Caption = CallerVerifier.GetString2(-1144232197)
            ElseIf DisplayMode = 2 Then
                Caption = CallerVerifier.GetString2(-1144232732)
            End If
            ' The suffix is added after the base caption is chosen, so it always trails it. When
            ' DisplayMode matched no branch, it is appended onto whatever Caption already held.
            If ActiveCheckEdit.Checked Then Caption = Caption + CallerVerifier.GetString2(-1143027923)
        Catch
        Finally
            ' Runs on every exit from the Try, including after an exception, so the line editors
            ' are synced however caption selection ended.
            SyncLineEdits()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the first slot (FirstItemId, FirstName, FirstTag, FirstLevel, FirstLabel), using
    ''' AccountEdit as the selector. Nothing happens while AccountEdit shows no text.
    ''' </summary>
    Private Sub LoadFirstItem()
        Try
            If AccountEdit().Text = String.Empty Then Exit Sub
            ' FirstTag is cleared first, so only a Tag taken during this call can block the
            ' database value at the read below.
            FirstTag = 0
            ' AccountEdit's EditValue is compared with plain numbers. Value 1 routes to
            ' ProductSearch, 2 to SupplierSearch and 3 to WarehouseSearch.
            If AccountEdit().EditValue = 1 Then
                ' An id is taken only when GridHelper accepts the lookup and its EditValue has
                ' non-empty text. If EditValue is Nothing, ToString throws, and the outer Catch
                ' reports it.
                If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                    If (ProductSearch.EditValue).ToString.Length > 0 Then
                        FirstItemId = ProductSearch.EditValue
                        ' A non-zero Tag here takes priority over the database value at the read
                        ' below. For example, a QuantityTextBox.Tag of 5 leaves FirstTag at 5.
                        FirstTag = QuantityTextBox.Tag
                    End If
                End If
            ElseIf AccountEdit().EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                    If (SupplierSearch.EditValue).ToString.Length > 0 Then
                        FirstItemId = SupplierSearch.EditValue
                        FirstTag = ContactEdit().Tag
                    End If
                End If
            ElseIf AccountEdit().EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                    If (WarehouseSearch.EditValue).ToString.Length > 0 Then
                        FirstItemId = WarehouseSearch.EditValue
                        FirstTag = DiscountEdit().Tag
                    End If
                End If
            Else
                ' Any other selector value, such as 0 or 4, leaves without querying and without
                ' touching the slot.
                Exit Sub
            End If
            ' An id of 0 means no item was chosen, so no query is sent.
            If FirstItemId = 0 Then Exit Sub
            ' The statement joins fixed fragments from CallerVerifier.GetString2 with names built
            ' by DataAccess.BuildQualifiedPath from pairs of keys. It appends the id as text and
            ' ends with a closing fragment. All four loaders build this identical expression, and
            ' only the id differs.
            Query = CallerVerifier.GetString2(-1144294668) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144294767) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294840) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294854) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294453) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294468) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294569) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294628) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294182) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420315) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294382) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420326) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489835) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489905) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489928) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489489) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489517) + FirstItemId.ToString + CallerVerifier.GetString2(-1144100262)
            ' The reader comes from DataAccess.ExecuteQueryReader on the shared connection string.
            ' Every path below that reaches the end of the method closes it explicitly.
            Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
            ' Only the first row is read, so if the query matched several rows, the rest are
            ' ignored.
            If dr.HasRows Then
                dr.Read()
                ' A failure converting any column shows a translated timed alert for 10000 ms.
                ' Execution then carries on to close the reader and pick a label. Fields assigned
                ' before the failing column keep their new values, and later ones keep their old
                ' ones.
                Try
                    FirstName = dr(CallerVerifier.GetString2(-1144102463))
                    ' The database value is used only when no Tag was supplied. A Tag of 0 gives
                    ' way to the column, while a Tag of 5 keeps 5.
                    If FirstTag = 0 Then FirstTag = dr(CallerVerifier.GetString2(-1144354951))
                    ' The level read here decides which label is chosen after the reader closes.
                    FirstLevel = dr(CallerVerifier.GetString2(-1144293758))
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                ' With no matching row, the name, number and level are reset to empty and zero.
                FirstName = String.Empty
                FirstTag = 0
                FirstLevel = 0
                ' The reader is closed before the modal warning, so it is not held open while the
                ' message waits for the user.
                dr.Close()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Leaving here skips label selection, so FirstLabel keeps its previous text.
                Exit Sub
            End If
            ' The reader is closed here on the path where a row was found.
            dr.Close()
            dr = Nothing
            ' Only levels 1, 2 and 3 map to labels. Any other level, such as 0, leaves FirstLabel
            ' unchanged.
            If FirstLevel = 1 Then
                FirstLabel = CallerVerifier.GetString2(-1144125052)
            ElseIf FirstLevel = 2 Then
                FirstLabel = CallerVerifier.GetString2(-1144293521)
            ElseIf FirstLevel = 3 Then
                FirstLabel = CallerVerifier.GetString2(-1144293512)
            End If
        Catch ex As Exception
            ' The outer handler shows a fixed prefix followed by the exception message for 10000
            ' ms. Each loader uses a different prefix key here.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143426148) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the second slot the same way as LoadFirstItem, with RemarksEdit as the selector and
    ''' SecondItemId, SecondName, SecondLevel and SecondLabel as targets. RateIndex plays the role
    ''' FirstTag plays there.
    ''' </summary>
    Private Sub LoadSecondItem()
        Try
            If RemarksEdit().Text = String.Empty Then Exit Sub
            ' RateIndex is reset so that only a Tag captured in this call can block the database
            ' value.
            RateIndex = 0
            ' Selector values 1, 2 and 3 map to the same three lookups and Tag sources as in
            ' LoadFirstItem.
            If RemarksEdit().EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                    If (ProductSearch.EditValue).ToString.Length > 0 Then
                        SecondItemId = ProductSearch.EditValue
                        RateIndex = QuantityTextBox.Tag
                    End If
                End If
            ElseIf RemarksEdit().EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                    If (SupplierSearch.EditValue).ToString.Length > 0 Then
                        SecondItemId = SupplierSearch.EditValue
                        RateIndex = ContactEdit().Tag
                    End If
                End If
            ElseIf RemarksEdit().EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                    If (WarehouseSearch.EditValue).ToString.Length > 0 Then
                        SecondItemId = WarehouseSearch.EditValue
                        RateIndex = DiscountEdit().Tag
                    End If
                End If
            Else
                ' Other selector values leave the slot untouched and send no query.
                Exit Sub
            End If
            ' A zero SecondItemId skips the query entirely.
            If SecondItemId = 0 Then Exit Sub
            ' Same query text as LoadFirstItem, with SecondItemId appended as text.
            Query = CallerVerifier.GetString2(-1144294668) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144294767) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294840) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294854) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294453) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294468) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294569) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294628) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294182) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420315) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294382) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420326) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489835) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489905) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489928) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489489) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489517) + SecondItemId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
            If dr.HasRows Then
                dr.Read()
                Try
                    SecondName = dr(CallerVerifier.GetString2(-1144102463))
                    ' As with FirstTag, a non-zero Tag wins, and only 0 lets the column's value
                    ' through.
                    If RateIndex = 0 Then RateIndex = dr(CallerVerifier.GetString2(-1144354951))
                    SecondLevel = dr(CallerVerifier.GetString2(-1144293758))
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                ' No row found: the slot is cleared, and the reader is closed before the warning
                ' box is shown.
                SecondName = String.Empty
                RateIndex = 0
                SecondLevel = 0
                dr.Close()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            dr.Close()
            dr = Nothing
            ' Levels outside 1 to 3 leave SecondLabel as it was.
            If SecondLevel = 1 Then
                SecondLabel = CallerVerifier.GetString2(-1144125052)
            ElseIf SecondLevel = 2 Then
                SecondLabel = CallerVerifier.GetString2(-1144293521)
            ElseIf SecondLevel = 3 Then
                SecondLabel = CallerVerifier.GetString2(-1144293512)
            End If
        Catch ex As Exception
            ' Uses its own prefix key, different from the other loaders, before the exception
            ' text.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143426186) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the third slot with SupplierContactEdit as the selector and ThirdItemId, ThirdName,
    ''' ThirdLevel and ThirdLabel as targets. HeaderCount takes the Tag-or-database number here.
    ''' </summary>
    Private Sub LoadThirdItem()
        Try
            If SupplierContactEdit().Text = String.Empty Then Exit Sub
            ' HeaderCount is cleared so that a stale value cannot suppress the database value read
            ' below.
            HeaderCount = 0
            ' Selector values 1, 2 and 3 use ProductSearch with QuantityTextBox, SupplierSearch
            ' with ContactEdit, and WarehouseSearch with DiscountEdit, matching the other loaders.
            If SupplierContactEdit().EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                    If (ProductSearch.EditValue).ToString.Length > 0 Then
                        ThirdItemId = ProductSearch.EditValue
                        HeaderCount = QuantityTextBox.Tag
                    End If
                End If
            ElseIf SupplierContactEdit().EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                    If (SupplierSearch.EditValue).ToString.Length > 0 Then
                        ThirdItemId = SupplierSearch.EditValue
                        HeaderCount = ContactEdit().Tag
                    End If
                End If
            ElseIf SupplierContactEdit().EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                    If (WarehouseSearch.EditValue).ToString.Length > 0 Then
                        ThirdItemId = WarehouseSearch.EditValue
                        HeaderCount = DiscountEdit().Tag
                    End If
                End If
            Else
                Exit Sub
            End If
            ' No query is sent for a zero ThirdItemId.
            If ThirdItemId = 0 Then Exit Sub
            ' Identical query construction, with ThirdItemId as the appended id.
            Query = CallerVerifier.GetString2(-1144294668) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144294767) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294840) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294854) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294453) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294468) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294569) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294628) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294182) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420315) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294382) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420326) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489835) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489905) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489928) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489489) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489517) + ThirdItemId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
            If dr.HasRows Then
                dr.Read()
                Try
                    ThirdName = dr(CallerVerifier.GetString2(-1144102463))
                    ' HeaderCount comes from the column only when every chosen Tag left it at 0.
                    If HeaderCount = 0 Then HeaderCount = dr(CallerVerifier.GetString2(-1144354951))
                    ThirdLevel = dr(CallerVerifier.GetString2(-1144293758))
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                ' With no row, the third slot is reset and the reader closed before the warning,
                ' then the method exits without choosing a label.
                ThirdName = String.Empty
                HeaderCount = 0
                ThirdLevel = 0
                dr.Close()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            dr.Close()
            dr = Nothing
            ' ThirdLabel changes only for levels 1, 2 and 3.
            If ThirdLevel = 1 Then
                ThirdLabel = CallerVerifier.GetString2(-1144125052)
            ElseIf ThirdLevel = 2 Then
                ThirdLabel = CallerVerifier.GetString2(-1144293521)
            ElseIf ThirdLevel = 3 Then
                ThirdLabel = CallerVerifier.GetString2(-1144293512)
            End If
        Catch ex As Exception
            ' Reports unexpected errors with this loader's own prefix key plus the exception
            ' message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420396) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the fourth slot with SupplierEdit as the selector and FourthItemId, FourthTag,
    ''' FourthName, FourthLevel and FourthLabel as targets, in the same order as the other loaders.
    ''' </summary>
    Private Sub LoadFourthItem()
        Try
            If SupplierEdit().Text = String.Empty Then Exit Sub
            ' FourthTag is reset so that only a Tag from this call overrides the database value.
            FourthTag = 0
            ' Values 1, 2 and 3 pick the lookup and Tag source as in the other loaders, and any
            ' other value exits.
            If SupplierEdit().EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                    If (ProductSearch.EditValue).ToString.Length > 0 Then
                        FourthItemId = ProductSearch.EditValue
                        FourthTag = QuantityTextBox.Tag
                    End If
                End If
            ElseIf SupplierEdit().EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                    If (SupplierSearch.EditValue).ToString.Length > 0 Then
                        FourthItemId = SupplierSearch.EditValue
                        FourthTag = ContactEdit().Tag
                    End If
                End If
            ElseIf SupplierEdit().EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                    If (WarehouseSearch.EditValue).ToString.Length > 0 Then
                        FourthItemId = WarehouseSearch.EditValue
                        FourthTag = DiscountEdit().Tag
                    End If
                End If
            Else
                Exit Sub
            End If
            ' A zero FourthItemId stops before building the query.
            If FourthItemId = 0 Then Exit Sub
            ' Same query text as the other loaders, ending with FourthItemId.
            Query = CallerVerifier.GetString2(-1144294668) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144294767) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294840) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294854) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294453) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294468) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294569) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294628) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294182) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420315) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144294382) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420326) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489835) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489905) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489928) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489489) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144489517) + FourthItemId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
            If dr.HasRows Then
                dr.Read()
                Try
                    FourthName = dr(CallerVerifier.GetString2(-1144102463))
                    ' Unlike the other loaders, the column goes through Convert.ToInt32. A DBNull
                    ' value throws InvalidCastException, which the inner Catch reports. A numeric
                    ' string such as "12" parses to 12. A double such as 2.5 rounds to the nearest
                    ' even integer, giving 2.
                    If FourthTag = 0 Then FourthTag = Convert.ToInt32(dr(CallerVerifier.GetString2(-1144354951)))
                    FourthLevel = dr(CallerVerifier.GetString2(-1144293758))
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                ' With no row, the fourth slot is cleared and the reader closed before the warning
                ' is shown.
                FourthName = String.Empty
                FourthTag = 0
                FourthLevel = 0
                dr.Close()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            dr.Close()
            dr = Nothing
            ' Levels other than 1, 2 and 3 leave FourthLabel unchanged.
            If FourthLevel = 1 Then
                FourthLabel = CallerVerifier.GetString2(-1144125052)
            ElseIf FourthLevel = 2 Then
                FourthLabel = CallerVerifier.GetString2(-1144293521)
            ElseIf FourthLevel = 3 Then
                FourthLabel = CallerVerifier.GetString2(-1144293512)
            End If
        Catch ex As Exception
            ' This loader's own prefix key, followed by the exception message, is shown for 10000
            ' ms.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143419965) + ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
