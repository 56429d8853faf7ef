' Declares the form's designer-generated bars, grid and context menu items, and applies the
' caller's settings in the constructor: the caption, owner name, id value, default layout path,
' toolbar visibility flags and the grid's selection options. The constructor must call
' InitializeComponent first, because every WithEvents field stays Nothing until that call assigns
' it, and the later steps write to those items. Bounds are restored last so they take precedence
' over the designer's size. Dispose releases the designer's component container when one exists
' and then always calls the base form's Dispose.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BarGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' In DevExpress a BarManager hosts Bar toolbars and their items, and the Bar, BarItem and
    ''' BarDockControl fields in this class are the pieces such a manager works with.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents bar1 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' Its visibility comes from the constructor's showItem7 argument.
    ''' </summary>
    Friend WithEvents bbi_alert_recovery_after_20_gun_done As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Its visibility comes from the constructor's showItem2 argument.
    ''' </summary>
    Friend WithEvents bbi_add_kunye_alert_recovery_after_30_gun_done As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Declared as a BarCheckItem, so it has a Checked state and none of the ValueChecked mapping
    ''' that _checkEditRepository uses.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' A BarCheckItem toggles its Checked state on each click and raises CheckedChanged when that
    ''' state changes.
    ''' </summary>
    Friend WithEvents bbi_check_edit_show_all_trendyol As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' A BarStaticItem shows its Caption as text on the bar.
    ''' </summary>
    Friend WithEvents bbi_label_recovery_info_bg_texts As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bar2 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' The four BarDockControl fields are the docking areas that a BarManager uses along the form's
    ''' edges.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bbi_btn_select_load_backup_event As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents bbi_btn_refresh_info As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The GridControl that displays GridView_notepad_events, so the row handles read from that
    ''' view refer to the data bound to this control.
    ''' </summary>
    Friend WithEvents grid_control_notepad_events As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The constructor sets this view's selection options, and ProcessSelectedRowsClick reads its
    ''' selected row handles and one named column from it, so renaming that column breaks the send
    ''' action.
    ''' </summary>
    Friend WithEvents GridView_notepad_events As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Declared as a BarButtonItem, so it raises ItemClick and has no checked state. Its visibility
    ''' comes from showItem6.
    ''' </summary>
    Friend WithEvents bbi_check_edit_info_donen_fatura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbi_check_edit_show_all_pttavm As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbi_add_flan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbi_lookupedit_info_all_kalite_kontrol_sinifi As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' A repository item holds editor settings that bar edit items and grid columns can share; this
    ''' one describes a combo box editor.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bbi_btn_open_event_notepad As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a drop-down of other bar items instead of acting on a click itself.
    ''' </summary>
    Friend WithEvents bbi_recovery As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbi_check_edit_show_all_hepsiburada As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbi_ekran_recovery As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbi_btn_recovery_kab_checks As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbi_btn_sonduzenleme As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbi_btn_event_fly As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' A standard WinForms context menu. The ToolStripMenuItem and ToolStripSeparator fields are
    ''' WinForms items, not DevExpress bar items, so they raise Click rather than ItemClick.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DüzenleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_new As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bbi_recovery_events As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbi_btn_stok_sifir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbi_btn_select_kab_stok_recovery As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbi_btn_select_barkod_duzelt As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Declared as a BarButtonItem, so it raises ItemClick directly and shows no drop-down.
    ''' </summary>
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A separator only draws a dividing line between menu items.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_send_to_trash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_open_kdvsiz_stok_name_duzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaylaşToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_pencere_event_detail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_mail_event_detail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_whatsapp_web_event_detail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_events_donen_fatura_alert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_events_kab_check_alert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_siparis_request_alert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_flan_sendto_pallet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AktarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_aktar_bilgileri_kopyala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_aktar_excel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_aktar_dosya_bulutu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FotoğraflarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_event_photos_anadolu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemGek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemGel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_aktar_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_aktar_9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemGem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_aktar_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_aktar_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_aktar_13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_last_edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_last_edit_pencere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_last_edit_note As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_paylas_pencere_withdashes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_whatsapp_web As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_last_edit_alert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_donen_fatura_alert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_kab_check_alert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_last_edit_dosya_bulutu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A BarEditItem hosts an in-place editor on a bar, and its current value is read and written
    ''' through EditValue.
    ''' </summary>
    Friend WithEvents EditValueItem As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' RepositoryItemTextEdit describes a plain text box editor for a BarEditItem or grid column.
    ''' </summary>
    Friend WithEvents TextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents YenileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_scanned As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReorootToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TümünüSeçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KaysetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_clear_events As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ŞablonAlertsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeliverxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_paylas_show_delivery_cards As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A GridSplitContainer wraps a GridControl so that the user can split the grid into two
    ''' synchronized views.
    ''' </summary>
    Friend WithEvents gridSplitContainer As DevExpress.XtraGrid.GridSplitContainer

    Private _resolvedText As String
    Private _longValue1 As Long

    ''' <summary>
    ''' Stored values follow the Visual Basic Boolean convention, where CInt(True) is -1 and False
    ''' is 0, so integer fields read as True show checked. The value 1 maps to the grayed,
    ''' indeterminate state instead of checked, so a column that holds 1 for "yes" will not show a
    ''' tick.
    ''' </summary>
    Private _checkEditRepository As New RepositoryItemCheckEdit With {
        .ValueChecked = -1,
        .ValueUnchecked = 0,
        .ValueGrayed = 1
    }

    Private _ownerName As String
    Private _idValue As String
    Private _defaultLayoutPath As String

    ''' <summary>
    ''' Both start as Nothing, so any code that reads them must allow for that until a view and a
    ''' column have been assigned.
    ''' </summary>
    Private _activeView As BaseView
    Private _activeColumn As GridColumn
    ''' <summary>
    ''' This starts False for every new window.
    ''' </summary>
    Private _altShiftMode As Boolean = False

    ''' <summary>
    ''' Nothing here means no overlay splash handle is currently held.
    ''' </summary>
    Private _splashHandle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

    ''' <summary>
    ''' All display options are fixed here at construction, and every toolbar item is visible by
    ''' default. The idValue and defaultLayoutPath parameters default to empty strings rather than
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal ownerName As String, ByVal caption As String, Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728, Optional ByVal idValue As String = "", Optional ByVal defaultLayoutPath As String = "", Optional ByVal showItem1 As Boolean = True, Optional ByVal showItem2 As Boolean = True, Optional ByVal showItem3 As Boolean = True, Optional ByVal showItem4 As Boolean = True, Optional ByVal showItem5 As Boolean = True, Optional ByVal showItem6 As Boolean = True, Optional ByVal showItem7 As Boolean = True, Optional ByVal multiSelect As Boolean = True, Optional ByVal rowSelect As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me._ownerName = ownerName
        ' This is set after InitializeComponent so the caller's caption replaces the designer's
        ' title.
        Me.Text = caption
        ' The empty-string defaults apply only when the argument is omitted. A caller that passes
        ' Nothing explicitly stores Nothing here.
        Me._idValue = idValue
        ' The path is stored as given, and the constructor does not check whether it exists.
        Me._defaultLayoutPath = defaultLayoutPath

        ' The showItem flags map to toolbar items by parameter order, not by item number:
        ' showItem2 drives buttonItem2, but showItem6 drives buttonItem4 and showItem7 drives
        ' buttonItem1. Keep this mapping in step with the constructor signature.
        BarItem17.Visibility = GridHelper.BoolToIndex(showItem1)
        ' Each Visibility assignment runs after InitializeComponent, so it always overwrites any
        ' visibility the designer gave these items.
        bbi_add_kunye_alert_recovery_after_30_gun_done.Visibility = GridHelper.BoolToIndex(showItem2)
        ' Every showItem flag defaults to True, so a caller changes an item's visibility only by
        ' passing False to the matching parameter by position.
        BarItem19.Visibility = GridHelper.BoolToIndex(showItem3)
        BarItem20.Visibility = GridHelper.BoolToIndex(showItem4)
        BarItem21.Visibility = GridHelper.BoolToIndex(showItem5)
        bbi_check_edit_info_donen_fatura.Visibility = GridHelper.BoolToIndex(showItem6)
        bbi_alert_recovery_after_20_gun_done.Visibility = GridHelper.BoolToIndex(showItem7)

        ' MultiSelectMode below only changes behaviour when MultiSelect is True. With multiSelect
        ' False, a single row or cell is selected whichever mode is set.
        GridView_notepad_events.OptionsSelection.MultiSelect = multiSelect

        ' RowSelect selects whole rows. CellSelect lets the user select blocks of individual cells
        ' across rows and columns.
        If rowSelect Then
            ' With RowSelect, GetSelectedRows returns one handle per highlighted row, so
            ' ProcessSelectedRowsClick builds exactly one script per highlighted row.
            GridView_notepad_events.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            ' In CellSelect mode, GetSelectedRows returns the handles of rows that contain
            ' selected cells. Selecting any single cell in a row therefore still sends that row's
            ' column value.
            GridView_notepad_events.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' This runs last, after InitializeComponent, so the designer's size and location cannot
        ' overwrite the restored bounds. It receives the caller's size, which defaults to 1024 x
        ' 728.
        FormLauncher.RestoreFormBounds(Me, formWidth, formHeight)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components stays Nothing unless the designer created components that need a container,
        ' so it is checked before disposing. The base call must still run whatever the value of
        ' disposing is.
        If disposing AndAlso _components IsNot Nothing Then
            ' Disposing the container also disposes every component registered in it.
            _components.Dispose()
        End If
        ' The base Form's Dispose also disposes the child controls in its Controls collection.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These WithEvents fields are declared after Dispose, but their position has no effect,
    ''' because each stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents ctvMultiSelect As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barPage3FindControl As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Like the other BarCheckItem fields, its Checked state toggles on each click.
    ''' </summary>
    Friend WithEvents barViewGroupbyBox As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barViewFilterBar As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barPage3MultiSelect As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barPage3AutoWidth As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barPage3ShowFooter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents viewOptionItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents viewOptionItem2 As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' BarItem17, BarItem19, BarItem20 and BarItem21 take their visibility in the constructor from
    ''' showItem1, showItem3, showItem4 and showItem5.
    ''' </summary>
    Friend WithEvents BarItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarItem21 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem, so its value is read through EditValue rather than a Checked state.
    ''' </summary>
    Friend WithEvents comboBarEditItem As DevExpress.XtraBars.BarEditItem
End Class
