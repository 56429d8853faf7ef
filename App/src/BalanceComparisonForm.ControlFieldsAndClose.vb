' Holds the DevExpress controls of an XtraForm: group panels, three lookup editors, five grid
' controls each paired with its own GridView, text editors, captions, buttons and two date
' editors. The fields are declared WithEvents, so any method with a matching Handles clause is
' attached to a control's event as soon as the control is assigned to its field. When the form
' closes, its bounds are passed to FormLauncher.SaveFormBounds. Any error from that call is
' dropped, so closing always completes.
Partial Public NotInheritable Class BalanceComparisonForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every field stays Nothing until a control is assigned to it. Assigning a new instance to a
    ''' WithEvents field moves its Handles-bound handlers to the new control and detaches them from
    ''' the old one.
    ''' </summary>
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrimaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrimaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridControl shows its data through a view, so each grid field has a matching GridView
    ''' field. Settings for columns, rows and selection belong on the view, not on the grid.
    ''' </summary>
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SummaryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FilterGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ResultGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResultGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TertiaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FifthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeventhTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EighthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NinthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EleventhTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TwelfthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FifteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HistoryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HistoryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents HistoryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SeventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EighthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NinthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EleventhButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TwelfthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SixteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventeenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EighteenthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NineteenthButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' These two captions are plain Windows Forms Labels, unlike the other captions, which are
    ''' DevExpress LabelControls. Code that treats all captions alike must allow for both types.
    ''' </summary>
    Friend WithEvents SeventhCaption As System.Windows.Forms.Label
    Friend WithEvents EighthCaption As System.Windows.Forms.Label
    ''' <summary>
    ''' DateEdit holds its value in EditValue, which can be empty. Code that reads these dates must
    ''' allow for no date being set.
    ''' </summary>
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeventhLabel As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Runs after the form has finished closing, so the bounds saved here are the form's final size
    ''' and position.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Any exception from saving the bounds is caught and discarded. The close goes ahead
        ' either way, and nothing reports a failed save.
        Try
            FormLauncher.SaveFormBounds(Me)
        Catch
        End Try
    End Sub

End Class
