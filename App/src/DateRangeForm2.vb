' Lets the user move the check-in and check-out dates of one booking and save them. On load the
' booking row is read by id through either a SqlClient or an OleDb reader, with CheckIn filling
' EndDateEdit and CheckOut filling StartDateEdit. The step buttons and editor changes keep the
' weekday labels and the night count current. Saving first asks BookingRules whether the new range
' is allowed, then writes the dates to Prenotazioni and to any matching Fatture row, and refreshes
' the bookings grid.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class DateRangeForm2
    ''' <summary>
    ''' Id of the booking row read on load and updated on save; it is also passed to
    ''' IsDateRangeAvailable.
    ''' </summary>
    Private idprenotazione As Integer
    Private idadf As Integer

    Sub New(ByVal _idp As Integer, ByVal _idad As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        idprenotazione = _idp
        idadf = _idad
    End Sub

#Region "MAIN EVENTS"

    Private Sub EndDateEdit_EditValueChanged(sender As Object, e As EventArgs) Handles EndDateEdit.EditValueChanged
        EndDateLabel.Text = AppHelper.GetGreekWeekdayName(EndDateEdit.DateTime)
        Me.CalculateLeadDays()
    End Sub

    Private Sub StartDateEdit_EditValueChanged(sender As Object, e As EventArgs) Handles StartDateEdit.EditValueChanged
        StartDateLabel.Text = AppHelper.GetGreekWeekdayName(StartDateEdit.DateTime)
        Me.CalculateLeadDays()
    End Sub

    ''' <summary>
    ''' The night count is StartDateEdit minus EndDateEdit (check-out minus check-in) in whole days
    ''' from TimeSpan.Days, so day 10 at 14:00 to day 13 at 10:00 is 2 days 20 hours and shows 2. If
    ''' the subtraction throws, 0 is shown.
    ''' </summary>
    Private Sub CalculateLeadDays()
        Dim lead_days As Integer = 0
        Try
            Dim ts As TimeSpan = StartDateEdit.DateTime.Subtract(EndDateEdit.DateTime)
            lead_days = ts.Days
        Catch
        End Try
        DayCountLabel.Text = "Notti: " & lead_days.ToString
    End Sub

    ''' <summary>
    ''' Unguarded, because moving check-in earlier only lengthens the stay.
    ''' </summary>
    Private Sub EndDecreaseButton_Click(sender As Object, e As EventArgs) Handles EndDecreaseButton.Click
        EndDateEdit.DateTime = EndDateEdit.DateTime.Date.AddDays(-1)
        EndDateLabel.Text = AppHelper.GetGreekWeekdayName(EndDateEdit.DateTime)
    End Sub

    ''' <summary>
    ''' Moves check-in forward only while it is strictly before check-out, so the two can meet but
    ''' not cross: check-in 12 and check-out 13 steps to 13, and further clicks do nothing.
    ''' </summary>
    Private Sub EndIncreaseButton_Click(sender As Object, e As EventArgs) Handles EndIncreaseButton.Click
        If StartDateEdit.DateTime.Date > EndDateEdit.DateTime.Date Then
            EndDateEdit.DateTime = EndDateEdit.DateTime.Date.AddDays(1)
            EndDateLabel.Text = AppHelper.GetGreekWeekdayName(EndDateEdit.DateTime)
        End If
    End Sub

    ''' <summary>
    ''' Same guard as above from the other side: check-out moves back only while it is after
    ''' check-in, stopping when they are equal.
    ''' </summary>
    Private Sub StartDecreaseButton_Click(sender As Object, e As EventArgs) Handles StartDecreaseButton.Click
        If StartDateEdit.DateTime.Date > EndDateEdit.DateTime.Date Then
            StartDateEdit.DateTime = StartDateEdit.DateTime.Date.AddDays(-1)
            StartDateLabel.Text = AppHelper.GetGreekWeekdayName(StartDateEdit.DateTime)
        End If
    End Sub

    ''' <summary>
    ''' Unguarded, because moving check-out later only lengthens the stay.
    ''' </summary>
    Private Sub StartIncreaseButton_Click(sender As Object, e As EventArgs) Handles StartIncreaseButton.Click
        StartDateEdit.DateTime = StartDateEdit.DateTime.Date.AddDays(1)
        StartDateLabel.Text = AppHelper.GetGreekWeekdayName(StartDateEdit.DateTime)
    End Sub

    ''' <summary>
    ''' IsDirty picks the reader: True reads through SqlClient via DataAccess, False through OleDb
    ''' via DataAccess2. Both branches read only the first row and fill the same controls. Any
    ''' exception, such as a missing column or a value CDate cannot convert, is shown in a message
    ''' box.
    ''' </summary>
    Private Sub FrmNuovaPrenotazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The query text is kept in the shared DataAccess.ControlTypeName, which later queries
            ' overwrite. The id is an Integer, so the concatenated part is digits only.
            DataAccess.ControlTypeName = "SELECT * FROM Prenotazioni WHERE id=" & idprenotazione.ToString & ";"
            If DataAccess.IsDirty Then
                Dim dr_fatt As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dr_fatt.HasRows Then
                    dr_fatt.Read()
                    TitleLabel.Text = dr_fatt("Numero") & " - " & dr_fatt("Cliente")
                    ResourceLabel.Text = dr_fatt("CheckIn") & " - " & dr_fatt("CheckOut")
                    ' CheckIn goes to EndDateEdit and CheckOut to StartDateEdit; the night count,
                    ' the step-button guards and the save all depend on this pairing.
                    EndDateEdit.DateTime = CDate(dr_fatt("CheckIn"))
                    StartDateEdit.DateTime = CDate(dr_fatt("CheckOut"))
                End If
                dr_fatt.Close()
                dr_fatt = Nothing
            Else
                Dim dr_fatt As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If dr_fatt.HasRows Then
                    dr_fatt.Read()
                    TitleLabel.Text = dr_fatt("Numero") & " - " & dr_fatt("Cliente")
                    ResourceLabel.Text = dr_fatt("CheckIn") & " - " & dr_fatt("CheckOut")
                    EndDateEdit.DateTime = CDate(dr_fatt("CheckIn"))
                    StartDateEdit.DateTime = CDate(dr_fatt("CheckOut"))
                End If
                dr_fatt.Close()
                dr_fatt = Nothing
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' Arguments run check-in (EndDateEdit) then check-out (StartDateEdit), then idadf and
            ' this booking's id. When the check fails, nothing is written.
            If Not BookingRules.IsDateRangeAvailable(EndDateEdit.DateTime.Date, StartDateEdit.DateTime.Date, idadf, idprenotazione, True, False) Then
                Call XtraMessageBox.Show("Date incongruenti", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim lead_days As Integer = 0
            Try
                Dim ts As TimeSpan = StartDateEdit.DateTime.Subtract(EndDateEdit.DateTime)
                lead_days = ts.Days
            Catch
            End Try
            ' Dates come from the editors' display Text, passed through FormatValueForQuery and
            ' wrapped in # delimiters as date literals.
            DataAccess.ControlTypeName = "UPDATE Prenotazioni SET CheckIn=#" & AppHelper.FormatValueForQuery(EndDateEdit.Text) & "#, CheckOut=#" & AppHelper.FormatValueForQuery(StartDateEdit.Text) & "# WHERE id=" & idprenotazione.ToString
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
            DataAccess.ControlTypeName = "SELECT id FROM Fatture WHERE id_pren=" & idprenotazione.ToString & ";"
            Dim id_new_fattr As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            ' Runs only when a Fatture row with this id_pren exists. The same dates are then
            ' written to that Fatture row.
            If id_new_fattr > 0 Then
                DataAccess.ControlTypeName = "UPDATE Fatture SET CheckIn=#" & AppHelper.FormatValueForQuery(EndDateEdit.Text) & "#, CheckOut=#" & AppHelper.FormatValueForQuery(StartDateEdit.Text) & "# WHERE id=" & id_new_fattr.ToString
                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
            End If
            ' Reached only when every earlier step succeeded, since any exception jumps to the
            ' message box instead.
            ServiceRegistry.GetGridDataForm5().RefreshBookings(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one semicolon-separated record: SR#_ and the source id, the row's source, quoted
    ''' _fatnewsr, room id, nights, tax rate, quantity, unit price without and with tax, taxable
    ''' total, tax, total with tax, commission percent and amount, quoted name, and the export
    ''' folder or No, with a trailing semicolon. Any exception returns an empty string.
    ''' </summary>
    Private Function F_Sources_AddLine(ByVal _idsource As Integer, ByVal _rowpren As DataRow, ByVal _fatnewsr As String, ByVal _nome As String, ByVal _qt As Decimal, ByVal _uprice As Decimal, ByVal _tax As Decimal, ByVal _nights As Integer, ByVal _fromVarCloud As Boolean) As String
        Dim ss_sr As String
        Try
            Dim uprice_no_tax As Decimal
            Dim commission_perc As Decimal = 0
            Dim totale_imp As Decimal = 0
            Dim totale_commission As Decimal = 0
            Dim imp_no_commission As Decimal = 0
            Dim totale_tax As Decimal = 0
            Dim totale_pren_tax As Decimal = 0
            ss_sr = "SR#_" & _idsource.ToString & ";" & _rowpren("source")
            ss_sr = ss_sr & ";'" & AppHelper.EscapeQuotes(_fatnewsr) & "'"
            ' An id_camera of 0 is written as the text NULL, as is a notti of 0 below.
            ss_sr += ";" & IIf(_rowpren("id_camera") = 0, "NULL", _rowpren("id_camera"))
            ' A non-zero _nights overrides the row's notti.
            If _nights = 0 Then
                ss_sr += ";" & IIf(_rowpren("notti") = 0, "NULL", _rowpren("notti"))
            Else
                ss_sr = ss_sr & ";" & _nights.ToString
            End If
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(_tax))
            ss_sr = ss_sr & ";" & _qt.ToString
            ' Tax is removed from the gross unit price: 110 at 10% gives 110 / 1.1 = 100. With qt
            ' 2 that makes a taxable total of 200, tax 20 and a total of 220.
            uprice_no_tax = Math.Round(_uprice / (1 + _tax / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(uprice_no_tax))
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(_uprice))
            totale_imp = Math.Round(_qt * uprice_no_tax, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            ' commission_perc is never changed from 0, so the commission is 0 and
            ' imp_no_commission equals totale_imp.
            totale_commission = Math.Round(totale_imp * (commission_perc / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            imp_no_commission = Math.Round(totale_imp - totale_commission, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            totale_tax = Math.Round(imp_no_commission * (_tax / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            totale_pren_tax = Math.Round(imp_no_commission + totale_tax, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(totale_imp))
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(totale_tax))
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(totale_pren_tax))
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(commission_perc))
            ss_sr = ss_sr & ";" & AppHelper.NormalizeDecimalPoint(CStr(totale_commission))
            ss_sr += ";" & IIf(_nome.Length > 0, "'" & AppHelper.EscapeQuotes(_nome) & "'", "''")
            ' When _fromVarCloud is set, DataAccess.ExportFolderName is written in place of No.
            ss_sr += ";" & IIf(_fromVarCloud, DataAccess.ExportFolderName, "No") & ";"
        Catch
            ss_sr = String.Empty
        End Try
        Return ss_sr
    End Function

#End Region

End Class
