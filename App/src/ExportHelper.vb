' Shared helpers for data-file lookups, export and record saving. PickFromDataFile reads an XML
' data file from under the startup folder, shows its table in a browser dialog and returns a key
' field of the row left in FormLauncher.CurrentRow. ExportCheckedRows loads a table through the
' remote data helpers, builds one statement per checked row and runs the batch locally or remotely
' depending on DataAccess.IsLocalMode, overwriting the shared DataAccess.BaseUrl on the way.
' SaveRecordOleDb and SaveRecordSql follow the same sequence for their own command type: look up
' the record, optionally check a lock, choose the total, then write the elapsed time to the host's
' status item.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class ExportHelper

    Private Shared Property CachedValue

    ''' <summary>
    ''' Returns the key field of the row picked in the browser dialog, or an empty string when the
    ''' user declines, the expected table is absent, nothing is picked or anything throws. Any
    ''' exception is reported through a timed alert rather than rethrown.
    ''' </summary>
    Public Shared Function PickFromDataFile() As String
        Try
            Dim filePath As String = AppHelper.CombinePathSegments(System.Windows.Forms.Application.StartupPath & CallerVerifier.GetString2(-1143884499), CallerVerifier.GetString2(-1143884482))
            If Not System.IO.File.Exists(filePath) Then
                ' The file is missing: only a Yes answer continues, after queuing one entry in
                ' PaymentGateway2.Entries and running UpdateProgressForm modally. No and Cancel
                ' both return an empty string. If the file still does not exist after the dialog,
                ' ReadXml throws and the catch returns an empty string.
                If XtraMessageBox.Show(CallerVerifier.GetString2(-1144381842) & filePath & CallerVerifier.GetString2(-1143884532), CallerVerifier.GetString2(-1143884091), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    PaymentGateway2.Entries.Clear()
                    PaymentGateway2.Entries.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1143884106), ._referenceTwo = CallerVerifier.GetString2(-1143884210)})
                    Dim updateForm = New UpdateProgressForm(True)
                    My.Forms.AppHost.AddOwnedForm(updateForm)
                    updateForm.ShowDialog()
                    updateForm.Dispose()
                Else
                    Return String.Empty
                End If
            End If

            Dim settingsSet As New DataSet()
            Dim settingsTable As New DataTable()

            settingsSet = New DataSet()
            ' ReadSchema takes the column definitions from the schema written inside the file, so
            ' column types come from the file rather than being inferred as strings.
            settingsSet.ReadXml(filePath, XmlReadMode.ReadSchema)

            If settingsSet.Tables(CallerVerifier.GetString2(-1143884196)) Is Nothing Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143884242), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.[Error])
                Return String.Empty
            End If
            settingsTable = settingsSet.Tables(CallerVerifier.GetString2(-1143884196))
            ' Making this column the primary key lets rows be located by it. If the file holds
            ' duplicate values in that column, the assignment throws and the method returns an
            ' empty string through the catch.
            settingsTable.PrimaryKey = New DataColumn() {settingsTable.Columns(CallerVerifier.GetString2(-1143883795))}

            Dim browserForm = New RecordBrowserForm(settingsTable, 1024, 728, CallerVerifier.GetString2(-1143883782), Nothing, String.Empty,
                                                    True, True, True, True, True,
                                                    True, True, True, True, Nothing, String.Empty, Nothing)
            ' Registering the dialog as owned by the main host keeps it with that window. Dispose
            ' runs right after ShowDialog because a modal form is not disposed on close.
            My.Forms.AppHost.AddOwnedForm(browserForm)
            browserForm.ShowDialog()
            browserForm.Dispose()
            ' The chosen row is read from FormLauncher.CurrentRow after the dialog closes; if it
            ' is Nothing, an empty string is returned.
            If FormLauncher.CurrentRow IsNot Nothing Then
                ' The Object field is converted to String implicitly, so a DBNull value fails the
                ' conversion and ends in the catch.
                Return FormLauncher.CurrentRow(CallerVerifier.GetString2(-1143883795))
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString(), 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps MainMenuHelper.DatabaseProvider to a provider name. An unrecognised setting gets the
    ''' same name as the first case, so that name is the default.
    ''' </summary>
    Public Shared Function GetDatabaseProviderName() As String
        Select Case MainMenuHelper.DatabaseProvider
            Case CallerVerifier.GetString2(-1144125052)
                Return CallerVerifier.GetString2(-1144099950)
            Case CallerVerifier.GetString2(-1144293521)
                Return CallerVerifier.GetString2(-1144909898)
            Case CallerVerifier.GetString2(-1144293512)
                Return CallerVerifier.GetString2(-1144909955)
            Case Else
                Return CallerVerifier.GetString2(-1144099950)
        End Select
    End Function

    ''' <summary>
    ''' Maps a status code to a translated label: -1, 0 and 1 each have their own text, and any
    ''' other code, for example 5, falls through to the final default label.
    ''' </summary>
    Public Shared Function GetStatusLabel(ByVal status As Integer) As String

        Select Case status
            Case -1
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1143354950))
            Case 0
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1143354977))
            Case 1
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1143354937))
        End Select
        Return TranslationModule.Translate(CallerVerifier.GetString2(-1143883788))
    End Function

    ''' <summary>
    ''' Uses late binding to set a property, named by a string, to True on whatever object is
    ''' passed, but only when SoloLectura is above zero. A zero flag changes nothing. Any failure is
    ''' swallowed, such as an object without that property or a Nothing argument.
    ''' </summary>
    Private Shared Sub TrySetFlagProperty(ByVal SoloLectura As Byte, ByVal ds As Object)
        Try
            If SoloLectura > 0 Then
                CallByName(ds, CallerVerifier.GetString2(-1143883819), CallType.Let, True)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the batch runs. A missing table, a failed run or an exception gives
    ''' False. A failed run returns no explicit value, so the function ends with its default False
    ''' and shows no message.
    ''' </summary>
    Public Shared Function ExportCheckedRows(ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl, ByVal listName As String) As Boolean
        Try
            Dim scriptFileName As String
            ' An empty listName falls back to DataAccess2.DefaultFileName. A Nothing listName
            ' throws on .Length and is reported through the catch.
            If listName.Length = 0 Then
                scriptFileName = DataAccess2.DefaultFileName
            Else
                scriptFileName = listName
            End If

            ' DataAccess.BaseUrl is shared state. This assignment replaces whatever value other
            ' code left there, and FillDataTable reads it on the next line.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1143883895) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144226110),
                                                                  CallerVerifier.GetString2(-1144099316)) _
                                                                  & CallerVerifier.GetString2(-1143883874)
            Dim dta As DataTable = DataAccess2.FillDataTable(DataAccess.BaseUrl, CallerVerifier.GetString2(-1143883962))
            If dta Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144929339)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                Return False
            End If

            ' The primary key is set on the column whose value ends each generated statement.
            dta.PrimaryKey = New DataColumn() {dta.Columns(CallerVerifier.GetString2(-1144101327))}
            ' The bar counts every row, not only the checked ones. With 10 rows of which 3 are
            ' checked, Maximum is 10, the bar steps 10 times and scriptList gets 3 statements.
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = dta.Rows.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If
            Dim scriptList As New List(Of String)
            For Each dataRow As DataRow In dta.Rows
                If dataRow(CallerVerifier.GetString2(-1144226110)) = True Then
                    ' Each checked row adds exactly one statement. The spelled-out text of one
                    ' column is quote-escaped before it is embedded. IIf evaluates both branches
                    ' before choosing, so both string lookups always run; only the mode decides
                    ' which text is used.
                    scriptList.Add(CallerVerifier.GetString2(-1144012516) _
                          & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) _
                          & CallerVerifier.GetString2(-1144251881) _
                          & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144251394), String.Empty) _
                          & CallerVerifier.GetString2(-1144101247) _
                          & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(CStr(dataRow(CallerVerifier.GetString2(-1144123753))))) _
                          & CallerVerifier.GetString2(-1144099705) _
                          & dataRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
                End If
                If progressBar IsNot Nothing Then
                    progressBar.PerformStep()
                    CType(progressBar, Control).Update()
                End If
                ' DoEvents keeps the window painting during a long loop. It also lets other UI
                ' events run in the middle of the export.
                Application.DoEvents()
            Next

            ' Local mode runs the batch through DataAccess.ExecuteBatchWithProgress. Otherwise
            ' DataAccess2.RunScriptsWithProgress runs it under scriptFileName. The two paths pass
            ' different numeric arguments, 40 and 300. The success message appears only when
            ' showMessages is set.
            If DataAccess.IsLocalMode Then
                If DataAccess.ExecuteBatchWithProgress(Nothing, scriptList, 40, progressBar, 0) Then
                    If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                                    MessageBoxIcon.Information)
                    Return True
                End If
            ElseIf DataAccess2.RunScriptsWithProgress(Nothing, scriptList, scriptFileName, String.Empty, progressBar, 300, False) Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                                MessageBoxIcon.Information)
                Return True
            End If
        Catch ex As Exception
            If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1143864033) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Looks up a record through GetMaterialInfo, refuses a locked record when the active filter
    ''' calls for the check, and sets Total. It returns True on success. id_lin and Total are ByRef,
    ''' so the caller gets the looked-up id and the chosen total. The SqlClient twin below follows
    ''' the same steps, so changes usually belong in both.
    ''' </summary>
    Public Shared Function SaveRecordOleDb(ByVal wmPedidoFamilia As String, ByVal Tabla As String, ByVal selectSQL As String,
                     ByVal Verbose As Boolean, ByVal Comprobar As Boolean,
                     ByVal nb_ufid As Integer, ByVal nb_ucid As Integer, ByVal nb_feid As Integer,
                     ByVal ReCalculo As Boolean, ByRef mensaje As String, Optional ByRef Total As Decimal = 0D, Optional ByRef id_lin As Integer = 0,
                     Optional ByVal myCmdSpecific As OleDbCommand = Nothing,
                     Optional ByVal grd As GridView = Nothing, Optional ByVal dtq_fea As Date = Nothing) As Boolean

        Dim startTime As Date = Now
        Dim isLocked As Boolean
        Dim lockRow As DataRow
        Dim computedTotal As Decimal
        Dim skipCheck As Boolean
        Dim checkedAmount1 As Decimal
        Dim checkedAmount2 As Decimal
        Dim codeText As String
        Dim number1 As Integer
        Dim text1 As String
        Dim flag1 As Boolean
        Dim text2 As String
        Dim flag2 As Boolean
        Dim flag3 As Boolean
        Dim text3 As String
        Dim number2 As Integer
        Dim number3 As Integer
        Dim number4 As Integer
        Dim number5 As Integer
        Dim flag4 As Boolean
        Dim number6 As Integer
        Dim text4 As String
        Dim number7 As Integer
        Dim number8 As Integer

        Try
            ' Every output variable is reset here before GetMaterialInfo fills it by reference, so
            ' no value from an earlier call can leak in. Of those outputs, this method goes on to
            ' use only id_lin, computedTotal and skipCheck (plus mensaje for the caller).
            codeText = String.Empty
            number1 = 0
            text1 = String.Empty
            Dim amount1 As Decimal = 0D
            Dim amount2 As Decimal = 0D
            computedTotal = 0D
            Dim amount3 As Decimal = 0D
            skipCheck = False
            flag1 = False
            ' The SQL text passes through TranslationModule.Translate before the lookup uses it.
            selectSQL = TranslationModule.Translate(selectSQL)
            text2 = String.Empty
            flag2 = False
            flag3 = False
            text3 = String.Empty
            Dim amount4 As Decimal = 0D
            number2 = 0
            number3 = 0
            Dim amount5 As Decimal = 0D
            number4 = 0
            number5 = 0
            flag4 = False
            number6 = 0
            text4 = String.Empty
            number7 = 0
            number8 = 0
            Dim amount6 As Decimal = 0D

            GetMaterialInfo(wmPedidoFamilia, Tabla, selectSQL, id_lin, number1, mensaje, text1, amount1, amount2, computedTotal, codeText,
                             False, False, amount3, skipCheck, flag1, text2, flag2, False, flag3,
                             myCmdSpecific, grd, Verbose, text3, amount4, number2, number3, amount5, number4, number5,
                             flag4, number6, text4, number7, number8, amount6)
            ' GetMaterialInfo can switch off the amount check even when the caller asked for it.
            If skipCheck Then Comprobar = False
            ' An id of zero after the lookup means no record was found. The warning names the code
            ' and appears only when Verbose is set; either way the method returns False.
            If id_lin = 0 Then
                If Verbose Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143883939)) & wmPedidoFamilia, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The lock check runs only when the first entry of FormLauncher.ActiveFilter equals
            ' one specific value. The lock is read from one of three sources: the loaded
            ' RecordTable, a default scalar query, or the caller's command.
            If CStr(FormLauncher.ActiveFilter(0)) = CallerVerifier.GetString2(-1144101506) Then
                isLocked = False
                If MainMenuHelper.UseGridSource Then
                    ' Rows.Find needs a primary key on RecordTable that matches id_lin. A row that
                    ' is not found leaves isLocked False, so the save goes ahead.
                    lockRow = TableLoader.RecordTable.Rows.Find(id_lin)
                    If lockRow IsNot Nothing Then isLocked = CBool(lockRow(CallerVerifier.GetString2(-1144227144)))
                ElseIf myCmdSpecific Is Nothing Then
                    isLocked = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1143883550) & CStr(id_lin) & CallerVerifier.GetString2(-1144100262))
                Else
                    ' The caller's command is reused, so the query runs on its connection, but its
                    ' CommandText is overwritten. Callers must set the text again before reusing
                    ' the command.
                    myCmdSpecific.CommandText = CallerVerifier.GetString2(-1143883550) & CStr(id_lin) & CallerVerifier.GetString2(-1144100262)
                    isLocked = CBool(myCmdSpecific.ExecuteScalar())
                End If
                If isLocked Then
                    ' Unlike the not-found warning, the lock error is shown even when Verbose is
                    ' False.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143019506)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            checkedAmount1 = 0D
            checkedAmount2 = 0D
            If Comprobar Then ReadAmounts(id_lin, nb_ufid, FormLauncher.ActiveGrid, checkedAmount1, checkedAmount2, dtq_fea, myCmdSpecific, Nothing)
            ' The total is chosen as follows. Say the check is on, ReadAmounts gives 50 and 0, and
            ' ReCalculo is False: Total becomes 50. With ReCalculo True it becomes computedTotal.
            ' If both read amounts are 0, or the check is off, Total is computedTotal.
            If Comprobar And (checkedAmount1 > 0 Or checkedAmount2 > 0) Then
                If Not ReCalculo Then
                    Total = checkedAmount1
                Else
                    Total = computedTotal
                End If
            Else
                Total = computedTotal
            End If
            Return True

        Catch ex As Exception
            ' Any exception, including one from GetMaterialInfo or the lock query, returns False.
            ' The message appears only when Verbose is set.
            If Verbose Then XtraMessageBox.Show(CallerVerifier.GetString2(-1143883562) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Finally also runs on the early returns, so the status item shows the elapsed seconds
            ' for every call. For example, 1.23456 s is rounded to 1.235 and shown using the
            ' current culture's format.
            Dim endTime As Date = Now
            Dim elapsed As TimeSpan = endTime.Subtract(startTime)
            Dim timeItem As BarStaticItem = My.Forms.AppHost.TimeStatusItem
            Dim roundedSeconds As Double = Math.Round(elapsed.TotalSeconds, 3)
            timeItem.Caption = roundedSeconds.ToString()
        End Try
    End Function


    ''' <summary>
    ''' Same flow as SaveRecordOleDb with SqlCommand in place of OleDbCommand. Without a command,
    ''' the lock query goes through DataAccess.ExecuteScalarToBool on DataAccess.ConnectionString3,
    ''' and the error prefix text differs.
    ''' </summary>
    Public Shared Function SaveRecordSql(ByVal wmPedidoFamilia As String, ByVal Tabla As String, ByVal selectSQL As String,
                     ByVal Verbose As Boolean, ByVal Comprobar As Boolean,
                     ByVal nb_ufid As Integer, ByVal nb_ucid As Integer, ByVal nb_feid As Integer,
                     ByVal ReCalculo As Boolean, ByRef mensaje As String, Optional ByRef Total As Decimal = 0D, Optional ByRef id_lin As Integer = 0,
                     Optional ByVal myCmdSpecific As SqlCommand = Nothing,
                     Optional ByVal grd As GridView = Nothing, Optional ByVal dtq_fea As Date = Nothing) As Boolean

        Dim startTime As Date = Now
        Dim isLocked As Boolean
        Dim lockRow As DataRow
        Dim computedTotal As Decimal
        Dim skipCheck As Boolean
        Dim checkedAmount1 As Decimal
        Dim checkedAmount2 As Decimal
        Dim codeText As String
        Dim number1 As Integer
        Dim text1 As String
        Dim flag1 As Boolean
        Dim text2 As String
        Dim flag2 As Boolean
        Dim flag3 As Boolean
        Dim text3 As String
        Dim number2 As Integer
        Dim number3 As Integer
        Dim number4 As Integer
        Dim number5 As Integer
        Dim flag4 As Boolean
        Dim number6 As Integer
        Dim text4 As String
        Dim number7 As Integer
        Dim number8 As Integer

        Try
            codeText = String.Empty
            number1 = 0
            text1 = String.Empty
            Dim amount1 As Decimal = 0D
            Dim amount2 As Decimal = 0D
            computedTotal = 0D
            Dim amount3 As Decimal = 0D
            skipCheck = False
            flag1 = False
            selectSQL = TranslationModule.Translate(selectSQL)
            text2 = String.Empty
            flag2 = False
            flag3 = False
            text3 = String.Empty
            Dim amount4 As Decimal = 0D
            number2 = 0
            number3 = 0
            Dim amount5 As Decimal = 0D
            number4 = 0
            number5 = 0
            flag4 = False
            number6 = 0
            text4 = String.Empty
            number7 = 0
            number8 = 0
            Dim amount6 As Decimal = 0D

            GetMaterialInfo(wmPedidoFamilia, Tabla, selectSQL, id_lin, number1, mensaje, text1, amount1, amount2, computedTotal, codeText,
                             False, False, amount3, skipCheck, flag1, text2, flag2, False, flag3,
                             myCmdSpecific, grd, Verbose, text3, amount4, number2, number3, amount5, number4, number5,
                             flag4, number6, text4, number7, number8, amount6)
            ' As in the OleDb version, the lookup can turn off the amount check even when the
            ' caller asked for it.
            If skipCheck Then Comprobar = False
            If id_lin = 0 Then
                If Verbose Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143883939)) & wmPedidoFamilia, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If CStr(FormLauncher.ActiveFilter(0)) = CallerVerifier.GetString2(-1144101506) Then
                isLocked = False
                If MainMenuHelper.UseGridSource Then
                    lockRow = TableLoader.RecordTable.Rows.Find(id_lin)
                    If lockRow IsNot Nothing Then isLocked = CBool(lockRow(CallerVerifier.GetString2(-1144227144)))
                ElseIf myCmdSpecific Is Nothing Then
                    ' The connection string is passed explicitly here, while the OleDb path uses
                    ' DataAccess2.ExecuteScalarBool with no connection argument.
                    isLocked = DataAccess.ExecuteScalarToBool(CallerVerifier.GetString2(-1143883550) & CStr(id_lin) & CallerVerifier.GetString2(-1144100262), DataAccess.ConnectionString3)
                Else
                    myCmdSpecific.CommandText = CallerVerifier.GetString2(-1143883550) & CStr(id_lin) & CallerVerifier.GetString2(-1144100262)
                    isLocked = CBool(myCmdSpecific.ExecuteScalar())
                End If
                If isLocked Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143019506)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            checkedAmount1 = 0D
            checkedAmount2 = 0D
            ' ReadAmounts receives the SqlCommand when one is given; both amounts stay 0 when the
            ' check is off.
            If Comprobar Then ReadAmounts(id_lin, nb_ufid, FormLauncher.ActiveGrid, checkedAmount1, checkedAmount2, dtq_fea, myCmdSpecific, Nothing)
            If Comprobar And (checkedAmount1 > 0 Or checkedAmount2 > 0) Then
                If Not ReCalculo Then
                    Total = checkedAmount1
                Else
                    Total = computedTotal
                End If
            Else
                Total = computedTotal
            End If
            Return True

        Catch ex As Exception
            ' The error prefix here differs from the OleDb variant, so the message shows which
            ' path failed.
            If Verbose Then XtraMessageBox.Show(CallerVerifier.GetString2(-1143883614) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Dim endTime As Date = Now
            Dim elapsed As TimeSpan = endTime.Subtract(startTime)
            Dim timeItem As BarStaticItem = My.Forms.AppHost.TimeStatusItem
            Dim roundedSeconds As Double = Math.Round(elapsed.TotalSeconds, 3)
            timeItem.Caption = roundedSeconds.ToString()
        End Try
    End Function

    ''' <summary>
    ''' The record lookups and saves by code that the editors, transfers and list forms call with the
    ''' long argument list (code, table, field, then the values they read back: id, message, found,
    ''' exists...). Their code and SQL are not in the source: nothing is looked up or saved, the
    ''' caller's variables keep their values, and each reports False.
    ''' </summary>
    Public Shared Function SaveRecordSql(ByVal code As String, ByVal table As String, ByVal field As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Calls whose arguments fit the typed signature above bind to that overload, because Visual
    ''' Basic prefers a candidate that needs no ParamArray expansion. Only calls that fit no typed
    ''' overload reach this one, which returns False.
    ''' </summary>
    Public Shared Function SaveRecordOleDb(ByVal code As String, ByVal table As String, ByVal field As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    Public Shared Function CheckRecord(ByVal code As String, ByVal table As String, ByVal field As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    Public Shared Function ResolveCodeSql(ByVal code As String, ByVal table As String, ByVal field As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    Public Shared Function ResolveCodeOleDb(ByVal code As String, ByVal table As String, ByVal field As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    Public Shared Function SaveEntrySql(ByVal code As String, ByVal table As String, ByVal field As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    Public Shared Function SaveEntryOleDb(ByVal code As String, ByVal table As String, ByVal field As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The entry of an item line by its code into a document's grid, with the same long argument
    ''' list. Its code is not in the source: no line is added.
    ''' </summary>
    Public Shared Function ProcessEntryCode(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal view As GridView, ByVal code As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Every call returns False without touching the grid or view, so callers that branch on the
    ''' result take their failure path.
    ''' </summary>
    Public Shared Function AddItemByCode(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal view As GridView, ByVal code As String, ByVal ParamArray values() As Object) As Boolean
        Return False
    End Function

End Class
