Imports System.Windows.Forms

' The main window that My.Application starts (its startup form, AppHost's default instance) with
' its menu as InitializeComponent builds it: a menu item runs its handler, which opens the
' handler's form owned by the window. The window is not shown, so its Load (the start sequence,
' which ends the process on this machine, see README) does not run; the forms keep their
' bounds in the settings key that Load would open, here a scratch key.
Public Class StartTests

    <Fact>
    Public Sub MenuItemOpensItsHandlersForm()
        ClickMenuItem("OpenReportDocument",
            Sub(window)
                Dim opened = window.OwnedForms.OfType(Of RecordGridForm5)().Single()
                Assert.True(opened.Visible)
                opened.Close()
            End Sub)
    End Sub

    ' A main-menu item whose accessor (AppHost.GetTextReplaceForm) names a form of the source opens
    ' that form, not a plain window: TextReplaceForm, owned by the window, in the slot its Load fills.
    <Fact>
    Public Sub MenuItemOpensTheFormItsAccessorNames()
        ClickMenuItem("OpenTextReplaceForm",
            Sub(window)
                Dim opened = window.OwnedForms.OfType(Of TextReplaceForm)().Single()
                Assert.Same(opened, ServiceRegistry.GetTextReplaceForm())
                opened.Close()
            End Sub)
    End Sub

    ' Clicks the window's menu item with this caption, then checks (and closes) what it opened,
    ' with the scratch settings key in place.
    Private Shared Sub ClickMenuItem(caption As String, checkOpened As Action(Of AppHost))
        Dim settings = DataAccess.SettingsKey
        DataAccess.SettingsKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("App.Tests.Start")
        Try
            Dim window As AppHost = AppHost.AppHost
            FindItem(MainMenu(window).Items, caption).PerformClick()
            checkOpened(window)
        Finally
            DataAccess.SettingsKey.Close()
            DataAccess.SettingsKey = settings
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("App.Tests.Start")
        End Try
    End Sub

    Private Shared Function MainMenu(parent As Control) As MenuStrip
        For Each child As Control In parent.Controls
            Dim menu = If(TryCast(child, MenuStrip), MainMenu(child))
            If menu IsNot Nothing Then Return menu
        Next
        Return Nothing
    End Function

    Private Shared Function FindItem(items As ToolStripItemCollection, caption As String) As ToolStripMenuItem
        For Each entry In items.OfType(Of ToolStripMenuItem)()
            If entry.Text = caption Then Return entry
            Dim inner = FindItem(entry.DropDownItems, caption)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function
End Class
