' Opens report, dashboard, grid, lookup, detail and record windows as owned forms of a parent
' form, and adds DevExpress conditional-formatting rules to grid columns. The report, dashboard
' and grid openers share one pattern: show the wait form, rebuild the shared
' DataAccess.ControlTypeName text, append a where clause built from whichever filter is non-empty,
' pass the finished text to the new form's constructor, register the form with AddOwnedForm, show
' it, and close the wait form in Finally. Each Add…Rule helper builds one GridFormatRule, binds it
' to a column looked up by name, adds it to the view's FormatRules, and turns any exception into a
' timed alert. Two nested classes hold data: FlagHolder holds a save outcome and its message, and
' FormatSettings holds display settings, register-entry values and entry-line values that are
' written and read through paired methods.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Module FormLauncher

    ''' <summary>
    ''' The license check runs before the wait form is shown, so an unlicensed install only gets the
    ''' translated error box and no window is opened. Finally still calls CloseForm on that path,
    ''' and its False argument keeps it from throwing when no wait form is open.
    ''' </summary>
    Public Sub OpenReportForm(owner As DevExpress.XtraEditors.XtraForm, firstFilter As String, caption As String, secondFilter As String)
        Try
            If Not AppHelper.IsLicenseValid Then
                XtraMessageBox.Show(TranslationModule.Translate("Akses fitur dikunci, segera aktivasi software anda!") & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("PERINGATAN"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dim nosf = String.Empty

                ' The final False tells SplashScreenManager not to throw if a wait form is already
                ' open, so a second quick call does not fail here.
                SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
                ' ControlTypeName is module-wide shared state. Assigning it here, rather than
                ' appending, drops whatever text an earlier opener left in it.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143467860)
                ' Only one where clause is ever appended, and firstFilter takes precedence. For
                ' example, with firstFilter "A" and secondFilter "B" only "A" reaches
                ' BuildWhereClause. With both empty, no clause is added. A Nothing filter makes
                ' .Length throw, and the Catch below reports that as a timed alert.
                If firstFilter.Length > 0 Then
                    DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(nosf, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
                ElseIf secondFilter.Length > 0 Then
                    DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(nosf, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
                ElseIf nosf.Length > 0 Then
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & vbCrLf & "-nomor_sf=" & nosf
                End If
                ' The "-enhanced" flag goes on its own line after any where clause, so it is
                ' always the last part of the text handed to the form.
                DataAccess.ControlTypeName &= vbCrLf & "-enhanced"

                ' The form gets the finished text as its first argument, along with the caption, a
                ' 960 by 700 size and a fixed layout key.
                Dim pb = New GridBrowserForm5(DataAccess.ControlTypeName, caption, 960, 700, "pos-pembayaran_penjualan-data-stn", CallerVerifier.GetString2(-1144099316), True, True, True, True, True, True, True, True, True)
                ' Making the window an owned form keeps it in front of the owner and lets Windows
                ' Forms minimize and close it together with the owner.
                owner.AddOwnedForm(pb)
                pb.Show()
            End If
        Catch ex As Exception
            ' Any failure, whether from BuildWhereClause, the constructor or Show, is shown as a
            ' timed alert with 10000 as the duration argument. The window is then not opened.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OpenDashboardForm(owner As DevExpress.XtraEditors.XtraForm, firstFilter As String, caption As String, secondFilter As String)
        Try
            Dim nosf = String.Empty
            SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            Dim pili As String = String.Empty

            ' DefaultBackgroundPath is spliced into the base text six times between fixed pieces,
            ' so a change to that path affects all six places at once.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143467963) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143467447)
            If firstFilter.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(nosf, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(nosf, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf nosf.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & vbCrLf & "-nomor_sf=" & nosf
            End If
            ' This opener closes the text with a fetched suffix, not the "-enhanced" line that the
            ' report and grid openers append.
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1143414110)
            pili = CallerVerifier.GetString2(-1143414147)
            ' Replace swaps every occurrence of the token in the layout string for the current
            ' ColorSchemeIndex. For example, an index of 3 puts "3" at each of those spots before
            ' the string is passed to the form.
            pili = pili.Replace(CallerVerifier.GetString2(-1144074046), ColorSchemeIndex.ToString())
            ' The form receives the shared text, the caption, a 1024 by 728 size and the
            ' colour-adjusted layout string built just above.
            Dim pb = New GridViewerForm2(DataAccess.ControlTypeName, caption, 1024, 728, pili, CallerVerifier.GetString2(-1144099316), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(pb)
            pb.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The icon set has two thresholds, and the higher one (5) is added before the lower one (0). A
    ''' cell that meets the 5 test takes the first bitmap, a cell that meets only the 0 test takes
    ''' the second, and a cell that fails both GreaterOrEqual tests gets no icon.
    ''' </summary>
    Public Sub AddIconSetRule(view As GridView, columnName As String)
        Try
            Dim fcf As New GridFormatRule()
            'Declare the FormatConditionRuleIconSet object. Initialize its properties.
            Dim ficon As New FormatConditionRuleIconSet()
            ficon.IconSet = New FormatConditionIconSet()

            Dim fcis As FormatConditionIconSet = ficon.IconSet
            Dim fcisi3 As New FormatConditionIconSetIcon()
            Dim fcisi1 As New FormatConditionIconSetIcon()

            fcisi3.Icon = ImageResources.GetBitmap643()
            fcisi1.Icon = ImageResources.GetBitmap593()

            fcis.ValueType = DevExpress.XtraEditors.FormatConditionValueType.Automatic
            fcisi3.Value = 5
            fcisi3.ValueComparison = FormatConditionComparisonType.GreaterOrEqual
            fcisi1.Value = 0
            fcisi1.ValueComparison = FormatConditionComparisonType.GreaterOrEqual

            fcis.Icons.Add(fcisi3)
            fcis.Icons.Add(fcisi1)
            fcf.Rule = ficon
            ' The rule is tied to the column found by name in the view's own column collection, so
            ' columnName must be a column of this view.
            fcf.Column = view.Columns(columnName)

            view.FormatRules.Add(fcf)
        Catch ex As Exception
            ' When an exception occurs before the Add call, the view is left without this rule and
            ' the user sees the message with the error text appended.
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub AddDataBarRule(view As GridView, columnName As String)
        Try
            Dim fcf As New GridFormatRule()
            Dim frule = New FormatConditionRuleDataBar
            fcf.Column = view.Columns(columnName)
            ' The predefined name selects one of DevExpress's built-in data-bar styles. Bar
            ' lengths scale with each cell's value relative to the column's range.
            frule.PredefinedName = "Green Gradient"

            fcf.Rule = frule
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub AddHighlightRule(view As GridView, columnName As String, colorName As String, applyToRow As Boolean)
        Try
            Dim fcf As New GridFormatRule()
            Dim frule = New FormatConditionRuleValue
            ' The rule is marked as expression-based, so the Expression string below decides which
            ' cells match. Value1 is not used.
            frule.Condition = FormatCondition.Expression

            fcf.Column = view.Columns(columnName)
            ' When applyToRow is False, ApplyToRow keeps its default, and only the cell in the
            ' named column is coloured.
            If applyToRow Then
                fcf.ApplyToRow = True
            End If
            ' The expression always compares the column's own value with the literal text 'Black',
            ' whatever colorName is. For example, columnName "Status" yields "[Status] = 'Black'".
            ' colorName only chooses the fill colour.
            frule.Expression = String.Format("[{0}] = 'Black'", columnName)
            ' Color.FromName resolves a known colour name such as "Red". A name it does not know
            ' gives a colour with an ARGB value of 0.
            frule.Appearance.BackColor = Color.FromName(colorName)
            fcf.Rule = frule
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub Add2ColorScaleRule(view As GridView, columnName As String)
        Try
            Dim fcf As New GridFormatRule()
            Dim frule = New FormatConditionRule2ColorScale
            fcf.Column = view.Columns(columnName)
            ' The two-colour scale shades each cell between the two predefined colours according
            ' to where its value falls in the column's range.
            frule.PredefinedName = "Red-Green Color Scale"

            fcf.Rule = frule
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub Add3ColorScaleRule(view As GridView, columnName As String)
        Try
            Dim fcf As New GridFormatRule()
            Dim frule3 = New FormatConditionRule3ColorScale
            fcf.Column = view.Columns(columnName)
            ' The three-colour scale adds a midpoint colour, so low, middle and high values each
            ' get their own shade.
            frule3.PredefinedName = "Green-Yellow-Red Color Scale"

            fcf.Rule = frule3
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub AddValueRule(view As GridView, columnName As String)
        Try
            Dim fcf As New GridFormatRule()
            Dim frule As New FormatConditionRuleValue
            fcf.Column = view.Columns(columnName)
            frule.PredefinedName = "Orange Fill"
            ' The comparison is strictly less than 0.2. A value of 0.15 gets the orange fill,
            ' while exactly 0.2 does not.
            frule.Condition = FormatCondition.Less
            frule.Value1 = 0.2
            fcf.Rule = frule
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub AddTopBottomRule(view As GridView, columnName As String)
        Try
            Dim fcf As New GridFormatRule()
            Dim frule As New FormatConditionRuleTopBottom
            fcf.Column = view.Columns(columnName)
            frule.PredefinedName = "Green Fill with Dark Green Text"
            ' Because RankType is Number, Rank 20 means the 20 highest cells, not the top 20
            ' percent. In a column of 100 rows, the 20 largest values are filled.
            frule.Rank = 20
            frule.RankType = FormatConditionValueType.Number
            frule.TopBottom = FormatConditionTopBottomType.Top
            fcf.Rule = frule
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub AddExpressionRule(view As GridView, columnName As String, expression As String)
        Try
            Dim fcf As New GridFormatRule()
            Dim frule As New FormatConditionRuleExpression
            fcf.Column = view.Columns(columnName)
            ' ApplyToRow styles the whole row when the caller's expression holds for it. The named
            ' column is still set because the rule must be attached to a column.
            fcf.ApplyToRow = True
            frule.PredefinedName = "Green Fill with Dark Green Text"
            ' The expression is used exactly as given, so it must be valid DevExpress criteria
            ' syntax that names this view's columns.
            frule.Expression = expression
            fcf.Rule = frule
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub AddDataUpdateRule(view As GridView, columnName As String)
        Try
            Dim fcf = New GridFormatRule()
            Dim frule = New FormatConditionRuleDataUpdate
            fcf.Column = view.Columns(columnName)
            fcf.Name = "Real time formatting"
            ' Highlighting starts only when a cell's value rises. Decreases and unchanged values
            ' leave the cell as it is, and the fill and alert icon stay for the HighlightTime of
            ' 500.
            frule.HighlightTime = 500
            frule.Icon.PredefinedName = "Alert Icon"
            frule.PredefinedName = "Light Red Fill"
            frule.Trigger = DevExpress.XtraEditors.FormatConditionDataUpdateTrigger.ValueIncreased
            fcf.Rule = frule
            view.FormatRules.Add(fcf)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan, periksa kembali data anda" & vbCrLf & ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub OpenLookUpForm2(owner As DevExpress.XtraEditors.XtraForm, as2aEditEntryRPIS As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, as2aEditEntrySLUE As DevExpress.XtraEditors.SearchLookUpEdit)
        Try
            SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            ' The leading True and the zero product code open FilterForm in its lookup mode. The
            ' two lookup editors are handed over so the form can act on them.
            Dim pb = New FilterForm(True, 0, False, Nothing, Nothing, String.Empty, Nothing, Nothing, as2aEditEntryRPIS, as2aEditEntrySLUE)
            owner.AddOwnedForm(pb)
            pb.Show()
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OpenDetailForm(owner As DevExpress.XtraEditors.XtraForm, pass_KodeProduct As Integer, pass_GridControl As GridControl, pass_actionEntry As String, ToolStripLabel4 As ToolStripLabel, pass_BukaTab As Boolean, pass_Form As Form, pass_GridView As GridView, as2aEditEntryRPIS As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, as2aEditEntrySLUE As DevExpress.XtraEditors.SearchLookUpEdit)
        Try
            SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            ' A product code must be above zero. A code of 0 or less, such as when nothing is
            ' selected, shows the translated warning and opens no form.
            If pass_KodeProduct > 0 Then
                Dim pb = New FilterForm(False, pass_KodeProduct, pass_BukaTab, pass_Form, pass_GridControl, pass_actionEntry, ToolStripLabel4, pass_GridView, as2aEditEntryRPIS, as2aEditEntrySLUE)
                owner.AddOwnedForm(pb)
                pb.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Tidak ada Produk yang dipilih!"), TranslationModule.Translate("PERINGATAN"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ' The filter and caption are taken as Object so that a call with Nothing for both, OpenGridForm(form,
    ' Nothing, Nothing, text), binds to the grid overload (FormLauncher.EntityAndDashboardForms.vb) it means.
    Public Sub OpenGridForm(owner As DevExpress.XtraEditors.XtraForm, firstFilter As Object, caption As Object, secondFilter As String)
        Try
            Dim nosf = String.Empty
            SplashScreenManager.ShowForm(owner, GetType(WaitForm), True, True, False)
            ' As in OpenReportForm, this resets the shared text, appends at most one where clause
            ' (firstFilter first), and then adds the "-enhanced" line. Only the base text and the
            ' layout key passed to GridDataForm7 differ.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143413988)
            If firstFilter.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(nosf, firstFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf secondFilter.Length > 0 Then
                DataAccess.ControlTypeName &= DataAccess.BuildWhereClause(nosf, secondFilter, True, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            ElseIf nosf.Length > 0 Then
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & vbCrLf & "-nomor_sf=" & nosf
            End If
            DataAccess.ControlTypeName &= vbCrLf & "-enhanced"
            Dim pb = New GridDataForm7(DataAccess.ControlTypeName, caption, 1024, 728, "acc-coa_baru-browse-stn", CallerVerifier.GetString2(-1144099316), True, True, True, True, True, True, True, True, True)
            owner.AddOwnedForm(pb)
            pb.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OpenRecordForm(IDPoint As Integer)
        Try
            ' This opener has no owner parameter. It uses the application host form both as the
            ' wait form's parent and as the owner of the new window.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            ' A new RecordsForm3 is built only when ActivateOwnedForm returns False for the
            ' fetched form name. IDPoint is passed as the form's last argument.
            If Not ActivateOwnedForm(AppHost.AppHost.AppHost(), CallerVerifier.GetString2(-1144884243)) Then
                Dim pb = New RecordsForm3("List Cuti", String.Empty, "pos-data-cuti-karyawan", True, True, True, Nothing, Nothing, IDPoint)
                AppHost.AppHost.AppHost().AddOwnedForm(pb)
                pb.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OpenSelectedItemForm(lookUp As LookUpEdit)
        Try
            ' The lookup is validated before anything else. If ValidateLookUpEdit returns False,
            ' no form is opened and only the cursor reset in Finally runs.
            If GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, False) Then
                If Not ActivateOwnedForm(AppHost.AppHost.AppHost(), CallerVerifier.GetString2(-1143412743)) Then
                    ' CInt converts the lookup's EditValue to the id passed to MainForm8. An
                    ' EditValue that cannot be converted throws, and the empty Catch hides that
                    ' failure.
                    Dim pb = New MainForm8(False, 0, "List Cuti", CInt(lookUp.EditValue), Nothing, Nothing, String.Empty)
                    AppHost.AppHost.AppHost().AddOwnedForm(pb)
                    pb.Show()
                End If
            End If
        Catch ex As Exception
        Finally
            ' No wait form is shown here, so Finally only restores the host's arrow cursor.
            AppHost.AppHost.AppHost().Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' The two SetStatus overloads are chosen by argument type: a Boolean sets IsActive and a
    ''' String sets Caption. Succeeded and ErrorMessage read those same two properties, so
    ''' SetStatus(False) followed by SetStatus("msg") gives Succeeded = False and ErrorMessage =
    ''' "msg".
    ''' </summary>
    Public NotInheritable Class FlagHolder
        Public Property IsActive As Boolean = False
        Public Property Caption As String

        ' The outcome of a save (IsActive) and its message or new id (Caption), under the names
        ' SaveEntryLine and its callers use.
        Public Sub SetStatus(ByVal value As Boolean)
            IsActive = value
        End Sub

        Public Sub SetStatus(ByVal value As String)
            Caption = value
        End Sub

        Public ReadOnly Property Succeeded As Boolean
            Get
                Return IsActive
            End Get
        End Property

        Public ReadOnly Property ErrorMessage As String
            Get
                Return Caption
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Holds three groups of values on one object: the auto-properties with their declared
    ''' defaults, the Esodo_ register-entry fields, and private entry-line fields exposed through
    ''' the accessor functions and setters below.
    ''' </summary>
    Public NotInheritable Class FormatSettings
        Public Property IsLocked As Boolean = False
        Public Property DisplayText As String
        Public Property RowIndex As Integer
        Public Property ColumnIndex As Integer
        Public Property SourceRow As DataRow
        Public Property FormatText As String = String.Empty
        Public Property MinimumValue As Decimal = 1D
        Public Property MaximumValue As Decimal = 0D
        Public Property IsVisible As Boolean = True
        Public Property StepValue As Decimal = -1D
        Public Property SortOrder As Integer = 0
        ''' <summary>
        ''' The default group name is fetched each time a FormatSettings instance is constructed,
        ''' because auto-property initializers run during construction.
        ''' </summary>
        Public Property GroupName As String = CallerVerifier.GetString2(-1144125052)
        Public Property PageIndex As Integer
        Public Property PageSize As Integer
        Public Property StartOffset As Integer = 0
        Public Property EndOffset As Integer = 0
        Public Property Tolerance As Decimal = 0D
        Public Property RetryCount As Integer = 0
        Public Property TimeoutSeconds As Integer = 0
        Public Property IsDirty As Boolean = False
        Public Property TagLabel As String = String.Empty
        ' The register entry of a posted document's line that PostLedgerEntry writes: the document
        ' and item kind, name, quantity, VAT and total, item list, paid flag, send flag, comment and
        ' the day and shortage counts.
        Public Property Esodo_ParastatikoId As Integer
        Public Property Esodo_EidosId As Integer
        Public Property Esodo_Onoma As String = String.Empty
        Public Property Esodo_Posotita As Decimal
        Public Property Esodo_FpaAxia As Decimal
        Public Property Esodo_Synoliki As Decimal
        Public Property Esodo_List1 As Integer
        Public Property Esodo_Eksofleitai As Integer
        Public Property Esodo_Apostoli As Boolean
        Public Property Esodo_Comment As String = String.Empty
        Public Property Esodo_Meres As Integer
        Public Property Esodo_Dian As Integer

        ' The values of one entry line that SaveEntryLine writes, read through the accessors below.
        ' The document import sets them through the setters at the end, each joined to the value
        ' its argument's type and order fit.
        Private _priceListRow As DataRow
        Private _customerId, _priceListId, _vatSource, _categoryId, _entryNumber, _chequeDate, _chequeNumber, _bankId, _safeId, _affairId, _projectId As Integer
        Private _descriptionSuffix As String = String.Empty
        Private _vatColumnName As String = String.Empty
        Private _customerLanguage As String = String.Empty
        ''' <summary>
        ''' VatRateOverride returns -1 until SetVatRateOverride stores a rate.
        ''' </summary>
        Private _vatRateOverride As Decimal = -1D
        Private _priceIncludesVat As Boolean
        Private _amount, _quantity As Decimal

        Public Function PriceListRow() As DataRow
            Return _priceListRow
        End Function
        ''' <summary>
        ''' DataRow is a reference type, so the stored row is the caller's row itself. Later edits
        ''' to that row show up through PriceListRow.
        ''' </summary>
        Public Sub SetPriceListRow(ByVal row As DataRow)
            _priceListRow = row
        End Sub
        Public Function CustomerId() As Integer
            Return _customerId
        End Function
        Public Function PriceListId() As Integer
            Return _priceListId
        End Function
        Public Function DescriptionSuffix() As String
            Return _descriptionSuffix
        End Function
        Public Function VatRateOverride() As Decimal
            Return _vatRateOverride
        End Function
        Public Function VatSource() As Integer
            Return _vatSource
        End Function
        Public Function VatColumnName() As String
            Return _vatColumnName
        End Function
        Public Function PriceIncludesVat() As Boolean
            Return _priceIncludesVat
        End Function
        Public Function Amount() As Decimal
            Return _amount
        End Function
        Public Function Quantity() As Decimal
            Return _quantity
        End Function
        Public Function CategoryId() As Integer
            Return _categoryId
        End Function
        Public Function EntryNumber() As Integer
            Return _entryNumber
        End Function
        Public Function ChequeDate() As Integer
            Return _chequeDate
        End Function
        Public Function ChequeNumber() As Integer
            Return _chequeNumber
        End Function
        Public Function BankId() As Integer
            Return _bankId
        End Function
        Public Function SafeId() As Integer
            Return _safeId
        End Function
        Public Function AffairId() As Integer
            Return _affairId
        End Function
        Public Function ProjectId() As Integer
            Return _projectId
        End Function
        Public Function CustomerLanguage() As String
            Return _customerLanguage
        End Function

        ' The import's setters (besides SetPriceListRow above): the new document's number, the
        ' line's category and customer, its quantity, VAT rate and amount, whether the price
        ' includes VAT, and the description suffix.
        Public Sub SetEntryNumber(ByVal documentNumber As Integer)
            _entryNumber = documentNumber
        End Sub
        Public Sub SetCategoryId(ByVal category As Integer)
            _categoryId = category
        End Sub
        Public Sub SetQuantity(ByVal lineQuantity As Decimal)
            _quantity = lineQuantity
        End Sub
        ''' <summary>
        ''' Replaces the -1 default. Callers that read VatRateOverride see whatever rate was last
        ''' set here.
        ''' </summary>
        Public Sub SetVatRateOverride(ByVal vatRate As Decimal)
            _vatRateOverride = vatRate
        End Sub
        Public Sub SetPriceIncludesVat(ByVal includesVat As Boolean)
            _priceIncludesVat = includesVat
        End Sub
        Public Sub SetAmount(ByVal lineAmount As Decimal)
            _amount = lineAmount
        End Sub
        Public Sub SetCustomerId(ByVal customer As Integer)
            _customerId = customer
        End Sub
        Public Sub SetDescriptionSuffix(ByVal suffix As String)
            _descriptionSuffix = suffix
        End Sub
    End Class
End Module
