Imports AlnoLin
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Office.Utils
Imports RestSharp
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A BarCheckItem keeps its own Checked state and flips it on every click. Code that reads it
    ''' sees the state after the click.
    ''' </summary>
    ''' <summary>
    ''' A BarEditItem shows its EditValue through the repository item set as its editor. With a
    ''' progress bar repository, the value is drawn as a position between that repository's Minimum
    ''' and Maximum.
    ''' </summary>
    Friend WithEvents _editItem1 As DevExpress.XtraBars.BarEditItem

    ''' <summary>
    ''' Form-level Dim fields are Private and start at their type defaults: Nothing for objects and
    ''' strings, 0 for numbers, False for flags. A DataView filters and sorts its table without
    ''' copying rows, so edits to the table show through the view.
    ''' </summary>
    Dim _dataView1 As Data.DataView
    Dim _dataView2 As Data.DataView
    Dim _stringValue1 As String
    Dim _number1 As Integer
    ''' <summary>
    ''' _isLocked and IsLocked below are separate fields, because the leading underscore makes a
    ''' different identifier. Setting one never changes the other.
    ''' </summary>
    Dim _isLocked As Boolean
    Dim _currentRecord As ProcessingState.ColumnLists
    Dim _savedKey As String
    Dim _activeFilter As String
    Dim _stringValue5 As String
    ''' <summary>
    ''' _recordId is an Integer while RecordId below is a String. They are separate fields and can
    ''' hold different values.
    ''' </summary>
    Dim _recordId As Integer
    Dim _number3 As Integer
    Dim _flag3 As Boolean
    Dim _ownerForm As DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' _gridControl, _toolStripLabel1 and _activeGridView are plain fields and take no Handles
    ''' clauses. A handler attached to one with AddHandler stays on the old object after the field
    ''' is reassigned, unless it is removed with RemoveHandler first.
    ''' </summary>
    Dim _gridControl As DevExpress.XtraGrid.GridControl
    Dim _stringValue6 As String
    Dim _toolStripLabel1 As ToolStripLabel
    Dim _flag5 As Boolean
    Dim _activeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Dim IsReadOnly As Boolean
    Dim _dataRow1 As Data.DataRow
    Dim _dataRow2 As Data.DataRow
    Dim _stringValue7 As String
    Dim _columnLists As ProcessingState.ColumnLists
    Dim _stringValue8 As String
    Dim _stringValue9 As String
    Dim _stringValue10 As String
    Dim _stringValue11 As String
    Dim _stringValue12 As String
    Dim MatchCount As Integer
    Dim _textItemPrimary As RepositoryItemTextEdit
    Dim _textItemAmount As RepositoryItemTextEdit
    Dim _textItemSecondary As RepositoryItemTextEdit
    Dim _textItemFlag As RepositoryItemTextEdit
    Dim _findFilterText As String
    Dim _allowedValues As List(Of String)
    ''' <summary>
    ''' Public fields can be read, replaced or set to Nothing by any code that holds a reference to
    ''' this form. Code in this class cannot assume it is the only writer.
    ''' </summary>
    Public _itemList As List(Of String)
    Dim _additionalInfo As String
    ''' <summary>
    ''' ActiveState is a Short, so only -32768 to 32767 fit.
    ''' </summary>
    Public ActiveState As Short
    Public Ekremes As Boolean
    Dim IsLocked As Boolean
    Dim ConfirmOverwrite As Boolean
    Dim CanSave As Boolean
    Public _number5 As Integer
    Public _publicFlag1 As Boolean
    Public IsActive As Boolean
    ''' <summary>
    ''' The amounts are Decimal, so 0.1 + 0.2 gives exactly 0.3 with no binary rounding error. Every
    ''' amount starts at 0.
    ''' </summary>
    Dim _amount1 As Decimal
    Dim LoadQuery As String
    ''' <summary>
    ''' RowHandle starts at 0, which in a DevExpress grid is the handle of the first data row, not
    ''' "no row". Group rows use negative handles, so a negative value is not by itself invalid.
    ''' </summary>
    Public RowHandle As Integer
    Dim _amount2 As Decimal
    Dim _amount3 As Decimal
    ''' <summary>
    ''' MinLevel and MaxLevel are Bytes, so only 0 to 255 fit. Storing 256 or -1 into either throws
    ''' OverflowException under VB's default integer checks.
    ''' </summary>
    Dim MinLevel As Byte
    Dim MaxLevel As Byte
    ''' <summary>
    ''' Multiplier is a Short. A product above 32767 or below -32768 cannot be stored back into it.
    ''' </summary>
    Public Multiplier As Short
    Public IsApplied As Boolean
    Dim _stringValue16 As String
    Dim _existingCount As Integer
    Dim OriginalId As Integer
    Dim _dataTable As DataTable
    Dim _byteValue3 As Byte
    Dim _amount4 As Decimal
    Dim _amount5 As Decimal
    ''' <summary>
    ''' _categoryLabel is private and CategoryLabel below is public. VB ignores case, so removing
    ''' the underscore from this one would make the two names clash.
    ''' </summary>
    Dim _categoryLabel As String
    Dim _amount6 As Decimal
    Dim _amount7 As Decimal
    Dim _amount8 As Decimal
    Dim _amount9 As Decimal
    Dim _amount10 As Decimal
    Dim StatusCode As Byte
    Dim _amount11 As Decimal
    Dim _number11 As Integer
    Dim _stringValue19 As String
    Dim FirstValue As String
    Dim RecordId As String
    Dim Prefix As String
    Dim FourthValue As String
    Dim FifthValue As String
    Dim _flag17 As Boolean
    Dim _flag18 As Boolean
    Dim IsFlagged As Boolean
    Dim _flag20 As Boolean
    Dim _flag21 As Boolean
End Class
