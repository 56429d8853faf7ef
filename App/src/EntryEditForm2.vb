Public NotInheritable Class EntryEditForm2

    ''' <summary>
    ''' Controls stay Nothing until InitializeComponent returns; set them up afterwards.
    ''' </summary>
    Sub New()
        ' Diesser aufruf ist für den Designer erforderlich..
        InitializeComponent()

        ' Initialisiere Komponenten nach InitializeComponent()-Aufruf.
    End Sub
End Class
