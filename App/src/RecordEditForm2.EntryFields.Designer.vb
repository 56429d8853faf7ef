Partial Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents primaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents primaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents primaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents secondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents secondaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents toolbarButtonOne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents secondaryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbarButtonTwo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tertiaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents entryText1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents firstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents secondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents secondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents quaternaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tertiaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents quinaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents quaternaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents notesMemo As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents dateField As DevExpress.XtraEditors.DateEdit
    Friend WithEvents entryText2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents entryText24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tertiaryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbarButtonThree As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents toolbarButtonFour As DevExpress.XtraBars.BarButtonItem

End Class
