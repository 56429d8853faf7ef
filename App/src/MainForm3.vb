' A Windows form built on the DevExpress XtraForm base that groups text editors, labels, check
' boxes, picture editors, a lookup, a memo, a radio group and a grid into three group panels. The
' constructor builds the layout through InitializeComponent. Dispose releases the component
' container before handing off to the base form. The private fields below the controls hold flags,
' tag strings, decimal amounts and rates, string keys and labels, and a discount percent, all
' starting at their type defaults.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Partial Class MainForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it is assigned there. Touching a control earlier would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed objects must not
        ' be touched. The Nothing check covers a form whose designer never created the container,
        ' and AndAlso skips that check entirely when disposing is False.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This sits outside the If so it runs on both paths, letting the base form release its
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers that use Handles clauses attach automatically when a control is
    ''' assigned to the field, and detach from the old instance when it is replaced.
    ''' </summary>
    Private WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Private WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit11 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit13 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Private WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Private WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Private WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents CheckEdit6 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents CheckEdit7 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Private WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Private WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A lookup editor shows values from a bound data source, so its list stays empty until that
    ''' source is set.
    ''' </summary>
    Private WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit26 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit23 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit24 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit14 As DevExpress.XtraEditors.TextEdit
    Private WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents TextEdit15 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit16 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Private WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents PictureEdit4 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' The grid control draws nothing on its own. It displays rows through the GridView1 view
    ''' declared on the next line, which must be registered with it.
    ''' </summary>
    Private WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Private WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit17 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit18 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit19 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit20 As DevExpress.XtraEditors.TextEdit
    Private WithEvents TextEdit21 As DevExpress.XtraEditors.TextEdit
    Private WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A radio group allows at most one item to be selected, and its EditValue holds the value of
    ''' the chosen item.
    ''' </summary>
    Private WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Private WithEvents TextEdit22 As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Private WithEvents HoursLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents TextEdit25 As DevExpress.XtraEditors.TextEdit

#Region "Inicjalizacja"
    ''' <summary>
    ''' Boolean fields without an initializer start as False. The explicit False on _flag3 therefore
    ''' gives the same starting value as _flag1 and _flag2.
    ''' </summary>
    Private _flag1 As Boolean
    Private _flag2 As Boolean
    ''' <summary>
    ''' String fields with no initializer start as Nothing, not as an empty string. Code that
    ''' concatenates or compares them has to allow for that.
    ''' </summary>
    Private OpenTag As String
    Private CloseTag As String
    Private _cacheContent As String
    Private _flag3 As Boolean = False
    ''' <summary>
    ''' In a VB declaration list, the single As Decimal at the end applies to every name on the
    ''' line. All seven fields here are Decimal and start at 0D.
    ''' </summary>
    Private _amount1, _amount2, _amount3, _amount4, _amount5, _amount6, _amount7 As Decimal
    ''' <summary>
    ''' The amounts and alternate rates share this one declaration, so each of them also starts at
    ''' 0D until something assigns it.
    ''' </summary>
    Private _amount8, _amount9, _amount10, _alternateRate1, _alternateRate2, _alternateRate3, _alternateRate4 As Decimal
    Private _alternateRate5, _alternateRate6, _alternateRate7, _alternateRate8, _alternateRate9, _alternateRate10 As Decimal
    ''' <summary>
    ''' Each key and label name on these three lines is typed by the As String at the end of its own
    ''' line. All of them start as Nothing.
    ''' </summary>
    Private _flag1Key, _flag2Key, _flag4Key, _flag8Key, _flag16Key, _flag32Key, _flag64Key As String
    Private _flag128Key, _flag256Key, _alternateLabel1, _alternateLabel2, _alternateLabel3, _alternateLabel4, _alternateLabel5 As String
    Private _alternateLabel6, _alternateLabel7, _alternateLabel8, _alternateLabel9, _primaryLabel10, _alternateLabel10 As String
    ''' <summary>
    ''' A Decimal starting at 0D means nothing is taken off until a value is assigned. Decimal also
    ''' avoids the rounding drift that Double would add to percentage arithmetic.
    ''' </summary>
    Private DiscountPercent As Decimal
#End Region

End Class
