' Holds a sales entry form for one record id given to the constructor. On load it fills three
' lookups, then reads the leveranciers row for that id to get linked ids, uses the second id to
' find a product and prefill its price, and fills detail fields for that product. Any missing link
' or product stops loading and disables Save. Save validates, asks for confirmation, and inside
' one SQL transaction writes a verkoop row, one or two verkoop_volgorde rows and two more
' statements, then updates posting status, prints and refreshes other open forms. The price edits
' keep Subtotal equal to Reference plus Discount, and IncludeCheck couples Reference and Discount
' so that they add up to Total.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class ItemEditForm2
    ''' <summary>
    ''' Key for the leveranciers and payment-method queries. After a save it is passed to
    ''' PostingService and SetMode, and it is appended to the last save statement.
    ''' </summary>
    Private recordId As Integer
    ''' <summary>
    ''' Stays 0 when no product is found. LoadData stops with Save disabled on 0, and LoadDetails
    ''' only queries details when it is above 0.
    ''' </summary>
    Private productId As Integer = 0
    ''' <summary>
    ''' Scratch query text shared by LoadData, LoadDetails and SaveOrder. Each use overwrites it
    ''' before running.
    ''' </summary>
    Private sqlText As String
    ''' <summary>
    ''' Read from vertegenwoordiger_id. It is used only by FirstLinkButton and is not checked for
    ''' zero during load.
    ''' </summary>
    Private firstLinkId As Integer
    ''' <summary>
    ''' Read from btw_nummer_id. It is also the groep_id filter that picks the product in LoadData.
    ''' </summary>
    Private secondLinkId As Integer
    Private thirdLinkId As Integer
    ''' <summary>
    ''' Holds tijdzone_id, not a count. A value of 0 blocks loading and saving.
    ''' </summary>
    Private blockCount As Integer
    ''' <summary>
    ''' Shared by both lookups in LoadData. Each Try closes it in its own Finally before the next
    ''' query reuses it.
    ''' </summary>
    Private reader As SqlDataReader
    ''' <summary>
    ''' Set by SaveOrder from the scalar read after the verkoop insert. SaveButton_Click then passes
    ''' it to the print call.
    ''' </summary>
    Private newOrderId As Integer

    ''' <summary>
    ''' Only stores the id. All queries wait for the Load event.
    ''' </summary>
    Public Sub New(id As Integer)
        ' Deze aanroep is vereist voor de Windows Form-ontwerper.
        InitializeComponent()

        ' Voeg eventuele aanvullende initialisaties toe na de InitializeComponent()-aanroep.
        recordId = id
    End Sub

    ''' <summary>
    ''' Lookups load before data because LoadData reads PrimaryLookup.EditValue for its count query.
    ''' Translation sits in Finally, so the form is translated even when loading fails.
    ''' </summary>
    Private Sub ItemEditForm2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LoadLookups()
            LoadData()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The entry date and time default to the current moment on every load.
            EntryDateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
            TimeEdit.EditValue = AppHelper.GetTimeOfDayText()
            Try
                sqlText = "SELECT * FROM leveranciers where leverancier_id = " & recordId.ToString
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                ' With no matching row the four ids keep their current values (0 on first load),
                ' so the zero checks below stop the load.
                If reader.HasRows Then
                    reader.Read()
                    firstLinkId = CInt(reader("vertegenwoordiger_id"))
                    secondLinkId = CInt(reader("btw_nummer_id"))
                    thirdLinkId = CInt(reader("levering_via_id"))
                    blockCount = CInt(reader("tijdzone_id"))
                End If
            Catch
                firstLinkId = 0
                secondLinkId = 0
                thirdLinkId = 0
                blockCount = 0
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try
            ' The checks run in order. The first missing link shows its warning, disables Save and
            ' leaves, so the product and detail steps never run.
            If secondLinkId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Er is geen BTW nummer toegewezen aan de leverancier"), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If
            If thirdLinkId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Er is geen levering wijze toegewezen aan de leverancier"), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If
            If blockCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Er is geen tijdzone toegewezen aan de leverancier"), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If
            Try
                ' Takes the product whose groep_id equals secondLinkId. Only the first returned
                ' row is read.
                sqlText = "SELECT * FROM mcg_plg_producten where groep_id = " & secondLinkId.ToString
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                If reader.HasRows Then
                    reader.Read()
                    productId = CInt(reader(CallerVerifier.GetString2(-1144216835)))
                    ' The price is taken as an absolute value rounded to 2 decimals away from
                    ' zero, so -12.345 becomes 12.35. Total and Reference get the same value, so
                    ' with no discount the subtotal check in ValidateInput passes at once.
                    TotalEdit.EditValue = System.Convert.ToDecimal(Math.Round(Math.Abs(reader("product_PREIS")), 2, MidpointRounding.AwayFromZero))
                    ReferenceEdit.EditValue = System.Convert.ToDecimal(Math.Round(Math.Abs(reader("product_PREIS")), 2, MidpointRounding.AwayFromZero))
                End If
            Catch
                productId = 0
                ReferenceEdit.EditValue = 0
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try
            If productId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143428783)), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If

            ' The payment method text is prefixed into NotesMemo. SaveOrder later passes
            ' NotesMemo.Text to AppendFieldToLists.
            sqlText = "SELECT * FROM accounting_betaalwijzen_leveranciers where leverancier_id = " & recordId.ToString & CallerVerifier.GetString2(-1143135274)
            NotesMemo.Text = "Betaalwijze : " & DataAccess.QueryStringOnConnection(sqlText, DataAccess.Connection)
            ' Shows the number of existing verkoop rows for the selected relation plus one, e.g. 4
            ' rows shows 5. SaveOrder repeats the same count inside its transaction for the stored
            ' value. If PrimaryLookup has no value, ToString throws and the outer Catch shows the
            ' alert.
            sqlText = "SELECT COUNT(verkoop_id) FROM verkoop where relatie_id = " & PrimaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            PercentLabel.Text = CStr(DataAccess.QueryIntOnConnection(sqlText, DataAccess.Connection, 30) + 1)
            ' UpdateSubtotal and LoadDetails run only when every check above passed.
            UpdateSubtotal()
            LoadDetails()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup gets its query text in Tag and is bound from it. The first two then restore a
    ''' saved value. A failure in any step skips the remaining lookups and shows an alert.
    ''' </summary>
    Private Sub LoadLookups()
        Try
            PrimaryLookup.Tag = CallerVerifier.GetString2(-1144490251) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(PrimaryLookup, CStr(PrimaryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(PrimaryLookup, CallerVerifier.GetString2(-1143806266))

            SecondLookup.Tag = CallerVerifier.GetString2(-1143859315) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(SecondLookup, CStr(SecondLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(SecondLookup, CallerVerifier.GetString2(-1143806300))

            ' ItemLookup is bound with the same Tag text and arguments as SecondLookup. It is then
            ' cleared, so the optional second order line starts unset.
            ItemLookup.Tag = CallerVerifier.GetString2(-1143859315) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(ItemLookup, CStr(ItemLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            ItemLookup.EditValue = DBNull.Value

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the detail fields from one row for productId, or clears them when there is no product.
    ''' DifferenceEdit is recomputed on every path.
    ''' </summary>
    Private Sub LoadDetails()
        Try
            Try
                If productId > 0 Then
                    sqlText = CallerVerifier.GetString2(-1144490123) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294767) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), "%") &
                        CallerVerifier.GetString2(-1144294569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), "%") &
                        CallerVerifier.GetString2(-1144490200) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144490230) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), "%") &
                        CallerVerifier.GetString2(-1144490215) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144489835) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144489905) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144489928) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144489489) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144489517) & productId.ToString & CallerVerifier.GetString2(-1144100262)
                    ' The inner Finally closes this reader on every path, including the Exit Sub
                    ' when no row is found.
                    Dim detailReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                    Try
                    If detailReader.HasRows Then
                        detailReader.Read()
                        Try
                            CodeEdit.Text = CStr(detailReader(CallerVerifier.GetString2(-1144102463)))
                            DetailCodeEdit.Text = CStr(detailReader(CallerVerifier.GetString2(-1144489263)))
                            PriceEdit.Text = CStr(detailReader(CallerVerifier.GetString2(-1144489298)))
                            DetailNameEdit.Text = CStr(detailReader(CallerVerifier.GetString2(-1144489285)))
                            ReportedEdit.Text = CStr(detailReader(CallerVerifier.GetString2(-1144489292)))
                            RemainingEdit.Text = CStr(detailReader(CallerVerifier.GetString2(-1144489344)))
                            ' DetailCodeEdit.Tag holds a raw column value. Both empty branches set
                            ' it to "%".
                            DetailCodeEdit.Tag = detailReader(CallerVerifier.GetString2(-1144354951))
                            SecondLookup.EditValue = detailReader(CallerVerifier.GetString2(-1144293780))
                            BalanceEdit.EditValue = detailReader(CallerVerifier.GetString2(-1144489327))
                            ' If the value taken from the row is not a valid choice in
                            ' SecondLookup, the saved lookup value is applied instead.
                            If Not GridHelper.ValidateLookUpEdit(SecondLookup, String.Empty, False, False) Then GridHelper.ApplySavedLookUpValue(SecondLookup, CallerVerifier.GetString2(-1143806300))
                        Catch
                            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                        End Try
                    Else
                        CodeEdit.Text = String.Empty
                        DetailCodeEdit.Text = String.Empty
                        PriceEdit.Text = String.Empty
                        DetailNameEdit.Text = String.Empty
                        ReportedEdit.Text = String.Empty
                        RemainingEdit.Text = String.Empty
                        DetailCodeEdit.Tag = "%"
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Exit Sub still runs both Finally blocks, so DifferenceEdit is still
                        ' recomputed.
                        Exit Sub
                    End If
                    Finally
                    detailReader.Close()
                    End Try
                    detailReader = Nothing
                Else
                    DetailCodeEdit.Text = String.Empty
                    PriceEdit.Text = String.Empty
                    DetailNameEdit.Text = String.Empty
                    ReportedEdit.Text = String.Empty
                    RemainingEdit.Text = String.Empty
                    DetailCodeEdit.Tag = "%"
                    BalanceEdit.EditValue = 0.0
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Runs in the outer Finally, so it covers every path, including errors. It uses
            ' late-bound subtraction of the two EditValues: Balance 100 and Reference 12.35 give
            ' 87.65.
            DifferenceEdit.EditValue = BalanceEdit.EditValue - ReferenceEdit.EditValue
        End Try
    End Sub

    Private Sub SaveButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        Dim saved As Boolean = False
        Try
            ' Disabled first to prevent a second click during the save. The Finally re-enables it
            ' only when the save did not succeed.
            SaveButton.Enabled = False

            If SaveOrder() Then
                saved = True
                ' Runs only after SaveOrder returns True, which happens after a commit. The
                ' posting status for recordId is set to 15, and newOrderId is printed.
                PostingService.UpdatePostingStatus(recordId, 15)
                ReportContext.PrintState.PrintRecord(Me, newOrderId, False, True, True, True, True)

                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then
                    ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                    ' The form closes only when the grid form is open. Otherwise it stays open
                    ' with Save still disabled.
                    Me.Close()
                End If
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then ServiceRegistry.GetEntryEditorForm3().SetMode(recordId)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If Not saved Then SaveButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shows a warning for the first failing rule and returns False. Any exception is also treated
    ''' as invalid input.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try

            If GridHelper.ValidateLookUpEdit(PrimaryLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143862210)), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If GridHelper.ValidateLookUpEdit(SecondLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144488996)), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' A zero Reference price is rejected. LoadData sets it to 0 when the product read
            ' fails.
            If ReferenceEdit.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Kies een geldige leveringsprijs  CIF"), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The ItemLookup choice and the discount must agree: a chosen item needs a nonzero
            ' discount, and no item allows no positive discount. A negative discount without an
            ' item passes both checks.
            If GridHelper.ValidateLookUpEdit(ItemLookup, String.Empty, False, False) And DiscountEdit.EditValue = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144489172), "Fout", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(ItemLookup, String.Empty, False, False) And DiscountEdit.EditValue > 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144488743), "Fout", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Reference plus Discount must equal Total. For example, Total 12.35 with Reference 10
            ' and Discount 2.35 passes.
            If SubtotalEdit.EditValue <> TotalEdit.EditValue Then
                XtraMessageBox.Show("De eenheidsprijs van het product stemt niet overeen met de prijs op de factuur", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Return True

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns True only after the transaction commits and the follow-up calls finish. Every other
    ''' path returns False after showing a message.
    ''' </summary>
    Private Function SaveOrder() As Boolean
        Dim cmd As SqlCommand
        Try
            ' When MainMenuHelper.SentinelValue equals 657893, the save is refused before any
            ' validation or database work.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("De foto bevat geen gekoppelde rubrieksgroepen.Per rubriek moet een reeks aangemaakt worden die dateert van 2013"), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If ValidateInput() = False Then Return False
            ' Any answer other than Yes, including Cancel, aborts without touching the database.
            If XtraMessageBox.Show(TranslationModule.Translate("Bent u zeker het verkoop gegeven op te nemen"), TranslationModule.Translate(CallerVerifier.GetString2(-1143806459)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Return False
            ' A dedicated connection for this save. The inner Finally closes it whether the save
            ' commits or rolls back.
            Dim connection As New SqlConnection(DataAccess.ConnectionString)
            cmd = New SqlCommand

            If connection.State = ConnectionState.Closed Then connection.Open()
            Dim tableText As String
            Dim valuesText As String
            Dim transaction As SqlTransaction
            ' Every command below runs on this transaction, so a failure at any step rolls back
            ' the whole order.
            transaction = connection.BeginTransaction

            ' Start a local transaction.
            ' Must assign both transaction object and connection
            ' to Command object for a pending local transaction
            cmd.Connection = connection
            cmd.Transaction = transaction

            Try
                ' --------------------------------------------------------------------------------------
                ' Dit stelt de bestelling op
                Dim count As Integer
                Dim groupText As String = String.Empty
                count = 0

                ' The count and the group are read inside the transaction, just before the insert.
                ' The count plus one is written into the new verkoop row.
                sqlText = "SELECT COUNT(verkoop_id) FROM verkoop where relatie_id = " & PrimaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                cmd.CommandText = sqlText
                count = CInt(cmd.ExecuteScalar)
                count = count + 1
                sqlText = "SELECT transactie_groep FROM verkoop where relatie_id = " & PrimaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                cmd.CommandText = sqlText
                groupText = CStr(cmd.ExecuteScalar)

                ' --------------------------------------------------------------------------------------
                tableText = "verkoop"
                ' Builds the verkoop values by concatenation: product, relation, quoted date,
                ' time, group and count.
                valuesText = productId.ToString & "," & PrimaryLookup.EditValue.ToString & "," & AppHelper.QuoteWithSuffix(EntryDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & TimeEdit.Text & CallerVerifier.GetString2(-1144252568) & groupText & CallerVerifier.GetString2(-1144016215) & count.ToString & CallerVerifier.GetString2(-1144129908)

                ' Called after the values text is assembled and before the statement is composed
                ' from tableText and valuesText.
                AppHelper.AppendFieldToLists(NotesMemo.Text, CallerVerifier.GetString2(-1144488434), tableText, valuesText, True, False, False)

                sqlText = tableText & CallerVerifier.GetString2(-1144495455) & valuesText & CallerVerifier.GetString2(-1144100262)
                cmd.CommandText = sqlText
                cmd.ExecuteNonQuery()

                ' --------------------------------------------------------------------------------------
                cmd.CommandText = CallerVerifier.GetString2(-1144203384)
                ' The scalar read after the insert gives the new order id. If it is not positive,
                ' the detail rows are skipped, but the transaction still commits.
                newOrderId = CInt(cmd.ExecuteScalar)

                If newOrderId > 0 Then
                    tableText = "verkoop_volgorde"
                    ' The first detail row pairs SecondLookup with the Reference price.
                    ' NormalizeDecimalPoint is applied to the price text.
                    valuesText = newOrderId.ToString & "," & SecondLookup.EditValue.ToString & "," & AppHelper.NormalizeDecimalPoint(CStr(ReferenceEdit.EditValue))
                    sqlText = tableText & CallerVerifier.GetString2(-1144495455) & valuesText & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = sqlText
                    cmd.ExecuteNonQuery()

                    ' A second detail row is written only when an item is chosen, carrying the
                    ' Discount amount.
                    If GridHelper.ValidateLookUpEdit(ItemLookup, String.Empty, False, False) Then
                        tableText = "verkoop_volgorde"
                        valuesText = newOrderId.ToString & "," & ItemLookup.EditValue.ToString & "," & AppHelper.NormalizeDecimalPoint(CStr(DiscountEdit.EditValue))
                        sqlText = tableText & CallerVerifier.GetString2(-1144495455) & valuesText & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sqlText
                        cmd.ExecuteNonQuery()

                    End If
                    ' Two more statements keyed on the new order id. The second one also embeds
                    ' recordId.
                    sqlText = CallerVerifier.GetString2(-1144488018) & newOrderId.ToString & CallerVerifier.GetString2(-1144504135) & newOrderId.ToString & CallerVerifier.GetString2(-1144100262)
                    cmd.CommandText = sqlText
                    cmd.ExecuteNonQuery()
                    sqlText = CallerVerifier.GetString2(-1143805996) & newOrderId.ToString & CallerVerifier.GetString2(-1144077231) & recordId.ToString
                    cmd.CommandText = sqlText
                    cmd.ExecuteNonQuery()

                End If

                ' Commit comes before the sales report and the notice. SaveButton_Click's posting
                ' and printing run only after this method returns True.
                transaction.Commit()

                SalesReports.ProcessRecordCount(CInt(PrimaryLookup.EditValue))
                GridHelper.ShowWarningNotice(String.Empty)
                Return True
            Catch ex As Exception
                ' Undoes all inserts and updates made through cmd in this save.
                transaction.Rollback()

                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                connection.Close()

            End Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' With IncludeCheck checked, Discount becomes Total minus Reference. Total 12.35 with
    ''' Reference 10 gives Discount 2.35 and Subtotal 12.35.
    ''' </summary>
    Private Sub ReferenceEdit_Validated(sender As System.Object, e As System.EventArgs) Handles ReferenceEdit.Validated
        Try
            If IncludeCheck.Checked Then DiscountEdit.EditValue = System.Convert.ToDecimal(TotalEdit.EditValue) - System.Convert.ToDecimal(ReferenceEdit.EditValue)
            UpdateSubtotal()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144503840) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The mirror of ReferenceEdit_Validated: with IncludeCheck checked, Reference becomes Total
    ''' minus Discount, then Subtotal is recomputed.
    ''' </summary>
    Private Sub DiscountEdit_Validated(sender As System.Object, e As System.EventArgs) Handles DiscountEdit.Validated
        Try
            If IncludeCheck.Checked Then ReferenceEdit.EditValue = System.Convert.ToDecimal(TotalEdit.EditValue) - System.Convert.ToDecimal(DiscountEdit.EditValue)
            UpdateSubtotal()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144503810) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the detail for the vertegenwoordiger_id link. A zero id only shows an alert.
    ''' </summary>
    Private Sub FirstLinkButton_Click(sender As System.Object, e As System.EventArgs) Handles FirstLinkButton.Click
        If firstLinkId > 0 Then
            FormLauncher.OpenGridDetail(Me, firstLinkId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Er is geen artikeltoegewezen"), 10000)
        End If
    End Sub

    ''' <summary>
    ''' Same as FirstLinkButton, but for the btw_nummer_id link.
    ''' </summary>
    Private Sub SecondLinkButton_Click(sender As System.Object, e As System.EventArgs) Handles SecondLinkButton.Click
        If secondLinkId > 0 Then
            FormLauncher.OpenGridDetail(Me, secondLinkId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387605)), 10000)
        End If
    End Sub

    ''' <summary>
    ''' Subtotal is Reference plus Discount. A conversion failure sets it to 0, and that fails the
    ''' Total comparison in ValidateInput unless Total is also 0.
    ''' </summary>
    Private Sub UpdateSubtotal()
        Try
            SubtotalEdit.EditValue = System.Convert.ToDecimal(ReferenceEdit.EditValue) + System.Convert.ToDecimal(DiscountEdit.EditValue)
        Catch ex As Exception
            SubtotalEdit.EditValue = 0
            GridHelper.ShowTimedAlert("004.Fout in de berekeningen producten" & ex.Message.ToString(), 10000)
        End Try

    End Sub
End Class
