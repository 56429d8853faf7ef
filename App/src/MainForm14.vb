' Declares a DevExpress XtraForm whose constructor builds its controls through InitializeComponent
' and whose Dispose releases the component container before the base form's own cleanup. The
' WithEvents fields hold the form's labels, text editors, buttons, group panels, hyperlink editors
' and grid, and any Handles clause bound to one of them stays attached when that field is
' reassigned. The private fields after them hold per-instance working state, set to defaults when
' the form is constructed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class MainForm14
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' VB runs field initializers before this body, so CallerVerifier.GetString2 has already been
    ''' called and the lists and combo repository item already exist when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True, meaning the call came from
        ' Dispose rather than a finalizer, and only when it is not Nothing.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' This call sits outside the If, so the base form's cleanup runs on every path, including
        ' when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents GetLabel90 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetGroup52 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetLabel58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox38 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox40 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetButton98 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SetButton07 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetButton08 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetTextBox48 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SetLabel67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetGroup04 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetLabel70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SetLabel83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel02 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UrlLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetGroup10 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetLabel92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SetLabel97 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextBox60 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLabel36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetHyperLink94 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents GetHyperLink12 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents GetLabel42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetLabel50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTextBox64 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox68 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox72 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox76 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox80 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox84 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTextBox56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShortCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetGrid86 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GetGridView88 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GetHyperLink16 As DevExpress.XtraEditors.HyperLinkEdit

    ''' <summary>
    ''' Computed once per form instance, at construction, from a fixed integer argument. The result
    ''' is kept here instead of being fetched again on each use.
    ''' </summary>
    Private _resourceText As String = CallerVerifier.GetString2(-1144329556)
    ''' <summary>
    ''' Starts as Nothing, so any code that reads it before it is assigned has to handle the unset
    ''' case.
    ''' </summary>
    Private _currentState As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Created empty rather than left as Nothing, so controls can be added without a null check.
    ''' </summary>
    Private _controlList As List(Of Control) = New List(Of Control)

    ''' <summary>
    ''' These four fields have no initializer, so the strings start as Nothing and _reportType
    ''' starts at 0.
    ''' </summary>
    Private _sourcePath As String
    Private _reportCode As String
    Private _filterText As String
    Private _reportType As Integer
    ''' <summary>
    ''' Like _controlList, this list starts empty, not Nothing.
    ''' </summary>
    Private _recentNames As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Starts False, since it has no initializer.
    ''' </summary>
    Private _isDirty As Boolean
    ''' <summary>
    ''' One instance per form, kept for the form's lifetime. A DevExpress repository item like this
    ''' can be shared by several editors or grid columns.
    ''' </summary>
    Private _comboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    ''' <summary>
    ''' Starts at 0, since it has no initializer.
    ''' </summary>
    Private _activeTabIndex As Integer
End Class
