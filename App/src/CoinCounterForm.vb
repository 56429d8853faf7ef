' A form that keeps an optional target editor and start flag from its constructor, plus a 15-slot
' editor array; designer components are built before the arguments are stored.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class CoinCounterForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Обязательная для конструктора форм переменная
    Private _components As System.ComponentModel.IContainer


    Private _textEdit2 As DevExpress.XtraEditors.TextEdit
    Private _currentEdit As DevExpress.XtraEditors.TextEdit

    Private _startFlag As Boolean

    ''' <summary>
    ''' Upper bound 14 gives 15 slots, indices 0 to 14.
    ''' </summary>
    Private _editBoxes(14) As DevExpress.XtraEditors.TextEdit

    Sub New(Optional targetEdit As DevExpress.XtraEditors.TextEdit = Nothing, Optional startFlag As Boolean = False)
        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        _textEdit2 = targetEdit
        _startFlag = startFlag

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips a Nothing container, so the base Dispose still runs.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
