Partial Class CoinCounterForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SpinEdit01 = New DevExpress.XtraEditors.SpinEdit()
        Me.PictureEdit01 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit02 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit02 = New DevExpress.XtraEditors.SpinEdit()
        Me.PictureEdit03 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit03 = New DevExpress.XtraEditors.SpinEdit()
        Me.PictureEdit04 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit04 = New DevExpress.XtraEditors.SpinEdit()
        Me.PictureEdit05 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit05 = New DevExpress.XtraEditors.SpinEdit()
        Me.PictureEdit06 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit06 = New DevExpress.XtraEditors.SpinEdit()
        Me.PictureEdit07 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit07 = New DevExpress.XtraEditors.SpinEdit()
        Me.Button01 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button02 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button03 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button04 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button05 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button06 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button07 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button08 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button09 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button10 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button11 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button12 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button13 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button14 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button15 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button16 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit08 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit08 = New DevExpress.XtraEditors.SpinEdit()
        Me.Button17 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button18 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit09 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit09 = New DevExpress.XtraEditors.SpinEdit()
        Me.Button19 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button20 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit10 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit10 = New DevExpress.XtraEditors.SpinEdit()
        Me.Button21 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button22 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit11 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpinEdit11 = New DevExpress.XtraEditors.SpinEdit()
        Me.Button23 = New DevExpress.XtraEditors.SimpleButton()
        Me.TenCentMinusButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TenCentPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.TenCentSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SpareButtonOne = New DevExpress.XtraEditors.SimpleButton()
        Me.FiveCentMinusButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FiveCentPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.FiveCentSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SpareButtonTwo = New DevExpress.XtraEditors.SimpleButton()
        Me.TwoCentMinusButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TwoCentPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.TwoCentSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SpareButtonThree = New DevExpress.XtraEditors.SimpleButton()
        Me.OneCentMinusButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OneCentPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.OneCentSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.TotalTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CoinsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ResultGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SpareButtonFour = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.SpinEdit01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TenCentPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TenCentSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiveCentPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiveCentSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwoCentPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwoCentSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OneCentPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OneCentSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoinsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CoinsGroup.SuspendLayout()
        CType(Me.ResultGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'SpinEdit01
        '
        Me.SpinEdit01.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit01.Location = New System.Drawing.Point(135, 25)
        Me.SpinEdit01.Name = "SpinEdit01"
        Me.SpinEdit01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit01.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit01.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit01.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit01.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit01.Properties.Mask.BeepOnError = True
        Me.SpinEdit01.Properties.Mask.EditMask = "d"
        Me.SpinEdit01.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit01.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit01.Properties.ValidateOnEnterKey = True
        Me.SpinEdit01.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit01.TabIndex = 553
        '
        'PictureEdit01
        '
        Me.PictureEdit01.EditValue = ImageResources.GetDenominationImage01()
        Me.PictureEdit01.Enabled = False
        Me.PictureEdit01.Location = New System.Drawing.Point(7, 24)
        Me.PictureEdit01.Name = "PictureEdit01"
        Me.PictureEdit01.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit01.Size = New System.Drawing.Size(122, 69)
        Me.PictureEdit01.TabIndex = 556
        '
        'PictureEdit02
        '
        Me.PictureEdit02.EditValue = ImageResources.GetDenominationImage02()
        Me.PictureEdit02.Enabled = False
        Me.PictureEdit02.Location = New System.Drawing.Point(7, 99)
        Me.PictureEdit02.Name = "PictureEdit02"
        Me.PictureEdit02.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit02.Size = New System.Drawing.Size(122, 69)
        Me.PictureEdit02.TabIndex = 558
        '
        'SpinEdit02
        '
        Me.SpinEdit02.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit02.Location = New System.Drawing.Point(135, 100)
        Me.SpinEdit02.Name = "SpinEdit02"
        Me.SpinEdit02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit02.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit02.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit02.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit02.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit02.Properties.Mask.BeepOnError = True
        Me.SpinEdit02.Properties.Mask.EditMask = "d"
        Me.SpinEdit02.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit02.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit02.Properties.ValidateOnEnterKey = True
        Me.SpinEdit02.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit02.TabIndex = 557
        '
        'PictureEdit03
        '
        Me.PictureEdit03.EditValue = ImageResources.GetDenominationImage03()
        Me.PictureEdit03.Enabled = False
        Me.PictureEdit03.Location = New System.Drawing.Point(7, 174)
        Me.PictureEdit03.Name = "PictureEdit03"
        Me.PictureEdit03.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit03.Size = New System.Drawing.Size(122, 69)
        Me.PictureEdit03.TabIndex = 560
        '
        'SpinEdit03
        '
        Me.SpinEdit03.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit03.Location = New System.Drawing.Point(135, 175)
        Me.SpinEdit03.Name = "SpinEdit03"
        Me.SpinEdit03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit03.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit03.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit03.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit03.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit03.Properties.Mask.BeepOnError = True
        Me.SpinEdit03.Properties.Mask.EditMask = "d"
        Me.SpinEdit03.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit03.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit03.Properties.ValidateOnEnterKey = True
        Me.SpinEdit03.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit03.TabIndex = 559
        '
        'PictureEdit04
        '
        Me.PictureEdit04.EditValue = ImageResources.GetDenominationImage04()
        Me.PictureEdit04.Enabled = False
        Me.PictureEdit04.Location = New System.Drawing.Point(7, 249)
        Me.PictureEdit04.Name = "PictureEdit04"
        Me.PictureEdit04.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit04.Size = New System.Drawing.Size(122, 69)
        Me.PictureEdit04.TabIndex = 562
        '
        'SpinEdit04
        '
        Me.SpinEdit04.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit04.Location = New System.Drawing.Point(135, 250)
        Me.SpinEdit04.Name = "SpinEdit04"
        Me.SpinEdit04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit04.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit04.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit04.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit04.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit04.Properties.Mask.BeepOnError = True
        Me.SpinEdit04.Properties.Mask.EditMask = "d"
        Me.SpinEdit04.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit04.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit04.Properties.ValidateOnEnterKey = True
        Me.SpinEdit04.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit04.TabIndex = 561
        '
        'PictureEdit05
        '
        Me.PictureEdit05.EditValue = ImageResources.GetDenominationImage05()
        Me.PictureEdit05.Enabled = False
        Me.PictureEdit05.Location = New System.Drawing.Point(7, 324)
        Me.PictureEdit05.Name = "PictureEdit05"
        Me.PictureEdit05.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit05.Size = New System.Drawing.Size(122, 69)
        Me.PictureEdit05.TabIndex = 564
        '
        'SpinEdit05
        '
        Me.SpinEdit05.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit05.Location = New System.Drawing.Point(135, 327)
        Me.SpinEdit05.Name = "SpinEdit05"
        Me.SpinEdit05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit05.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit05.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit05.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit05.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit05.Properties.Mask.BeepOnError = True
        Me.SpinEdit05.Properties.Mask.EditMask = "d"
        Me.SpinEdit05.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit05.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit05.Properties.ValidateOnEnterKey = True
        Me.SpinEdit05.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit05.TabIndex = 563
        '
        'PictureEdit06
        '
        Me.PictureEdit06.EditValue = ImageResources.GetDenominationImage06()
        Me.PictureEdit06.Enabled = False
        Me.PictureEdit06.Location = New System.Drawing.Point(7, 399)
        Me.PictureEdit06.Name = "PictureEdit06"
        Me.PictureEdit06.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit06.Size = New System.Drawing.Size(122, 69)
        Me.PictureEdit06.TabIndex = 566
        '
        'SpinEdit06
        '
        Me.SpinEdit06.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit06.Location = New System.Drawing.Point(135, 399)
        Me.SpinEdit06.Name = "SpinEdit06"
        Me.SpinEdit06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit06.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit06.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit06.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit06.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit06.Properties.Mask.BeepOnError = True
        Me.SpinEdit06.Properties.Mask.EditMask = "d"
        Me.SpinEdit06.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit06.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit06.Properties.ValidateOnEnterKey = True
        Me.SpinEdit06.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit06.TabIndex = 565
        '
        'PictureEdit07
        '
        Me.PictureEdit07.EditValue = ImageResources.GetDenominationImage07()
        Me.PictureEdit07.Enabled = False
        Me.PictureEdit07.Location = New System.Drawing.Point(7, 474)
        Me.PictureEdit07.Name = "PictureEdit07"
        Me.PictureEdit07.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit07.Size = New System.Drawing.Size(122, 69)
        Me.PictureEdit07.TabIndex = 568
        '
        'SpinEdit07
        '
        Me.SpinEdit07.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit07.Location = New System.Drawing.Point(135, 475)
        Me.SpinEdit07.Name = "SpinEdit07"
        Me.SpinEdit07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit07.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit07.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit07.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit07.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit07.Properties.Mask.BeepOnError = True
        Me.SpinEdit07.Properties.Mask.EditMask = "d"
        Me.SpinEdit07.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit07.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit07.Properties.ValidateOnEnterKey = True
        Me.SpinEdit07.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit07.TabIndex = 567
        '
        'Button01
        '
        Me.Button01.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button01.Appearance.Options.UseFont = True
        Me.Button01.Image = ImageResources.GetBitmap573()
        Me.Button01.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button01.Location = New System.Drawing.Point(135, 61)
        Me.Button01.Name = "Button01"
        Me.Button01.Size = New System.Drawing.Size(46, 32)
        Me.Button01.TabIndex = 569
        Me.Button01.TabStop = False
        '
        'Button02
        '
        Me.Button02.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button02.Appearance.Options.UseFont = True
        Me.Button02.Image = ImageResources.GetBitmap623()
        Me.Button02.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button02.Location = New System.Drawing.Point(187, 61)
        Me.Button02.Name = "Button02"
        Me.Button02.Size = New System.Drawing.Size(46, 32)
        Me.Button02.TabIndex = 570
        Me.Button02.TabStop = False
        '
        'Button03
        '
        Me.Button03.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button03.Appearance.Options.UseFont = True
        Me.Button03.Image = ImageResources.GetBitmap623()
        Me.Button03.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button03.Location = New System.Drawing.Point(187, 136)
        Me.Button03.Name = "Button03"
        Me.Button03.Size = New System.Drawing.Size(46, 32)
        Me.Button03.TabIndex = 572
        Me.Button03.TabStop = False
        '
        'Button04
        '
        Me.Button04.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button04.Appearance.Options.UseFont = True
        Me.Button04.Image = ImageResources.GetBitmap573()
        Me.Button04.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button04.Location = New System.Drawing.Point(135, 136)
        Me.Button04.Name = "Button04"
        Me.Button04.Size = New System.Drawing.Size(46, 32)
        Me.Button04.TabIndex = 571
        Me.Button04.TabStop = False
        '
        'Button05
        '
        Me.Button05.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button05.Appearance.Options.UseFont = True
        Me.Button05.Image = ImageResources.GetBitmap623()
        Me.Button05.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button05.Location = New System.Drawing.Point(187, 211)
        Me.Button05.Name = "Button05"
        Me.Button05.Size = New System.Drawing.Size(46, 32)
        Me.Button05.TabIndex = 574
        Me.Button05.TabStop = False
        '
        'Button06
        '
        Me.Button06.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button06.Appearance.Options.UseFont = True
        Me.Button06.Image = ImageResources.GetBitmap573()
        Me.Button06.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button06.Location = New System.Drawing.Point(135, 211)
        Me.Button06.Name = "Button06"
        Me.Button06.Size = New System.Drawing.Size(46, 32)
        Me.Button06.TabIndex = 573
        Me.Button06.TabStop = False
        '
        'Button07
        '
        Me.Button07.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button07.Appearance.Options.UseFont = True
        Me.Button07.Image = ImageResources.GetBitmap623()
        Me.Button07.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button07.Location = New System.Drawing.Point(187, 286)
        Me.Button07.Name = "Button07"
        Me.Button07.Size = New System.Drawing.Size(46, 32)
        Me.Button07.TabIndex = 576
        Me.Button07.TabStop = False
        '
        'Button08
        '
        Me.Button08.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button08.Appearance.Options.UseFont = True
        Me.Button08.Image = ImageResources.GetBitmap573()
        Me.Button08.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button08.Location = New System.Drawing.Point(135, 286)
        Me.Button08.Name = "Button08"
        Me.Button08.Size = New System.Drawing.Size(46, 32)
        Me.Button08.TabIndex = 575
        Me.Button08.TabStop = False
        '
        'Button09
        '
        Me.Button09.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button09.Appearance.Options.UseFont = True
        Me.Button09.Image = ImageResources.GetBitmap623()
        Me.Button09.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button09.Location = New System.Drawing.Point(187, 361)
        Me.Button09.Name = "Button09"
        Me.Button09.Size = New System.Drawing.Size(46, 32)
        Me.Button09.TabIndex = 578
        Me.Button09.TabStop = False
        '
        'Button10
        '
        Me.Button10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button10.Appearance.Options.UseFont = True
        Me.Button10.Image = ImageResources.GetBitmap573()
        Me.Button10.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button10.Location = New System.Drawing.Point(135, 361)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(46, 32)
        Me.Button10.TabIndex = 577
        Me.Button10.TabStop = False
        '
        'Button11
        '
        Me.Button11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button11.Appearance.Options.UseFont = True
        Me.Button11.Image = ImageResources.GetBitmap623()
        Me.Button11.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button11.Location = New System.Drawing.Point(187, 435)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(46, 32)
        Me.Button11.TabIndex = 580
        Me.Button11.TabStop = False
        '
        'Button12
        '
        Me.Button12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button12.Appearance.Options.UseFont = True
        Me.Button12.Image = ImageResources.GetBitmap573()
        Me.Button12.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button12.Location = New System.Drawing.Point(135, 435)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(46, 32)
        Me.Button12.TabIndex = 579
        Me.Button12.TabStop = False
        '
        'Button13
        '
        Me.Button13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button13.Appearance.Options.UseFont = True
        Me.Button13.Image = ImageResources.GetBitmap623()
        Me.Button13.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button13.Location = New System.Drawing.Point(187, 511)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(46, 32)
        Me.Button13.TabIndex = 582
        Me.Button13.TabStop = False
        '
        'Button14
        '
        Me.Button14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button14.Appearance.Options.UseFont = True
        Me.Button14.Image = ImageResources.GetBitmap573()
        Me.Button14.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button14.Location = New System.Drawing.Point(135, 511)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(46, 32)
        Me.Button14.TabIndex = 581
        Me.Button14.TabStop = False
        '
        'Button15
        '
        Me.Button15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button15.Appearance.Options.UseFont = True
        Me.Button15.Image = ImageResources.GetBitmap623()
        Me.Button15.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button15.Location = New System.Drawing.Point(384, 61)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(46, 32)
        Me.Button15.TabIndex = 586
        Me.Button15.TabStop = False
        '
        'Button16
        '
        Me.Button16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button16.Appearance.Options.UseFont = True
        Me.Button16.Image = ImageResources.GetBitmap573()
        Me.Button16.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button16.Location = New System.Drawing.Point(332, 61)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(46, 32)
        Me.Button16.TabIndex = 585
        Me.Button16.TabStop = False
        '
        'PictureEdit08
        '
        Me.PictureEdit08.EditValue = ImageResources.GetDenominationImage08()
        Me.PictureEdit08.Enabled = False
        Me.PictureEdit08.Location = New System.Drawing.Point(252, 25)
        Me.PictureEdit08.Name = "PictureEdit08"
        Me.PictureEdit08.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit08.Size = New System.Drawing.Size(74, 69)
        Me.PictureEdit08.TabIndex = 584
        '
        'SpinEdit08
        '
        Me.SpinEdit08.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit08.Location = New System.Drawing.Point(332, 25)
        Me.SpinEdit08.Name = "SpinEdit08"
        Me.SpinEdit08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit08.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit08.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit08.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit08.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit08.Properties.Mask.BeepOnError = True
        Me.SpinEdit08.Properties.Mask.EditMask = "d"
        Me.SpinEdit08.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit08.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit08.Properties.ValidateOnEnterKey = True
        Me.SpinEdit08.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit08.TabIndex = 583
        '
        'Button17
        '
        Me.Button17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button17.Appearance.Options.UseFont = True
        Me.Button17.Image = ImageResources.GetBitmap623()
        Me.Button17.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button17.Location = New System.Drawing.Point(384, 136)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(46, 32)
        Me.Button17.TabIndex = 590
        Me.Button17.TabStop = False
        '
        'Button18
        '
        Me.Button18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button18.Appearance.Options.UseFont = True
        Me.Button18.Image = ImageResources.GetBitmap573()
        Me.Button18.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button18.Location = New System.Drawing.Point(332, 136)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(46, 32)
        Me.Button18.TabIndex = 589
        Me.Button18.TabStop = False
        '
        'PictureEdit09
        '
        Me.PictureEdit09.EditValue = ImageResources.GetDenominationImage09()
        Me.PictureEdit09.Enabled = False
        Me.PictureEdit09.Location = New System.Drawing.Point(252, 100)
        Me.PictureEdit09.Name = "PictureEdit09"
        Me.PictureEdit09.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit09.Size = New System.Drawing.Size(74, 69)
        Me.PictureEdit09.TabIndex = 588
        '
        'SpinEdit09
        '
        Me.SpinEdit09.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit09.Location = New System.Drawing.Point(332, 100)
        Me.SpinEdit09.Name = "SpinEdit09"
        Me.SpinEdit09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit09.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit09.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit09.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit09.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit09.Properties.Mask.BeepOnError = True
        Me.SpinEdit09.Properties.Mask.EditMask = "d"
        Me.SpinEdit09.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit09.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit09.Properties.ValidateOnEnterKey = True
        Me.SpinEdit09.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit09.TabIndex = 587
        '
        'Button19
        '
        Me.Button19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button19.Appearance.Options.UseFont = True
        Me.Button19.Image = ImageResources.GetBitmap623()
        Me.Button19.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button19.Location = New System.Drawing.Point(384, 211)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(46, 32)
        Me.Button19.TabIndex = 594
        Me.Button19.TabStop = False
        '
        'Button20
        '
        Me.Button20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button20.Appearance.Options.UseFont = True
        Me.Button20.Image = ImageResources.GetBitmap573()
        Me.Button20.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button20.Location = New System.Drawing.Point(332, 211)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(46, 32)
        Me.Button20.TabIndex = 593
        Me.Button20.TabStop = False
        '
        'PictureEdit10
        '
        Me.PictureEdit10.EditValue = ImageResources.GetDenominationImage10()
        Me.PictureEdit10.Enabled = False
        Me.PictureEdit10.Location = New System.Drawing.Point(252, 175)
        Me.PictureEdit10.Name = "PictureEdit10"
        Me.PictureEdit10.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit10.Size = New System.Drawing.Size(74, 69)
        Me.PictureEdit10.TabIndex = 592
        '
        'SpinEdit10
        '
        Me.SpinEdit10.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit10.Location = New System.Drawing.Point(332, 175)
        Me.SpinEdit10.Name = "SpinEdit10"
        Me.SpinEdit10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit10.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit10.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit10.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit10.Properties.Mask.BeepOnError = True
        Me.SpinEdit10.Properties.Mask.EditMask = "d"
        Me.SpinEdit10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit10.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit10.Properties.ValidateOnEnterKey = True
        Me.SpinEdit10.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit10.TabIndex = 591
        '
        'Button21
        '
        Me.Button21.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button21.Appearance.Options.UseFont = True
        Me.Button21.Image = ImageResources.GetBitmap623()
        Me.Button21.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button21.Location = New System.Drawing.Point(384, 286)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(46, 32)
        Me.Button21.TabIndex = 598
        Me.Button21.TabStop = False
        '
        'Button22
        '
        Me.Button22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button22.Appearance.Options.UseFont = True
        Me.Button22.Image = ImageResources.GetBitmap573()
        Me.Button22.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button22.Location = New System.Drawing.Point(332, 286)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(46, 32)
        Me.Button22.TabIndex = 597
        Me.Button22.TabStop = False
        '
        'PictureEdit11
        '
        Me.PictureEdit11.EditValue = ImageResources.GetDenominationImage11()
        Me.PictureEdit11.Enabled = False
        Me.PictureEdit11.Location = New System.Drawing.Point(252, 249)
        Me.PictureEdit11.Name = "PictureEdit11"
        Me.PictureEdit11.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit11.Size = New System.Drawing.Size(74, 69)
        Me.PictureEdit11.TabIndex = 596
        '
        'SpinEdit11
        '
        Me.SpinEdit11.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit11.Location = New System.Drawing.Point(332, 250)
        Me.SpinEdit11.Name = "SpinEdit11"
        Me.SpinEdit11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpinEdit11.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit11.Properties.Appearance.Options.UseTextOptions = True
        Me.SpinEdit11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SpinEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit11.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit11.Properties.Mask.BeepOnError = True
        Me.SpinEdit11.Properties.Mask.EditMask = "d"
        Me.SpinEdit11.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.SpinEdit11.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit11.Properties.ValidateOnEnterKey = True
        Me.SpinEdit11.Size = New System.Drawing.Size(98, 30)
        Me.SpinEdit11.TabIndex = 595
        '
        'Button23
        '
        Me.Button23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button23.Appearance.Options.UseFont = True
        Me.Button23.Image = ImageResources.GetBitmap623()
        Me.Button23.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button23.Location = New System.Drawing.Point(384, 361)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(46, 32)
        Me.Button23.TabIndex = 602
        Me.Button23.TabStop = False
        '
        'TenCentMinusButton
        '
        Me.TenCentMinusButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TenCentMinusButton.Appearance.Options.UseFont = True
        Me.TenCentMinusButton.Image = ImageResources.GetBitmap573()
        Me.TenCentMinusButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.TenCentMinusButton.Location = New System.Drawing.Point(332, 361)
        Me.TenCentMinusButton.Name = "TenCentMinusButton"
        Me.TenCentMinusButton.Size = New System.Drawing.Size(46, 32)
        Me.TenCentMinusButton.TabIndex = 601
        Me.TenCentMinusButton.TabStop = False
        '
        'TenCentPicture
        '
        Me.TenCentPicture.EditValue = ImageResources.GetDenominationImage12()
        Me.TenCentPicture.Enabled = False
        Me.TenCentPicture.Location = New System.Drawing.Point(252, 324)
        Me.TenCentPicture.Name = "TenCentPicture"
        Me.TenCentPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.TenCentPicture.Size = New System.Drawing.Size(74, 69)
        Me.TenCentPicture.TabIndex = 600
        '
        'TenCentSpin
        '
        Me.TenCentSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TenCentSpin.Location = New System.Drawing.Point(332, 327)
        Me.TenCentSpin.Name = "TenCentSpin"
        Me.TenCentSpin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TenCentSpin.Properties.Appearance.Options.UseFont = True
        Me.TenCentSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.TenCentSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TenCentSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TenCentSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.TenCentSpin.Properties.Mask.BeepOnError = True
        Me.TenCentSpin.Properties.Mask.EditMask = "d"
        Me.TenCentSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.TenCentSpin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TenCentSpin.Properties.ValidateOnEnterKey = True
        Me.TenCentSpin.Size = New System.Drawing.Size(98, 30)
        Me.TenCentSpin.TabIndex = 599
        '
        'SpareButtonOne
        '
        Me.SpareButtonOne.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SpareButtonOne.Appearance.Options.UseFont = True
        Me.SpareButtonOne.Image = ImageResources.GetBitmap623()
        Me.SpareButtonOne.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SpareButtonOne.Location = New System.Drawing.Point(384, 437)
        Me.SpareButtonOne.Name = "SpareButtonOne"
        Me.SpareButtonOne.Size = New System.Drawing.Size(46, 32)
        Me.SpareButtonOne.TabIndex = 606
        Me.SpareButtonOne.TabStop = False
        '
        'FiveCentMinusButton
        '
        Me.FiveCentMinusButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FiveCentMinusButton.Appearance.Options.UseFont = True
        Me.FiveCentMinusButton.Image = ImageResources.GetBitmap573()
        Me.FiveCentMinusButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FiveCentMinusButton.Location = New System.Drawing.Point(332, 437)
        Me.FiveCentMinusButton.Name = "FiveCentMinusButton"
        Me.FiveCentMinusButton.Size = New System.Drawing.Size(46, 32)
        Me.FiveCentMinusButton.TabIndex = 605
        Me.FiveCentMinusButton.TabStop = False
        '
        'FiveCentPicture
        '
        Me.FiveCentPicture.EditValue = ImageResources.GetDenominationImage13()
        Me.FiveCentPicture.Enabled = False
        Me.FiveCentPicture.Location = New System.Drawing.Point(252, 400)
        Me.FiveCentPicture.Name = "FiveCentPicture"
        Me.FiveCentPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.FiveCentPicture.Size = New System.Drawing.Size(74, 69)
        Me.FiveCentPicture.TabIndex = 604
        '
        'FiveCentSpin
        '
        Me.FiveCentSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.FiveCentSpin.Location = New System.Drawing.Point(332, 401)
        Me.FiveCentSpin.Name = "FiveCentSpin"
        Me.FiveCentSpin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FiveCentSpin.Properties.Appearance.Options.UseFont = True
        Me.FiveCentSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.FiveCentSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FiveCentSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FiveCentSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.FiveCentSpin.Properties.Mask.BeepOnError = True
        Me.FiveCentSpin.Properties.Mask.EditMask = "d"
        Me.FiveCentSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.FiveCentSpin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FiveCentSpin.Properties.ValidateOnEnterKey = True
        Me.FiveCentSpin.Size = New System.Drawing.Size(98, 30)
        Me.FiveCentSpin.TabIndex = 603
        '
        'SpareButtonTwo
        '
        Me.SpareButtonTwo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SpareButtonTwo.Appearance.Options.UseFont = True
        Me.SpareButtonTwo.Image = ImageResources.GetBitmap623()
        Me.SpareButtonTwo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SpareButtonTwo.Location = New System.Drawing.Point(384, 511)
        Me.SpareButtonTwo.Name = "SpareButtonTwo"
        Me.SpareButtonTwo.Size = New System.Drawing.Size(46, 32)
        Me.SpareButtonTwo.TabIndex = 610
        Me.SpareButtonTwo.TabStop = False
        '
        'TwoCentMinusButton
        '
        Me.TwoCentMinusButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TwoCentMinusButton.Appearance.Options.UseFont = True
        Me.TwoCentMinusButton.Image = ImageResources.GetBitmap573()
        Me.TwoCentMinusButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.TwoCentMinusButton.Location = New System.Drawing.Point(332, 511)
        Me.TwoCentMinusButton.Name = "TwoCentMinusButton"
        Me.TwoCentMinusButton.Size = New System.Drawing.Size(46, 32)
        Me.TwoCentMinusButton.TabIndex = 609
        Me.TwoCentMinusButton.TabStop = False
        '
        'TwoCentPicture
        '
        Me.TwoCentPicture.EditValue = ImageResources.GetDenominationImage14()
        Me.TwoCentPicture.Enabled = False
        Me.TwoCentPicture.Location = New System.Drawing.Point(252, 474)
        Me.TwoCentPicture.Name = "TwoCentPicture"
        Me.TwoCentPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.TwoCentPicture.Size = New System.Drawing.Size(74, 69)
        Me.TwoCentPicture.TabIndex = 608
        '
        'TwoCentSpin
        '
        Me.TwoCentSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TwoCentSpin.Location = New System.Drawing.Point(332, 475)
        Me.TwoCentSpin.Name = "TwoCentSpin"
        Me.TwoCentSpin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwoCentSpin.Properties.Appearance.Options.UseFont = True
        Me.TwoCentSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.TwoCentSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TwoCentSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TwoCentSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.TwoCentSpin.Properties.Mask.BeepOnError = True
        Me.TwoCentSpin.Properties.Mask.EditMask = "d"
        Me.TwoCentSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.TwoCentSpin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TwoCentSpin.Properties.ValidateOnEnterKey = True
        Me.TwoCentSpin.Size = New System.Drawing.Size(98, 30)
        Me.TwoCentSpin.TabIndex = 607
        '
        'SpareButtonThree
        '
        Me.SpareButtonThree.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SpareButtonThree.Appearance.Options.UseFont = True
        Me.SpareButtonThree.Image = ImageResources.GetBitmap623()
        Me.SpareButtonThree.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SpareButtonThree.Location = New System.Drawing.Point(384, 586)
        Me.SpareButtonThree.Name = "SpareButtonThree"
        Me.SpareButtonThree.Size = New System.Drawing.Size(46, 32)
        Me.SpareButtonThree.TabIndex = 614
        Me.SpareButtonThree.TabStop = False
        '
        'OneCentMinusButton
        '
        Me.OneCentMinusButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OneCentMinusButton.Appearance.Options.UseFont = True
        Me.OneCentMinusButton.Image = ImageResources.GetBitmap573()
        Me.OneCentMinusButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OneCentMinusButton.Location = New System.Drawing.Point(332, 586)
        Me.OneCentMinusButton.Name = "OneCentMinusButton"
        Me.OneCentMinusButton.Size = New System.Drawing.Size(46, 32)
        Me.OneCentMinusButton.TabIndex = 613
        Me.OneCentMinusButton.TabStop = False
        '
        'OneCentPicture
        '
        Me.OneCentPicture.EditValue = ImageResources.GetDenominationImage15()
        Me.OneCentPicture.Enabled = False
        Me.OneCentPicture.Location = New System.Drawing.Point(252, 549)
        Me.OneCentPicture.Name = "OneCentPicture"
        Me.OneCentPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.OneCentPicture.Size = New System.Drawing.Size(74, 69)
        Me.OneCentPicture.TabIndex = 612
        '
        'OneCentSpin
        '
        Me.OneCentSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.OneCentSpin.Location = New System.Drawing.Point(332, 550)
        Me.OneCentSpin.Name = "OneCentSpin"
        Me.OneCentSpin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OneCentSpin.Properties.Appearance.Options.UseFont = True
        Me.OneCentSpin.Properties.Appearance.Options.UseTextOptions = True
        Me.OneCentSpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OneCentSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OneCentSpin.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.OneCentSpin.Properties.Mask.BeepOnError = True
        Me.OneCentSpin.Properties.Mask.EditMask = "d"
        Me.OneCentSpin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.OneCentSpin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OneCentSpin.Properties.ValidateOnEnterKey = True
        Me.OneCentSpin.Size = New System.Drawing.Size(98, 30)
        Me.OneCentSpin.TabIndex = 611
        '
        'TotalTextBox
        '
        Me.TotalTextBox.EditValue = "0"
        Me.TotalTextBox.Location = New System.Drawing.Point(5, 128)
        Me.TotalTextBox.Name = "TotalTextBox"
        Me.TotalTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalTextBox.Properties.Appearance.Options.UseFont = True
        Me.TotalTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalTextBox.Properties.Mask.BeepOnError = True
        Me.TotalTextBox.Properties.Mask.EditMask = "d"
        Me.TotalTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalTextBox.Size = New System.Drawing.Size(224, 40)
        Me.TotalTextBox.TabIndex = 615
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(69, 93)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(102, 23)
        Me.TotalLabel.TabIndex = 616
        Me.TotalLabel.Text = "Röle Kartı No"
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = ImageResources.BitmapResource005()
        Me.CloseButton.Location = New System.Drawing.Point(6, 241)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(223, 57)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "Kaydet"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.GetBitmap1143()
        Me.SaveButton.Location = New System.Drawing.Point(5, 178)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(224, 57)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Text = "Diğer Ayarlar"
        '
        'CoinsGroup
        '
        Me.CoinsGroup.Controls.Add(Me.PictureEdit01)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit01)
        Me.CoinsGroup.Controls.Add(Me.OneCentSpin)
        Me.CoinsGroup.Controls.Add(Me.TwoCentSpin)
        Me.CoinsGroup.Controls.Add(Me.FiveCentSpin)
        Me.CoinsGroup.Controls.Add(Me.TenCentSpin)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit11)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit10)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit09)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit08)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit02)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit03)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit04)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit02)
        Me.CoinsGroup.Controls.Add(Me.SpareButtonThree)
        Me.CoinsGroup.Controls.Add(Me.OneCentMinusButton)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit03)
        Me.CoinsGroup.Controls.Add(Me.OneCentPicture)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit04)
        Me.CoinsGroup.Controls.Add(Me.SpareButtonTwo)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit05)
        Me.CoinsGroup.Controls.Add(Me.TwoCentMinusButton)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit05)
        Me.CoinsGroup.Controls.Add(Me.TwoCentPicture)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit06)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit06)
        Me.CoinsGroup.Controls.Add(Me.SpareButtonOne)
        Me.CoinsGroup.Controls.Add(Me.SpinEdit07)
        Me.CoinsGroup.Controls.Add(Me.FiveCentMinusButton)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit07)
        Me.CoinsGroup.Controls.Add(Me.FiveCentPicture)
        Me.CoinsGroup.Controls.Add(Me.Button01)
        Me.CoinsGroup.Controls.Add(Me.Button02)
        Me.CoinsGroup.Controls.Add(Me.Button23)
        Me.CoinsGroup.Controls.Add(Me.Button04)
        Me.CoinsGroup.Controls.Add(Me.TenCentMinusButton)
        Me.CoinsGroup.Controls.Add(Me.Button03)
        Me.CoinsGroup.Controls.Add(Me.TenCentPicture)
        Me.CoinsGroup.Controls.Add(Me.Button06)
        Me.CoinsGroup.Controls.Add(Me.Button05)
        Me.CoinsGroup.Controls.Add(Me.Button21)
        Me.CoinsGroup.Controls.Add(Me.Button08)
        Me.CoinsGroup.Controls.Add(Me.Button22)
        Me.CoinsGroup.Controls.Add(Me.Button07)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit11)
        Me.CoinsGroup.Controls.Add(Me.Button10)
        Me.CoinsGroup.Controls.Add(Me.Button09)
        Me.CoinsGroup.Controls.Add(Me.Button19)
        Me.CoinsGroup.Controls.Add(Me.Button12)
        Me.CoinsGroup.Controls.Add(Me.Button20)
        Me.CoinsGroup.Controls.Add(Me.Button11)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit10)
        Me.CoinsGroup.Controls.Add(Me.Button14)
        Me.CoinsGroup.Controls.Add(Me.Button13)
        Me.CoinsGroup.Controls.Add(Me.Button17)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit08)
        Me.CoinsGroup.Controls.Add(Me.Button18)
        Me.CoinsGroup.Controls.Add(Me.PictureEdit09)
        Me.CoinsGroup.Controls.Add(Me.Button16)
        Me.CoinsGroup.Controls.Add(Me.Button15)
        Me.CoinsGroup.Location = New System.Drawing.Point(242, 3)
        Me.CoinsGroup.Name = "CoinsGroup"
        Me.CoinsGroup.Size = New System.Drawing.Size(437, 626)
        Me.CoinsGroup.TabIndex = 618
        Me.CoinsGroup.Text = "Dahili Röle Kartı"
        '
        'ResultGroup
        '
        Me.ResultGroup.Controls.Add(Me.SpareButtonFour)
        Me.ResultGroup.Controls.Add(Me.CloseButton)
        Me.ResultGroup.Controls.Add(Me.TotalTextBox)
        Me.ResultGroup.Controls.Add(Me.SaveButton)
        Me.ResultGroup.Controls.Add(Me.TotalLabel)
        Me.ResultGroup.Location = New System.Drawing.Point(2, 3)
        Me.ResultGroup.Name = "ResultGroup"
        Me.ResultGroup.Size = New System.Drawing.Size(234, 305)
        Me.ResultGroup.TabIndex = 619
        '
        'SpareButtonFour
        '
        Me.SpareButtonFour.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpareButtonFour.Appearance.Options.UseFont = True
        Me.SpareButtonFour.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SpareButtonFour.Image = ImageResources.GetBitmap1154()
        Me.SpareButtonFour.Location = New System.Drawing.Point(6, 25)
        Me.SpareButtonFour.Name = "SpareButtonFour"
        Me.SpareButtonFour.Size = New System.Drawing.Size(223, 57)
        Me.SpareButtonFour.TabIndex = 617
        Me.SpareButtonFour.Text = "Güvenlik"
        '
        'CoinCounterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 631)
        Me.Controls.Add(Me.ResultGroup)
        Me.Controls.Add(Me.CoinsGroup)
        Me.Name = "CoinCounterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dahili Röle Kartı"
        CType(Me.SpinEdit01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TenCentPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TenCentSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiveCentPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiveCentSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwoCentPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwoCentSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OneCentPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OneCentSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoinsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CoinsGroup.ResumeLayout(False)
        CType(Me.ResultGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultGroup.ResumeLayout(False)
        Me.ResultGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
