<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemEditorForm2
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemEditorForm2))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SourceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExpiryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IdSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.IdLabel = New System.Windows.Forms.Label()
        Me.FormatCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.EnableFormatCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExpiryText = New DevExpress.XtraEditors.TextEdit()
        Me.EnableExpiryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeepDateCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeNameCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeCodeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ItemGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OverwriteCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SourceGroup.SuspendLayout()
        CType(Me.ExpiryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpiryGroup.SuspendLayout()
        CType(Me.IdSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormatCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableFormatCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpiryText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableExpiryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeepDateCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeNameCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeCodeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ProgressCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.FirstPage.SuspendLayout()
        Me.SecondPage.SuspendLayout()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowMenu.SuspendLayout()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverwriteCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SourceGroup
        '
        Me.SourceGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceGroup.Controls.Add(Me.OverwriteCheck)
        Me.SourceGroup.Controls.Add(Me.OkButton)
        Me.SourceGroup.Controls.Add(Me.ExpiryGroup)
        Me.SourceGroup.Controls.Add(Me.KeepDateCheck)
        Me.SourceGroup.Controls.Add(Me.IncludeNameCheck)
        Me.SourceGroup.Controls.Add(Me.IncludeCodeCheck)
        Me.SourceGroup.Controls.Add(Me.StartButton)
        Me.SourceGroup.Location = New System.Drawing.Point(3, 4)
        Me.SourceGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SourceGroup.Name = "SourceGroup"
        Me.SourceGroup.Size = New System.Drawing.Size(869, 202)
        Me.SourceGroup.TabIndex = 0
        Me.SourceGroup.Text = "Διαθέσιμα Αρχεία"
        '
        'OkButton
        '
        Me.OkButton.ImageOptions.Image = ImageResources.LoadBitmap059()
        Me.OkButton.Location = New System.Drawing.Point(573, 100)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(222, 42)
        Me.OkButton.TabIndex = 327
        Me.OkButton.Text = "ΕΠΑΝΑΦΟΡΑ"
        '
        'ExpiryGroup
        '
        Me.ExpiryGroup.Controls.Add(Me.HelpButton)
        Me.ExpiryGroup.Controls.Add(Me.IdSpin)
        Me.ExpiryGroup.Controls.Add(Me.IdLabel)
        Me.ExpiryGroup.Controls.Add(Me.FormatCombo)
        Me.ExpiryGroup.Controls.Add(Me.EnableFormatCheck)
        Me.ExpiryGroup.Controls.Add(Me.ExpiryText)
        Me.ExpiryGroup.Controls.Add(Me.EnableExpiryCheck)
        Me.ExpiryGroup.Controls.Add(Me.BrowseButton)
        Me.ExpiryGroup.Location = New System.Drawing.Point(8, 64)
        Me.ExpiryGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExpiryGroup.Name = "ExpiryGroup"
        Me.ExpiryGroup.Size = New System.Drawing.Size(542, 127)
        Me.ExpiryGroup.TabIndex = 326
        Me.ExpiryGroup.Text = "Μετονομασία αρχείου"
        '
        'HelpButton
        '
        Me.HelpButton.Enabled = False
        Me.HelpButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.HelpButton.Location = New System.Drawing.Point(505, 84)
        Me.HelpButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(27, 23)
        Me.HelpButton.TabIndex = 328
        Me.HelpButton.Text = "..."
        '
        'IdSpin
        '
        Me.IdSpin.EditValue = CType(0, Decimal)
        Me.IdSpin.Location = New System.Drawing.Point(180, 87)
        Me.IdSpin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IdSpin.Name = "IdSpin"
        Me.IdSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.IdSpin.Properties.Mask.EditMask = "#####"
        Me.IdSpin.Properties.MaxValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.IdSpin.Size = New System.Drawing.Size(51, 24)
        Me.IdSpin.TabIndex = 327
        Me.IdSpin.ToolTip = "Αριθμός ψηφίων κωδικού."
        Me.IdSpin.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'IdLabel
        '
        Me.IdLabel.AutoSize = True
        Me.IdLabel.Location = New System.Drawing.Point(16, 91)
        Me.IdLabel.Name = "IdLabel"
        Me.IdLabel.Size = New System.Drawing.Size(172, 17)
        Me.IdLabel.TabIndex = 326
        Me.IdLabel.Text = "Μετατροπή κωδικού σε αριθ: ["
        '
        'FormatCombo
        '
        Me.FormatCombo.Enabled = False
        Me.FormatCombo.Location = New System.Drawing.Point(15, 55)
        Me.FormatCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FormatCombo.Name = "FormatCombo"
        Me.FormatCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FormatCombo.Properties.DropDownRows = 12
        Me.FormatCombo.Properties.Items.AddRange(New Object() {"kodikos", "fwri", "fwri.apo-kodikos", "onoma", "fid", "fwri.apo-onoma", "barcode", "titlos", "syntomos.titlos", "category"})
        Me.FormatCombo.Size = New System.Drawing.Size(216, 22)
        Me.FormatCombo.TabIndex = 321
        '
        'EnableFormatCheck
        '
        Me.EnableFormatCheck.Location = New System.Drawing.Point(13, 28)
        Me.EnableFormatCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EnableFormatCheck.Name = "EnableFormatCheck"
        Me.EnableFormatCheck.Properties.Caption = "Στοιχεία απο το όνομα"
        Me.EnableFormatCheck.Size = New System.Drawing.Size(160, 24)
        Me.EnableFormatCheck.TabIndex = 325
        Me.EnableFormatCheck.ToolTip = "Διαχωρισμός των ονομάτων τους τυπικού τίτλου που θα επιλέξετεόνομα.τιτλος.ζωγρα"& _
    "φικα"
        Me.EnableFormatCheck.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'ExpiryText
        '
        Me.ExpiryText.Enabled = False
        Me.ExpiryText.Location = New System.Drawing.Point(238, 55)
        Me.ExpiryText.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExpiryText.Name = "ExpiryText"
        Me.ExpiryText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ExpiryText.Size = New System.Drawing.Size(265, 22)
        Me.ExpiryText.TabIndex = 322
        '
        'EnableExpiryCheck
        '
        Me.EnableExpiryCheck.Location = New System.Drawing.Point(236, 28)
        Me.EnableExpiryCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EnableExpiryCheck.Name = "EnableExpiryCheck"
        Me.EnableExpiryCheck.Properties.Caption = "Διαμόρφωση ονόματος"
        Me.EnableExpiryCheck.Size = New System.Drawing.Size(154, 24)
        Me.EnableExpiryCheck.TabIndex = 324
        Me.EnableExpiryCheck.ToolTip = "Μετονομασία αρχείων απενεργοποίηση για αντίγραφα"
        Me.EnableExpiryCheck.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'BrowseButton
        '
        Me.BrowseButton.Enabled = False
        Me.BrowseButton.Location = New System.Drawing.Point(505, 55)
        Me.BrowseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(27, 23)
        Me.BrowseButton.TabIndex = 323
        Me.BrowseButton.Text = "..."
        '
        'KeepDateCheck
        '
        Me.KeepDateCheck.EditValue = True
        Me.KeepDateCheck.Location = New System.Drawing.Point(479, 32)
        Me.KeepDateCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.KeepDateCheck.Name = "KeepDateCheck"
        Me.KeepDateCheck.Properties.Caption = "Άδειασμα προέλευσης"
        Me.KeepDateCheck.Size = New System.Drawing.Size(99, 24)
        ToolTipTitleItem1.Text = "Ενεργοποίηση εμφάνισης πλήρων ονομάτων για αρχεία"
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.KeepDateCheck.SuperTip = SuperToolTip1
        Me.KeepDateCheck.TabIndex = 142
        '
        'IncludeNameCheck
        '
        Me.IncludeNameCheck.EditValue = True
        Me.IncludeNameCheck.Location = New System.Drawing.Point(244, 32)
        Me.IncludeNameCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IncludeNameCheck.Name = "IncludeNameCheck"
        Me.IncludeNameCheck.Properties.Caption = "Επιλογή αυτόματα "
        Me.IncludeNameCheck.Size = New System.Drawing.Size(114, 24)
        Me.IncludeNameCheck.TabIndex = 141
        Me.IncludeNameCheck.ToolTip = "Αποεπιλογή όλων των επιλεγμένων αρχείων και επιλογή των αρχείων που ο κωδικός τους"& _
    " μπορεί να αναγνωριστεί ορθά"
        '
        'IncludeCodeCheck
        '
        Me.IncludeCodeCheck.EditValue = True
        Me.IncludeCodeCheck.Location = New System.Drawing.Point(21, 32)
        Me.IncludeCodeCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IncludeCodeCheck.Name = "IncludeCodeCheck"
        Me.IncludeCodeCheck.Properties.Caption = "Διαγραφή προέλευσης"
        Me.IncludeCodeCheck.Size = New System.Drawing.Size(114, 24)
        Me.IncludeCodeCheck.TabIndex = 140
        Me.IncludeCodeCheck.ToolTip = "Διαγραφή του αρχείου από την αρχική θέση του (αν είναι δυνατό)"
        '
        'StartButton
        '
        Me.StartButton.ImageOptions.Image = ImageResources.LoadBitmap059()
        Me.StartButton.Location = New System.Drawing.Point(573, 147)
        Me.StartButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(222, 42)
        Me.StartButton.TabIndex = 139
        Me.StartButton.Text = "ΑΡΧΕΙΑ"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.ProgressCountEdit)
        Me.OptionsGroup.Controls.Add(Me.ProgressLabel)
        Me.OptionsGroup.Controls.Add(Me.ProgressBar)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 208)
        Me.OptionsGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(869, 103)
        Me.OptionsGroup.TabIndex = 140
        Me.OptionsGroup.Text = "Πρόοδος"
        '
        'ProgressCountEdit
        '
        Me.ProgressCountEdit.EditValue = "0"
        Me.ProgressCountEdit.Location = New System.Drawing.Point(709, 32)
        Me.ProgressCountEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressCountEdit.Name = "ProgressCountEdit"
        Me.ProgressCountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ProgressCountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ProgressCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ProgressCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.ProgressCountEdit.Properties.Mask.EditMask = "#####"
        Me.ProgressCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.[Numeric]
        Me.ProgressCountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ProgressCountEdit.Properties.ReadOnly = True
        Me.ProgressCountEdit.Properties.ValidateOnEnterKey = True
        Me.ProgressCountEdit.Size = New System.Drawing.Size(59, 22)
        Me.ProgressCountEdit.TabIndex = 511
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Location = New System.Drawing.Point(653, 36)
        Me.ProgressLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(50, 16)
        Me.ProgressLabel.TabIndex = 116
        Me.ProgressLabel.Text = "Αρχείο..."
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(9, 64)
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(854, 31)
        Me.ProgressBar.TabIndex = 115
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.FirstPage
        Me.MainTabs.Size = New System.Drawing.Size(877, 402)
        Me.MainTabs.TabIndex = 141
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstPage, Me.SecondPage})
        '
        'FirstPage
        '
        Me.FirstPage.Controls.Add(Me.SourceGroup)
        Me.FirstPage.Controls.Add(Me.OptionsGroup)
        Me.FirstPage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FirstPage.Name = "FirstPage"
        Me.FirstPage.Size = New System.Drawing.Size(875, 372)
        Me.FirstPage.Text = "ΑΡΧΕΙΑ"
        '
        'SecondPage
        '
        Me.SecondPage.Controls.Add(Me.ItemGrid)
        Me.SecondPage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SecondPage.Name = "SecondPage"
        Me.SecondPage.Size = New System.Drawing.Size(875, 372)
        Me.SecondPage.Text = "ΛΟΓΟΙ ΨΗΦΙΣΤΙΚΗΣ ΕΚΤΥΠΩΣΗΣ"
        '
        'ItemGrid
        '
        Me.ItemGrid.ContextMenuStrip = Me.RowMenu
        Me.ItemGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ItemGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemGrid.Location = New System.Drawing.Point(0, 0)
        Me.ItemGrid.MainView = Me.ItemGridView
        Me.ItemGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemGrid.Name = "ItemGrid"
        Me.ItemGrid.Size = New System.Drawing.Size(875, 372)
        Me.ItemGrid.TabIndex = 538
        Me.ItemGrid.UseEmbeddedNavigator = True
        Me.ItemGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemGridView})
        '
        'RowMenu
        '
        Me.RowMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.RowMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearMenuItem, Me.MenuSeparator, Me.ExportMenuItem, Me.CopyMenuItem})
        Me.RowMenu.Name = "RowMenu"
        Me.RowMenu.Size = New System.Drawing.Size(297, 88)
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.Image = ImageResources.GetBitmap0542()
        Me.ClearMenuItem.Name = "ClearMenuItem"
        Me.ClearMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.ClearMenuItem.Text = "Αποθήκευση Διάταξης"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(293, 6)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = ImageResources.GetBitmap084()
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.ExportMenuItem.Text = "Αλλαγή Διάταξης"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.BitmapResource039()
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.CopyMenuItem.Text = "Προσθήκη Πεδίων/Διάταξη"
        '
        'ItemGridView
        '
        Me.ItemGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ItemGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ItemGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ItemGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ItemGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ItemGridView.Appearance.Row.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemGridView.Appearance.Row.Options.UseFont = True
        Me.ItemGridView.ColumnPanelRowHeight = 28
        Me.ItemGridView.DetailHeight = 431
        Me.ItemGridView.GridControl = Me.ItemGrid
        Me.ItemGridView.IndicatorWidth = 50
        Me.ItemGridView.Name = "ItemGridView"
        Me.ItemGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemGridView.OptionsBehavior.Editable = False
        Me.ItemGridView.OptionsBehavior.[ReadOnly] = True
        Me.ItemGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ItemGridView.OptionsSelection.MultiSelect = True
        Me.ItemGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ItemGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ItemGridView.OptionsView.RowAutoHeight = True
        Me.ItemGridView.OptionsView.ShowGroupPanel = False
        '
        'OverwriteCheck
        '
        Me.OverwriteCheck.EditValue = True
        Me.OverwriteCheck.Location = New System.Drawing.Point(573, 32)
        Me.OverwriteCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OverwriteCheck.Name = "OverwriteCheck"
        Me.OverwriteCheck.Properties.Caption = "Διαφάνεια ονομάτων στο πλέγμα"
        Me.OverwriteCheck.Size = New System.Drawing.Size(288, 24)
        ToolTipTitleItem2.Text = "Ενεργοποίηση εμφάνισης πλήρων ονομάτων για αρχεία"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Αρχεία μεγάλων ονομάτων."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.OverwriteCheck.SuperTip = SuperToolTip2
        Me.OverwriteCheck.TabIndex = 530
        '
        'ItemEditorForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(877, 402)
        Me.Controls.Add(Me.MainTabs)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "ItemEditorForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KM Διεργασίες ομάδας αρχείων με μετονομασία"
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SourceGroup.ResumeLayout(False)
        CType(Me.ExpiryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpiryGroup.ResumeLayout(False)
        Me.ExpiryGroup.PerformLayout()
        CType(Me.IdSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableFormatCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpiryText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableExpiryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeepDateCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeNameCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeCodeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ProgressCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.FirstPage.ResumeLayout(False)
        Me.SecondPage.ResumeLayout(False)
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowMenu.ResumeLayout(False)
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverwriteCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents IncludeNameCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeCodeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents KeepDateCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FormatCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EnableFormatCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EnableExpiryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExpiryText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExpiryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents IdSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents IdLabel As System.Windows.Forms.Label
    Friend Shadows WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RowMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverwriteCheck As DevExpress.XtraEditors.CheckEdit
End Class
