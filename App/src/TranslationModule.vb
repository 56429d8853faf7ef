' Translates the visible texts of DevExpress/WinForms forms and DevExpress reports using a table
' read from Languages.xml in the executable's folder, where column 0 holds the source text and
' each further column one language. LoadTranslations must run first: it reads the file, keys the
' table on column 0, builds the language list and the type-name lists, and restores the chosen
' column into LanguageIndex. TranslateForm and TranslateReport then gather controls, bar items and
' menu items recursively and pass each string through Translate, which looks up the row and falls
' back to the source text. Unknown strings accumulate in MissingTerms until FlushMissingTerms adds
' them as empty rows and SaveTranslations writes the table back. All module fields are shared
' process-wide state.
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Module TranslationModule
    ''' <summary>
    ''' ReadTranslationFile and SaveTranslations both use this path, so changing it moves the read
    ''' and the write together.
    ''' </summary>
    Public LanguageFilePath As String = AppHelper.CombinePathSegments(Application.StartupPath, "Languages.xml")

    ''' <summary>
    ''' Source texts that Translate could not find. RecordMissingTerm adds them without duplicates,
    ''' and only a successful FlushMissingTerms empties the list; its count is shown on the language
    ''' bar item caption.
    ''' </summary>
    Public MissingTerms As New List(Of String)
    ''' <summary>
    ''' Filled by ReadTranslationFile from the "Translate" table. Column 0 is the lookup key (the
    ''' untranslated text), every further column holds one language, and BuildDisplayTable reads the
    ''' first row as the language names. Translate depends on the primary key set in
    ''' LoadTranslations, because Rows.Find throws when no key is set.
    ''' </summary>
    Public TranslationTable As DataTable

    ''' <summary>
    ''' Column index into TranslationTable used by Translate. A value of -1 switches translation
    ''' off, so Translate, TranslateForm and TranslateReport leave their input untouched. Index 0 is
    ''' the key column itself, so every found text maps to itself.
    ''' </summary>
    Public LanguageIndex As Integer = -1
    ''' <summary>
    ''' Holds one row per TranslationTable column, keyed by Index and holding the display Name. It
    ''' feeds the language picker and the name lookup in LoadTranslations.
    ''' </summary>
    Public LanguageTable As DataTable
    Public LanguageName As String = ""

    ' -1 means no button is chosen yet.
    Public selectID As Integer = -1
    Public vtoraZiskanaPonudaNow As String = String.Empty
    Public statPOCES_PAGE_NAME As String = String.Empty

    ''' <summary>
    ''' Holds runtime type names (GetType.Name), not types, so a subclass with a different class
    ''' name is not matched. InitializeControlTypeLists fills it, and CollectControls reads it to
    ''' decide which controls are gathered.
    ''' </summary>
    Public TranslatableControlTypes As New List(Of String)
    ''' <summary>
    ''' Plays the same role for report controls and is read by CollectReportTextControls.
    ''' </summary>
    Public TranslatableReportControlTypes As New List(Of String)

    ''' <summary>
    ''' Opens ButtonPickerForm over LanguageTable as a modeless form owned by
    ''' AppHost.AppHost.AppHost, so Show returns at once and that form handles the choice.
    ''' LoadTranslations calls this when no language index is stored.
    ''' </summary>
    Public Sub ShowTranslationEditor()
        Try
            Dim frmImport As New ButtonPickerForm(LanguageTable, 12, 150, 90, True, "", "", "", String.Empty, 4, 1)
            AppHost.AppHost.AppHost.AddOwnedForm(frmImport)
            frmImport.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (ShowForm):" & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Appends without clearing, so a second call adds every name again; Contains still answers
    ''' correctly. Adding a name here is not enough on its own: TranslateCollectedControls also
    ''' needs a branch for that type name, or the control is gathered but left unchanged.
    ''' </summary>
    Public Sub InitializeControlTypeLists()
        Try
            TranslatableControlTypes.Add("TextEdit")
            TranslatableControlTypes.Add("LabelControl")
            TranslatableControlTypes.Add("CheckEdit")
            TranslatableControlTypes.Add("GridControl")
            TranslatableControlTypes.Add("SearchLookUpEdit")
            TranslatableControlTypes.Add("SimpleButton")
            TranslatableControlTypes.Add("GroupControl")
            TranslatableControlTypes.Add("RibbonPage")
            TranslatableControlTypes.Add("XtraTabPage")
            TranslatableControlTypes.Add("LookUpEdit")
            TranslatableControlTypes.Add("ComboBoxEdit")
            TranslatableControlTypes.Add("MemoEdit")
            TranslatableControlTypes.Add("SpinEdit")
            TranslatableControlTypes.Add("Label")
            TranslatableControlTypes.Add("TreeList")
            TranslatableControlTypes.Add("RadioGroup")


            TranslatableReportControlTypes.Add("XRLabel")
            TranslatableReportControlTypes.Add("XRTableCell")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Startup sequence. The file must exist and be unlocked; then ReadTranslationFile fills
    ''' TranslationTable, the key is set, LanguageTable and the type lists are built, the language
    ''' bar items are made visible and the stored index is restored. Each early Return leaves
    ''' LanguageIndex as it was (initially -1), so forms then stay untranslated.
    ''' </summary>
    Public Sub LoadTranslations()
        Try

            ' A missing file is silent: no message, no table and no language menu items, and the
            ' program runs untranslated.
            If Not File.Exists(LanguageFilePath) Then Return
            If AppHelper.IsFileLocked(LanguageFilePath) Then
                XtraMessageBox.Show(" A '" & LanguageFilePath & "' nyelvi fájlnál hozzáférési hiba! ", "Nyelvi hiba", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Reads element 5 of FormLauncher.CodeChars whenever the collection is non-empty. When
            ' that element is "English", translation is disabled and loading stops before the file
            ' is read; TranslateForm repeats the same test.
            If FormLauncher.CodeChars.Count > 0 Then
                If CStr(FormLauncher.CodeChars(5)) = "English" Then
                    LanguageIndex = -1
                    GridHelper.ShowTimedAlert("Rendszer hiba! A nyelvhasználatnál megadott 'English' nyelv nem szerepel a fordítási táblázatban!", 10000)
                    Return
                End If
            End If
            ReadTranslationFile()

            If TranslationTable Is Nothing Then
                XtraMessageBox.Show(" A '" & LanguageFilePath & "' nyelvi fájl Languages tábláját nem sikerült beolvasni! ", "Nyelvi hiba", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Try
                ' With case-sensitive keys, "Save" and "save" are separate rows, so Rows.Find in
                ' Translate matches only the exact source text.
                TranslationTable.CaseSensitive = True ' nagybetű-kisbetű különbségtevő index elkészítése
                ' A duplicate value in column 0 makes this assignment throw. The catch closes any
                ' splash form and reports the problem, but loading continues without a key; later
                ' Rows.Find calls then throw, and Translate falls back to the source text.
                TranslationTable.PrimaryKey = New DataColumn() {TranslationTable.Columns.Item(0)}
            Catch
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(" A '" & LanguageFilePath & "' nyelvi fájl Languages tábláján kétszer szerepel ugyanaz az azonosító! ", "Nyelvi hiba", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Here the names are built without the " - index:n" suffix.
            BuildDisplayTable(False)
            ' Must run before any TranslateForm call, because CollectControls matches against
            ' these lists.
            InitializeControlTypeLists()
            AppHost.AppHost.AppHost.LanguageBarItem.Visibility = BarItemVisibility.Always
            AppHost.AppHost.AppHost.TranslationEditorBarItem.Visibility = BarItemVisibility.Always

            GridHelper.ShowErrorAlert("A nyelvek beolvasása kész!", 5000)
            ' The setting is read with -1 as the default, converted to text and parsed. A
            ' non-numeric stored value throws before the assignment, so the outer catch runs and
            ' LanguageIndex keeps its previous value.
            LanguageIndex = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("ImportLanguageIndex", -1)))
            If LanguageIndex = -1 Then
                ShowTranslationEditor() ' nyelv választó űrlap
            Else
                ' The Name for the stored index is fetched from LanguageTable through
                ' SqlClauseBuilder.FindRowValue and shown as the bar caption. RecordMissingTerm
                ' later extends this caption with the missing-term count.
                LanguageName = SqlClauseBuilder.FindRowValue(LanguageTable, "Name", LanguageIndex)
                AppHost.AppHost.AppHost.LanguageBarItem.Caption = LanguageName
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (InitLanguages):A '" & LanguageFilePath & "' nyelvi fájl beolvasása közben az alábbi hiba történt:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one LanguageTable row per TranslationTable column and takes each name from the first
    ''' row of TranslationTable. If row 0 holds "A" and "B" and addIndex is True, the rows become
    ''' (0, "A - index:1") and (1, "B - index:2"); the displayed number is the column index plus
    ''' one. An empty TranslationTable makes Rows(0) throw, which leaves LanguageTable newly created
    ''' but empty and shows an alert.
    ''' </summary>
    Public Sub BuildDisplayTable(ByVal addIndex As Boolean)
        Try
            If TranslationTable Is Nothing Then Return
            LanguageTable = New DataTable("NyelvValaszto")
            DataAccess.AddIntColumn(LanguageTable, "Index", -1, False, 0, False)
            DataAccess.AddStringColumn(LanguageTable, "Name", False, 0, String.Empty, String.Empty, -1)
            LanguageTable.PrimaryKey = New DataColumn() {LanguageTable.Columns("Index")}

            Dim row As DataRow
            Dim headerRow As DataRow = TranslationTable.Rows(0)
            For index = 0 To TranslationTable.Columns.Count - 1
                row = LanguageTable.NewRow
                row("Index") = index
                row("Name") = headerRow(index) & IIf(addIndex, " - index:" & (index + 1).ToString, String.Empty)
                LanguageTable.Rows.Add(row)
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (CreateDTLanguageChoose):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the collected missing terms into new TranslationTable rows, with the text in column 0
    ''' and empty strings in every language column, ready to be filled in and written by
    ''' SaveTranslations. Returns True both after adding rows and when there is nothing to add
    ''' (after showing a message), and False only when an exception occurs.
    ''' </summary>
    Public Function FlushMissingTerms() As Object
        Try
            If MissingTerms.Count = 0 Then
                XtraMessageBox.Show(Translate("Az új fordítások listája üres!"), Translate("Nincs elvégzendő feladat!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If

            ' Sorting first means the new rows are added in sorted order; Distinct then drops any
            ' repeats.
            MissingTerms.Sort()
            MissingTerms = MissingTerms.Distinct.ToList

            For index = 0 To MissingTerms.Count - 1

                Dim newrow As DataRow = TranslationTable.NewRow
                newrow.Item(0) = MissingTerms(index)
                For col = 1 To TranslationTable.Columns.Count - 1
                    newrow.Item(col) = String.Empty
                Next

                ' Because of the case-sensitive primary key, a text that is already present makes
                ' Rows.Add throw. The catch then returns False and MissingTerms is not cleared,
                ' while rows added before the failing one stay in the table.
                TranslationTable.Rows.Add(newrow)
            Next
            MissingTerms.Clear()
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (SaveNewLanguageRows):" & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Drops texts not worth translating before queuing them: anything of length 0 or 1, numbers,
    ''' texts whose first two characters form a number, and texts starting with "+" or ",". For
    ''' example, "12 pcs" is skipped because "12" is numeric, while "A1" is kept. A Nothing text
    ''' throws on Length, which only raises an alert.
    ''' </summary>
    Public Sub RecordMissingTerm(ByVal text As String)
        Try
            If Not text.Length > 1 Then Return

            If IsNumeric(text) Then Return
            If text.Length > 1 Then
                If IsNumeric(text.Substring(0, 2)) Then Return
            End If


            If text = "" Then Return
            If text.StartsWith("+") Then Return
            If text.StartsWith(",") Then Return
            ' The Contains check keeps each text once. The caption then shows the language name
            ' followed by the count, for example "X[!Új:3]" after three different texts.
            If Not MissingTerms.Contains(text) Then
                MissingTerms.Add(text)
                If MissingTerms.Count > 0 Then
                    AppHost.AppHost.AppHost.LanguageBarItem.Caption = String.Format("{0}[!Új:{1}]", LanguageName, MissingTerms.Count)
                Else
                    AppHost.AppHost.AppHost.LanguageBarItem.Caption = LanguageName
                End If

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (AddNewTranslation):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Extension method on String, so it can be called as text.Translate(). Empty or Nothing input
    ''' returns String.Empty, because VB treats Nothing as equal to "", and with LanguageIndex -1
    ''' the text is returned as is. Otherwise the exact text is looked up on the primary key. A miss
    ''' records the text through RecordMissingTerm and returns it, and a null or empty cell in the
    ''' chosen column also returns the text. Any exception (no table, no key, index out of range)
    ''' returns the text too.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function Translate(ByVal text As String) As String
        Try
            If text = String.Empty Then Return String.Empty
            If LanguageIndex = -1 Then Return text


            Dim foundrow As DataRow = TranslationTable.Rows.Find(text)

            If foundrow Is Nothing Then
                RecordMissingTerm(text)
                Return text
            Else
                If AppHelper.IsNullOrEmptyValue(foundrow.Item(LanguageIndex)) Then Return text
                Return foundrow.Item(LanguageIndex)
            End If

        Catch ex As Exception
            Return text
        End Try
    End Function

    ''' <summary>
    ''' Entry point for a form. It stops when CodeChars marks English or when no language is chosen.
    ''' Otherwise it gathers the form's controls and menu items, then the items of up to two
    ''' BarManagers (either may be Nothing), and passes all the lists to TranslateCollectedControls.
    ''' Gathering must come first, because translation only works on the gathered lists.
    ''' </summary>
    Public Sub TranslateForm(ByVal Frm As XtraForm, ByVal firstBarManager As BarManager, ByVal secondBarManager As BarManager)
        Try

            If FormLauncher.CodeChars.Count > 0 Then
                If CStr(FormLauncher.CodeChars(5)) = "English" Then Return
            End If

            If LanguageIndex = -1 Then Return ' az angol nyelv aktív, nem kell fordítani

            Dim controls As New List(Of Control)
            Dim barItems As New List(Of BarItem)
            Dim menuItems As New List(Of ToolStripMenuItem)
            CollectFormControls(Frm, controls, menuItems) ' felépíti a listákat

            CollectBarItems(barItems, firstBarManager)   ' a BarManager-ekből gyűjt itemeket
            CollectBarItems(barItems, secondBarManager)


            TranslateCollectedControls(Frm, controls, barItems, menuItems) ' lefordítja az összegyűjtött itemeket (Controlok, BarItemek, menü itemek)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (Translate):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the gathered lists once and rewrites the texts in place. Each string is trimmed,
    ''' passed through FilterTerm and translated only when something remains, so numbers and texts
    ''' starting with "+" or "," keep their original form, while translated texts lose their leading
    ''' and trailing spaces. An exception anywhere ends the whole pass and leaves the remaining
    ''' items in their original language. Controls are matched by exact type name, the same names
    ''' listed in TranslatableControlTypes.
    ''' </summary>
    Public Sub TranslateCollectedControls(ByVal Frm As XtraForm, ByVal controls As List(Of Control), ByVal barItems As List(Of BarItem), ByVal menuItems As List(Of ToolStripMenuItem))
        Try
            Dim term As String = String.Empty
            Dim currentControl As Control
            Dim lblControl As LabelControl = Nothing
            Dim lblLabel As Label = Nothing
            Dim txtEdit As TextEdit = Nothing
            Dim spnEdit As SpinEdit = Nothing
            Dim lkpEdit As LookUpEdit = Nothing
            Dim srchEdit As SearchLookUpEdit = Nothing
            Dim chkEdit As CheckEdit = Nothing
            Dim btnSimple As SimpleButton = Nothing
            Dim grpControl As GroupControl = Nothing
            Dim tabPage As DevExpress.XtraTab.XtraTabPage = Nothing
            Dim currentBarItem As BarItem
            Dim menuItem As ToolStripMenuItem
            Dim cmbEdit As ComboBoxEdit = Nothing
            Dim rdgGroup As RadioGroup = Nothing

            ' az űrlap címének fordítása
            term = FilterTerm(Frm.Text.Trim)
            ' The form caption is handled first, independently of the lists.
            If term.Length > 0 Then Frm.Text = Translate(term)

            Dim controlIndex As Integer
            For controlIndex = 0 To controls.Count - 1

                currentControl = controls(controlIndex) ' a vezérlő példánya

                If currentControl.GetType.Name = "LabelControl" Then

                    lblControl = DirectCast(currentControl, LabelControl)
                    term = FilterTerm(lblControl.Text.Trim)
                    If Not Equals(term.Length, 0) Then lblControl.Text = Translate(term)

                    ' A LabelControl ToolTip-jének és SuperTip-jének fordítása
                    term = FilterTerm(lblControl.ToolTip.Trim)
                    If Not Equals(term.Length, 0) Then lblControl.ToolTip = Translate(term)
                    TranslateToolTip(lblControl.SuperTip)

                ElseIf currentControl.GetType.Name = "Label" Then
                    lblLabel = DirectCast(currentControl, Label)

                    term = FilterTerm(lblLabel.Text.Trim)
                    If Not Equals(term.Length, 0) Then lblLabel.Text = Translate(term)

                ElseIf currentControl.GetType.Name = "TextEdit" Then
                    ' For a TextEdit only the tooltips are changed; its Text is left as it is.
                    txtEdit = DirectCast(currentControl, TextEdit)

                    term = FilterTerm(txtEdit.ToolTip.Trim)
                    If Not Equals(term.Length, 0) Then txtEdit.ToolTip = Translate(term)
                    TranslateToolTip(txtEdit.SuperTip)

                ElseIf currentControl.GetType.Name = "SimpleButton" Then
                    btnSimple = DirectCast(currentControl, SimpleButton)

                    ' 1. A gomb szövegének fordítása:
                    term = FilterTerm(btnSimple.Text.Trim)
                    If Not Equals(term.Length, 0) Then btnSimple.Text = Translate(term)

                    ' 2. A gomb ToolTip-jének fordítása:
                    term = FilterTerm(btnSimple.ToolTip.Trim)
                    If Not Equals(term.Length, 0) Then btnSimple.ToolTip = Translate(term)
                    TranslateToolTip(btnSimple.SuperTip)

                ElseIf currentControl.GetType.Name = "LookUpEdit" Then
                    ' For a LookUpEdit only its dropdown column captions and its SuperTip are
                    ' translated.
                    lkpEdit = DirectCast(currentControl, LookUpEdit)
                    TranslateLookUpColumns(lkpEdit)
                    TranslateToolTip(lkpEdit.SuperTip)

                ElseIf currentControl.GetType.Name = "CheckEdit" Then
                    chkEdit = DirectCast(currentControl, CheckEdit)

                    ' 1. A CheckEdit szövegének fordítása:
                    term = FilterTerm(chkEdit.Text.Trim)
                    If Not Equals(term.Length, 0) Then chkEdit.Text = Translate(term)

                    ' 2. A CheckEdit ToolTip-jének fordítása:
                    term = FilterTerm(chkEdit.ToolTip.Trim)
                    If Not Equals(term.Length, 0) Then chkEdit.ToolTip = Translate(term)
                    TranslateToolTip(chkEdit.SuperTip)

                ElseIf currentControl.GetType.Name = "GroupControl" Then
                    grpControl = DirectCast(currentControl, GroupControl)

                    term = FilterTerm(grpControl.Text.Trim)
                    If Not Equals(term.Length, 0) Then grpControl.Text = Translate(term)

                ElseIf currentControl.GetType.Name = "XtraTabPage" Then
                    tabPage = DirectCast(currentControl, DevExpress.XtraTab.XtraTabPage)

                    term = FilterTerm(tabPage.Text.Trim)
                    If Not Equals(term.Length, 0) Then tabPage.Text = Translate(term)

                ElseIf currentControl.GetType.Name = "GridControl" Then
                    Dim grid As GridControl = DirectCast(currentControl, GridControl)
                    Dim mainView As GridView
                    ' Every view of the grid is visited as a GridView, not just the main view.
                    For Each mainView In grid.Views
                        TranslateGridColumns(mainView)
                    Next

                ElseIf currentControl.GetType.Name = "SearchLookUpEdit" Then
                    srchEdit = DirectCast(currentControl, SearchLookUpEdit)

                    TranslateToolTip(srchEdit.SuperTip)

                ElseIf currentControl.GetType.Name = "MemoEdit" Then
                    Dim memo As MemoEdit = DirectCast(currentControl, MemoEdit)
                    term = FilterTerm(memo.ToolTip.Trim)
                    If Not Equals(term.Length, 0) Then memo.ToolTip = Translate(term)
                    TranslateToolTip(memo.SuperTip)

                ElseIf currentControl.GetType.Name = "SpinEdit" Then
                    spnEdit = DirectCast(currentControl, SpinEdit)

                    term = FilterTerm(spnEdit.ToolTip.Trim)
                    If Not Equals(term.Length, 0) Then spnEdit.ToolTip = Translate(term)
                    TranslateToolTip(spnEdit.SuperTip)

                ElseIf currentControl.GetType.Name = "TreeList" Then
                    TranslateTreeListColumns(DirectCast(currentControl, DevExpress.XtraTreeList.TreeList))

                ElseIf currentControl.GetType.Name = "ComboBoxEdit" Then

                    cmbEdit = DirectCast(currentControl, ComboBoxEdit)
                    ' TranslateComboBoxItems rebuilds the whole item list.
                    TranslateComboBoxItems(cmbEdit)

                ElseIf currentControl.GetType.Name = "RadioGroup" Then
                    rdgGroup = DirectCast(currentControl, RadioGroup)

                    ' A RadioGroup elemeinek fordítása
                    Dim radioItem As DevExpress.XtraEditors.Controls.RadioGroupItem
                    ' Each RadioGroupItem's Description is translated, while the item values are
                    ' left unchanged.
                    For Each radioItem In rdgGroup.Properties.Items
                        term = FilterTerm(radioItem.Description.Trim)
                        If Not Equals(term.Length, 0) Then radioItem.Description = Translate(term)
                    Next
                End If
            Next

            For Each currentBarItem In barItems ' a Toolbar itemek (eszköztár gombok) fordítása
                term = FilterTerm(currentBarItem.Caption.Trim)

                ' A bar caption may end with an image mark such as "[Ábra:19]", which is cut off
                ' before the lookup and appended again afterwards. For "Save [Ábra:19]" the mark
                ' is removed, the trimmed "Save" is translated, and the caption becomes the
                ' translation followed directly by "[Ábra:19]", without the space.
                Dim imageMark As String = String.Empty
                If term.EndsWith("]") Then
                    imageMark = GetImageMark(term)
                    If imageMark.Length > 0 Then term = term.Replace(imageMark, String.Empty).Trim
                End If
                If Not Equals(term.Length, 0) Then currentBarItem.Caption = Translate(term) & imageMark
                ' The SuperTip is translated even when the caption was filtered out.
                TranslateToolTip(currentBarItem.SuperTip)
            Next currentBarItem

            For Each menuItem In menuItems  ' a menü itemek fordítása
                term = FilterTerm(menuItem.Text.Trim)
                If Not Equals(term.Length, 0) Then menuItem.Text = Translate(term)
                ' ToolTipText can be Nothing, and calling Trim on it would throw and end the whole
                ' pass, hence the check.
                If Not menuItem.ToolTipText Is Nothing Then ' Tooltip
                    term = FilterTerm(menuItem.ToolTipText.Trim)
                    If Not Equals(term.Length, 0) Then menuItem.ToolTipText = Translate(term)
                End If
            Next menuItem


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (Translate):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Translates each item, clears the collection and adds the results back in the same order, so
    ''' the combo keeps its item count. Items do not go through FilterTerm, so numeric entries also
    ''' reach Translate, and any missing from the table reach RecordMissingTerm, which still skips
    ''' numbers.
    ''' </summary>
    Public Sub TranslateComboBoxItems(ByVal comboEdit As ComboBoxEdit)
        Try
            Dim translatedItems As New List(Of String)
            Dim comboItems As DevExpress.XtraEditors.Controls.ComboBoxItemCollection = comboEdit.Properties.Items

            ' 1. A combo elemeinek fordítása

            For Each comboItem In comboItems
                translatedItems.Add(Translate(comboItem))
            Next

            comboItems.Clear()
            comboEdit.Properties.Items.AddRange(translatedItems) ' A lefordítottak visszatöltése a comboba

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateComboEdit):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Tests only the ranges 65–90 (A–Z) and 97–122 (a–z) for the first character. Digits, signs
    ''' and letters outside those ranges, such as accented ones, give False; so does an empty text,
    ''' and so does Nothing through the catch.
    ''' </summary>
    Public Function StartsWithLetter(ByVal text As String) As Boolean

        ' Akkor True, ha a karakterlánc betűvel kezdődik
        Try
            If text.Length = 0 Then Return False
            Dim firstChar As Char = CChar(text.Substring(0, 1))
            Dim charCode As Integer = Asc(firstChar)
            If (charCode >= 65 And charCode <= 90) Or (charCode >= 97 And charCode <= 122) Then Return True
            Return False
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Each non-empty column caption goes straight to Translate without FilterTerm, so captions are
    ''' not trimmed here.
    ''' </summary>
    Public Sub TranslateTreeListColumns(ByVal tree As DevExpress.XtraTreeList.TreeList)
        Try
            Dim column As DevExpress.XtraTreeList.Columns.TreeListColumn
            For Each column In tree.Columns
                If column.Caption <> String.Empty Then column.Caption = Translate(column.Caption)
            Next column
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (Translate):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ' például: "dddd[Ábra:19]" felirat esetén a képjelölést adja vissza
    Private Function GetImageMark(ByVal caption As String) As String
        Try
            Dim I As Integer = caption.LastIndexOf("[Ábra:")
            If I > 0 Then
                Dim markValue As String = caption.Substring(I + 6, caption.Length - I - 7)
                If IsNumeric(markValue) Then
                    Return "[Ábra:" & markValue & "]"
                Else
                    Return String.Empty
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (getisImageMark):" & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The columns are typed as Object, so Caption is reached by late binding. Each non-empty
    ''' caption goes to Translate without filtering.
    ''' </summary>
    Private Sub TranslateLookUpColumns(ByVal editor As LookUpEdit)
        Try
            Dim column As Object
            For Each column In editor.Properties.Columns
                If column.Caption <> String.Empty Then column.Caption = Translate(column.Caption)
            Next column
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateLookUpEdit):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ' A GridControl nézet oszlopfejléceinek fordítása
    Public Sub TranslateGridColumns(ByVal view As GridView)
        ' A column that has a caption gets it translated; a column without one gets its FieldName
        ' translated and used as the caption. For an empty caption and FieldName "Price", the
        ' caption becomes Translate("Price"), so the field name itself is shown when no
        ' translation exists.
        Try
            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            For Each column In view.Columns
                If column.Caption <> String.Empty Then
                    column.Caption = Translate(column.Caption)
                ElseIf column.FieldName <> String.Empty Then
                    column.Caption = Translate(column.FieldName)
                End If
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateGridView):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' From the lists built by CollectFormControls and CollectBarItems, gathers the texts that are
    ''' neither in TranslationTable nor already gathered, and writes them without repeats to a file
    ''' named after the form with ".txt" in the executable's folder. The sources read are:
    ''' LabelControl, CheckEdit, SimpleButton, GroupControl and XtraTabPage texts, SimpleButton
    ''' tooltips, the SuperTips of several editors, bar captions, and menu texts and tooltips. When
    ''' TranslationTable is Nothing, every lookup fails inside GetUnknownTerm, which then returns an
    ''' empty string, so nothing is written.
    ''' </summary>
    Public Sub CollectTranslatableTerms(ByVal Frm As XtraForm, ByVal controls As List(Of Control), ByVal barItems As List(Of BarItem), ByVal menuItems As List(Of ToolStripMenuItem))
        ' Végigmegy az űrlap objektumain, és összegyűjti a fordítási táblában még nem szereplő szövegeket

        Dim terms As List(Of String) ' a fordítandó szövegek listája
        Dim term As String
        Dim currentControl As Control
        Dim controlIndex As Integer
        Dim lblControl As LabelControl
        Dim txtEdit As TextEdit
        Dim lookUpText As TextEdit
        Dim chkEdit As CheckEdit
        Dim btnSimple As SimpleButton
        Dim grpControl As GroupControl
        Dim tabPage As DevExpress.XtraTab.XtraTabPage
        Dim currentBarItem As BarItem
        Dim menuItem As ToolStripMenuItem
        Dim grid As GridControl

        Try
            term = String.Empty
            terms = New List(Of String)
            lblControl = Nothing
            lookUpText = Nothing
            txtEdit = Nothing
            chkEdit = Nothing
            btnSimple = Nothing
            grpControl = Nothing
            tabPage = Nothing
            For controlIndex = 0 To controls.Count - 1

                currentControl = controls(controlIndex)

                If currentControl.GetType.Name = "LabelControl" Then
                    lblControl = DirectCast(currentControl, LabelControl)
                    term = CStr(GetUnknownTerm(terms, currentControl.Text.Trim))
                    AddTerm(terms, term)
                    CollectToolTipTerms(lblControl.SuperTip, terms)

                ElseIf currentControl.GetType.Name = "TextEdit" Then
                    txtEdit = DirectCast(currentControl, TextEdit)
                    CollectToolTipTerms(txtEdit.SuperTip, terms)

                ElseIf currentControl.GetType.Name = "LookUpEdit" Then
                    ' A LookUpEdit is read through a TextEdit variable, and only its SuperTip is
                    ' gathered, not its column captions.
                    lookUpText = DirectCast(currentControl, TextEdit)
                    CollectToolTipTerms(lookUpText.SuperTip, terms)

                ElseIf currentControl.GetType.Name = "CheckEdit" Then
                    chkEdit = DirectCast(currentControl, CheckEdit)
                    term = CStr(GetUnknownTerm(terms, chkEdit.Text.Trim))
                    AddTerm(terms, term)
                    CollectToolTipTerms(chkEdit.SuperTip, terms)

                ElseIf currentControl.GetType.Name = "SimpleButton" Then
                    btnSimple = DirectCast(currentControl, SimpleButton)
                    term = CStr(GetUnknownTerm(terms, btnSimple.Text.Trim))
                    AddTerm(terms, term)
                    term = CStr(GetUnknownTerm(terms, btnSimple.ToolTip.Trim))
                    AddTerm(terms, term)
                    CollectToolTipTerms(btnSimple.SuperTip, terms)

                ElseIf currentControl.GetType.Name = "GroupControl" Then
                    grpControl = DirectCast(currentControl, GroupControl)
                    term = CStr(GetUnknownTerm(terms, grpControl.Text.Trim))
                    AddTerm(terms, term)

                ElseIf currentControl.GetType.Name = "XtraTabPage" Then
                    tabPage = DirectCast(currentControl, DevExpress.XtraTab.XtraTabPage)
                    term = CStr(GetUnknownTerm(terms, tabPage.Text.Trim))
                    AddTerm(terms, term)

                ElseIf currentControl.GetType.Name = "GridControl" Then
                    grid = DirectCast(currentControl, GridControl)
                    Dim mainView As GridView = DirectCast(grid.Views(0), GridView)
                End If
            Next

            For Each currentBarItem In barItems
                term = CStr(GetUnknownTerm(terms, currentBarItem.Caption.Trim))
                AddTerm(terms, term)
                CollectToolTipTerms(currentBarItem.SuperTip, terms)
            Next currentBarItem

            For Each menuItem In menuItems
                term = CStr(GetUnknownTerm(terms, menuItem.Text.Trim))
                AddTerm(terms, term)
                If menuItem.ToolTipText IsNot Nothing Then
                    term = CStr(GetUnknownTerm(terms, menuItem.ToolTipText.Trim))
                    AddTerm(terms, term)
                End If
            Next menuItem

            ' az új szövegek kiírása az űrlap nevű szövegfájlba
            If terms.Count > 0 Then AppHelper.WriteLinesToFile(AppHelper.CombinePathSegments(Application.StartupPath, Frm.Name & ".txt"), terms.Distinct.ToList)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba Formbör (TranslateFormKi):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the term when it is neither in the running list nor a key of TranslationTable, and
    ''' String.Empty otherwise. An exception (for example, no table or no key) also yields
    ''' String.Empty, so the term is treated as known, and AddTerm drops the empty result.
    ''' </summary>
    Private Function GetUnknownTerm(ByRef terms As List(Of String), ByVal term As String) As Object
        ' Ha a szöveg nincs a listában és a fordítási táblában sem, akkor visszaadja
        Try
            If terms.Contains(term) Then Return String.Empty
            Dim foundrow As DataRow = TranslationTable.Rows.Find(term)
            If foundrow Is Nothing Then
                Return term
            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty

        End Try

    End Function

    ' A SuperToolTip szövegeinek összegyűjtése
    Private Sub CollectToolTipTerms(ByVal toolTip As DevExpress.Utils.SuperToolTip, ByRef terms As List(Of String))
        ' Mirrors TranslateToolTip but only gathers. Separators are skipped, a multi-line item
        ' contributes each non-blank trimmed line separately, and a single-line item contributes
        ' its whole text untrimmed. Each piece goes through GetUnknownTerm and AddTerm, and a
        ' Nothing tooltip returns at once.
        Try
            Dim itemText As String
            Dim lines As List(Of String)
            Dim I As Integer

            If toolTip Is Nothing Then Return
            For Each toolTipItem As Object In toolTip.Items
                If TypeOf toolTipItem Is DevExpress.Utils.ToolTipSeparatorItem Then
                    ' az elválasztó kimarad
                Else
                    itemText = CStr(toolTipItem.Contents.Text)

                    ' Ha a szöveg több sort tartalmaz, akkor soronként kerülnek a listába:
                    If itemText.Contains(Environment.NewLine) Then
                        lines = New List(Of String)
                        lines = itemText.Split(Environment.NewLine).ToList
                        If lines.Count > 0 Then
                            For I = 0 To lines.Count - 1
                                If Not lines.Item(I).Trim.Length = 0 Then
                                    itemText = CStr(GetUnknownTerm(terms, lines.Item(I).Trim))
                                    AddTerm(terms, itemText)
                                End If
                            Next
                        End If
                    Else
                        itemText = CStr(GetUnknownTerm(terms, itemText))
                        AddTerm(terms, itemText)
                    End If
                End If
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateTooltpKi):" & ex.Message.ToString, 10000)
        End Try

    End Sub

    ' A SuperToolTip szövegeinek fordítása
    Private Sub TranslateToolTip(ByVal toolTip As DevExpress.Utils.SuperToolTip)
        ' Translates every non-separator item of a SuperToolTip in place. A single-line text is
        ' filtered and translated as a whole. A multi-line text is translated line by line: blank
        ' lines are dropped, each kept line is trimmed and filtered, the translations are joined
        ' with NewLine, and the trailing NewLine is cut off. For "A", a blank line and "B", the
        ' result is Translate("A"), NewLine, Translate("B"). If every line is filtered out, the
        ' text stays unchanged.
        Try
            Dim itemText As String
            Dim lines As List(Of String)
            Dim I As Integer

            If toolTip Is Nothing Then Return
            For Each toolTipItem As Object In toolTip.Items
                If TypeOf toolTipItem Is DevExpress.Utils.ToolTipSeparatorItem Then
                    ' az elválasztó kimarad
                Else
                    ' Contents.Text is read by late binding on an Object. An item kind without it
                    ' throws, and the catch ends the translation of this tooltip.
                    itemText = CStr(toolTipItem.Contents.Text)

                    ' Ha a szöveg több sort tartalmaz, akkor soronként fordítjuk:
                    If itemText.Contains(Environment.NewLine) Then
                        lines = New List(Of String)
                        lines = itemText.Split(Environment.NewLine).ToList
                        If lines.Count > 0 Then
                            Dim translatedText As String = String.Empty
                            For I = 0 To lines.Count - 1
                                If Not lines.Item(I).Trim.Length = 0 Then
                                    itemText = FilterTerm(lines.Item(I).Trim)
                                    If itemText.Length > 0 Then
                                        translatedText &= Translate(itemText) & Environment.NewLine
                                    End If
                                End If
                            Next
                            ' The Substring removes exactly the last separator that the loop
                            ' added.
                            If translatedText.Length > 0 Then toolTipItem.Contents.Text = translatedText.Substring(0, translatedText.Length - Environment.NewLine.Length)
                        End If
                    Else
                        itemText = FilterTerm(itemText)
                        If itemText.Length > 0 Then toolTipItem.Contents.Text = Translate(itemText)
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateTooltpBe):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns String.Empty for texts that must not be translated or recorded: empty text, text
    ''' starting with "," or "+", numeric text, and the literal "Oszlopnév". Any other text is
    ''' returned unchanged, even a single character. Callers treat the empty result as a signal to
    ''' skip.
    ''' </summary>
    Private Function FilterTerm(ByVal text As String) As String
        Try
            If text = String.Empty Then Return String.Empty
            If text.StartsWith(",") Then Return String.Empty
            If IsNumeric(text) Then Return String.Empty
            If text = "Oszlopnév" Then Return String.Empty
            If text.StartsWith("+") Then Return String.Empty
            Return text
        Catch
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' A term is kept only when FilterTerm leaves it and it is longer than one character. Callers
    ''' pass String.Empty for known or repeated terms, and such input is dropped here.
    ''' </summary>
    Private Sub AddTerm(ByRef terms As List(Of String), ByVal term As String)
        Try

            term = FilterTerm(term)
            If term.Length > 1 Then
                terms.Add(term)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Appends every item in manager.Items to barItems, whatever its kind. A Nothing manager adds
    ''' nothing, so TranslateForm can pass Nothing for an unused second manager.
    ''' </summary>
    Public Sub CollectBarItems(ByRef barItems As List(Of BarItem), ByVal manager As BarManager)
        ' A BarManager itemeinek gyűjtése
        Try
            If manager Is Nothing Then Return
            For Each managerItem As DevExpress.XtraBars.BarItem In manager.Items
                barItems.Add(managerItem)
            Next managerItem
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateModul Item adatszerzés):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first walk in which children are added before their parent, so a container's inner
    ''' controls come earlier in the list. Every control that has children is entered whatever its
    ''' type, and a GridControl also contributes its ContextMenuStrip items. A control is added only
    ''' when its type name is in TranslatableControlTypes, so while that list is empty nothing is
    ''' added.
    ''' </summary>
    Public Sub CollectControls(ByVal controlCollection As System.Windows.Forms.Control.ControlCollection, ByRef controls As List(Of System.Windows.Forms.Control), ByRef menuItems As List(Of ToolStripMenuItem))
        ' A fordítható vezérlők összegyűjtése
        Try
            For Each childControl As System.Windows.Forms.Control In controlCollection
                If childControl.Controls.Count > 0 Then
                    CollectControls(childControl.Controls, controls, menuItems) ' rekurzív hívás a tartalmazott vezérlőkre
                End If

                ' A GridControl ContextMenuStrip elemeit is hozzá kell adni
                If childControl.GetType.Name = "GridControl" Then
                    CollectContextMenuItems(childControl.ContextMenuStrip, menuItems)
                End If


                If TranslatableControlTypes.Contains(childControl.GetType.Name) Then controls.Add(childControl)
            Next childControl
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateModul Control adatszerzés):" & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Adds only ToolStripMenuItem entries, skipping separators and other item kinds. It descends
    ''' into each submenu through CollectMenuItems, so a parent item comes before its children.
    ''' </summary>
    Public Sub CollectContextMenuItems(ByVal menu As ContextMenuStrip, ByRef menuItems As List(Of ToolStripMenuItem))
        Try
            If menu Is Nothing Then Return
            For Each item As ToolStripItem In menu.Items
                If TypeOf (item) Is ToolStripMenuItem Then
                    menuItems.Add(item)
                    Dim ctxtMenuItem As ToolStripMenuItem = item
                    If ctxtMenuItem.DropDownItems.Count > 0 Then
                        CollectMenuItems(ctxtMenuItem, menuItems)
                    End If
                End If
            Next item
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateModul Cms adatszerzés):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same walk one level down, recursing until an item has no DropDownItems; a Nothing
    ''' parent adds nothing.
    ''' </summary>
    Public Sub CollectMenuItems(ByVal parentItem As ToolStripMenuItem, ByRef menuItems As List(Of ToolStripMenuItem))
        Try
            If parentItem Is Nothing Then Return
            For Each item As ToolStripItem In parentItem.DropDownItems
                If TypeOf (item) Is ToolStripMenuItem Then
                    menuItems.Add(item)
                    Dim ctxtMenuItem As ToolStripMenuItem = item
                    If ctxtMenuItem.DropDownItems.Count > 0 Then
                        CollectMenuItems(ctxtMenuItem, menuItems)
                    End If
                End If
            Next item
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateModul TsMenuItem adatszerzés):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' CollectControls only reaches the context menus of GridControls, so the form's own
    ''' ContextMenuStrip is added here.
    ''' </summary>
    Public Sub CollectFormControls(ByVal Frm As XtraForm, ByRef controls As List(Of System.Windows.Forms.Control), ByRef menuItems As List(Of ToolStripMenuItem))
        ' Az űrlap vezérlőit a controls listába, a menü elemeit a menuItems listába gyűjti

        Try
            CollectControls(Frm.Controls, controls, menuItems)

            If Not Frm.ContextMenuStrip Is Nothing Then CollectContextMenuItems(Frm.ContextMenuStrip, menuItems)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateModul Form adatszerzés):" & ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Each row first goes through DataAccess.FillNullColumnsWithDefaults. Then the whole table,
    ''' including rows added by FlushMissingTerms, is written to LanguageFilePath, the same file
    ''' ReadTranslationFile reads. If TranslationTable is Nothing, the loop throws and the alert is
    ''' shown, so no file is written.
    ''' </summary>
    Public Sub SaveTranslations()
        Try
            For Each row As DataRow In TranslationTable.Rows
                DataAccess.FillNullColumnsWithDefaults(row, False)
            Next
            AppHelper.SaveDataTableAsXml(TranslationTable, LanguageFilePath, True)
            GridHelper.ShowWarningNotice(String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (SaveNewFieldsToLanguageTabel):" & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the XML together with its inline schema and keeps only the table named "Translate". A
    ''' file without that table sets TranslationTable to Nothing, which LoadTranslations then
    ''' reports. A read error only shows an alert and leaves TranslationTable as it was.
    ''' </summary>
    Public Sub ReadTranslationFile()
        Try
            Dim ds As New DataSet
            ds = New DataSet
            ds.ReadXml(LanguageFilePath, XmlReadMode.ReadSchema)

            If ds.Tables("Translate") Is Nothing Then
                TranslationTable = Nothing
            Else
                TranslationTable = Nothing
                TranslationTable = ds.Tables("Translate")
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (ReadLanguagesTable):" & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the Translate table of a user-picked dictionary file through the Jet 4.0 OLE DB
    ''' provider into a new DataTable keyed on its first column, and returns it to the caller
    ''' without touching TranslationTable. A path that does not exist, a locked file or any read
    ''' error returns Nothing.
    ''' </summary>
    Public Function OpenTranslationFile() As DataTable
        Try
            ' a szótári fájl kiválasztása
            Dim dictionaryPath As String = AppHelper.BrowseForFilteredFile("Language", String.Empty, False, "Strings", Application.StartupPath)

            If File.Exists(dictionaryPath) Then
                If AppHelper.IsFileLocked(dictionaryPath) Then
                    XtraMessageBox.Show(String.Format(Translate(" Hozzáférés zárolva a '{0}' szótári fájlhoz! "), dictionaryPath), Translate("Nyelvi hiba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End If

                ' kezdődhet a szótári tábla beolvasása
                SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)

                Dim connection As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dictionaryPath & ";Persist Security Info=False")
                Dim adapter As New OleDbDataAdapter("SELECT * FROM Translate", connection) ' Translate a táblanév
                ' Maps the adapter's default "Table" name to "Translate", so the filled DataTable
                ' carries that name.
                adapter.TableMappings.Add("Table", "Translate")

                Dim dictionaryData As New DataSet
                ' The connection starts closed, so Fill opens and closes it itself.
                adapter.Fill(dictionaryData)

                Dim dictionaryTable As New DataTable
                dictionaryTable = dictionaryData.Tables(0)

                Try
                    ' A duplicate in the first column only raises an alert; the table is still
                    ' returned, but without a primary key.
                    dictionaryTable.PrimaryKey = New DataColumn() {dictionaryTable.Columns.Item(0)}
                Catch ex As Exception
                    GridHelper.ShowTimedAlert("A szótári fájl kulcsoszlopán kétszer szerepel ugyanaz az azonosító! :" & ex.Message.ToString, 10000)
                End Try

                GridHelper.ShowErrorAlert("A nyelvek beolvasása kész!", 5000)
                Return dictionaryTable
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ' On failure, the wait form is closed before the alert is shown.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert("Az Accdb szótári fájl beolvasása közben az alábbi hiba történt:" & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Passes every band of the report to CollectReportTextControls, which appends to
    ''' reportControls.
    ''' </summary>
    Public Sub CollectReportBandControls(ByVal Rprt As DevExpress.XtraReports.UI.XtraReport, ByRef reportControls As List(Of DevExpress.XtraReports.UI.XRControl))
        ' A riport sávjainak vezérlőit gyűjti össze

        Try
            For Each reportBand As DevExpress.XtraReports.UI.Band In Rprt.Bands
                CollectReportTextControls(reportBand.Controls, reportControls)
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateRprtModul Arbnd hozzáadása):" & ex.Message.ToString, 10000)
        End Try

    End Sub


    ''' <summary>
    ''' Rejects empty text, texts starting with "FILENEV", "Printed using" or "&lt;a href=", and
    ''' numeric text; everything else counts as translatable.
    ''' </summary>
    Public Function IsTranslatableText(ByVal text As String) As Boolean
        Try
            If text = String.Empty Then Return False
            If text.StartsWith("FILENEV") Then Return False
            If text.StartsWith("Printed using") Then Return False
            If text.StartsWith("<a href=") Then Return False
            If IsNumeric(text) Then Return False
            Return True
        Catch
            Return String.Empty
        End Try

    End Function


    ''' <summary>
    ''' Recurses into a control's children before testing the control itself, which is how table
    ''' cells are reached through their tables and rows. A control is kept only if its type name is
    ''' XRLabel or XRTableCell, it has no data bindings, and its current text passes
    ''' IsTranslatableText.
    ''' </summary>
    Public Sub CollectReportTextControls(ByVal controlCollection As DevExpress.XtraReports.UI.XRControlCollection, ByRef reportControls As List(Of DevExpress.XtraReports.UI.XRControl))
        Try
            For Each reportControl As DevExpress.XtraReports.UI.XRControl In controlCollection
                If reportControl.Controls.Count > 0 Then CollectReportTextControls(reportControl.Controls, reportControls) ' rekurzív hívás a tartalmazott vezérlőkre

                If TranslatableReportControlTypes.Contains(reportControl.GetType.Name) Then
                    ' adatkötéses vezérlő nem kerül fordításra
                    If reportControl.DataBindings.Count = 0 Then
                        If IsTranslatableText(reportControl.Text) Then reportControls.Add(reportControl)
                    End If
                End If

            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateRprtModul Colection beolvasása):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike TranslateForm, this checks only LanguageIndex and not CodeChars. All bands are
    ''' gathered before any text is changed.
    ''' </summary>
    Public Sub TranslateReport(ByVal Rprt As DevExpress.XtraReports.UI.XtraReport)
        Try
            If LanguageIndex = -1 Then Return

            Dim reportControls As New List(Of DevExpress.XtraReports.UI.XRControl)
            CollectReportBandControls(Rprt, reportControls)

            TranslateReportControls(Rprt, reportControls)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateRprt):" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The report's own Text is translated first, then the Text of each gathered control, trimmed
    ''' and filtered the same way as form controls. Both branches do the same work, and a control
    ''' with any other type name is left alone.
    ''' </summary>
    Public Sub TranslateReportControls(ByVal Rprt As DevExpress.XtraReports.UI.XtraReport, ByRef reportControls As List(Of DevExpress.XtraReports.UI.XRControl))

        Try
            Dim term As String = String.Empty
            term = FilterTerm(Rprt.Text.Trim)
            If Not Equals(term.Length, 0) Then Rprt.Text = Translate(term)

            For Each ctrl As DevExpress.XtraReports.UI.XRControl In reportControls

                If ctrl.GetType.Name = "XRLabel" Then

                    term = FilterTerm(ctrl.Text.Trim)
                    If Not Equals(term.Length, 0) Then ctrl.Text = Translate(term)
                ElseIf ctrl.GetType.Name = "XRTableCell" Then

                    term = FilterTerm(ctrl.Text.Trim)
                    If Not Equals(term.Length, 0) Then ctrl.Text = Translate(term)
                End If

            Next
        Catch e As Exception
            GridHelper.ShowTimedAlert("Hiba (TranslateRprtKi):" & e.Message.ToString, 10000)
        End Try
    End Sub

End Module
