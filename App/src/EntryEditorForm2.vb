' Holds the declarations of a DevExpress XtraForm: its toolbar items, context menu entries, text,
' lookup and check editors, buttons, labels and group boxes, plus the private state its logic
' works on. That state pairs SQL text with ProcessingState.ColumnLists for a main set and a detail
' set. It also keeps record identifiers, a current DataRow, flags for new and unsaved records, and
' references to a grid, its view and search lookups. Every field starts at its type's default, so
' strings and object references are Nothing and flags are False until code assigns them.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPdfViewer
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private ComponentContainer As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are Friend and WithEvents, any code in the same assembly can read or replace
    ''' these controls, and replacing one moves every Handles-clause handler of this class from the
    ''' old instance to the new one.
    ''' </summary>
    Friend WithEvents ToolbarButton18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextEdit54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolbarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolbarButton19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Label40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LinkedLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Button19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Button21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents Label76 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBox4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CheckEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolbarButton57 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton58 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton59 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBox6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ToolbarSubItem11 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolbarButton60 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBox7 As DevExpress.XtraEditors.LookUpEdit
    ' The code and service lookups and the check that CodeEntryForm2 sets on this form; no piece declares them.
    Friend WithEvents txStoreCode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cholFiredService As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cbMust As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Button52 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button53 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton61 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton62 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Fields declared with Dim at class level are Private, the same as those declared Private, so
    ''' the two keywords differ here only in style.
    ''' </summary>
    Private _isNewRecord As Boolean
    Private _tableColumns As ProcessingState.ColumnLists
    Dim _saveSql As String
    Dim _keyColumn As String
    Dim _selectSql As String
    Dim _currentId As Integer

    ''' <summary>
    ''' _navigationId starts at 0, like every Integer field; _defaultRegion starts at 3.
    ''' </summary>
    Dim _navigationId As Integer
    Private _offsetFromOwner As Boolean
    ''' <summary>
    ''' Shadows hides the inherited read-only Control.ParentForm property only inside this class,
    ''' where the name now means this writable field. Because the field is Private, code outside the
    ''' class that uses ParentForm on this form still reaches the inherited property, so the two can
    ''' hold different forms.
    ''' </summary>
    Private Shadows ParentForm As System.Windows.Forms.Form
    ''' <summary>
    ''' _grid is not declared WithEvents, and neither are _gridView, SearchLookUp1 and the
    ''' repository items further down, so Handles clauses cannot target them. Their events must be
    ''' wired with AddHandler. Before such a field is pointed at another instance, those handlers
    ''' must be removed with RemoveHandler, or the old object keeps calling this form's handlers.
    ''' </summary>
    Private _grid As DevExpress.XtraGrid.GridControl
    Private _gridText As String
    ''' <summary>
    ''' This is a ToolStripLabel, unlike this form's own StatusLabel, which is a Label; they are
    ''' separate fields, and setting one leaves the other unchanged.
    ''' </summary>
    Private _callerStatusLabel As System.Windows.Forms.ToolStripLabel
    Private _isDirty As Boolean
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private SearchLookUp1 As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' Both stay Nothing until assigned, so code that reads the current row or DataTable1 before
    ''' one is loaded must allow for Nothing.
    ''' </summary>
    Private _currentRow As System.Data.DataRow
    Private DataTable1 As System.Data.DataTable
    Private _mainColumns As ProcessingState.ColumnLists
    Private _mainSelectSql As String
    Private _mainQuery As String
    Dim _mainWhereClause As String
    Dim Text11 As String
    ''' <summary>
    ''' These are the detail counterparts of the _main fields above: a second column list, select
    ''' text, query and where clause, kept separately so both sets can be held at once.
    ''' </summary>
    Private _detailColumns As ProcessingState.ColumnLists
    Private _detailSelectSql As String
    Private _detailQuery As String
    Private _detailWhereClause As String
    Private Text17 As String
    Private RepositorySearchLookUp1 As RepositoryItemSearchLookUpEdit

    Private _keyFieldName As String
    ''' <summary>
    ''' This is a Public field rather than a property, so any code may change it at any time and
    ''' nothing is notified when it does.
    ''' </summary>
    Public BaseCaption As String
    Private Flag11 As Boolean

End Class
