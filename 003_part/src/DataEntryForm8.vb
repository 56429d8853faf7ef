Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataEntryForm8
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (the finalizer path), other managed objects may already be
        ' finalized, so the container is disposed only on an explicit Dispose. The Nothing check
        ' covers the case where no component container was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths, so the base form always releases its window handle and its
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses. Assigning a new control to one of
    ''' these fields moves those handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents _mainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _titleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _titleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _subtitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _subtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _actionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _firstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _secondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _lookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _detailsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _detailsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _detailsNoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _detailsNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _contactGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _contactEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _contactLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _phoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _phoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _emailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _emailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _addressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _addressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _cityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _cityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _postcodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _postcodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _countryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _countryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _websiteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _websiteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _faxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _faxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _mobileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _mobileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _notesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _activeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _vipCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _newsletterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _gridLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _dataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _summaryTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _commentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _filterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _filterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _filterToEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _filterToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _filterValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _filterValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _filterFromEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _rangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _rangeSeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _rangeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _exactMatchCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _statusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton

#Region "set"
    ''' <summary>
    ''' This is set only in the constructor, always to the decimal text of an Integer, so it is
    ''' never Nothing or empty once the form exists.
    ''' </summary>
    Private _orderNumber As String
    Private _orderQuery As String
    Private _gridTextEdit As RepositoryItemTextEdit
#End Region

#Region "Sub"

    ''' <summary>
    ''' Zero means no order was given, but it is still stored as the text "0", so code that reads
    ''' _orderNumber cannot tell an omitted argument from an explicit zero. Negative ids are kept as
    ''' written; for example, -5 becomes "-5".
    ''' </summary>
    Public Sub New(Optional ByVal orderId As Integer = 0)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _orderNumber = CStr(orderId)
    End Sub

#End Region

End Class
