Partial Class DateRangeFilterForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _criteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _criteriaLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _criteriaCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _captionLabel1 As Windows.Forms.Label
    Friend WithEvents _captionLabel2 As Windows.Forms.Label
    Friend WithEvents PxTDateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _toDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtDrName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _resultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _refreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CbPaidStat As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PatientInfo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _notesLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CbSearchCriteria As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CbPres As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CbStat As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CbGender As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtItmName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSearchTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _amountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _amountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _totalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _totalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _balanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _activeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _activeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _closedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _closedGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _closedLabel As Windows.Forms.Label
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit

    ' Controls the code uses that no piece declares.
    Friend WithEvents ExportProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ReverseSignCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tgl1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tgl2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CboGudangInternet As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents cmbBusinessUnit As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents cmbBusinessUnit2 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents TglAwal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TglAkhir As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboGudangTerima As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CboGudang As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CboGudangAsal As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CboGudangOrder As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CboLokasiStok As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents JournalPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents JournalPath2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountPath2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbFG As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents cmbRp As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents txtEditNameMarket As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents AttachmentPath3TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AttachmentPath4TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AttachmentPath1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AttachmentPath2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenFilesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SxEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbRecordFilter As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents cmbRecordFilter2 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEditCodeMarket As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents txtEditBarcodeMarket As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents txtEditIDMarket As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SelectionCheckedComboBoxEdit As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents FirstOptionCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondOptionCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TxtNamaFile1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNamaFile2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNamaFile3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNamaFile4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControlJmlInternet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtKodeOutlet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeparatorEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MergeFilesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondFormatCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstFormatCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPPG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelectionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstOptionEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstOptionEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondOptionEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondOptionEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CharacterCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MessageMemoEdit As DevExpress.XtraEditors.MemoEdit

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in one
    ' scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ExportProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ProgressPanel1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ReverseSignCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.tgl1 = New DevExpress.XtraEditors.DateEdit()
        Me.tgl2 = New DevExpress.XtraEditors.DateEdit()
        Me.CboGudangInternet = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmbBusinessUnit = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmbBusinessUnit2 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TglAwal = New DevExpress.XtraEditors.DateEdit()
        Me.TglAkhir = New DevExpress.XtraEditors.DateEdit()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CboGudangTerima = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CboGudang = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CboGudangAsal = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CboGudangOrder = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CboLokasiStok = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.JournalPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.JournalPath2Edit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountPath2Edit = New DevExpress.XtraEditors.TextEdit()
        Me.cmbFG = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmbRp = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.txtEditNameMarket = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.AttachmentPath3TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AttachmentPath4TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AttachmentPath1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AttachmentPath2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OpenFilesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SxEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbRecordFilter = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmbRecordFilter2 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEditCodeMarket = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.txtEditBarcodeMarket = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.txtEditIDMarket = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SelectionCheckedComboBoxEdit = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.FirstOptionCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondOptionCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TxtNamaFile1 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtNamaFile2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtNamaFile3 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtNamaFile4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControlJmlInternet = New DevExpress.XtraEditors.LabelControl()
        Me.TxtKodeOutlet = New DevExpress.XtraEditors.TextEdit()
        Me.SeparatorEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MergeFilesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondFormatCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstFormatCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRp = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPPG = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SelectionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstOptionEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.FirstOptionEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.SecondOptionEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.SecondOptionEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.CharacterCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MessageMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckEdit1, Me.CheckEdit2, Me.ExportProgress, Me.ProgressPanel1, Me.ReverseSignCheck, Me.tgl1,
            Me.tgl2, Me.CboGudangInternet, Me.cmbBusinessUnit, Me.cmbBusinessUnit2, Me.TglAwal, Me.TglAkhir,
            Me.ProgressLabel, Me.CboGudangTerima, Me.CboGudang, Me.CboGudangAsal, Me.CboGudangOrder, Me.CboLokasiStok,
            Me.JournalPathEdit, Me.AccountPathEdit, Me.JournalPath2Edit, Me.AccountPath2Edit, Me.cmbFG, Me.cmbRp,
            Me.txtEditNameMarket, Me.AttachmentPath3TextEdit, Me.AttachmentPath4TextEdit, Me.AttachmentPath1TextEdit, Me.AttachmentPath2TextEdit, Me.OpenFilesCheck,
            Me.cmbRecordFilter, Me.cmbRecordFilter2, Me.LabelControl2, Me.txtEditCodeMarket, Me.txtEditBarcodeMarket, Me.txtEditIDMarket,
            Me.SelectionCheckedComboBoxEdit, Me.FirstOptionCheckEdit, Me.SecondOptionCheckEdit, Me.TxtNamaFile1, Me.TxtNamaFile2, Me.TxtNamaFile3,
            Me.TxtNamaFile4, Me.LabelControlJmlInternet, Me.TxtKodeOutlet, Me.SeparatorEdit, Me.MergeFilesCheck, Me.CodeEdit,
            Me.SecondFormatCheck, Me.FirstFormatCheck, Me.chkRp, Me.chkPPG, Me.TextEdit1, Me.TextEdit10,
            Me.TextEdit12, Me.LabelControl4, Me.LabelControl5, Me.LabelControl7, Me.LabelControl6, Me.StartDateEdit,
            Me.EndDateEdit, Me.SelectionCountLabel, Me.FirstOptionEdit1, Me.FirstOptionEdit2, Me.SecondOptionEdit1, Me.SecondOptionEdit2,
            Me.CharacterCountLabel, Me.MessageMemoEdit})
        Me.Controls.Add(layout)
        Dim menu As New System.Windows.Forms.MenuStrip()
        menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SxEToolStripMenuItem})
        Me.Controls.Add(menu)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub
End Class
