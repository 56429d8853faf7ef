' Prints, and can export to PDF, the report copies of one saved document, and builds the data set
' that those reports bind to. A caller starts a job through RunPrintJobOperation or one of its
' same-signature aliases. That method copies the job's options into PrintJobRunner's shared fields
' and awaits PreparePrintOperation, which reads the document's series, runs the prompts and
' checks, and hands off to PrintReportsOperation or PrintCopiesOperation. Both of those get their
' data from DispatchDataLoader.LoadDispatchDataSet, which fills header, party, series, line and
' settings tables, relates them and derives display columns. Every step appends the seconds since
' StartedAt to the shared TimingLog, so the shared fields describe one job at a time.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Threading
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices
Imports Newtonsoft.Json

Partial Public NotInheritable Class ReportContext
    Public Shared PendingFiles As New List(Of String)
    Public Shared FailedFiles As New List(Of String)
    Public Shared SkippedFiles As New List(Of String)

#Region " Functions "

    ''' <summary>
    ''' Builds the command text that LoadDispatchDataSet runs to fill its settings table. Fixed
    ''' fragments alternate with setting values read from DataAccess.SettingsKey, and each value
    ''' passes through AppHelper.EscapeQuotes before it joins the string. A setting that is absent
    ''' contributes an empty string, so the fragments around it stay in place and the text keeps its
    ''' shape.
    ''' </summary>
    Public Shared Function BuildSettingsSummary() As String
        ' The switch setting has to read 1. When it is absent, its default False compares unequal
        ' to 1, and the fixed text in the Else branch is returned instead of the assembled one.
        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328789), False) = 1 Then
            Return CallerVerifier.GetString2(-1143923907) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144325737), String.Empty), String)) + CallerVerifier.GetString2(-1143885908) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328366), String.Empty), String)) + CallerVerifier.GetString2(-1143923954) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328628), String.Empty), String)) + CallerVerifier.GetString2(-1143923487) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117404), String.Empty), String)) + CallerVerifier.GetString2(-1143885945) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328379), String.Empty), String)) + CallerVerifier.GetString2(-1143923533) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117424), String.Empty), String)) + CallerVerifier.GetString2(-1143923556) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328555), String.Empty), String)) + CallerVerifier.GetString2(-1143885960) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328592), String.Empty), String)) + CallerVerifier.GetString2(-1143923672) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328602), String.Empty), String)) + CallerVerifier.GetString2(-1143923697) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328619), String.Empty), String)) + CallerVerifier.GetString2(-1143923226) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328328), String.Empty), String)) + CallerVerifier.GetString2(-1143885993) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144105847), String.Empty), String)) + CallerVerifier.GetString2(-1143923288) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328642), String.Empty), String)) + CallerVerifier.GetString2(-1143886020) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143886063), String.Empty), String)) + CallerVerifier.GetString2(-1143885585) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328297), String.Empty), String)) + CallerVerifier.GetString2(-1143885630) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144098548), String.Empty), String)) + CallerVerifier.GetString2(-1143885654) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144106151), String.Empty), String)) + CallerVerifier.GetString2(-1143885634) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118496), String.Empty), String)) + CallerVerifier.GetString2(-1143885665) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117899), String.Empty), String)) + CallerVerifier.GetString2(-1143885701) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328767), String.Empty), String)) + CallerVerifier.GetString2(-1143885753) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328713), String.Empty), String)) + CallerVerifier.GetString2(-1143885740) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885762), String.Empty), String)) + CallerVerifier.GetString2(-1143885821) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885335), String.Empty), String)) + CallerVerifier.GetString2(-1143885325) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885346), String.Empty), String)) + CallerVerifier.GetString2(-1143885402) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885430), String.Empty), String)) + CallerVerifier.GetString2(-1143885422) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885466), String.Empty), String)) + CallerVerifier.GetString2(-1143885490) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328709), String.Empty), String)) + CallerVerifier.GetString2(-1143885486) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328721), String.Empty), String)) + CallerVerifier.GetString2(-1143885530) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329197), String.Empty), String)) + CallerVerifier.GetString2(-1143885557) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329209), String.Empty), String)) + CallerVerifier.GetString2(-1143885544) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329205), String.Empty), String)) + CallerVerifier.GetString2(-1143885076) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329153), String.Empty), String)) + CallerVerifier.GetString2(-1143885071) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329181), String.Empty), String)) + CallerVerifier.GetString2(-1143885114) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329129), String.Empty), String)) + CallerVerifier.GetString2(-1143885142) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117878), String.Empty), String)) + CallerVerifier.GetString2(-1143885122) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118073), String.Empty), String)) + CallerVerifier.GetString2(-1143885164) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118030), String.Empty), String)) + CallerVerifier.GetString2(-1143885199) + AppHelper.EscapeQuotes(CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118060), String.Empty), String)) + CallerVerifier.GetString2(-1143885218)
        Else
            ' This fixed text is also used as the settings table's query in LoadDispatchDataSet,
            ' so that fill step runs whether the switch is on or off.
            Return CallerVerifier.GetString2(-1143885289)
        End If
    End Function

#End Region

#Region " Sub Classes "

    Partial Public NotInheritable Class PrintJobRunner

#Region " Shared Fields "
        Public Shared LogDirectory As String = String.Empty
        ''' <summary>
        ''' Read in RunPrintJobOperation's Finally. When it is True and the job is not a reprint,
        ''' SaveJobLog appends the job's TimingLog under a fixed log name.
        ''' </summary>
        Public Shared WriteLog As Boolean = False
        ''' <summary>
        ''' Grows during a job: each step appends a label, the seconds since StartedAt rounded to
        ''' three places, and a fixed terminator. For example, 2.3456 elapsed seconds are logged as
        ''' 2.346, with the current culture's decimal separator. A new non-reprint job replaces the
        ''' text with a fixed header, while a reprint appends to whatever the previous job left.
        ''' </summary>
        Public Shared TimingLog As String

        Public Shared LogStart As Date
        Public Shared Duration As TimeSpan

        Public Shared StatusText As String
        ''' <summary>
        ''' Holds the job's duration as text, rounded to three places. It is written for the
        ''' completion alert and written again in RunPrintJobOperation's Finally, where it becomes
        ''' the caption of AppHost's elapsed-time item.
        ''' </summary>
        Public Shared ElapsedSeconds As String
        ''' <summary>
        ''' PartyId, SeriesId and AlreadySent are read from the document row in
        ''' PreparePrintOperation. The flags and texts in this block steer that method's prompts and
        ''' checks. Because they are shared, each one keeps the value a previous job left in it
        ''' until something in the current job assigns it again.
        ''' </summary>
        Private Shared PartyId As Integer
        Private Shared SeriesId As Integer
        Private Shared TemplateId As Integer
        Private Shared CopyMode As Short
        Private Shared AskBeforePrint As Boolean
        Private Shared ConfirmationDetail As String
        Private Shared RequireTransmission As Boolean
        Private Shared AskConfirmation As Boolean
        Private Shared PrintAllowed As Boolean
        ''' <summary>
        ''' A value above zero sends PreparePrintOperation down the special-copy path, which skips
        ''' the normal checks. When AskForSpecialPrint is also set, a Yes/No prompt comes first.
        ''' </summary>
        Private Shared SpecialPrintMode As Short
        Private Shared AskForSpecialPrint As Boolean
        Private Shared SeriesFlag As Boolean
        Private Shared SeriesCode As String
        Private Shared SeriesTitle As String

        Private Shared SeriesNumber As Integer
        ''' <summary>
        ''' With its start value of zero, PreparePrintOperation clears DocumentNumber, CurrentPage,
        ''' ReportTitle, CustomerName and ReceiverName, but only when messages are shown. A positive
        ''' count instead leads to the receiver check, which applies when RowIndex is 1.
        ''' </summary>
        Public Shared PendingCount As Integer = 0
        Public Shared DocumentNumber As String
        Public Shared ReportTitle As String
        Public Shared CustomerName As String
        Public Shared ReceiverName As String
        Public Shared ContactEmail As String
        Public Shared LastError As String
        Public Shared RowIndex As Integer
        Public Shared CurrentPage As Integer = 0
        Private Shared NetAmount As Decimal
        Private Shared VatAmount As Decimal
        ''' <summary>
        ''' ExtraAmount1 and ExtraAmount2 receive the two amounts passed to RunPrintJobOperation.
        ''' Both print operations pass them on to LoadDispatchDataSet, which stores them in its own
        ''' shared fields.
        ''' </summary>
        Private Shared ExtraAmount1 As Decimal
        Private Shared ExtraAmount2 As Decimal
        Private Shared GrossAmount As Decimal
        Private Shared DiscountAmount As Decimal
        ''' <summary>
        ''' Holds the last statement that this class built. Each query overwrites it, so its content
        ''' is meaningful only right after it is assigned.
        ''' </summary>
        Private Shared SqlText As String
        ''' <summary>
        ''' Set at the start of RunPrintJobOperation, and every timing entry measures Now minus this
        ''' value. A second job started while the first is still awaiting resets it, and the first
        ''' job's later entries are then measured from the new start.
        ''' </summary>
        Public Shared StartedAt As DateTime
        Public Shared Elapsed As TimeSpan
        ''' <summary>
        ''' The layout file used on the layout path when the series row names no existing per-copy
        ''' file. If it cannot be loaded at the start, that path prints nothing, logs the file name
        ''' and returns False.
        ''' </summary>
        Private Shared DefaultReportFile As String
        Private Shared ReportFolder As String
        ''' <summary>
        ''' Together with element 7 of FormLauncher.CodeChars, this flag decides in
        ''' PreparePrintOperation whether PrintReportsOperation or PrintCopiesOperation runs.
        ''' </summary>
        Private Shared UseReportPrinting As Boolean
        ''' <summary>
        ''' PrintToPrinter, ExportToFile, ExportFlag and ShowCompletionAlert are copied from the
        ''' sendToPrinter, saveToFile, exportOption and notify arguments. PrintToPrinter gates
        ''' printing on the layout path and the confirmation prompt. ExportToFile gates the PDF
        ''' export, and it also lets PreparePrintOperation go on when PrintAllowed is False.
        ''' </summary>
        Private Shared PrintToPrinter As Boolean
        Private Shared ExportToFile As Boolean
        Private Shared ExportFlag As Boolean
        Private Shared ShowCompletionAlert As Boolean
        ''' <summary>
        ''' The form passed to ReportHelper.ExportReportToPdf for the export of each copy.
        ''' </summary>
        Private Shared OwnerForm As XtraForm
        ''' <summary>
        ''' Read from the document row. When it is True, the pre-print validation is skipped even if
        ''' the transmission count is zero.
        ''' </summary>
        Private Shared AlreadySent As Boolean = False
        ''' <summary>
        ''' Reset to False when RunPrintJobOperation starts a job. Any declined prompt or failed
        ''' check in PreparePrintOperation sets it, which skips the remaining steps and makes the
        ''' job end with False.
        ''' </summary>
        Private Shared Cancelled As Boolean = False
        ''' <summary>
        ''' These hold the printer, folder and copy count that the caller passed. An empty string or
        ''' a zero means that the per-copy settings in the series row decide instead.
        ''' </summary>
        Private Shared PrinterOverride As String
        Private Shared FolderOverride As String
        Private Shared CopiesOverride As Byte

#End Region

#Region " Shared Functions "

        ''' <summary>
        ''' Prints each copy of the document from the data set that LoadDispatchDataSet returns,
        ''' exports copies to PDF on the layout path, and returns a success flag that each copy's
        ''' step overwrites. The copy count comes from the series row unless copies is above zero.
        ''' Per-copy settings come from series columns whose names end in the copy number.
        ''' </summary>
        Public Shared Async Function PrintReportsOperation(documentId As Integer, saveXml As Boolean, showMessages As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView) As Task(Of Boolean)
            Dim success As Boolean = False
            Try
                Try
                    Elapsed = Now.Subtract(StartedAt)
                    ' Each timing entry is a fixed label, the elapsed seconds rounded to three
                    ' places, and a terminator, all appended to the shared TimingLog.
                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143871106) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                    ' LoadDispatchDataSet returns Nothing on any load failure. It receives the
                    ' shared ExtraAmount fields that RunPrintJobOperation set for this job.
                    Dim ds As DataSet = Await DispatchDataLoader.LoadDispatchDataSet(documentId, False, ExtraAmount1, ExtraAmount2)
                    Elapsed = Now.Subtract(StartedAt)
                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143871169) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                    If ds Is Nothing Then
                        ' The job ends here, so the splash form is closed before the alert is
                        ' shown.
                        SplashScreenManager.CloseForm(False)
                        If showMessages Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143870724)), 10000)
                        Return False
                    End If
                    Dim qrText As String = String.Empty
                    ' The first row of the party table supplies the value passed to every PDF
                    ' export of this job. If the party table has no row, Rows(0) throws and the
                    ' outer Catch ends the job.
                    Dim qrValue As String = CStr(ds.Tables(CallerVerifier.GetString2(-1144743712)).Rows(0)(CallerVerifier.GetString2(-1143759855)))
                    ' When MainMenuHelper.SentinelValue and element 7 of FormLauncher.CodeChars
                    ' both match, copies are rendered from the compiled DesignedReport and are
                    ' only printed. Otherwise a layout file is loaded for each copy, and copies
                    ' can also be exported.
                    If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                        ' The pause between copies comes from a setting converted with
                        ' Convert.ToInt32. A non-numeric value throws, and the outer Catch ends
                        ' the whole job.
                        Dim waitSeconds As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870825), CallerVerifier.GetString2(-1144099316)))
                        Dim copyCount As Byte = CByte(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759008)))
                        ' A positive copies argument replaces the series count. For example, a
                        ' series count of 2 with copies = 0 prints copies 1 and 2, and copies = 3
                        ' prints three copies, which needs series columns suffixed 3. A count of 0
                        ' skips the loop, and the result stays False.
                        If copies > 0 Then copyCount = copies
                        For copyIndex As Integer = 1 To copyCount
                            ' copyIndex 1 is treated as the original and higher indexes as copies.
                            ' PrepareReportData and BuildCopyValue both receive that flag.
                            PrepareReportData(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                            Elapsed = Now.Subtract(StartedAt)
                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143870863) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            ' Nulls in the header row are filled again for each copy before the
                            ' copy columns are written.
                            DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0), False)
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).BeginEdit()
                            ' Two header columns are rewritten for each copy: the copy text from
                            ' BuildCopyValue, and the value of the series column whose name ends
                            ' in the copy number, so copy 2 reads the column suffixed 2. A missing
                            ' suffixed column throws, and the outer Catch stops the remaining
                            ' copies.
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143759054)) = BuildCopyValue(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143971615)) = ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144747332) + copyIndex.ToString().Trim())
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).EndEdit()
                            ' AcceptChanges commits this copy's edits before the data set is saved
                            ' as XML or bound to the report.
                            ds.AcceptChanges()
                            If saveXml Then
                                ' With saveXml, the data and the schema of each copy are written
                                ' to the program folder under names that carry the copy number. A
                                ' later job replaces the files written for the same number.
                                AppHelper.SaveDataSetAsXml(ds, AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1144109581)), False)
                                ds.WriteXmlSchema(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1143971677)))
                                Elapsed = Now.Subtract(StartedAt)
                                TimingLog = TimingLog + CallerVerifier.GetString2(-1143870938) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            End If
                            ' A new report instance is created for each copy and bound to the same
                            ' data set, which now carries that copy's values.
                            Dim report As New DesignedReport()
                            report.DataSource = ds
                            Dim targetPrinter As String
                            ' A printerName argument applies to every copy. Otherwise the series
                            ' column for this copy is passed through AppHelper.ResolveAlias. An
                            ' empty result skips printing for this copy and leaves success as it
                            ' was.
                            If printerName = String.Empty Then targetPrinter = AppHelper.ResolveAlias(CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144471776) + copyIndex.ToString().Trim()))) Else targetPrinter = printerName
                            If targetPrinter.Length > 0 Then
                                Try
                                    ' success is set for each copy, so the result follows the last
                                    ' copy that reached a print attempt. For example, if copy 1
                                    ' fails and copy 2 prints, the result is True.
                                    ReportHelper.PrintReport(report, targetPrinter, False)
                                    Elapsed = Now.Subtract(StartedAt)
                                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143870485) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                    ' The pause runs only after a print that did not throw, and a
                                    ' five-second alert announces it first.
                                    If waitSeconds > 0 Then
                                        GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143870510)), waitSeconds), 5000)
                                        ' The pause is awaited, so the current thread is not blocked.
                                        ' With default checked arithmetic, a setting above 2147483
                                        ' seconds overflows the multiplication, and the Catch then
                                        ' records the copy as failed.
                                        Await Task.Delay(waitSeconds * 1000)
                                    End If
                                    success = True
                                Catch ex As Exception
                                    Elapsed = Now.Subtract(StartedAt)
                                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143870567) + ex.Message.ToString() + CallerVerifier.GetString2(-1143870609) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                    ' A print error is logged with the copy number and shown when
                                    ' messages are on. The loop then goes on with the next copy.
                                    If showMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519343) + ex.Message.ToString(), 10000)
                                    success = False
                                End Try
                            Else
                                ' This alert appears whether or not showMessages is set.
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143870632)), 10000)
                            End If
                            Elapsed = Now.Subtract(StartedAt)
                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143870243) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                        Next
                    Else
                        ' The default layout is loaded here only to confirm that it can be loaded.
                        ' If it cannot, no copy is printed, and the code after this If logs the
                        ' file name and returns False.
                        Dim layout As XtraReport = GridHelper.LoadReportLayout(DefaultReportFile, False)
                        If layout IsNot Nothing Then
                            Dim waitSeconds As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870825), CallerVerifier.GetString2(-1144099316)))
                            Dim copyCount As Byte = CByte(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759008)))
                            If copies > 0 Then copyCount = copies
                            For copyIndex As Integer = 1 To copyCount
                                PrepareReportData(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                                Elapsed = Now.Subtract(StartedAt)
                                TimingLog = TimingLog + CallerVerifier.GetString2(-1143870863) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0), False)
                                ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).BeginEdit()
                                ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143759054)) = BuildCopyValue(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                                ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143971615)) = ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144747332) + copyIndex.ToString().Trim())
                                ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).EndEdit()
                                ds.AcceptChanges()
                                If saveXml Then
                                    AppHelper.SaveDataSetAsXml(ds, AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1144109581)), False)
                                    ds.WriteXmlSchema(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1143971677)))
                                    Elapsed = Now.Subtract(StartedAt)
                                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143870938) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                End If
                                ' The per-copy report file replaces the default when its series
                                ' column is filled and the file exists. A filled column whose file
                                ' is missing raises an alert and the default is kept. For example,
                                ' if the column suffixed 2 names a file that is not on disk, copy
                                ' 2 uses DefaultReportFile.
                                Dim reportFile As String = DefaultReportFile
                                If Not AppHelper.IsNullOrEmptyValue(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim())) Then
                                    If File.Exists(CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim()))) Then
                                        reportFile = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim()))
                                    Else
                                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143605902)) + CallerVerifier.GetString2(-1144118488) & ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim()), 10000)
                                    End If
                                End If
                                ' The layout is loaded again for each copy. A failed load marks
                                ' the job as failed and skips both the printing and the export of
                                ' that copy.
                                layout = GridHelper.LoadReportLayout(reportFile, False)
                                If layout Is Nothing Then
                                    If showMessages Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143971835)) + reportFile, 10000)
                                    success = False
                                    Continue For
                                End If
                                layout.DataSource = ds
                                Dim targetPrinter As String
                                If printerName = String.Empty Then targetPrinter = AppHelper.ResolveAlias(CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144471776) + copyIndex.ToString().Trim()))) Else targetPrinter = printerName
                                Dim targetFolder As String
                                ' The export folder is chosen in three steps: the exportFolder
                                ' argument, then this copy's series column, then a folder setting.
                                ' An empty result skips the export.
                                If exportFolder = String.Empty Then targetFolder = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759072) + copyIndex.ToString().Trim())) Else targetFolder = exportFolder
                                If targetFolder = String.Empty Then targetFolder = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty))
                                ' Printing needs both a printer name and PrintToPrinter. If either
                                ' is missing, the same alert as for a missing printer appears, and
                                ' success keeps its previous value.
                                If targetPrinter.Length > 0 And PrintToPrinter Then
                                    Try
                                        ReportHelper.PrintReport(layout, targetPrinter, False)
                                        Elapsed = Now.Subtract(StartedAt)
                                        TimingLog = TimingLog + CallerVerifier.GetString2(-1143870485) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                        If waitSeconds > 0 Then
                                            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143870510)), waitSeconds), 5000)
                                            Await Task.Delay(waitSeconds * 1000)
                                        End If
                                        success = True
                                    Catch ex As Exception
                                        Elapsed = Now.Subtract(StartedAt)
                                        TimingLog = TimingLog + CallerVerifier.GetString2(-1143870567) + ex.Message.ToString() + CallerVerifier.GetString2(-1143870609) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                        If showMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519343) + ex.Message.ToString(), 10000)
                                        success = False
                                    End Try
                                Else
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143870632)), 10000)
                                End If
                                ' Export depends on element 1 of FormLauncher.CodeChars. When that
                                ' element does not match but an export was requested, an alert is
                                ' shown instead of exporting.
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    If targetFolder.Length > 0 And ExportToFile Then
                                        Try
                                            ' A missing folder is only reported. The export is
                                            ' still attempted, and any error it raises goes to the
                                            ' Catch below.
                                            If Not Directory.Exists(targetFolder) Then
                                                If showMessages Then XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143971656)), targetFolder), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                            End If
                                            ' The file name is built from a time stamp and the
                                            ' copy number, as BuildExportFileName shows.
                                            Dim exportFile As String = BuildExportFileName(ds, targetFolder, CByte(copyIndex))
                                            ' qrText is set only when MainMenuHelper.IsExpired is
                                            ' True and the party value is non-empty, by replacing
                                            ' a fixed string in the export path. It is declared
                                            ' before the loop, so once set it is also passed for
                                            ' later copies.
                                            If MainMenuHelper.IsExpired And qrValue.Length > 0 Then qrText = exportFile.Replace(CallerVerifier.GetString2(-1144006067), CallerVerifier.GetString2(-1144173060))
                                            ' The per-copy note flag decides whether the party
                                            ' row's note text goes into the PDF. The per-copy
                                            ' title column supplies the PDF's title.
                                            Dim includeNote As Boolean = CBool(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143971755) + copyIndex.ToString().Trim()))
                                            Dim noteText As String
                                            If includeNote Then noteText = CStr(ds.Tables(CallerVerifier.GetString2(-1144743712)).Rows(0)(CallerVerifier.GetString2(-1144181396))) Else noteText = String.Empty
                                            Dim titleText As String = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143971782) + copyIndex.ToString().Trim()))
                                            ' The export result overwrites success. For example,
                                            ' if copy 1 prints but its export returns False, the
                                            ' result is False unless a later copy succeeds.
                                            success = ReportHelper.ExportReportToPdf(OwnerForm, layout, exportFile, False, noteText, titleText, ExportFlag, qrText, qrValue, logView)
                                            ' When a GridView was passed, a time-stamped line
                                            ' naming the export file is added to it.
                                            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1143870282), exportFile), logView, Nothing, String.Empty, False)
                                            Elapsed = Now.Subtract(StartedAt)
                                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143870397) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                        Catch ex As Exception
                                            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1143870464), ex.Message.ToString()), logView, Nothing, String.Empty, False)
                                            Elapsed = Now.Subtract(StartedAt)
                                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143870015) + ex.Message.ToString() + CallerVerifier.GetString2(-1143869995) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                            If showMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143971831) + ex.Message.ToString(), 10000)
                                            success = False
                                        End Try
                                    End If
                                ElseIf targetFolder.Length > 0 And ExportToFile Then
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143873412)), 10000)
                                End If
                                Elapsed = Now.Subtract(StartedAt)
                                TimingLog = TimingLog + CallerVerifier.GetString2(-1143870243) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            Next
                            ' Returning here still runs the Finally below, so the timing log file
                            ' is written on this path as well.
                            Return success
                        End If
                        ' Reached only when the default layout could not be loaded before the
                        ' loop.
                        Elapsed = Now.Subtract(StartedAt)
                        TimingLog = TimingLog + CallerVerifier.GetString2(-1143971835) + DefaultReportFile + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                        If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143971835)) + DefaultReportFile, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return False
                    End If
                Catch ex As Exception
                    ' Errors not caught for a single copy end the whole job here. Examples are a
                    ' missing per-copy series column and an unreadable wait setting.
                    If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1143971097) + ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    success = False
                End Try
            Finally
                ' When the log setting reads 1, TimingLog is written to a new file in the app
                ' folder, named with a time stamp and written in an encoding given by name. The
                ' Finally runs on every exit, including the early returns above.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870072), False) = 1 Then
                    Dim logFolder As String = AppHelper.GetOrCreateAppFolder()
                    Dim stamp As String = DateTime.Now.ToString(CallerVerifier.GetString2(-1143870051))
                    Dim logFile As String = Path.Combine(logFolder, CallerVerifier.GetString2(-1143929536) + stamp + CallerVerifier.GetString2(-1143870085))
                    AppHelper.WriteTextFileWithEncodingName(logFile, TimingLog, CallerVerifier.GetString2(-1144098366))
                End If
            End Try
            ' Reached after the compiled-report loop, or after the outer Catch has set success to
            ' False.
            Return success
        End Function

        ''' <summary>
        ''' Prints copies through an external print component. For each call it takes the data set
        ''' plus one-element arrays of printer names, report file names and copy descriptions. It
        ''' loads the same data set as PrintReportsOperation. Its result comes from the component's
        ''' Print calls, not from the export.
        ''' </summary>
        Public Shared Async Function PrintCopiesOperation(documentId As Integer, saveXml As Boolean, showMessages As Boolean, printerName As String, exportFolder As String, copies As Byte) As Task(Of Boolean)
            Dim ds As DataSet = Await DispatchDataLoader.LoadDispatchDataSet(documentId, False, ExtraAmount1, ExtraAmount2)
            If ds Is Nothing Then
                SplashScreenManager.CloseForm(False)
                If showMessages Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143870724)), 10000)
                Return False
            End If
            Dim qrText As String = String.Empty
            Dim qrValue As String = CStr(ds.Tables(CallerVerifier.GetString2(-1144743712)).Rows(0)(CallerVerifier.GetString2(-1143759855)))
            Dim exported As Boolean = False
            ' One component instance is configured once, and its Print is called once for each
            ' copy, with NumberΟfCopies fixed at 1.
            Dim printer As New AlnoLin.Printing.PrintReport()
            ' printed starts True, so when no copy reaches Print (for example, when every copy
            ' lacks a printer), the function returns True.
            Dim printed As Boolean = True
            printer.NumberΟfCopies = 1
            Try
                ' This is the same pause setting as in PrintReportsOperation. A non-numeric value
                ' throws, and the outer Catch turns it into an alert.
                Dim waitSeconds As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870825), CallerVerifier.GetString2(-1144099316)))
                ' A series flag selects print-to-file mode. The file name, the first-printer
                ' switch, a single printer and a single report file all come from the series row,
                ' and the printerName and exportFolder arguments are not read on this path.
                If CBool(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143870096))) Then
                    printer.PrintToFile = CBool(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143870096)))
                    printer.FileNameToPrint = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143870171)))
                    printer.PrintToPrinter1 = CBool(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143870190)))
                    printer.PrintToPrinter2 = False
                    ' NoPrintingAnyReport takes the negation of the same series flag in both
                    ' branches.
                    printer.NoPrintingAnyReport = CBool(Not ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144202078)))
                    printer.PrintingPrinters = New String() {AppHelper.ResolveAlias(CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144327689))))}
                    printer.ReportFileNames = New String() {CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759267)))}
                    Elapsed = Now.Subtract(StartedAt)
                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143869749) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                    Dim copyCount As Byte = CByte(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759008)))
                    If copies > 0 Then copyCount = copies
                    ' Each copy runs in its own Try. A failure raises an alert, the next copy
                    ' still prints, and printed keeps the value from the previous copy.
                    For copyIndex As Integer = 1 To copyCount
                        Try
                            PrepareReportData(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                            Elapsed = Now.Subtract(StartedAt)
                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143870863) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0), False)
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).BeginEdit()
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143759054)) = BuildCopyValue(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143971615)) = ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144747332) + copyIndex.ToString().Trim())
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).EndEdit()
                            ds.AcceptChanges()
                            ' The copy description is read from the per-copy column without Trim.
                            ' Integer.ToString adds no spaces, so this reads the same column as
                            ' the trimmed lookups.
                            printer.CopyDescriptions = New String() {CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144747332) + copyIndex.ToString()))}
                            If saveXml Then
                                AppHelper.SaveDataSetAsXml(ds, AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1144109581)), False)
                                ds.WriteXmlSchema(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1143971677)))
                            End If
                            Elapsed = Now.Subtract(StartedAt)
                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143869790) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            printed = printer.Print(ds)
                            Elapsed = Now.Subtract(StartedAt)
                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143870243) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            If waitSeconds > 0 Then
                                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143870510)), waitSeconds), 5000)
                                Await Task.Delay(waitSeconds * 1000)
                            End If
                        Catch ex As Exception
                            If showMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143971412) + ex.Message.ToString(), 10000)
                        End Try
                    Next
                Else
                    ' Without the file flag, the component prints to its first printer only. The
                    ' printer and the report file are then chosen per copy below.
                    printer.PrintToFile = False
                    printer.FileNameToPrint = String.Empty
                    printer.PrintToPrinter1 = True
                    printer.PrintToPrinter2 = False
                    printer.NoPrintingAnyReport = CBool(Not ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144202078)))
                    Elapsed = Now.Subtract(StartedAt)
                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143869749) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                    ' The loop bound is read straight from the series column as an Object, and the
                    ' copies argument is not applied on this path. copyIndex is an Object, so its
                    ' comparisons and string joins are late-bound.
                    For copyIndex As Object = 1 To ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759008))
                        Try
                            PrepareReportData(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                            Elapsed = Now.Subtract(StartedAt)
                            TimingLog = TimingLog + CallerVerifier.GetString2(-1143870863) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0), False)
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).BeginEdit()
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143759054)) = BuildCopyValue(ds, CBool(IIf(copyIndex = 1, False, True)), showMessages)
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143971615)) = ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144747332) + copyIndex.ToString().Trim())
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).EndEdit()
                            ds.AcceptChanges()
                            ' The series' default report file is used unless the per-copy column
                            ' names an existing file. A filled column whose file is missing raises
                            ' an alert and the default is kept.
                            Dim reportFile As String = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759267)))
                            If Not AppHelper.IsNullOrEmptyValue(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim())) Then
                                If File.Exists(CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim()))) Then
                                    reportFile = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim()))
                                Else
                                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143605902)) + CallerVerifier.GetString2(-1144118488) & ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) + copyIndex.ToString().Trim()), 10000)
                                End If
                            End If
                            printer.ReportFileNames = New String() {reportFile}
                            Dim targetPrinter As String
                            If printerName = String.Empty Then targetPrinter = AppHelper.ResolveAlias(CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144471776) + copyIndex.ToString().Trim()))) Else targetPrinter = printerName
                            Dim targetFolder As String
                            If exportFolder = String.Empty Then targetFolder = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759072) + copyIndex.ToString().Trim())) Else targetFolder = exportFolder
                            ' An empty printer only raises this alert. The print step below is
                            ' then skipped for this copy, but the export still runs.
                            If targetPrinter.Length = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143869797), 10000)
                            ' ResolveAlias is applied to whichever name was chosen, including a
                            ' series name that was already resolved one line up.
                            printer.PrintingPrinters = New String() {AppHelper.ResolveAlias(targetPrinter)}
                            printer.CopyDescriptions = New String() {CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144747332) + copyIndex.ToString().Trim()))}
                            If saveXml Then
                                AppHelper.SaveDataSetAsXml(ds, AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1144109581)), False)
                                ds.WriteXmlSchema(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144747002) + copyIndex.ToString() + CallerVerifier.GetString2(-1143971677)))
                            End If
                            ' A Print failure is caught here so that the PDF export for the
                            ' same copy still runs.
                            Try
                                If targetPrinter.Length > 0 Then
                                    Elapsed = Now.Subtract(StartedAt)
                                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143869790) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                    printed = printer.Print(ds)
                                    Elapsed = Now.Subtract(StartedAt)
                                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143870243) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                    If waitSeconds > 0 Then
                                        GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143870510)), waitSeconds), 5000)
                                        Await Task.Delay(waitSeconds * 1000)
                                    End If
                                End If
                            Catch ex As Exception
                                If showMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143971412) + ex.Message.ToString(), 10000)
                                printed = False
                            End Try
                            ' The export layout is loaded from the same file that the component
                            ' printed. If it cannot be loaded, setting DataSource throws, and the
                            ' per-copy Catch skips this copy's export.
                            Dim layout As XtraReport = GridHelper.LoadReportLayout(reportFile, False)
                            layout.DataSource = ds
                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                If targetFolder.Length > 0 And ExportToFile Then
                                    Try
                                        If Not Directory.Exists(targetFolder) Then
                                            If showMessages Then XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143971656)), targetFolder), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                        End If
                                        Dim exportFile As String = BuildExportFileName(ds, targetFolder, CByte(copyIndex))
                                        If MainMenuHelper.IsExpired And qrValue.Length > 0 Then qrText = exportFile.Replace(CallerVerifier.GetString2(-1144006067), CallerVerifier.GetString2(-1144173060))
                                        Dim includeNote As Boolean = CBool(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143971755) + copyIndex.ToString().Trim()))
                                        Dim noteText As String
                                        If includeNote Then noteText = CStr(ds.Tables(CallerVerifier.GetString2(-1144743712)).Rows(0)(CallerVerifier.GetString2(-1144181396))) Else noteText = String.Empty
                                        Dim titleText As String = CStr(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143971782) + copyIndex.ToString().Trim()))
                                        ' The export result goes to exported rather than to
                                        ' printed, so an export failure does not change what the
                                        ' function returns.
                                        exported = ReportHelper.ExportReportToPdf(OwnerForm, layout, exportFile, False, noteText, titleText, ExportFlag, qrText, qrValue, Nothing)
                                        Elapsed = Now.Subtract(StartedAt)
                                        TimingLog = TimingLog + CallerVerifier.GetString2(-1143870397) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                    Catch ex As Exception
                                        Elapsed = Now.Subtract(StartedAt)
                                        TimingLog = TimingLog + CallerVerifier.GetString2(-1143869922) + ex.Message.ToString() + CallerVerifier.GetString2(-1143869995) + copyIndex.ToString() + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                        If showMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143971542) + ex.Message.ToString(), 10000)
                                        exported = False
                                    End Try
                                End If
                            ElseIf targetFolder.Length > 0 And ExportToFile Then
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143873412)), 10000)
                            End If
                        Catch ex As Exception
                            If showMessages Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143977960) + ex.Message.ToString(), 10000)
                        End Try
                    Next
                End If
            Catch ex As Exception
                ' Errors before the loop end here, such as an unreadable wait setting or a missing
                ' series column. This alert appears regardless of showMessages.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143869460) + ex.Message.ToString(), 10000)
            End Try
            Return printed
        End Function

        ''' <summary>
        ''' Checks that the document can be printed and then runs the print. It reads the document's
        ''' series, party, sent flag and code, applies the series' settings, asks the confirmations
        ''' those settings call for, and hands off to one of the two print operations. A True result
        ''' also runs a follow-up statement for the document.
        ''' </summary>
        Public Shared Async Function PreparePrintOperation(documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView) As Task(Of Boolean)
            Dim result As Boolean = False
            Try
                If Not (documentId > 0) Then
                    If showMessages Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144109333)), 10000)
                    Return False
                End If
                Dim qrCode As String = String.Empty
                ' DataAccess.IsDirty selects the SqlClient connection. Otherwise the query goes
                ' over OleDb, and the two query texts differ only in one fragment before the
                ' document number.
                If DataAccess.IsDirty Then
                    SqlText = CallerVerifier.GetString2(-1143903746) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958766), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143872666) + documentId.ToString() + CallerVerifier.GetString2(-1144100262)
                    Dim sqlReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, SqlText, True)
                    Try
                        ' Only the first row is read. The reader is closed in the Finally even
                        ' when the Return inside the Try leaves early.
                        If sqlReader.HasRows Then
                            sqlReader.Read()
                            SeriesId = CInt(sqlReader(CallerVerifier.GetString2(-1144118778)))
                            PartyId = CInt(sqlReader(CallerVerifier.GetString2(-1144216835)))
                            AlreadySent = CBool(sqlReader(CallerVerifier.GetString2(-1143958784)))
                            ' ToStringOrEmpty turns a null code into empty text, which the QR
                            ' check below treats as no code.
                            qrCode = AppHelper.ToStringOrEmpty(sqlReader(CallerVerifier.GetString2(-1144049340)))
                        Else
                            If showMessages Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144315052)), 10000)
                            Return False
                        End If
                    Finally
                        sqlReader.Close()
                    End Try
                    sqlReader = Nothing
                Else
                    SqlText = CallerVerifier.GetString2(-1143903746) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958766), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143872730) + documentId.ToString() + CallerVerifier.GetString2(-1144100262)
                    Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, SqlText, True)
                    Try
                        If oleReader.HasRows Then
                            oleReader.Read()
                            SeriesId = CInt(oleReader(CallerVerifier.GetString2(-1144118778)))
                            PartyId = CInt(oleReader(CallerVerifier.GetString2(-1144216835)))
                            AlreadySent = CBool(oleReader(CallerVerifier.GetString2(-1143958784)))
                            qrCode = AppHelper.ToStringOrEmpty(oleReader(CallerVerifier.GetString2(-1144049340)))
                        Else
                            If showMessages Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144315052)), 10000)
                            Return False
                        End If
                    Finally
                        oleReader.Close()
                    End Try
                    oleReader = Nothing
                End If
                ' A series id of zero or less stops the job before any print settings are read.
                If Not (SeriesId > 0) Then
                    If showMessages Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143903901)), 10000)
                    Return False
                End If
                ' Cancelled was reset when the job started, so after LoadPrintSettings it reflects
                ' only this job.
                LoadPrintSettings(SeriesId, showMessages)
                If Cancelled Then Return False
                Elapsed = Now.Subtract(StartedAt)
                ' Both entries carry the same elapsed value, taken once before them.
                TimingLog = TimingLog + CallerVerifier.GetString2(-1143872288) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                TimingLog = TimingLog + CallerVerifier.GetString2(-1143872353) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                LoadDocumentInfo(documentId)
                Elapsed = Now.Subtract(StartedAt)
                TimingLog = TimingLog + CallerVerifier.GetString2(-1143872468) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                If SpecialPrintMode > 0 Then
                    If AskForSpecialPrint Then
                        ' The prompt's default button is No (Button2), so pressing Enter declines
                        ' and cancels the job.
                        If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143872015)), TranslationModule.Translate(CallerVerifier.GetString2(-1143872144)), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                            result = False
                            Cancelled = True
                        End If
                    End If
                    ' The special path skips the QR, receiver, confirmation and transmission
                    ' checks below, and its result decides whether the follow-up statement runs.
                    If Not Cancelled Then result = PrintSpecialCopies(SpecialPrintMode, documentId, SeriesId, saveXml, showMessages)
                Else
                    Try
                        ' If printing is not allowed and no export was requested, the result is
                        ' False and no prompt appears.
                        If PrintAllowed Or ExportToFile Then
                            ' When the model flag requires a code and the document has none,
                            ' answering Yes continues anyway. Answering No cancels and returns at
                            ' once.
                            If InvoiceModels.Print.AD_IfNotQrCodeNotPrint And qrCode.Length = 0 Then
                                If XtraMessageBox.Show(CallerVerifier.GetString2(-1143872241), CallerVerifier.GetString2(-1143759226), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                                    result = False
                                    Cancelled = True
                                    Return False
                                End If
                            End If
                            ' A PendingCount of zero with messages on clears the document fields
                            ' and sets FormLauncher.MaxDecimals to 8, but it does not cancel; with
                            ' messages off, nothing changes. A positive count checks the receiver
                            ' instead: when RowIndex is 1, an empty ReceiverName cancels the job.
                            If Not (PendingCount > 0) Then
                                If showMessages Then
                                    DocumentNumber = String.Empty
                                    CurrentPage = 0
                                    ReportTitle = String.Empty
                                    CustomerName = String.Empty
                                    ReceiverName = String.Empty
                                    FormLauncher.MaxDecimals = 8
                                    result = False
                                    Cancelled = False
                                End If
                            ElseIf RowIndex = 1 And ReceiverName.Length = 0 Then
                                If showMessages Then GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143871890)), DocumentNumber), 10000)
                                result = False
                                Cancelled = True
                            End If
                            ' This confirmation is asked only when the job prints. It shows
                            ' ConfirmationDetail under the translated question, and its default
                            ' button is No.
                            If AskConfirmation And PrintToPrinter Then
                                If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143872015)) + CallerVerifier.GetString2(-1144108132) + ConfirmationDetail, TranslationModule.Translate(CallerVerifier.GetString2(-1143759226)), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                                    result = False
                                    Cancelled = True
                                End If
                            End If
                            If Not Cancelled Then
                                ' With RequireTransmission, a scalar count of the document's
                                ' transmission records is read. ValidateBeforePrint runs only when
                                ' that count is 0 and AlreadySent is False. A False result shows a
                                ' warning even with messages off and cancels the job. For example,
                                ' count 0, AlreadySent False and validation False give a cancelled
                                ' job.
                                If RequireTransmission Then
                                    SqlText = CallerVerifier.GetString2(-1143871601) + documentId.ToString() + CallerVerifier.GetString2(-1144100262)
                                    Dim sentCount As Integer = DataAccess2.ExecuteScalarInt(SqlText)
                                    If sentCount = 0 Then
                                        If Not AlreadySent Then
                                            If Not ValidateBeforePrint(documentId) Then
                                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143871665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                result = False
                                                Cancelled = True
                                            End If
                                        End If
                                    End If
                                End If
                                Elapsed = Now.Subtract(StartedAt)
                                TimingLog = TimingLog + CallerVerifier.GetString2(-1143871416) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                                If Not Cancelled Then
                                    ' The double negation equals UseReportPrinting Or element 7
                                    ' matching, and either one selects PrintReportsOperation. For
                                    ' example, UseReportPrinting False with a matching element
                                    ' still takes that path. Only when both are off does
                                    ' PrintCopiesOperation run.
                                    If Not (Not UseReportPrinting And CStr(FormLauncher.CodeChars(7)) <> CallerVerifier.GetString2(-1144101506)) Then
                                        result = Await PrintReportsOperation(documentId, saveXml, showMessages, printerName, exportFolder, copies, logView)
                                    Else
                                        result = Await PrintCopiesOperation(documentId, saveXml, showMessages, printerName, exportFolder, copies)
                                    End If
                                End If
                                Elapsed = Now.Subtract(StartedAt)
                                TimingLog = TimingLog + CallerVerifier.GetString2(-1143871431) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            Else
                                ' On a cancelled job, this entry reuses the last Elapsed value
                                ' computed, not the current time.
                                TimingLog = TimingLog + CallerVerifier.GetString2(-1143870998) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                            End If
                        Else
                            result = False
                        End If
                    Catch ex As Exception
                        ' Errors in the checks or in the print raise an alert and leave result
                        ' unchanged, so the follow-up statement runs only if result was already
                        ' True.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143870985) + ex.Message.ToString(), 10000)
                    End Try
                End If
                ' The follow-up statement runs for a True result from either the special or the
                ' normal path. The document id and DataAccess.AppDataFolderName are built into its
                ' text.
                If result Then
                    SqlText = CallerVerifier.GetString2(-1143871037) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144132016) + CStr(documentId) + CallerVerifier.GetString2(-1144253922)
                    DataAccess2.ExecuteNonQueryWithProgress(SqlText, String.Empty, 0, 30)
                    Elapsed = Now.Subtract(StartedAt)
                    TimingLog = TimingLog + CallerVerifier.GetString2(-1143871043) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                    Return True
                End If
                Return False
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143871134) + ex.Message.ToString(), 10000)
                Return False
            End Try
        End Function

        ' The names the callers use for RunPrintJobOperation.
        Public Shared Sub Run(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            RunPrintJobOperation(form, documentId, saveXml, isReprint, showMessages, firstAmount, secondAmount, sendToPrinter, saveToFile, notify, exportOption, printerName, exportFolder, copies, logView)
        End Sub

        Public Shared Sub RunPrintJob(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            RunPrintJobOperation(form, documentId, saveXml, isReprint, showMessages, firstAmount, secondAmount, sendToPrinter, saveToFile, notify, exportOption, printerName, exportFolder, copies, logView)
        End Sub

        ''' <summary>
        ''' RunJobs is overloaded. This fifteen-argument form starts a print job, while the
        ''' two-argument form only appends the job log.
        ''' </summary>
        Public Shared Sub RunJobs(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            RunPrintJobOperation(form, documentId, saveXml, isReprint, showMessages, firstAmount, secondAmount, sendToPrinter, saveToFile, notify, exportOption, printerName, exportFolder, copies, logView)
        End Sub

        Public Shared Sub RunItemJob(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            RunPrintJobOperation(form, documentId, saveXml, isReprint, showMessages, firstAmount, secondAmount, sendToPrinter, saveToFile, notify, exportOption, printerName, exportFolder, copies, logView)
        End Sub

        Public Shared Sub PrintEntry(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            RunPrintJobOperation(form, documentId, saveXml, isReprint, showMessages, firstAmount, secondAmount, sendToPrinter, saveToFile, notify, exportOption, printerName, exportFolder, copies, logView)
        End Sub

        Public Shared Sub ViewOnTable(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            RunPrintJobOperation(form, documentId, saveXml, isReprint, showMessages, firstAmount, secondAmount, sendToPrinter, saveToFile, notify, exportOption, printerName, exportFolder, copies, logView)
        End Sub

        ''' <summary>
        ''' Starts a print job and returns to its caller at the first Await. As an Async Sub it
        ''' cannot be awaited, so the outcome shows only in the completion alert and in AppHost's
        ''' caption. All arguments are first copied into shared fields. While those fields are in
        ''' use, PrintJobButton stays disabled, and the Finally enables it again.
        ''' </summary>
        Public Shared Async Sub RunPrintJobOperation(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            StartedAt = Now
            PrintToPrinter = sendToPrinter
            ExportToFile = saveToFile
            ExportFlag = exportOption
            ShowCompletionAlert = notify
            PrinterOverride = printerName
            FolderOverride = exportFolder
            CopiesOverride = copies
            OwnerForm = form
            My.Forms.AppHost.PrintJobButton.Enabled = False
            Try
                Try
                    Cancelled = False
                    ExtraAmount1 = firstAmount
                    ExtraAmount2 = secondAmount
                    ' A reprint first runs a statement built from DataAccess.ExportFolderName and
                    ' the document id, and it keeps the existing TimingLog text.
                    If isReprint Then
                        TimingLog += CallerVerifier.GetString2(-1143873156)
                        SqlText = CallerVerifier.GetString2(-1143873255) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144132016) + CStr(documentId) + CallerVerifier.GetString2(-1144253922)
                        DataAccess2.ExecuteNonQueryWithProgress(SqlText, String.Empty, 0, 30)
                        Elapsed = Now.Subtract(StartedAt)
                        TimingLog = TimingLog + CallerVerifier.GetString2(-1143872820) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144118488) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                    Else
                        TimingLog = CallerVerifier.GetString2(-1143872885)
                    End If
                    Try
                        ' The override fields passed here were just set from the printerName and
                        ' exportFolder arguments, so they carry the same values.
                        Dim done As Boolean = Await PreparePrintOperation(documentId, saveXml, isReprint, showMessages, PrinterOverride, FolderOverride, copies, logView)
                        If done Then
                            Elapsed = Now.Subtract(StartedAt)
                            ElapsedSeconds = Math.Round(Elapsed.TotalSeconds, 3).ToString()
                            ' Success and failure show alerts of different kinds with different
                            ' images. Both appear only when notify was True, and both include the
                            ' rounded seconds and the document id.
                            If ShowCompletionAlert Then GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, CallerVerifier.GetString2(-1143872960) + ElapsedSeconds + CallerVerifier.GetString2(-1143076509), CallerVerifier.GetString2(-1143872975) + documentId.ToString(), ImageResources.LoadBitmap047())
                        Else
                            Elapsed = Now.Subtract(StartedAt)
                            ElapsedSeconds = Math.Round(Elapsed.TotalSeconds, 3).ToString()
                            If ShowCompletionAlert Then GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 2, CallerVerifier.GetString2(-1143872544) + ElapsedSeconds + CallerVerifier.GetString2(-1143076509), CallerVerifier.GetString2(-1143872975) + documentId.ToString(), ImageResources.LoadBitmap040())
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143872553) + ex.Message.ToString(), 10000)
                    End Try
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143872605) + ex.Message.ToString(), 10000)
                End Try
            Finally
                ' The Finally runs even when an alert above ended the job, so the caption, the
                ' final log entry and the button state are always updated.
                Elapsed = Now.Subtract(StartedAt)
                ElapsedSeconds = Math.Round(Elapsed.TotalSeconds, 3).ToString()
                My.Forms.AppHost.ElapsedTimeItem.Caption = ElapsedSeconds
                Elapsed = Now.Subtract(StartedAt)
                TimingLog = TimingLog + CallerVerifier.GetString2(-1143872577) + Math.Round(Elapsed.TotalSeconds, 3).ToString() + CallerVerifier.GetString2(-1144108132)
                ' Reprints are not written to the job log here. The next non-reprint job then
                ' replaces TimingLog, so a reprint's entries are written only if a later reprint
                ' appends to them.
                If Not isReprint And WriteLog Then SaveJobLog(documentId, CallerVerifier.GetString2(-1143605101))
                My.Forms.AppHost.PrintJobButton.Enabled = True
            End Try
        End Sub

#End Region

    End Class

    Partial Public NotInheritable Class PrintState
#Region " Shared Fields "
        Private Shared SqlText As String
        Private Shared OwnerForm As XtraForm
        Private Shared FileName As String
        Private Shared ShowMessages As Boolean
        Private Shared Silent As Boolean
        Private Shared DocumentId As Integer
        Private Shared SeriesId As Integer
        Private Shared PrintFlag As Boolean
        Private Shared ExportFlag As Boolean
        Private Shared MailFlag As Boolean
        Private Shared Cancelled As Boolean

#End Region

    End Class

    Partial Public NotInheritable Class DispatchDataLoader

#Region " Shared Fields "
        ''' <summary>
        ''' A single shared client, used by every call to DispatchRowRefresh, with a five-second
        ''' timeout. A request that exceeds the timeout surfaces as TaskCanceledException.
        ''' </summary>
        Private Shared ReadOnly Client As Net.Http.HttpClient = New Net.Http.HttpClient With {.Timeout = TimeSpan.FromSeconds(5)}

        Private Shared SqlText As String
        ''' <summary>
        ''' The party and series ids are read from the document row in LoadDispatchDataSet. The
        ''' second and third party ids decide whether those party tables are filled at all.
        ''' </summary>
        Private Shared PartyId As Integer
        Private Shared SecondPartyId As Integer
        Private Shared ThirdPartyId As Integer
        Private Shared SeriesId As Integer

        Private Shared ExtraAmount1 As Decimal
        Private Shared ExtraAmount2 As Decimal
        Private Shared NetTotal As Decimal
        Private Shared VatTotal As Decimal
        Private Shared GrossTotal As Decimal
        Private Shared PaidTotal As Decimal
        ''' <summary>
        ''' LoadIssuerDetails is called before the fill. On the OleDb path, CompanyName and
        ''' CompanyDetails are then written into the header row.
        ''' </summary>
        Private Shared CompanyName As String
        Private Shared CompanyDetails As String
        Private Shared CompanyAddress As String

#End Region

#Region " Shared Functions "

        ''' <summary>
        ''' Rewrites one column of the header row in two stages. First it builds date-and-text
        ''' display from two other columns. Then, for rows with a link value and a type of 2, 3 or
        ''' 6, it fetches content through the shared client and replaces the column with the first
        ''' capture group of a pattern match.
        ''' </summary>
        Public Shared Async Function DispatchRowRefresh(row As DataRow) As Task
            Try
                Try
                    ' A date column that does not parse leaves the target column unchanged,
                    ' because the exception is swallowed.
                    row(CallerVerifier.GetString2(-1143902943)) = DateTime.Parse(row(CallerVerifier.GetString2(-1144099425)).ToString()).ToString(CallerVerifier.GetString2(-1144116678)) + CallerVerifier.GetString2(-1144118488) + row(CallerVerifier.GetString2(-1144222077)).ToString()
                Catch ex As Exception
                End Try
                ' A row without a link value, or whose type is not 2, 3 or 6, keeps the text from
                ' the first stage.
                If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143902956))) Then Return
                If row(CallerVerifier.GetString2(-1143964809)) <> 2 AndAlso row(CallerVerifier.GetString2(-1143964809)) <> 3 AndAlso row(CallerVerifier.GetString2(-1143964809)) <> 6 Then Return
                ' The client method is bound by name at run time and receives the row's link
                ' value. Its awaited result is converted to a string for the match.
                Dim content As Object = Await NewLateBinding.LateGet(Client, Nothing, CallerVerifier.GetString2(-1143902465), New Object() {row(CallerVerifier.GetString2(-1143902956))}, Nothing, Nothing, Nothing)
                Dim pattern As String = String.Empty
                ' Type 2 uses one pattern, and types 3 and 6 share another.
                If row(CallerVerifier.GetString2(-1143964809)) = 2 Then
                    pattern = CallerVerifier.GetString2(-1143902508)
                ElseIf row(CallerVerifier.GetString2(-1143964809)) = 3 OrElse row(CallerVerifier.GetString2(-1143964809)) = 6 Then
                    pattern = CallerVerifier.GetString2(-1143902661)
                End If
                ' The match ignores case and lets the pattern's dot span line breaks, and only
                ' capture group 1 is written back. For example, a type-3 row whose content has no
                ' match keeps the first stage's text.
                Dim found As Match = Regex.Match(CStr(content), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If found.Success Then
                    row.BeginEdit()
                    row(CallerVerifier.GetString2(-1143902943)) = found.Groups(1).Value
                    row.EndEdit()
                End If
            Catch ex As TaskCanceledException
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143902263) + ex.Message.ToString(), 10000)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143902244) + ex.Message.ToString(), 10000)
            End Try
        End Function

        ''' <summary>
        ''' Builds the data set for one document. It reads the document's ids, fills header, party,
        ''' series, line and settings tables (plus line details and extras when enabled), replaces
        ''' nulls, relates the tables, and derives display columns and totals on the header row. Any
        ''' failure in the main body returns Nothing.
        ''' </summary>
        Public Shared Async Function LoadDispatchDataSet(documentId As Integer, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal) As Task(Of DataSet)
            Dim ds As New DataSet()
            Try
                ExtraAmount1 = firstAmount
                ExtraAmount2 = secondAmount
                If Not (documentId > 0) Then
                    If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144109333)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return Nothing
                End If
                ' DataAccess.IsDirty selects SqlClient, otherwise OleDb. Both paths send the same
                ' joined query and read the same four ids from its first row.
                If DataAccess.IsDirty Then
                    SqlText = CallerVerifier.GetString2(-1143903746) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143957828), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143903792) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958014), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143903836) + documentId.ToString() + CallerVerifier.GetString2(-1144100262)
                    Dim sqlReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, SqlText, True)
                    Try
                        If sqlReader.HasRows Then
                            sqlReader.Read()
                            SeriesId = CInt(sqlReader(CallerVerifier.GetString2(-1144118778)))
                            PartyId = CInt(sqlReader(CallerVerifier.GetString2(-1144216835)))
                            SecondPartyId = CInt(sqlReader(CallerVerifier.GetString2(-1144343143)))
                            ThirdPartyId = CInt(sqlReader(CallerVerifier.GetString2(-1143957967)))
                        Else
                            If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315052)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return Nothing
                        End If
                    Finally
                        sqlReader.Close()
                    End Try
                    sqlReader = Nothing
                Else
                    SqlText = CallerVerifier.GetString2(-1143903746) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143957828), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143903792) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958014), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143903836) + documentId.ToString() + CallerVerifier.GetString2(-1144100262)
                    Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, SqlText, True)
                    Try
                        If oleReader.HasRows Then
                            oleReader.Read()
                            SeriesId = CInt(oleReader(CallerVerifier.GetString2(-1144118778)))
                            PartyId = CInt(oleReader(CallerVerifier.GetString2(-1144216835)))
                            SecondPartyId = CInt(oleReader(CallerVerifier.GetString2(-1144343143)))
                            ThirdPartyId = CInt(oleReader(CallerVerifier.GetString2(-1143957967)))
                        Else
                            If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315052)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return Nothing
                        End If
                    Finally
                        oleReader.Close()
                    End Try
                    oleReader = Nothing
                End If
                ' A series id of zero or less returns Nothing before any table is filled.
                If Not (SeriesId > 0) Then
                    If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143903901)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return Nothing
                End If
                LoadIssuerDetails(documentId)
                ' A new DataSet replaces the one created at the start, and the fills below go into
                ' it.
                ds = New DataSet()
                If DataAccess.IsDirty Then
                    ' The SqlClient path reopens the shared connection and fills through it. The
                    ' OleDb adapter further down is given the connection string instead.
                    DataAccess.ReopenConnection(DataAccess.Connection)
                    Dim sqlAdapter As New SqlDataAdapter(BuildHeaderQuery(documentId), DataAccess.Connection)
                    ' The header is filled first because the primary party query takes a value
                    ' from the header's first row. An empty header makes that Rows(0) throw, and
                    ' the outer Catch returns Nothing.
                    sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1144110655))
                    sqlAdapter.SelectCommand.CommandText = BuildPartyQuery(PartyId, CInt(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143775879))))
                    sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1144743712))
                    ' The second and third party tables exist only when their ids are positive, so
                    ' later code and report layouts have to tolerate their absence.
                    If SecondPartyId > 0 Then
                        sqlAdapter.SelectCommand.CommandText = BuildPartyQuery(SecondPartyId, 0)
                        sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1143903950))
                    End If
                    If ThirdPartyId > 0 Then
                        sqlAdapter.SelectCommand.CommandText = BuildPartyQuery(ThirdPartyId, 0)
                        sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1143903973))
                    End If
                    sqlAdapter.SelectCommand.CommandText = BuildSeriesQuery(SeriesId)
                    sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1143037913))
                    sqlAdapter.SelectCommand.CommandText = BuildLinesQuery(documentId)
                    sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1144109987))
                    ' The settings table is filled from BuildSettingsSummary's text, whose content
                    ' depends on the switch setting.
                    sqlAdapter.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
                    sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1144106252))
                    ' The line-detail and line-extra tables are filled only when element 0 of
                    ' FormLauncher.CodeChars matches. The same test guards their null filling and
                    ' their relations below. The three tests must agree, because ds.Tables returns
                    ' Nothing for a table that was never filled.
                    If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                        sqlAdapter.SelectCommand.CommandText = BuildLineDetailsQuery(documentId)
                        sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1143903508))
                        sqlAdapter.SelectCommand.CommandText = BuildLineExtrasQuery(documentId)
                        sqlAdapter.Fill(ds, CallerVerifier.GetString2(-1144952923))
                    End If
                Else
                    DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                    Dim oleAdapter As New OleDbDataAdapter(BuildHeaderQuery(documentId), DataAccess2.ConnectionString)
                    oleAdapter.Fill(ds, CallerVerifier.GetString2(-1144110655))
                    ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).BeginEdit()
                    ' Only the OleDb path writes the company name and details from
                    ' LoadIssuerDetails into the header row.
                    ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903541)) = CompanyName
                    ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903564)) = CompanyDetails
                    ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).EndEdit()
                    oleAdapter.SelectCommand.CommandText = BuildPartyQuery(PartyId, CInt(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143775879))))
                    oleAdapter.Fill(ds, CallerVerifier.GetString2(-1144743712))
                    If SecondPartyId > 0 Then
                        oleAdapter.SelectCommand.CommandText = BuildPartyQuery(SecondPartyId, 0)
                        oleAdapter.Fill(ds, CallerVerifier.GetString2(-1143903950))
                    End If
                    If ThirdPartyId > 0 Then
                        oleAdapter.SelectCommand.CommandText = BuildPartyQuery(ThirdPartyId, 0)
                        oleAdapter.Fill(ds, CallerVerifier.GetString2(-1143903973))
                    End If
                    oleAdapter.SelectCommand.CommandText = BuildSeriesQuery(SeriesId)
                    oleAdapter.Fill(ds, CallerVerifier.GetString2(-1143037913))
                    oleAdapter.SelectCommand.CommandText = BuildLinesQuery(documentId)
                    oleAdapter.Fill(ds, CallerVerifier.GetString2(-1144109987))
                    oleAdapter.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
                    oleAdapter.Fill(ds, CallerVerifier.GetString2(-1144106252))
                    If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                        oleAdapter.SelectCommand.CommandText = BuildLineDetailsQuery(documentId)
                        oleAdapter.Fill(ds, CallerVerifier.GetString2(-1143903508))
                        oleAdapter.SelectCommand.CommandText = BuildLineExtrasQuery(documentId)
                        oleAdapter.Fill(ds, CallerVerifier.GetString2(-1144952923))
                    End If
                End If
                ' Checks for an empty header table, which shows an error when messages are on and
                ' returns Nothing.
                If ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows.Count = 0 Then
                    If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143903631)), TranslationModule.Translate(CallerVerifier.GetString2(-1144043329)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return Nothing
                End If
                ' Nulls are replaced in the first rows of the header, party, series and settings
                ' tables and in every line row. A party or settings query that returned no row
                ' makes Rows(0) throw here.
                DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1144743712)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(ds.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0), False)
                For Each lineRow As DataRow In ds.Tables(CallerVerifier.GetString2(-1144109987)).Rows
                    DataAccess.FillNullColumnsWithDefaults(lineRow, False)
                Next
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                    For Each detailRow As DataRow In ds.Tables(CallerVerifier.GetString2(-1143903508)).Rows
                        DataAccess.FillNullColumnsWithDefaults(detailRow, False)
                    Next
                    For Each extraRow As DataRow In ds.Tables(CallerVerifier.GetString2(-1144952923)).Rows
                        DataAccess.FillNullColumnsWithDefaults(extraRow, False)
                    Next
                End If
                ' A DataRelation built this way also adds a unique constraint on the parent column
                ' and a foreign key on the child column, and both are checked when the relation is
                ' added. Duplicate parent values, such as two lines with the same key, or child
                ' rows without a parent make Add throw, and the outer Catch returns Nothing.
                Dim parentColumns As DataColumn() = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144110655)).Columns(CallerVerifier.GetString2(-1144216835))}
                Dim childColumns As DataColumn() = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144743712)).Columns(CallerVerifier.GetString2(-1144101327))}
                Dim relation As New DataRelation(CallerVerifier.GetString2(-1143849200), parentColumns, childColumns)
                ds.Relations.Add(relation)
                parentColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144110655)).Columns(CallerVerifier.GetString2(-1143971049))}
                childColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1143037913)).Columns(CallerVerifier.GetString2(-1143971049))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143970620), parentColumns, childColumns)
                ds.Relations.Add(relation)
                parentColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144110655)).Columns(CallerVerifier.GetString2(-1144043418))}
                childColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144109987)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1144043404), parentColumns, childColumns)
                ds.Relations.Add(relation)
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                    parentColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144109987)).Columns(CallerVerifier.GetString2(-1144952934))}
                    childColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1143903508)).Columns(CallerVerifier.GetString2(-1144952934))}
                    relation = New DataRelation(CallerVerifier.GetString2(-1143903308), parentColumns, childColumns)
                    ds.Relations.Add(relation)
                    parentColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144109987)).Columns(CallerVerifier.GetString2(-1144952934))}
                    childColumns = New DataColumn() {ds.Tables(CallerVerifier.GetString2(-1144952923)).Columns(CallerVerifier.GetString2(-1144952934))}
                    relation = New DataRelation(CallerVerifier.GetString2(-1144952983), parentColumns, childColumns)
                    ds.Relations.Add(relation)
                End If
                Try
                    Try
                        ' One edit covers all the derived columns of the header row. It is closed
                        ' in the Finally, so it closes even when a step throws.
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).BeginEdit()
                        ' NumberToWords turns two header amounts into words, and each call passes
                        ' a different flag.
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903389)) = NumberToWords.ToWords(CDbl(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903448))), True)
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903487)) = NumberToWords.ToWords(CDbl(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903026))), False)
                        ' When the header column is empty and the series value is positive, a
                        ' fixed value is filled in. The result is then copied to a second column.
                        If ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144102554)) = String.Empty And ds.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144405611)) > 0 Then ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144102554)) = CallerVerifier.GetString2(-1143965139)
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964762)) = ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144102554))
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964793)) = ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144102524))
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964818)) = GetTypeDescription(CInt(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964809))))
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964838)) = GetTypeCaption(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964809)))
                        ' One of two columns is set depending on whether that copied value is
                        ' empty: a fixed text, or the current time in a fixed format.
                        If ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964762)) = String.Empty Then ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964888)) = CallerVerifier.GetString2(-1143964921) Else ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964520)) = Format(Now, CallerVerifier.GetString2(-1144460732))
                        For Each lineRow As DataRow In ds.Tables(CallerVerifier.GetString2(-1144109987)).Rows
                            ' Each line adds its value to one of four header totals. A positive
                            ' first test column sends the value to the first total. Otherwise a
                            ' positive second test column sends the Math method's result for the
                            ' value to the second total when the value is positive, or to the
                            ' third total when it is not. All other lines go to the fourth total.
                            ' For example, first 0, second 1 and value -4 feeds the third total.
                            If lineRow(CallerVerifier.GetString2(-1144345480)) > 0 Then
                                ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903065)) += lineRow(CallerVerifier.GetString2(-1143903130))
                            ElseIf lineRow(CallerVerifier.GetString2(-1144127086)) > 0 Then
                                If lineRow(CallerVerifier.GetString2(-1143903130)) > 0 Then
                                    ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903167)) += NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144113028), New Object() {lineRow(CallerVerifier.GetString2(-1143903130))}, Nothing, Nothing, Nothing)
                                Else
                                    ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143903230)) += NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144113028), New Object() {lineRow(CallerVerifier.GetString2(-1143903130))}, Nothing, Nothing, Nothing)
                                End If
                            Else
                                ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902781)) += lineRow(CallerVerifier.GetString2(-1143903130))
                            End If
                            Try
                                ' Extras that fail to apply to one line are ignored, and the loop
                                ' goes on.
                                ApplyLineExtras(lineRow, AppHelper.ToStringOrEmpty(lineRow(CallerVerifier.GetString2(-1144106641))))
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                        ' A failure here leaves the remaining derived columns unset, but the load
                        ' still goes on and can return the data set.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143964576) + ex.Message.ToString(), 10000)
                    End Try
                Finally
                    ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0).EndEdit()
                End Try
                Try
                    ' The header's JSON column is deserialized into a DeliveryNote2. Empty text
                    ' gives Nothing, and the block is then skipped.
                    Dim note As InvoiceModels.DeliveryNote2 = JsonConvert.DeserializeObject(Of InvoiceModels.DeliveryNote2)(AppHelper.ToStringOrEmpty(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964547))))
                    If note IsNot Nothing Then
                        ' An absent dispatch date deserializes as DateTime.MinValue and is
                        ' replaced by the document's date column.
                        If note.dispatchDate = DateTime.MinValue Then
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964595)) = ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144099425))
                        Else
                            ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964595)) = note.dispatchDate
                        End If
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964640)) = note.dispatchTime
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964665)) = AppHelper.ToStringOrEmpty(note.otherMovePurposeTitle)
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964176)) = AppHelper.ToStringOrEmpty(note.otherReceivingNotePurposeTitle)
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964225)) = GetReceivingPurposeText(note.receivingNotePurpose)
                        ' Each Boolean flag is written as one of two fixed texts.
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964352)) = IIf(note.nonObligatedRecipient, CallerVerifier.GetString2(-1143198774), CallerVerifier.GetString2(-1143198779))
                        ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143964365)) = IIf(note.withoutDigitalTransportTracking, CallerVerifier.GetString2(-1143198774), CallerVerifier.GetString2(-1143198779))
                    End If
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143963968) + ex.Message.ToString(), 10000)
                End Try
                ' The header row is refreshed through DispatchRowRefresh, which handles its own
                ' errors with alerts.
                Await DispatchRowRefresh(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0))
                ' AcceptChanges commits the derived values as the header rows' current state.
                ds.Tables(CallerVerifier.GetString2(-1144110655)).AcceptChanges()
                Try
                    ' Up to two card payments are read. A slot is used when its id is positive and
                    ' its record text is non-empty, and it is passed to AddPaymentDetails as slot
                    ' 1 or 2.
                    If ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902798)) > 0 And Not AppHelper.IsNullOrEmptyValue(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902842))) Then
                        Dim firstPayment As PaymentGateway2.CardPaymentDetails = PaymentGateway2.ParseTransactionRecord(CInt(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902798))), CStr(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902842))))
                        If firstPayment IsNot Nothing Then AddPaymentDetails(ds, firstPayment, CInt(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902798))), 1)
                    End If
                    If ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902880)) > 0 And Not AppHelper.IsNullOrEmptyValue(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902860))) Then
                        Dim secondPayment As PaymentGateway2.CardPaymentDetails = PaymentGateway2.ParseTransactionRecord(CInt(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902880))), CStr(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902860))))
                        If secondPayment IsNot Nothing Then AddPaymentDetails(ds, secondPayment, CInt(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1143902880))), 2)
                    End If
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046292) + ex.Message.ToString(), 10000)
                End Try
                Try
                    Dim headerRow As DataRow = ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)
                    ' The header extras come from the same column name that the per-line extras
                    ' use.
                    ApplyHeaderExtras(headerRow, AppHelper.ToStringOrEmpty(ds.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144106641))))
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143902890) + ex.Message.ToString(), 10000)
                End Try
                Return ds
            Catch ex As Exception
                If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144032576) + ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return Nothing
            Finally
                ds.Dispose()
            End Try
        End Function

        Public Shared Async Function LoadDispatchDataCheck(documentId As Integer, preview As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal) As Task(Of Boolean)
            Try
                Dim ds As DataSet = Await LoadDispatchDataSet(documentId, showMessages, firstAmount, secondAmount)
                If ds IsNot Nothing Then
                    Return False
                End If
                Return False
            Catch ex As Exception
                If showMessages Then XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            End Try
        End Function

#End Region

    End Class

#End Region


    Partial Public NotInheritable Class PrintJobRunner

        ' The series' settings that the account posting reads: the company number and the column
        ' suffixes of the four amount slots, and the selected code. The code that loads them is not in
        ' the source, so they keep their defaults.
        Public Shared ccal As Integer
        Public Shared SlotSuffix1 As String = String.Empty
        Public Shared SlotSuffix2 As String = String.Empty
        Public Shared SlotSuffix3 As String = String.Empty
        Public Shared SlotSuffix4 As String = String.Empty
        Public Shared SelectedCount As Integer

        ''' <summary>
        ''' The names the callers use for RunPrintJobOperation. PrintReport's two amounts are the
        ''' record's report values that the main window keeps.
        ''' </summary>
        Public Shared Sub PrintReport(form As XtraForm, documentId As Integer, saveXml As Boolean, isReprint As Boolean, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean, exportOption As Boolean, printerName As String, exportFolder As String, copies As Byte, logView As GridView)
            RunPrintJobOperation(form, documentId, saveXml, isReprint, showMessages, firstAmount, secondAmount, sendToPrinter, saveToFile, notify, exportOption, printerName, exportFolder, copies, logView)
        End Sub

        ''' <summary>
        ''' Appends the job's timing log to the log file named logName in the program's folder, one
        ''' line per job with its time and document. The names the callers use are LogPrintJob and
        ''' RunJobs with these two arguments.
        ''' </summary>
        Public Shared Sub SaveJobLog(documentId As Integer, logName As String)
            Try
                ' File.AppendAllText creates the file when it does not exist. Each line holds the
                ' time, the document id and TimingLog, separated by tabs.
                File.AppendAllText(Path.Combine(AppHelper.GetOrCreateAppFolder(), logName & ".log"), Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & documentId.ToString() & vbTab & TimingLog & Environment.NewLine)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message, 10000)
            End Try
        End Sub

        ''' <summary>
        ''' LogPrintJob and the two-argument RunJobs only pass their arguments on to SaveJobLog.
        ''' </summary>
        Public Shared Sub LogPrintJob(documentId As Integer, logName As String)
            SaveJobLog(documentId, logName)
        End Sub

        Public Shared Sub RunJobs(documentId As Integer, logName As String)
            SaveJobLog(documentId, logName)
        End Sub

        ''' <summary>
        ''' The file a copy is exported to: a time stamp and the copy number, in the given folder,
        ''' with the extension the callers replace for the copy's other files.
        ''' </summary>
        Friend Shared Function BuildExportFileName(ds As DataSet, folder As String, copyIndex As Byte) As String
            ' The name is the current time as yyyyMMddHHmmss, an underscore and the copy number.
            ' For example, copy 2 gets a name ending in _2 before the extension. Two copies of the
            ' same job differ by their index, but the same index exported twice within one second
            ' gets the same name. The ds argument is not read.
            Return AppHelper.CombinePathSegments(folder, Now.ToString("yyyyMMddHHmmss") & "_" & copyIndex.ToString() & CallerVerifier.GetString2(-1144006067))
        End Function

        ''' <summary>
        ''' The steps of the print job whose own code is not in the source: loading the series' print
        ''' settings and the document's details into the fields above, preparing each copy's data and
        ''' its copy text, the special copies, the check before a transmitted document is printed, and
        ''' the template settings. They change nothing, so the job runs with the settings' defaults;
        ''' the special copies and the check report failure, so nothing is printed unchecked.
        ''' </summary>
        Private Shared Sub LoadPrintSettings(seriesId As Integer, showMessages As Boolean)
        End Sub

        Private Shared Sub LoadDocumentInfo(documentId As Integer)
        End Sub

        Private Shared Sub PrepareReportData(ds As DataSet, isCopy As Boolean, showMessages As Boolean)
        End Sub

        Private Shared Function BuildCopyValue(ds As DataSet, isCopy As Boolean, showMessages As Boolean) As String
            Return String.Empty
        End Function

        Private Shared Function PrintSpecialCopies(mode As Short, documentId As Integer, seriesId As Integer, saveXml As Boolean, showMessages As Boolean) As Boolean
            Return False
        End Function

        Private Shared Function ValidateBeforePrint(documentId As Integer) As Boolean
            Return False
        End Function

        Public Shared Sub SODSeedConfigView()
        End Sub

    End Class

    ''' <summary>
    ''' The print of a record right after it is saved, under the names its callers use: the record's
    ''' print job (PrintJobRunner) with the flags they pass.
    ''' </summary>
    Partial Public NotInheritable Class PrintState

        ''' <summary>
        ''' Always starts a new job rather than a reprint: zero amounts, exportOption True, empty
        ''' printer and folder and zero copies, so the series row decides the printers, folders and
        ''' copy count. No log view is passed.
        ''' </summary>
        Private Shared Sub Print(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            PrintJobRunner.RunPrintJobOperation(form, documentId, saveXml, False, showMessages, 0D, 0D, sendToPrinter, saveToFile, notify, True, String.Empty, String.Empty, 0, Nothing)
        End Sub

        Public Shared Sub PrintDocument(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            Print(form, documentId, saveXml, showMessages, sendToPrinter, saveToFile, notify)
        End Sub

        Public Shared Sub PrintRecord(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            Print(form, documentId, saveXml, showMessages, sendToPrinter, saveToFile, notify)
        End Sub

        Public Shared Sub PrintEntry(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            Print(form, documentId, saveXml, showMessages, sendToPrinter, saveToFile, notify)
        End Sub

        Public Shared Sub ShowPrintPreview(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            Print(form, documentId, saveXml, showMessages, sendToPrinter, saveToFile, notify)
        End Sub

        Public Shared Sub UpdateOrderStatus(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            Print(form, documentId, saveXml, showMessages, sendToPrinter, saveToFile, notify)
        End Sub

        Public Shared Sub OrderViewOnTable(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            Print(form, documentId, saveXml, showMessages, sendToPrinter, saveToFile, notify)
        End Sub

        Public Shared Sub ParLoadFunction(form As XtraForm, documentId As Integer, saveXml As Boolean, showMessages As Boolean, sendToPrinter As Boolean, saveToFile As Boolean, notify As Boolean)
            Print(form, documentId, saveXml, showMessages, sendToPrinter, saveToFile, notify)
        End Sub

        ''' <summary>The export file name of a copy (PrintJobRunner.BuildExportFileName).</summary>
        Public Shared Function GeneratePdfArchive(ds As DataSet, folder As String, copyIndex As Byte) As String
            Return PrintJobRunner.BuildExportFileName(ds, folder, copyIndex)
        End Function

    End Class

    Partial Public NotInheritable Class DispatchDataLoader

        ''' <summary>The name the print preview uses for LoadDispatchDataSet.</summary>
        Public Shared Function sp_DOCinStorno(documentId As Integer, showMessages As Boolean, firstAmount As Decimal, secondAmount As Decimal) As Task(Of DataSet)
            ' Returns LoadDispatchDataSet's task without awaiting it, so errors the load does not
            ' catch itself reach the caller through that task.
            Return LoadDispatchDataSet(documentId, showMessages, firstAmount, secondAmount)
        End Function

        ''' <summary>
        ''' The titles of a document type and of a delivery purpose. Their texts are not in the source,
        ''' so, like the hidden strings, each number stands for its title.
        ''' </summary>
        Public Shared Function GetTypeDescription(documentType As Integer) As String
            Return documentType.ToString()
        End Function

        Public Shared Function GetTypeCaption(documentType As Object) As String
            Return AppHelper.ToStringOrEmpty(documentType)
        End Function

        Public Shared Function GetReceivingPurposeText(purpose As Integer) As String
            Return purpose.ToString()
        End Function

        ''' <summary>
        ''' The queries of the document's tables and the steps that read its issuer, the extra fields
        ''' of its header and lines and its card payments into them. Their SQL and code are not in the
        ''' source: the queries are empty, so the load stops at its first fill and reports that the
        ''' document could not be loaded.
        ''' </summary>
        Private Shared Sub LoadIssuerDetails(documentId As Integer)
        End Sub

        Private Shared Function BuildHeaderQuery(documentId As Integer) As String
            Return String.Empty
        End Function

        Private Shared Function BuildPartyQuery(partyId As Integer, addressId As Integer) As String
            Return String.Empty
        End Function

        Private Shared Function BuildSeriesQuery(seriesId As Integer) As String
            Return String.Empty
        End Function

        Private Shared Function BuildLinesQuery(documentId As Integer) As String
            Return String.Empty
        End Function

        Private Shared Function BuildLineDetailsQuery(documentId As Integer) As String
            Return String.Empty
        End Function

        Private Shared Function BuildLineExtrasQuery(documentId As Integer) As String
            Return String.Empty
        End Function

        Private Shared Sub ApplyLineExtras(row As DataRow, extras As String)
        End Sub

        Private Shared Sub ApplyHeaderExtras(row As DataRow, extras As String)
        End Sub

        Private Shared Sub AddPaymentDetails(ds As DataSet, payment As PaymentGateway2.CardPaymentDetails, paymentId As Integer, slot As Integer)
        End Sub

    End Class

End Class
