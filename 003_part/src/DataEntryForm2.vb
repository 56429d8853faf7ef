Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars
Imports DevExpress.Spreadsheet
Imports System.ComponentModel.DataAnnotations
Imports System.Drawing.Imaging
Imports AlnoLin.Email
Imports MailKit
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _groupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _referenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _editMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _limitLabel As DevExpress.XtraEditors.LabelControl

#Region "Khai báo Biến !"

    ''' <summary>
    ''' Dim at class level is Private. ForceSync starts False and _mode starts as Nothing, which is
    ''' not the same as an empty string, until something assigns them.
    ''' </summary>
    Dim ForceSync As Boolean
    Dim _mode As String
#Region "Khai Báo Biến Đã Tách!"
    ''' <summary>
    ''' Every reference-type field from here on starts as Nothing. A List must be created before
    ''' Add, Count or For Each is used on it, or a NullReferenceException is thrown.
    ''' </summary>
    Private ParameterList As ProcessingState.ColumnLists
    Private ResultMessage As String
    Private _sortText As String
    Private _filterText As String
    ''' <summary>
    ''' Integer fields start at 0 until assigned, and 0 is also a valid row index and a valid key
    ''' value. Nothing in the type itself distinguishes "not set" from zero.
    ''' </summary>
    Private _recordId As Integer

    Private SelectedRowIndex As Integer

    ''' <summary>
    ''' Boolean fields start False until assigned.
    ''' </summary>
    Private _hasParentOffset As Boolean
    Private _ownerForm As Form
    ''' <summary>
    ''' This holds a reference to a grid and does not own it, so it stays valid only as long as that
    ''' grid is not disposed.
    ''' </summary>
    Private _targetGrid As GridControl
    Private _filterText2 As String
    Private _statusLabel2 As ToolStripLabel
    Private _isDirty As Boolean
    Private _gridView As GridView
    Private _lookupSelector As SearchLookUpEdit
    ''' <summary>
    ''' A DataRow reference stays tied to its table. Once the row is deleted or the table is
    ''' cleared, reading its fields throws.
    ''' </summary>
    Private _currentRow As DataRow
    Private ResultTable As DataTable

    Private MainTableDescriptor As ProcessingState.ColumnLists

    Private ParentTableName As String
    Private _groupKey As String
    Private _exportFolder As String
    Private MainKeyColumn As String

    ''' <summary>
    ''' Unlike the other fields, these three are Public, so code in any assembly can replace them.
    ''' They are plain fields rather than WithEvents, so no Handles-clause handler follows a
    ''' replacement.
    ''' </summary>
    Public FirstLookupRepository As RepositoryItemLookUpEdit
    Public SecondLookupRepository As RepositoryItemLookUpEdit
    Public ThirdLookupRepository As RepositoryItemLookUpEdit


    Private ChildTableDescriptor As ProcessingState.ColumnLists

    Private ChildKeyColumn As String
    Private ChildParentKey As String
    Private ChildSortColumn As String
    Private ChildFilter As String

    Private SearchText As String

#End Region
#End Region


End Class
