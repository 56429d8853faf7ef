<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class EntryEditorForm3
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Stays Nothing until something assigns it, so any code that reads it must check for Nothing
	''' first.
	''' </summary>
	Private _components As System.ComponentModel.IContainer
	Friend WithEvents _valueLabel As DevExpress.XtraEditors.LabelControl

	''' <summary>
	''' A VB declaration that lists several names before one As clause gives every name that type.
	''' All three fields here are Boolean and start False.
	''' </summary>
	Private _isDirty, _detailsVisible, _allowEdit As Boolean
	Private _approvalLevel As Integer
	Private _activeLineNumber As Integer
	Private _activeEdit As DevExpress.XtraEditors.TextEdit
	''' <summary>
	''' Query starts as Nothing. VB's = operator compares it as equal to "", but a member call on
	''' it, such as Length, throws NullReferenceException until it is assigned.
	''' </summary>
	Private Query As String
	Private _retryCount As Integer
	Private _currentEdit, _targetEdit As DevExpress.XtraEditors.TextEdit
	''' <summary>
	''' Decimal keeps sums of money exact in base ten. Adding 0.1 ten times gives exactly 1.0, where
	''' Double gives 0.9999999999999999.
	''' </summary>
	Private _runningTotal As Decimal
	''' <summary>
	''' All five names share the single As Byte, so each is limited to 0 to 255 and starts at 0.
	''' </summary>
	Private _flagOne, FirstLevel, SecondLevel, ThirdLevel, FourthLevel As Byte
	''' <summary>
	''' All five names are String and start as Nothing.
	''' </summary>
	Private _alternateKeyColumn, FirstLabel, SecondLabel, ThirdLabel, FourthLabel As String
	''' <summary>
	''' The table starts as Nothing. Rows, Columns and NewRow all throw until a DataTable is
	''' assigned.
	''' </summary>
	Private _lineTable As DataTable
	Private _detailText As String
	''' <summary>
	''' A DataRow belongs to the DataTable that created it. Adding the same row to another table's
	''' Rows throws ArgumentException, so rows are moved with ImportRow or copied by values.
	''' </summary>
	Private _currentRow As DataRow
	Private FirstName As String
	Private SecondName As String
	Private _headerTable As DataTable
	''' <summary>
	''' Same rule as _currentRow: this row can only be added to the table that created it, or to
	''' none.
	''' </summary>
	Private _headerRow As DataRow
	Private ThirdName As String
	Private FourthName As String
	Private _amountText As String
	''' <summary>
	''' Separate from _allowEdit. Setting one never changes the other.
	''' </summary>
	Private _allowEdit2 As Boolean
	Private _dataGrid As DevExpress.XtraGrid.GridControl
	Private _dataView As DevExpress.XtraGrid.Views.Grid.GridView
	Private _filterExpression As String
	Private _loadedRecord As ProcessingState.ColumnLists
	Private _currentMode As String
	''' <summary>
	''' Both Integers start at 0. An unassigned id or row index therefore cannot be told apart from
	''' an assigned 0 by looking at these fields alone.
	''' </summary>
	Private _recordId, _focusedRowIndex As Integer
	Private _footerText As String

End Class
