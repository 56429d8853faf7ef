Partial Public NotInheritable Class BatchEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every control field is declared WithEvents so that handlers elsewhere in this partial class
    ''' can bind to it with Handles clauses. Renaming a field breaks those clauses at compile time.
    ''' Friend makes the controls reachable from the whole assembly, not just from this form.
    ''' </summary>
    Friend WithEvents _firstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _firstGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _firstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _secondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _thirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _fourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _dataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _gridLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _amountSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _thirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _actionPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _codeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _codeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _descriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _descriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _noteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _noteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _referenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _referenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _totalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _totalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _balanceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _balanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _contextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _copyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _fourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _detailPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents _periodTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _periodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _startTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _startLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _endTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _endLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _rateTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _rateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _taxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _taxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _feeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _feeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _okButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _remarkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _remarkTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _ownerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _ownerTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _ownerTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _ownerTypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _printButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Handles Me.FormClosed, which WinForms raises only once a close has gone through. A close
    ''' cancelled in FormClosing never reaches this point, so size and position are saved only for a
    ''' window that really closed.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The bounds are still readable here because any disposal of the form comes after this
        ' event.
        FormLauncher.SaveFormBounds(Me)
    End Sub

End Class
