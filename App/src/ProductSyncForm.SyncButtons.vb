' Backs the sync and display buttons of a DevExpress product-sync form. Four click handlers share
' one pattern: they switch DetailTabs to SummaryTab, disable the clicked button, call a
' WooCommerceSync routine with ResultGridView and an overwrite flag, then re-enable the button. A
' fifth handler follows the same pattern to set category slugs to ids. RunSyncAsync reads store
' credentials through ReadSetting, builds a WooCommerceNET v3 client, and fetches attributes,
' terms and products in turn. The remaining handlers toggle strikeout on five check boxes and show
' a report form as an owned window.
Partial Public NotInheritable Class ProductSyncForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub RunBasicSync(sender As Object, e As EventArgs) Handles UndoButton.Click
        ' Changing the tab first leaves the summary page in view, and the button is disabled
        ' around the call, then enabled again after it.
        DetailTabs.SelectedTabPage = SummaryTab
        UndoButton.Enabled = False
        WooCommerceSync.SetCategorySlugsToIdsAsync()
        UndoButton.Enabled = True
    End Sub
    Private Sub RunSyncWithOverwrite(sender As Object, e As EventArgs) Handles AppendLogButton.Click
        DetailTabs.SelectedTabPage = SummaryTab
        AppendLogButton.Enabled = False
        ' True asks for the overwriting variant, and RunSyncWithoutOverwrite makes the same call
        ' with False.
        WooCommerceSync.DeleteUnmatchedProductsAsync(ResultGridView, True)
        AppendLogButton.Enabled = True
    End Sub
    Private Sub RunSyncWithoutOverwrite(sender As Object, e As EventArgs) Handles FilterButton.Click
        DetailTabs.SelectedTabPage = SummaryTab
        FilterButton.Enabled = False
        ' This is the same product call as RunSyncWithOverwrite, but it passes False for the
        ' overwrite flag.
        WooCommerceSync.DeleteUnmatchedProductsAsync(ResultGridView, False)
        FilterButton.Enabled = True
    End Sub
    Private Sub RunTermSyncWithOverwrite(sender As Object, e As EventArgs) Handles ValidateButton.Click
        DetailTabs.SelectedTabPage = SummaryTab
        ValidateButton.Enabled = False
        ' Categories follow the same pattern: this handler passes True, and
        ' RunTermSyncWithoutOverwrite passes False.
        WooCommerceSync.DeleteUnmatchedCategoriesAsync(ResultGridView, True)
        ValidateButton.Enabled = True
    End Sub
    Private Sub RunTermSyncWithoutOverwrite(sender As Object, e As EventArgs) Handles ConfigButton.Click
        DetailTabs.SelectedTabPage = SummaryTab
        ConfigButton.Enabled = False
        WooCommerceSync.DeleteUnmatchedCategoriesAsync(ResultGridView, False)
        ConfigButton.Enabled = True
    End Sub
    ''' <summary>
    ''' The setting stored under the given name, read from the program's settings key; no piece
    ''' held it.
    ''' </summary>
    Private Function ReadSetting(ByVal name As String) As Object
        ' The second argument is the fallback that GetValue returns when the name has no stored
        ' value.
        Return DataAccess.SettingsKey.GetValue(name, String.Empty)
    End Function

    Private Async Sub RunSyncAsync(sender As Object, e As EventArgs)
        ' The value comes back as Object and is narrowed to Boolean by late-bound conversion, so
        ' the stored value must be convertible to a Boolean.
        Dim rs0 As Boolean = ReadSetting("/UnL")
        ' RestAPI takes the store endpoint URL, then the key, then the secret; all three come from
        ' settings, and only the key is converted with ToString.
        Dim RestClient As New WooCommerceNET.RestAPI(ReadSetting("/synthuri0"), ReadSetting("/woockapi").ToString, ReadSetting("/wooscrapi0"))
        Dim ApiObject As New WooCommerceNET.WooCommerce.v3.WCObject(RestClient)
        Dim Attributes = Await ApiObject.ProductAttribute.GetAll()
        ' Terms are requested only for the attribute whose id is 2.
        Dim AttributeTerms = Await ApiObject.ProductAttributeTerm.GetAll(2)
        ' This dictionary is passed to Product.GetAll, which sends each pair as a query-string
        ' parameter of the products request.
        Dim AttributeLookup = New Dictionary(Of String, String) From {
                {"vaLs", "vaLs"},
                {"Lid", "Lid"},
                {"original_price", "original_price"},
                {"Ucharge", "Ucharge"},
                {"Ploss", "Ploss"},
                {"Sid", "Sid"},
                {"prd_excel", "prd_excel"},
                {"chcolumn", "chcolumn"},
                {"Img", "Img"},
                {"movedtosynthcol", "movedtosynthcol"},
                {"chcolumn0", "chcolumn0"},
                {"Charge", "Charge"},
                {"Cpr_tp", "Cpr_tp"},
                {"Coustom_grp", "Coustom_grp"},
                {"pluQty", "pluQty"},
                {"ImgURL", "ImgURL"},
                {"CatName", "CatName"},
                {"synthPrice", "synthPrice"},
                {"synthicexcel", "synthicexcel"},
                {"Tp", "Tp"},
                {"ap", "ap"},
                {"Img_folder", "Img_folder"},
                {"Cpr_tpc", "Cpr_tpc"},
                {"synthidCol", "isthidCol"},
                {"Cpr_tp_pc", "Cpr_tp_pc"},
                {"Al_Price", "Al_Price"},
                {"synthImg", "synthImg"},
                {"Charge_pc", "Charge_pc"},
                {"Oszdk", "Oszdk"},
                {"synthdesa", "synthdesa"},
                {"synthdesc", "synthdesc"},
                {"syntshCol", "syntshCol"},
                {"Pos", "Pos"}
            }
        ' The awaits run in order, attributes, then terms, then products, and each is a separate
        ' request.
        Dim prodsg = Await ApiObject.Product.GetAll(AttributeLookup)
    End Sub
    Private Sub ToggleStrikeoutFonts(sender As Object, e As EventArgs) Handles ToggleSwitch10.Toggled
        If ToggleSwitch10.Checked Then
            ' Font objects are immutable, so each check box gets a new Font built from its current
            ' name and size.
            SortCheck.Font = New Font(SortCheck.Font.Name, SortCheck.Font.Size, FontStyle.Strikeout)
            GroupCheck.Font = New Font(GroupCheck.Font.Name, GroupCheck.Font.Size, FontStyle.Strikeout)
            EnableCheck.Font = New Font(EnableCheck.Font.Name, EnableCheck.Font.Size, FontStyle.Strikeout)
            ReadOnlyCheck.Font = New Font(ReadOnlyCheck.Font.Name, ReadOnlyCheck.Font.Size, FontStyle.Strikeout)
            ExpandCheck.Font = New Font(ExpandCheck.Font.Name, ExpandCheck.Font.Size, FontStyle.Strikeout)
        Else
            ' The two-argument constructor gives a regular style, so switching off also drops any
            ' bold or italic the font had.
            SortCheck.Font = New Font(SortCheck.Font.Name, SortCheck.Font.Size)
            GroupCheck.Font = New Font(GroupCheck.Font.Name, GroupCheck.Font.Size)
            EnableCheck.Font = New Font(EnableCheck.Font.Name, EnableCheck.Font.Size)
            ReadOnlyCheck.Font = New Font(ReadOnlyCheck.Font.Name, ReadOnlyCheck.Font.Size)
            ExpandCheck.Font = New Font(ExpandCheck.Font.Name, ExpandCheck.Font.Size)
        End If
    End Sub
    Private Sub ShowSingleInstanceReport(sender As Object, e As EventArgs)
        ' The report form is added and shown only when ActivateOwnedForm returns False for the key
        ' "111".
        If Not FormLauncher.ActivateOwnedForm(Me, "111") Then
            ' As an owned form, it stays above this form and is minimized and closed along with
            ' it.
            Me.AddOwnedForm(AppHost.GetReportForm())
            AppHost.GetReportForm().Show()
        End If
    End Sub
End Class
