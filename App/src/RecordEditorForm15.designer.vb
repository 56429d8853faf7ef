<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class RecordEditorForm15
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue Dispose, pulire...
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LimitTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LimitDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DeadlineTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DeadlineDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ShowDetailsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RecentMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ResetItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AboutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl

    Private _recordId As Integer
    Private _isInitialized As Boolean = False
    Private _pendingCount As Integer
    Private _matchCount As Integer
    Private _loadCount As Integer = 0
    Private StoredTabIndex As Integer
    Private UseSettingsFile As Boolean = False
    Private SavedTitle As String
    Private ShowPrimaryGrid As Boolean
    Private ShowSecondaryGrid As Boolean
    Private ShowThirdPanel As Boolean
    Private ShowFourthPanel As Boolean
    Private ShowFifthGrid As Boolean
    Private ShowSixthGrid As Boolean
    Private PendingCount As Integer = 0
    Private RestoreWindowPosition As Boolean

    Public Sub New(ByVal recordId As Integer, Optional ByVal useSettings As Boolean = False, Optional ByVal restorePosition As Boolean = False)
        InitializeComponent()
        _recordId = recordId
        UseSettingsFile = useSettings
        RestoreWindowPosition = restorePosition
    End Sub

End Class
