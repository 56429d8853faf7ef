<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class OptionsForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstLabel As Label
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents SecondLabel As Label
    Friend WithEvents FirstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ThirdLabel As Label
    Friend WithEvents ThirdColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents FourthLabel As Label
    Friend WithEvents FirstSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FifthLabel As Label
    Friend WithEvents FirstTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SixthLabel As Label
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents SeventhLabel As Label
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FifthColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents EighthLabel As Label
    Friend WithEvents SixthColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents NinthLabel As Label
    Friend WithEvents SecondSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TenthLabel As Label
    Friend WithEvents ThirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EleventhLabel As Label
    Friend WithEvents SixthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthGroup As DevExpress.XtraEditors.GroupControl

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
