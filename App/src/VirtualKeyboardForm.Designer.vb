<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VirtualKeyboardForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VirtualKeyboardForm))
        Me.DisplayBox = New DevExpress.XtraEditors.TextEdit()
        Me.KeyQ = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyW = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyE = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyR = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyT = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyY = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyU = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyI = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyO = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyP = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyL = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyK = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyJ = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyH = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyG = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyF = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyD = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyS = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyA = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyZ = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyX = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyC = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyV = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyB = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyN = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyM = New DevExpress.XtraEditors.SimpleButton()
        Me.confirmKey = New DevExpress.XtraEditors.SimpleButton()
        Me.spareKeyOne = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyOne = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyTwo = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyThree = New DevExpress.XtraEditors.SimpleButton()
        Me.spareKeyTwo = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyFour = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyFive = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeySix = New DevExpress.XtraEditors.SimpleButton()
        Me.spareKeyThree = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeySeven = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyEight = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyNine = New DevExpress.XtraEditors.SimpleButton()
        Me.shiftKey = New DevExpress.XtraEditors.SimpleButton()
        Me.backspaceKey = New DevExpress.XtraEditors.SimpleButton()
        Me.insertSpaceKey = New DevExpress.XtraEditors.SimpleButton()
        Me.spareKeyFour = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyTen = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolKeyEleven = New DevExpress.XtraEditors.SimpleButton()
        Me.latinToggleKey = New DevExpress.XtraEditors.SimpleButton()
        Me.clearKey = New DevExpress.XtraEditors.SimpleButton()
        Me.symbolToggleKey = New DevExpress.XtraEditors.SimpleButton()
        Me.cancelKey = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DisplayBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DisplayBox
        '
        Me.DisplayBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisplayBox.Location = New System.Drawing.Point(3, 3)
        Me.DisplayBox.Name = "DisplayBox"
        Me.DisplayBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DisplayBox.Properties.Appearance.Options.UseFont = True
        Me.DisplayBox.Properties.Appearance.Options.UseTextOptions = True
        Me.DisplayBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DisplayBox.Properties.Mask.BeepOnError = True
        Me.DisplayBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DisplayBox.Size = New System.Drawing.Size(897, 30)
        Me.DisplayBox.TabIndex = 93
        Me.DisplayBox.TabStop = False
        '
        'KeyQ
        '
        Me.KeyQ.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyQ.Appearance.Options.UseFont = True
        Me.KeyQ.Location = New System.Drawing.Point(3, 39)
        Me.KeyQ.Name = "KeyQ"
        Me.KeyQ.Size = New System.Drawing.Size(60, 54)
        Me.KeyQ.TabIndex = 3
        Me.KeyQ.Text = "¨"
        '
        'KeyW
        '
        Me.KeyW.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyW.Appearance.Options.UseFont = True
        Me.KeyW.Location = New System.Drawing.Point(63, 39)
        Me.KeyW.Name = "KeyW"
        Me.KeyW.Size = New System.Drawing.Size(60, 54)
        Me.KeyW.TabIndex = 4
        Me.KeyW.Text = ";"
        '
        'KeyE
        '
        Me.KeyE.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyE.Appearance.Options.UseFont = True
        Me.KeyE.Location = New System.Drawing.Point(123, 39)
        Me.KeyE.Name = "KeyE"
        Me.KeyE.Size = New System.Drawing.Size(60, 54)
        Me.KeyE.TabIndex = 5
        Me.KeyE.Text = ";"
        '
        'KeyR
        '
        Me.KeyR.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyR.Appearance.Options.UseFont = True
        Me.KeyR.Location = New System.Drawing.Point(183, 39)
        Me.KeyR.Name = "KeyR"
        Me.KeyR.Size = New System.Drawing.Size(60, 54)
        Me.KeyR.TabIndex = 6
        Me.KeyR.Text = ";"
        '
        'KeyT
        '
        Me.KeyT.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyT.Appearance.Options.UseFont = True
        Me.KeyT.Location = New System.Drawing.Point(243, 39)
        Me.KeyT.Name = "KeyT"
        Me.KeyT.Size = New System.Drawing.Size(60, 54)
        Me.KeyT.TabIndex = 7
        Me.KeyT.Text = ";"
        '
        'KeyY
        '
        Me.KeyY.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyY.Appearance.Options.UseFont = True
        Me.KeyY.Location = New System.Drawing.Point(303, 39)
        Me.KeyY.Name = "KeyY"
        Me.KeyY.Size = New System.Drawing.Size(60, 54)
        Me.KeyY.TabIndex = 8
        Me.KeyY.Text = ";"
        '
        'KeyU
        '
        Me.KeyU.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyU.Appearance.Options.UseFont = True
        Me.KeyU.Location = New System.Drawing.Point(363, 39)
        Me.KeyU.Name = "KeyU"
        Me.KeyU.Size = New System.Drawing.Size(60, 54)
        Me.KeyU.TabIndex = 9
        Me.KeyU.Text = ";"
        '
        'KeyI
        '
        Me.KeyI.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyI.Appearance.Options.UseFont = True
        Me.KeyI.Location = New System.Drawing.Point(423, 39)
        Me.KeyI.Name = "KeyI"
        Me.KeyI.Size = New System.Drawing.Size(60, 54)
        Me.KeyI.TabIndex = 10
        Me.KeyI.Text = ";"
        '
        'KeyO
        '
        Me.KeyO.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyO.Appearance.Options.UseFont = True
        Me.KeyO.Location = New System.Drawing.Point(483, 39)
        Me.KeyO.Name = "KeyO"
        Me.KeyO.Size = New System.Drawing.Size(60, 54)
        Me.KeyO.TabIndex = 11
        Me.KeyO.Text = ";"
        '
        'KeyP
        '
        Me.KeyP.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyP.Appearance.Options.UseFont = True
        Me.KeyP.Location = New System.Drawing.Point(543, 39)
        Me.KeyP.Name = "KeyP"
        Me.KeyP.Size = New System.Drawing.Size(60, 54)
        Me.KeyP.TabIndex = 12
        Me.KeyP.Text = ";"
        '
        'KeyL
        '
        Me.KeyL.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyL.Appearance.Options.UseFont = True
        Me.KeyL.Location = New System.Drawing.Point(483, 99)
        Me.KeyL.Name = "KeyL"
        Me.KeyL.Size = New System.Drawing.Size(60, 54)
        Me.KeyL.TabIndex = 21
        Me.KeyL.Text = ";"
        '
        'KeyK
        '
        Me.KeyK.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyK.Appearance.Options.UseFont = True
        Me.KeyK.Location = New System.Drawing.Point(423, 99)
        Me.KeyK.Name = "KeyK"
        Me.KeyK.Size = New System.Drawing.Size(60, 54)
        Me.KeyK.TabIndex = 20
        Me.KeyK.Text = ";"
        '
        'KeyJ
        '
        Me.KeyJ.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyJ.Appearance.Options.UseFont = True
        Me.KeyJ.Location = New System.Drawing.Point(363, 99)
        Me.KeyJ.Name = "KeyJ"
        Me.KeyJ.Size = New System.Drawing.Size(60, 54)
        Me.KeyJ.TabIndex = 19
        Me.KeyJ.Text = ";"
        '
        'KeyH
        '
        Me.KeyH.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyH.Appearance.Options.UseFont = True
        Me.KeyH.Location = New System.Drawing.Point(303, 99)
        Me.KeyH.Name = "KeyH"
        Me.KeyH.Size = New System.Drawing.Size(60, 54)
        Me.KeyH.TabIndex = 18
        Me.KeyH.Text = ";"
        '
        'KeyG
        '
        Me.KeyG.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyG.Appearance.Options.UseFont = True
        Me.KeyG.Location = New System.Drawing.Point(243, 99)
        Me.KeyG.Name = "KeyG"
        Me.KeyG.Size = New System.Drawing.Size(60, 54)
        Me.KeyG.TabIndex = 17
        Me.KeyG.Text = ";"
        '
        'KeyF
        '
        Me.KeyF.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyF.Appearance.Options.UseFont = True
        Me.KeyF.Location = New System.Drawing.Point(183, 99)
        Me.KeyF.Name = "KeyF"
        Me.KeyF.Size = New System.Drawing.Size(60, 54)
        Me.KeyF.TabIndex = 16
        Me.KeyF.Text = ";"
        '
        'KeyD
        '
        Me.KeyD.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyD.Appearance.Options.UseFont = True
        Me.KeyD.Location = New System.Drawing.Point(123, 99)
        Me.KeyD.Name = "KeyD"
        Me.KeyD.Size = New System.Drawing.Size(60, 54)
        Me.KeyD.TabIndex = 15
        Me.KeyD.Text = ";"
        '
        'KeyS
        '
        Me.KeyS.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyS.Appearance.Options.UseFont = True
        Me.KeyS.Location = New System.Drawing.Point(63, 99)
        Me.KeyS.Name = "KeyS"
        Me.KeyS.Size = New System.Drawing.Size(60, 54)
        Me.KeyS.TabIndex = 14
        Me.KeyS.Text = ";"
        '
        'KeyA
        '
        Me.KeyA.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyA.Appearance.Options.UseFont = True
        Me.KeyA.Location = New System.Drawing.Point(3, 99)
        Me.KeyA.Name = "KeyA"
        Me.KeyA.Size = New System.Drawing.Size(60, 54)
        Me.KeyA.TabIndex = 13
        Me.KeyA.Text = ";"
        '
        'KeyZ
        '
        Me.KeyZ.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyZ.Appearance.Options.UseFont = True
        Me.KeyZ.Location = New System.Drawing.Point(363, 159)
        Me.KeyZ.Name = "KeyZ"
        Me.KeyZ.Size = New System.Drawing.Size(60, 54)
        Me.KeyZ.TabIndex = 28
        Me.KeyZ.Text = ";"
        '
        'KeyX
        '
        Me.KeyX.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyX.Appearance.Options.UseFont = True
        Me.KeyX.Location = New System.Drawing.Point(303, 159)
        Me.KeyX.Name = "KeyX"
        Me.KeyX.Size = New System.Drawing.Size(60, 54)
        Me.KeyX.TabIndex = 27
        Me.KeyX.Text = ";"
        '
        'KeyC
        '
        Me.KeyC.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyC.Appearance.Options.UseFont = True
        Me.KeyC.Location = New System.Drawing.Point(243, 159)
        Me.KeyC.Name = "KeyC"
        Me.KeyC.Size = New System.Drawing.Size(60, 54)
        Me.KeyC.TabIndex = 26
        Me.KeyC.Text = ";"
        '
        'KeyV
        '
        Me.KeyV.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyV.Appearance.Options.UseFont = True
        Me.KeyV.Location = New System.Drawing.Point(183, 159)
        Me.KeyV.Name = "KeyV"
        Me.KeyV.Size = New System.Drawing.Size(60, 54)
        Me.KeyV.TabIndex = 25
        Me.KeyV.Text = ";"
        '
        'KeyB
        '
        Me.KeyB.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyB.Appearance.Options.UseFont = True
        Me.KeyB.Location = New System.Drawing.Point(123, 159)
        Me.KeyB.Name = "KeyB"
        Me.KeyB.Size = New System.Drawing.Size(60, 54)
        Me.KeyB.TabIndex = 24
        Me.KeyB.Text = ";"
        '
        'KeyN
        '
        Me.KeyN.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyN.Appearance.Options.UseFont = True
        Me.KeyN.Location = New System.Drawing.Point(63, 159)
        Me.KeyN.Name = "KeyN"
        Me.KeyN.Size = New System.Drawing.Size(60, 54)
        Me.KeyN.TabIndex = 23
        Me.KeyN.Text = ";"
        '
        'KeyM
        '
        Me.KeyM.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyM.Appearance.Options.UseFont = True
        Me.KeyM.Location = New System.Drawing.Point(3, 159)
        Me.KeyM.Name = "KeyM"
        Me.KeyM.Size = New System.Drawing.Size(60, 54)
        Me.KeyM.TabIndex = 22
        Me.KeyM.Text = ";"
        '
        'confirmKey
        '
        Me.confirmKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.confirmKey.Appearance.Options.UseFont = True
        Me.confirmKey.Location = New System.Drawing.Point(546, 99)
        Me.confirmKey.Name = "confirmKey"
        Me.confirmKey.Size = New System.Drawing.Size(110, 114)
        Me.confirmKey.TabIndex = 30
        Me.confirmKey.Text = "Delete"
        '
        'spareKeyOne
        '
        Me.spareKeyOne.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.spareKeyOne.Appearance.Options.UseFont = True
        Me.spareKeyOne.Location = New System.Drawing.Point(840, 159)
        Me.spareKeyOne.Name = "spareKeyOne"
        Me.spareKeyOne.Size = New System.Drawing.Size(60, 54)
        Me.spareKeyOne.TabIndex = 42
        Me.spareKeyOne.Text = ""
        '
        'symbolKeyOne
        '
        Me.symbolKeyOne.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyOne.Appearance.Options.UseFont = True
        Me.symbolKeyOne.Location = New System.Drawing.Point(780, 159)
        Me.symbolKeyOne.Name = "symbolKeyOne"
        Me.symbolKeyOne.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyOne.TabIndex = 41
        Me.symbolKeyOne.Text = ""
        '
        'symbolKeyTwo
        '
        Me.symbolKeyTwo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyTwo.Appearance.Options.UseFont = True
        Me.symbolKeyTwo.Location = New System.Drawing.Point(720, 159)
        Me.symbolKeyTwo.Name = "symbolKeyTwo"
        Me.symbolKeyTwo.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyTwo.TabIndex = 40
        Me.symbolKeyTwo.Text = ""
        '
        'symbolKeyThree
        '
        Me.symbolKeyThree.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyThree.Appearance.Options.UseFont = True
        Me.symbolKeyThree.Location = New System.Drawing.Point(660, 159)
        Me.symbolKeyThree.Name = "symbolKeyThree"
        Me.symbolKeyThree.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyThree.TabIndex = 39
        Me.symbolKeyThree.Text = ";"
        '
        'spareKeyTwo
        '
        Me.spareKeyTwo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.spareKeyTwo.Appearance.Options.UseFont = True
        Me.spareKeyTwo.Location = New System.Drawing.Point(840, 99)
        Me.spareKeyTwo.Name = "spareKeyTwo"
        Me.spareKeyTwo.Size = New System.Drawing.Size(60, 54)
        Me.spareKeyTwo.TabIndex = 38
        Me.spareKeyTwo.Text = ""
        '
        'symbolKeyFour
        '
        Me.symbolKeyFour.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyFour.Appearance.Options.UseFont = True
        Me.symbolKeyFour.Location = New System.Drawing.Point(780, 99)
        Me.symbolKeyFour.Name = "symbolKeyFour"
        Me.symbolKeyFour.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyFour.TabIndex = 37
        Me.symbolKeyFour.Text = ""
        '
        'symbolKeyFive
        '
        Me.symbolKeyFive.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyFive.Appearance.Options.UseFont = True
        Me.symbolKeyFive.Location = New System.Drawing.Point(720, 99)
        Me.symbolKeyFive.Name = "symbolKeyFive"
        Me.symbolKeyFive.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyFive.TabIndex = 36
        Me.symbolKeyFive.Text = ""
        '
        'symbolKeySix
        '
        Me.symbolKeySix.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeySix.Appearance.Options.UseFont = True
        Me.symbolKeySix.Location = New System.Drawing.Point(660, 99)
        Me.symbolKeySix.Name = "symbolKeySix"
        Me.symbolKeySix.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeySix.TabIndex = 35
        Me.symbolKeySix.Text = ""
        '
        'spareKeyThree
        '
        Me.spareKeyThree.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.spareKeyThree.Appearance.Options.UseFont = True
        Me.spareKeyThree.Location = New System.Drawing.Point(840, 39)
        Me.spareKeyThree.Name = "spareKeyThree"
        Me.spareKeyThree.Size = New System.Drawing.Size(60, 54)
        Me.spareKeyThree.TabIndex = 34
        Me.spareKeyThree.Text = "_"
        '
        'symbolKeySeven
        '
        Me.symbolKeySeven.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeySeven.Appearance.Options.UseFont = True
        Me.symbolKeySeven.Location = New System.Drawing.Point(780, 39)
        Me.symbolKeySeven.Name = "symbolKeySeven"
        Me.symbolKeySeven.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeySeven.TabIndex = 33
        Me.symbolKeySeven.Text = "End"
        '
        'symbolKeyEight
        '
        Me.symbolKeyEight.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyEight.Appearance.Options.UseFont = True
        Me.symbolKeyEight.Location = New System.Drawing.Point(720, 39)
        Me.symbolKeyEight.Name = "symbolKeyEight"
        Me.symbolKeyEight.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyEight.TabIndex = 32
        Me.symbolKeyEight.Text = "Home"
        '
        'symbolKeyNine
        '
        Me.symbolKeyNine.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyNine.Appearance.Options.UseFont = True
        Me.symbolKeyNine.Location = New System.Drawing.Point(660, 39)
        Me.symbolKeyNine.Name = "symbolKeyNine"
        Me.symbolKeyNine.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyNine.TabIndex = 31
        Me.symbolKeyNine.Text = "&&"
        '
        'shiftKey
        '
        Me.shiftKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.shiftKey.Appearance.Options.UseFont = True
        Me.shiftKey.Location = New System.Drawing.Point(3, 219)
        Me.shiftKey.Name = "shiftKey"
        Me.shiftKey.Size = New System.Drawing.Size(120, 54)
        Me.shiftKey.TabIndex = 43
        Me.shiftKey.Text = "≡"
        '
        'backspaceKey
        '
        Me.backspaceKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.backspaceKey.Appearance.Options.UseFont = True
        Me.backspaceKey.Location = New System.Drawing.Point(123, 219)
        Me.backspaceKey.Name = "backspaceKey"
        Me.backspaceKey.Size = New System.Drawing.Size(120, 54)
        Me.backspaceKey.TabIndex = 44
        Me.backspaceKey.Text = "Space"
        '
        'insertSpaceKey
        '
        Me.insertSpaceKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.insertSpaceKey.Appearance.Options.UseFont = True
        Me.insertSpaceKey.Location = New System.Drawing.Point(243, 219)
        Me.insertSpaceKey.Name = "insertSpaceKey"
        Me.insertSpaceKey.Size = New System.Drawing.Size(180, 54)
        Me.insertSpaceKey.TabIndex = 45
        Me.insertSpaceKey.Text = "Insert free space"
        '
        'spareKeyFour
        '
        Me.spareKeyFour.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.spareKeyFour.Appearance.Options.UseFont = True
        Me.spareKeyFour.Location = New System.Drawing.Point(780, 219)
        Me.spareKeyFour.Name = "spareKeyFour"
        Me.spareKeyFour.Size = New System.Drawing.Size(60, 54)
        Me.spareKeyFour.TabIndex = 49
        Me.spareKeyFour.Text = "☛"
        '
        'symbolKeyTen
        '
        Me.symbolKeyTen.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyTen.Appearance.Options.UseFont = True
        Me.symbolKeyTen.Location = New System.Drawing.Point(720, 219)
        Me.symbolKeyTen.Name = "symbolKeyTen"
        Me.symbolKeyTen.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyTen.TabIndex = 48
        Me.symbolKeyTen.Text = "Clear"
        '
        'symbolKeyEleven
        '
        Me.symbolKeyEleven.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolKeyEleven.Appearance.Options.UseFont = True
        Me.symbolKeyEleven.Location = New System.Drawing.Point(660, 219)
        Me.symbolKeyEleven.Name = "symbolKeyEleven"
        Me.symbolKeyEleven.Size = New System.Drawing.Size(60, 54)
        Me.symbolKeyEleven.TabIndex = 47
        Me.symbolKeyEleven.Text = "☒"
        '
        'latinToggleKey
        '
        Me.latinToggleKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.latinToggleKey.Appearance.Options.UseFont = True
        Me.latinToggleKey.Location = New System.Drawing.Point(423, 159)
        Me.latinToggleKey.Name = "latinToggleKey"
        Me.latinToggleKey.Size = New System.Drawing.Size(120, 54)
        Me.latinToggleKey.TabIndex = 50
        Me.latinToggleKey.Text = "This"
        '
        'clearKey
        '
        Me.clearKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.clearKey.Appearance.Options.UseFont = True
        Me.clearKey.Location = New System.Drawing.Point(423, 219)
        Me.clearKey.Name = "clearKey"
        Me.clearKey.Size = New System.Drawing.Size(120, 54)
        Me.clearKey.TabIndex = 51
        Me.clearKey.Text = "DB9"
        '
        'symbolToggleKey
        '
        Me.symbolToggleKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.symbolToggleKey.Appearance.Options.UseFont = True
        Me.symbolToggleKey.Location = New System.Drawing.Point(546, 219)
        Me.symbolToggleKey.Name = "symbolToggleKey"
        Me.symbolToggleKey.Size = New System.Drawing.Size(110, 54)
        Me.symbolToggleKey.TabIndex = 52
        Me.symbolToggleKey.Text = "Same"
        '
        'cancelKey
        '
        Me.cancelKey.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.cancelKey.Appearance.Options.UseFont = True
        Me.cancelKey.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelKey.Location = New System.Drawing.Point(609, 49)
        Me.cancelKey.Name = "cancelKey"
        Me.cancelKey.Size = New System.Drawing.Size(33, 34)
        Me.cancelKey.TabIndex = 53
        Me.cancelKey.Text = "..."
        Me.cancelKey.Visible = False
        '
        'VirtualKeyboardForm
        '
        Me.AcceptButton = Me.confirmKey
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(905, 276)
        Me.Controls.Add(Me.DisplayBox)
        Me.Controls.Add(Me.cancelKey)
        Me.Controls.Add(Me.symbolToggleKey)
        Me.Controls.Add(Me.clearKey)
        Me.Controls.Add(Me.latinToggleKey)
        Me.Controls.Add(Me.spareKeyFour)
        Me.Controls.Add(Me.symbolKeyTen)
        Me.Controls.Add(Me.symbolKeyEleven)
        Me.Controls.Add(Me.insertSpaceKey)
        Me.Controls.Add(Me.backspaceKey)
        Me.Controls.Add(Me.shiftKey)
        Me.Controls.Add(Me.spareKeyOne)
        Me.Controls.Add(Me.symbolKeyOne)
        Me.Controls.Add(Me.symbolKeyTwo)
        Me.Controls.Add(Me.symbolKeyThree)
        Me.Controls.Add(Me.spareKeyTwo)
        Me.Controls.Add(Me.symbolKeyFour)
        Me.Controls.Add(Me.symbolKeyFive)
        Me.Controls.Add(Me.symbolKeySix)
        Me.Controls.Add(Me.spareKeyThree)
        Me.Controls.Add(Me.symbolKeySeven)
        Me.Controls.Add(Me.symbolKeyEight)
        Me.Controls.Add(Me.symbolKeyNine)
        Me.Controls.Add(Me.confirmKey)
        Me.Controls.Add(Me.KeyZ)
        Me.Controls.Add(Me.KeyX)
        Me.Controls.Add(Me.KeyC)
        Me.Controls.Add(Me.KeyV)
        Me.Controls.Add(Me.KeyB)
        Me.Controls.Add(Me.KeyN)
        Me.Controls.Add(Me.KeyM)
        Me.Controls.Add(Me.KeyL)
        Me.Controls.Add(Me.KeyK)
        Me.Controls.Add(Me.KeyJ)
        Me.Controls.Add(Me.KeyH)
        Me.Controls.Add(Me.KeyG)
        Me.Controls.Add(Me.KeyF)
        Me.Controls.Add(Me.KeyD)
        Me.Controls.Add(Me.KeyS)
        Me.Controls.Add(Me.KeyA)
        Me.Controls.Add(Me.KeyP)
        Me.Controls.Add(Me.KeyO)
        Me.Controls.Add(Me.KeyI)
        Me.Controls.Add(Me.KeyU)
        Me.Controls.Add(Me.KeyY)
        Me.Controls.Add(Me.KeyT)
        Me.Controls.Add(Me.KeyR)
        Me.Controls.Add(Me.KeyE)
        Me.Controls.Add(Me.KeyW)
        Me.Controls.Add(Me.KeyQ)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "VirtualKeyboardForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Virtual typing"
        Me.TopMost = True
        CType(Me.DisplayBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DisplayBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyQ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyR As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyU As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyJ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyG As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyZ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyN As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents confirmKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents spareKeyOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents spareKeyTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyFour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyFive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeySix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents spareKeyThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeySeven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyEight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyNine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents shiftKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents backspaceKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents insertSpaceKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents spareKeyFour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyTen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolKeyEleven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents latinToggleKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents clearKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents symbolToggleKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cancelKey As DevExpress.XtraEditors.SimpleButton
End Class
