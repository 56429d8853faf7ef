<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Windows Forms designer rewrites the control declarations in this partial class. Add,
    ''' rename or remove controls through the designer, and update the other parts in the same
    ''' change. The class is NotInheritable, so no derived form can extend it. _components stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control is declared WithEvents so that Handles clauses in the other parts can bind to
    ''' it. Assigning a new instance to one of these fields detaches those handlers from the old
    ''' instance and attaches them to the new one. Renaming a field breaks every Handles clause that
    ''' names it.
    ''' </summary>
    Friend WithEvents GetGroup54 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetLabel36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetCancelButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' OpenFileDialog is a component rather than a control. ShowDialog blocks until the dialog
    ''' closes and returns DialogResult.OK only when a file was chosen, so FileName is meaningful
    ''' only after that result.
    ''' </summary>
    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetSeventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetValueColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetCodeColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetColumnIndexesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSixthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl7 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' When the date editor is cleared, EditValue is Nothing and the DateTime property reports
    ''' DateTime.MinValue. A real date must be told apart from an empty field before it is used.
    ''' </summary>
    Friend WithEvents GetDate19 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetEleventhTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A lookup editor with no selection can return Nothing or DBNull.Value from EditValue. Code
    ''' that converts the value checks for both first.
    ''' </summary>
    Friend WithEvents GetEighthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetSeventhLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetTenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetNinthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetFourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFourteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetCheck55 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Like every control here, the progress bars may be updated only from the thread that created
    ''' the form. An update from a worker thread has to go through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents GetProgressBar35 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFifteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSixteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTwentiethTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetNineteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSeventeenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSecondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLookUp23 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetCheck51 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents simpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents groupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetPrefixCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetFifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetEighthTextBox As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Controls on a tab page exist even while that page is not selected. Their values can
    ''' therefore be read or set from code no matter which tab is showing.
    ''' </summary>
    Friend WithEvents tabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GetTabPage67 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' When a grid has no rows, its view's focused row handle is GridControl.InvalidRowHandle. Code
    ''' that reads the focused row checks for that handle before using it.
    ''' </summary>
    Friend WithEvents GetGrid65 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GetGridView66 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GetSecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetGrid68 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GetGridView69 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Separators count as entries in a ContextMenuStrip's Items collection. Code that picks a menu
    ''' item by position has to count them as well.
    ''' </summary>
    Friend WithEvents contextMenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextMenu2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSeventhTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetThirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLookUp48 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents tabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GetThirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetFourthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents labelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetTwelfthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetCheck34 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents labelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFolderPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents menuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents simpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFifthTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetFirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFifthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFourthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetThirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetOrderEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents menuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetOrderEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents groupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetNinthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents groupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetTenthLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetFirstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents labelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents groupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents simpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents progressBar2 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents progressBar3 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GetOrderEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents simpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetOrderEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents simpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents simpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetContinueOnErrorCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetOrderEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSettingCheck63 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetSettingCheck64 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetOrderEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetLinkedTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabPage8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetReferenceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit02 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrderEdit03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit38 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit41 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl76 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit55 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit56 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit61 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit65 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit66 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit69 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit71 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabPage9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents simpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetSettingEdit72 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSettingEdit73 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl86 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents menuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSettingCheck67 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetSettingCheck68 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GetSettingEdit74 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelControl87 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The entries are references to the form's own editors, so a change made through the list acts
    ''' on the controls themselves. A control taken off the form can still be reached through the
    ''' list until it is also removed here.
    ''' </summary>
    Private _textEditList As List(Of DevExpress.XtraEditors.TextEdit)
End Class
