Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Snap
Imports System.Net.Mail
Imports MimeKit


Imports MimeKit.Text
Imports DevExpress.XtraPrinting.Native
Imports System.ComponentModel
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.Export.Xl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchExportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the Handles clauses in any part of this class bind to these controls.
    ''' Assigning a new instance to one of these fields moves its handlers to the new instance and
    ''' unhooks the old one. Friend makes every control reachable from anywhere in the assembly, so
    ''' code outside this form can change them.
    ''' </summary>
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _firstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _secondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _thirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _resultGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _resultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _copyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _exportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _filterApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sourceBrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sourceRefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sourceResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sourceOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _targetLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _targetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _targetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _categoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _categoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _periodLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _periodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _optionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _optionsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _optionsLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _optionsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _detailsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _detailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _detailsTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _detailsCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _detailsNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _detailsNoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fourthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _fourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _fourthSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _limitGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _limitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _limitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _limitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _limitResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nameGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _nameButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _nameCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _flagsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _flagCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _flagLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _flagTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _flagButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _extraGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _extraCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _extraButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _extraSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _extraLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _extraLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _extraThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _extraFourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _extraSecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _extraSecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _extraFifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sizeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sizeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sizeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sizeSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sizeSecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sizeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _modeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _modeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _modeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _modeSecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _modeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _outputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _outputButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _outputLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _outputLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _reportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _reportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _reportLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _reportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _reportSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _historyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _historyCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _historyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _historyTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _historyButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' The constructor stores this value exactly as the caller passes it, including Nothing,
    ''' without any check.
    ''' </summary>
    Private _sessionTag As String
    ''' <summary>
    ''' Nothing is assigned to these fields here, so each one starts as Nothing and must be checked
    ''' before it is used.
    ''' </summary>
    Private _pendingItems As String()
    Private _filterText As String
    Private _commandText As String

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents field stays Nothing until it
    ''' does. Any line placed before it that touches a control would throw a NullReferenceException.
    ''' </summary>
    Sub New(ByVal sessionTag As String)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _sessionTag = sessionTag

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call and False when the finalizer runs. On
        ' the finalizer path, managed objects may already be collected, so the container is
        ' disposed only on the explicit path. The null check covers the case where no container
        ' was ever created.
        If Disposing AndAlso _components IsNot Nothing Then
            ' This disposes the components registered in the container, not the controls on the
            ' form. The base class cleans up the controls.
            _components.Dispose()
        End If
        ' This runs on both paths and after the container is released. It disposes the child
        ' controls and frees the window handle, so skipping it would leave those resources open.
        MyBase.Dispose(Disposing)
    End Sub

End Class
