' Declares the controls of a DevExpress form as WithEvents fields, alongside public fields that
' other code reads or sets to exchange values with the form. These controls include menu items,
' labels, text editors, buttons and a tab page. The constructor runs InitializeComponent to build
' the controls. Dispose releases the component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class AllocationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Обязательно для конструктора форм Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause on them is reattached whenever a
    ''' field is given a new control.
    ''' </summary>
    Friend WithEvents _historyMenuSecondItem As ToolStripMenuItem
    Friend WithEvents _summaryMenuFirstItem As ToolStripMenuItem
    Friend WithEvents _summaryMenuSecondItem As ToolStripMenuItem
    Friend WithEvents _attachmentsMenuSecondItem As ToolStripMenuItem
    Friend WithEvents _logMenuFirstItem As ToolStripMenuItem
    Friend WithEvents _logMenuSecondItem As ToolStripMenuItem
    Friend WithEvents _contactHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _contactButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _contactEmailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _reviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fifthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _codeEditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _notesTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _notesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _priceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _priceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _taxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _taxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _discountLabel As DevExpress.XtraEditors.LabelControl

    'Глобальные переменные для передачи данных в другие формы
    Public Itm As Integer
    Public Caller As String
    Public _imagePath As String
    Public _owner As String
    Public _rowLimit As Integer
    Public TargetId As Integer
    Public _columnTotal As Decimal
    ''' <summary>
    ''' Both flags start False and stay so until other code sets them.
    ''' </summary>
    Public IsFocused As Boolean = False
    Public IgnoreEditChange As Boolean = False
    Private _stepCount As Short = 5
    Private _currentCode As String

    ''' <summary>
    ''' InitializeComponent must run first here, since every WithEvents field stays Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, and the
        ' Nothing check covers a container that was never created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
