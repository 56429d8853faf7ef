<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class CoinCounterForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Обязательная для конструктора форм переменная
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Denomination rows pair a PictureEdit and a SpinEdit with the same number, 1 to 15.
    ''' WithEvents lets Handles clauses bind to these fields.
    ''' </summary>
    Friend WithEvents _spinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _pictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _pictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _pictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _pictureEdit4 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _pictureEdit5 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _pictureEdit6 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _pictureEdit7 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit8 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit9 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit10 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit11 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit11 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit12 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit12 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit13 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit13 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit14 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit14 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _simpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pictureEdit15 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _spinEdit15 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton32 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton33 As DevExpress.XtraEditors.SimpleButton

    Private _textEdit2 As DevExpress.XtraEditors.TextEdit
    Private _currentEdit As DevExpress.XtraEditors.TextEdit

    Private _startFlag As Boolean

    ''' <summary>
    ''' Upper bound 14 gives 15 slots, indices 0 to 14, one per numbered spin edit; every slot is
    ''' Nothing until something assigns it.
    ''' </summary>
    Private _editBoxes(14) As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Both arguments are optional, so the form also opens with no target editor and startFlag
    ''' False. InitializeComponent runs first so the controls exist before anything else here
    ''' touches the form.
    ''' </summary>
    Sub New(Optional targetEdit As DevExpress.XtraEditors.TextEdit = Nothing, Optional startFlag As Boolean = False)
        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Only a reference to the caller's editor is kept, and it may be Nothing when the optional
        ' argument is left out. Dispose does not dispose it directly, so the caller stays its
        ' owner.
        _textEdit2 = targetEdit
        _startFlag = startFlag

    End Sub

    ''' <summary>
    ''' The debugger steps over this generated method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; on the finalizer path they
        ' may already be gone. The Nothing check covers a form whose designer created no
        ' components.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base call runs on both paths so the window handle and the child controls are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub

End Class
