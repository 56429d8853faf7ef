' Declares the form's controls as fields and saves the window's size and position once it has
' closed. Several of these fields are the state that validation, grid arithmetic and
' detail-opening code in other parts of BatchEntryForm read and write, so changing a field's name
' or control type affects those parts too.
Partial Public NotInheritable Class BatchEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every control field is declared WithEvents so that handlers elsewhere in this partial class
    ''' can bind to it with Handles clauses. Renaming a field breaks those clauses at compile time.
    ''' Friend makes the controls reachable from the whole assembly, not just from this form.
    ''' </summary>
    Friend WithEvents GroupFirma As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpFirma As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpMagazyn As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridWersjeOpodatkowania As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridWersjeOpodatkowaniaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataRaport As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents OpisDanych As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridWersjeOpodatkowaniaContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UsunWieleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ustawienia As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Handles Me.FormClosed, which WinForms raises only once a close has gone through. A close
    ''' cancelled in FormClosing never reaches this point, so size and position are saved only for a
    ''' window that really closed.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The bounds are still readable here because any disposal of the form comes after this
        ' event.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Price grid view that ApplyColumnLayout styles and EnsureAmountColumn extends. Its
    ''' CellValueChanged event drives RecalculateRow, which writes amount, tax and total back into
    ''' the same row.
    ''' </summary>
    Friend WithEvents grdSPrice As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LinesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents H_Ditta_codice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents fhes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents H_Ditta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceTagLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Material rows for Check: zero data rows blocks saving, and CheckItemExists reads GiaNhapCty
    ''' and DonGia from each row to count prices above cost.
    ''' </summary>
    Friend WithEvents grvData As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The department id lives in Tag, not in the text. Check treats a Tag of 0 as no department
    ''' and also needs an active child folder under it. OmitedMeDeparment opens the department only
    ''' when Tag is positive.
    ''' </summary>
    Friend WithEvents DepartmentId As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' ScaleRowValues and RefreshLookupColumn call BeginUpdate on this control before rewriting
    ''' every row, and EndUpdate in Finally, so the view repaints once even if a row fails.
    ''' </summary>
    Friend WithEvents gridSPrice As DevExpress.XtraGrid.GridControl
    Friend WithEvents H_Data_Fine_Validita_Listini As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents H_Data_Inizio_Validita_Listini As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents H_Cliente_codice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents H_Destinazione_codice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Totale_Rigat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents hescari As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lenk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateEditItem As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The first field Check validates. Its EditValue is also converted with CInt to open the
    ''' director's record, but only after it passes validation.
    ''' </summary>
    Friend WithEvents EmployeeId As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents H_Destinazione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumericUpDown1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Riga_SconT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotaleIva4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Riga_TrasportoT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Riga_ImponibileT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Riga_SubttotaleT1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Like DepartmentId, this editor keeps an id in Tag. ShowTaggedDetail opens a detail window
    ''' only for a positive Tag.
    ''' </summary>
    Friend WithEvents ob_Cust As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' ShowLookupDetail validates this lookup before converting its EditValue with CInt, so an
    ''' empty selection opens nothing.
    ''' </summary>
    Friend WithEvents ob_Disc As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Riga_TrasportoT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotaleRiga As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Riga_ScontoT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Riga_SubttotaleT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotaleRiga1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Riga_TasRicT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Totale_DocumentoT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents fhen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents fhem As DevExpress.XtraEditors.TextEdit
    Friend WithEvents hesbor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents hesalc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrandTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Check validates UserMaNv, UserThucHien, DateBegin and DateEnd in this order, with the
    ''' department check between the second and third. The first one that fails is the only message
    ''' the user sees.
    ''' </summary>
    Friend WithEvents UserMaNv As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents UserThucHien As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' DateBegin and DateEnd are search lookups, not date editors. Check validates them as
    ''' selections, so a code change that treats their EditValue as a date must match that.
    ''' </summary>
    Friend WithEvents DateBegin As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents DateEnd As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' Check compares EditValue with 0, so an unset tax rate blocks saving. A value that cannot be
    ''' compared with 0 raises an exception, which Check's Catch reports as an error.
    ''' </summary>
    Friend WithEvents VatId As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Each change to this value first scales every price row by it, rounded to 8 places, and then
    ''' runs CalculateLineAmounts. For example, a value of 2 turns a source of 12.5 into 25.
    ''' </summary>
    Friend WithEvents ob_ContP As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Receives the rounded sum of the price grid's total column in RecalculateRow's Finally block,
    ''' so it is refreshed after every row recalculation, even one that failed.
    ''' </summary>
    Friend WithEvents ob_SPPrice As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' RefreshLockState places this EditValue's text between two fixed strings to build the command
    ''' it runs, and stores the returned byte in _actionMode. That mode decides whether Check warns
    ''' (3), blocks (2) or skips the price check. An empty selection leaves the mode unchanged.
    ''' </summary>
    Friend WithEvents cboCom As DevExpress.XtraEditors.TextEdit
End Class
