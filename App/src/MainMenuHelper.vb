''' <summary>
''' Holds the shared state behind the main menu and uses it to show or hide menu items, build
''' numbered lookup tables and read license details from the database. LoadLicenseState fills the
''' seat count, day count and license flags that later steer WriteLog, BuildDisplayText and the seat
''' menu items. UpdateMenuVisibility first lets ApplyFeatureVisibility hide items per feature
''' through IsFeatureAllowed, then applies count-driven rules that can show some of them again. The
''' title loaders stage strings in a list, hand them to their Fill method to become a translated
''' two-column DataTable, and the list is emptied afterwards. LoadMappings parses a stored setting
''' into two parallel lists that FindMappedValue searches by numeric key. Every method with a body
''' except CreateMonthTable catches its own exceptions, either silently or with a timed alert, and
''' falls back to a default instead of propagating.
''' </summary>
Public NotInheritable Class MainMenuHelper

#Region "Değişken Tanımla"
    ''' <summary>
    ''' Twelve flags that start False and are only ever switched on, by SetFeatureFlag for ids 1 to
    ''' 12 as passed to EnableFeatures; nothing in this class turns them back off.
    ''' </summary>
    Public Shared FeatureOneEnabled As Boolean = False
    Public Shared FeatureTwoEnabled As Boolean = False
    Public Shared FeatureThreeEnabled As Boolean = False
    Public Shared FeatureFourEnabled As Boolean = False
    Public Shared FeatureFiveEnabled As Boolean = False
    Public Shared FeatureSixEnabled As Boolean = False
    Public Shared FeatureSevenEnabled As Boolean = False
    Public Shared FeatureEightEnabled As Boolean = False
    Public Shared FeatureNineEnabled As Boolean = False
    Public Shared FeatureTenEnabled As Boolean = False
    Public Shared FeatureElevenEnabled As Boolean = False
    Public Shared FeatureTwelveEnabled As Boolean = False

    Public Shared CallerIdentifier As New AlnoLin.IO.CallerID
    Public Shared LastMessage As String = String.Empty
    Public Shared ServerAddress As String
    Public Shared DatabaseName As String
    Public Shared DefaultTitle As String = CallerVerifier.GetString2(-1144101506)
    Public Shared DefaultMode As Byte = 1
    Public Shared RetryCount As Integer
    Public Shared IsLoggedIn As Boolean = False
    Public Shared EditionName As String
    Public Shared UserName As String

    ''' <summary>
    ''' UpdateMenuVisibility compares against this exact starting value: while the field still
    ''' equals 657893, the three FormLauncher counts are not refreshed from LicenseManager, so
    ''' assigning any other value here is what turns that refresh on.
    ''' </summary>
    Public Shared SentinelValue As Integer = 657893

    Public Shared QueuedNames As New List(Of String)
    Public Shared QueuedValues As New List(Of String)
    ''' <summary>
    ''' Parallel lists filled by LoadMappings: index i of MappingKeys and index i of MappingValues
    ''' come from the same stored entry, so they have to be added to and cleared together for
    ''' FindMappedValue to return the right value.
    ''' </summary>
    Public Shared MappingKeys As New List(Of String)
    Public Shared MappingValues As New List(Of String)
    Public Shared PollInterval As Integer
    Public Shared CurrentUser As String

    Public Shared HostName As String = String.Empty
    Public Shared PortNumber As String = String.Empty
    Public Shared ProfileName As String = String.Empty
    Public Shared ApplicationPath As String = String.Empty
    Public Shared CredentialToken As String = String.Empty

    Public Shared ListSeparator As Char = ","c
    Public Shared DecimalSeparator As Char = "."c

    Public Shared LastQuery As String = String.Empty
    Public Shared LastResult As String = String.Empty

    ''' <summary>
    ''' Titles are staged here by LoadReportTitles and removed again by FillReportTable once they
    ''' have become rows of ReportTable; SectionTitles and SectionTable follow the same pairing.
    ''' </summary>
    Public Shared ReportTitles As New List(Of String)
    Public Shared ReportTable As New DataTable
    Public Shared SectionTitles As New List(Of String)
    Public Shared SectionTable As New DataTable
    ''' <summary>
    ''' Gates EnableFeatures and the limit text in BuildDisplayText; while False, EnableFeatures
    ''' does nothing and BuildDisplayText returns the plain column name plus any suffix.
    ''' </summary>
    Public Shared IsConfigured As Boolean = False
    ' Flags and texts the program reads here; nothing in the source sets them.
    Public Shared IsColumnEditRestricted As Boolean
    Public Shared DatabaseProvider As String
    Public Shared UseGridSource As Boolean
    Public Shared DisplayFlag As Boolean
    Public Shared IsEditAllowed As Boolean
    Public Shared UseDisplayNames As Boolean
    Public Shared PolicyEnabled As Boolean
    Public Shared IsSimpleMode As Boolean
    Public Shared DefaultFlag As Boolean
    Public Shared ShowInvest As Boolean
    Public Shared UseUserData As Boolean
    Public Shared LogBuffer As String
    Public Shared LoginFlag As Boolean
    Public Shared NameColumnEditable As Boolean
    Public Shared licenza_operat As String
    Public Shared AllowInlineEdit As Boolean
    Public Shared IsFieldEditRestricted As Boolean
    Public Shared PrimaryDisplayEnabled As Boolean
    Public Shared UseCodePrefix As Boolean
    Public Shared UseBranchFilter As Boolean
    Public Shared StatusText As String = String.Empty
    ''' <summary>
    ''' LoadLicenseState overwrites both of these from its query row; a DaysRemaining above zero
    ''' picks the variants in BuildDisplayText that embed the day count.
    ''' </summary>
    Public Shared MaxSeats As Integer
    Public Shared DaysRemaining As Integer

    ''' <summary>
    ''' Also read from the license row by LoadLicenseState: ReportsEnabled gates WriteLog, and
    ''' IsTrialLicense chooses which family of expressions BuildDisplayText builds.
    ''' </summary>
    Public Shared ReportsEnabled As Boolean = False
    Public Shared IsTrialLicense As Boolean = False
    Public Shared IsExpired As Boolean = False

#End Region

    ''' <summary>
    ''' Stages the eleven section titles in list order, then calls FillSectionTable with numbering
    ''' on and no sort, so row IDs run 1 to 11 in this order. An exception while adding stops the
    ''' remaining steps silently; FillSectionTable reports its own failures.
    ''' </summary>
    Public Shared Sub LoadSectionTitles()
        Try
            SectionTitles.Add(CallerVerifier.GetString2(-1143748823))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748852))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748377))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748390))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748429))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748460))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748531))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748550))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748585))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748148))
            SectionTitles.Add(CallerVerifier.GetString2(-1143748171))

            FillSectionTable(True, String.Empty)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Turns the staged SectionTitles into rows of SectionTable: two columns are added, then each
    ''' title becomes a row whose integer column holds its 1-based position and whose text column
    ''' holds the translated title. The staged list is emptied at the end, so calling this again
    ''' without restaging the titles adds no rows.
    ''' </summary>
    Public Shared Sub FillSectionTable(ByVal number As Boolean, ByVal sortText As String)
        Try
            SectionTable.TableName = CallerVerifier.GetString2(-1143278877)
            ' Both column names are used again as the row indexers in the loop, so the names here
            ' and below have to stay identical.
            DataAccess.AddIntColumn(SectionTable, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddStringColumn(SectionTable, CallerVerifier.GetString2(-1144855954), False, 0, String.Empty, String.Empty, -1)
            For i As Integer = 0 To SectionTitles.Count - 1
                Dim row As DataRow = SectionTable.NewRow
                row(CallerVerifier.GetString2(-1144101327)) = i + 1
                ' With number True the text gets a fixed separator plus the position appended; for
                ' the third title that is the translated title, the separator, then 3. IIf
                ' evaluates both branches, which here only costs building a string.
                row(CallerVerifier.GetString2(-1144855954)) = TranslationModule.Translate(SectionTitles(i)) & IIf(number, CallerVerifier.GetString2(-1144120496) & (i + 1).ToString, String.Empty)
                SectionTable.Rows.Add(row)
            Next

            ' An empty sortText leaves DefaultView unsorted; a non-empty one is applied to the
            ' view only, so the table's Rows keep insertion order and only consumers of
            ' DefaultView see the sort. A Nothing sortText makes Length throw and ends in the
            ' alert handler before the titles are cleared.
            If sortText.Length > 0 Then
                Dim view As DataView = SectionTable.DefaultView
                view.Sort = sortText
            End If

            ' Reached only after every row was added; an exception earlier leaves the titles still
            ' staged.
            SectionTitles.Clear()
        Catch ex As Exception
            ' The failure is reported through GridHelper.ShowTimedAlert instead of being rethrown,
            ' so callers get no signal beyond the alert.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143748206) & ex.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' Writes one log record by building a statement from the current AppHelper.SelectedFilter, one
    ''' of two fixed texts chosen by DataAccess.IsDirty, the numeric code and the message, and
    ''' running it through DataAccess2.ExecuteNonQueryWithProgress. Nothing is written unless
    ''' ReportsEnabled is True, which LoadLicenseState sets from the license row; any failure is
    ''' swallowed, so a lost entry goes unnoticed.
    ''' </summary>
    Public Shared Sub WriteLog(ByVal code As Integer, ByVal message As String)
        Try
            If ReportsEnabled = False Then Exit Sub
            ' The message sits inside quotes in the statement, so each single quote is doubled and
            ' a Nothing message becomes an empty string; for example O'Neil is written as O''Neil.
            Dim sql As String = CallerVerifier.GetString2(-1143748242) & AppHelper.SelectedFilter & CallerVerifier.GetString2(-1144016215) & IIf(DataAccess.IsDirty = True, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144066343) & code & CallerVerifier.GetString2(-1144185606) & If(message, String.Empty).Replace("'", "''") & CallerVerifier.GetString2(-1144101318)
            DataAccess2.ExecuteNonQueryWithProgress(sql, String.Empty, 0, 30)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Returns the same statement text that WriteLog would execute, without running it and without
    ''' checking ReportsEnabled. The message is appended exactly as given, with no quote doubling,
    ''' so text containing a single quote gives different output from WriteLog's. The result is
    ''' typed Object; on failure it is an empty string.
    ''' </summary>
    Public Shared Function BuildLogMessage(ByVal code As Integer, ByVal message As String) As Object
        Try
            Return CallerVerifier.GetString2(-1143748242) & AppHelper.SelectedFilter & CallerVerifier.GetString2(-1144016215) & IIf(DataAccess.IsDirty = True, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144066343) & code & CallerVerifier.GetString2(-1144185606) & message & CallerVerifier.GetString2(-1144101318)
        Catch
            Return String.Empty
        End Try
    End Function


#Region "ayrı log kayıtları "
    ''' <summary>
    ''' Stages the 238 report titles in list order, then calls FillReportTable with numbering on and
    ''' no sort, so each title's row ID is its position in this list; inserting or removing an entry
    ''' shifts the ID of every title after it. An exception while adding stops the rest silently.
    ''' </summary>
    Public Shared Sub LoadReportTitles()

        Try

            ReportTitles.Add(CallerVerifier.GetString2(-1143748297))
            ReportTitles.Add(CallerVerifier.GetString2(-1143748330))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747891))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747928))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747967))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747994))
            ReportTitles.Add(CallerVerifier.GetString2(-1143748005))
            ReportTitles.Add(CallerVerifier.GetString2(-1143748060))
            ReportTitles.Add(CallerVerifier.GetString2(-1143748067))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747588))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747619))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747650))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747693))
            ReportTitles.Add(CallerVerifier.GetString2(-1143205098))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747716))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747799))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747838))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747333))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747368))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747395))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747434))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747465))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747500))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747573))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747102))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747121))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747166))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747195))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747226))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747251))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747282))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747315))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746838))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746889))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746984))
            ReportTitles.Add(CallerVerifier.GetString2(-1143747049))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746678))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746727))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746788))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746319))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746350))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746383))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746446))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746523))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746072))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746135))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746200))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746261))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745812))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745861))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745892))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745955))
            ReportTitles.Add(CallerVerifier.GetString2(-1143746042))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745545))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745630))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745695))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745706))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745761))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745318))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745403))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745462))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745479))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745032))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745111))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745128))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745233))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744774))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744859))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744922))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744981))
            ReportTitles.Add(CallerVerifier.GetString2(-1143745016))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744525))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744630))
            ReportTitles.Add(CallerVerifier.GetString2(-1143663373))
            ReportTitles.Add(CallerVerifier.GetString2(-1143661641))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744703))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744720))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744309))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744370))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744441))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744502))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744053))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744076))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744135))
            ReportTitles.Add(CallerVerifier.GetString2(-1143744194))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743777))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743858))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743905))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743992))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743503))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743564))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743617))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743734))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743249))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743294))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743299))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743390))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743395))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743466))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743063))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743078))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743119))
            ReportTitles.Add(CallerVerifier.GetString2(-1143743174))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742739))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742756))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742833))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742864))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742925))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742466))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742567))
            ReportTitles.Add(CallerVerifier.GetString2(-1143742652))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758599))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758718))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758783))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758836))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758345))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758416))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758517))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758578))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758169))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758214))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758315))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757898))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757965))
            ReportTitles.Add(CallerVerifier.GetString2(-1143758054))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757631))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757688))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757733))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757332))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757397))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757494))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757519))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757152))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757217))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757284))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756871))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756958))
            ReportTitles.Add(CallerVerifier.GetString2(-1143757019))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756572))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756653))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756718))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756781))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756332))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756399))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756478))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756505))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756054))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756079))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756134))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756199))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755814))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755935))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755970))
            ReportTitles.Add(CallerVerifier.GetString2(-1143756003))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755582))
            ReportTitles.Add(CallerVerifier.GetString2(-1143677184))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755597))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755704))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755741))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755758))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755349))
            ReportTitles.Add(CallerVerifier.GetString2(-1144170895))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755376))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755401))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755476))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755493))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755064))
            ReportTitles.Add(CallerVerifier.GetString2(-1143639236))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755077))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755188))
            ReportTitles.Add(CallerVerifier.GetString2(-1143755249))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754814))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754871))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754932))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754945))
            ReportTitles.Add(CallerVerifier.GetString2(-1143637710))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754994))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754507))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754570))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754627))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754692))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754251))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754316))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754369))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754460))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754001))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754018))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754105))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754122))
            ReportTitles.Add(CallerVerifier.GetString2(-1143754201))
            ReportTitles.Add(CallerVerifier.GetString2(-1144503181))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753752))
            ReportTitles.Add(CallerVerifier.GetString2(-1144330845))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753763))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753876))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753973))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753530))
            ReportTitles.Add(CallerVerifier.GetString2(-1143344516))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753593))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753662))
            ReportTitles.Add(CallerVerifier.GetString2(-1143344469))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753723))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753256))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753323))
            ReportTitles.Add(CallerVerifier.GetString2(-1143651306))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753414))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752975))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753028))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753111))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753152))
            ReportTitles.Add(CallerVerifier.GetString2(-1143753209))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752766))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752795))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752814))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752917))
            ReportTitles.Add(CallerVerifier.GetString2(-1142986962))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752934))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752483))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752576))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752637))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752654))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752193))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752288))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752343))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752354))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752421))
            ReportTitles.Add(CallerVerifier.GetString2(-1143751986))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752051))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752128))
            ReportTitles.Add(CallerVerifier.GetString2(-1143803069))
            ReportTitles.Add(CallerVerifier.GetString2(-1143752143))
            ReportTitles.Add(CallerVerifier.GetString2(-1143533583))
            ReportTitles.Add(CallerVerifier.GetString2(-1143834409))
            ReportTitles.Add(CallerVerifier.GetString2(-1143751698))
            ReportTitles.Add(CallerVerifier.GetString2(-1143751769))
            ReportTitles.Add(CallerVerifier.GetString2(-1143751784))
            ReportTitles.Add(CallerVerifier.GetString2(-1144327083))
            ReportTitles.Add(CallerVerifier.GetString2(-1143696985))

            FillReportTable(True, String.Empty)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same steps as FillSectionTable on ReportTitles and ReportTable, with the same table
    ''' name and the same column names; only the alert prefix differs. ReportTitles is emptied at
    ''' the end, so a second call without restaging adds no rows.
    ''' </summary>
    Public Shared Sub FillReportTable(ByVal number As Boolean, ByVal sortText As String)
        Try
            ReportTable.TableName = CallerVerifier.GetString2(-1143278877)
            DataAccess.AddIntColumn(ReportTable, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddStringColumn(ReportTable, CallerVerifier.GetString2(-1144855954), False, 0, String.Empty, String.Empty, -1)
            For i As Integer = 0 To ReportTitles.Count - 1
                Dim row As DataRow = ReportTable.NewRow
                row(CallerVerifier.GetString2(-1144101327)) = i + 1
                row(CallerVerifier.GetString2(-1144855954)) = TranslationModule.Translate(ReportTitles(i)) & IIf(number, CallerVerifier.GetString2(-1144120496) & (i + 1).ToString, String.Empty)
                ReportTable.Rows.Add(row)
            Next

            If sortText.Length > 0 Then
                Dim view As DataView = ReportTable.DefaultView
                view.Sort = sortText
            End If

            ReportTitles.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143751863) & ex.Message.ToString, 10000)
        End Try


    End Sub

#End Region


    ''' <summary>
    ''' Decides whether a feature id is permitted by querying the database, unless
    ''' AppHelper.IsLicenseValid already grants everything. The first query counts entries for
    ''' AppHelper.RetryCount and the feature id; a count of zero means no entry exists and the
    ''' feature is allowed. Otherwise a second query reads the given column for the same pair and
    ''' returns its boolean. Any exception, including a failed query, gives False, which
    ''' ApplyFeatureVisibility turns into hiding the item.
    ''' </summary>
    Public Shared Function IsFeatureAllowed(ByVal featureId As Integer, ByVal columnName As String) As Boolean
        Try
            If AppHelper.IsLicenseValid = True Then Return True
            ' The query text is stored in the shared DataAccess.ControlTypeName before running, so
            ' each call overwrites whatever that field held; CheckActivation writes the same
            ' field.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143751866) & AppHelper.RetryCount.ToString & CallerVerifier.GetString2(-1143751928) & featureId.ToString & CallerVerifier.GetString2(-1144100262)
            If DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) = 0 Then Return True
            ' columnName goes into the query text unchanged; every caller in this class passes the
            ' same fixed name.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143582640) & columnName & CallerVerifier.GetString2(-1143751917) & AppHelper.RetryCount.ToString & CallerVerifier.GetString2(-1143751928) & featureId.ToString & CallerVerifier.GetString2(-1144100262)
            Return DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a fresh twelve-row table with an integer column and a text column, pairing the
    ''' numbers 1 to 12 with the month texts in array order. Unlike the other builders it has no
    ''' exception handler, so a failure propagates to the caller.
    ''' </summary>
    Public Shared Function CreateMonthTable() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add(CallerVerifier.GetString2(-1144101327), GetType(Integer))
        dt.Columns.Add(CallerVerifier.GetString2(-1144310298), GetType(String))

        Dim months() As String = {CallerVerifier.GetString2(-1143751436), CallerVerifier.GetString2(-1143751471), CallerVerifier.GetString2(-1143751492), CallerVerifier.GetString2(-1143751545), CallerVerifier.GetString2(-1143751576), CallerVerifier.GetString2(-1143751553), CallerVerifier.GetString2(-1143751614), CallerVerifier.GetString2(-1143751595), CallerVerifier.GetString2(-1143751620), CallerVerifier.GetString2(-1143751649), CallerVerifier.GetString2(-1143751194), CallerVerifier.GetString2(-1143751219)}
        For i As Integer = 1 To 12
            ' months is zero-based while the numbers start at 1, hence i - 1: row 1 takes
            ' months(0) and row 12 takes months(11).
            dt.Rows.Add(New Object() {i, months(i - 1)})
        Next

        Return dt
    End Function


    ''' <summary>
    ''' Gets a folder from AppHelper.GetOrCreateFolder and passes its path to
    ''' AppHelper.OpenDirectoryPath; this method writes no settings itself, and any failure is
    ''' swallowed.
    ''' </summary>
    Public Shared Sub SaveConfiguration()
        Try
            Dim folder As String = AppHelper.GetOrCreateFolder()
            AppHelper.OpenDirectoryPath(folder)
        Catch
        End Try
    End Sub

#Region " PARA BİRİMİ TABLOSU"
    ''' <summary>
    ''' Rebuilds MappingKeys and MappingValues from one stored setting string, whose entries are
    ''' separated by semicolons and each hold a key, a fixed separator and a value. Both lists are
    ''' cleared before parsing, so a reload replaces rather than appends. If reading the setting
    ''' throws, the lists keep their old contents; a failure inside the loop leaves them partly
    ''' filled and shows an alert.
    ''' </summary>
    Public Shared Sub LoadMappings()
        Try

            Dim stored As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143751254), String.Empty))
            MappingKeys.Clear()
            MappingValues.Clear()
            Dim entries As New List(Of String)
            ' Empty entries, such as the one after a trailing semicolon, are skipped below, and so
            ' is any entry without the separator, so a key is never added without its value.
            entries = stored.Split(";"c).ToList
            For i As Integer = 0 To entries.Count - 1
                If entries(i).Length > 0 Then
                    Dim pos As Integer = entries(i).IndexOf(CallerVerifier.GetString2(-1144132237))
                    If pos > -1 Then
                        Dim strKey As String = entries(i).Substring(0, pos)
                        ' The value starts two characters past the separator's starting position
                        ' and runs to the end of the entry. For a 10-character entry with the
                        ' separator at position 3, the key is characters 0 to 2 and the value is
                        ' the 5 characters from position 5 to 9.
                        Dim strValue As String = entries(i).Substring(pos + 2, entries(i).Length - pos - 2)

                        MappingKeys.Add(strKey)
                        MappingValues.Add(strValue)
                    End If

                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028205) & ex.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the value whose stored key parses to the same decimal as key, scanning MappingKeys
    ''' from the start so the first match wins when keys repeat. Keys are parsed with
    ''' NumberStyles.Any under the current culture, so 2 and 2.00 both match 2 where that culture
    ''' uses a dot for decimals. No match gives an empty string; a key that fails to parse before a
    ''' match is found throws, which also returns an empty string.
    ''' </summary>
    Public Shared Function FindMappedValue(ByVal key As Decimal) As String
        Try
            Dim sn As Integer = -1
            For i As Integer = 0 To MappingKeys.Count - 1
                If Decimal.Parse(MappingKeys(i), Globalization.NumberStyles.Any) = key Then
                    sn = i
                    Exit For
                End If
            Next
            If sn > -1 Then
                Return MappingValues(sn)
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function

#End Region

#Region " KUR GETİRME / SİLME"

    ''' <summary>
    ''' Runs up to four count queries that share one condition, built from DataAccess.LogFolderName
    ''' on both sides of a fixed fragment, and returns True as soon as one count is above zero; it
    ''' returns False only when all four counts are zero. If any query throws, an alert is shown and
    ''' True is returned, the same result as a found row.
    ''' </summary>
    Public Shared Function CheckActivation() As Boolean

        Try

            Dim condition As String = DataAccess.LogFolderName & CallerVerifier.GetString2(-1143751235) & DataAccess.LogFolderName
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143751284) & condition
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count > 0 Then Return True

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143751357) & condition
            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count > 0 Then Return True


            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143751416) & condition
            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count > 0 Then Return True

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143750966) & condition
            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count > 0 Then Return True

            Return False

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143750990) & ex.Message.ToString, 10000)
            Return True
        End Try

    End Function
#End Region
    ''' <summary>
    ''' Reads a single byte through DataAccess2.GetByteByLookup and maps codes 1, 2 and 3 to three
    ''' fixed names, storing the result in the shared EditionName before returning it. Any other
    ''' code leaves EditionName unchanged, so the previous name is returned, or Nothing if none was
    ''' ever set. On an exception the code-1 name is returned, but EditionName is not updated.
    ''' </summary>
    Public Shared Function GetEditionName() As String
        Try

            Dim editionCode As Byte = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1144293758))

            If editionCode = 1 Then
                EditionName = CallerVerifier.GetString2(-1144125052)
            ElseIf editionCode = 2 Then
                EditionName = CallerVerifier.GetString2(-1144293521)
            ElseIf editionCode = 3 Then
                EditionName = CallerVerifier.GetString2(-1144293512)
            End If

            Return EditionName
        Catch
            Return CallerVerifier.GetString2(-1144125052)
        End Try
    End Function


    ''' <summary>
    ''' Returns either the plain column name or a longer expression that wraps it with the license
    ''' limits, then appends suffix. The plain name is used when IsConfigured is False or applyLimit
    ''' is False. Otherwise IsTrialLicense picks one of two families and DaysRemaining above zero
    ''' picks the variant that embeds the day count, giving four outcomes; for a non-trial license
    ''' with DaysRemaining of 0 or less the result is a fixed text that does not contain columnName
    ''' at all.
    ''' </summary>
    Public Shared Function BuildDisplayText(ByVal columnName As String, ByVal suffix As String, ByVal applyLimit As Boolean, ByVal tableName As String) As String
        Try
            Dim result As String

            If IsConfigured = True Then
                If applyLimit = False Then
                    result = columnName
                Else
                    If IsTrialLicense = True Then
                        If DaysRemaining > 0 Then
                            ' The trial variant with days left uses columnName twice and
                            ' DaysRemaining once, together with a qualified path from
                            ' DataAccess.BuildQualifiedPath and DataAccess.FalseText; with
                            ' DaysRemaining 5, the digit 5 appears verbatim in the returned text.
                            result = CallerVerifier.GetString2(-1143751026) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832068), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144185839) & DataAccess.FalseText & CallerVerifier.GetString2(-1144066343) & columnName & CallerVerifier.GetString2(-1143751013) & columnName & CallerVerifier.GetString2(-1144066343) & DaysRemaining & CallerVerifier.GetString2(-1143751018)
                        Else
                            result = CallerVerifier.GetString2(-1143751026) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832068), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144185839) & DataAccess.FalseText & CallerVerifier.GetString2(-1144066343) & columnName & CallerVerifier.GetString2(-1143751068)
                        End If
                    Else
                        If DaysRemaining > 0 Then
                            result = CallerVerifier.GetString2(-1143751051) & columnName & CallerVerifier.GetString2(-1144066343) & DaysRemaining & CallerVerifier.GetString2(-1143751103)
                        Else
                            result = CallerVerifier.GetString2(-1143751088)
                        End If
                    End If
                End If
            Else
                result = columnName
            End If

            ' A non-empty suffix is joined after a fixed separator. A Nothing suffix makes Length
            ' throw, which lands in the handler and returns just columnName, dropping any limit
            ' expression built above.
            If suffix.Length > 0 Then
                result = result & CallerVerifier.GetString2(-1143751133) & suffix
            End If

            Return result
        Catch
            Return columnName
        End Try
    End Function

    ''' <summary>
    ''' Refreshes menu item visibility in a fixed order: feature checks first, then the optional
    ''' count refresh, then three count-driven rules. Because the count rules run last,
    ''' ConsumptionTaxItem can be hidden by feature 12 in ApplyFeatureVisibility and then set to
    ''' Always again here when TotalPages is 1 and DataAccess.IsDirty is True.
    ''' </summary>
    Public Shared Sub UpdateMenuVisibility()
        Try
            ApplyFeatureVisibility()
            ' The three counts come from LicenseManager only after SentinelValue has been changed
            ' from its starting 657893; otherwise the FormLauncher values already in place are
            ' used as they stand.
            If SentinelValue <> 657893 Then FormLauncher.ActiveFilterCount = LicenseManager.RequestSecondaryCount(False)
            If SentinelValue <> 657893 Then FormLauncher.PageSize = LicenseManager.RequestTertiaryCount(False)
            If SentinelValue <> 657893 Then FormLauncher.TotalPages = LicenseManager.RequestPrimaryCount(False)

            ' Or and And here do not short-circuit, so every operand is evaluated, including the
            ' RecordExists query whenever the ElseIf is reached. AverageCostItem is hidden when
            ' PageSize is 0 or IsDirty is False, shown when PageSize is 1, IsDirty is True and the
            ' record check passes, and left as it was in any other case, for example PageSize 2.
            If FormLauncher.PageSize = 0 Or DataAccess.IsDirty = False Then
                AppHost.AppHost.AppHost.AverageCostItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ElseIf FormLauncher.PageSize = 1 And DataAccess.IsDirty = True And SqlClauseBuilder.RecordExists(String.Empty, CallerVerifier.GetString2(-1144646309)) Then
                AppHost.AppHost.AppHost.AverageCostItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

            ' When this record check fails, ActiveFilterCount is forced to 0, which the next rule
            ' turns into hiding FilterFeatureItem regardless of the count refreshed above.
            If SqlClauseBuilder.RecordExists(String.Empty, CallerVerifier.GetString2(-1144588469)) = False Then FormLauncher.ActiveFilterCount = 0
            If FormLauncher.ActiveFilterCount = 0 Or DataAccess.IsDirty = False Then
                AppHost.AppHost.AppHost.FilterFeatureItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ElseIf FormLauncher.ActiveFilterCount = 1 And DataAccess.IsDirty = True Then
                AppHost.AppHost.AppHost.FilterFeatureItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

            ' Unlike the two rules above, a False IsDirty does not hide ConsumptionTaxItem; only a
            ' TotalPages of 0 does.
            If FormLauncher.TotalPages = 0 Then
                AppHost.AppHost.AppHost.ConsumptionTaxItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ElseIf FormLauncher.TotalPages = 1 And DataAccess.IsDirty = True Then
                AppHost.AppHost.AppHost.ConsumptionTaxItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143751112) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the menu items whose feature IsFeatureAllowed rejects, and changes nothing when
    ''' AppHelper.IsLicenseValid is True. It only ever sets Never, never Always, so an item hidden
    ''' by an earlier call stays hidden until other code shows it. Each of the 22 feature checks may
    ''' run two database queries; an exception while setting an item stops the remaining checks
    ''' silently.
    ''' </summary>
    Private Shared Sub ApplyFeatureVisibility()
        Try
            If AppHelper.IsLicenseValid = True Then Exit Sub
            ' BaseDefinitionsItem is hidden whenever the license is not valid, with no feature
            ' check.
            AppHost.AppHost.AppHost.BaseDefinitionsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(11, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.BrandSymbolItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(12, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.ConsumptionTaxItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(13, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.ProductTypeItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(14, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.PropertyItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(15, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.StaffGroupItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(16, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.ProfessionItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(17, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.NoticeDescriptionItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(18, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.PaymentItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(19, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.CurrencyTypeItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(20, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.CashAccountPlanItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(21, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.BankAccountPlanItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(22, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.CounterpartContactsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(23, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.InternalContactsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(24, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.ContractorsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(25, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.WorkTypeItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(26, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.DeliveryNoteRemarksItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(27, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.ProjectsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(28, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.SupplyTypesItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(29, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.PaymentTermsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(30, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.WarehousesItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not IsFeatureAllowed(31, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.ExchangeRateItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ' The id jumps from 31 to 212 here; every check passes the same column name, so only
            ' the id varies between the queries.
            If Not IsFeatureAllowed(212, CallerVerifier.GetString2(-1144247508)) Then AppHost.AppHost.AppHost.ExchangeRateSettingsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Layout for the Win32 GetLastInputInfo call: Size has to be set to the structure's byte size,
    ''' 8 for these two Int32 fields, before calling, and Time receives the system tick count at the
    ''' last input event.
    ''' </summary>
    Public Structure LastInputInfo
        Dim Size As Int32
        Dim Time As Int32
    End Structure

    ''' <summary>
    ''' Returns False when the call fails, for example if Size was not set. Time holds an unsigned
    ''' tick count in a signed field, so values past Int32.MaxValue read as negative.
    ''' </summary>
    Declare Function GetLastInputInfo Lib "user32.dll" (ByRef info As LastInputInfo) As Boolean



    ''' <summary>
    ''' Reads the license row with one query over five qualified paths, copies its seat count,
    ''' remaining days and three flags into the shared fields, and then sets the seat menu items
    ''' from the seat count. DataAccess.IsDirty chooses a SqlClient reader on
    ''' DataAccess.ConnectionString, otherwise an OleDb reader on DataAccess2.ConnectionString. Only
    ''' the first row is used; with no rows every field keeps its previous value.
    ''' </summary>
    Public Shared Sub LoadLicenseState()
        Try

            Dim sqlReader As SqlClient.SqlDataReader
            Dim oleReader As OleDb.OleDbDataReader

            Dim sql As String = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143751116), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143751148) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143750712), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143750704) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143750733), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143750755) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143750798), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143750818) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143750851), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143750907)

            ' Both branches read the same five columns into the same fields, so a column added in
            ' one branch has to be added in the other.
            If DataAccess.IsDirty = True Then
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, False)
                If sqlReader.HasRows = True Then
                    sqlReader.Read()
                    ' CInt and CBool throw on a DBNull value, which ends the method in the alert
                    ' handler with the fields assigned so far kept and the seat items untouched.
                    MaxSeats = CInt(sqlReader.Item(CallerVerifier.GetString2(-1143766848)))
                    DaysRemaining = CInt(sqlReader.Item(CallerVerifier.GetString2(-1143766867)))
                    ReportsEnabled = CBool(sqlReader.Item(CallerVerifier.GetString2(-1143766858)))
                    IsTrialLicense = CBool(sqlReader.Item(CallerVerifier.GetString2(-1143766889)))
                    IsExpired = CBool(sqlReader.Item(CallerVerifier.GetString2(-1143766920)))
                End If
                sqlReader.Close()
            Else
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, False)
                If oleReader.HasRows = True Then
                    oleReader.Read()
                    MaxSeats = CInt(oleReader.Item(CallerVerifier.GetString2(-1143766848)))
                    DaysRemaining = CInt(oleReader.Item(CallerVerifier.GetString2(-1143766867)))
                    ReportsEnabled = CBool(oleReader.Item(CallerVerifier.GetString2(-1143766858)))
                    IsTrialLicense = CBool(oleReader.Item(CallerVerifier.GetString2(-1143766889)))
                    IsExpired = CBool(oleReader.Item(CallerVerifier.GetString2(-1143766920)))
                End If
                oleReader.Close()
            End If

            ' The seat items follow MaxSeats: above zero shows LicenseSeatsItem, enables
            ' SeatManagementItem and tags it 1; zero or negative hides, disables and tags it 0.
            ' This also runs when no row was found, using whatever MaxSeats held before.
            If MaxSeats > 0 Then
                AppHost.AppHost.AppHost.LicenseSeatsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                AppHost.AppHost.AppHost.SeatManagementItem.Enabled = True
                AppHost.AppHost.AppHost.SeatManagementItem.Tag = 1
            Else
                AppHost.AppHost.AppHost.LicenseSeatsItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                AppHost.AppHost.AppHost.SeatManagementItem.Enabled = False
                AppHost.AppHost.AppHost.SeatManagementItem.Tag = 0
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143037699) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Switches on the feature flags named in a comma-separated id list, but only when IsConfigured
    ''' is True. Blank parts are skipped, and Convert.ToInt32 accepts surrounding spaces, so "1,
    ''' 3,,12" turns on features 1, 3 and 12. A part that is not an integer throws and shows an
    ''' alert; the ids after it are not processed, while flags set before it stay on.
    ''' </summary>
    Public Shared Sub EnableFeatures(ByVal permissions As String)
        Try
            If IsConfigured = False Then Exit Sub
            Dim parts As String() = permissions.Split(","c)
            For yy As Integer = 0 To parts.Length - 1
                If parts(yy).Trim.Length > 0 Then
                    Dim featureId As Integer = Convert.ToInt32(parts(yy))
                    SetFeatureFlag(featureId)
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Maps ids 1 to 12 onto the twelve flags; any other id changes nothing. Flags are only set to
    ''' True here, so repeated calls accumulate.
    ''' </summary>
    Private Shared Sub SetFeatureFlag(ByVal featureId As Integer)
        Try
            If featureId = 1 Then FeatureOneEnabled = True
            If featureId = 2 Then FeatureTwoEnabled = True
            If featureId = 3 Then FeatureThreeEnabled = True
            If featureId = 4 Then FeatureFourEnabled = True
            If featureId = 5 Then FeatureFiveEnabled = True
            If featureId = 6 Then FeatureSixEnabled = True
            If featureId = 7 Then FeatureSevenEnabled = True
            If featureId = 8 Then FeatureEightEnabled = True
            If featureId = 9 Then FeatureNineEnabled = True
            If featureId = 10 Then FeatureTenEnabled = True
            If featureId = 11 Then FeatureElevenEnabled = True
            If featureId = 12 Then FeatureTwelveEnabled = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Updates a button's caption, Tag and TabIndex from the lookup's current value, but only when
    ''' GridHelper.ValidateLookUpEdit accepts the lookup. TabIndex acts as a marker: 0 with an empty
    ''' Tag when the default count is shown, 1 when Tag holds a joined list. The caption uses the
    ''' same format text in every case, filled with either defaultCount or the number of joined
    ''' items.
    ''' </summary>
    Public Shared Sub UpdateCountButton(ByVal lookUp As DevExpress.XtraEditors.LookUpEdit, ByVal button As DevExpress.XtraEditors.SimpleButton, ByVal defaultCount As Integer)
        Try
            If GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, False) = True Then
                If lookUp.EditValue = 0 Then
                    button.Tag = String.Empty
                    button.TabIndex = 0
                    button.Text = String.Format(CallerVerifier.GetString2(-1143766949), defaultCount)
                Else
                    ' The query text built from the selected value is kept in
                    ' AppHelper.LastReportPath, so it is still there after this call returns.
                    AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1143767030), lookUp.EditValue)
                    Dim joined As String = DataAccess2.ConcatenateColumn(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144066343), False)
                    If joined.Length > 0 Then
                        button.Tag = joined
                        button.TabIndex = 1
                        ' The item count is the number of commas plus one: a joined text of 4,7,9
                        ' has two commas and gives 3. An empty joined result falls back to
                        ' defaultCount below.
                        button.Text = String.Format(CallerVerifier.GetString2(-1143766949), joined.Count(Function(c As Char) c = ","c) + 1)
                    Else
                        button.Tag = String.Empty
                        button.TabIndex = 0
                        button.Text = String.Format(CallerVerifier.GetString2(-1143766949), defaultCount)
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
