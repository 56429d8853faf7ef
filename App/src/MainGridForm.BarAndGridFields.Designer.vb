Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial NotInheritable Class MainGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGridCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ShowFooterCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SecondBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As BarDockControl
    Friend WithEvents BottomDock As BarDockControl
    Friend WithEvents ToggleCheck As BarCheckItem
    Friend WithEvents ThirdBar As Bar
    Friend WithEvents ExportItem As BarButtonItem
    Friend WithEvents MainGrid As GridControl
    Friend WithEvents MainGridView As GridView
    Friend WithEvents RefreshItem As BarButtonItem
    Friend WithEvents ToggleFilterCheck As BarCheckItem
    Friend WithEvents PrintItem As BarButtonItem
    Friend WithEvents FilterEditItem As BarEditItem
    Friend WithEvents FilterComboBox As RepositoryItemComboBox
    Friend WithEvents ClearItem As BarButtonItem
    Friend WithEvents FileMenu As BarSubItem
    Friend WithEvents ExtraCheck As BarCheckItem
    Friend WithEvents ViewMenu As BarSubItem
    Friend WithEvents CollapseGroupsItem As BarButtonItem
    Friend WithEvents AboutItem As BarButtonItem
    Friend WithEvents LockCheck As BarCheckItem
    Friend WithEvents PreviewCheck As BarCheckItem
    Friend WithEvents FooterCheck As BarCheckItem
    Friend WithEvents RowContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents UndoItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RedoItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RecentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReplaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ExitSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FitItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ResetItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NoteItem As DevExpress.XtraBars.BarButtonItem
End Class
