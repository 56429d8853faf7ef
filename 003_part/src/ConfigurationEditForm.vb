<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ConfigurationEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning another control to one of
    ''' these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _searchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls
    ''' directly but blocks the form while it runs.
    ''' </summary>
    Friend WithEvents _refreshTimer As System.Windows.Forms.Timer
    Friend WithEvents _clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _codeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _codeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _nameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _descriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _descriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _priceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _priceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _quantityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _quantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _categoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _supplierLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _supplierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _unitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _unitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _photoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _clearPhotoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _notesTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _notesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _skuTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barcodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barcodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _optionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _optionsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _statusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _printButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _exportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ownerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _ownerTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _dateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _typeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _locationLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _locationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _pathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _warehouseLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _warehouseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _carrierLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _trackingTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _trackingLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _referenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _currencyLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _currencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _commentTextEdit As DevExpress.XtraEditors.TextEdit

    Dim _isNewRecord As Boolean
    Dim _recordId As Integer
    Dim _closeAfterSave As Boolean
    Dim _allowMultiple As Boolean
    Dim _itemLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Dim _closeOnSelect As Boolean

    ''' <summary>
    ''' Default values of Optional parameters are compiled into each call site, so changing one here
    ''' needs the callers rebuilt; callers that pass arguments by position also depend on this
    ''' parameter order.
    ''' </summary>
    Public Sub New(ByVal isNewRecord As Boolean, Optional ByVal recordId As Integer = 0, Optional ByVal closeAfterSave As Boolean = False, Optional ByVal itemLookUp As DevExpress.XtraEditors.SearchLookUpEdit = Nothing, Optional ByVal allowMultiple As Boolean = False, Optional ByVal closeOnSelect As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _isNewRecord = isNewRecord
        _recordId = recordId
        _closeAfterSave = closeAfterSave
        _allowMultiple = allowMultiple
        _closeOnSelect = closeOnSelect
        ' This is Nothing when the caller passes no editor, so every use of it needs a check.
        _itemLookUp = itemLookUp
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The finalizer path passes disposing False, when managed objects may already be
        ' finalized, so the container is disposed only on an explicit Dispose call; the Nothing
        ' check covers a form whose container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths so the base form always releases its own window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
