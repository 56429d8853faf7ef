<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryForm))
        Me.NSimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LbParastatikoName = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxisPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.srParastatiko = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTaxisId = New DevExpress.XtraEditors.TextEdit()
        Me.ChkFuel = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMark = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescend = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.lkAgAlloctment = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.NLabel3 = New DevExpress.XtraEditors.LabelControl()
        Me.mTel = New DevExpress.XtraEditors.MemoEdit()
        Me.NLabel1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtTaxisPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.srParastatiko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxisId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFuel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLabel1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NSimpleButton1
        '
        Me.NSimpleButton1.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.NSimpleButton1.Appearance.Options.UseFont = True
        Me.NSimpleButton1.ImageOptions.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.NSimpleButton1.Location = New System.Drawing.Point(310, 340)
        Me.NSimpleButton1.Name = CallerVerifier.GetString2(-1144343637)
        Me.NSimpleButton1.Size = New System.Drawing.Size(140, 30)
        Me.NSimpleButton1.TabIndex = 583
        Me.NSimpleButton1.Text = CallerVerifier.GetString2(-1144025067)
        '
        'LbParastatikoName
        '
        Me.LbParastatikoName.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LbParastatikoName.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LbParastatikoName.Appearance.Options.UseFont = True
        Me.LbParastatikoName.Appearance.Options.UseForeColor = True
        Me.LbParastatikoName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LbParastatikoName.Location = New System.Drawing.Point(92, 44)
        Me.LbParastatikoName.Name = CallerVerifier.GetString2(-1143418879)
        Me.LbParastatikoName.Size = New System.Drawing.Size(81, 16)
        Me.LbParastatikoName.TabIndex = 587
        Me.LbParastatikoName.Text = CallerVerifier.GetString2(-1143409797)
        '
        'txtTaxisPeriod
        '
        Me.txtTaxisPeriod.EditValue = CallerVerifier.GetString2(-1144101506)
        Me.txtTaxisPeriod.EnterMoveNextControl = True
        Me.txtTaxisPeriod.Location = New System.Drawing.Point(64, 41)
        Me.txtTaxisPeriod.Name = CallerVerifier.GetString2(-1143418857)
        Me.txtTaxisPeriod.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtTaxisPeriod.Properties.Appearance.Options.UseFont = True
        Me.txtTaxisPeriod.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTaxisPeriod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTaxisPeriod.Properties.MaxLength = 1
        Me.txtTaxisPeriod.Properties.NullValuePrompt = CallerVerifier.GetString2(-1144149300)
        Me.txtTaxisPeriod.Size = New System.Drawing.Size(22, 22)
        Me.txtTaxisPeriod.TabIndex = 586
        Me.txtTaxisPeriod.ToolTip = CallerVerifier.GetString2(-1143409875)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(8, 46)
        Me.LabelControl1.Name = CallerVerifier.GetString2(-1144235235)
        Me.LabelControl1.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl1.TabIndex = 585
        Me.LabelControl1.Text = CallerVerifier.GetString2(-1144149300)
        '
        'srParastatiko
        '
        Me.srParastatiko.EditValue = ""
        Me.srParastatiko.EnterMoveNextControl = True
        Me.srParastatiko.Location = New System.Drawing.Point(195, 43)
        Me.srParastatiko.Name = CallerVerifier.GetString2(-1143418400)
        Me.srParastatiko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.srParastatiko.Properties.NullText = ""
        Me.srParastatiko.Properties.PopupView = Me.GridView1
        Me.srParastatiko.Size = New System.Drawing.Size(266, 20)
        Me.srParastatiko.TabIndex = 588
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = CallerVerifier.GetString2(-1143409561)
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'txtTaxisId
        '
        Me.txtTaxisId.EnterMoveNextControl = True
        Me.txtTaxisId.Location = New System.Drawing.Point(12, 11)
        Me.txtTaxisId.Name = CallerVerifier.GetString2(-1143418422)
        Me.txtTaxisId.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtTaxisId.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txtTaxisId.Properties.Appearance.Options.UseFont = True
        Me.txtTaxisId.Properties.Appearance.Options.UseForeColor = True
        Me.txtTaxisId.Properties.ReadOnly = True
        Me.txtTaxisId.Size = New System.Drawing.Size(177, 22)
        Me.txtTaxisId.TabIndex = 597
        Me.txtTaxisId.TabStop = False
        '
        'ChkFuel
        '
        Me.ChkFuel.EnterMoveNextControl = True
        Me.ChkFuel.Location = New System.Drawing.Point(265, 92)
        Me.ChkFuel.Name = CallerVerifier.GetString2(-1143418428)
        Me.ChkFuel.Properties.Caption = CallerVerifier.GetString2(-1144028391)
        Me.ChkFuel.Size = New System.Drawing.Size(85, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143418455)
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1143418118)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.ChkFuel.SuperTip = SuperToolTip1
        Me.ChkFuel.TabIndex = 636
        '
        'chkMark
        '
        Me.chkMark.EnterMoveNextControl = True
        Me.chkMark.Location = New System.Drawing.Point(8, 92)
        Me.chkMark.Name = CallerVerifier.GetString2(-1143417863)
        Me.chkMark.Properties.Caption = CallerVerifier.GetString2(-1143417868)
        Me.chkMark.Size = New System.Drawing.Size(130, 20)
        Me.chkMark.TabIndex = 609
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(344, 230)
        Me.LabelControl4.Name = CallerVerifier.GetString2(-1144228242)
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 634
        Me.LabelControl4.Text = CallerVerifier.GetString2(-1144926059)
        '
        'txtDescend
        '
        Me.txtDescend.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.txtDescend.EnterMoveNextControl = True
        Me.txtDescend.Location = New System.Drawing.Point(392, 227)
        Me.txtDescend.Name = CallerVerifier.GetString2(-1143417951)
        Me.txtDescend.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtDescend.Properties.Appearance.Options.UseFont = True
        Me.txtDescend.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescend.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescend.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.txtDescend.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDescend.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDescend.Properties.ReadOnly = True
        Me.txtDescend.Size = New System.Drawing.Size(58, 20)
        Me.txtDescend.TabIndex = 635
        Me.txtDescend.TabStop = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(234, 231)
        Me.LabelControl5.Name = CallerVerifier.GetString2(-1144227086)
        Me.LabelControl5.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl5.TabIndex = 632
        Me.LabelControl5.Text = CallerVerifier.GetString2(-1144099950)
        '
        'TextEdit7
        '
        Me.TextEdit7.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit7.EnterMoveNextControl = True
        Me.TextEdit7.Location = New System.Drawing.Point(265, 228)
        Me.TextEdit7.Name = CallerVerifier.GetString2(-1143417930)
        Me.TextEdit7.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit7.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit7.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit7.Properties.ReadOnly = True
        Me.TextEdit7.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit7.TabIndex = 633
        Me.TextEdit7.TabStop = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(99, 231)
        Me.LabelControl6.Name = CallerVerifier.GetString2(-1144238095)
        Me.LabelControl6.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl6.TabIndex = 630
        Me.LabelControl6.Text = CallerVerifier.GetString2(-1144099913)
        '
        'TextEdit8
        '
        Me.TextEdit8.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit8.EnterMoveNextControl = True
        Me.TextEdit8.Location = New System.Drawing.Point(168, 227)
        Me.TextEdit8.Name = CallerVerifier.GetString2(-1143417984)
        Me.TextEdit8.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit8.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit8.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit8.Properties.ReadOnly = True
        Me.TextEdit8.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit8.TabIndex = 631
        Me.TextEdit8.TabStop = False
        '
        'TextEdit9
        '
        Me.TextEdit9.EnterMoveNextControl = True
        Me.TextEdit9.Location = New System.Drawing.Point(232, 201)
        Me.TextEdit9.Name = CallerVerifier.GetString2(-1143417961)
        Me.TextEdit9.Properties.ReadOnly = True
        Me.TextEdit9.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit9.TabIndex = 628
        Me.TextEdit9.TabStop = False
        '
        'TextEdit16
        '
        Me.TextEdit16.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit16.EnterMoveNextControl = True
        Me.TextEdit16.Location = New System.Drawing.Point(392, 201)
        Me.TextEdit16.Name = CallerVerifier.GetString2(-1143418013)
        Me.TextEdit16.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit16.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit16.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit16.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit16.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit16.TabIndex = 629
        '
        'TextEdit22
        '
        Me.TextEdit22.EnterMoveNextControl = True
        Me.TextEdit22.Location = New System.Drawing.Point(8, 201)
        Me.TextEdit22.Name = CallerVerifier.GetString2(-1143417997)
        Me.TextEdit22.Properties.ReadOnly = True
        Me.TextEdit22.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit22.TabIndex = 626
        Me.TextEdit22.TabStop = False
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit2.EnterMoveNextControl = True
        Me.TextEdit2.Location = New System.Drawing.Point(168, 201)
        Me.TextEdit2.Name = CallerVerifier.GetString2(-1143418040)
        Me.TextEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit2.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit2.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit2.TabIndex = 627
        '
        'TextEdit12
        '
        Me.TextEdit12.EnterMoveNextControl = True
        Me.TextEdit12.Location = New System.Drawing.Point(232, 180)
        Me.TextEdit12.Name = CallerVerifier.GetString2(-1143418023)
        Me.TextEdit12.Properties.ReadOnly = True
        Me.TextEdit12.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit12.TabIndex = 624
        Me.TextEdit12.TabStop = False
        '
        'TextEdit3
        '
        Me.TextEdit3.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit3.EnterMoveNextControl = True
        Me.TextEdit3.Location = New System.Drawing.Point(392, 180)
        Me.TextEdit3.Name = CallerVerifier.GetString2(-1143418026)
        Me.TextEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit3.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit3.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit3.TabIndex = 625
        '
        'TextEdit13
        '
        Me.TextEdit13.EnterMoveNextControl = True
        Me.TextEdit13.Location = New System.Drawing.Point(8, 180)
        Me.TextEdit13.Name = CallerVerifier.GetString2(-1143418073)
        Me.TextEdit13.Properties.ReadOnly = True
        Me.TextEdit13.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit13.TabIndex = 622
        Me.TextEdit13.TabStop = False
        '
        'TextEdit4
        '
        Me.TextEdit4.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit4.EnterMoveNextControl = True
        Me.TextEdit4.Location = New System.Drawing.Point(168, 180)
        Me.TextEdit4.Name = CallerVerifier.GetString2(-1143418052)
        Me.TextEdit4.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit4.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit4.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit4.TabIndex = 623
        '
        'TextEdit14
        '
        Me.TextEdit14.EnterMoveNextControl = True
        Me.TextEdit14.Location = New System.Drawing.Point(232, 159)
        Me.TextEdit14.Name = CallerVerifier.GetString2(-1143418099)
        Me.TextEdit14.Properties.ReadOnly = True
        Me.TextEdit14.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit14.TabIndex = 620
        Me.TextEdit14.TabStop = False
        '
        'TextEdit5
        '
        Me.TextEdit5.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit5.EnterMoveNextControl = True
        Me.TextEdit5.Location = New System.Drawing.Point(392, 159)
        Me.TextEdit5.Name = CallerVerifier.GetString2(-1143418086)
        Me.TextEdit5.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit5.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit5.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit5.TabIndex = 621
        '
        'TextEdit15
        '
        Me.TextEdit15.EnterMoveNextControl = True
        Me.TextEdit15.Location = New System.Drawing.Point(8, 159)
        Me.TextEdit15.Name = CallerVerifier.GetString2(-1143417621)
        Me.TextEdit15.Properties.ReadOnly = True
        Me.TextEdit15.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit15.TabIndex = 618
        Me.TextEdit15.TabStop = False
        '
        'TextEdit6
        '
        Me.TextEdit6.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit6.EnterMoveNextControl = True
        Me.TextEdit6.Location = New System.Drawing.Point(168, 159)
        Me.TextEdit6.Name = CallerVerifier.GetString2(-1143417632)
        Me.TextEdit6.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit6.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit6.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit6.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit6.TabIndex = 619
        '
        'TextEdit23
        '
        Me.TextEdit23.EnterMoveNextControl = True
        Me.TextEdit23.Location = New System.Drawing.Point(232, 138)
        Me.TextEdit23.Name = CallerVerifier.GetString2(-1143417615)
        Me.TextEdit23.Properties.ReadOnly = True
        Me.TextEdit23.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit23.TabIndex = 616
        Me.TextEdit23.TabStop = False
        '
        'TextEdit10
        '
        Me.TextEdit10.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit10.EnterMoveNextControl = True
        Me.TextEdit10.Location = New System.Drawing.Point(392, 138)
        Me.TextEdit10.Name = CallerVerifier.GetString2(-1143417650)
        Me.TextEdit10.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit10.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit10.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit10.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit10.TabIndex = 617
        '
        'TextEdit18
        '
        Me.TextEdit18.EnterMoveNextControl = True
        Me.TextEdit18.Location = New System.Drawing.Point(8, 138)
        Me.TextEdit18.Name = CallerVerifier.GetString2(-1143417633)
        Me.TextEdit18.Properties.ReadOnly = True
        Me.TextEdit18.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit18.TabIndex = 614
        Me.TextEdit18.TabStop = False
        '
        'TextEdit20
        '
        Me.TextEdit20.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit20.EnterMoveNextControl = True
        Me.TextEdit20.Location = New System.Drawing.Point(168, 138)
        Me.TextEdit20.Name = CallerVerifier.GetString2(-1143417644)
        Me.TextEdit20.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit20.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit20.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit20.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit20.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit20.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit20.TabIndex = 615
        '
        'TextEdit17
        '
        Me.TextEdit17.EnterMoveNextControl = True
        Me.TextEdit17.Location = New System.Drawing.Point(232, 117)
        Me.TextEdit17.Name = CallerVerifier.GetString2(-1143417691)
        Me.TextEdit17.Properties.ReadOnly = True
        Me.TextEdit17.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit17.TabIndex = 612
        Me.TextEdit17.TabStop = False
        '
        'TextEdit19
        '
        Me.TextEdit19.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit19.EnterMoveNextControl = True
        Me.TextEdit19.Location = New System.Drawing.Point(392, 117)
        Me.TextEdit19.Name = CallerVerifier.GetString2(-1143417678)
        Me.TextEdit19.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit19.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit19.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit19.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit19.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit19.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit19.TabIndex = 613
        '
        'TextEdit21
        '
        Me.TextEdit21.EnterMoveNextControl = True
        Me.TextEdit21.Location = New System.Drawing.Point(8, 117)
        Me.TextEdit21.Name = CallerVerifier.GetString2(-1143417725)
        Me.TextEdit21.Properties.ReadOnly = True
        Me.TextEdit21.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit21.TabIndex = 610
        Me.TextEdit21.TabStop = False
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TextEdit1.EnterMoveNextControl = True
        Me.TextEdit1.Location = New System.Drawing.Point(168, 117)
        Me.TextEdit1.Name = CallerVerifier.GetString2(-1143417704)
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit1.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TextEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit1.Size = New System.Drawing.Size(58, 20)
        Me.TextEdit1.TabIndex = 611
        '
        'lkAgAlloctment
        '
        Me.lkAgAlloctment.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lkAgAlloctment.Location = New System.Drawing.Point(218, 72)
        Me.lkAgAlloctment.Name = CallerVerifier.GetString2(-1144342562)
        Me.lkAgAlloctment.Size = New System.Drawing.Size(43, 13)
        Me.lkAgAlloctment.TabIndex = 637
        Me.lkAgAlloctment.Text = CallerVerifier.GetString2(-1144028391)
        '
        'TextEdit11
        '
        Me.TextEdit11.EnterMoveNextControl = True
        Me.TextEdit11.Location = New System.Drawing.Point(267, 69)
        Me.TextEdit11.Name = CallerVerifier.GetString2(-1143417751)
        Me.TextEdit11.Properties.BestFitRowCount = 100
        Me.TextEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TextEdit11.Properties.DropDownRows = 9
        Me.TextEdit11.Properties.NullText = ""
        Me.TextEdit11.Properties.ValidateOnEnterKey = True
        Me.TextEdit11.Size = New System.Drawing.Size(194, 20)
        Me.TextEdit11.TabIndex = 638
        '
        'NLabel3
        '
        Me.NLabel3.Location = New System.Drawing.Point(10, 251)
        Me.NLabel3.Name = CallerVerifier.GetString2(-1144239077)
        Me.NLabel3.Size = New System.Drawing.Size(32, 13)
        Me.NLabel3.TabIndex = 640
        Me.NLabel3.Text = CallerVerifier.GetString2(-1144211503)
        '
        'mTel
        '
        Me.mTel.EnterMoveNextControl = True
        Me.mTel.Location = New System.Drawing.Point(8, 268)
        Me.mTel.Name = CallerVerifier.GetString2(-1144237197)
        Me.mTel.Size = New System.Drawing.Size(442, 66)
        Me.mTel.TabIndex = 639
        '
        'NLabel1
        '
        Me.NLabel1.Location = New System.Drawing.Point(267, 17)
        Me.NLabel1.Name = CallerVerifier.GetString2(-1144345480)
        Me.NLabel1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NLabel1.Properties.DropDownRows = 10
        Me.NLabel1.Properties.NullText = ""
        Me.NLabel1.Size = New System.Drawing.Size(194, 20)
        Me.NLabel1.TabIndex = 642
        Me.NLabel1.TabStop = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(195, 20)
        Me.LabelControl7.Name = CallerVerifier.GetString2(-1144229987)
        Me.LabelControl7.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl7.TabIndex = 641
        Me.LabelControl7.Text = CallerVerifier.GetString2(-1144231461)
        '
        'EntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 376)
        Me.Controls.Add(Me.NLabel1)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.NLabel3)
        Me.Controls.Add(Me.mTel)
        Me.Controls.Add(Me.lkAgAlloctment)
        Me.Controls.Add(Me.TextEdit11)
        Me.Controls.Add(Me.ChkFuel)
        Me.Controls.Add(Me.chkMark)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtDescend)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.TextEdit7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.TextEdit8)
        Me.Controls.Add(Me.TextEdit9)
        Me.Controls.Add(Me.TextEdit16)
        Me.Controls.Add(Me.TextEdit22)
        Me.Controls.Add(Me.TextEdit2)
        Me.Controls.Add(Me.TextEdit12)
        Me.Controls.Add(Me.TextEdit3)
        Me.Controls.Add(Me.TextEdit13)
        Me.Controls.Add(Me.TextEdit4)
        Me.Controls.Add(Me.TextEdit14)
        Me.Controls.Add(Me.TextEdit5)
        Me.Controls.Add(Me.TextEdit15)
        Me.Controls.Add(Me.TextEdit6)
        Me.Controls.Add(Me.TextEdit23)
        Me.Controls.Add(Me.TextEdit10)
        Me.Controls.Add(Me.TextEdit18)
        Me.Controls.Add(Me.TextEdit20)
        Me.Controls.Add(Me.TextEdit17)
        Me.Controls.Add(Me.TextEdit19)
        Me.Controls.Add(Me.TextEdit21)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.txtTaxisId)
        Me.Controls.Add(Me.LbParastatikoName)
        Me.Controls.Add(Me.txtTaxisPeriod)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.srParastatiko)
        Me.Controls.Add(Me.NSimpleButton1)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143417732)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1143417814)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143417807)
        CType(Me.txtTaxisPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.srParastatiko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxisId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFuel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLabel1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents NSimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LbParastatikoName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaxisPeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents srParastatiko As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTaxisId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkFuel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMark As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescend As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lkAgAlloctment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mTel As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NLabel1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
