<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class OptionsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _mainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _topBar As DevExpress.XtraBars.Bar
    Friend WithEvents _leftBar As DevExpress.XtraBars.Bar
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _saveButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _cancelButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _topDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _generalTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _generalGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _generalOptionCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck19 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _generalOptionCheck20 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _displayGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _sectionLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sectionLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectionLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sectionLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectionLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sectionLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectionLookUp4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sectionLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sectionLookUp5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _sectionLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _generalOptionCheck21 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _actionButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _actionTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _actionLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _actionButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _actionButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _advancedTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _advancedGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _advancedLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _advancedTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _advancedLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _advancedTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _advancedLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _advancedTextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _advancedButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _advancedLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _advancedTextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _advancedCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _cacheGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _cacheTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _cacheLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _logTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _logDetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _logDetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logDetailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _logTextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _logLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logTextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logTextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logLabel6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logTextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _logLabel7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _logTextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _limitsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _limitsLabel1 As System.Windows.Forms.Label
    Friend WithEvents _limitsLabel2 As System.Windows.Forms.Label
    Friend WithEvents _limitsSpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _limitsLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _limitsLookUp1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _limitsCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _limitsCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _limitsCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _limitsCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _limitsCheck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _limitsLabel4 As System.Windows.Forms.Label
    Friend WithEvents _limitsSpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _limitsCheck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _limitsButton1 As DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
