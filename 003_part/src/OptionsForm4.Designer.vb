<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class OptionsForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _mainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _topBar As DevExpress.XtraBars.Bar
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _toolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents _applyButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _resetButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _generalTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _pageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _subtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _pageSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _pageGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _appearanceTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _headerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _titleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _titleCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _subtitleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _subtitleCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fontGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _styleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fontLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fontNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _layoutGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _widthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _widthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _heightTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _heightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _marginTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _marginLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _addButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _removeButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _fontLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _optionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _previewGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _alignLabel As Label
    Friend WithEvents _alignLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _foregroundColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _foregroundLabel As Label
    Friend WithEvents _boldCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _backgroundColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _backgroundLabel As Label
    Friend WithEvents _borderColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _borderLabel As Label
    Friend WithEvents _borderWidthSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _borderWidthLabel As Label
    Friend WithEvents _previewTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _previewCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _previewSampleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _previewSampleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _previewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thumbnailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _thumbnailPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _thumbnailPathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thumbnailSizeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _thumbnailSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thumbnailColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents _thumbnailColorLabel As Label
    Friend WithEvents _thumbnailEnabledCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _thumbnailQualitySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _thumbnailQualityLabel As Label
    Friend WithEvents _exportPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _exportPathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _exportCompressCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _exportOverwriteCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _exportLevelSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _exportLimitSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _logPathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _clearLogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _logFilterTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logFilterLabel As Label
    Friend WithEvents _logLevelLabel As Label
    Friend WithEvents _advancedTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstLabel As Label
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents SecondLabel As Label
    Friend WithEvents FirstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ThirdLabel As Label
    Friend WithEvents ThirdColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents FourthLabel As Label
    Friend WithEvents FirstSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FifthLabel As Label
    Friend WithEvents FirstTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SixthLabel As Label
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents SeventhLabel As Label
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FifthColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents EighthLabel As Label
    Friend WithEvents SixthColorPicker As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents NinthLabel As Label
    Friend WithEvents SecondSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TenthLabel As Label
    Friend WithEvents ThirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdSpinner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EleventhLabel As Label
    Friend WithEvents SixthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthGroup As DevExpress.XtraEditors.GroupControl

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
