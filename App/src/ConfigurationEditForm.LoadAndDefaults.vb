' Fills the configuration edit form when it opens: it binds every lookup to its data source, then
' either resets the inputs for a new record or reads an existing record into them. OnFormLoad
' drives the sequence: it registers the form, restores its bounds, sets the input masks, runs
' SetControlTags and DisableRestrictedControls, and then calls ClearInputs or LoadRecord.
' ClearInputs hands off to LoadFromFile or ApplyDefaultValues. LoadFromFile copies elements of an
' XML file's root into four lookups and then calls ApplyDefaultValues, which fills in what is
' still invalid. LoadRecord writes its query text into the shared DataAccess.ControlTypeName field
' and reads one row through SqlClient or OleDb. Every method catches its own exceptions, either
' silently or by showing a message, so none of them reports a failure to its caller.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask

Partial Public NotInheritable Class ConfigurationEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Resets the form for a new record. The text fields become empty, AccountEdit and the default
    ''' and number fields get starting values, and three lookups become DBNull so later default
    ''' logic can judge them empty. The bare Catch means a failure part way through leaves the later
    ''' fields untouched and skips the default step with no message.
    ''' </summary>
    Private Sub ClearInputs()
        Try
            CodeEdit.Text = String.Empty
            NameEdit.Text = String.Empty
            InfoTextEdit.Text = String.Empty
            DescriptionMemoEdit.Text = String.Empty
            RemarksMemoEdit.Text = String.Empty
            ValueTextEdit1.Text = String.Empty
            ValueTextEdit2.Text = String.Empty
            NoteMemoEdit.Text = String.Empty
            AccountEdit.Text = FormLauncher.ConnectionLabel
            DefaultTextEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142981220))
            NumberTextEdit1.Text = CallerVerifier.GetString2(-1144104199)
            NumberTextEdit2.Text = CallerVerifier.GetString2(-1144099316)
            IncentiveLookUpEdit.EditValue = DBNull.Value
            OvertimeLookUpEdit.EditValue = DBNull.Value
            CategoryLookUpEdit.EditValue = DBNull.Value
            ' When the DataEntryForm4 slot is empty, the saved file supplies the values. LoadFromFile calls
            ' ApplyDefaultValues itself, but only if it gets a non-empty path.
            If ServiceRegistry.GetDataEntryForm4() Is Nothing Then
                LoadFromFile(True)
            Else
                ApplyDefaultValues()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills in lookup defaults and the account input mask. It runs after ClearInputs has cleared
    ''' the lookups, or after LoadFromFile has copied values from the file. Only controls that fail
    ''' their validity check get a default, so values already loaded are kept. Shift, Employee and
    ''' Status are the exception: they are set every time.
    ''' </summary>
    Private Sub ApplyDefaultValues()
        Try
            ' Passing String.Empty and two False flags asks ValidateLookUpEdit only for a true or
            ' false result. A lookup that passes keeps its current value, and one that fails gets
            ' the default.
            If Not GridHelper.ValidateLookUpEdit(ScheduleLookUpEdit, String.Empty, False, False) Then ScheduleLookUpEdit.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))
            If Not GridHelper.ValidateLookUpEdit(OvertimeLookUpEdit, String.Empty, False, False) Then OvertimeLookUpEdit.EditValue = 1
            ' These two lookups are set from stored settings on every run, whatever they held
            ' before. A missing setting yields String.Empty as the value to select.
            GridHelper.SetLookUpEditValue(ShiftLookUpEdit, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225), String.Empty), False)
            GridHelper.SetLookUpEditValue(EmployeeLookUpEdit, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300), String.Empty), False)

            ' The stored setting takes priority over MainMenuHelper.ApplicationPath. If both are
            ' empty, the mask keeps whatever it had. OnFormLoad repeats this same block, so the
            ' two copies must change together.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty) <> String.Empty Then
                AccountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty)
                AccountEdit.Properties.Mask.MaskType = MaskType.Simple
            ElseIf MainMenuHelper.ApplicationPath.Length > 0 Then
                AccountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ApplicationPath
                AccountEdit.Properties.Mask.MaskType = MaskType.Simple
            End If
            ' This sets the selection by row position, not by key, and runs after LoadFromFile has
            ' assigned StatusLookUpEdit. As a result, the status always ends on the item at index
            ' 1, whatever value the file held.
            StatusLookUpEdit.ItemIndex = 1

            ' Category falls back to the DefaultId of ProcessingState.SecondaryRecord only when
            ' the current value fails validation, for example the DBNull left by ClearInputs.
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUpEdit, String.Empty, False, False) Then CategoryLookUpEdit.EditValue = ProcessingState.SecondaryRecord.DefaultId
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds each lookup's Tag from fixed fragments and labels, then passes that same Tag to
    ''' BindLookUpFromFile. The Tag must be assigned first because it is the value handed to the
    ''' binder. All bindings share one Try, so if one of them throws, the lookups after it stay
    ''' unbound and a single timed alert shows the message.
    ''' </summary>
    Private Sub SetControlTags()
        Try
            StatusLookUpEdit.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(StatusLookUpEdit, StatusLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)

            ParentLookUpEdit.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
            GridHelper.BindLookUpFromFile(ParentLookUpEdit, ParentLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)

            ' Schedule and Overtime build their tags from translated text pieces interleaved with
            ' fixed fragments, not from DataAccess.FormatLabelText. Adding a piece means adding
            ' both the translated part and the fragment that follows it.
            ScheduleLookUpEdit.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(ScheduleLookUpEdit, ScheduleLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            IncentiveLookUpEdit.Tag = CallerVerifier.GetString2(-1142980900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1142980618)
            GridHelper.BindLookUpFromFile(IncentiveLookUpEdit, IncentiveLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), False, 12)

            OvertimeLookUpEdit.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144912319)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980679)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980684)) & CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980749)) & CallerVerifier.GetString2(-1142980794)
            GridHelper.BindLookUpFromFile(OvertimeLookUpEdit, OvertimeLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            ShiftLookUpEdit.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(ShiftLookUpEdit, ShiftLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)

            EmployeeLookUpEdit.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
            GridHelper.BindLookUpFromFile(EmployeeLookUpEdit, EmployeeLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)

            CategoryLookUpEdit.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(CategoryLookUpEdit, CategoryLookUpEdit.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
        Catch ex As Exception
            ' The alert receives 10000 as its duration argument; the exception itself is not
            ' rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads saved lookup values from an XML file. When useSavedPath is True, the path comes from
    ''' settings and the user is only asked for a file if that path no longer exists. When it is
    ''' False, the open dialog is shown straight away. Values are applied first and
    ''' ApplyDefaultValues runs last, so defaults only fill gaps the file left.
    ''' </summary>
    Private Sub LoadFromFile(useSavedPath As Boolean)
        Try
            Dim filePath As String
            If useSavedPath Then
                filePath = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty)
                ' For a stored path that is missing on disk, the error text is formatted with that
                ' path, and then the user picks a replacement in the open dialog.
                If Not IO.File.Exists(filePath) Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), filePath), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    filePath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
                End If
            Else
                filePath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            End If
            ' An empty path ends the method before loading, so ApplyDefaultValues is not reached
            ' on this path.
            If filePath.Length = 0 Then Exit Sub
            ' If the document cannot be loaded or parsed, the outer Catch shows the error and both
            ' the lookup assignments and the defaults are skipped.
            Dim root As XElement = XDocument.Load(filePath).Root
            ' Each element gets its own Try because XElement.Element returns Nothing when the
            ' element is absent, and reading .Value then throws. A missing element therefore skips
            ' only its own lookup.
            Try
                ParentLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1142981159)).Value)
            Catch
            End Try
            Try
                StatusLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1142981205)).Value)
            Catch
            End Try
            Try
                ScheduleLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1142981192)).Value)
            Catch
            End Try
            Try
                OvertimeLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1142981233)).Value)
            Catch
            End Try

            ApplyDefaultValues()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Load handler that sets up the form in a fixed order: registration, bounds, masks, lookup
    ''' binding, restrictions, and then either new-record setup or record loading. The lookups are
    ''' bound before ClearInputs or LoadRecord assigns any values to them.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Registers this form in the ConfigurationEditForm slot before any other setup.
            Call ServiceRegistry.SetConfigurationEditForm(Me)
            Call FormLauncher.RestoreFormBounds(Me, 720, 690)
            ' StatusLabel is enabled exactly when FormLauncher.IsDirty is True.
            StatusLabel.Enabled = FormLauncher.IsDirty
            ' A code mask from settings takes priority over MainMenuHelper.ProfileName. If both
            ' are empty, CodeEdit keeps its existing mask.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142996809), String.Empty) <> String.Empty Then
                CodeEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142996809), String.Empty)
                CodeEdit.Properties.Mask.MaskType = MaskType.Simple
            ElseIf MainMenuHelper.ProfileName.Length > 0 Then
                CodeEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ProfileName
                CodeEdit.Properties.Mask.MaskType = MaskType.Simple
            End If


            ' Same priority rule as in ApplyDefaultValues. On the new-record path
            ' ApplyDefaultValues runs again later and reapplies this mask.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty) <> String.Empty Then
                AccountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty)
                AccountEdit.Properties.Mask.MaskType = MaskType.Simple
            ElseIf MainMenuHelper.ApplicationPath.Length > 0 Then
                AccountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.ApplicationPath
                AccountEdit.Properties.Mask.MaskType = MaskType.Simple
            End If

            SetControlTags()

            DisableRestrictedControls()

            ' _isNewRecord selects the mode. A new record gets a title and button caption, cleared
            ' inputs and a generated code. An existing record hides the options group, locks the
            ' code field and loads from the database.
            If _isNewRecord Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142996837))
                SaveButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                ClearInputs()
                ' This must come after ClearInputs, because ClearInputs empties CodeEdit.Text and
                ' would wipe the generated number if the order were reversed.
                CodeEdit.EditValue = GenerateNextNumber()
            Else
                OptionsGroupControl.Visible = False
                ' Making the code read-only on an existing record keeps the value that
                ' LoadRecord's query was built around from being edited.
                CodeEdit.Properties.ReadOnly = True
                SaveButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))
                LoadRecord()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally, so the form is translated and CodeEdit gets focus even when loading
            ' failed and an error was shown.
            Call TranslationModule.TranslateForm(Me, Nothing, Nothing)
            CodeEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Disables the three action buttons when DataImportHelper reports read-only mode or the
    ''' default settings' AccessMode equals 2. It never enables them, so any other state leaves them
    ''' as they already are.
    ''' </summary>
    Private Sub DisableRestrictedControls()
        Try
            If DataImportHelper.IsReadOnlyMode() Or WinScpTransfer.DefaultSettings.AccessMode = 2 Then
                ActionButton1.Enabled = False
                ActionButton2.Enabled = False
                ActionButton3.Enabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads one existing record into the form. The full query text is built into the shared
    ''' DataAccess.ControlTypeName field, so other code that reads that field afterwards sees this
    ''' query. _recordId is the only variable part of it. DataAccess.IsDirty chooses an SqlClient
    ''' reader on DataAccess.ConnectionString or an OleDb reader on DataAccess2.ConnectionString,
    ''' and both run the same text.
    ''' </summary>
    Private Sub LoadRecord()
        Try
            ' Each column reference is built by BuildQualifiedPath from a column fragment and one
            ' of two suffix fragments. The record id is appended just before the final fragment.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142996872) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996912), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294767) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996948), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142996942) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996988), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142996501) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996483), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142996543) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996567), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142996549) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996599), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142996589) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996615), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142996619) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996667), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142996652) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996674), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142996723) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996713), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142996256) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355741), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142996236) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996265), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142996295) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142996346), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142996369) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142985599), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142985584) &
                _recordId.ToString & CallerVerifier.GetString2(-1144100262)

            If DataAccess.IsDirty Then
                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                ' Only the first row is read. When there is no row, every control keeps what it
                ' held before.
                If reader.HasRows Then
                    reader.Read()
                    CodeEdit.Text = reader.Item(CallerVerifier.GetString2(-1144124964))
                    NameEdit.Text = reader.Item(CallerVerifier.GetString2(-1144102463))
                    ' The window title is set after NameEdit.Text so it uses the value just
                    ' loaded, with a fixed fragment in front.
                    Text = CallerVerifier.GetString2(-1142996405) & NameEdit.Text
                    NoteMemoEdit.Text = reader.Item(CallerVerifier.GetString2(-1144489263))
                    DescriptionMemoEdit.Text = reader.Item(CallerVerifier.GetString2(-1142996400))
                    RemarksMemoEdit.Text = reader.Item(CallerVerifier.GetString2(-1142996441))
                    ValueTextEdit1.Text = reader.Item(CallerVerifier.GetString2(-1142996425))
                    ValueTextEdit2.Text = reader.Item(CallerVerifier.GetString2(-1142996476))
                    InfoTextEdit.Text = reader.Item(CallerVerifier.GetString2(-1143020957))
                    ' A lookup column is applied only when it is greater than zero. For Parent,
                    ' Status, Schedule, Category and Overtime, a value of 0 leaves the previous
                    ' selection in place. For Shift and Employee, 0 clears the lookup to DBNull,
                    ' while 5 selects 5.
                    If reader.Item(CallerVerifier.GetString2(-1142996457)) > 0 Then ParentLookUpEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1142996457))
                    If reader.Item(CallerVerifier.GetString2(-1142995988)) > 0 Then StatusLookUpEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1142995988))
                    ' In this branch Schedule is converted with Convert.ToInt32. The OleDb branch
                    ' assigns the raw column value instead.
                    If reader.Item(CallerVerifier.GetString2(-1142995972)) > 0 Then ScheduleLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1142995972)))
                    If reader.Item(CallerVerifier.GetString2(-1144293780)) > 0 Then CategoryLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1144293780)))
                    If reader.Item(CallerVerifier.GetString2(-1142996018)) > 0 Then OvertimeLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1142996018)))
                    If reader.Item(CallerVerifier.GetString2(-1142996002)) > 0 Then ShiftLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1142996002))) Else ShiftLookUpEdit.EditValue = DBNull.Value
                    If reader.Item(CallerVerifier.GetString2(-1142996063)) > 0 Then EmployeeLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1142996063))) Else EmployeeLookUpEdit.EditValue = DBNull.Value
                    ' The checkbox takes the column value as is, with no conversion.
                    ActiveCheckEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1144489327))
                End If
                reader.Close()
            Else
                ' The OleDb branch reads the same columns in the same order as the SqlClient
                ' branch, so adding or renaming a column means changing both branches.
                Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    reader.Read()
                    CodeEdit.Text = reader.Item(CallerVerifier.GetString2(-1144124964))
                    NameEdit.Text = reader.Item(CallerVerifier.GetString2(-1144102463))
                    Text = CallerVerifier.GetString2(-1142996405) & NameEdit.Text
                    NoteMemoEdit.Text = reader.Item(CallerVerifier.GetString2(-1144489263))
                    DescriptionMemoEdit.Text = reader.Item(CallerVerifier.GetString2(-1142996400))
                    RemarksMemoEdit.Text = reader.Item(CallerVerifier.GetString2(-1142996441))
                    ValueTextEdit1.Text = reader.Item(CallerVerifier.GetString2(-1142996425))
                    ValueTextEdit2.Text = reader.Item(CallerVerifier.GetString2(-1142996476))
                    InfoTextEdit.Text = reader.Item(CallerVerifier.GetString2(-1143020957))
                    If reader.Item(CallerVerifier.GetString2(-1142996457)) > 0 Then ParentLookUpEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1142996457))
                    If reader.Item(CallerVerifier.GetString2(-1142995988)) > 0 Then StatusLookUpEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1142995988))
                    If reader.Item(CallerVerifier.GetString2(-1142995972)) > 0 Then ScheduleLookUpEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1142995972))
                    If reader.Item(CallerVerifier.GetString2(-1144293780)) > 0 Then CategoryLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1144293780)))
                    If reader.Item(CallerVerifier.GetString2(-1142996018)) > 0 Then OvertimeLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1142996018)))
                    If reader.Item(CallerVerifier.GetString2(-1142996002)) > 0 Then ShiftLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1142996002))) Else ShiftLookUpEdit.EditValue = DBNull.Value
                    If reader.Item(CallerVerifier.GetString2(-1142996063)) > 0 Then EmployeeLookUpEdit.EditValue = Convert.ToInt32(reader.Item(CallerVerifier.GetString2(-1142996063))) Else EmployeeLookUpEdit.EditValue = DBNull.Value
                    ActiveCheckEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1144489327))
                End If
                reader.Close()
            End If
        Catch ex As Exception
            ' Any failure, from building the query to reading a column, is reported through a
            ' timed alert, and the controls filled before that point keep their new values.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
