<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class OptionsForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents _secondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _topDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _saveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _closeItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _mainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _generalTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _menuSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _resetItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _colorGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _colorLabel As Windows.Forms.Label
    Friend WithEvents _colorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _primaryColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _primaryColorLabel As Windows.Forms.Label
    Friend WithEvents _secondaryColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _secondaryColorLabel As Windows.Forms.Label
    Friend WithEvents _accentColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _accentColorLabel As Windows.Forms.Label
    Friend WithEvents _enableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _opacitySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _opacityLabel As Windows.Forms.Label
    Friend WithEvents _titleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _titleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _subtitleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _subtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fontGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fontButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fontNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fontNameLabel As Windows.Forms.Label
    Friend WithEvents _resetFontButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fontSizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fontSizeLabel As Windows.Forms.Label
    Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _pathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _pathLabel As Windows.Forms.Label
    Friend WithEvents _clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _keyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _keyLabel As Windows.Forms.Label
    Friend WithEvents _keyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _previewGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _previewLabel As Windows.Forms.Label
    Friend WithEvents _previewSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _previewCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _previewColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _previewColorLabel As Windows.Forms.Label
    Friend WithEvents _borderColorLabel As Windows.Forms.Label
    Friend WithEvents _borderColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _shadowColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _shadowColorLabel As Windows.Forms.Label
    Friend WithEvents _shadowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _shadowGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _shadowOffsetLabel As Windows.Forms.Label
    Friend WithEvents _shadowOffsetSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _shadowVisibleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _shadowBlurColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _blurLabel As Windows.Forms.Label
    Friend WithEvents _highlightLabel As Windows.Forms.Label
    Friend WithEvents _highlightColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _glowColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _glowLabel As Windows.Forms.Label
    Friend WithEvents _glowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _glowGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _glowSizeLabel As Windows.Forms.Label
    Friend WithEvents _glowSizeSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _glowVisibleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _outlineColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _outlineLabel As Windows.Forms.Label
    Friend WithEvents _outlineWidthLabel As Windows.Forms.Label
    Friend WithEvents _iconColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _tintColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _tintLabel As Windows.Forms.Label
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _themeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _themeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _tabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _textServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _authorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _authorEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _nameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupColors As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelColor As Windows.Forms.Label
    Friend WithEvents _prioritySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelWidth As Windows.Forms.Label
    Friend WithEvents _rankSpin As DevExpress.XtraEditors.SpinEdit
End Class
