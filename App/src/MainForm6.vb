' Declares the main window's WithEvents fields for a timer, bar buttons, drop-down sub-items,
' static items and three alert controls. Because each field is WithEvents, a Handles clause
' anywhere in the partial class binds to the field rather than to one object: assigning a new
' instance detaches the handlers from the old one and attaches them to the new one. Each field
' stays Nothing until something assigns it, and no handler on it fires before then.
Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A Handles Timer2.Tick method is attached only while this field holds an instance. While it
    ''' is Nothing, no Tick handler runs.
    ''' </summary>
    Friend WithEvents Timer2 As Timer
    Friend WithEvents StaticItem9 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Each alert control keeps its own settings, so a popup takes the look and behaviour of
    ''' whichever control shows it.
    ''' </summary>
    Friend WithEvents AlertControl4 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents AlertControl5 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents AlertControl6 As DevExpress.XtraBars.Alerter.AlertControl
    ''' <summary>
    ''' Declaring a button creates no instance and no menu entry. Its click reaches code only
    ''' through a Handles ItemClick method that names this field.
    ''' </summary>
    Friend WithEvents Button198 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button199 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button200 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem shows a drop-down of the items linked to it. Membership comes from those links,
    ''' so moving a button's declaration next to this field does not move the button between menus.
    ''' </summary>
    Friend WithEvents SubItem63 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button201 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem64 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button202 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button203 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StaticItem10 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Button204 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button205 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button206 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem65 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button207 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button208 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button209 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button210 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem66 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button211 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button2122 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button213 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem67 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button214 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button215 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button216 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button217 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button218 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem68 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button219 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem69 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button220 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button221 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem70 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button2222 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button2232 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button224 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button225 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button226 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button227 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button228 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Fields may be declared in any order and in any part file. The compiler merges all parts of
    ''' AppHost into one class, so declaring the same name in two parts fails to compile.
    ''' </summary>
    Friend WithEvents Button229 As DevExpress.XtraBars.BarButtonItem

End Class
