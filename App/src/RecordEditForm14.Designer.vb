<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm14
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm14))
        Me.btn_masterkonversiunyt = New DevExpress.XtraEditors.SimpleButton()
        Me.txt_idkonversiunyt = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lbl_N1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKode1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMax1 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_maxstocklist1 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_kodealihsatu1 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_namaalihsatu1 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_nilaialihsatu1 = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_Tanda1 = New DevExpress.XtraEditors.LabelControl()
        Me.lbl_Penjepit1 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_satuan1 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_namabarang1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lbl_N2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKode2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMax2 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_maxstocklist2 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_kodealihsatu2 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_namaalihsatu2 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_nilaialihsatu2 = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_Tanda2 = New DevExpress.XtraEditors.LabelControl()
        Me.lbl_Penjepit2 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_satuan2 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_namabarang2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.lbl_N3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKode3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMax3 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_maxstocklist3 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_kodealihsatu3 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_namaalihsatu3 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_nilaialihsatu3 = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_Tanda3 = New DevExpress.XtraEditors.LabelControl()
        Me.lbl_Penjepit3 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_satuan3 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_namabarang3 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.txt_idkonversiunyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txt_maxstocklist1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_kodealihsatu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_namaalihsatu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_nilaialihsatu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_satuan1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_namabarang1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txt_maxstocklist2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_kodealihsatu2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_namaalihsatu2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_nilaialihsatu2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_satuan2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_namabarang2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txt_maxstocklist3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_kodealihsatu3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_namaalihsatu3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_nilaialihsatu3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_satuan3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_namabarang3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_masterkonversiunyt
        '
        Me.btn_masterkonversiunyt.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btn_masterkonversiunyt.Appearance.Options.UseFont = True
        Me.btn_masterkonversiunyt.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.btn_masterkonversiunyt.Location = New System.Drawing.Point(734, 151)
        Me.btn_masterkonversiunyt.Name = "btn_masterkonversiunyt"
        Me.btn_masterkonversiunyt.Size = New System.Drawing.Size(161, 30)
        Me.btn_masterkonversiunyt.TabIndex = 583
        Me.btn_masterkonversiunyt.Text = "Cetak Konversi"
        '
        'txt_idkonversiunyt
        '
        Me.txt_idkonversiunyt.EnterMoveNextControl = True
        Me.txt_idkonversiunyt.Location = New System.Drawing.Point(342, 10)
        Me.txt_idkonversiunyt.Name = "txt_idkonversiunyt"
        Me.txt_idkonversiunyt.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txt_idkonversiunyt.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txt_idkonversiunyt.Properties.Appearance.Options.UseFont = True
        Me.txt_idkonversiunyt.Properties.Appearance.Options.UseForeColor = True
        Me.txt_idkonversiunyt.Properties.ReadOnly = True
        Me.txt_idkonversiunyt.Size = New System.Drawing.Size(220, 22)
        Me.txt_idkonversiunyt.TabIndex = 597
        Me.txt_idkonversiunyt.TabStop = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lbl_N1)
        Me.GroupControl1.Controls.Add(Me.lblKode1)
        Me.GroupControl1.Controls.Add(Me.lblMax1)
        Me.GroupControl1.Controls.Add(Me.txt_maxstocklist1)
        Me.GroupControl1.Controls.Add(Me.txt_kodealihsatu1)
        Me.GroupControl1.Controls.Add(Me.txt_namaalihsatu1)
        Me.GroupControl1.Controls.Add(Me.txt_nilaialihsatu1)
        Me.GroupControl1.Controls.Add(Me.lbl_Tanda1)
        Me.GroupControl1.Controls.Add(Me.lbl_Penjepit1)
        Me.GroupControl1.Controls.Add(Me.txt_satuan1)
        Me.GroupControl1.Controls.Add(Me.txt_namabarang1)
        Me.GroupControl1.Location = New System.Drawing.Point(602, 38)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(293, 107)
        Me.GroupControl1.TabIndex = 600
        Me.GroupControl1.TabStop = True
        Me.GroupControl1.Text = "TUJUAN"
        '
        'lbl_N1
        '
        Me.lbl_N1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_N1.Location = New System.Drawing.Point(5, 66)
        Me.lbl_N1.Name = "lbl_N1"
        Me.lbl_N1.Size = New System.Drawing.Size(38, 13)
        Me.lbl_N1.TabIndex = 5
        Me.lbl_N1.Text = "Satuan"
        '
        'lblKode1
        '
        Me.lblKode1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblKode1.Location = New System.Drawing.Point(5, 87)
        Me.lblKode1.Name = "lblKode1"
        Me.lblKode1.Size = New System.Drawing.Size(25, 13)
        Me.lblKode1.TabIndex = 7
        Me.lblKode1.Text = "Kode"
        '
        'lblMax1
        '
        Me.lblMax1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblMax1.Location = New System.Drawing.Point(207, 87)
        Me.lblMax1.Name = "lblMax1"
        Me.lblMax1.Size = New System.Drawing.Size(16, 13)
        Me.lblMax1.TabIndex = 9
        Me.lblMax1.Text = "Max"
        '
        'txt_maxstocklist1
        '
        Me.txt_maxstocklist1.EnterMoveNextControl = True
        Me.txt_maxstocklist1.Location = New System.Drawing.Point(225, 84)
        Me.txt_maxstocklist1.Name = "txt_maxstocklist1"
        Me.txt_maxstocklist1.Properties.ReadOnly = True
        Me.txt_maxstocklist1.Size = New System.Drawing.Size(63, 20)
        Me.txt_maxstocklist1.TabIndex = 10
        Me.txt_maxstocklist1.TabStop = False
        '
        'txt_kodealihsatu1
        '
        Me.txt_kodealihsatu1.EnterMoveNextControl = True
        Me.txt_kodealihsatu1.Location = New System.Drawing.Point(48, 84)
        Me.txt_kodealihsatu1.Name = "txt_kodealihsatu1"
        Me.txt_kodealihsatu1.Properties.ReadOnly = True
        Me.txt_kodealihsatu1.Size = New System.Drawing.Size(153, 20)
        Me.txt_kodealihsatu1.TabIndex = 8
        Me.txt_kodealihsatu1.TabStop = False
        '
        'txt_namaalihsatu1
        '
        Me.txt_namaalihsatu1.EnterMoveNextControl = True
        Me.txt_namaalihsatu1.Location = New System.Drawing.Point(48, 64)
        Me.txt_namaalihsatu1.Name = "txt_namaalihsatu1"
        Me.txt_namaalihsatu1.Properties.ReadOnly = True
        Me.txt_namaalihsatu1.Size = New System.Drawing.Size(240, 20)
        Me.txt_namaalihsatu1.TabIndex = 6
        Me.txt_namaalihsatu1.TabStop = False
        '
        'txt_nilaialihsatu1
        '
        Me.txt_nilaialihsatu1.EnterMoveNextControl = True
        Me.txt_nilaialihsatu1.Location = New System.Drawing.Point(48, 44)
        Me.txt_nilaialihsatu1.Name = "txt_nilaialihsatu1"
        Me.txt_nilaialihsatu1.Properties.Mask.BeepOnError = True
        Me.txt_nilaialihsatu1.Properties.ReadOnly = True
        Me.txt_nilaialihsatu1.Size = New System.Drawing.Size(76, 20)
        Me.txt_nilaialihsatu1.TabIndex = 2
        Me.txt_nilaialihsatu1.TabStop = False
        '
        'lbl_Tanda1
        '
        Me.lbl_Tanda1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_Tanda1.Location = New System.Drawing.Point(5, 47)
        Me.lbl_Tanda1.Name = "lbl_Tanda1"
        Me.lbl_Tanda1.Size = New System.Drawing.Size(23, 13)
        Me.lbl_Tanda1.TabIndex = 1
        Me.lbl_Tanda1.Text = "Stock"
        '
        'lbl_Penjepit1
        '
        Me.lbl_Penjepit1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_Penjepit1.Location = New System.Drawing.Point(132, 47)
        Me.lbl_Penjepit1.Name = "lbl_Penjepit1"
        Me.lbl_Penjepit1.Size = New System.Drawing.Size(21, 13)
        Me.lbl_Penjepit1.TabIndex = 3
        Me.lbl_Penjepit1.Text = "Satuan"
        '
        'txt_satuan1
        '
        Me.txt_satuan1.EnterMoveNextControl = True
        Me.txt_satuan1.Location = New System.Drawing.Point(159, 44)
        Me.txt_satuan1.Name = "txt_satuan1"
        Me.txt_satuan1.Properties.Mask.BeepOnError = True
        Me.txt_satuan1.Properties.ReadOnly = True
        Me.txt_satuan1.Size = New System.Drawing.Size(129, 20)
        Me.txt_satuan1.TabIndex = 4
        Me.txt_satuan1.TabStop = False
        '
        'txt_namabarang1
        '
        Me.txt_namabarang1.EditValue = ""
        Me.txt_namabarang1.EnterMoveNextControl = True
        Me.txt_namabarang1.Location = New System.Drawing.Point(5, 24)
        Me.txt_namabarang1.Name = "txt_namabarang1"
        Me.txt_namabarang1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txt_namabarang1.Properties.NullText = ""
        Me.txt_namabarang1.Properties.PopupView = Me.GridView2
        Me.txt_namabarang1.Size = New System.Drawing.Size(283, 20)
        Me.txt_namabarang1.TabIndex = 0
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.lbl_N2)
        Me.GroupControl2.Controls.Add(Me.lblKode2)
        Me.GroupControl2.Controls.Add(Me.lblMax2)
        Me.GroupControl2.Controls.Add(Me.txt_maxstocklist2)
        Me.GroupControl2.Controls.Add(Me.txt_kodealihsatu2)
        Me.GroupControl2.Controls.Add(Me.txt_namaalihsatu2)
        Me.GroupControl2.Controls.Add(Me.txt_nilaialihsatu2)
        Me.GroupControl2.Controls.Add(Me.lbl_Tanda2)
        Me.GroupControl2.Controls.Add(Me.lbl_Penjepit2)
        Me.GroupControl2.Controls.Add(Me.txt_satuan2)
        Me.GroupControl2.Controls.Add(Me.txt_namabarang2)
        Me.GroupControl2.Location = New System.Drawing.Point(302, 38)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(293, 107)
        Me.GroupControl2.TabIndex = 599
        Me.GroupControl2.TabStop = True
        Me.GroupControl2.Text = "SUMBER"
        '
        'lbl_N2
        '
        Me.lbl_N2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_N2.Location = New System.Drawing.Point(5, 66)
        Me.lbl_N2.Name = "lbl_N2"
        Me.lbl_N2.Size = New System.Drawing.Size(38, 13)
        Me.lbl_N2.TabIndex = 5
        Me.lbl_N2.Text = "Satuan"
        '
        'lblKode2
        '
        Me.lblKode2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblKode2.Location = New System.Drawing.Point(5, 87)
        Me.lblKode2.Name = "lblKode2"
        Me.lblKode2.Size = New System.Drawing.Size(25, 13)
        Me.lblKode2.TabIndex = 7
        Me.lblKode2.Text = "Kode"
        '
        'lblMax2
        '
        Me.lblMax2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblMax2.Location = New System.Drawing.Point(207, 87)
        Me.lblMax2.Name = "lblMax2"
        Me.lblMax2.Size = New System.Drawing.Size(16, 13)
        Me.lblMax2.TabIndex = 9
        Me.lblMax2.Text = "Max"
        '
        'txt_maxstocklist2
        '
        Me.txt_maxstocklist2.EnterMoveNextControl = True
        Me.txt_maxstocklist2.Location = New System.Drawing.Point(225, 84)
        Me.txt_maxstocklist2.Name = "txt_maxstocklist2"
        Me.txt_maxstocklist2.Properties.ReadOnly = True
        Me.txt_maxstocklist2.Size = New System.Drawing.Size(63, 20)
        Me.txt_maxstocklist2.TabIndex = 10
        Me.txt_maxstocklist2.TabStop = False
        '
        'txt_kodealihsatu2
        '
        Me.txt_kodealihsatu2.EnterMoveNextControl = True
        Me.txt_kodealihsatu2.Location = New System.Drawing.Point(48, 84)
        Me.txt_kodealihsatu2.Name = "txt_kodealihsatu2"
        Me.txt_kodealihsatu2.Properties.ReadOnly = True
        Me.txt_kodealihsatu2.Size = New System.Drawing.Size(153, 20)
        Me.txt_kodealihsatu2.TabIndex = 8
        Me.txt_kodealihsatu2.TabStop = False
        '
        'txt_namaalihsatu2
        '
        Me.txt_namaalihsatu2.EnterMoveNextControl = True
        Me.txt_namaalihsatu2.Location = New System.Drawing.Point(48, 64)
        Me.txt_namaalihsatu2.Name = "txt_namaalihsatu2"
        Me.txt_namaalihsatu2.Properties.ReadOnly = True
        Me.txt_namaalihsatu2.Size = New System.Drawing.Size(240, 20)
        Me.txt_namaalihsatu2.TabIndex = 6
        Me.txt_namaalihsatu2.TabStop = False
        '
        'txt_nilaialihsatu2
        '
        Me.txt_nilaialihsatu2.EnterMoveNextControl = True
        Me.txt_nilaialihsatu2.Location = New System.Drawing.Point(48, 44)
        Me.txt_nilaialihsatu2.Name = "txt_nilaialihsatu2"
        Me.txt_nilaialihsatu2.Properties.Mask.BeepOnError = True
        Me.txt_nilaialihsatu2.Properties.ReadOnly = True
        Me.txt_nilaialihsatu2.Size = New System.Drawing.Size(76, 20)
        Me.txt_nilaialihsatu2.TabIndex = 2
        Me.txt_nilaialihsatu2.TabStop = False
        '
        'lbl_Tanda2
        '
        Me.lbl_Tanda2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_Tanda2.Location = New System.Drawing.Point(5, 47)
        Me.lbl_Tanda2.Name = "lbl_Tanda2"
        Me.lbl_Tanda2.Size = New System.Drawing.Size(23, 13)
        Me.lbl_Tanda2.TabIndex = 1
        Me.lbl_Tanda2.Text = "Stock"
        '
        'lbl_Penjepit2
        '
        Me.lbl_Penjepit2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_Penjepit2.Location = New System.Drawing.Point(132, 47)
        Me.lbl_Penjepit2.Name = "lbl_Penjepit2"
        Me.lbl_Penjepit2.Size = New System.Drawing.Size(21, 13)
        Me.lbl_Penjepit2.TabIndex = 3
        Me.lbl_Penjepit2.Text = "Satuan"
        '
        'txt_satuan2
        '
        Me.txt_satuan2.EnterMoveNextControl = True
        Me.txt_satuan2.Location = New System.Drawing.Point(159, 44)
        Me.txt_satuan2.Name = "txt_satuan2"
        Me.txt_satuan2.Properties.Mask.BeepOnError = True
        Me.txt_satuan2.Properties.ReadOnly = True
        Me.txt_satuan2.Size = New System.Drawing.Size(129, 20)
        Me.txt_satuan2.TabIndex = 4
        Me.txt_satuan2.TabStop = False
        '
        'txt_namabarang2
        '
        Me.txt_namabarang2.EditValue = ""
        Me.txt_namabarang2.EnterMoveNextControl = True
        Me.txt_namabarang2.Location = New System.Drawing.Point(5, 24)
        Me.txt_namabarang2.Name = "txt_namabarang2"
        Me.txt_namabarang2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.txt_namabarang2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txt_namabarang2.Properties.NullText = ""
        Me.txt_namabarang2.Properties.PopupView = Me.GridView1
        Me.txt_namabarang2.Size = New System.Drawing.Size(283, 20)
        Me.txt_namabarang2.TabIndex = 0
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.lbl_N3)
        Me.GroupControl3.Controls.Add(Me.lblKode3)
        Me.GroupControl3.Controls.Add(Me.lblMax3)
        Me.GroupControl3.Controls.Add(Me.txt_maxstocklist3)
        Me.GroupControl3.Controls.Add(Me.txt_kodealihsatu3)
        Me.GroupControl3.Controls.Add(Me.txt_namaalihsatu3)
        Me.GroupControl3.Controls.Add(Me.txt_nilaialihsatu3)
        Me.GroupControl3.Controls.Add(Me.lbl_Tanda3)
        Me.GroupControl3.Controls.Add(Me.lbl_Penjepit3)
        Me.GroupControl3.Controls.Add(Me.txt_satuan3)
        Me.GroupControl3.Controls.Add(Me.txt_namabarang3)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 37)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(293, 107)
        Me.GroupControl3.TabIndex = 598
        Me.GroupControl3.TabStop = True
        Me.GroupControl3.Text = "GroupControl3"
        '
        'lbl_N3
        '
        Me.lbl_N3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_N3.Location = New System.Drawing.Point(6, 66)
        Me.lbl_N3.Name = "lbl_N3"
        Me.lbl_N3.Size = New System.Drawing.Size(38, 13)
        Me.lbl_N3.TabIndex = 5
        Me.lbl_N3.Text = "Satuan"
        '
        'lblKode3
        '
        Me.lblKode3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblKode3.Location = New System.Drawing.Point(6, 87)
        Me.lblKode3.Name = "lblKode3"
        Me.lblKode3.Size = New System.Drawing.Size(25, 13)
        Me.lblKode3.TabIndex = 7
        Me.lblKode3.Text = "Kode"
        '
        'lblMax3
        '
        Me.lblMax3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblMax3.Location = New System.Drawing.Point(208, 87)
        Me.lblMax3.Name = "lblMax3"
        Me.lblMax3.Size = New System.Drawing.Size(16, 13)
        Me.lblMax3.TabIndex = 9
        Me.lblMax3.Text = "Max"
        '
        'txt_maxstocklist3
        '
        Me.txt_maxstocklist3.EnterMoveNextControl = True
        Me.txt_maxstocklist3.Location = New System.Drawing.Point(226, 84)
        Me.txt_maxstocklist3.Name = "txt_maxstocklist3"
        Me.txt_maxstocklist3.Properties.ReadOnly = True
        Me.txt_maxstocklist3.Size = New System.Drawing.Size(62, 20)
        Me.txt_maxstocklist3.TabIndex = 10
        Me.txt_maxstocklist3.TabStop = False
        '
        'txt_kodealihsatu3
        '
        Me.txt_kodealihsatu3.EnterMoveNextControl = True
        Me.txt_kodealihsatu3.Location = New System.Drawing.Point(49, 84)
        Me.txt_kodealihsatu3.Name = "txt_kodealihsatu3"
        Me.txt_kodealihsatu3.Properties.ReadOnly = True
        Me.txt_kodealihsatu3.Size = New System.Drawing.Size(153, 20)
        Me.txt_kodealihsatu3.TabIndex = 8
        Me.txt_kodealihsatu3.TabStop = False
        '
        'txt_namaalihsatu3
        '
        Me.txt_namaalihsatu3.EnterMoveNextControl = True
        Me.txt_namaalihsatu3.Location = New System.Drawing.Point(49, 64)
        Me.txt_namaalihsatu3.Name = "txt_namaalihsatu3"
        Me.txt_namaalihsatu3.Properties.ReadOnly = True
        Me.txt_namaalihsatu3.Size = New System.Drawing.Size(239, 20)
        Me.txt_namaalihsatu3.TabIndex = 6
        Me.txt_namaalihsatu3.TabStop = False
        '
        'txt_nilaialihsatu3
        '
        Me.txt_nilaialihsatu3.EnterMoveNextControl = True
        Me.txt_nilaialihsatu3.Location = New System.Drawing.Point(49, 44)
        Me.txt_nilaialihsatu3.Name = "txt_nilaialihsatu3"
        Me.txt_nilaialihsatu3.Properties.Mask.BeepOnError = True
        Me.txt_nilaialihsatu3.Properties.ReadOnly = True
        Me.txt_nilaialihsatu3.Size = New System.Drawing.Size(76, 20)
        Me.txt_nilaialihsatu3.TabIndex = 2
        Me.txt_nilaialihsatu3.TabStop = False
        '
        'lbl_Tanda3
        '
        Me.lbl_Tanda3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_Tanda3.Location = New System.Drawing.Point(6, 47)
        Me.lbl_Tanda3.Name = "lbl_Tanda3"
        Me.lbl_Tanda3.Size = New System.Drawing.Size(23, 13)
        Me.lbl_Tanda3.TabIndex = 1
        Me.lbl_Tanda3.Text = "Stock"
        '
        'lbl_Penjepit3
        '
        Me.lbl_Penjepit3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbl_Penjepit3.Location = New System.Drawing.Point(133, 47)
        Me.lbl_Penjepit3.Name = "lbl_Penjepit3"
        Me.lbl_Penjepit3.Size = New System.Drawing.Size(21, 13)
        Me.lbl_Penjepit3.TabIndex = 3
        Me.lbl_Penjepit3.Text = "Satuan"
        '
        'txt_satuan3
        '
        Me.txt_satuan3.EnterMoveNextControl = True
        Me.txt_satuan3.Location = New System.Drawing.Point(160, 44)
        Me.txt_satuan3.Name = "txt_satuan3"
        Me.txt_satuan3.Properties.Mask.BeepOnError = True
        Me.txt_satuan3.Properties.ReadOnly = True
        Me.txt_satuan3.Size = New System.Drawing.Size(128, 20)
        Me.txt_satuan3.TabIndex = 4
        Me.txt_satuan3.TabStop = False
        '
        'txt_namabarang3
        '
        Me.txt_namabarang3.EditValue = ""
        Me.txt_namabarang3.EnterMoveNextControl = True
        Me.txt_namabarang3.Location = New System.Drawing.Point(6, 24)
        Me.txt_namabarang3.Name = "txt_namabarang3"
        Me.txt_namabarang3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txt_namabarang3.Properties.NullText = ""
        Me.txt_namabarang3.Properties.PopupView = Me.GridView3
        Me.txt_namabarang3.Size = New System.Drawing.Size(282, 20)
        Me.txt_namabarang3.TabIndex = 0
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'RecordEditForm14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 185)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.txt_idkonversiunyt)
        Me.Controls.Add(Me.btn_masterkonversiunyt)
        Me.IconOptions.Icon = CType(resources.GetObject("yk.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RecordEditForm14"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Stock Barang"
        CType(Me.txt_idkonversiunyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txt_maxstocklist1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_kodealihsatu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_namaalihsatu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_nilaialihsatu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_satuan1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_namabarang1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txt_maxstocklist2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_kodealihsatu2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_namaalihsatu2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_nilaialihsatu2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_satuan2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_namabarang2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txt_maxstocklist3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_kodealihsatu3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_namaalihsatu3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_nilaialihsatu3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_satuan3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_namabarang3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_masterkonversiunyt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txt_idkonversiunyt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_N1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKode1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMax1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_maxstocklist1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_kodealihsatu1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_namaalihsatu1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_nilaialihsatu1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Tanda1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Penjepit1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_satuan1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_namabarang1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_N2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKode2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMax2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_maxstocklist2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_kodealihsatu2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_namaalihsatu2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_nilaialihsatu2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Tanda2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Penjepit2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_satuan2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_namabarang2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_N3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKode3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMax3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_maxstocklist3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_kodealihsatu3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_namaalihsatu3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_nilaialihsatu3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Tanda3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Penjepit3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_satuan3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_namabarang3 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
