' Holds the fields of a sealed DevExpress XtraForm marked as Windows Forms designer output: a memo
' edit, many text edits paired with label controls, a lookup edit, three simple buttons, two group
' controls and a check edit. Below the controls sit plain state fields: two strings, a key-column
' string, two integers and a boolean. The class is partial, so every part of the class reaches
' these private fields directly, and each one stays at its type's default until code assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class EditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _memoEdit As DevExpress.XtraEditors.MemoEdit
    Private _textEdit31 As DevExpress.XtraEditors.TextEdit
    Private _labelControl52 As DevExpress.XtraEditors.LabelControl
    Private _labelControl53 As DevExpress.XtraEditors.LabelControl
    Private _labelControl54 As DevExpress.XtraEditors.LabelControl
    Private _lookUpEdit15 As DevExpress.XtraEditors.LookUpEdit
    Private _textEdit32 As DevExpress.XtraEditors.TextEdit
    Private _textEdit33 As DevExpress.XtraEditors.TextEdit
    Private _textEdit34 As DevExpress.XtraEditors.TextEdit
    Private _labelControl55 As DevExpress.XtraEditors.LabelControl
    Private _textEdit35 As DevExpress.XtraEditors.TextEdit
    Private _labelControl56 As DevExpress.XtraEditors.LabelControl
    Private _simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Private _simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Private _simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Private _textEdit36 As DevExpress.XtraEditors.TextEdit
    Private _labelControl57 As DevExpress.XtraEditors.LabelControl
    Private _textEdit37 As DevExpress.XtraEditors.TextEdit
    Private _labelControl58 As DevExpress.XtraEditors.LabelControl
    Private _groupControl16 As DevExpress.XtraEditors.GroupControl
    Private _labelControl59 As DevExpress.XtraEditors.LabelControl
    Private _textEdit38 As DevExpress.XtraEditors.TextEdit
    Private _labelControl60 As DevExpress.XtraEditors.LabelControl
    Private _textEdit39 As DevExpress.XtraEditors.TextEdit
    Private _labelControl61 As DevExpress.XtraEditors.LabelControl
    Private _textEdit40 As DevExpress.XtraEditors.TextEdit
    Private _labelControl62 As DevExpress.XtraEditors.LabelControl
    Private _textEdit41 As DevExpress.XtraEditors.TextEdit
    Private _labelControl63 As DevExpress.XtraEditors.LabelControl
    Private _textEdit42 As DevExpress.XtraEditors.TextEdit
    Private _labelControl64 As DevExpress.XtraEditors.LabelControl
    Private _textEdit43 As DevExpress.XtraEditors.TextEdit
    Private _labelControl65 As DevExpress.XtraEditors.LabelControl
    Private _textEdit44 As DevExpress.XtraEditors.TextEdit
    Private _labelControl66 As DevExpress.XtraEditors.LabelControl
    Private _textEdit45 As DevExpress.XtraEditors.TextEdit
    Private _groupControl17 As DevExpress.XtraEditors.GroupControl
    Private _labelControl67 As DevExpress.XtraEditors.LabelControl
    Private _textEdit46 As DevExpress.XtraEditors.TextEdit
    Private _labelControl68 As DevExpress.XtraEditors.LabelControl
    Private _checkEdit11 As DevExpress.XtraEditors.CheckEdit

    Private _text1 As String
    ''' <summary>
    ''' Starts as Nothing, like TableName. Compare it with = or String.IsNullOrEmpty rather than
    ''' through an instance method.
    ''' </summary>
    Private KeyColumn As String
    ''' <summary>
    ''' Like KeyColumn, this string starts as Nothing, so the same comparison advice applies before
    ''' any query text is assigned.
    ''' </summary>
    Private _selectSql As String
    ''' <summary>
    ''' Integer fields start at 0, so both this and ModeIndex read as 0 until something assigns
    ''' them; a stored 0 cannot be told apart from "never set".
    ''' </summary>
    Private SelectedId As Integer
    Private ModeIndex As Integer
    ''' <summary>
    ''' Starts False and stays False until code sets it.
    ''' </summary>
    Private _isLoaded As Boolean

End Class
