''' <summary>
''' Stand-in for the start-up part that validates the licence with the licence server, logs the
''' session and version there and applies pending updates. Its code is not in the source and the
''' server can't be had here, so the licence is never validated: TryValidateLicense always refuses,
''' no registry code is made, and nothing is logged or updated. The alerts' texts are not in the
''' source either, so they show nothing; LicenseManager's own checks still show the licence state.
''' </summary>
Public NotInheritable Class StartupUpdater

    Public Shared Function TryValidateLicense(ByVal silent As Boolean, ByRef message As String, ByRef showWarning As Boolean) As Boolean
        message = String.Empty
        showWarning = False
        Return False
    End Function

    Public Shared Function ComputeRegistryCode(ByVal first As String, ByVal second As String) As String
        Return String.Empty
    End Function

    Public Shared Sub ShowWarningAlert()
    End Sub

    ''' <summary>
    ''' Shown only after a validation, which never happens here.
    ''' </summary>
    Public Shared Sub ShowInfoAlert()
    End Sub

    Public Shared Sub ApplyPendingUpdate()
    End Sub

    Public Shared Sub RecordSessionInfo(ByVal key As String)
    End Sub

    Public Shared Sub LogStartupVersion()
    End Sub

    Public Shared Sub LogMachineDetails(ByVal versionCode As String)
    End Sub
End Class
