' Declares event-bound fields for the buttons, combo boxes, check boxes, text boxes, labels, bar
' button, tab page, group box and lookup editor of the MainForm8 form; nothing here holds logic,
' and these fields merge with the class's other partial declarations into one type.
Imports MySql.Data.MySqlClient
Imports DevExpress.BarCodes
Imports DevExpress.Utils
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraNavBar

Partial Public NotInheritable Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Because each field is WithEvents, any method whose Handles clause names it is attached to
    ''' whatever control the field currently holds; assigning a new control moves those handlers to
    ''' it, and while the field is still Nothing no handler runs and any member access throws.
    ''' </summary>
    Friend WithEvents simpleButton11 As SimpleButton
    Friend WithEvents simpleButton12 As SimpleButton
    Friend WithEvents simpleButton13 As SimpleButton
    Friend WithEvents simpleButton14 As SimpleButton
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these editors, so renaming
    ''' or removing one means checking callers outside this class as well.
    ''' </summary>
    Friend WithEvents comboBoxEdit2 As ComboBoxEdit
    Friend WithEvents comboBoxEdit3 As ComboBoxEdit
    Friend WithEvents comboBoxEdit4 As ComboBoxEdit
    Friend WithEvents comboBoxEdit5 As ComboBoxEdit
    Friend WithEvents comboBoxEdit6 As ComboBoxEdit
    Friend WithEvents comboBoxEdit7 As ComboBoxEdit
    Friend WithEvents labelControl33 As LabelControl
    Friend WithEvents comboBoxEdit8 As ComboBoxEdit
    Friend WithEvents labelControl34 As LabelControl
    Friend WithEvents simpleButton15 As SimpleButton
    Friend WithEvents checkEdit18 As CheckEdit
    Friend WithEvents checkEdit19 As CheckEdit
    Friend WithEvents checkEdit20 As CheckEdit
    Friend WithEvents checkEdit21 As CheckEdit
    Friend WithEvents checkEdit22 As CheckEdit
    Friend WithEvents checkEdit23 As CheckEdit
    Friend WithEvents labelControl35 As LabelControl
    Friend WithEvents checkEdit24 As CheckEdit
    Friend WithEvents labelControl36 As LabelControl
    Friend WithEvents textEdit25 As TextEdit
    Friend WithEvents textEdit26 As TextEdit
    Friend WithEvents textEdit27 As TextEdit
    Friend WithEvents textEdit28 As TextEdit
    Friend WithEvents textEdit29 As TextEdit
    Friend WithEvents textEdit30 As TextEdit
    Friend WithEvents textEdit31 As TextEdit
    ''' <summary>
    ''' Unlike the surrounding controls, this is a bar item from XtraBars, so its clicks arrive
    ''' through ItemClick rather than a control Click event.
    ''' </summary>
    Friend WithEvents linkedItemsBarButton As BarButtonItem
    Friend WithEvents checkEdit25 As CheckEdit
    Friend WithEvents labelControl37 As LabelControl
    Friend WithEvents textEdit32 As TextEdit
    Friend WithEvents checkEdit26 As CheckEdit
    Friend WithEvents simpleButton16 As SimpleButton
    Friend WithEvents simpleButton17 As SimpleButton
    Friend WithEvents simpleButton18 As SimpleButton
    Friend WithEvents simpleButton19 As SimpleButton
    Friend WithEvents simpleButton20 As SimpleButton
    Friend WithEvents simpleButton21 As SimpleButton
    Friend WithEvents simpleButton22 As SimpleButton
    Friend WithEvents simpleButton23 As SimpleButton
    Friend WithEvents textEdit33 As TextEdit
    Friend WithEvents textEdit34 As TextEdit
    Friend WithEvents textEdit35 As TextEdit
    Friend WithEvents textEdit36 As TextEdit
    Friend WithEvents textEdit37 As TextEdit
    Friend WithEvents textEdit38 As TextEdit
    Friend WithEvents textEdit39 As TextEdit
    Friend WithEvents labelControl38 As LabelControl
    Friend WithEvents labelControl39 As LabelControl
    Friend WithEvents checkEdit27 As CheckEdit
    Friend WithEvents simpleButton24 As SimpleButton
    Friend WithEvents simpleButton25 As SimpleButton
    Friend WithEvents checkEdit28 As CheckEdit
    Friend WithEvents checkEdit29 As CheckEdit
    Friend WithEvents simpleButton26 As SimpleButton
    Friend WithEvents simpleButton27 As SimpleButton
    Friend WithEvents simpleButton28 As SimpleButton
    Friend WithEvents simpleButton29 As SimpleButton
    Friend WithEvents labelControl40 As LabelControl
    ''' <summary>
    ''' The tab page type is written fully qualified because DevExpress.XtraTab is not among the
    ''' imports at the top of this file.
    ''' </summary>
    Friend WithEvents tabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents groupControl10 As GroupControl
    Friend WithEvents lookUpEdit19 As LookUpEdit
    Friend WithEvents checkEdit30 As CheckEdit

End Class
