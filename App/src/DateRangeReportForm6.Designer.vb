<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm6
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
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm6))
        Me.GroupDates = New DevExpress.XtraEditors.GroupControl()
        Me.ChkLinkDates = New DevExpress.XtraEditors.CheckEdit()
        Me.LblTitleEnd = New System.Windows.Forms.Label()
        Me.LblTitleStart = New System.Windows.Forms.Label()
        Me.LblTitleThree = New System.Windows.Forms.Label()
        Me.LblTitleTwo = New System.Windows.Forms.Label()
        Me.DateStartThree = New DevExpress.XtraEditors.DateEdit()
        Me.DateStartOne = New DevExpress.XtraEditors.DateEdit()
        Me.BtnOpenFilter = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.LblEndDateA = New System.Windows.Forms.Label()
        Me.LblEndDateB = New System.Windows.Forms.Label()
        Me.DateEndThree = New DevExpress.XtraEditors.DateEdit()
        Me.DateEndOne = New DevExpress.XtraEditors.DateEdit()
        Me.BtnPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnView = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupFilters = New DevExpress.XtraEditors.GroupControl()
        Me.ChkFilterThree = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbFilterThree = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblFilterThree = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterTwo = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbFilterTwo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblFilterTwo = New DevExpress.XtraEditors.LabelControl()
        Me.ChkFilterOne = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbFilterOne = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblFilterOne = New DevExpress.XtraEditors.LabelControl()
        Me.GroupCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.LblCriteria = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCriteria = New DevExpress.XtraEditors.TextEdit()
        Me.BtnBrowseCriteria = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupProgress = New DevExpress.XtraEditors.GroupControl()
        Me.LblProgress = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDates.SuspendLayout()
        CType(Me.ChkLinkDates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateStartThree.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateStartThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateStartOne.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateStartOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEndThree.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEndThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEndOne.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEndOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupFilters.SuspendLayout()
        CType(Me.ChkFilterThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFilterThree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFilterTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFilterOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFilterOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCriteria.SuspendLayout()
        CType(Me.TxtCriteria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupProgress.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupDates
        '
        Me.GroupDates.Controls.Add(Me.ChkLinkDates)
        Me.GroupDates.Controls.Add(Me.LblTitleEnd)
        Me.GroupDates.Controls.Add(Me.LblTitleStart)
        Me.GroupDates.Controls.Add(Me.LblTitleThree)
        Me.GroupDates.Controls.Add(Me.LblTitleTwo)
        Me.GroupDates.Controls.Add(Me.DateStartThree)
        Me.GroupDates.Controls.Add(Me.DateStartOne)
        Me.GroupDates.Controls.Add(Me.BtnOpenFilter)
        Me.GroupDates.Controls.Add(Me.BtnRefresh)
        Me.GroupDates.Controls.Add(Me.LblEndDateA)
        Me.GroupDates.Controls.Add(Me.LblEndDateB)
        Me.GroupDates.Controls.Add(Me.DateEndThree)
        Me.GroupDates.Controls.Add(Me.DateEndOne)
        Me.GroupDates.Location = New System.Drawing.Point(12, 12)
        Me.GroupDates.Name = "GroupDates"
        Me.GroupDates.Size = New System.Drawing.Size(447, 139)
        Me.GroupDates.TabIndex = 0
        Me.GroupDates.Text = "Tarihler"
        '
        'ChkLinkDates
        '
        Me.ChkLinkDates.EditValue = True
        Me.ChkLinkDates.Location = New System.Drawing.Point(239, 48)
        Me.ChkLinkDates.Name = "ChkLinkDates"
        Me.ChkLinkDates.Properties.Caption = "3 AY"
        Me.ChkLinkDates.Size = New System.Drawing.Size(75, 19)
        ToolTipTitleItem1.Text = "Tahakkuk Bekleyen Olduğu için Bu Dönemi Seçtik"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.ChkLinkDates.SuperTip = SuperToolTip1
        Me.ChkLinkDates.TabIndex = 270
        '
        'LblTitleEnd
        '
        Me.LblTitleEnd.AutoSize = True
        Me.LblTitleEnd.Location = New System.Drawing.Point(349, 31)
        Me.LblTitleEnd.Name = "LblTitleEnd"
        Me.LblTitleEnd.Size = New System.Drawing.Size(93, 13)
        Me.LblTitleEnd.TabIndex = 105
        Me.LblTitleEnd.Text = "Ürün Tarihi Sonu"
        '
        'LblTitleStart
        '
        Me.LblTitleStart.AutoSize = True
        Me.LblTitleStart.Location = New System.Drawing.Point(108, 31)
        Me.LblTitleStart.Name = "LblTitleStart"
        Me.LblTitleStart.Size = New System.Drawing.Size(118, 13)
        Me.LblTitleStart.TabIndex = 104
        Me.LblTitleStart.Text = "Ürün Tarihi Başlangıcı"
        '
        'LblTitleThree
        '
        Me.LblTitleThree.AutoSize = True
        Me.LblTitleThree.Location = New System.Drawing.Point(108, 76)
        Me.LblTitleThree.Name = "LblTitleThree"
        Me.LblTitleThree.Size = New System.Drawing.Size(28, 13)
        Me.LblTitleThree.TabIndex = 103
        Me.LblTitleThree.Text = "End"
        '
        'LblTitleTwo
        '
        Me.LblTitleTwo.AutoSize = True
        Me.LblTitleTwo.Location = New System.Drawing.Point(108, 50)
        Me.LblTitleTwo.Name = "LblTitleTwo"
        Me.LblTitleTwo.Size = New System.Drawing.Size(26, 13)
        Me.LblTitleTwo.TabIndex = 100
        Me.LblTitleTwo.Text = "Start"
        '
        'DateStartThree
        '
        Me.DateStartThree.EditValue = Nothing
        Me.DateStartThree.Location = New System.Drawing.Point(140, 73)
        Me.DateStartThree.Name = "DateStartThree"
        Me.DateStartThree.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateStartThree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateStartThree.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.DateStartThree.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateStartThree.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.DateStartThree.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateStartThree.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.DateStartThree.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateStartThree.Properties.ShowWeekNumbers = True
        Me.DateStartThree.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateStartThree.Size = New System.Drawing.Size(85, 20)
        Me.DateStartThree.TabIndex = 102
        Me.DateStartThree.TabStop = False
        '
        'DateStartOne
        '
        Me.DateStartOne.EditValue = Nothing
        Me.DateStartOne.Location = New System.Drawing.Point(140, 47)
        Me.DateStartOne.Name = "DateStartOne"
        Me.DateStartOne.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateStartOne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateStartOne.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.DateStartOne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateStartOne.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.DateStartOne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateStartOne.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.DateStartOne.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateStartOne.Properties.ShowWeekNumbers = True
        Me.DateStartOne.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateStartOne.Size = New System.Drawing.Size(85, 20)
        Me.DateStartOne.TabIndex = 101
        Me.DateStartOne.TabStop = False
        '
        'BtnOpenFilter
        '
        Me.BtnOpenFilter.Image = ImageResources.GetBitmap42()
        Me.BtnOpenFilter.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnOpenFilter.Location = New System.Drawing.Point(111, 102)
        Me.BtnOpenFilter.Name = "BtnOpenFilter"
        Me.BtnOpenFilter.Size = New System.Drawing.Size(326, 28)
        Me.BtnOpenFilter.TabIndex = 99
        Me.BtnOpenFilter.TabStop = False
        Me.BtnOpenFilter.Text = "Ürün Tarihi"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Location = New System.Drawing.Point(5, 24)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(84, 22)
        Me.BtnRefresh.TabIndex = 94
        Me.BtnRefresh.Text = "Varsayılan"
        '
        'LblEndDateA
        '
        Me.LblEndDateA.AutoSize = True
        Me.LblEndDateA.Location = New System.Drawing.Point(320, 76)
        Me.LblEndDateA.Name = "LblEndDateA"
        Me.LblEndDateA.Size = New System.Drawing.Size(28, 13)
        Me.LblEndDateA.TabIndex = 93
        Me.LblEndDateA.Text = "End"
        '
        'LblEndDateB
        '
        Me.LblEndDateB.AutoSize = True
        Me.LblEndDateB.Location = New System.Drawing.Point(320, 50)
        Me.LblEndDateB.Name = "LblEndDateB"
        Me.LblEndDateB.Size = New System.Drawing.Size(26, 13)
        Me.LblEndDateB.TabIndex = 90
        Me.LblEndDateB.Text = "Start"
        '
        'DateEndThree
        '
        Me.DateEndThree.EditValue = Nothing
        Me.DateEndThree.Location = New System.Drawing.Point(352, 73)
        Me.DateEndThree.Name = "DateEndThree"
        Me.DateEndThree.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEndThree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEndThree.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.DateEndThree.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEndThree.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.DateEndThree.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEndThree.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.DateEndThree.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEndThree.Properties.ShowWeekNumbers = True
        Me.DateEndThree.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEndThree.Size = New System.Drawing.Size(85, 20)
        Me.DateEndThree.TabIndex = 92
        Me.DateEndThree.TabStop = False
        '
        'DateEndOne
        '
        Me.DateEndOne.EditValue = Nothing
        Me.DateEndOne.Location = New System.Drawing.Point(352, 47)
        Me.DateEndOne.Name = "DateEndOne"
        Me.DateEndOne.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEndOne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEndOne.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.DateEndOne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEndOne.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.DateEndOne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEndOne.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.DateEndOne.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEndOne.Properties.ShowWeekNumbers = True
        Me.DateEndOne.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEndOne.Size = New System.Drawing.Size(85, 20)
        Me.DateEndOne.TabIndex = 91
        Me.DateEndOne.TabStop = False
        '
        'BtnPreview
        '
        Me.BtnPreview.Image = ImageResources.LoadBitmap049()
        Me.BtnPreview.Location = New System.Drawing.Point(12, 290)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(101, 31)
        Me.BtnPreview.TabIndex = 1
        Me.BtnPreview.Text = "Raporları Al"
        '
        'BtnView
        '
        Me.BtnView.Image = ImageResources.GetBitmap090()
        Me.BtnView.Location = New System.Drawing.Point(12, 329)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(101, 31)
        Me.BtnView.TabIndex = 2
        Me.BtnView.Text = "Tarihler"
        '
        'GroupFilters
        '
        Me.GroupFilters.Controls.Add(Me.ChkFilterThree)
        Me.GroupFilters.Controls.Add(Me.CmbFilterThree)
        Me.GroupFilters.Controls.Add(Me.LblFilterThree)
        Me.GroupFilters.Controls.Add(Me.ChkFilterTwo)
        Me.GroupFilters.Controls.Add(Me.CmbFilterTwo)
        Me.GroupFilters.Controls.Add(Me.LblFilterTwo)
        Me.GroupFilters.Controls.Add(Me.ChkFilterOne)
        Me.GroupFilters.Controls.Add(Me.CmbFilterOne)
        Me.GroupFilters.Controls.Add(Me.LblFilterOne)
        Me.GroupFilters.Location = New System.Drawing.Point(12, 165)
        Me.GroupFilters.Name = "GroupFilters"
        Me.GroupFilters.Size = New System.Drawing.Size(447, 119)
        Me.GroupFilters.TabIndex = 10
        Me.GroupFilters.Text = "Diğer Dönemle Karşılaştır"
        '
        'ChkFilterThree
        '
        Me.ChkFilterThree.Location = New System.Drawing.Point(339, 87)
        Me.ChkFilterThree.Name = "ChkFilterThree"
        Me.ChkFilterThree.Properties.Caption = "Sadece Seçili Gün"
        Me.ChkFilterThree.Size = New System.Drawing.Size(77, 19)
        Me.ChkFilterThree.TabIndex = 108
        '
        'CmbFilterThree
        '
        Me.CmbFilterThree.Location = New System.Drawing.Point(97, 85)
        Me.CmbFilterThree.Name = "CmbFilterThree"
        Me.CmbFilterThree.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbFilterThree.Properties.Items.AddRange(New Object() {"BU GECE", "BU HAFTA", "GELECEK HAFTA", "BU AY", "GECEN AY", "SON 15 GÜN", "SON 30 GÜN", "SON 2 AY", "SON 3 AY", "6 AY", "BU YIL", "DÜN", "BU GÜN", "YARIN", "SİPARİŞ TARİHİ", "SEÇENEÖ BAĞLI", "VADE TARİHİ"})
        Me.CmbFilterThree.Size = New System.Drawing.Size(233, 20)
        Me.CmbFilterThree.TabIndex = 106
        '
        'LblFilterThree
        '
        Me.LblFilterThree.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblFilterThree.Location = New System.Drawing.Point(13, 88)
        Me.LblFilterThree.Name = "LblFilterThree"
        Me.LblFilterThree.Size = New System.Drawing.Size(54, 13)
        Me.LblFilterThree.TabIndex = 107
        Me.LblFilterThree.Text = "Yıl"
        '
        'ChkFilterTwo
        '
        Me.ChkFilterTwo.Location = New System.Drawing.Point(339, 61)
        Me.ChkFilterTwo.Name = "ChkFilterTwo"
        Me.ChkFilterTwo.Properties.Caption = "Sadece Seçili Gün"
        Me.ChkFilterTwo.Size = New System.Drawing.Size(77, 19)
        Me.ChkFilterTwo.TabIndex = 104
        '
        'CmbFilterTwo
        '
        Me.CmbFilterTwo.Location = New System.Drawing.Point(97, 59)
        Me.CmbFilterTwo.Name = "CmbFilterTwo"
        Me.CmbFilterTwo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbFilterTwo.Properties.Items.AddRange(New Object() {"BU GECE", "BU HAFTA", "GELECEK HAFTA", "BU AY", "GECEN AY", "SON 15 GÜN", "SON 30 GÜN", "SON 2 AY", "SON 3 AY", "6 AY", "BU YIL", "DÜN", "BU GÜN", "YARIN", "SİPARİŞ TARİHİ", "SEÇENEÖ BAĞLI", "VADE TARİHİ"})
        Me.CmbFilterTwo.Size = New System.Drawing.Size(233, 20)
        Me.CmbFilterTwo.TabIndex = 100
        '
        'LblFilterTwo
        '
        Me.LblFilterTwo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblFilterTwo.Location = New System.Drawing.Point(13, 62)
        Me.LblFilterTwo.Name = "LblFilterTwo"
        Me.LblFilterTwo.Size = New System.Drawing.Size(54, 13)
        Me.LblFilterTwo.TabIndex = 101
        Me.LblFilterTwo.Text = "Yıl"
        '
        'ChkFilterOne
        '
        Me.ChkFilterOne.Location = New System.Drawing.Point(339, 34)
        Me.ChkFilterOne.Name = "ChkFilterOne"
        Me.ChkFilterOne.Properties.Caption = "Sadece Seçili Gün"
        Me.ChkFilterOne.Size = New System.Drawing.Size(77, 19)
        Me.ChkFilterOne.TabIndex = 99
        '
        'CmbFilterOne
        '
        Me.CmbFilterOne.Location = New System.Drawing.Point(97, 33)
        Me.CmbFilterOne.Name = "CmbFilterOne"
        Me.CmbFilterOne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbFilterOne.Properties.Items.AddRange(New Object() {"BU GECE", "BU HAFTA", "GELECEK HAFTA", "BU AY", "GECEN AY", "SON 15 GÜN", "SON 30 GÜN", "SON 2 AY", "SON 3 AY", "6 AY", "BU YIL", "DÜN", "BU GÜN", "YARIN", "SİPARİŞ TARİHİ", "SEÇENEÖ BAĞLI", "VADE TARİHİ"})
        Me.CmbFilterOne.Size = New System.Drawing.Size(233, 20)
        Me.CmbFilterOne.TabIndex = 95
        '
        'LblFilterOne
        '
        Me.LblFilterOne.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblFilterOne.Location = New System.Drawing.Point(13, 36)
        Me.LblFilterOne.Name = "LblFilterOne"
        Me.LblFilterOne.Size = New System.Drawing.Size(54, 13)
        Me.LblFilterOne.TabIndex = 96
        Me.LblFilterOne.Text = "Yıl"
        '
        'GroupCriteria
        '
        Me.GroupCriteria.Controls.Add(Me.LblCriteria)
        Me.GroupCriteria.Controls.Add(Me.TxtCriteria)
        Me.GroupCriteria.Controls.Add(Me.BtnBrowseCriteria)
        Me.GroupCriteria.Location = New System.Drawing.Point(119, 291)
        Me.GroupCriteria.Name = "GroupCriteria"
        Me.GroupCriteria.Size = New System.Drawing.Size(340, 70)
        Me.GroupCriteria.TabIndex = 12
        Me.GroupCriteria.Text = "Ürün Arama"
        '
        'LblCriteria
        '
        Me.LblCriteria.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblCriteria.Location = New System.Drawing.Point(15, 25)
        Me.LblCriteria.Name = "LblCriteria"
        Me.LblCriteria.Size = New System.Drawing.Size(124, 13)
        Me.LblCriteria.TabIndex = 269
        Me.LblCriteria.Text = "Ürün Kodunu Girin"
        '
        'TxtCriteria
        '
        Me.TxtCriteria.Location = New System.Drawing.Point(15, 44)
        Me.TxtCriteria.Name = "TxtCriteria"
        Me.TxtCriteria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtCriteria.Size = New System.Drawing.Size(292, 20)
        Me.TxtCriteria.TabIndex = 267
        '
        'BtnBrowseCriteria
        '
        Me.BtnBrowseCriteria.Location = New System.Drawing.Point(307, 44)
        Me.BtnBrowseCriteria.Name = "BtnBrowseCriteria"
        Me.BtnBrowseCriteria.Size = New System.Drawing.Size(23, 19)
        Me.BtnBrowseCriteria.TabIndex = 268
        Me.BtnBrowseCriteria.Text = ">>"
        '
        'GroupProgress
        '
        Me.GroupProgress.Controls.Add(Me.LblProgress)
        Me.GroupProgress.Controls.Add(Me.ProgressBar)
        Me.GroupProgress.Location = New System.Drawing.Point(12, 403)
        Me.GroupProgress.Name = "GroupProgress"
        Me.GroupProgress.Size = New System.Drawing.Size(447, 74)
        Me.GroupProgress.TabIndex = 139
        Me.GroupProgress.Text = "Fiş Güncelle"
        '
        'LblProgress
        '
        Me.LblProgress.Location = New System.Drawing.Point(201, 24)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(36, 13)
        Me.LblProgress.TabIndex = 116
        Me.LblProgress.Text = "0 / 0"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 44)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'BtnCancel
        '
        Me.BtnCancel.Image = ImageResources.GetBitmap0142()
        Me.BtnCancel.Location = New System.Drawing.Point(353, 369)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(101, 28)
        Me.BtnCancel.TabIndex = 140
        Me.BtnCancel.Text = "GENEL"
        Me.BtnCancel.Visible = False
        '
        'DateRangeReportForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 480)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.GroupProgress)
        Me.Controls.Add(Me.GroupCriteria)
        Me.Controls.Add(Me.GroupFilters)
        Me.Controls.Add(Me.BtnView)
        Me.Controls.Add(Me.BtnPreview)
        Me.Controls.Add(Me.GroupDates)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeReportForm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filtre - Ürün Tarihi"
        CType(Me.GroupDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDates.ResumeLayout(False)
        Me.GroupDates.PerformLayout()
        CType(Me.ChkLinkDates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateStartThree.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateStartThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateStartOne.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateStartOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEndThree.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEndThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEndOne.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEndOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFilters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupFilters.ResumeLayout(False)
        Me.GroupFilters.PerformLayout()
        CType(Me.ChkFilterThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFilterThree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFilterTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFilterOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFilterOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCriteria.ResumeLayout(False)
        Me.GroupCriteria.PerformLayout()
        CType(Me.TxtCriteria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupProgress.ResumeLayout(False)
        Me.GroupProgress.PerformLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupDates As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupFilters As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChkFilterTwo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmbFilterTwo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblFilterTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterOne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmbFilterOne As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblFilterOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFilterThree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmbFilterThree As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblFilterThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblEndDateA As System.Windows.Forms.Label
    Friend WithEvents LblEndDateB As System.Windows.Forms.Label
    Friend WithEvents DateEndThree As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEndOne As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BtnOpenFilter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupCriteria As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblCriteria As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCriteria As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnBrowseCriteria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupProgress As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblProgress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTitleEnd As System.Windows.Forms.Label
    Friend WithEvents LblTitleStart As System.Windows.Forms.Label
    Friend WithEvents LblTitleThree As System.Windows.Forms.Label
    Friend WithEvents LblTitleTwo As System.Windows.Forms.Label
    Friend WithEvents DateStartThree As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateStartOne As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ChkLinkDates As DevExpress.XtraEditors.CheckEdit
End Class
