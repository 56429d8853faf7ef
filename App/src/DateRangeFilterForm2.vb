''' <summary>
''' This form filters orders by a date range and two multi-select checked lists, and shows how many
''' orders match out of the total. On load, the form fills the dates through the refresh handler,
''' binds both lists and checks every item. Any change to a date or a list calls UpdateFilter, which
''' rebuilds filterParts, reruns both counts and rewrites the group caption. The copy button reads
''' the same filterParts to build the header text for a print preview. DataAccess.ControlTypeName
''' serves every method as a shared scratch string for query and filter text.
''' </summary>
Public NotInheritable Class DateRangeFilterForm2
    Private totalOrderCount As Integer = 0
    Private filteredOrderCount As Integer = 0

    ''' <summary>
    ''' These are compared with each list's item count to decide whether that list adds a clause at
    ''' all.
    ''' </summary>
    Private checkedProductCount, checkedRegionCount As Integer
    ''' <summary>
    ''' Holds the filter clauses from the last UpdateFilter run, which the copy button reuses.
    ''' </summary>
    Private filterParts As List(Of String) = New List(Of String)

#Region "Stato Documento"

    ''' <summary>
    ''' Data più piccola
    ''' </summary>
    Private Function GetMinOrderDate() As Date
        ' Starts at Date.MaxValue, so a DBNull result or a failed query returns MaxValue.
        Dim minDate As Date = Date.MaxValue
        Try
            DataAccess.ControlTypeName = "data_ordine"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value AndAlso value < minDate Then minDate = CDate(value)
            Return minDate
        Catch
            Return minDate
        End Try
    End Function

    ''' <summary>
    ''' Data più grande
    ''' </summary>
    Private Function GetMaxOrderDate() As Date
        ' Starts at Date.MinValue, so a DBNull result or a failed query returns MinValue.
        Dim maxDate As Date = Date.MinValue
        Try
            DataAccess.ControlTypeName = "Data ordine"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value AndAlso value > maxDate Then maxDate = CDate(value)
            Return maxDate
        Catch
            Return maxDate
        End Try
    End Function

    ''' <summary>
    ''' Metodo che gestisce la crezione del filtro su barra
    ''' </summary>
    Private Sub UpdateFilter()
        Try
            filterParts.Clear()

            ' The date clause is added only when both editors have text; otherwise the date range
            ' is not filtered.
            If EndDateEdit.Text <> String.Empty And StartDateEdit.Text <> String.Empty Then
                ' EndDateEdit supplies the lower bound and StartDateEdit the upper bound, which
                ' matches how the refresh handler fills them.
                filterParts.Add("[data_ordine] >= #" & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "# AND [data_ordine] <= #" & AppHelper.FormatQuotedDate(StartDateEdit.Text) & "#")
            End If

            ' When every item is checked, no clause is added. For example, with 5 items and 3
            ' checked, an In list built from EditValue is added. IIf evaluates both branches, so
            ' the In text is built even when it is discarded.
            DataAccess.ControlTypeName = CStr(IIf(AreAllProductsChecked(), String.Empty, "[alterazioni_default_privaty] In(" & ProductSelector.EditValue & ")"))
            If DataAccess.ControlTypeName.Length <> 0 Then filterParts.Add(DataAccess.ControlTypeName)

            DataAccess.ControlTypeName = CStr(IIf(AreAllRegionsChecked(), String.Empty, "[LISTA1.3] In(" & RegionSelector.EditValue & ")"))
            If DataAccess.ControlTypeName.Length <> 0 Then filterParts.Add(DataAccess.ControlTypeName)

            ' The total is counted without filters, so it gives the denominator shown in the
            ' caption.
            totalOrderCount = DataAccess2.ExecuteScalarInt("Risultati cliente totalizzati")

            ' The joined clauses are appended to the query name, so the second count reflects the
            ' current filter.
            DataAccess.ControlTypeName = "Risultati fornitore totalizzati" & DataAccess.JoinListWithPrefix(filterParts, True)

            filteredOrderCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            ' If any query throws, the Catch shows the error and the previous counts and caption
            ' stay in place.
            FilterGroup.Text = String.Format(TranslationModule.Translate("Filtri (presenti {0} ordini su un totale di {1})"), filteredOrderCount, totalOrderCount)
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Function AreAllProductsChecked() As Boolean

        If ProductSelector.Properties.Items.Count = checkedProductCount Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub ProductSelector_EditValueChanged(sender As Object, e As EventArgs) Handles ProductSelector.EditValueChanged
        ' The checked count is updated before UpdateFilter runs, so AreAllProductsChecked compares
        ' against the new selection.
        Call GridHelper.UpdateCheckedCount(ProductSelector, ProductSelectorLabel, TranslationModule.Translate("Fornitori"), checkedProductCount)
        Call UpdateFilter()
    End Sub
    Private Function AreAllRegionsChecked() As Boolean
        If RegionSelector.Properties.Items.Count = checkedRegionCount Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub RegionSelector_EditValueChanged(sender As Object, e As EventArgs) Handles RegionSelector.EditValueChanged
        ' The checked count is updated first here for the same reason, so AreAllRegionsChecked
        ' sees the new selection.
        Call GridHelper.UpdateCheckedCount(RegionSelector, RegionSelectorLabel, TranslationModule.Translate("Riordino Ex."), checkedRegionCount)
        Call UpdateFilter()
    End Sub
    Private Sub CopyButton_Click(sender As Object, e As EventArgs) Handles CopyButton.Click
        DataAccess.ControlTypeName = DataAccess.JoinListWithPrefix(filterParts, True)
        ' Reuses the clauses from the last UpdateFilter run and rewrites the prefix and
        ' placeholder text so the result can serve as the print header.
        DataAccess.ControlTypeName = DataAccess.ControlTypeName.Replace("Ordine Cliente.", "cliente_")
        DataAccess.ControlTypeName = DataAccess.ControlTypeName.Replace("(Sconosciuto)", String.Empty)
        FormLauncher.OpenPrintPreview(Me, String.Empty, "Intestazione filtri documentoorders x Ufficio Marketing", DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub


#End Region

#Region "Form Magazzino"

#Region "CheckedComboBox Functions"

    ''' <summary>
    ''' Gestisce la reinizializzazione della form 
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            ProductSelector.CheckAll()
            RegionSelector.CheckAll()
            ' The lower-bound editor gets the earliest order date and the upper-bound editor gets
            ' the latest. Errors are swallowed by the empty Catch.
            EndDateEdit.DateTime = GetMinOrderDate()
            StartDateEdit.DateTime = GetMaxOrderDate()
        Catch
        End Try
    End Sub

    Private Sub EndDateEdit_EditValueChanged(sender As Object, e As EventArgs) Handles EndDateEdit.EditValueChanged
        UpdateFilter()
    End Sub

    Private Sub StartDateEdit_EditValueChanged(sender As Object, e As EventArgs) Handles StartDateEdit.EditValueChanged
        UpdateFilter()
    End Sub
    Private Sub TodayButton_Click(sender As Object, e As EventArgs) Handles TodayButton.Click
        ' Setting both editors to today narrows the range to a single day.
        EndDateEdit.EditValue = Today.Date
        StartDateEdit.EditValue = Today.Date
    End Sub
#End Region

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub DateRangeFilterForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Refresh runs before the lists are bound, so the lists are checked again after
            ' binding.
            Call RefreshButton_Click(Nothing, Nothing)

            ' The Tag holds the same column name that UpdateFilter uses in its In clause.
            ProductSelector.Tag = "alterazioni_default_privaty"
            Call GridHelper.BindCheckedComboBoxToQuery(ProductSelector, CStr(ProductSelector.Tag), "checkedcombobox", "Stato documento (Opzionale)")

            RegionSelector.Tag = "LISTA1.3"
            Call GridHelper.BindCheckedComboBoxToQuery(RegionSelector, CStr(RegionSelector.Tag), "checkedcombobox", "Fornitore (Opzionale)")

            RegionSelector.CheckAll()
            ProductSelector.CheckAll()
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so that translation runs even when binding fails.
            Call TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
End Class
