<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Partial Class MainForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Anything that touches the controls below must run after this call, because until then every
    ''' control field is still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed objects must not
        ' be touched. _components can be Nothing when no component needed a container, hence the
        ' check.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This must run on both paths so the base form can release its window handle and child
        ' controls. Skipping it would leak them.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, assigning a new instance detaches any
    ''' Handles-bound handlers from the old control and attaches them to the new one. Replacing a
    ''' control at run time therefore keeps its handlers.
    ''' </summary>
    Private WithEvents _group1 As DevExpress.XtraEditors.GroupControl
    Private WithEvents _label1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit4 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label4 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label6 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label7 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label8 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label9 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label10 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label11 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label12 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label13 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _group2 As DevExpress.XtraEditors.GroupControl
    Private WithEvents _label14 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label15 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _checkEdit4 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _label16 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _memoEdit1 As DevExpress.XtraEditors.MemoEdit
    Private WithEvents _pictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents _label17 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents _label18 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit17 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _checkEdit5 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _textEdit18 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label19 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit19 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label20 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label21 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label22 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label23 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label24 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _pictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents _pictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents _pictureEdit4 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents _group3 As DevExpress.XtraEditors.GroupControl
    Private WithEvents _gridControl1 As DevExpress.XtraGrid.GridControl
    Private WithEvents _gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents _label25 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit20 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit21 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit22 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label26 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label27 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label28 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label29 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit23 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _textEdit24 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _checkEdit6 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _checkEdit7 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _radioGroup1 As DevExpress.XtraEditors.RadioGroup
    Private WithEvents _textEdit25 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label30 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _label31 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _textEdit26 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _checkEdit8 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _firstLabel As DevExpress.XtraEditors.LabelControl
    Private WithEvents _firstTextBox As DevExpress.XtraEditors.TextEdit
    Private WithEvents _checkEdit9 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _label33 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _secondTextBox As DevExpress.XtraEditors.TextEdit
    Private WithEvents _checkEdit10 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _textEdit29 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label34 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _firstButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _secondButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _fourthButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _fifthButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _simpleButton7 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _seventhButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _eighthButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _ninthButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents _textEdit30 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _label35 As DevExpress.XtraEditors.LabelControl
    Private WithEvents _firstLink As DevExpress.XtraEditors.HyperLinkEdit
    Private WithEvents _hyperLinkEdit2 As DevExpress.XtraEditors.HyperLinkEdit
    Private WithEvents _textEdit31 As DevExpress.XtraEditors.TextEdit
    Private WithEvents _checkEdit11 As DevExpress.XtraEditors.CheckEdit
    Private WithEvents _checkEdit12 As DevExpress.XtraEditors.CheckEdit

#Region "Inicjalizacja"
    ''' <summary>
    ''' Boolean fields start as False until code sets them.
    ''' </summary>
    Private _flag1 As Boolean
    Private _flag2 As Boolean
    ''' <summary>
    ''' These strings start as Nothing, not as an empty string. VB's &amp; operator treats Nothing
    ''' as empty, but calling a String method on them before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Private OpenTag As String
    Private CloseTag As String
    Private _cacheContent As String
    ''' <summary>
    ''' The explicit False only restates the default for a Boolean.
    ''' </summary>
    Private _flag3 As Boolean = False
    ''' <summary>
    ''' Decimal keeps base-10 values exact, so amounts such as 0.1 add without binary rounding
    ''' drift. Each field starts at 0, and arithmetic that exceeds the Decimal range throws
    ''' OverflowException rather than wrapping.
    ''' </summary>
    Private _amount1, _amount2, _amount3, _amount4, _amount5, _amount6, _amount7 As Decimal
    ''' <summary>
    ''' The rate fields share the Decimal rules above: they start at 0 and throw on overflow.
    ''' Dividing by a rate that was never assigned throws DivideByZeroException.
    ''' </summary>
    Private _amount8, _amount9, _amount10, _alternateRate1, _alternateRate2, _alternateRate3, _alternateRate4 As Decimal
    Private _alternateRate5, _alternateRate6, _alternateRate7, _alternateRate8, _alternateRate9, _alternateRate10 As Decimal
    ''' <summary>
    ''' All of these keys start as Nothing. Comparisons with = treat Nothing as equal to "", but
    ''' .Equals or .Length on an unset key throws.
    ''' </summary>
    Private _flag1Key, _flag2Key, _flag4Key, _flag8Key, _flag16Key, _flag32Key, _flag64Key As String
    Private _flag128Key, _flag256Key, _alternateLabel1, _alternateLabel2, _alternateLabel3, _alternateLabel4, _alternateLabel5 As String
    Private _alternateLabel6, _alternateLabel7, _alternateLabel8, _alternateLabel9, _primaryLabel10, _alternateLabel10 As String
    ''' <summary>
    ''' This starts at 0 until assigned, so any calculation that reads it earlier applies no
    ''' discount.
    ''' </summary>
    Private DiscountPercent As Decimal
#End Region

End Class
