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
    ''' Sets [HotelDb] back to multi-user mode after a maintenance step. A failure is ignored.
    ''' </summary>
    Private Sub RestoreMultiUser(ByVal connection As ComApplication)
        Try
            connection.Open("ALTER DATABASE [HotelDb] SET MULTI_USER", , 128)
        Catch
        End Try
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

    ' The clean-up form's statement groups; their SQL is not in the source either.
    Public Sub FillAddendaScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillTaxTransferScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillReceivableScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillRestaurantOrderScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillSupportRequestScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillPosLogScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillPaymentComplementScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillTicketLogScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillCatalogProductScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillCommentSummaryScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillLegacySatScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillScanScripts(ByRef scripts As List(Of String))
    End Sub
    Public Sub FillDistributionScripts(ByRef scripts As List(Of String))
    End Sub

    ''' <summary>
    ''' The file copy's two steps: make sure the destination's folder exists, then copy the source
    ''' file there (overwriting only when asked). Each reports failure as False.
    ''' </summary>
    Public Function TryCreateFolder(ByVal destinationFile As String) As Boolean
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(destinationFile))
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function CopyEntries(ByVal destinationFile As String, ByVal sourceFile As String, ByVal overwrite As Boolean) As Boolean
        Try
            IO.File.Copy(sourceFile, destinationFile, overwrite)
            Return True
        Catch
            Return False
        End Try
    End Function

End Module
