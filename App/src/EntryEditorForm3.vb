' Declares the controls and private state of a DevExpress XtraForm: labels, text and memo editors,
' search-lookup editors each declared next to a grid view, a bar button item, and plain fields for
' flags, counters, text, data tables and rows. Partial lets other declarations of the class add
' members to this same type, and NotInheritable stops any class from deriving from it. Every
' control field is WithEvents, so its events can be bound with Handles clauses. The plain Private
' fields carry no logic here; their meaning comes from the code that assigns and reads them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class EntryEditorForm3
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' As a reference field it holds Nothing until something assigns a container, so any code that
	''' disposes through it has to allow for Nothing.
	''' </summary>
	Private _components As System.ComponentModel.IContainer
	''' <summary>
	''' Because each control field is WithEvents, assigning a new control to it detaches
	''' Handles-bound handlers from the old instance and attaches them to the new one. Assigning
	''' Nothing removes those handlers entirely.
	''' </summary>
	Friend WithEvents _valueLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _headerLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents TextEdit29 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents TextEdit30 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents TextEdit31 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents TextEdit32 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _headerNameLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _headerDateLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _headerStatusLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents TextEdit33 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents TextEdit34 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents TotalTextBox As DevExpress.XtraEditors.TextEdit
	Friend WithEvents GroupTwoFirstEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _headerRateLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _headerTotalLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LineNameEdit3 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _headerTaxLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _headerShippingLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _headerQuantityLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LineTotalEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents LineValueEdit3 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents NTerritorry As DevExpress.XtraEditors.TextEdit
	Friend WithEvents NetAmountEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _headerRegionLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _headerPeriodLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents PaymentTypeEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _headerBlankLabel As DevExpress.XtraEditors.LabelControl
	''' <summary>
	''' SearchLookUpEdit is a DevExpress editor that opens a searchable popup list. Each one in this
	''' class is declared next to a GridView field, here _headerGridView.
	''' </summary>
	Friend WithEvents _headerSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
	Friend WithEvents _headerGridView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents _extraLabelOne As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraLabelTwo As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _notesMemoEdit As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents _extraLabelThree As DevExpress.XtraEditors.LabelControl
	Friend WithEvents TextBox26 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelFour As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
	Friend WithEvents _extraGridView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents _extraLabelFive As DevExpress.XtraEditors.LabelControl
	Friend WithEvents ThirdAmountEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelSix As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraSearchLookUpTwo As DevExpress.XtraEditors.SearchLookUpEdit
	Friend WithEvents _extraGridViewTwo As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents ThirdProjectCodeEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents ThirdProjectEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraTextEditFive As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelSeven As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraTextEditSix As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelEight As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraLabelNine As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraTextEditSeven As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelTen As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraTextEditEight As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelEleven As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraTextEditNine As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraTextEditTen As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraTextEditEleven As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraTextEditTwelve As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelTwelve As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraLabelThirteen As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _commentMemoEdit As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents _extraLabelFourteen As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraTextEditThirteen As DevExpress.XtraEditors.TextEdit
	Friend WithEvents _extraLabelFifteen As DevExpress.XtraEditors.LabelControl
	Friend WithEvents _extraSearchLookUpThree As DevExpress.XtraEditors.SearchLookUpEdit
	Friend WithEvents _extraGridViewThree As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents _extraLabelSixteen As DevExpress.XtraEditors.LabelControl
	''' <summary>
	''' A BarButtonItem is an XtraBars command item. Being WithEvents, its ItemClick event can be
	''' handled with a Handles clause.
	''' </summary>
	Friend WithEvents _pageSetupMenuItem As DevExpress.XtraBars.BarButtonItem

	''' <summary>
	''' One statement declares three Boolean fields. Each is False until assigned.
	''' </summary>
	Private _isDirty, _detailsVisible, _allowEdit As Boolean
	Private _approvalLevel As Integer
	Private _activeLineNumber As Integer
	Private _activeEdit As DevExpress.XtraEditors.TextEdit
	Private Query As String
	Private _retryCount As Integer
	Private _currentEdit, _targetEdit As DevExpress.XtraEditors.TextEdit
	''' <summary>
	''' Decimal keeps exact base-ten values, so sums of money-like amounts don't drift. For example,
	''' 0.1D + 0.2D equals 0.3D exactly, which Double arithmetic does not give. The field starts at
	''' 0.
	''' </summary>
	Private _runningTotal As Decimal
	''' <summary>
	''' Byte holds only 0 to 255. With Visual Basic's default overflow checking, CByte(256) or 255
	''' plus 1 stored back into one of these fields raises OverflowException instead of wrapping to
	''' 0.
	''' </summary>
	Private _flagOne, FirstLevel, SecondLevel, ThirdLevel, FourthLevel As Byte
	''' <summary>
	''' These five String fields start as Nothing, not an empty string, until assigned.
	''' </summary>
	Private _alternateKeyColumn, FirstLabel, SecondLabel, ThirdLabel, FourthLabel As String
	''' <summary>
	''' The DataTable starts as Nothing, so its Rows can't be read until a table is assigned.
	''' </summary>
	Private _lineTable As DataTable
	Private _detailText As String
	''' <summary>
	''' A DataRow stays tied to the table that created it, so this row reflects that table's current
	''' values for the row.
	''' </summary>
	Private _currentRow As DataRow
	Private FirstName As String
	Private SecondName As String
	Private _headerTable As DataTable
	Private _headerRow As DataRow
	Private ThirdName As String
	Private FourthName As String
	Private _amountText As String
	Private _allowEdit2 As Boolean
	Private _dataGrid As DevExpress.XtraGrid.GridControl
	Private _dataView As DevExpress.XtraGrid.Views.Grid.GridView
	Private _filterExpression As String
	Private _tableColumns As ProcessingState.ColumnLists
	Private _currentMode As String
	''' <summary>
	''' Both integers start at 0 until assigned.
	''' </summary>
	Private _recordId, _focusedRowIndex As Integer
	Private _footerText As String

End Class
