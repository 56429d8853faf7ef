' Declares the event-bound control fields of the appointment edit form (group panels, search and
' plain lookups, labels, date and time editors, buttons, tabs, a grid and a docked toolbar) and
' handles the form's close. When the form closes, the handler calls rux on the component returned
' by ServiceRegistry.GetComponent76, unless the class's _suppressMainRefresh flag is set. It then
' passes the form to FormLauncher.SaveFormBounds.
Partial Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events. Assigning a new control to a
    ''' field moves its handlers from the old control to the new one, so controls should be swapped
    ''' only through the field.
    ''' </summary>
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents CustomerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The BarManager hosts the bars and bar items declared here. The four BarDockControl fields
    ''' are the docking areas along the form's edges where its bars can sit.
    ''' </summary>
    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ProductGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SupplierGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents RegionGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RegistrationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ShowDetailsItem As DevExpress.XtraBars.BarCheckItem

    ''' <summary>
    ''' Runs after the form has closed. The refresh call and the bounds save share one Try, so an
    ''' exception from GetComponent76 or rux skips SaveFormBounds. Every exception is caught and
    ''' discarded, so neither step raises an error during close.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' When _suppressMainRefresh is True only the rux call is skipped; the bounds are still
            ' saved.
            If Not _suppressMainRefresh Then ServiceRegistry.GetComponent76().rux()
            FormLauncher.SaveFormBounds(Me)
        Catch ex As Exception
        End Try
    End Sub
End Class
