' Adds to a DevExpress form an event handler that calls SaveSettingsToXml and ignores its
' arguments.
Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub HandleButtonClick(sender As Object, e As EventArgs)
        SaveSettingsToXml()

    End Sub

End Class
