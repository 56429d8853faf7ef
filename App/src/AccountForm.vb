' Declares the controls and private state of a DevExpress form, half of a class split across
' partial files. Each control is a WithEvents field, so handlers declared with Handles attach to
' whatever control the field holds. The constructor builds the controls, and Dispose tears down
' the designer's component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AccountForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-bound
    ''' handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TaskProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ResultGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyFromLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CopyFromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepairButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents _pollTimer As System.Windows.Forms.Timer
    Friend WithEvents ToggleHiddenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LinkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveImageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RestoreButton As DevExpress.XtraEditors.SimpleButton
    ' The sync buttons the code enables and disables and no designer piece creates (created at the end of InitializeComponent).
    Friend WithEvents SyncWithOptionsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DownloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SyncFilesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowLocalFilesButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form.
    ''' </summary>
    Dim _filePath As String
    Dim _connectionString As String
    Dim _filePath2 As String
    Dim _accessCode As String
    Dim _period As Integer
    Dim _pageIndex As Integer

    ''' <summary>
    ''' Every WithEvents field stays Nothing until InitializeComponent runs, so nothing may use the
    ''' controls before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check skips disposal when components is Nothing, and when disposing is False, as in
        ' a finalizer call, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base call runs in every case, so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub
End Class
