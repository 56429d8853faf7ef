' Declares the fields of a DevExpress XtraForm partial class: the toolbars, menus, grids, tab
' pages and editors it shows, plus the private and public working state used by the rest of the
' class. Most controls are declared Friend WithEvents, so a handler in this class with a Handles
' clause on one of them is attached when the field is assigned and detached when the field is
' reassigned. The state fields below the controls start at their language defaults (0, False,
' Nothing, TimeSpan.Zero) until other members of the class set them. The Public fields can be read
' and written by any code holding a reference to the form, while Dim fields at class level are
' Private to it.
Imports System.IO.Ports
Imports DevExpress.XtraEditors.Repository
Imports AlnoLin.IO
Imports WinSCP
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports AlnoLin
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports System.Net.Http
Imports System.Web
Imports RestSharp
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports System.ComponentModel
Imports DevExpress.LookAndFeel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' IContainer for components that are disposed together when its Dispose is called; it is
    ''' Nothing until assigned, so code that adds to it must create it first.
    ''' </summary>
    Private Components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A DevExpress BarManager owns the Bar objects and bar items declared after it and places bars
    ''' into BarDockControls; a bar item only appears once it is linked to a bar, submenu or popup
    ''' belonging to a manager.
    ''' </summary>
    Friend WithEvents BarManager2 As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' Toolbar1 and Toolbar2 are separate Bar objects, so items linked to one can be shown, hidden
    ''' or docked independently of the other.
    ''' </summary>
    Friend WithEvents Toolbar1 As DevExpress.XtraBars.Bar
    Friend WithEvents ToolbarButton012 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton022 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton032 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton042 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Toolbar2 As DevExpress.XtraBars.Bar
    Friend WithEvents ToolbarButton052 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton062 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A RepositoryItemCheckEdit is not a control on its own; it holds editor settings that a
    ''' BarEditItem or grid column uses to build its in-place check box.
    ''' </summary>
    Friend WithEvents RepoCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' The four BarDockControls are the docking areas at each edge of the form; a bar is only
    ''' placed at an edge if the matching dock control exists and is registered with the bar
    ''' manager.
    ''' </summary>
    Friend WithEvents DockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' BarStaticItem shows text or an image in a bar and is meant for display, so a label value
    ''' placed here is changed in code through its Caption.
    ''' </summary>
    Friend WithEvents StaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepoCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents StaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ToolbarButton072 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton082 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label01 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton01 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label02 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit02 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label03 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label04 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit stores the bound value named by its ValueMember and shows the column named by
    ''' DisplayMember, so EditValue and the visible text can differ.
    ''' </summary>
    Friend WithEvents LookUp01 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label05 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' GroupControl is a captioned container; controls placed in it move and are hidden or disabled
    ''' together with it.
    ''' </summary>
    Friend WithEvents GroupControl01 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label06 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label07 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label08 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label09 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolbarButton092 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl02 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextEdit07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl03 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp02 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A SearchLookUpEdit shows its dropdown through a grid view set as its Properties.View, which
    ''' gives the popup a search box and filterable columns.
    ''' </summary>
    Friend WithEvents SearchLookUp01 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView01 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DateEdit01 As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' A GridControl draws its rows through its MainView; a GridView holds the columns, focus and
    ''' selection while the data comes from the control's DataSource.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView02 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' WinForms ContextMenuStrip; the ToolStripMenuItem fields that follow are its possible entries
    ''' and only appear once added to its Items collection.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItem013 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem023 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem033 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripSeparator only draws a divider line between menu entries and raises no click of its
    ''' own.
    ''' </summary>
    Friend WithEvents MenuSeparator013 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem043 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem053 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator022 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem063 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton102 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LookUp03 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton02 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton03 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolbarButton12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TextEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TimeEdit01 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents SimpleButton04 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem073 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator032 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem093 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolbarButton17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator042 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MenuSeparator052 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem103 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem113 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem123 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem133 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator07 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A BarSubItem opens a nested list of links to other bar items, so one BarButtonItem can be
    ''' reached from both a toolbar and a submenu.
    ''' </summary>
    Friend WithEvents SubItem02 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolbarButton19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LookUp04 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TextEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton05 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator08 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton28 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem keeps a Checked state that toggles on each click, unlike the plain
    ''' BarButtonItems around it.
    ''' </summary>
    Friend WithEvents CheckItem012 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CheckEdit01 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit02 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp05 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' XtraTabControl shows one XtraTabPage at a time; controls on a hidden page still exist and
    ''' keep their values while that page is not selected.
    ''' </summary>
    Friend WithEvents TabControl012 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage012 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage022 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit27 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' MemoEdit is a multi-line text editor shown in place, whereas the MemoExEdit declared further
    ''' down keeps its text in a popup window.
    ''' </summary>
    Friend WithEvents MemoEdit01 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SimpleButton06 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton07 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator09 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp06 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp07 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ToolbarButton29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabControl02 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage03 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage04 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TextEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit35 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit36 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit37 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit38 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit39 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit40 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit41 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit42 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit44 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit45 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit47 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit48 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' MemoExEdit shows a single line in the form and opens its full multi-line text in a dropdown
    ''' popup.
    ''' </summary>
    Friend WithEvents MemoExEdit01 As DevExpress.XtraEditors.MemoExEdit
    ''' <summary>
    ''' DateEdit returns a Date through DateTime, or Nothing through EditValue when it has been
    ''' cleared, so reads must allow for an empty value.
    ''' </summary>
    Friend WithEvents DateEdit02 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TextEdit50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp08 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp09 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton08 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit51 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolbarButton31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextEdit52 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit53 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit54 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit55 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton09 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit03 As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' A BarEditItem hosts an editor inside a bar; its Edit property takes a repository item such
    ''' as the progress bar declared on the next line, and its EditValue sets the shown position.
    ''' </summary>
    Friend WithEvents EditItem012 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepoProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUp12 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton49 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEdit03 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A WinForms Timer raises Tick on the UI thread, so its handler can update controls directly;
    ''' ticks only arrive while Enabled is True and after Interval milliseconds each.
    ''' </summary>
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton50 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton51 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton52 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton53 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton54 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLookUp02 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView03 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton56 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton57 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem05 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolbarButton58 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton59 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton60 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton61 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem06 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolbarButton62 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton63 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton64 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton66 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton67 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton68 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton69 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem07 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolbarButton70 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEdit04 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A ToolTipController gives its controls a shared tooltip appearance and delay instead of each
    ''' control using its own settings.
    ''' </summary>
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents SubItem08 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolbarButton71 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' GridSplitContainer wraps a GridControl and can split it into two panes that show the same
    ''' data through separate views.
    ''' </summary>
    Friend WithEvents GridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents MenuItem59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton72 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem61 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton73 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolbarButton74 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TextEdit57 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MenuItem62 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton75 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit58 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLookUp03 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView04 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A SimpleButton raises Click on its own; binding its action with a Handles clause relies on
    ''' the WithEvents declaration.
    ''' </summary>
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MenuItem63 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton76 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEdit05 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton77 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton78 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEdit06 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' CalcEdit holds a numeric Value as Decimal and offers a dropdown calculator, so entries are
    ''' exact decimals rather than floating point numbers.
    ''' </summary>
    Friend WithEvents CalcEdit01 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents TabPage05 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLookUp04 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView05 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit59 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MenuSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem64 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolbarButton79 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' PictureEdit shows an image held in its EditValue, which can be an Image object or a byte
    ''' array.
    ''' </summary>
    Friend WithEvents PictureEdit01 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ToolbarButton80 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp13 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TextEdit60 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabPage06 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUp14 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' ComboBoxEdit lets the user pick from a list of items or type text, depending on its
    ''' TextEditStyle, and its EditValue is the selected or typed value.
    ''' </summary>
    Friend WithEvents ComboBox01 As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' BarToggleSwitchItem shows an on/off switch in a bar; its Checked property holds the current
    ''' position.
    ''' </summary>
    Friend WithEvents ToggleSwitch01 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents RepoCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CheckEdit07 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolbarButton81 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton82 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolbarButton83 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label53 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' TimeEdit keeps a full DateTime in its Time property but only the time part is edited, so the
    ''' date part has to be taken from elsewhere when combined with the DateEdit below.
    ''' </summary>
    Friend WithEvents TimeEdit02 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateEdit04 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents MemoEdit02 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MenuItem65 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MenuItem66 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit61 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolbarButton84 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton85 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEdit08 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit09 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit62 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUp15 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUp16 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label57 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' TimeSpan defaults to TimeSpan.Zero, so a duration that was never set reads as zero length
    ''' instead of failing.
    ''' </summary>
    Dim Duration01 As TimeSpan

    ''' <summary>
    ''' Class-level Dim fields are Private; Integer fields like this one start at 0 until assigned.
    ''' </summary>
    Dim Number01 As Integer

    ''' <summary>
    ''' Holds an AlnoLin.IO.PoleDisplay instance; it is Nothing until assigned, so any member access
    ''' before that throws NullReferenceException.
    ''' </summary>
    Dim PoleDisplay1 As AlnoLin.IO.PoleDisplay
    Dim Text03 As String
    Dim Text04 As String
    ''' <summary>
    ''' A DataView filters and sorts a DataTable without copying it; edits made through the view's
    ''' rows change the table's rows.
    ''' </summary>
    Dim DataView1 As System.Data.DataView
    ''' <summary>
    ''' Boolean fields start at False, so this reads False until code of the class sets it.
    ''' </summary>
    Dim _isNewRecord2 As Boolean
    Dim Record01 As ProcessingState.ColumnLists
    Dim Text07 As String
    Dim Text08 As String
    Dim Text09 As String
    ''' <summary>
    ''' Integer defaults to 0, so a stored id of 0 can't be told apart from one that was never set.
    ''' </summary>
    Dim _selectedId As Integer

    Dim Number05 As Integer

    Dim Flag04 As Boolean

    ''' <summary>
    ''' Shadows hides the inherited read-only ParentForm property by name, so code in this class
    ''' that uses ParentForm reads this field; code that holds the form as a Form or Control still
    ''' gets the base property instead.
    ''' </summary>
    Private Shadows ParentForm As DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses can't bind to this grid or to GridView06;
    ''' any events on them have to be wired with AddHandler and removed with RemoveHandler.
    ''' </summary>
    Dim GridControl2 As DevExpress.XtraGrid.GridControl
    Dim Text10 As String
    ''' <summary>
    ''' A ToolStripLabel only shows text once added to a ToolStrip's Items collection; it stays
    ''' Nothing until created.
    ''' </summary>
    Dim ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Starts at False, so the form reads as unchanged until code in the class sets this flag.
    ''' </summary>
    Dim _isDirty As Boolean
    Dim GridView06 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' DataRow reference starting as Nothing; a row taken from a table keeps pointing at that row
    ''' even if the view or grid focus later moves elsewhere.
    ''' </summary>
    Dim _currentRow As System.Data.DataRow

    Dim Record02 As ProcessingState.ColumnLists

    Dim Text12 As String
    Dim Text13 As String
    Dim Text14 As String
    Dim Text15 As String
    Dim Number06 As Integer

    ''' <summary>
    ''' These four repository items are plain Private fields, not WithEvents, and are Nothing until
    ''' created; a grid column only uses one after it is assigned to the column's ColumnEdit.
    ''' </summary>
    Dim RepoTextEdit1 As RepositoryItemTextEdit
    Dim RepoTextEdit2 As RepositoryItemTextEdit
    Dim RepoTextEdit3 As RepositoryItemTextEdit
    Dim RepoTextEdit4 As RepositoryItemTextEdit

    Dim Text17 As String
    ''' <summary>
    ''' The list is Nothing until a New List(Of String) is assigned, so calling Add or Count before
    ''' that throws NullReferenceException.
    ''' </summary>
    Dim CopiedHeaderValues As List(Of String)
    ''' <summary>
    ''' Public list field: outside code can both change the items in it and replace the whole list
    ''' reference, so readers here must not assume the same instance persists.
    ''' </summary>
    Public Items13 As List(Of String)
    Dim Text18 As String
    ''' <summary>
    ''' Short holds -32768 through 32767; assigning a larger value, for example 40000, raises
    ''' OverflowException under default VB overflow checking.
    ''' </summary>
    Public ShortValue01 As Short
    Public ShortValue02 As Short
    Dim Flag09 As Boolean
    Dim Flag10 As Boolean
    Dim ShortValue03 As Short
    Dim Flag11 As Boolean
    ''' <summary>
    ''' Public Boolean fields like this one can be set by any caller holding the form reference and
    ''' default to False.
    ''' </summary>
    Public Flag12 As Boolean
    Dim Number07 As Integer
    Dim Flag13 As Boolean
    Public Flag14 As Boolean
    Public Flag15 As Boolean
    ''' <summary>
    ''' Decimal stores base-10 values exactly, so 0.1D + 0.2D equals 0.3D, which a Double sum would
    ''' not; the default is 0D.
    ''' </summary>
    Dim Amount01 As Decimal
    ''' <summary>
    ''' String defaults to Nothing, not an empty string; String.IsNullOrEmpty treats both alike
    ''' while an = comparison to a literal does not guard against Nothing when passed to methods.
    ''' </summary>
    Dim _poleDisplayPortName As String
    Public Flag19 As Boolean
    ''' <summary>
    ''' In DevExpress grids a row handle of 0 is the first data row, while negative handles mark
    ''' group rows or an invalid row, so this field's default of 0 already points at a real row.
    ''' </summary>
    Public CurrentRowHandle As Integer
    Dim Amount03 As Decimal
    Dim Amount04 As Decimal
    Dim Amount05 As Decimal
    Dim Amount06 As Decimal
    ''' <summary>
    ''' Byte holds 0 through 255 with no negative values; CByte(256) or CByte(-1) raises
    ''' OverflowException.
    ''' </summary>
    Dim Code04 As Byte
    Dim Code05 As Byte
    ''' <summary>
    ''' Public Boolean starting at False; other code can read it after the form is used to see
    ''' whether it was set during that use.
    ''' </summary>
    Public BulkChangeApplied As Boolean
    Dim Text20 As String
    Dim Text21 As String
    Dim Number10 As Integer

    Dim Number11 As Integer

    ''' <summary>
    ''' DataTable reference starting as Nothing; a DataView over a table only reflects rows once the
    ''' table exists and is filled.
    ''' </summary>
    Dim DataTable1 As System.Data.DataTable
    ''' <summary>
    ''' Byte value paired with a String name; the Byte limits the code to 0 through 255, while the
    ''' name has no length limit.
    ''' </summary>
    Dim CategoryCode As Byte
    Dim CategoryName As String
    Dim Amount07 As Decimal
    Dim Amount08 As Decimal
    Dim Amount09 As Decimal
    Dim Amount10 As Decimal
    Dim Amount11 As Decimal
    ''' <summary>
    ''' Public Byte, so callers can set it directly; values outside 0 through 255 fail at conversion
    ''' in the caller rather than here.
    ''' </summary>
    Public Code06 As Byte

    ''' <summary>
    ''' String field starting as Nothing; concatenating Nothing with &amp; yields the other operand,
    ''' so an unset value turns into empty text in a built string.
    ''' </summary>
    Dim _query As String
    Dim Text25 As String
    Dim Number13 As Integer

    Dim Number20 As Integer

    Dim Number21 As Integer

    Dim Number23 As Integer

    ''' <summary>
    ''' Decimal default 0D, so totals built on it start from an exact zero.
    ''' </summary>
    Dim Amount18 As Decimal
    Dim Text26 As String

    ''' <summary>
    ''' Integer field starting at 0; integer arithmetic on it raises OverflowException past
    ''' 2147483647 under default checking.
    ''' </summary>
    Dim Number24 As Integer

    Dim Flag32 As Boolean

    Dim Number25 As Integer

    Dim Text28 As String
    Dim Text29 As String
    Dim Text30 As String
    Dim Text31 As String
    Dim Text32 As String
    ''' <summary>
    ''' Public String, so callers set or read it directly; it is Nothing until assigned.
    ''' </summary>
    Public PlateNumber As String

    ''' <summary>
    ''' OwnerName and OwnerCode are Public Strings, so a code with leading zeros, such as 007, keeps
    ''' them exactly as given instead of becoming the number 7.
    ''' </summary>
    Public OwnerName As String
    Public OwnerCode As String
End Class
