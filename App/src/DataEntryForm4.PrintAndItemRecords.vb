' Handles the form's report printing, the buttons that open detail or edit windows for three
' lookups, and the loading of brand, group and header records when those lookups change. Each
' loader builds its query text into the shared queryText. When DataAccess.IsDirty is true it runs
' the query through DataAccess with a SqlClient reader, and otherwise through DataAccess2 with an
' OleDb reader. Both branches read the same column names into the same fields and editors. A
' successful first-brand load copies its value into SecondLookUp, and the group loader always ends
' by calling LoadHeader. GetBrandRate reads brandMarkUp, so its result depends on which brand was
' loaded last.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports AlnoLin

Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' brandCode, brandMarkUp and brandImportId are filled only by LoadItemRecord from the first
    ''' row of its query. They are reset to 0 at its start, on an invalid selection and when no row
    ''' is found, so 0 means that no brand is currently loaded.
    ''' </summary>
    Private brandCode As Integer
    ''' <summary>
    ''' A Byte holds 0–255, so a MarkUp column value outside that range makes CByte throw during
    ''' loading. GetBrandRate treats 0 here as the signal to use its edition-based query.
    ''' </summary>
    Private brandMarkUp As Byte
    Private brandImportId As Integer
    ''' <summary>
    ''' These mirror the brand fields above for SecondLookUp. They are written only by
    ''' LoadSecondItemRecord and follow the same reset rules.
    ''' </summary>
    Private secondBrandCode As Integer
    Private secondBrandMarkUp As Byte
    Private secondBrandImportId As Integer
    ''' <summary>
    ''' Set by LoadDescription from its query row. It is not reset when Combo11 has no valid value,
    ''' so it keeps the value from the last successful load.
    ''' </summary>
    Private groupMarkUp As Byte
    ''' <summary>
    ''' Read by LoadHeader, which calls Length on it. It must hold a string, even an empty one,
    ''' before LoadHeader runs, because a Nothing value would throw there and only the catch alert
    ''' would show.
    ''' </summary>
    Private extraColumns As String

    ''' <summary>
    ''' Nothing is printed without a document name; an empty DocumentName shows a warning box
    ''' instead. Otherwise the radio value picks one of three report definitions, each with its own
    ''' pattern of the four trailing flags. The filter is the same in all three cases: DocumentName
    ''' placed between two fixed fragments. Any value other than 1 or 2 falls through to the third
    ''' report. Any error from opening the report is shown in an error box.
    ''' </summary>
    Private Sub PrintReport(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DocumentName.Length > 0 Then
                If ReportTypeRadio.EditValue = 1 Then
                    ' Value 1 passes the flags False, False, False, True; value 2 passes True,
                    ' False, True, False; the Else branch passes False, True, False, False.
                    FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597375), CallerVerifier.GetString2(-1144295069) & DocumentName & CallerVerifier.GetString2(-1144100262), False, False, False, True)
                ElseIf ReportTypeRadio.EditValue = 2 Then
                    FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597382), CallerVerifier.GetString2(-1144295069) & DocumentName & CallerVerifier.GetString2(-1144100262), True, False, True, False)
                Else
                    FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1144295069) & DocumentName & CallerVerifier.GetString2(-1144100262), False, True, False, False)
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295101)), TranslationModule.Translate("ﺧﻄﺎ"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ﺧﻄﺎ"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first column of the lookup's popup grid. If the view has no columns yet, indexing
    ''' column 0 throws and the empty catch makes the handler do nothing.
    ''' </summary>
    Private Sub HideFirstLookupColumn2(ByVal sender As Object, ByVal e As EventArgs)
        Try
            LookUp34.Properties.View.Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as the handler above, but for SecondLookUp's popup grid, with the same silent failure
    ''' when no column exists.
    ''' </summary>
    Private Sub HideSecondLookupColumn2(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SecondLookUp.Properties.View.Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When LookUp34 holds a valid selection, this opens the search grid for that integer id,
    ''' passing the lookup itself so the grid can work with it. Otherwise it opens a new
    ''' ConfigurationEditForm bound to LookUp34. Any exception is swallowed, so a failure shows
    ''' nothing to the user.
    ''' </summary>
    Private Sub OpenFirstDetail(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(LookUp34, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(LookUp34.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, LookUp34, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                Dim editForm As New ConfigurationEditForm(True, 0, False, LookUp34, False, True)
                ' Making the editor an owned form keeps it displayed above this form and closes or
                ' minimizes it together with this form.
                Me.AddOwnedForm(editForm)
                editForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Identical to OpenFirstDetail except that it works on SecondLookUp, passing the same fixed
    ''' key to the search grid.
    ''' </summary>
    Private Sub OpenSecondDetail(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(SecondLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SecondLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                Dim editForm As New ConfigurationEditForm(True, 0, False, SecondLookUp, False, True)
                Me.AddOwnedForm(editForm)
                editForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first column of LookUp8's popup grid; errors are swallowed as in the two handlers
    ''' above.
    ''' </summary>
    Private Sub HideThirdLookupColumn(ByVal sender As Object, ByVal e As EventArgs)
        Try
            LookUp8.Properties.View.Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the two handlers above, this does nothing when LookUp8 has no valid selection and
    ''' offers no fallback editor. It also has no Try block, so an exception here reaches whoever
    ''' raised the event.
    ''' </summary>
    Private Sub OpenThirdDetail(ByVal sender As Object, ByVal e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(LookUp8.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Loads the first brand's row for the LookUp34 id. On success it sets the three brand fields,
    ''' puts OffPrice in FileNameText and PerSona in Combo31, then updates the primary direction and
    ''' copies the id to SecondLookUp. The finally block refreshes the first two labels on every
    ''' path, including the early Exit Sub and errors.
    ''' </summary>
    Private Sub LoadItemRecord(ByVal sender As Object, ByVal e As EventArgs)

        ' State is cleared first so that a failed or empty lookup never leaves values from the
        ' previous brand in place.
        brandMarkUp = 0
        brandCode = 0
        brandImportId = 0
        FileNameText().EditValue = 0D

        Try

            If GridHelper.ValidateSearchLookUpEdit(LookUp34, String.Empty, False, False) Then

                If LookUp34.EditValue.ToString.Length > 0 Then

                    ' The id is inserted through CInt(...).ToString, so only an integer reaches
                    ' the SQL text. If EditValue cannot convert to Integer, the outer catch
                    ' reports it. queryText is not declared locally, so every loader here
                    ' overwrites the same text.
                    queryText =
                        CallerVerifier.GetString2(-1144294668) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294767) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294840) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294854) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294453) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294468) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294504), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294559) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294569) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294628) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294182) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294223) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294271), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294289) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294329), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294356) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294382) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144293945) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293981), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294008) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294000), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294025) &
                        CInt(LookUp34.EditValue).ToString & CallerVerifier.GetString2(-1144100262)

                    ' Both provider branches below must be changed together, because they read the
                    ' same columns into the same fields.
                    If DataAccess.IsDirty Then
                        Using dr As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)

                            If dr.HasRows Then
                                ' Only the first row is read; any further rows the query returns
                                ' are ignored.
                                dr.Read()
                                Try
                                    ' A conversion failure stops at the first bad column. For
                                    ' example, a MarkUp of 300 overflows CByte, so brandMarkUp
                                    ' stays 0 from the reset and the later columns are never read.
                                    ' The inner catch only shows a 10-second alert, so execution
                                    ' still continues to UpdatePrimaryDirection below.
                                    brandMarkUp = CByte(dr("MarkUp"))
                                    brandCode = CInt(dr("CodeBrand"))
                                    brandImportId = CInt(dr("ImportId"))

                                    FileNameText().EditValue = dr("OffPrice")

                                    ' A PerSona of 0 clears the combo by setting DBNull, instead
                                    ' of trying to select an item whose key is 0.
                                    If dr("PerSona") = 0 Then
                                        Combo31.EditValue = DBNull.Value
                                    Else
                                        Combo31.EditValue = dr("PerSona")
                                    End If

                                Catch ex As Exception
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ﺩﺍﺩﻩ ﻫﺎ ﻧﺎﺩﺭﺳﺖ"), 10000)
                                End Try

                            Else
                                ' With no row, the fields are reset and a warning is shown. Exit
                                ' Sub inside the Using still disposes the reader and runs the
                                ' outer Finally, but it skips UpdatePrimaryDirection and the copy
                                ' to SecondLookUp. FileNameText already holds 0 from the start of
                                ' the method.
                                brandMarkUp = 0
                                brandCode = 0
                                brandImportId = 0
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("ﻋﺪﻡ ﺗﻌﺮﻳﻒ ﺑﺮﻧﺪ"), TranslationModule.Translate("ﺧﻄﺎ"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                        End Using

                    Else
                        ' This OleDb path repeats the SqlClient branch above column for column,
                        ' through DataAccess2.
                        Using dr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, queryText, True)

                            If dr.HasRows Then
                                dr.Read()
                                Try
                                    brandMarkUp = CByte(dr("MarkUp"))
                                    brandCode = CInt(dr("CodeBrand"))
                                    brandImportId = CInt(dr("ImportId"))

                                    FileNameText().EditValue = dr("OffPrice")

                                    If dr("PerSona") = 0 Then
                                        Combo31.EditValue = DBNull.Value
                                    Else
                                        Combo31.EditValue = dr("PerSona")
                                    End If
                                Catch ex As Exception
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ﺩﺍﺩﻩ ﻫﺎ ﻧﺎﺩﺭﺳﺖ"), 10000)
                                End Try

                            Else

                                brandMarkUp = 0
                                brandCode = 0
                                brandImportId = 0
                                FileNameText().EditValue = 0D
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("ﻋﺪﻡ ﺗﻌﺮﻳﻒ ﺑﺮﻧﺪ"), TranslationModule.Translate("ﺧﻄﺎ"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                        End Using

                    End If


                    ' The direction is updated before SecondLookUp receives the same id, so
                    ' anything reacting to the SecondLookUp change sees the updated direction.
                    UpdatePrimaryDirection()
                    SecondLookUp.EditValue = LookUp34.EditValue

                End If

            Else
                ' An invalid selection silently resets all brand state and the OffPrice editor,
                ' without a message.
                brandMarkUp = 0
                brandCode = 0
                brandImportId = 0
                FileNameText().EditValue = 0D
            End If

        Catch ex As Exception
            ' Catches errors from building or running the query, such as a connection failure, and
            ' shows the message for 10 seconds.
            GridHelper.ShowTimedAlert("ﺧﻄﺎ ﺩﺭ ﺷﻤﺎﺭﻩ ﮔﻴﺮﻱ : " + ex.Message.ToString, 10000)
        Finally
            RefreshFirstLabel()
            RefreshSecondLabel()
        End Try

    End Sub

    ''' <summary>
    ''' When brandMarkUp is 0, the rate query is built from MainMenuHelper.EditionName and code, and
    ''' rateType is ignored. Otherwise rateType 1, 2 or 3 selects one of three fragments. Any other
    ''' rateType leaves that part of the query empty. It always uses DataAccess2, whatever
    ''' DataAccess.IsDirty says. For example, after a brand with markup 15 is loaded, rateType 2
    ''' uses the second fragment; before any brand is loaded, every rateType uses the edition query.
    ''' </summary>
    Public Function GetBrandRate(ByVal rateType As Byte, ByVal code As Integer) As Decimal

        Try
            If brandMarkUp = 0 Then
                Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & code.ToString & CallerVerifier.GetString2(-1144100262))
            End If

            Dim sqltext As String = String.Empty

            If rateType = 1 Then
                sqltext = CallerVerifier.GetString2(-1144125052)
            ElseIf rateType = 2 Then
                sqltext = CallerVerifier.GetString2(-1144293521)
            ElseIf rateType = 3 Then
                sqltext = CallerVerifier.GetString2(-1144293512)
            End If

            Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & sqltext & CallerVerifier.GetString2(-1144293558) & code.ToString & CallerVerifier.GetString2(-1144100262))


        Catch
            ' Returning Nothing from a Decimal function gives 0D, so any failure reads as a rate
            ' of zero to the caller.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' When Combo11 is valid, this loads that group's markup into groupMarkUp and its PerSona2 text
    ''' into Memo7. The finally block always runs UpdateSecondaryDirection and then LoadHeader, even
    ''' when no row is found or the query fails.
    ''' </summary>
    Private Sub LoadDescription(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If GridHelper.ValidateLookUpEdit(Combo11, String.Empty, False, False) Then

                queryText =
                        CallerVerifier.GetString2(-1144295917) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144295550) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144295559) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144293607) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144293151) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144295245) &
                        CInt(Combo11.EditValue).ToString & CallerVerifier.GetString2(-1144100262)

                If DataAccess.IsDirty Then
                    Using dr As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)

                        If dr.HasRows Then
                            dr.Read()
                            ' A markup outside 0–255 makes CByte throw. The outer catch then
                            ' reports it, and groupMarkUp keeps its previous value.
                            groupMarkUp = CByte(dr(CallerVerifier.GetString2(-1144295311)))

                            ' A DBNull column gives an empty string from ToString, so a missing
                            ' description leaves Memo7's existing text untouched rather than
                            ' clearing it.
                            If dr.Item("PerSona2").ToString.Length > 0 Then
                                Memo7.Text = dr.Item("PerSona2")
                            End If

                        Else
                            ' With no matching row, a 10-second alert is shown. Exit Sub still
                            ' passes through the Finally, so the direction update and header
                            ' reload still happen.
                            GridHelper.ShowTimedAlert("Item entekhab nashode", 10000)
                            Exit Sub
                        End If
                    End Using

                Else

                    Using dr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, queryText, True)

                        If dr.HasRows Then
                            dr.Read()
                            groupMarkUp = CByte(dr(CallerVerifier.GetString2(-1144295311)))

                            If dr.Item("PerSona2").ToString.Length > 0 Then
                                Memo7.Text = dr.Item("PerSona2")
                            End If

                        Else
                            GridHelper.ShowTimedAlert("Item entekhab nashode", 10000)
                            Exit Sub
                        End If
                    End Using

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("ﺧﻄﺎ ﺩﺭ ﻧﺎﻡ ﻛﺪﮔﺮﻭﻩ ﻛﺎﻻ : " + ex.Message.ToString, 10000)
        Finally
            UpdateSecondaryDirection()
            ' LoadHeader does not use its sender or e arguments, so it can be called directly with
            ' Nothing.
            LoadHeader(Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the LookUp8 record's Name into TextBox3, both as displayed text and in Tag, and its
    ''' GroupPartId into GroupLookUp. When no row is found, those editors keep their previous
    ''' values. An invalid selection clears the text and sets the group to 0D. The finally block
    ''' refreshes the fourth label and the day difference on every path.
    ''' </summary>
    Private Sub LoadHeader(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then

                queryText =
                CallerVerifier.GetString2(-1144044582) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144295986) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144295984) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144296059) &
                IIf(extraColumns.Length > 0, extraColumns, CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144296089) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144296105) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144296174) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144295714) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144295745) &
                CallerVerifier.GetString2(-1144295808) &
                CInt(LookUp8.EditValue).ToString & CallerVerifier.GetString2(-1144100262)


                If DataAccess.IsDirty Then
                    ' The readers in this method are closed explicitly rather than through Using
                    ' blocks.
                    Dim dr As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)

                    If dr.HasRows Then
                        dr.Read()
                        TextBox3.Text = dr("Name")
                        TextBox3.Tag = dr("Name")
                        GroupLookUp.EditValue = dr("GroupPartId")
                    End If

                    dr.Close()
                    dr = Nothing

                Else

                    ' This OleDb path mirrors the SqlClient branch above, reading the same two
                    ' columns.
                    Dim dr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, queryText, True)

                    If dr.HasRows Then
                        dr.Read()
                        TextBox3.Text = dr("Name")
                        TextBox3.Tag = dr("Name")
                        GroupLookUp.EditValue = dr("GroupPartId")
                    End If

                    dr.Close()
                    dr = Nothing

                End If

            Else
                TextBox3.Text = String.Empty
                GroupLookUp.EditValue = 0D
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143597411) + ex.Message.ToString, 10000)
        Finally
            RefreshFourthLabel()
            UpdateDayDifference()
        End Try


    End Sub

    ''' <summary>
    ''' Differs from LoadItemRecord in what happens afterwards. On success it calls
    ''' UpdateSecondaryDirection and copies the id nowhere else, and its finally refreshes only the
    ''' fourth label. The same query fragments are used, with SecondLookUp's id in place of
    ''' LookUp34's.
    ''' </summary>
    Private Sub LoadSecondItemRecord(ByVal sender As Object, ByVal e As EventArgs)

        ' This mirrors LoadItemRecord for the second brand. It uses its own fields, PathText and
        ' SecondCombo, so the two brands never overwrite each other's state.
        secondBrandMarkUp = 0
        secondBrandCode = 0
        secondBrandImportId = 0

        PathText().EditValue = 0D

        Try


            If GridHelper.ValidateSearchLookUpEdit(SecondLookUp, String.Empty, False, False) Then

                If SecondLookUp.EditValue.ToString.Length > 0 Then

                    queryText =
                        CallerVerifier.GetString2(-1144294668) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294767) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294840) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294854) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294453) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294468) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294504), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294559) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294569) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294628) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294182) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294223) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294271), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294289) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294329), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294356) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294382) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144293945) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293981), CallerVerifier.GetString2(-1144099316)) &
                        CallerVerifier.GetString2(-1144294008) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294000), CallerVerifier.GetString2(-1144100244)) &
                        CallerVerifier.GetString2(-1144294025) &
                        CInt(SecondLookUp.EditValue).ToString & CallerVerifier.GetString2(-1144100262)

                    If DataAccess.IsDirty Then
                        Using dr As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)

                            If dr.HasRows Then
                                dr.Read()
                                Try
                                    secondBrandMarkUp = CByte(dr("MarkUp"))
                                    secondBrandCode = CInt(dr("CodeBrand"))
                                    secondBrandImportId = CInt(dr("ImportId"))

                                    PathText().EditValue = dr("OffPrice")

                                    If dr("PerSona") = 0 Then
                                        SecondCombo.EditValue = DBNull.Value
                                    Else
                                        SecondCombo.EditValue = dr("PerSona")
                                    End If
                                Catch ex As Exception
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ﺩﺍﺩﻩ ﻫﺎ ﻧﺎﺩﺭﺳﺖ"), 10000)
                                End Try

                            Else
                                secondBrandMarkUp = 0
                                secondBrandCode = 0
                                secondBrandImportId = 0
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("ﻋﺪﻡ ﺗﻌﺮﻳﻒ ﺑﺮﻧﺪ"), TranslationModule.Translate("ﺧﻄﺎ"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If


                        End Using

                    Else
                        Using dr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, queryText, True)

                            If dr.HasRows Then
                                dr.Read()
                                Try
                                    ' Conversion failures behave as in the first brand loader:
                                    ' fields assigned before the bad column keep their new values,
                                    ' and the rest stay at 0.
                                    secondBrandMarkUp = CByte(dr("MarkUp"))
                                    secondBrandCode = CInt(dr("CodeBrand"))
                                    secondBrandImportId = CInt(dr("ImportId"))

                                    PathText().EditValue = dr("OffPrice")

                                    If dr("PerSona") = 0 Then
                                        SecondCombo.EditValue = DBNull.Value
                                    Else
                                        SecondCombo.EditValue = dr("PerSona")
                                    End If
                                Catch ex As Exception
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ﺩﺍﺩﻩ ﻫﺎ ﻧﺎﺩﺭﺳﺖ"), 10000)
                                End Try

                            Else
                                ' On this OleDb path the OffPrice editor is also reset before the
                                ' warning. The early exit skips UpdateSecondaryDirection, but the
                                ' finally still runs.
                                secondBrandMarkUp = 0
                                secondBrandCode = 0
                                secondBrandImportId = 0
                                PathText().EditValue = 0D
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("ﻋﺪﻡ ﺗﻌﺮﻳﻒ ﺑﺮﻧﺪ"), TranslationModule.Translate("ﺧﻄﺎ"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                        End Using

                    End If


                    ' LoadDescription also calls this method in its own finally block, so the
                    ' secondary direction is recalculated after either the second brand or the
                    ' group changes.
                    UpdateSecondaryDirection()

                End If

            Else
                ' As in the first loader, an invalid selection silently resets this brand's state
                ' and the PathText editor.
                secondBrandMarkUp = 0
                secondBrandCode = 0
                secondBrandImportId = 0
                PathText().EditValue = 0D
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144293158) + ex.Message.ToString, 10000)
        Finally
            ' Only the fourth label is refreshed here. LoadHeader refreshes the same label, so its
            ' final state depends on which of the two ran last.
            RefreshFourthLabel()
        End Try

    End Sub

    Private Sub OnQuantityChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The line amount is calculated before the quantity is copied to Spin13. For example, 3
        ' × 12.5 puts 37.5 into TextBox52.
        MultiplyValues(PrimarySpinEdit, TextBox30, TextBox52)
        ' MultiplyValues catches its own errors, so Spin13 is still synced to PrimarySpinEdit even
        ' when the multiplication fails.
        Spin13.EditValue = PrimarySpinEdit.EditValue
    End Sub

    ''' <summary>
    ''' Multiplies the two editors' values through late binding and writes the product into the
    ''' result editor, then recalculates totals with SumAmounts. For example, 4 and 2.5 give 10
    ''' before the totals are summed. If the multiplication throws, the result editor keeps its old
    ''' value, SumAmounts is skipped, and a 10-second alert shows the error.
    ''' </summary>
    Private Sub MultiplyValues(ByVal factor1 As DevExpress.XtraEditors.TextEdit, ByVal factor2 As DevExpress.XtraEditors.TextEdit, ByVal result As DevExpress.XtraEditors.TextEdit)
        Try
            result.EditValue = factor1.EditValue * factor2.EditValue
            SumAmounts()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144293162) + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
