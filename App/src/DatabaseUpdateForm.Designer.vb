<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseUpdateForm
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
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CheckIncludeDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckIncludeExtra = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelTo = New DevExpress.XtraEditors.LabelControl()
        Me.DateTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelFrom = New DevExpress.XtraEditors.LabelControl()
        Me.DateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.TitleText = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTitle = New DevExpress.XtraEditors.LabelControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelTarget = New DevExpress.XtraEditors.LabelControl()
        Me.TargetName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelSource = New DevExpress.XtraEditors.LabelControl()
        Me.SourceFile = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseSourceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelPart2Caption = New DevExpress.XtraEditors.LabelControl()
        Me.Part2Text = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPart3Caption = New DevExpress.XtraEditors.LabelControl()
        Me.Part3Text = New DevExpress.XtraEditors.TextEdit()
        Me.Part1Text = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPart1Caption = New DevExpress.XtraEditors.LabelControl()
        Me.LabelDash1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelDash2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelOutput = New DevExpress.XtraEditors.LabelControl()
        Me.OutputFile = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseOutputButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TestConnectionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelUserHint = New DevExpress.XtraEditors.LabelControl()
        Me.ServerText = New DevExpress.XtraEditors.TextEdit()
        Me.LabelServer = New DevExpress.XtraEditors.LabelControl()
        Me.CheckWindowsAuth = New DevExpress.XtraEditors.CheckEdit()
        Me.DatabaseText = New DevExpress.XtraEditors.TextEdit()
        Me.LabelDatabase = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPassword = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordText = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ValidateServerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckDatabaseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.CheckIncludeDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckIncludeExtra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Part2Text.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Part3Text.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Part1Text.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ServerGroup.SuspendLayout()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckWindowsAuth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeoutSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.CheckIncludeDetails)
        Me.FilterGroup.Controls.Add(Me.CheckIncludeExtra)
        Me.FilterGroup.Controls.Add(Me.LabelTo)
        Me.FilterGroup.Controls.Add(Me.DateTo)
        Me.FilterGroup.Controls.Add(Me.LabelFrom)
        Me.FilterGroup.Controls.Add(Me.DateFrom)
        Me.FilterGroup.Controls.Add(Me.TitleText)
        Me.FilterGroup.Controls.Add(Me.LabelTitle)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 180)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(382, 127)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "MySql"
        '
        'CheckIncludeDetails
        '
        Me.CheckIncludeDetails.EditValue = True
        Me.CheckIncludeDetails.Location = New System.Drawing.Point(222, 102)
        Me.CheckIncludeDetails.Name = "CheckIncludeDetails"
        Me.CheckIncludeDetails.Properties.Caption = "Incluir detalles"
        Me.CheckIncludeDetails.Size = New System.Drawing.Size(156, 19)
        Me.CheckIncludeDetails.TabIndex = 305
        '
        'CheckIncludeExtra
        '
        Me.CheckIncludeExtra.EditValue = True
        Me.CheckIncludeExtra.Location = New System.Drawing.Point(43, 102)
        Me.CheckIncludeExtra.Name = "CheckIncludeExtra"
        Me.CheckIncludeExtra.Properties.Caption = "Incluir extras"
        Me.CheckIncludeExtra.Size = New System.Drawing.Size(167, 19)
        Me.CheckIncludeExtra.TabIndex = 304
        '
        'LabelTo
        '
        Me.LabelTo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTo.Location = New System.Drawing.Point(45, 79)
        Me.LabelTo.Name = "LabelTo"
        Me.LabelTo.Size = New System.Drawing.Size(21, 13)
        Me.LabelTo.TabIndex = 303
        Me.LabelTo.Text = "Al"
        '
        'DateTo
        '
        Me.DateTo.EditValue = Nothing
        Me.DateTo.Location = New System.Drawing.Point(77, 76)
        Me.DateTo.Name = "DateTo"
        Me.DateTo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateTo.Properties.ShowWeekNumbers = True
        Me.DateTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateTo.Size = New System.Drawing.Size(85, 20)
        Me.DateTo.TabIndex = 302
        Me.DateTo.TabStop = False
        '
        'LabelFrom
        '
        Me.LabelFrom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelFrom.Location = New System.Drawing.Point(45, 53)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(19, 13)
        Me.LabelFrom.TabIndex = 301
        Me.LabelFrom.Text = "Del"
        '
        'DateFrom
        '
        Me.DateFrom.EditValue = Nothing
        Me.DateFrom.Location = New System.Drawing.Point(77, 50)
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFrom.Properties.ShowWeekNumbers = True
        Me.DateFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateFrom.Size = New System.Drawing.Size(85, 20)
        Me.DateFrom.TabIndex = 300
        Me.DateFrom.TabStop = False
        '
        'TitleText
        '
        Me.TitleText.Location = New System.Drawing.Point(77, 24)
        Me.TitleText.Name = "TitleText"
        Me.TitleText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleText.Properties.MaxLength = 50
        Me.TitleText.Size = New System.Drawing.Size(294, 20)
        Me.TitleText.TabIndex = 298
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTitle.Location = New System.Drawing.Point(12, 27)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(52, 13)
        Me.LabelTitle.TabIndex = 299
        Me.LabelTitle.Text = "Título"
        '
        'RunButton
        '
        Me.RunButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RunButton.Appearance.Options.UseFont = True
        Me.RunButton.Image = ImageResources.GetBitmap1155()
        Me.RunButton.Location = New System.Drawing.Point(274, 455)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(117, 36)
        Me.RunButton.TabIndex = 299
        Me.RunButton.Text = "Grabar y conectar"
        '
        'LabelTarget
        '
        Me.LabelTarget.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTarget.Location = New System.Drawing.Point(12, 442)
        Me.LabelTarget.Name = "LabelTarget"
        Me.LabelTarget.Size = New System.Drawing.Size(175, 13)
        Me.LabelTarget.TabIndex = 307
        Me.LabelTarget.Text = "Nombre (nuevo o nombre de Demo)"
        '
        'TargetName
        '
        Me.TargetName.Location = New System.Drawing.Point(12, 461)
        Me.TargetName.Name = "TargetName"
        Me.TargetName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TargetName.Properties.MaxLength = 50
        Me.TargetName.Properties.ReadOnly = True
        Me.TargetName.Size = New System.Drawing.Size(247, 20)
        Me.TargetName.TabIndex = 306
        '
        'LabelSource
        '
        Me.LabelSource.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelSource.Location = New System.Drawing.Point(12, 311)
        Me.LabelSource.Name = "LabelSource"
        Me.LabelSource.Size = New System.Drawing.Size(91, 13)
        Me.LabelSource.TabIndex = 310
        Me.LabelSource.Text = "Carpeta destino BK"
        '
        'SourceFile
        '
        Me.SourceFile.Location = New System.Drawing.Point(12, 330)
        Me.SourceFile.Name = "SourceFile"
        Me.SourceFile.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceFile.Size = New System.Drawing.Size(356, 20)
        Me.SourceFile.TabIndex = 308
        '
        'BrowseSourceButton
        '
        Me.BrowseSourceButton.Location = New System.Drawing.Point(368, 330)
        Me.BrowseSourceButton.Name = "BrowseSourceButton"
        Me.BrowseSourceButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseSourceButton.TabIndex = 309
        Me.BrowseSourceButton.Text = "..."
        '
        'LabelPart2Caption
        '
        Me.LabelPart2Caption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelPart2Caption.Location = New System.Drawing.Point(145, 398)
        Me.LabelPart2Caption.Name = "LabelPart2Caption"
        Me.LabelPart2Caption.Size = New System.Drawing.Size(33, 13)
        Me.LabelPart2Caption.TabIndex = 312
        Me.LabelPart2Caption.Text = "month"
        '
        'Part2Text
        '
        Me.Part2Text.Location = New System.Drawing.Point(145, 417)
        Me.Part2Text.Name = "Part2Text"
        Me.Part2Text.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Part2Text.Properties.MaxLength = 50
        Me.Part2Text.Size = New System.Drawing.Size(114, 20)
        Me.Part2Text.TabIndex = 311
        '
        'LabelPart3Caption
        '
        Me.LabelPart3Caption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelPart3Caption.Location = New System.Drawing.Point(274, 398)
        Me.LabelPart3Caption.Name = "LabelPart3Caption"
        Me.LabelPart3Caption.Size = New System.Drawing.Size(30, 13)
        Me.LabelPart3Caption.TabIndex = 314
        Me.LabelPart3Caption.Text = "date "
        '
        'Part3Text
        '
        Me.Part3Text.Location = New System.Drawing.Point(274, 417)
        Me.Part3Text.Name = "Part3Text"
        Me.Part3Text.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Part3Text.Properties.MaxLength = 50
        Me.Part3Text.Size = New System.Drawing.Size(117, 20)
        Me.Part3Text.TabIndex = 313
        '
        'Part1Text
        '
        Me.Part1Text.Location = New System.Drawing.Point(12, 417)
        Me.Part1Text.Name = "Part1Text"
        Me.Part1Text.Properties.ReadOnly = True
        Me.Part1Text.Size = New System.Drawing.Size(113, 20)
        Me.Part1Text.TabIndex = 315
        '
        'LabelPart1Caption
        '
        Me.LabelPart1Caption.Location = New System.Drawing.Point(12, 398)
        Me.LabelPart1Caption.Name = "LabelPart1Caption"
        Me.LabelPart1Caption.Size = New System.Drawing.Size(113, 13)
        Me.LabelPart1Caption.TabIndex = 316
        Me.LabelPart1Caption.Text = "Backup Nombre de BD"
        '
        'LabelDash1
        '
        Me.LabelDash1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelDash1.Location = New System.Drawing.Point(132, 420)
        Me.LabelDash1.Name = "LabelDash1"
        Me.LabelDash1.Size = New System.Drawing.Size(7, 13)
        Me.LabelDash1.TabIndex = 317
        Me.LabelDash1.Text = "_"
        '
        'LabelDash2
        '
        Me.LabelDash2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelDash2.Location = New System.Drawing.Point(265, 420)
        Me.LabelDash2.Name = "LabelDash2"
        Me.LabelDash2.Size = New System.Drawing.Size(7, 13)
        Me.LabelDash2.TabIndex = 318
        Me.LabelDash2.Text = "_"
        '
        'LabelOutput
        '
        Me.LabelOutput.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelOutput.Location = New System.Drawing.Point(12, 355)
        Me.LabelOutput.Name = "LabelOutput"
        Me.LabelOutput.Size = New System.Drawing.Size(113, 13)
        Me.LabelOutput.TabIndex = 321
        Me.LabelOutput.Text = "Carpeta de instalación:"
        '
        'OutputFile
        '
        Me.OutputFile.Location = New System.Drawing.Point(12, 374)
        Me.OutputFile.Name = "OutputFile"
        Me.OutputFile.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OutputFile.Size = New System.Drawing.Size(356, 20)
        Me.OutputFile.TabIndex = 319
        '
        'BrowseOutputButton
        '
        Me.BrowseOutputButton.Location = New System.Drawing.Point(368, 374)
        Me.BrowseOutputButton.Name = "BrowseOutputButton"
        Me.BrowseOutputButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseOutputButton.TabIndex = 320
        Me.BrowseOutputButton.Text = "..."
        '
        'ServerGroup
        '
        Me.ServerGroup.Controls.Add(Me.ValidateServerButton)
        Me.ServerGroup.Controls.Add(Me.CheckDatabaseButton)
        Me.ServerGroup.Controls.Add(Me.TestConnectionButton)
        Me.ServerGroup.Controls.Add(Me.LabelUserHint)
        Me.ServerGroup.Controls.Add(Me.ServerText)
        Me.ServerGroup.Controls.Add(Me.LabelServer)
        Me.ServerGroup.Controls.Add(Me.CheckWindowsAuth)
        Me.ServerGroup.Controls.Add(Me.DatabaseText)
        Me.ServerGroup.Controls.Add(Me.LabelDatabase)
        Me.ServerGroup.Controls.Add(Me.LabelPassword)
        Me.ServerGroup.Controls.Add(Me.PasswordText)
        Me.ServerGroup.Controls.Add(Me.TimeoutSpin)
        Me.ServerGroup.Location = New System.Drawing.Point(12, 2)
        Me.ServerGroup.Name = "ServerGroup"
        Me.ServerGroup.Size = New System.Drawing.Size(382, 172)
        Me.ServerGroup.TabIndex = 322
        Me.ServerGroup.Text = "Parámetros del archivo de configuración"
        '
        'TestConnectionButton
        '
        Me.TestConnectionButton.Image = ImageResources.GetBitmap1215()
        Me.TestConnectionButton.Location = New System.Drawing.Point(277, 127)
        Me.TestConnectionButton.Name = "TestConnectionButton"
        Me.TestConnectionButton.Size = New System.Drawing.Size(94, 30)
        Me.TestConnectionButton.TabIndex = 12
        Me.TestConnectionButton.Text = "Restaurar"
        '
        'LabelUserHint
        '
        Me.LabelUserHint.Location = New System.Drawing.Point(277, 104)
        Me.LabelUserHint.Name = "LabelUserHint"
        Me.LabelUserHint.Size = New System.Drawing.Size(38, 13)
        Me.LabelUserHint.TabIndex = 11
        Me.LabelUserHint.Text = "Backup"
        '
        'ServerText
        '
        Me.ServerText.Location = New System.Drawing.Point(99, 24)
        Me.ServerText.Name = "ServerText"
        Me.ServerText.Size = New System.Drawing.Size(272, 20)
        Me.ServerText.TabIndex = 0
        '
        'LabelServer
        '
        Me.LabelServer.Location = New System.Drawing.Point(13, 27)
        Me.LabelServer.Name = "LabelServer"
        Me.LabelServer.Size = New System.Drawing.Size(68, 13)
        Me.LabelServer.TabIndex = 1
        Me.LabelServer.Text = "Servidor"
        '
        'CheckWindowsAuth
        '
        Me.CheckWindowsAuth.Location = New System.Drawing.Point(97, 102)
        Me.CheckWindowsAuth.Name = "CheckWindowsAuth"
        Me.CheckWindowsAuth.Properties.Caption = "Prod"
        Me.CheckWindowsAuth.Size = New System.Drawing.Size(90, 19)
        Me.CheckWindowsAuth.TabIndex = 9
        '
        'DatabaseText
        '
        Me.DatabaseText.Location = New System.Drawing.Point(99, 50)
        Me.DatabaseText.Name = "DatabaseText"
        Me.DatabaseText.Size = New System.Drawing.Size(272, 20)
        Me.DatabaseText.TabIndex = 4
        '
        'LabelDatabase
        '
        Me.LabelDatabase.Location = New System.Drawing.Point(13, 53)
        Me.LabelDatabase.Name = "LabelDatabase"
        Me.LabelDatabase.Size = New System.Drawing.Size(71, 13)
        Me.LabelDatabase.TabIndex = 5
        Me.LabelDatabase.Text = "Nombre de PC"
        '
        'LabelPassword
        '
        Me.LabelPassword.Location = New System.Drawing.Point(13, 79)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(61, 13)
        Me.LabelPassword.TabIndex = 7
        Me.LabelPassword.Text = "Usuario SQL"
        '
        'PasswordText
        '
        Me.PasswordText.Location = New System.Drawing.Point(99, 76)
        Me.PasswordText.Name = "PasswordText"
        Me.PasswordText.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordText.Size = New System.Drawing.Size(272, 20)
        Me.PasswordText.TabIndex = 6
        '
        'TimeoutSpin
        '
        Me.TimeoutSpin.EditValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.TimeoutSpin.Location = New System.Drawing.Point(321, 101)
        Me.TimeoutSpin.Name = "TimeoutSpin"
        Me.TimeoutSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeoutSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.TimeoutSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.TimeoutSpin.Size = New System.Drawing.Size(50, 20)
        Me.TimeoutSpin.TabIndex = 10
        '
        'ValidateServerButton
        '
        Me.ValidateServerButton.Image = ImageResources.GetBitmap114()
        Me.ValidateServerButton.Location = New System.Drawing.Point(5, 127)
        Me.ValidateServerButton.Name = "ValidateServerButton"
        Me.ValidateServerButton.Size = New System.Drawing.Size(114, 30)
        Me.ValidateServerButton.TabIndex = 328
        Me.ValidateServerButton.Text = "Cambio de Prefijo"
        Me.ValidateServerButton.ToolTip = "Cambio de Prefijo"
        '
        'CheckDatabaseButton
        '
        Me.CheckDatabaseButton.Image = ImageResources.GetBitmap112()
        Me.CheckDatabaseButton.Location = New System.Drawing.Point(144, 127)
        Me.CheckDatabaseButton.Name = "CheckDatabaseButton"
        Me.CheckDatabaseButton.Size = New System.Drawing.Size(103, 30)
        Me.CheckDatabaseButton.TabIndex = 327
        Me.CheckDatabaseButton.Text = "Crear Backup"
        Me.CheckDatabaseButton.ToolTip = "Crear un backup"
        '
        'DatabaseUpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 495)
        Me.Controls.Add(Me.ServerGroup)
        Me.Controls.Add(Me.LabelOutput)
        Me.Controls.Add(Me.OutputFile)
        Me.Controls.Add(Me.BrowseOutputButton)
        Me.Controls.Add(Me.LabelDash2)
        Me.Controls.Add(Me.LabelDash1)
        Me.Controls.Add(Me.Part1Text)
        Me.Controls.Add(Me.LabelPart1Caption)
        Me.Controls.Add(Me.LabelPart3Caption)
        Me.Controls.Add(Me.Part3Text)
        Me.Controls.Add(Me.LabelPart2Caption)
        Me.Controls.Add(Me.Part2Text)
        Me.Controls.Add(Me.LabelSource)
        Me.Controls.Add(Me.SourceFile)
        Me.Controls.Add(Me.BrowseSourceButton)
        Me.Controls.Add(Me.LabelTarget)
        Me.Controls.Add(Me.TargetName)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.MaximizeBox = False
        Me.Name = "DatabaseUpdateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup "
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.CheckIncludeDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckIncludeExtra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Part2Text.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Part3Text.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Part1Text.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ServerGroup.ResumeLayout(False)
        Me.ServerGroup.PerformLayout()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckWindowsAuth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeoutSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TitleText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckIncludeDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckIncludeExtra As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelTarget As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseSourceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelPart2Caption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Part2Text As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPart3Caption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Part3Text As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Part1Text As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPart1Caption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelDash1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelDash2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelOutput As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutputFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseOutputButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelUserHint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckWindowsAuth As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DatabaseText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TimeoutSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TestConnectionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidateServerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckDatabaseButton As DevExpress.XtraEditors.SimpleButton
End Class
