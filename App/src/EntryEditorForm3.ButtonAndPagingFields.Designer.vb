Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _detachMenuItem As BarButtonItem
    Friend WithEvents _linkMenuItem As BarButtonItem
    Friend WithEvents _unlinkMenuItem As BarButtonItem
    Friend WithEvents _shareMenuItem As BarButtonItem
    Friend WithEvents _printPreviewMenuItem As BarButtonItem
    Friend WithEvents _logMenuItem As BarButtonItem
    Friend WithEvents _closeButton As SimpleButton
    Friend WithEvents _closeLabel As LabelControl
    Friend WithEvents TextEdit10 As TextEdit
    Friend WithEvents _closeMenuItem As BarButtonItem
    Friend WithEvents TextEdit11 As TextEdit
    Friend WithEvents _browseButton As SimpleButton
    Friend WithEvents _browseMenuItem As BarButtonItem
    Friend WithEvents _addButton As SimpleButton
    Friend WithEvents _editButton As SimpleButton
    Friend WithEvents _removeButton As SimpleButton
    Friend WithEvents _moveUpButton As SimpleButton
    Friend WithEvents _moveDownButton As SimpleButton
    Friend WithEvents _pickMenuItem As BarButtonItem
    Friend WithEvents _copyButton As SimpleButton
    Friend WithEvents _pasteButton As SimpleButton
    Friend WithEvents _undoButton As SimpleButton
    Friend WithEvents OptionCheck02 As CheckEdit
    Friend WithEvents OptionCheck03 As CheckEdit
    Friend WithEvents OptionCheck04 As CheckEdit
    Friend WithEvents OptionCheck05 As CheckEdit
    Friend WithEvents OptionCheck06 As CheckEdit
    Friend WithEvents _applyFilterButton As SimpleButton
    Friend WithEvents _applyMenuItem As BarButtonItem
    Friend WithEvents btnXZBook As CheckEdit
    Friend WithEvents _previousButton As SimpleButton
    Friend WithEvents _nextButton As SimpleButton
    Friend WithEvents _firstButton As SimpleButton
    Friend WithEvents _pageLabel As LabelControl
    Friend WithEvents _totalPagesLabel As LabelControl
    Friend WithEvents LookUpEdit04 As LookUpEdit
    Friend WithEvents _pageInfoLabel As LabelControl
    Friend WithEvents TextEdit12 As TextEdit
    Friend WithEvents _moreSubItem As BarSubItem
    Friend WithEvents _moreMenuItemOne As BarButtonItem
    Friend WithEvents _moreMenuItemTwo As BarButtonItem
    Friend WithEvents _moreStatusItem As BarStaticItem
    Friend WithEvents TextEdit13 As TextEdit
    Friend WithEvents TextEdit14 As TextEdit
    Friend WithEvents TextEdit15 As TextEdit
    Friend WithEvents TextEdit16 As TextEdit
    Friend WithEvents TextEdit17 As TextEdit
    Friend WithEvents _summaryLabel As LabelControl
    Friend WithEvents LookUpEdit06 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit07 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit08 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
