<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm6))
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AccountLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.AccountGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BranchLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.BranchGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NoticeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdRowNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondRowNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstRowNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdRowNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondRowNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstRowNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdRowAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondRowAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstRowAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountHeaderLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoticeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdRowNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondRowNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstRowNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdRowNoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondRowNoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstRowNoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdRowAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondRowAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstRowAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Location = New System.Drawing.Point(321, 178)
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144343637)
        Me.SaveButton.Size = New System.Drawing.Size(140, 30)
        Me.SaveButton.TabIndex = 583
        Me.SaveButton.Text = CallerVerifier.GetString2(-1144025067)
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(91, 70)
        Me.StatusLabel.Name = CallerVerifier.GetString2(-1143409776)
        Me.StatusLabel.Size = New System.Drawing.Size(81, 16)
        Me.StatusLabel.TabIndex = 591
        Me.StatusLabel.Text = CallerVerifier.GetString2(-1143409797)
        '
        'StatusEdit
        '
        Me.StatusEdit.EditValue = CallerVerifier.GetString2(-1144101506)
        Me.StatusEdit.EnterMoveNextControl = True
        Me.StatusEdit.Location = New System.Drawing.Point(63, 67)
        Me.StatusEdit.Name = CallerVerifier.GetString2(-1143409856)
        Me.StatusEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusEdit.Properties.Appearance.Options.UseFont = True
        Me.StatusEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.StatusEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.StatusEdit.Properties.MaxLength = 1
        Me.StatusEdit.Properties.NullValuePrompt = CallerVerifier.GetString2(-1144149300)
        Me.StatusEdit.Size = New System.Drawing.Size(22, 22)
        Me.StatusEdit.TabIndex = 590
        Me.StatusEdit.ToolTip = CallerVerifier.GetString2(-1143409875)
        '
        'StatusCaptionLabel
        '
        Me.StatusCaptionLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.StatusCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusCaptionLabel.Location = New System.Drawing.Point(7, 72)
        Me.StatusCaptionLabel.Name = CallerVerifier.GetString2(-1144234873)
        Me.StatusCaptionLabel.Size = New System.Drawing.Size(48, 13)
        Me.StatusCaptionLabel.TabIndex = 589
        Me.StatusCaptionLabel.Text = CallerVerifier.GetString2(-1144149295)
        '
        'AccountLookUpEdit
        '
        Me.AccountLookUpEdit.EditValue = ""
        Me.AccountLookUpEdit.EnterMoveNextControl = True
        Me.AccountLookUpEdit.Location = New System.Drawing.Point(195, 69)
        Me.AccountLookUpEdit.Name = CallerVerifier.GetString2(-1143409410)
        Me.AccountLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AccountLookUpEdit.Properties.NullText = ""
        Me.AccountLookUpEdit.Properties.View = Me.AccountGridView
        Me.AccountLookUpEdit.Size = New System.Drawing.Size(266, 20)
        Me.AccountLookUpEdit.TabIndex = 592
        '
        'AccountGridView
        '
        Me.AccountGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.AccountGridView.Name = CallerVerifier.GetString2(-1143409447)
        Me.AccountGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.AccountGridView.OptionsView.ShowAutoFilterRow = True
        Me.AccountGridView.OptionsView.ShowGroupPanel = False
        '
        'TypeLabel
        '
        Me.TypeLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TypeLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TypeLabel.Location = New System.Drawing.Point(92, 44)
        Me.TypeLabel.Name = CallerVerifier.GetString2(-1143409495)
        Me.TypeLabel.Size = New System.Drawing.Size(81, 16)
        Me.TypeLabel.TabIndex = 587
        Me.TypeLabel.Text = CallerVerifier.GetString2(-1143409797)
        '
        'TypeEdit
        '
        Me.TypeEdit.EditValue = CallerVerifier.GetString2(-1144101506)
        Me.TypeEdit.EnterMoveNextControl = True
        Me.TypeEdit.Location = New System.Drawing.Point(64, 41)
        Me.TypeEdit.Name = CallerVerifier.GetString2(-1143409475)
        Me.TypeEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TypeEdit.Properties.Appearance.Options.UseFont = True
        Me.TypeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TypeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TypeEdit.Properties.MaxLength = 1
        Me.TypeEdit.Properties.NullValuePrompt = CallerVerifier.GetString2(-1144149300)
        Me.TypeEdit.Size = New System.Drawing.Size(22, 22)
        Me.TypeEdit.TabIndex = 586
        Me.TypeEdit.ToolTip = CallerVerifier.GetString2(-1143409875)
        '
        'BranchLabel
        '
        Me.BranchLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.BranchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BranchLabel.Location = New System.Drawing.Point(8, 46)
        Me.BranchLabel.Name = CallerVerifier.GetString2(-1144235235)
        Me.BranchLabel.Size = New System.Drawing.Size(43, 13)
        Me.BranchLabel.TabIndex = 585
        Me.BranchLabel.Text = CallerVerifier.GetString2(-1144149300)
        '
        'BranchLookUpEdit
        '
        Me.BranchLookUpEdit.EditValue = ""
        Me.BranchLookUpEdit.EnterMoveNextControl = True
        Me.BranchLookUpEdit.Location = New System.Drawing.Point(195, 43)
        Me.BranchLookUpEdit.Name = CallerVerifier.GetString2(-1143409509)
        Me.BranchLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BranchLookUpEdit.Properties.NullText = ""
        Me.BranchLookUpEdit.Properties.View = Me.BranchGridView
        Me.BranchLookUpEdit.Size = New System.Drawing.Size(266, 20)
        Me.BranchLookUpEdit.TabIndex = 588
        '
        'BranchGridView
        '
        Me.BranchGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BranchGridView.Name = CallerVerifier.GetString2(-1143409561)
        Me.BranchGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BranchGridView.OptionsView.ShowAutoFilterRow = True
        Me.BranchGridView.OptionsView.ShowGroupPanel = False
        '
        'NoticeEdit
        '
        Me.NoticeEdit.EnterMoveNextControl = True
        Me.NoticeEdit.Location = New System.Drawing.Point(127, 6)
        Me.NoticeEdit.Name = CallerVerifier.GetString2(-1144124964)
        Me.NoticeEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NoticeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NoticeEdit.Properties.Appearance.Options.UseFont = True
        Me.NoticeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.NoticeEdit.Properties.ReadOnly = True
        Me.NoticeEdit.Size = New System.Drawing.Size(184, 22)
        Me.NoticeEdit.TabIndex = 597
        Me.NoticeEdit.TabStop = False
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel.Location = New System.Drawing.Point(131, 180)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144234428)
        Me.TotalLabel.Size = New System.Drawing.Size(42, 13)
        Me.TotalLabel.TabIndex = 607
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1144926059)
        '
        'TotalEdit
        '
        Me.TotalEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.TotalEdit.Enabled = False
        Me.TotalEdit.EnterMoveNextControl = True
        Me.TotalEdit.Location = New System.Drawing.Point(179, 177)
        Me.TotalEdit.Name = CallerVerifier.GetString2(-1143409545)
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(72, 20)
        Me.TotalEdit.TabIndex = 608
        '
        'ThirdRowNameEdit
        '
        Me.ThirdRowNameEdit.EnterMoveNextControl = True
        Me.ThirdRowNameEdit.Location = New System.Drawing.Point(8, 152)
        Me.ThirdRowNameEdit.Name = CallerVerifier.GetString2(-1143409574)
        Me.ThirdRowNameEdit.Properties.ReadOnly = True
        Me.ThirdRowNameEdit.Size = New System.Drawing.Size(187, 20)
        Me.ThirdRowNameEdit.TabIndex = 604
        Me.ThirdRowNameEdit.TabStop = False
        '
        'SecondRowNameEdit
        '
        Me.SecondRowNameEdit.EnterMoveNextControl = True
        Me.SecondRowNameEdit.Location = New System.Drawing.Point(8, 132)
        Me.SecondRowNameEdit.Name = CallerVerifier.GetString2(-1143409623)
        Me.SecondRowNameEdit.Properties.ReadOnly = True
        Me.SecondRowNameEdit.Size = New System.Drawing.Size(187, 20)
        Me.SecondRowNameEdit.TabIndex = 601
        Me.SecondRowNameEdit.TabStop = False
        '
        'FirstRowNameEdit
        '
        Me.FirstRowNameEdit.EnterMoveNextControl = True
        Me.FirstRowNameEdit.Location = New System.Drawing.Point(8, 112)
        Me.FirstRowNameEdit.Name = CallerVerifier.GetString2(-1143409608)
        Me.FirstRowNameEdit.Properties.ReadOnly = True
        Me.FirstRowNameEdit.Size = New System.Drawing.Size(187, 20)
        Me.FirstRowNameEdit.TabIndex = 598
        Me.FirstRowNameEdit.TabStop = False
        '
        'UnitLabel
        '
        Me.UnitLabel.Location = New System.Drawing.Point(255, 93)
        Me.UnitLabel.Name = CallerVerifier.GetString2(-1144238167)
        Me.UnitLabel.Size = New System.Drawing.Size(32, 13)
        Me.UnitLabel.TabIndex = 610
        Me.UnitLabel.Text = CallerVerifier.GetString2(-1144211503)
        '
        'ThirdRowNoteEdit
        '
        Me.ThirdRowNoteEdit.EnterMoveNextControl = True
        Me.ThirdRowNoteEdit.Location = New System.Drawing.Point(255, 152)
        Me.ThirdRowNoteEdit.Name = CallerVerifier.GetString2(-1143409649)
        Me.ThirdRowNoteEdit.Size = New System.Drawing.Size(206, 20)
        Me.ThirdRowNoteEdit.TabIndex = 606
        '
        'SecondRowNoteEdit
        '
        Me.SecondRowNoteEdit.EnterMoveNextControl = True
        Me.SecondRowNoteEdit.Location = New System.Drawing.Point(255, 132)
        Me.SecondRowNoteEdit.Name = CallerVerifier.GetString2(-1143409635)
        Me.SecondRowNoteEdit.Size = New System.Drawing.Size(206, 20)
        Me.SecondRowNoteEdit.TabIndex = 603
        '
        'FirstRowNoteEdit
        '
        Me.FirstRowNoteEdit.EnterMoveNextControl = True
        Me.FirstRowNoteEdit.Location = New System.Drawing.Point(255, 112)
        Me.FirstRowNoteEdit.Name = CallerVerifier.GetString2(-1143409181)
        Me.FirstRowNoteEdit.Size = New System.Drawing.Size(206, 20)
        Me.FirstRowNoteEdit.TabIndex = 600
        '
        'ThirdRowAmountEdit
        '
        Me.ThirdRowAmountEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.ThirdRowAmountEdit.EnterMoveNextControl = True
        Me.ThirdRowAmountEdit.Location = New System.Drawing.Point(197, 152)
        Me.ThirdRowAmountEdit.Name = CallerVerifier.GetString2(-1143409167)
        Me.ThirdRowAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirdRowAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ThirdRowAmountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.ThirdRowAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ThirdRowAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ThirdRowAmountEdit.Size = New System.Drawing.Size(54, 20)
        Me.ThirdRowAmountEdit.TabIndex = 605
        '
        'SecondRowAmountEdit
        '
        Me.SecondRowAmountEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.SecondRowAmountEdit.EnterMoveNextControl = True
        Me.SecondRowAmountEdit.Location = New System.Drawing.Point(197, 132)
        Me.SecondRowAmountEdit.Name = CallerVerifier.GetString2(-1143409215)
        Me.SecondRowAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondRowAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondRowAmountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.SecondRowAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SecondRowAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondRowAmountEdit.Size = New System.Drawing.Size(54, 20)
        Me.SecondRowAmountEdit.TabIndex = 602
        '
        'FirstRowAmountEdit
        '
        Me.FirstRowAmountEdit.EditValue = CallerVerifier.GetString2(-1144287926)
        Me.FirstRowAmountEdit.EnterMoveNextControl = True
        Me.FirstRowAmountEdit.Location = New System.Drawing.Point(197, 112)
        Me.FirstRowAmountEdit.Name = CallerVerifier.GetString2(-1143409199)
        Me.FirstRowAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstRowAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FirstRowAmountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.FirstRowAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FirstRowAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FirstRowAmountEdit.Size = New System.Drawing.Size(54, 20)
        Me.FirstRowAmountEdit.TabIndex = 599
        '
        'AmountHeaderLabel
        '
        Me.AmountHeaderLabel.Location = New System.Drawing.Point(223, 93)
        Me.AmountHeaderLabel.Name = CallerVerifier.GetString2(-1144238256)
        Me.AmountHeaderLabel.Size = New System.Drawing.Size(25, 13)
        Me.AmountHeaderLabel.TabIndex = 609
        Me.AmountHeaderLabel.Text = CallerVerifier.GetString2(-1144026164)
        '
        'RecordEditForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 212)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.ThirdRowNameEdit)
        Me.Controls.Add(Me.SecondRowNameEdit)
        Me.Controls.Add(Me.FirstRowNameEdit)
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.ThirdRowNoteEdit)
        Me.Controls.Add(Me.SecondRowNoteEdit)
        Me.Controls.Add(Me.FirstRowNoteEdit)
        Me.Controls.Add(Me.ThirdRowAmountEdit)
        Me.Controls.Add(Me.SecondRowAmountEdit)
        Me.Controls.Add(Me.FirstRowAmountEdit)
        Me.Controls.Add(Me.AmountHeaderLabel)
        Me.Controls.Add(Me.NoticeEdit)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.StatusEdit)
        Me.Controls.Add(Me.StatusCaptionLabel)
        Me.Controls.Add(Me.AccountLookUpEdit)
        Me.Controls.Add(Me.TypeLabel)
        Me.Controls.Add(Me.TypeEdit)
        Me.Controls.Add(Me.BranchLabel)
        Me.Controls.Add(Me.BranchLookUpEdit)
        Me.Controls.Add(Me.SaveButton)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1143409247)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143409278)
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoticeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdRowNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondRowNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstRowNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdRowNoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondRowNoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstRowNoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdRowAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondRowAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstRowAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BranchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BranchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents BranchGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NoticeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdRowNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondRowNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstRowNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdRowNoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondRowNoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstRowNoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdRowAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondRowAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstRowAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountHeaderLabel As DevExpress.XtraEditors.LabelControl
End Class
