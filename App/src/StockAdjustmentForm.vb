' Lets the user set one grid row's UnitOut or UnitBooked cell to a percentage of a base amount.
' The percentage starts as that column's total over the other rows. On load, the row's
' BOOKING_ROOMS record is read through either the SqlClient or the OleDb data layer, giving the
' base amount and a status that decides the sign of the result. Editing the percent or base
' fields, or switching the direction toggle, recomputes the result through UpdateResult. Apply
' writes the result back into the caller's grid view at the stored row handle and asks a
' registered form to recalculate.
Imports DevExpress.XtraEditors

Public NotInheritable Class StockAdjustmentForm
    Dim NumBooking As Decimal = 0
    Dim SQL As String
    Dim grd As DevExpress.XtraGrid.GridControl
    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView
    Dim _SelectedIDlist As List(Of Integer) = New List(Of Integer)
    Dim _row As Integer
    Dim _CurrentRoomID As Integer
    Dim _BookStatus As Byte
    Dim _CurrentUnitbooked As Decimal
    Dim _CurrentUnitOut As Decimal
    Dim GuestName As String
    Dim IDcamera As Integer

    ''' <summary>
    ''' Keeps the caller's view and row handle, because every later read and write targets that row
    ''' of that view. The selected ID list is used only for the count in the group caption.
    ''' </summary>
    Sub New(ByVal _gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal SelectedIDlist As List(Of Integer), ByVal _row As Integer)

        InitializeComponent()
        _SelectedIDlist = SelectedIDlist
        Me._row = _row
        gv = _gv
        grd = gv.GridControl

    End Sub

    Private Sub StockAdjustmentForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            If Not MainMenuHelper.IsFeatureAllowed(6, "PaymentType") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("NOT_AUTHORIZED_OPERATION") & 6 & " - " & AppHelper.AppInfo, TranslationModule.Translate("NOT_AUTHORIZED"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            _CurrentRoomID = gv.GetRowCellValue(_row, "RoomID")
            CurrentValueLabel.Text = gv.GetRowCellValue(_row, "Camera")

            SQL = "SELECT * FROM BOOKING_ROOMS WHERE (ID = " & _CurrentRoomID.ToString & ")"
            ' Both branches read the same columns; IsDirty only chooses between SqlClient through
            ' DataAccess and OleDb through DataAccess2.
            If DataAccess.IsDirty Then
                Dim Sr As SqlClient.SqlDataReader
                Sr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, SQL, True)

                If Sr.HasRows Then
                    Sr.Read()
                    _BookStatus = Sr.Item("Status")
                    GuestName = Sr.Item("GuestSource")
                    _CurrentUnitbooked = Sr.Item("UnitBooked")
                    _CurrentUnitOut = Sr.Item("UnitOut")
                    ' When the room has neither booked nor out units, the base falls back to what
                    ' ExecuteScalarDecimal returns for the grid row's ReservationID. An unparsable
                    ' ID makes TryParse leave it at 0.
                    If _CurrentUnitbooked = 0 And _CurrentUnitOut = 0 Then
                        Dim ReservationID As Integer
                        Integer.TryParse(Convert.ToString(gv.GetRowCellValue(_row, "ReservationID")), ReservationID)
                        SQL = "SELECT * FROM RESERVATION WHERE (ID = " & ReservationID.ToString & ")"
                        _CurrentUnitbooked = DataAccess2.ExecuteScalarDecimal(SQL)
                    End If
                End If
                Sr.Close()
                Sr = Nothing
            Else
                Dim rdr As OleDb.OleDbDataReader
                rdr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, SQL, True)

                If rdr.HasRows Then
                    rdr.Read()
                    _BookStatus = rdr.Item("Status")
                    GuestName = rdr.Item("GuestSource")
                    _CurrentUnitbooked = rdr.Item("UnitBooked")
                    _CurrentUnitOut = rdr.Item("UnitOut")
                    If _CurrentUnitbooked = 0 And _CurrentUnitOut = 0 Then
                        Dim ReservationID As Integer
                        Integer.TryParse(Convert.ToString(gv.GetRowCellValue(_row, "ReservationID")), ReservationID)
                        SQL = "SELECT * FROM RESERVATION WHERE (ID = " & ReservationID.ToString & ")"
                        _CurrentUnitbooked = DataAccess2.ExecuteScalarDecimal(SQL)
                    End If
                End If
                rdr.Close()
                rdr = Nothing
            End If

            ' Status 1 or 5 shows the warning, and in ApplyButton_Click it makes the written value
            ' negative.
            If _BookStatus = 1 Or _BookStatus = 5 Then
                WarningLabel.Visible = True
            End If

            BaseAmountEdit.EditValue = _CurrentUnitbooked
            MiddleGroup.Text = "Totale (" & _SelectedIDlist.Count.ToString & ")"
            ' The starting percent is the column total minus this row's own value, which is the
            ' sum over the other rows. For example, with rows of 10, 15 and 5 where this row is 5,
            ' it starts at 25.
            PercentEdit.EditValue = GridHelper.SumGridColumnRounded(gv, "UnitOut", String.Empty, String.Empty, True)
            PercentEdit.EditValue -= gv.GetRowCellValue(_row, "UnitOut")
            UpdateResult()

        Catch ex As Exception
            ' Any failure, such as a null database field that cannot convert, shows the message
            ' for 10 seconds and keeps whatever fields were already set.
            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not loading failed, so captions are translated in every case.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click

        Try
            gv.FocusedRowHandle = _row
            ' The sign flips only for status 1 or 5; for example, a result of 12.5 is written as
            ' -12.5.
            Dim u As Decimal = ResultEdit.EditValue
            Dim IsOut As Boolean = _BookStatus = 1 Or _BookStatus = 5
            If IsOut Then u = u * -1
            ' With the toggle off, the value goes to UnitOut, and with it on, to UnitBooked. This
            ' matches the column that DirectionToggle_EditValueChanged summed.
            gv.SetRowCellValue(_row, IIf(DirectionToggle.EditValue = False, "UnitOut", "UnitBooked"), u)

            ' The MainForm2 slot is used only when the RecordEditForm5 slot is absent. With neither, only the grid cell
            ' changes.
            If Not ServiceRegistry.GetRecordEditForm5() Is Nothing Then
                ServiceRegistry.GetRecordEditForm5().CalculateTotals()
            Else
                If Not ServiceRegistry.GetMainForm2() Is Nothing Then ServiceRegistry.GetMainForm2().RecalculateRow(_row)
            End If

            GridHelper.ShowErrorAlert(TranslationModule.Translate("CHANGES_SAVED"), 5000)
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub UpdateResult()

        Try
            ' For example, percent 25 and base 40 give 10. A failed conversion is swallowed and
            ' leaves the previous result.
            ResultEdit.EditValue = PercentEdit.EditValue * BaseAmountEdit.EditValue / 100
        Catch

        End Try
    End Sub

    Private Sub DirectionToggle_EditValueChanged(sender As Object, e As EventArgs) Handles DirectionToggle.EditValueChanged

        Try
            ' Setting PercentEdit runs PercentEdit_EditValueChanged, so the result is recomputed
            ' after each of the two assignments. Only the second assignment excludes the current
            ' row's value.
            If DirectionToggle.EditValue = False Then
                PercentEdit.EditValue = GridHelper.SumGridColumnRounded(gv, "UnitOut", String.Empty, String.Empty, True)
                PercentEdit.EditValue -= gv.GetRowCellValue(_row, "UnitOut")
            Else
                PercentEdit.EditValue = GridHelper.SumGridColumnRounded(gv, "UnitBooked", String.Empty, String.Empty, True)
                PercentEdit.EditValue -= gv.GetRowCellValue(_row, "UnitBooked")
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Keeps ResultEdit in step whenever the base changes, including when Load assigns it.
    ''' </summary>
    Private Sub BaseAmountEdit_EditValueChanged(sender As Object, e As EventArgs) Handles BaseAmountEdit.EditValueChanged

        UpdateResult()

    End Sub

    Private Sub PercentEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PercentEdit.EditValueChanged

        UpdateResult()

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click

        Me.Close()

    End Sub

End Class
