<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RegistrationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationForm2))
        Me.RequestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActivateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LicenseGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CheckButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TrialGroup = New DevExpress.XtraEditors.GroupControl()
        Me.VersionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.VersionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.btnP1SalePointDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.UpgradeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExpiryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.txtP1PosViewName = New DevExpress.XtraEditors.TextEdit()
        Me.ExtendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SupportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.LicenseGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LicenseGroup.SuspendLayout()
        CType(Me.ProductEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrialGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrialGroup.SuspendLayout()
        CType(Me.VersionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpgradeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UpgradeGroup.SuspendLayout()
        CType(Me.txtP1PosViewName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SupportGroup.SuspendLayout()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RequestButton
        '
        Me.RequestButton.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.RequestButton.Location = New System.Drawing.Point(63, 59)
        Me.RequestButton.Name = "btnShowP1Pos"
        Me.RequestButton.Size = New System.Drawing.Size(195, 26)
        Me.RequestButton.TabIndex = 469
        Me.RequestButton.Text = "Ordinea 1 pentru Puncte Lucru"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New System.Drawing.Point(5, 36)
        Me.HeaderLabel.Name = "LabelControl1"
        Me.HeaderLabel.Size = New System.Drawing.Size(187, 13)
        Me.HeaderLabel.TabIndex = 470
        Me.HeaderLabel.Text = "ID Punct Lucru"
        '
        'KeyEdit
        '
        Me.KeyEdit.Location = New System.Drawing.Point(213, 33)
        Me.KeyEdit.Name = "txtSalepointId"
        Me.KeyEdit.Properties.ReadOnly = True
        Me.KeyEdit.Size = New System.Drawing.Size(45, 20)
        Me.KeyEdit.TabIndex = 471
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.HeaderLabel)
        Me.HeaderGroup.Controls.Add(Me.KeyEdit)
        Me.HeaderGroup.Controls.Add(Me.RequestButton)
        Me.HeaderGroup.Location = New System.Drawing.Point(12, 12)
        Me.HeaderGroup.Name = "GroupControl1"
        Me.HeaderGroup.Size = New System.Drawing.Size(272, 95)
        Me.HeaderGroup.TabIndex = 472
        Me.HeaderGroup.Text = "Calculul Panel Puncte De Lucru"
        '
        'ActivateButton
        '
        Me.ActivateButton.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.ActivateButton.Location = New System.Drawing.Point(290, 214)
        Me.ActivateButton.Name = "btnListP1Export"
        Me.ActivateButton.Size = New System.Drawing.Size(272, 26)
        Me.ActivateButton.TabIndex = 473
        Me.ActivateButton.Text = "Ordinea 1 pentru Exlport informare angajati"
        '
        'LicenseGroup
        '
        Me.LicenseGroup.Controls.Add(Me.ProductLabel)
        Me.LicenseGroup.Controls.Add(Me.ProductEdit)
        Me.LicenseGroup.Controls.Add(Me.CheckButton)
        Me.LicenseGroup.Location = New System.Drawing.Point(12, 113)
        Me.LicenseGroup.Name = "GroupControl2"
        Me.LicenseGroup.Size = New System.Drawing.Size(272, 95)
        Me.LicenseGroup.TabIndex = 474
        Me.LicenseGroup.Text = "Calculul Export R1"
        '
        'ProductLabel
        '
        Me.ProductLabel.Location = New System.Drawing.Point(38, 36)
        Me.ProductLabel.Name = "LabelControl2"
        Me.ProductLabel.Size = New System.Drawing.Size(101, 13)
        Me.ProductLabel.TabIndex = 470
        Me.ProductLabel.Text = "ID Salarie"
        '
        'ProductEdit
        '
        Me.ProductEdit.Location = New System.Drawing.Point(173, 33)
        Me.ProductEdit.Name = "txtListP1ExportId"
        Me.ProductEdit.Properties.ReadOnly = True
        Me.ProductEdit.Size = New System.Drawing.Size(60, 20)
        Me.ProductEdit.TabIndex = 471
        '
        'CheckButton
        '
        Me.CheckButton.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.CheckButton.Location = New System.Drawing.Point(38, 59)
        Me.CheckButton.Name = "btnShowListP1Export"
        Me.CheckButton.Size = New System.Drawing.Size(195, 26)
        Me.CheckButton.TabIndex = 469
        Me.CheckButton.Text = "Ordinea 1 Export R1"
        '
        'TrialGroup
        '
        Me.TrialGroup.Controls.Add(Me.VersionLabel)
        Me.TrialGroup.Controls.Add(Me.VersionEdit)
        Me.TrialGroup.Controls.Add(Me.btnP1SalePointDetail)
        Me.TrialGroup.Location = New System.Drawing.Point(290, 12)
        Me.TrialGroup.Name = "GroupControl3"
        Me.TrialGroup.Size = New System.Drawing.Size(272, 95)
        Me.TrialGroup.TabIndex = 475
        Me.TrialGroup.Text = "Calculul Continut Punct Lucru"
        '
        'VersionLabel
        '
        Me.VersionLabel.Location = New System.Drawing.Point(38, 36)
        Me.VersionLabel.Name = "LabelControl3"
        Me.VersionLabel.Size = New System.Drawing.Size(127, 13)
        Me.VersionLabel.TabIndex = 470
        Me.VersionLabel.Text = "SalePointDetail Name"
        '
        'VersionEdit
        '
        Me.VersionEdit.Location = New System.Drawing.Point(173, 33)
        Me.VersionEdit.Name = "txtListP1ExportName"
        Me.VersionEdit.Properties.ReadOnly = True
        Me.VersionEdit.Size = New System.Drawing.Size(60, 20)
        Me.VersionEdit.TabIndex = 471
        '
        'btnP1SalePointDetail
        '
        Me.btnP1SalePointDetail.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.btnP1SalePointDetail.Location = New System.Drawing.Point(38, 59)
        Me.btnP1SalePointDetail.Name = "btnP1SalePointDetail"
        Me.btnP1SalePointDetail.Size = New System.Drawing.Size(195, 26)
        Me.btnP1SalePointDetail.TabIndex = 469
        Me.btnP1SalePointDetail.Text = "Ordinea 1 Puncte Lucru Detaliu"
        '
        'UpgradeGroup
        '
        Me.UpgradeGroup.Controls.Add(Me.ExpiryLabel)
        Me.UpgradeGroup.Controls.Add(Me.txtP1PosViewName)
        Me.UpgradeGroup.Controls.Add(Me.ExtendButton)
        Me.UpgradeGroup.Location = New System.Drawing.Point(290, 113)
        Me.UpgradeGroup.Name = "GroupControl4"
        Me.UpgradeGroup.Size = New System.Drawing.Size(272, 95)
        Me.UpgradeGroup.TabIndex = 476
        Me.UpgradeGroup.Text = "Calculul Panel Pozitionare Puncte Lucru"
        '
        'ExpiryLabel
        '
        Me.ExpiryLabel.Location = New System.Drawing.Point(38, 36)
        Me.ExpiryLabel.Name = "LabelControl4"
        Me.ExpiryLabel.Size = New System.Drawing.Size(120, 13)
        Me.ExpiryLabel.TabIndex = 470
        Me.ExpiryLabel.Text = "P1PosView Name"
        '
        'txtP1PosViewName
        '
        Me.txtP1PosViewName.Location = New System.Drawing.Point(173, 33)
        Me.txtP1PosViewName.Name = "txtP1PosViewName"
        Me.txtP1PosViewName.Properties.ReadOnly = True
        Me.txtP1PosViewName.Size = New System.Drawing.Size(60, 20)
        Me.txtP1PosViewName.TabIndex = 471
        '
        'ExtendButton
        '
        Me.ExtendButton.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.ExtendButton.Location = New System.Drawing.Point(38, 59)
        Me.ExtendButton.Name = "btnShowP1PosView"
        Me.ExtendButton.Size = New System.Drawing.Size(195, 26)
        Me.ExtendButton.TabIndex = 469
        Me.ExtendButton.Text = "Ordinea 1 pentru Puncte Lucru"
        '
        'SupportGroup
        '
        Me.SupportGroup.Controls.Add(Me.StatusLabel)
        Me.SupportGroup.Controls.Add(Me.StatusEdit)
        Me.SupportGroup.Controls.Add(Me.SimpleButton1)
        Me.SupportGroup.Location = New System.Drawing.Point(568, 113)
        Me.SupportGroup.Name = "GroupControl5"
        Me.SupportGroup.Size = New System.Drawing.Size(272, 95)
        Me.SupportGroup.TabIndex = 477
        Me.SupportGroup.Text = "Calculul Continut lista Pozitionare Puncte Lucru"
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(20, 36)
        Me.StatusLabel.Name = "LabelControl5"
        Me.StatusLabel.Size = New System.Drawing.Size(147, 13)
        Me.StatusLabel.TabIndex = 470
        Me.StatusLabel.Text = "P1PosListView Name"
        '
        'StatusEdit
        '
        Me.StatusEdit.Location = New System.Drawing.Point(173, 33)
        Me.StatusEdit.Name = "txtP1PosListViewName"
        Me.StatusEdit.Properties.ReadOnly = True
        Me.StatusEdit.Size = New System.Drawing.Size(60, 20)
        Me.StatusEdit.TabIndex = 471
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.SimpleButton1.Location = New System.Drawing.Point(20, 59)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(213, 26)
        Me.SimpleButton1.TabIndex = 469
        Me.SimpleButton1.Text = "Ordinea 1 pentru Pozitionare Puncte Lucru"
        '
        'RegistrationForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 242)
        Me.Controls.Add(Me.SupportGroup)
        Me.Controls.Add(Me.UpgradeGroup)
        Me.Controls.Add(Me.TrialGroup)
        Me.Controls.Add(Me.LicenseGroup)
        Me.Controls.Add(Me.ActivateButton)
        Me.Controls.Add(Me.HeaderGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("RegistrationForm2.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegistrationForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proprietati Nota Avans Pos"
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        Me.HeaderGroup.PerformLayout()
        CType(Me.LicenseGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LicenseGroup.ResumeLayout(False)
        Me.LicenseGroup.PerformLayout()
        CType(Me.ProductEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrialGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrialGroup.ResumeLayout(False)
        Me.TrialGroup.PerformLayout()
        CType(Me.VersionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpgradeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UpgradeGroup.ResumeLayout(False)
        Me.UpgradeGroup.PerformLayout()
        CType(Me.txtP1PosViewName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SupportGroup.ResumeLayout(False)
        Me.SupportGroup.PerformLayout()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RequestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActivateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LicenseGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TrialGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VersionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VersionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnP1SalePointDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpgradeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExpiryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtP1PosViewName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SupportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
