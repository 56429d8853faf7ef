<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm7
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm7))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit2 = New DevExpress.XtraEditors.MemoEdit()
        Me.TE_doc_no = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSaveAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.TE_vend_code = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TEpay_term_pcnt = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TE_module_no = New DevExpress.XtraEditors.TextEdit()
        Me.TE_apply_amt = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TE_apply_to_num = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TE_unapplied_amt = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TE_description = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TE_amt_gross = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.TE_amt_tax = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TE_amt_tot = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_doc_no.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_vend_code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TEpay_term_pcnt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_module_no.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_apply_amt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_apply_to_num.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_unapplied_amt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_description.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_amt_gross.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TE_amt_tax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_amt_tot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(482, 164)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl1.TabIndex = 601
        Me.LabelControl1.Text = "Notes :"
        '
        'MemoEdit2
        '
        Me.MemoEdit2.Location = New System.Drawing.Point(477, 183)
        Me.MemoEdit2.Name = "MemoEdit2"
        Me.MemoEdit2.Size = New System.Drawing.Size(185, 128)
        Me.MemoEdit2.TabIndex = 600
        '
        'TE_doc_no
        '
        Me.TE_doc_no.EditValue = "<<Auto>>"
        Me.TE_doc_no.EnterMoveNextControl = True
        Me.TE_doc_no.Location = New System.Drawing.Point(135, 24)
        Me.TE_doc_no.Name = "TE_doc_no"
        Me.TE_doc_no.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_doc_no.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_doc_no.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_doc_no.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_doc_no.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_doc_no.Properties.ReadOnly = True
        Me.TE_doc_no.Size = New System.Drawing.Size(87, 20)
        Me.TE_doc_no.TabIndex = 597
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(8, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl2.TabIndex = 598
        Me.LabelControl2.Text = "No Transaction :"
        '
        'BtnSaveAdd
        '
        Me.BtnSaveAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnSaveAdd.Appearance.Options.UseFont = True
        Me.BtnSaveAdd.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.BtnSaveAdd.Location = New System.Drawing.Point(537, 317)
        Me.BtnSaveAdd.Name = "BtnSaveAdd"
        Me.BtnSaveAdd.Size = New System.Drawing.Size(125, 30)
        Me.BtnSaveAdd.TabIndex = 596
        Me.BtnSaveAdd.Text = "Save and Add [F10]"
        '
        'TE_vend_code
        '
        Me.TE_vend_code.EnterMoveNextControl = True
        Me.TE_vend_code.Location = New System.Drawing.Point(201, 37)
        Me.TE_vend_code.Name = "TE_vend_code"
        Me.TE_vend_code.Properties.Mask.BeepOnError = True
        Me.TE_vend_code.Properties.Mask.EditMask = "[0-9]{2}:[0-9]{2}"
        Me.TE_vend_code.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TE_vend_code.Properties.MaxLength = 10
        Me.TE_vend_code.Size = New System.Drawing.Size(41, 20)
        Me.TE_vend_code.TabIndex = 592
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.EnterMoveNextControl = True
        Me.DateEdit1.Location = New System.Drawing.Point(110, 37)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DateEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DateEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DateEdit1.Properties.ShowWeekNumbers = True
        Me.DateEdit1.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit1.TabIndex = 591
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(10, 40)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 593
        Me.LabelControl3.Text = "Doc Date     :"
        '
        'TEpay_term_pcnt
        '
        Me.TEpay_term_pcnt.EditValue = "0.00"
        Me.TEpay_term_pcnt.Location = New System.Drawing.Point(399, 37)
        Me.TEpay_term_pcnt.Name = "TEpay_term_pcnt"
        Me.TEpay_term_pcnt.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TEpay_term_pcnt.Properties.Appearance.Options.UseForeColor = True
        Me.TEpay_term_pcnt.Properties.Appearance.Options.UseTextOptions = True
        Me.TEpay_term_pcnt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TEpay_term_pcnt.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TEpay_term_pcnt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TEpay_term_pcnt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TEpay_term_pcnt.Properties.ReadOnly = True
        Me.TEpay_term_pcnt.Properties.ValidateOnEnterKey = True
        Me.TEpay_term_pcnt.Size = New System.Drawing.Size(57, 20)
        Me.TEpay_term_pcnt.TabIndex = 603
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(266, 40)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl5.TabIndex = 602
        Me.LabelControl5.Text = "Payment Terms (%) :"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.EnterMoveNextControl = True
        Me.LookUpEdit1.Location = New System.Drawing.Point(110, 63)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.DropDownRows = 10
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Size = New System.Drawing.Size(132, 20)
        Me.LookUpEdit1.TabIndex = 611
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(10, 66)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl6.TabIndex = 610
        Me.LabelControl6.Text = "Term Code  :"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(266, 66)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(127, 13)
        Me.LabelControl7.TabIndex = 615
        Me.LabelControl7.Text = "Vendor Reference        :"
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(482, 40)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl8.TabIndex = 619
        Me.LabelControl8.Text = "Aging Days       :"
        '
        'TE_module_no
        '
        Me.TE_module_no.EditValue = "<<Auto>>"
        Me.TE_module_no.EnterMoveNextControl = True
        Me.TE_module_no.Location = New System.Drawing.Point(581, 37)
        Me.TE_module_no.Name = "TE_module_no"
        Me.TE_module_no.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        Me.TE_module_no.Properties.Appearance.Options.UseFont = True
        Me.TE_module_no.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_module_no.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_module_no.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_module_no.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_module_no.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_module_no.Size = New System.Drawing.Size(58, 20)
        Me.TE_module_no.TabIndex = 618
        '
        'TE_apply_amt
        '
        Me.TE_apply_amt.EditValue = "<<Auto>>"
        Me.TE_apply_amt.EnterMoveNextControl = True
        Me.TE_apply_amt.Location = New System.Drawing.Point(135, 50)
        Me.TE_apply_amt.Name = "TE_apply_amt"
        Me.TE_apply_amt.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_apply_amt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_apply_amt.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_apply_amt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_apply_amt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_apply_amt.Properties.ReadOnly = True
        Me.TE_apply_amt.Size = New System.Drawing.Size(87, 20)
        Me.TE_apply_amt.TabIndex = 620
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(8, 53)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl9.TabIndex = 621
        Me.LabelControl9.Text = "Applied Amount         :"
        '
        'TE_apply_to_num
        '
        Me.TE_apply_to_num.EditValue = "<<Auto>>"
        Me.TE_apply_to_num.EnterMoveNextControl = True
        Me.TE_apply_to_num.Location = New System.Drawing.Point(135, 76)
        Me.TE_apply_to_num.Name = "TE_apply_to_num"
        Me.TE_apply_to_num.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_apply_to_num.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_apply_to_num.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_apply_to_num.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_apply_to_num.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_apply_to_num.Properties.ReadOnly = True
        Me.TE_apply_to_num.Size = New System.Drawing.Size(87, 20)
        Me.TE_apply_to_num.TabIndex = 622
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(8, 79)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl10.TabIndex = 623
        Me.LabelControl10.Text = "No Invoice Reference :"
        '
        'TE_unapplied_amt
        '
        Me.TE_unapplied_amt.EditValue = "<<Auto>>"
        Me.TE_unapplied_amt.EnterMoveNextControl = True
        Me.TE_unapplied_amt.Location = New System.Drawing.Point(358, 24)
        Me.TE_unapplied_amt.Name = "TE_unapplied_amt"
        Me.TE_unapplied_amt.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_unapplied_amt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_unapplied_amt.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_unapplied_amt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_unapplied_amt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_unapplied_amt.Properties.ReadOnly = True
        Me.TE_unapplied_amt.Size = New System.Drawing.Size(88, 20)
        Me.TE_unapplied_amt.TabIndex = 624
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(241, 27)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl11.TabIndex = 625
        Me.LabelControl11.Text = "UnApplied Amount:"
        '
        'TE_description
        '
        Me.TE_description.EditValue = "<<Auto>>"
        Me.TE_description.EnterMoveNextControl = True
        Me.TE_description.Location = New System.Drawing.Point(358, 50)
        Me.TE_description.Name = "TE_description"
        Me.TE_description.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_description.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_description.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_description.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_description.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_description.Properties.ReadOnly = True
        Me.TE_description.Size = New System.Drawing.Size(88, 20)
        Me.TE_description.TabIndex = 626
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(241, 53)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl12.TabIndex = 627
        Me.LabelControl12.Text = "Description  :"
        '
        'TE_amt_gross
        '
        Me.TE_amt_gross.EditValue = "<<Auto>>"
        Me.TE_amt_gross.EnterMoveNextControl = True
        Me.TE_amt_gross.Location = New System.Drawing.Point(135, 102)
        Me.TE_amt_gross.Name = "TE_amt_gross"
        Me.TE_amt_gross.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TE_amt_gross.Properties.Appearance.Options.UseForeColor = True
        Me.TE_amt_gross.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_amt_gross.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_amt_gross.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_amt_gross.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_amt_gross.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_amt_gross.Properties.ReadOnly = True
        Me.TE_amt_gross.Size = New System.Drawing.Size(87, 20)
        Me.TE_amt_gross.TabIndex = 628
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New System.Drawing.Point(8, 105)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl13.TabIndex = 629
        Me.LabelControl13.Text = "Gross Total        :"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.TE_doc_no)
        Me.GroupControl1.Controls.Add(Me.TE_amt_gross)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.TE_description)
        Me.GroupControl1.Controls.Add(Me.TE_apply_amt)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.TE_unapplied_amt)
        Me.GroupControl1.Controls.Add(Me.TE_apply_to_num)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Location = New System.Drawing.Point(10, 182)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(461, 129)
        Me.GroupControl1.TabIndex = 630
        Me.GroupControl1.Text = "Summary"
        '
        'TE_amt_tax
        '
        Me.TE_amt_tax.EditValue = 0!
        Me.TE_amt_tax.Location = New System.Drawing.Point(399, 63)
        Me.TE_amt_tax.Name = "TE_amt_tax"
        Me.TE_amt_tax.Properties.Appearance.Options.UseTextOptions = True
        Me.TE_amt_tax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TE_amt_tax.Properties.Mask.EditMask = "###,###,###,##0"
        Me.TE_amt_tax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TE_amt_tax.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TE_amt_tax.Size = New System.Drawing.Size(57, 20)
        Me.TE_amt_tax.TabIndex = 631
        '
        'LookUpEdit6
        '
        Me.LookUpEdit6.EnterMoveNextControl = True
        Me.LookUpEdit6.Location = New System.Drawing.Point(110, 11)
        Me.LookUpEdit6.Name = "LookUpEdit6"
        Me.LookUpEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit6.Properties.DropDownRows = 10
        Me.LookUpEdit6.Properties.NullText = ""
        Me.LookUpEdit6.Size = New System.Drawing.Size(132, 20)
        Me.LookUpEdit6.TabIndex = 633
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(10, 14)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl17.TabIndex = 632
        Me.LabelControl17.Text = "Branch Code  :"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(266, 14)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl18.TabIndex = 634
        Me.LabelControl18.Text = "Total    :"
        '
        'TE_amt_tot
        '
        Me.TE_amt_tot.Location = New System.Drawing.Point(332, 12)
        Me.TE_amt_tot.Name = "TE_amt_tot"
        Me.TE_amt_tot.Properties.Mask.BeepOnError = True
        Me.TE_amt_tot.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.TE_amt_tot.Properties.MaxLength = 10
        Me.TE_amt_tot.Properties.ReadOnly = True
        Me.TE_amt_tot.Size = New System.Drawing.Size(61, 20)
        Me.TE_amt_tot.TabIndex = 635
        '
        'LookUpEdit3
        '
        Me.LookUpEdit3.EnterMoveNextControl = True
        Me.LookUpEdit3.Location = New System.Drawing.Point(110, 141)
        Me.LookUpEdit3.Name = "LookUpEdit3"
        Me.LookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit3.Properties.DropDownRows = 10
        Me.LookUpEdit3.Properties.NullText = ""
        Me.LookUpEdit3.Size = New System.Drawing.Size(159, 20)
        Me.LookUpEdit3.TabIndex = 679
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(11, 144)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl15.TabIndex = 678
        Me.LabelControl15.Text = "Pay Account :"
        '
        'LookUpEdit4
        '
        Me.LookUpEdit4.EnterMoveNextControl = True
        Me.LookUpEdit4.Location = New System.Drawing.Point(110, 115)
        Me.LookUpEdit4.Name = "LookUpEdit4"
        Me.LookUpEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit4.Properties.DropDownRows = 10
        Me.LookUpEdit4.Properties.NullText = ""
        Me.LookUpEdit4.Size = New System.Drawing.Size(159, 20)
        Me.LookUpEdit4.TabIndex = 676
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(11, 118)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl14.TabIndex = 675
        Me.LabelControl14.Text = "Tax Code   :"
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.EnterMoveNextControl = True
        Me.LookUpEdit2.Location = New System.Drawing.Point(110, 89)
        Me.LookUpEdit2.Name = "LookUpEdit2"
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.DropDownRows = 10
        Me.LookUpEdit2.Properties.NullText = ""
        Me.LookUpEdit2.Size = New System.Drawing.Size(159, 20)
        Me.LookUpEdit2.TabIndex = 682
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(10, 92)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl4.TabIndex = 681
        Me.LabelControl4.Text = "Curr :"
        '
        'DataEntryForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 351)
        Me.Controls.Add(Me.LookUpEdit2)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LookUpEdit3)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.LookUpEdit4)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.TE_amt_tot)
        Me.Controls.Add(Me.LookUpEdit6)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.TE_amt_tax)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.TE_module_no)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LookUpEdit1)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.TEpay_term_pcnt)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.MemoEdit2)
        Me.Controls.Add(Me.BtnSaveAdd)
        Me.Controls.Add(Me.TE_vend_code)
        Me.Controls.Add(Me.DateEdit1)
        Me.Controls.Add(Me.LabelControl3)
        Me.IconOptions.Icon = CType(resources.GetObject("DataEntryForm7.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DataEntryForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase Order"
        CType(Me.MemoEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_doc_no.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_vend_code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TEpay_term_pcnt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_module_no.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_apply_amt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_apply_to_num.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_unapplied_amt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_description.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_amt_gross.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TE_amt_tax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_amt_tot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MemoEdit2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TE_doc_no As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSaveAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TE_vend_code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TEpay_term_pcnt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TE_module_no As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TE_apply_amt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TE_apply_to_num As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TE_unapplied_amt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TE_description As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TE_amt_gross As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TE_amt_tax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TE_amt_tot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
