' A form that loads a grid of rows for a date range and a set of checked combo values, then
' adjusts each row with figures from a second query. On load it seeds the start and end date
' editors, either from editors the caller passes in or from database defaults, and fills the
' checked combo box. The load button builds the main query from the two dates and the combo's
' value, fills a table keyed on an id column, and merges a second table into it by that key. The
' query builders and the default-date methods all write their SQL into the shared
' DataAccess.ControlTypeName before using it, so each call overwrites whatever text an earlier
' call left there.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Public NotInheritable Class DateRangeFilterForm
    ''' <summary>
    ''' Date editors handed in by the caller; they are only read once, in the Load handler, to seed
    ''' this form's own date editors.
    ''' </summary>
    Dim _TarihBasEditArg As DateEdit
    Dim _TarihBitEditArg As DateEdit
    ''' <summary>
    ''' Both editors are optional; when one is Nothing, Load computes that date from the database
    ''' instead.
    ''' </summary>
    Public Sub New(Optional ByVal TarihBasEdit As DateEdit = Nothing, Optional ByVal TarihBitEdit As DateEdit = Nothing)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _TarihBasEditArg = TarihBasEdit
        _TarihBitEditArg = TarihBitEdit
    End Sub

    ''' <summary>
    ''' Saves the window bounds on close so that RestoreFormBounds in the Load handler can put the
    ''' form back where it was.
    ''' </summary>
    Private Sub FrmModern_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub FrmModern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(114, "5D9HnsBz") = False Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("tMmHopyvgosd-LmY4rcYoC8") & 114 & "8IraD0iS7Wox8WzT-IcMTA==" & AppHelper.AppInfo, TranslationModule.Translate("FH5R0uT6a0z3gXLBrAVvBZ=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1000, 750)
            If _TarihBasEditArg IsNot Nothing Then TarihBitEdit.EditValue = _TarihBasEditArg.EditValue Else SetDefaultEndDate()
            If _TarihBitEditArg IsNot Nothing Then TarihBasEdit.EditValue = _TarihBitEditArg.EditValue Else SetDefaultStartDate()

            Dim varsayilan As String = String.Empty
            ' The default combo filter is read only when the first setting is true and the second
            ' setting is non-empty; its semicolons become commas so the list can sit inside an SQL
            ' IN clause.
            If CBool((DataAccess.SettingsKey.GetValue("9MPKT4IKVpFX6SAR4MnWP89uk0CF8r3v", False)) And (DataAccess.SettingsKey.GetValue("9MPKT4IKVpFysqY/RjaR3b8LaFbCbu0G", String.Empty).ToString.Length > 0)) Then varsayilan = DataAccess.SettingsKey.GetValue("9MPKT4IKVpFysqY/RjaR3b8LaFbCbu0G", String.Empty).ToString.Replace(";"c, ","c)
            ' The Tag carries the query fragment for the combo, with the IN clause added only when
            ' a default list was found, and it is handed straight to the binder on the next line.
            CheckedComboBoxEdit1.Tag = "set Konu=(CASE len(Konu) when 0 then '" & IIf(varsayilan.Length > 0, " and Konu in (" & varsayilan & ")", String.Empty) & "'"
            GridHelper.BindCheckedComboBoxToQuery(CheckedComboBoxEdit1, CType(CheckedComboBoxEdit1.Tag, String), "mnVqf90Xm3U=", "MgK7-9KhD9M=")
            ' The concatenated values returned by this query become the combo's initial edit
            ' value, and RefreshEditValue makes the control show them.
            DataAccess.ControlTypeName = "SELECT * FROM [uretim_emir_istek_lines] --where Disabled<>1"
            CheckedComboBoxEdit1.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "C5nwVVvDmLs=", False)
            CheckedComboBoxEdit1.RefreshEditValue()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so that the form is translated even when an earlier step throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the start date to the later of a fixed fallback date and the scalar the query returns;
    ''' a DBNull result leaves the fallback in place.
    ''' </summary>
    Public Sub SetDefaultStartDate()
        Try
            Dim enkyuktarih As Object = CDate("C8L-srbJSU8Hwvdy0btNY8fn9c8d38Ma")
            DataAccess.ControlTypeName = "K2JTWFB0oxj-AWcel13qIVq7VgbqzT25"
            Dim enkustyuklenecek As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If enkustyuklenecek IsNot DBNull.Value Then
                ' The Objects are compared late-bound, so the scalar must be a value that can be
                ' compared with a Date.
                If enkustyuklenecek > enkyuktarih Then enkyuktarih = enkustyuklenecek
            End If
            If enkustyuklenecek IsNot DBNull.Value Then
                If enkustyuklenecek > enkyuktarih Then enkyuktarih = enkustyuklenecek
            End If

            ' AliceBlue marks a start date that is still the fallback, and Azure one taken from
            ' the database. For example, a DBNull scalar leaves enkyuktarih at the fallback and
            ' gives AliceBlue.
            If enkyuktarih = CDate("C8L-srbJSU8Hwvdy0btNY8fn9c8d38Ma") Then TarihBasEdit.BackColor = Color.AliceBlue Else TarihBasEdit.BackColor = Color.Azure
            TarihBasEdit.EditValue = enkyuktarih
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of SetDefaultStartDate: it keeps the earlier of a fixed fallback and the query's
    ''' scalar, and colours the end editor AliceBlue only when the fallback is kept. Any exception
    ''' is swallowed, so the editor keeps its old value.
    ''' </summary>
    Public Sub SetDefaultEndDate()
        Try
            Dim enazyuktarih As Object = CDate("C8L-srbJSU8hMPFcZoz72t6pQZh7HUaH")
            DataAccess.ControlTypeName = "K2JTWFB0oxj-AWcel13qIVq7VgbqzT25"
            Dim enazustyuklenecek As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If enazustyuklenecek IsNot DBNull.Value Then
                If enazustyuklenecek < enazyuktarih Then enazyuktarih = enazustyuklenecek
            End If
            If enazyuktarih = CDate("C8L-srbJSU8hMPFcZoz72t6pQZh7HUaH") Then TarihBitEdit.BackColor = Color.AliceBlue Else TarihBitEdit.BackColor = Color.Azure
            TarihBitEdit.EditValue = enazyuktarih
        Catch
        End Try
    End Sub

    Private Sub ResetCursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("FH5R0uT6a0z3gXLBrAVvBZ=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Resets both dates to their database defaults and checks every combo item, restoring the
    ''' unfiltered selection.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Call SetDefaultEndDate()
        Call SetDefaultStartDate()

        CheckedComboBoxEdit1.CheckAll()
    End Sub

    ''' <summary>
    ''' Fills a format string with thirteen arguments: the same five qualified paths twice ({0}-{4}
    ''' and {5}-{9}), then the combo's edit value as {10}, the end editor's text as {11} and the
    ''' start editor's text as {12}. The result is both stored in ControlTypeName and returned.
    ''' </summary>
    Public Function BuildMainQuery() As String

        DataAccess.ControlTypeName = String.Format("htOkOocpVHtx2rf-ClYn-vfojC-HsNi2xg2rTR0rFxiFJUVuFClOp2-3ZBO6HHelMC1yrmtBH-le4oBPp6A2H-zzYiAdNClcxKup4f-ULzFO6DpzJUHuAv8ZcdQ8c8TgnFhH8jWduvevCGHuX-Hua-9ht82LoSA==",
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN7k2JTvGvnoM", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN8oN0dyrVdt5", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN7CMjGQAj3mG", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsNxL-GAocN9oS", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN51bbPN5hP8M", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN7k2JTvGvnoM", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN8oN0dyrVdt5", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN7CMjGQAj3mG", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsNxL-GAocN9oS", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN51bbPN5hP8M", ""),
                              CheckedComboBoxEdit1.EditValue,
                              AppHelper.FormatQuotedDate(TarihBitEdit.Text),
                              AppHelper.FormatQuotedDate(TarihBasEdit.Text))
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Uses only the five qualified paths, so this query does not depend on the dates or the combo
    ''' selection.
    ''' </summary>
    Public Function BuildSecondaryQuery() As String
        DataAccess.ControlTypeName = String.Format("htOkOocpVHtx2rf-ClYn-vcABLceNvI-",
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN7k2JTvGvnoM", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN8oN0dyrVdt5", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN7CMjGQAj3mG", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsNxL-GAocN9oS", ""),
                              DataAccess.BuildQualifiedPath("CoCZaR--Y6LEqYKUohpsN51bbPN5hP8M", ""))
        Return DataAccess.ControlTypeName
    End Function


    ''' <summary>
    ''' Looks up columns by name, so it must run after the grid's DataSource is set. A missing
    ''' column throws, and the catch reports it. The three LightGray columns exist only when the
    ''' secondary table had rows; otherwise that part throws after the earlier columns are already
    ''' set.
    ''' </summary>
    Private Sub GridKolonDuzenle()
        Try
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoH9MdB5htJXO").Visible = False
            GridView2.Columns("tMmHopyvgosd-LmY4rU71ORYCVSAn").Width = 210
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKc3x5qS").Width = 40
            GridView2.Columns("tMmHopyvgosd-LmY4roa4ZNEy2kw=").Width = 80
            GridView2.Columns("tMmHopyvgosd-LmY4rd5prmTPcU53").Width = 40
            GridView2.Columns("tMmHopyvgosd-LmY4rcX2qv-1psY=").Width = 50
            GridView2.Columns("tMmHopyvgosd-LmY4rCu4VYHCJFk=").Width = 60
            GridView2.Columns("tMmHopyvgosd-LmY4rrlnNU4aaqo=").Width = 60
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKelMh8=").Width = 50
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKdgT6c=").Width = 60
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKdQ-KA=").Width = 60
            GridView2.Columns("tMmHopyvgosd-LmY4rd4udA0WSIw=").Width = 60
            GridView2.Columns("tMmHopyvgosd-LmY4reyx5Usco2U=").Width = 50
            GridView2.Columns("tMmHopyvgosd-LmY4reyx5Usco2U=").AppearanceCell.BackColor = Color.LightSalmon
            GridView2.Columns("tMmHopyvgosd-LmY4rd4udA0WSIw=").AppearanceCell.BackColor = Color.LightSalmon
            GridView2.Columns("tMmHopyvgosd-LmY4rCu4VYHCJFk=").AppearanceCell.BackColor = Color.LightGreen
            GridView2.Columns("tMmHopyvgosd-LmY4rrlnNU4aaqo=").AppearanceCell.BackColor = Color.LightGreen
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKelMh8=").AppearanceCell.BackColor = Color.LightCoral
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKdgT6c=").AppearanceCell.BackColor = Color.LightCoral
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKdQ-KA=").AppearanceCell.BackColor = Color.LightCoral
            GridHelper.SetColumnNumberFormat(GridView2, "tMmHopyvgosd-LmY4rCu4VYHCJFk=", FormLauncher.ColorSchemeIndex)
            GridHelper.SetColumnNumberFormat(GridView2, "tMmHopyvgosd-LmY4rrlnNU4aaqo=", FormLauncher.ColorSchemeIndex)
            GridHelper.SetColumnNumberFormat(GridView2, "tMmHopyvgosd-LmY4rcYoPKdgT6c=", FormLauncher.ColorSchemeIndex)
            GridHelper.SetColumnNumberFormat(GridView2, "tMmHopyvgosd-LmY4rcYoPKdQ-KA=", FormLauncher.ColorSchemeIndex)
            GridHelper.SetColumnNumberFormat(GridView2, "tMmHopyvgosd-LmY4rd4udA0WSIw=", FormLauncher.ColorSchemeIndex)
            GridHelper.AddFooterSummary(GridView2, "tMmHopyvgosd-LmY4rd4udA0WSIw=", String.Empty, 2)
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKg2MnI=").Width = 50
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKhdLwA=").Width = 60
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKhcywI=").Width = 60
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKg2MnI=").AppearanceCell.BackColor = Color.LightGray
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKhdLwA=").AppearanceCell.BackColor = Color.LightGray
            GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKhcywI=").AppearanceCell.BackColor = Color.LightGray

        Catch ex As Exception
            GridHelper.ShowTimedAlert("C-BNWxkl7dbD4sB80ZZdN9cayq7kH80qVIw271mvNo8=" & ex.Message.ToString, 10000)
        Finally
            ' Column captions are translated in Finally, so this happens even when a column lookup
            ' fails.
            TranslationModule.TranslateGridColumns(GridView2)
        End Try
    End Sub

    ''' <summary>
    ''' Wired to SimpleButton1. The button is disabled while it runs and re-enabled in Finally,
    ''' which also runs on the early Exit Sub path.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim dt As DataTable
        Dim _row, _rowTarget As DataRow
        Dim dtGuncellenecek As DataTable
        Try
            SimpleButton1.Enabled = False
            dt = New DataTable
            dt = DataAccess2.FillDataTable(BuildMainQuery(), "bt4l4vcortwrazPcFO5vbA==")
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                XtraMessageBox.Show("weLgwMFo6zbD4sB80ZZdN9ca8wbg4R1c", "FH5R0uT6a0z3gXLBrAVvBZ==", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The id column becomes the primary key so that Rows.Find can match rows from the
            ' secondary table.
            dt.PrimaryKey = {dt.Columns("tMmHopyvgosd-LmY4rcYoH9MdB5htJXO")}
            ' Adds a boolean flag column that defaults to True. The two SetOrdinal calls need at
            ' least eight columns, or they throw.
            DataAccess.AddBoolColumn(dt, "tMmHopyvgosd-LmY4reyx5Usco2U=", True, -1, False)
            dt.Columns("tMmHopyvgosd-LmY4reyx5Usco2U=").SetOrdinal(6)
            dt.Columns("tMmHopyvgosd-LmY4rd4udA0WSIw=").SetOrdinal(7)
            ' Any row whose quantity column is already 0 starts with its flag cleared.
            For Each row As DataRow In dt.Rows
                If row("tMmHopyvgosd-LmY4rd4udA0WSIw=") = 0 Then
                    row.BeginEdit()
                    row("tMmHopyvgosd-LmY4reyx5Usco2U=") = False
                    row.EndEdit()
                End If
            Next
            dtGuncellenecek = New DataTable
            dtGuncellenecek = DataAccess2.FillDataTable(BuildSecondaryQuery(), "bt4l4vcortwrazPU==")
            If dtGuncellenecek Is Nothing OrElse dtGuncellenecek.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("weLgwMFo6zbD4sB80ZZdN9ca8wbg4R1ztgeuz_s85rU=", 10000)
            Else
                ' The same id key on the secondary table; lookups go from its rows into dt.
                dtGuncellenecek.PrimaryKey = {dtGuncellenecek.Columns("tMmHopyvgosd-LmY4rcYoH9MdB5htJXO")}
                ' Three decimal columns are added to dt with a default of 0 to hold the values
                ' copied from the matching secondary row.
                DataAccess.AddDecimalColumn(dt, "tMmHopyvgosd-LmY4rcYoPKg2MnI=", True, String.Empty, 0, -1)
                DataAccess.AddDecimalColumn(dt, "tMmHopyvgosd-LmY4rcYoPKhdLwA=", True, String.Empty, 0, -1)
                DataAccess.AddDecimalColumn(dt, "tMmHopyvgosd-LmY4rcYoPKhcywI=", True, String.Empty, 0, -1)
                DataAccess.AddBoolColumn(dt, "tMmHopyvgosd-LmY4reyx5Usco2U=", True, -1, False)
                For Each _row In dtGuncellenecek.Rows
                    ' A secondary row with no matching id in dt raises a timed alert showing its
                    ' id and one other column, and is then skipped.
                    _rowTarget = dt.Rows.Find(_row("tMmHopyvgosd-LmY4rcYoH9MdB5htJXO"))
                    If _rowTarget Is Nothing Then
                        GridHelper.ShowTimedAlert(String.Format("M0b89LTRKiAmDsnF6SYHpcmrE47lqJDQoOpqVl8oBB4TolF4a5C5AfylFR-usbwDr4NXKetI8oaNnqNXuQdh1QTNHraWymLBw-I=",
                                                                _row("tMmHopyvgosd-LmY4rcYoH9MdB5htJXO"),
                                                                _row("tMmHopyvgosd-LmY4rcX2qv-1psY=")), 10000)
                    Else
                        _rowTarget.BeginEdit()
                        _rowTarget("tMmHopyvgosd-LmY4rcYoPKg2MnI=") = _row("tMmHopyvgosd-LmY4rcYoPKelMh8=")
                        _rowTarget("tMmHopyvgosd-LmY4rcYoPKhdLwA=") = _row("tMmHopyvgosd-LmY4rcYoPKdgT6c=")
                        _rowTarget("tMmHopyvgosd-LmY4rcYoPKhcywI=") = _row("tMmHopyvgosd-LmY4rcYoPKdQ-KA=")
                        ' The quantity is reduced by the difference between the second and third
                        ' copied values, and the flag is set from the result. For example,
                        ' quantity 10 with copied values 4 and 1 gives 10 - (4 - 1) = 7 and a True
                        ' flag; with 12 and 2 it gives 0 and a False flag.
                        _rowTarget("tMmHopyvgosd-LmY4rd4udA0WSIw=") -= (_rowTarget("tMmHopyvgosd-LmY4rcYoPKhdLwA=") - _rowTarget("tMmHopyvgosd-LmY4rcYoPKhcywI="))
                        _rowTarget("tMmHopyvgosd-LmY4reyx5Usco2U=") = (_rowTarget("tMmHopyvgosd-LmY4rd4udA0WSIw=") <> 0)
                        _rowTarget.EndEdit()
                    End If
                Next
            End If
            ' Committing the edits leaves every row Unchanged before the table is bound to the
            ' grid.
            dt.AcceptChanges()
            GridCrl.DataSource = dt
            GridKolonDuzenle()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SimpleButton1.Enabled = True
        End Try

    End Sub

    Private Sub GridView2_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView2.CustomDrawRowIndicator
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Only data rows (handle 0 or above) get a number; negative handles, such as group rows,
        ' keep their default indicator. Handle 0 shows as 1.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' Opens a detail view for the focused row's id. A DBNull id shows an error box instead, and
    ''' any failure in the lookup or cast becomes a timed alert.
    ''' </summary>
    Private Sub tslStokKartiGoster_Click(sender As System.Object, e As System.EventArgs) Handles StokKartiGosterToolStripMenuItem.Click
        Try
            If GridView2.GetRowCellValue(GridView2.FocusedRowHandle, GridView2.Columns("tMmHopyvgosd-LmY4rcYoH9MdB5htJXO")) IsNot DBNull.Value Then
                FormLauncher.OpenGridDetail(Me, CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, GridView2.Columns("tMmHopyvgosd-LmY4rcYoH9MdB5htJXO"))), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                XtraMessageBox.Show("8IraD0iS7bbD4sB80ZZdN8y3tlP6xOUX", "FH5R0uT6a0z3gXLBrAVvBZ==", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("M9pgP0POQ4DD4sB80ZZdN8y3tlP6xOUXGsybDwAKzd8=" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridView2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridView2.DoubleClick
        ' Passes Nothing for both arguments, which the menu handler never reads, so a double-click
        ' behaves exactly like the menu item.
        tslStokKartiGoster_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same pattern as the menu handler above, but it reads the focused row's value from a
    ''' different column before opening the detail view.
    ''' </summary>
    Private Sub EmirleriGosterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmirleriGosterToolStripMenuItem.Click
        Try
            If GridView2.GetRowCellValue(GridView2.FocusedRowHandle, GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKhc61eQsHYn")) IsNot DBNull.Value Then
                FormLauncher.OpenGridDetail(Me, CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, GridView2.Columns("tMmHopyvgosd-LmY4rcYoPKhc61eQsHYn"))), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                XtraMessageBox.Show("8IraD0iS7bbD4sB80ZZdN8y3tlP6xOUX", "FH5R0uT6a0z3gXLBrAVvBZ==", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("M9pgP0POQ4DD4sB80ZZdN8y3tlP6xOUXGsybDwAKzd8=" & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
