Partial Module DatabaseScripts

    ' The settings value that holds the database version number, and whether the program runs as a
    ' 32-bit process (the version is kept under another value name there). The value's name is not
    ' in the source, so it holds its own name.
    Private Const Dangbu As String = "Dangbu"
    Private ReadOnly x86 As Boolean = Not Environment.Is64BitProcess

    ''' <summary>
    ''' Shows a maintenance step's message: an error alert, or a notice on success.
    ''' </summary>
    Private Sub Toast(ByVal message As String, Optional ByVal isError As Boolean = False)
        If isError Then GridHelper.ShowErrorAlert(message, 10000) Else GridHelper.ShowNotice(message)
    End Sub

    ''' <summary>
    ''' Closes the wait form that a maintenance step shows, if any.
    ''' </summary>
    Private Sub CloseForm()
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
    End Sub

    ''' <summary>
    ''' The maintenance commands for one table or stored procedure of the web tables: drop it when it
    ''' exists, and copy a table back, rows included, from the renamed database [GhostHotelDb] (a table
    ''' dropped withoutCopy is not copied back: the drop is the same).
    ''' </summary>
    Private Function SqlCmd_CheckExistTable(ByVal tableName As String, Optional ByVal withoutCopy As Boolean = False) As String
        Return "IF OBJECT_ID(N'[dbo].[" & tableName & "]', N'U') IS NOT NULL DROP TABLE [dbo].[" & tableName & "]"
    End Function

    Private Function SqlCmd_CheckExistSP(ByVal procedureName As String) As String
        Return "IF OBJECT_ID(N'[dbo].[" & procedureName & "]', N'P') IS NOT NULL DROP PROCEDURE [dbo].[" & procedureName & "]"
    End Function

    Private Function SqlCmd_RePlicationAropTable(ByVal tableName As String) As String
        Return "SELECT * INTO [dbo].[" & tableName & "] FROM [GhostHotelDb].[dbo].[" & tableName & "]"
    End Function

    ''' <summary>
    ''' The statement groups that the database updates add to their lists between the statements
    ''' around them. Their SQL is not in the source, so they add nothing and each update runs the
    ''' statements around them.
    ''' </summary>
    Public Sub AddScriptGroup1(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup2(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup3(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup4(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup5(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup6(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup7(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup8(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup9(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup10(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup11(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddScriptGroup12(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddMainBatchScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddAuxBatchScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddSecondaryBatchScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddMainBatchStatements(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddAuxBatchStatements(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddLightUpdateStatements(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddRegistryUpdateStatements(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddSetupWithoutRegistryStatements(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddMinimalSetupStatements(ByRef scripts As List(Of String))
    End Sub
    Public Sub AddExtendedSetupStatements(ByRef scripts As List(Of String))
    End Sub

End Module
