<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class EntryEditForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not when called from the
        ' finalizer. AndAlso skips the call when the designer never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This must run on every path and after the container cleanup, so the form's own controls
        ' and window handle are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this partial class attach to these controls. Assigning a
    ''' new instance to one of these fields moves those handlers onto it and detaches them from the
    ''' old one.
    ''' </summary>
    Private WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Private WithEvents _mainTabPage As DevExpress.XtraTab.XtraTabPage
    Private WithEvents _timeGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents _timeEdit As DevExpress.XtraEditors.TimeEdit
    Private WithEvents _dateEdit As DevExpress.XtraEditors.DateEdit
    Private WithEvents _dateLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _statusLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _ownerLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _ownerLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _typeLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _typeLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _amountLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each SearchLookUpEdit has its own GridView as its popup view. Keep the two in pairs when
    ''' adding or removing a search field.
    ''' </summary>
    Private WithEvents _customerSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _customerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _customerLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _referenceEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _productSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _productGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _productLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Private WithEvents _notesLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _referenceLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _amountEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _quantityLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _quantityEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _priceEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _totalEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _buttonOne As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _buttonTwo As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _buttonThree As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _infoLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _buttonFour As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents _detailsLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _buttonFive As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _buttonSix As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _detailEditOne As DevExpress.XtraEditors.TextEdit
    Private WithEvents _detailLabelOne As DevExpress.XtraEditors.LabelControl
    Private WithEvents _detailEditTwo As DevExpress.XtraEditors.TextEdit
    Private WithEvents _detailLabelTwo As DevExpress.XtraEditors.LabelControl
    Private WithEvents _detailMemo As DevExpress.XtraEditors.MemoEdit
    Private WithEvents _detailSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _detailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _detailLabelThree As DevExpress.XtraEditors.LabelControl
    Private WithEvents _detailLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _detailLabelFour As DevExpress.XtraEditors.LabelControl
    Private WithEvents _buttonSeven As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _secondSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _secondSearchGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _buttonEight As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _thirdSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _thirdSearchGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _fieldLabelOne As DevExpress.XtraEditors.LabelControl
    Private WithEvents _fieldEditOne As DevExpress.XtraEditors.TextEdit
    Private WithEvents _fieldLabelTwo As DevExpress.XtraEditors.LabelControl
    Private WithEvents _fieldEditTwo As DevExpress.XtraEditors.TextEdit
    Private WithEvents _buttonNine As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _captionLabelOne As DevExpress.XtraEditors.LabelControl
    Private WithEvents _captionLabelTwo As DevExpress.XtraEditors.LabelControl
    Private WithEvents _captionLabelThree As DevExpress.XtraEditors.LabelControl
    Private WithEvents _captionLabelFour As DevExpress.XtraEditors.LabelControl
    Private WithEvents _captionLabelFive As DevExpress.XtraEditors.LabelControl
    Private WithEvents _countryLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _countryLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _optionsGroup As DevExpress.XtraEditors.GroupControl
    Private WithEvents _optionCheckOne As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _optionCheckTwo As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _codeEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _codeLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _serialEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _serialLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _pictureLabelOne As DevExpress.XtraEditors.LabelControl
    Private WithEvents _pictureLabelTwo As DevExpress.XtraEditors.LabelControl
    Private WithEvents _pictureEditOne As DevExpress.XtraEditors.PictureEdit
    Private WithEvents _pictureEditTwo As DevExpress.XtraEditors.PictureEdit
    Private WithEvents _optionCheckThree As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _noteLabelOne As DevExpress.XtraEditors.LabelControl
    Private WithEvents _noteLabelTwo As DevExpress.XtraEditors.LabelControl
    Private WithEvents _noteLabelThree As DevExpress.XtraEditors.LabelControl
    Private WithEvents _noteLabelFour As DevExpress.XtraEditors.LabelControl
    Private WithEvents _noteLabelFive As DevExpress.XtraEditors.LabelControl
    Private WithEvents _brandLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The DXErrorProvider shows error icons beside the editors it is given. Clearing or replacing
    ''' it drops any errors already set.
    ''' </summary>
    Private WithEvents _errorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Private WithEvents _sizeLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _dimensionLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _dimensionEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _widthLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _widthEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _heightLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _heightEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These two are plain WinForms labels, unlike the DevExpress LabelControls around them, so
    ''' DevExpress appearance settings do not reach them.
    ''' </summary>
    Private WithEvents _unitLabelOne As System.Windows.Forms.Label
    Private WithEvents _unitLabelTwo As System.Windows.Forms.Label
    Private WithEvents _zoneLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _stockLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _minStockLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _zoneLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _leadTimeLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _stockInfoLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _maxStockLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _minStockEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _maxStockEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _reorderLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _reorderEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _supplierSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _supplierGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _supplierLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _separatorOne As DevExpress.XtraEditors.SeparatorControl
    Private WithEvents _extraLabelOne As DevExpress.XtraEditors.LabelControl
    Private WithEvents _extraLabelTwo As DevExpress.XtraEditors.LabelControl
    Private WithEvents _extraLabelThree As DevExpress.XtraEditors.LabelControl
    Private WithEvents _extraLabelFour As DevExpress.XtraEditors.LabelControl
    Private WithEvents _extraLabelFive As DevExpress.XtraEditors.LabelControl
    Private WithEvents _extraEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _extraButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _secondExtraEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _secondExtraLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _thirdEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _regionSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _regionGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _rangeLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _bandLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _rangeInfoLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _bandInfoLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _levelLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _levelEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _gradeEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _gradeNoteLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _filterEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents _categorySearch As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents _categoryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _categoryLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _separatorTwo As DevExpress.XtraEditors.SeparatorControl
    Private WithEvents _separatorThree As DevExpress.XtraEditors.SeparatorControl
    Private WithEvents _separatorFour As DevExpress.XtraEditors.SeparatorControl
    Private WithEvents _unitLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _unitLookUp As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _activeCheck As DevExpress.XtraEditors.CheckEdit

    Private _recordId As Integer
    ''' <summary>
    ''' This is created with the form, so the list is never Nothing. It starts empty, not with a
    ''' placeholder entry.
    ''' </summary>
    Private _idList As New List(Of Integer)
    ''' <summary>
    ''' Starting at String.Empty rather than Nothing lets length and comparison calls work before a
    ''' value is loaded.
    ''' </summary>
    Private _codeText As String = String.Empty
    Private _firstId As Integer
    Private _secondId As Integer
    ''' <summary>
    ''' Byte fields hold only 0 to 255. Assigning a larger Integer throws an OverflowException
    ''' rather than wrapping.
    ''' </summary>
    Private _firstKind As Byte
    ''' <summary>
    ''' An explicit 0 is the same as the default for Integer and Byte. Fields with and without an
    ''' initializer start equal.
    ''' </summary>
    Private _productId As Integer = 0
    Private _productKind As Byte = 0
    Private _productText As String = String.Empty
    Private _customerKind As Byte = 0
    Private _customerText As String = String.Empty
    Private _customerId As Integer
    Private _supplierId As Integer
    Private _secondKind As Byte
    Private _regionId As Integer = 0
    Private _regionKind As Byte = 0
    Private _extraText As String = String.Empty
    ''' <summary>
    ''' Unlike the other text fields, this one has no initializer, so it stays Nothing until
    ''' assigned, and string calls on it will throw before then.
    ''' </summary>
    Private _filterText As String

    ''' <summary>
    ''' VB runs the field initializers before this body, so the list and the String.Empty values
    ''' already exist when InitializeComponent runs, while every control field is still Nothing
    ''' until that call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
