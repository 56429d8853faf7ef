' Sets up a filter form on load and handles its buttons, which open child entry forms, reports and
' grids based on date ranges and checked lists. On load the form runs three independent checks
' that can each show an error and close it. It then requires nonzero FormLauncher.LineCount and
' ColumnCount before registering itself in ServiceRegistry, setting all four date editors to
' today, binding and fully checking three combos, and filling the product lookup.
' DateEdit1/DateEdit2 form the range used by the detail report and DateEdit3/DateEdit4 the range
' used by the preview grid, and each report rejects an end date earlier than its start. Most
' button handlers disable their own button while a form or report is opened and re-enable it
' afterwards, and OnFormClosed clears the registry slot that was set at load.
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices
Imports System.Math
Imports DevExpress.XtraScheduler
Imports System.Windows.Forms
Imports DevExpress.Utils.Svg

Partial Public NotInheritable Class BatchFilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Closing raises FormClosed, so OnFormClosed then empties the BatchFilterForm registry slot.
    ''' </summary>
    Private Sub OnCloseClicked(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing the slot here pairs with the SetBatchFilterForm(Me) call made during load.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetBatchFilterForm(Nothing)
    End Sub

    ''' <summary>
    ''' This is the form's Load handler despite its name. Its order is checks first, then count
    ''' preconditions, then registration and control setup, all inside one Try whose Finally always
    ''' translates the form.
    ''' </summary>
    Private Sub OnGenerateReportClicked(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Each of the three checks below stands on its own, so several error boxes can appear
            ' in a row, and every error box in this file shares the same translated title string.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Feature number 236 is checked here. The splash screen is closed first, and the False
            ' argument keeps CloseForm from throwing when no splash screen is open.
            If (Not MainMenuHelper.IsFeatureAllowed(236, CallerVerifier.GetString2(-1144247508))) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                ' The message is the translated text followed by the number 236, a separator and
                ' AppHelper.AppInfo, and the F9 hint reuses the same text and number.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 236 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If


            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143437520)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Returning here skips registering the BatchFilterForm slot and leaves the date editors and combos
            ' unfilled.
            If FormLauncher.LineCount = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143595187), 10000)
                Exit Sub
            End If

            ' Both counts must be nonzero, and each failure shows a 10-second timed alert instead
            ' of a message box.
            If FormLauncher.ColumnCount = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143542597), 10000)
                Exit Sub
            End If

            ' Registers this form in the BatchFilterForm slot. OnFormClosed resets the slot to Nothing, so the
            ' registration lasts only while the form is open.
            ServiceRegistry.SetBatchFilterForm(Me)

            ' Giving all four editors the same day makes both ranges valid at first, because an
            ' end equal to its start passes the end-before-start checks.
            DateEdit1.DateTime = Today
            DateEdit2.DateTime = Today
            DateEdit3.DateTime = Today
            DateEdit4.DateTime = Today

            ' The Tag holds the same string that is read back through CStr(ItemCombo1.Tag) as the
            ' query for the binding, so the Tag and the bound source always match.
            ItemCombo1.Tag = CallerVerifier.GetString2(-1143542716)
            GridHelper.BindCheckedComboBoxToQuery(ItemCombo1, CStr(ItemCombo1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784))

            ItemCombo3.Tag = CallerVerifier.GetString2(-1143542463)
            GridHelper.BindCheckedComboBoxToQuery(ItemCombo3, CStr(ItemCombo3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144673502))

            ItemCombo2.Tag = CallerVerifier.GetString2(-1143542060)
            GridHelper.BindCheckedComboBoxToQuery(ItemCombo2, CStr(ItemCombo2.Tag), CallerVerifier.GetString2(-1143594682), CallerVerifier.GetString2(-1143594682))

            ' CheckAll runs after all three bindings, so every item the queries loaded starts out
            ' checked.
            ItemCombo1.CheckAll()
            ItemCombo3.CheckAll()
            ItemCombo2.CheckAll()

            ' LegendItems is read only after LoadLegendItems, and the descriptions become a
            ' one-column table whose column name is also passed as the lookup's display and value
            ' member.
            BookingRules.LoadLegendItems()
            Dim tenants = BookingRules.LegendItems.Select(Function(id) id.Description).ToList
            Dim tb = DataAccess.CreateSingleStringColumnTable(tenants, CallerVerifier.GetString2(-1143542259))
            GridHelper.BindLookUpTable(ProductLookup, tb, CallerVerifier.GetString2(-1143542259), CallerVerifier.GetString2(-1143542259), String.Empty, False, 12)

        Catch ex As Exception
            ' Any exception during setup appears in an error box with the message text, and the
            ' form is left open.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally also runs after the early Exit Sub returns above, so the form is translated
            ' even when setup stops partway.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub OnStartDateBackClicked(sender As Object, e As EventArgs)
        ' Date strips the time both before and after the step, so a value at 14:30 becomes
        ' midnight of the previous day.
        DateEdit1.DateTime = DateEdit1.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub OnStartDateForwardClicked(sender As Object, e As EventArgs)
        DateEdit1.DateTime = DateEdit1.DateTime.Date.AddDays(+1).Date
    End Sub

    Private Sub OnStartDateSearchClicked(sender As Object, e As EventArgs)
        ' The editor's current text is passed along with DateEdit1 itself as the last argument,
        ' and the end-date search below uses the same call shape with DateEdit2.
        AppHelper.OpenEditorForm(Nothing, DateEdit1.Text, False, Nothing, True, True, 0, False, DateEdit1)
    End Sub

    Private Sub OnEndDateSearchClicked(sender As Object, e As EventArgs)
        AppHelper.OpenEditorForm(Nothing, DateEdit2.Text, False, Nothing, True, True, 0, False, DateEdit2)
    End Sub

    Private Sub OnEndDateBackClicked(sender As Object, e As EventArgs)
        DateEdit2.DateTime = DateEdit2.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub OnEndDateForwardClicked(sender As Object, e As EventArgs)
        DateEdit2.DateTime = DateEdit2.DateTime.Date.AddDays(+1).Date
    End Sub


    Private Sub OnKeyDownShowF9Hint(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Only F9 reacts, showing the feature 236 message text as information without AppInfo.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 236, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub OnOpenFirstChildFormClicked(sender As Object, e As EventArgs) Handles ActionButton10.Click
        ' The button stays disabled until the form has been found or created, which blocks
        ' repeated clicks during that time.
        ActionButton10.Enabled = False
        ' All three child-form buttons pass the same key to ActivateOwnedForm, so an open form
        ' from any of them is activated instead of opening another mode.
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594489)) Then
            Dim frm As New DataEntryForm4(1, String.Empty, String.Empty)
            Me.AddOwnedForm(frm)
            frm.Show()
        End If
        ActionButton10.Enabled = True
    End Sub

    Private Sub OnOpenSecondChildFormClicked(sender As Object, e As EventArgs) Handles ActionButton12.Click
        ActionButton12.Enabled = False
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594489)) Then
            Dim frm As New DataEntryForm4(2, String.Empty, String.Empty)
            Me.AddOwnedForm(frm)
            frm.Show()
        End If
        ActionButton12.Enabled = True
    End Sub

    Private Sub OnOpenThirdChildFormClicked(sender As Object, e As EventArgs) Handles ActionButton11.Click
        ActionButton11.Enabled = False
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594489)) Then
            Dim frm As New DataEntryForm4(3, String.Empty, String.Empty)
            Me.AddOwnedForm(frm)
            frm.Show()
        End If
        ActionButton11.Enabled = True
    End Sub

    Private Sub OnExportFirstReportClicked(sender As Object, e As EventArgs) Handles ActionButton6.Click
        ActionButton6.Enabled = False
        ' The filter is built by joining fixed strings with DataAccess.FalseText and a path from
        ' BuildQualifiedPath.
        FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597375), _
                                                                      CallerVerifier.GetString2(-1143542252) & DataAccess.FalseText & CallerVerifier.GetString2(-1143595764) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143595758), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143541788), _
                                                                      False, False, False, True)
        ActionButton6.Enabled = True
    End Sub

    Private Sub OnExportSecondReportClicked(sender As Object, e As EventArgs) Handles ActionButton13.Click
        ActionButton13.Enabled = False
        FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597382), _
                                                                      CallerVerifier.GetString2(-1143542252) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262), _
                                                                      True, False, True, False)
        ActionButton13.Enabled = True
    End Sub

    Private Sub OnRunPlainReportClicked(sender As Object, e As EventArgs) Handles ActionButton15.Click
        ActionButton15.Enabled = False
        ' This uses the same report key and flags as ActionButton6 but passes an empty filter.
        FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597375), _
                                                                      String.Empty, False, False, False, True)
        ActionButton15.Enabled = True
    End Sub

    Private Sub OnRunFilteredReportClicked(sender As Object, e As EventArgs) Handles ActionButton14.Click
        ActionButton14.Enabled = False
        ' This uses the same report key and flags as ActionButton13 but passes an empty filter.
        FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143597382), _
                                                                      String.Empty, True, False, True, False)
        ' Instead of being set to True, ActionButton14 ends up with whatever enabled state
        ' ActionButton15 has.
        ActionButton14.Enabled = ActionButton15.Enabled
    End Sub

    Private Sub OnOpenDetailReportClicked(sender As Object, e As EventArgs)
        Try

            ' Only LineCount is required here, and this handler does not disable any button.
            If FormLauncher.LineCount = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143595187), 10000)
                Exit Sub
            End If

            ' Only the date parts are compared, so start and end on the same day pass.
            If DateEdit2.DateTime.Date < DateEdit1.DateTime.Date Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143541769), 10000)
                Exit Sub
            End If

            ' A new grid is built only when no owned form matches this key.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) = False Then

                Dim Condition As String = String.Empty
                ' The DataAccess.IsDirty flag chooses which of two fixed condition strings is
                ' placed into the query.
                If DataAccess.IsDirty Then
                    Condition = CallerVerifier.GetString2(-1143541866)
                Else
                    Condition = CallerVerifier.GetString2(-1143541983)
                End If

                ' The query joins DefaultBackgroundPath several times, the condition, LineCount,
                ' and the end date followed by the start date, each passed through
                ' FormatValueForQuery. It is stored in DataAccess.ControlTypeName, so that field
                ' holds the last query built here.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143541592) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143541101) & Condition & CallerVerifier.GetString2(-1143540890) & FormLauncher.LineCount.ToString & CallerVerifier.GetString2(-1143540414) & AppHelper.FormatValueForQuery(DateEdit2.Text) & CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(DateEdit1.Text) & CallerVerifier.GetString2(-1144245696)

                ' The grid form receives the stored query text rather than a separate copy built
                ' again.
                Dim frm As New GridForm8(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143543175),
                                         1024, 728, String.Empty, String.Empty,
                                         True, True, True, True, True, True, True, True, True, True,
                                         Nothing, Nothing, Nothing, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If

        Catch ex As Exception
            ' Failures appear as a 10-second alert with a fixed prefix in front of the exception
            ' message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507133) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRunSummaryReportClicked(sender As Object, e As EventArgs) Handles ActionButton16.Click
        Try

            ' These are the same two count preconditions checked at load, tested again when the
            ' button is clicked.
            If FormLauncher.LineCount = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143595187), 10000)
                Exit Sub
            End If

            If FormLauncher.ColumnCount = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143542597), 10000)
                Exit Sub
            End If

            ActionButton16.Enabled = False
            ' Both LineCount and ColumnCount are embedded in the filter text, and all four
            ' trailing flags are False.
            FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1143539986), CallerVerifier.GetString2(-1143540025) & FormLauncher.LineCount.ToString & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColumnCount.ToString & CallerVerifier.GetString2(-1144051193), False, False, False, False)
            ActionButton16.Enabled = True

        Catch ex As Exception
            ' The catch re-enables the button, because an exception skips the line that re-enables
            ' it above.
            ActionButton16.Enabled = True
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OnOpenPreviewGridClicked(sender As Object, e As EventArgs) Handles ActionButton17.Click
        Try

            ' The button is disabled before validation, and the Finally block re-enables it even
            ' after the Exit Sub below.
            ActionButton17.Enabled = False

            ' This report checks the second range, DateEdit3 to DateEdit4, using dates only.
            If DateEdit4.DateTime.Date < DateEdit3.DateTime.Date Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143541769), 10000)
                Exit Sub
            End If


            ' A Nothing first table means no grid is opened and the GridDataForm5 flags are left
            ' unchanged.
            Dim TupleTables = BuildScheduleTables(True, 0)
            ' Item1 decides whether a grid opens at all, and Item2 is passed along as the primary
            ' table.
            Dim co As DataTable = TupleTables.Item1
            Dim PrimaryTable As DataTable = TupleTables.Item2

            If co IsNot Nothing Then

                ' The form's _filterText field supplies the filter shown by the new grid.
                Dim frm As New GridDataForm5(co, PrimaryTable, CallerVerifier.GetString2(-1143594564),
                                             1124, 780, _filterText,
                                             100, 100,
                                             CallerVerifier.GetString2(-1143540033),
                                             True, True, True, True, True, True, True, True, True, True)

                Me.AddOwnedForm(frm)
                ' Passing Me to Show sets this form as owner a second time, after AddOwnedForm has
                ' already done so.
                frm.Show(Me)
                ' The filter flags on the GridDataForm5 slot are set only after the grid form has been shown.
                ServiceRegistry.GetGridDataForm5()._isFiltered = True
                ' Like the line above, this writes through ServiceRegistry.GetGridDataForm5 rather
                ' than frm, so it reaches whatever form holds that slot at this point.
                ServiceRegistry.GetGridDataForm5()._filterId = 0

            End If
        Catch ex As Exception
            ' Errors appear as a timed alert with a prefix of their own.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)

        Finally
            ' This runs on every path, including validation failure and exceptions.
            ActionButton17.Enabled = True
        End Try
    End Sub

End Class
