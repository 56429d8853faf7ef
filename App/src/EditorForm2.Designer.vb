Partial NotInheritable Class EditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents groupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PictureBox_Tervezes_Kep As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StateLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListLookUp4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SortLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents tabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents checkEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents groupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PageSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents groupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents checkEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SizeSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents groupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents checkEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SpinEdit_EsemenySzazalek As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CcLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl22 As DevExpress.XtraEditors.LabelControl

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, tab pages and grid views in their controls, the rest in one
    ' scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.SearchLookUp1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SpinEdit_MeretSzelesseg = New DevExpress.XtraEditors.SpinEdit()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NameText = New DevExpress.XtraEditors.TextEdit()
        Me.RecipientText = New DevExpress.XtraEditors.TextEdit()
        Me.ZipText = New DevExpress.XtraEditors.TextEdit()
        Me.ListLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.AltPriorityLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReplyText = New DevExpress.XtraEditors.TextEdit()
        Me.FaxText = New DevExpress.XtraEditors.TextEdit()
        Me.PriorityLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CopyText = New DevExpress.XtraEditors.TextEdit()
        Me.BccText = New DevExpress.XtraEditors.TextEdit()
        Me.ListLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.AltCountryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SpinEdit_TamPont1 = New DevExpress.XtraEditors.SpinEdit()
        Me.RemarksText = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit_FajlElerese = New DevExpress.XtraEditors.TextEdit()
        Me.NoteText = New DevExpress.XtraEditors.SpinEdit()
        Me.AltStateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CountryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.BarCheckItem_HC = New DevExpress.XtraBars.BarCheckItem()
        Me.BarEditItem_Eszkoz = New DevExpress.XtraBars.BarEditItem()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OkButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.PictureBox_Tervezes_Kep = New DevExpress.XtraEditors.PictureEdit()
        Me.StateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ListLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ListLookUp4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PageSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SizeSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit_EsemenySzazalek = New DevExpress.XtraEditors.SpinEdit()
        Me.CcLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FilterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem_HC, Me.BarEditItem_Eszkoz})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.SearchLookUp1, Me.SpinEdit_MeretSzelesseg, Me.EnabledCheck, Me.NameText, Me.RecipientText, Me.ZipText,
            Me.ListLookUp1, Me.AltPriorityLookUp, Me.ReplyText, Me.FaxText, Me.PriorityLookUp, Me.CopyText,
            Me.BccText, Me.ListLookUp2, Me.AltCountryLookUp, Me.SpinEdit_TamPont1, Me.RemarksText, Me.TextEdit_FajlElerese,
            Me.NoteText, Me.AltStateLookUp, Me.CountryLookUp, Me.NotesMemo, Me.CategoryLookUp, Me.DateEdit,
            Me.OkButton2, Me.PictureBox_Tervezes_Kep, Me.StateLookUp, Me.ListLookUp3, Me.ListLookUp4, Me.ModeLookUp,
            Me.SortLookUp, Me.PageSpin, Me.SizeSpin, Me.SpinEdit_EsemenySzazalek, Me.CcLookUp, Me.FilterLookUp})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.BarManager1.Form = Me
    End Sub
End Class
