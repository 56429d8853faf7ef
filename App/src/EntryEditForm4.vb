' Lets the user pick one category from a panel of check buttons and enter an amount, then writes
' both either into the first row of a supplied DataTable or into the shared
' ProcessingState.Current item fields. The constructor only stores settings. Load fills the panel
' from a database reader, preselects the starting category and computes the running totals. Every
' edit of the amount box recomputes a "current" value and its difference from a reference amount,
' and sends both to the pole display when one is in use. Save copies the choice out and closes the
' form.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors


Public NotInheritable Class EntryEditForm4
    ''' <summary>
    ''' Button size and row count, passed unchanged to AddCheckButton for every category button.
    ''' </summary>
    Dim _width, _height, _rows As Integer
    ''' <summary>
    ''' Chooses which fields are read in CalculateTotals and written in Save. Save handles only 1
    ''' and 2, so any other value writes nothing.
    ''' </summary>
    Dim _action_type As Integer
    Dim _img_name, _img_path_small, _img_path_big As String
    Dim _for_model As Boolean
    Dim _table_name As String
    Dim _cat_id As Integer
    Dim _QtyAddStr As String
    Dim _start_cat_id As Integer
    Dim _window_title As String
    Dim _caption As String
    ''' <summary>
    ''' When this is set and _filed_id is non-empty, the form works on _table.Rows(0) instead of
    ''' ProcessingState.Current.
    ''' </summary>
    Dim _table As DataTable
    ''' <summary>
    ''' Column in _table.Rows(0) that receives the selected category id on save.
    ''' </summary>
    Dim _filed_id As String
    ''' <summary>
    ''' Updated only in table mode: its Tag takes the chosen button's Tag, and its Text shows
    ''' _target_text, the category and the amount.
    ''' </summary>
    Dim _target_button As SimpleButton
    Dim _target_text As String

    ''' <summary>
    ''' Does no data work here. Loading waits for the Load event, so all fields are set before
    ''' Fill_Item_Master_Group and CalculateTotals read them.
    ''' </summary>
    Public Sub New(buttonWidth As Integer, buttonHeight As Integer, buttonRows As Integer, forModel As Boolean, imgName As String, imgPathSmall As String, imgPathBig As String, title As String, Optional tableName As String = "", Optional caption As String = "", Optional actionType As Integer = 0, Optional startCatId As Integer = 0, Optional qtyAddStr As String = "", Optional table As DataTable = Nothing, Optional fieldId As String = "", Optional targetButton As SimpleButton = Nothing, Optional targetText As String = Nothing)
        InitializeComponent()
        _table = table
        _filed_id = fieldId
        _target_button = targetButton
        _target_text = targetText
        Me.Text = title
        _window_title = title
        _table_name = tableName
        CaptionLabel.Text = caption
        _caption = caption
        _action_type = actionType
        _width = buttonWidth
        _height = buttonHeight
        _rows = buttonRows
        _for_model = forModel
        _img_name = imgName
        _img_path_small = imgPathSmall
        _img_path_big = imgPathBig
        _QtyAddStr = qtyAddStr
        _start_cat_id = startCatId
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets CurrentEdit to the typed amount plus the existing quantity (action 1) or price (other
    ''' actions), then DifferenceEdit to AmountEdit minus that. Example: reference 100, existing
    ''' quantity 30, typed 20 gives current 50 and difference 50. An unparsable entry is swallowed
    ''' and leaves the previous values.
    ''' </summary>
    Private Sub CalculateTotals()
        Try
            Dim db_qty2 As Decimal
            If TitleEdit.Text.Length = 0 Then
                db_qty2 = 0
            Else
                db_qty2 = Convert.ToDecimal(TitleEdit.Text)
            End If

            ' Takes the existing value from _table.Rows(0) in table mode, otherwise from
            ' ProcessingState.Current.
            If _table IsNot Nothing And _filed_id.Length > 0 Then
                If _action_type = 1 Then
                    CurrentEdit.EditValue = db_qty2 + _table.Rows(0).Item("PO_QTY")
                Else
                    CurrentEdit.EditValue = _table.Rows(0).Item("PO_PRICE") + db_qty2
                End If
            Else
                If _action_type = 1 Then
                    CurrentEdit.EditValue = db_qty2 + ProcessingState.Current.ItemsQty
                Else
                    CurrentEdit.EditValue = ProcessingState.Current.ItemsPrice + db_qty2
                End If
            End If
            DifferenceEdit.EditValue = AmountEdit.EditValue - CurrentEdit.EditValue

        Catch

        Finally
            ' Runs in Finally, so the display is refreshed even when the calculation above failed.
            Dim value As String = TranslationModule.Translate("Core.PO_QTY") & ": " & Math.Round(AmountEdit.EditValue, 2).ToString
            Dim value_price As String = TranslationModule.Translate("Core.PO_PRICE") & ": " & Math.Round(DifferenceEdit.EditValue, 2)

            If ServiceRegistry.GetMainForm2().UsePoleDisplay Then
                ServiceRegistry.GetMainForm2().WriteTwoLines(value, value_price)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: AmountEdit is set before any prefilled text triggers CalculateTotals. The
    ''' buttons must exist before the starting tag can be checked. Finally recalculates and
    ''' translates even after an error message.
    ''' </summary>
    Private Sub EntryEditForm4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If _table IsNot Nothing And _filed_id.Length > 0 Then

                ' In table mode, the reference amount comes from the row's txt_before_qty column.
                AmountEdit.EditValue = _table.Rows(0).Item("txt_before_qty")

            Else
                AmountEdit.EditValue = ProcessingState.Current.ItemsBalance
            End If

            If _QtyAddStr.Length > 0 Then
                TitleEdit.Text = _QtyAddStr
            End If

            ' Seeds _cat_id so that a save without a new click writes the starting category id.
            _cat_id = _start_cat_id
            Fill_Item_Master_Group()
            ProcessingState.SetCheckedByTag(ItemsPanel, True, CStr(_start_cat_id))

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("MAIZE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            CalculateTotals()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same loop on a SQL Server reader in local mode and an OleDb reader otherwise. Each
    ''' row adds one check button from column 1 and name_utf8 that calls SetChecked on change.
    ''' Errors are shown and leave the panel partly filled.
    ''' </summary>
    Private Sub Fill_Item_Master_Group()
        Try
            If DataAccess.IsLocalMode Then
                Dim dr As SqlClient.SqlDataReader
                dr = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, _table_name, True)
                If dr.HasRows = True Then
                    While dr.Read
                        ProcessingState.AddCheckButton(ItemsPanel, dr(1), dr("name_utf8"), _width, _height, _rows, AddressOf SetChecked, _for_model, _img_name, _img_path_small, _img_path_big, String.Empty, 7, Nothing)
                    End While
                End If
                dr.Close()
                dr = Nothing
            Else
                Dim dr As OleDbDataReader
                dr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, _table_name, True)
                If dr.HasRows = True Then
                    While dr.Read
                        ProcessingState.AddCheckButton(ItemsPanel, dr(1), dr("name_utf8"), _width, _height, _rows, AddressOf SetChecked, _for_model, _img_name, _img_path_small, _img_path_big, String.Empty, 7, Nothing)
                    End While
                End If
                dr.Close()
                dr = Nothing
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("MAIZE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only when a button becomes checked. It stores its Tag as the category id and calls
    ''' SetCheckedExcept with False for the rest of ItemsPanel. For action 1 it also copies the
    ''' caption to the main form's ItemGroupButton.
    ''' </summary>
    Private Sub SetChecked(sender As Object, e As EventArgs)
        Try
            Dim btn As DevExpress.XtraEditors.CheckButton = CType(sender, DevExpress.XtraEditors.CheckButton)
            If btn.Checked = True Then
                _cat_id = CInt(btn.Tag)
                ProcessingState.SetCheckedExcept(ItemsPanel, False, btn)
                If _action_type = 1 Then
                    ServiceRegistry.GetMainForm2().ItemGroupButton.Text = btn.Text
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Requires a checked button and a decimal amount, where empty counts as 0. Exit Sub still runs
    ''' the outer Finally, so the form closes after either warning too.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            Dim _check As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(ItemsPanel)
            If _check Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("vallelio="), TranslationModule.Translate("MAIZE"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim db_qty As Decimal

            Try
                If TitleEdit.Text.Length = 0 Then
                    db_qty = 0
                Else
                    db_qty = Convert.ToDecimal(TitleEdit.Text)
                End If
            Catch
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("yoyomaize===>>") & TitleEdit.Text, TranslationModule.Translate("MAIZE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' Action 1 writes the amount to PO_PRICE and action 2 to PO_QTY, with the category id
            ' in _filed_id. The edits are bracketed by BeginEdit/EndEdit on the row.
            If _table IsNot Nothing And _filed_id.Length > 0 Then
                _target_button.Tag = _check.Tag
                _target_button.Text = _target_text & " / " & _check.Text & ">>> " & Format(db_qty, "n2")
                _table.Rows(0).BeginEdit()
                Select Case _action_type
                    Case 1
                        _table.Rows(0).Item(_filed_id) = _cat_id
                        _table.Rows(0).Item("PO_PRICE") = db_qty
                    Case 2
                        _table.Rows(0).Item(_filed_id) = _cat_id
                        _table.Rows(0).Item("PO_QTY") = db_qty

                End Select
                _table.Rows(0).EndEdit()
            Else
                ' Without a table, action 1 sets the group id and price, and action 2 the other id
                ' and quantity. After either, the main form refreshes its item information.
                Select Case _action_type
                    Case 1
                        ProcessingState.Current.ItemsGroupId = _cat_id
                        ProcessingState.Current.ItemsPrice = db_qty
                        ServiceRegistry.GetMainForm2().RefreshItemInformation()
                    Case 2
                        ProcessingState.Current.ItemsOtherId = _cat_id
                        ProcessingState.Current.ItemsQty = db_qty
                        ServiceRegistry.GetMainForm2().RefreshItemInformation()
                End Select
            End If

        Catch

        Finally

            ' Closes on every path, including a swallowed exception.
            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Opens a NumberEntryForm bound to TitleEdit, seeded with its current value or 0 when empty.
    ''' It does this only when ActivateOwnedForm reports that no owned form with that caption was
    ''' brought forward.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "&عرض الباركود") Then
                Dim frmAdd As New NumberEntryForm(_window_title, 0, String.Empty, _caption, 0, TitleEdit, If(TitleEdit.Text.Length = 0, 0D, CDec(TitleEdit.EditValue)), Nothing, False, False)
                Me.AddOwnedForm(frmAdd)
                frmAdd.Show()
            End If
        Catch

        End Try
    End Sub

    Private Sub TitleEdit_EditValueChanged(sender As Object, e As EventArgs) Handles TitleEdit.EditValueChanged
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Copies the difference into the amount box. The EditValueChanged handler then recalculates,
    ''' so with reference 100 and existing 30 the difference of 70 becomes the amount and the
    ''' difference drops to 0.
    ''' </summary>
    Private Sub CopyButton_Click(sender As Object, e As EventArgs) Handles CopyButton.Click
        TitleEdit.Text = DifferenceEdit.Text
    End Sub

End Class
