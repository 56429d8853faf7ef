' Picks a settings file, either from a path kept in the registry store with a file dialog as
' fallback or from the dialog alone, then copies the text of named child elements of that file's
' XML root into the form's editors. The path is kept in the _pendingLookupKey field, checked for
' emptiness, shown in the window title, and only then passed to XDocument.Load. Each editor is
' filled inside its own Try, and the text goes through AppHelper.ParseIntOrNull,
' AppHelper.ParseIntOrDefault, Integer.Parse, Boolean.Parse, Color.FromName or no conversion, so
' one bad element does not stop the rest. RefreshPrimaryList and RefreshSecondaryList are called
' midway with element text. A few lookups report failures in an error box, and every other field
' quietly keeps its previous value.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class SettingsForm2
    Inherits XtraForm

    ''' <summary>
    ''' Fills the editors from a settings XML file. With fromRegistry True, the path comes from the
    ''' registry store, and the file dialog appears only when that file does not exist. With False,
    ''' the dialog is always shown. The path stays in _pendingLookupKey after the method returns,
    ''' even when it is empty.
    ''' </summary>
    Private Sub LoadConfigFile(ByVal fromRegistry As Boolean)
        ' Whichever branch runs, _pendingLookupKey is overwritten during this call, so a path left
        ' over from an earlier load never reaches the length check below it.
        If fromRegistry Then
            ' CStr with a String.Empty default turns a missing registry value into an empty path.
            ' File.Exists returns False for an empty path, so that case also takes the
            ' error-and-dialog branch.
            _pendingLookupKey = CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty))
            ' File.Exists returns False instead of throwing when the path holds invalid characters
            ' or cannot be checked for lack of permission. Such a stored path is therefore handled
            ' like a missing file and leads to the error box and then the dialog.
            If Not File.Exists(_pendingLookupKey) Then
                ' Any open splash form is closed before the modal error box, so the two are not
                ' shown together. False means no exception is thrown when no splash form is open.
                SplashScreenManager.CloseForm(False)
                ' The caption goes through TranslationModule.Translate, but the message text does
                ' not. String.Format places the remembered path into that message.
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1142273293), _pendingLookupKey), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The picked file replaces the remembered path for this load only. Nothing in this
                ' method writes it back to the registry store.
                _pendingLookupKey = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            End If
        Else
            ' This is the same dialog call as the fallback above. An empty result stops the load
            ' at the length check below.
            _pendingLookupKey = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
        End If

        ' An empty path, from either branch, ends the load before the title or any editor is
        ' touched.
        If _pendingLookupKey.Length = 0 Then Exit Sub
        ' The title changes before the file is parsed. If Load throws, the window already shows
        ' the new path while every editor still holds its old value.
        Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142274831)) + CallerVerifier.GetString2(-1144118488) + _pendingLookupKey
        ' Load is outside every Try, so a missing, locked or malformed file throws out of this
        ' method to the caller. Every value later comes from a direct child of the root through
        ' root.Element. That call returns the first child with the given name, so when an element
        ' is duplicated only the first copy counts.
        Dim root As XElement = XDocument.Load(_pendingLookupKey).Root
        ' No editor is cleared first. Each block below leaves its editor as it was when the
        ' element is absent or its text will not convert, so a partial file is merged into
        ' whatever the window already shows. An absent element makes root.Element return Nothing,
        ' and the .Value access then throws. The five lookups from here, _lookUpEdit2 and Lookup1
        ' report that failure in an error box. All other fields fail silently.
        Try
            ' The string given to root.Element becomes an XName with no namespace. If the file's
            ' root declares a default xmlns, every child lives in that namespace and no lookup in
            ' this method finds it. Each reporting lookup then shows its own box, and every other
            ' field keeps its value.
            ServerSearchLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144216835)).Value)
        Catch ex As Exception
            ' Each failing lookup shows its own modal box before loading continues. A file that
            ' lacks all five of these elements produces five boxes in a row.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' XML element names are matched case-sensitively. A child spelled with different letter
        ' case counts as absent and reaches the Catch just like a missing one.
        Try
            ThemeLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144118778)).Value)
        Catch ex As Exception
            ' A missing element surfaces as a NullReferenceException from .Value, and its generic
            ' message does not name the element. A failure raised inside AppHelper.ParseIntOrNull
            ' shows that helper's own message instead.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Elements are looked up by name, not by position, so the order of children in the file
        ' makes no difference. Editors are always filled in the order of these blocks.
        Try
            ProfileLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144396810)).Value)
        Catch ex As Exception
            ' XtraMessageBox.Show is modal, so the user must dismiss this box before the next
            ' block runs and SortLookUp is read.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' Only the converted result is assigned. How text that is not a whole number is
            ' treated is decided inside AppHelper.ParseIntOrNull: it either yields a value for the
            ' lookup or throws into this Catch.
            SortLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144853197)).Value)
        Catch ex As Exception
            ' The box shows ex.Message only. The exception type is dropped, so a missing element
            ' and a conversion failure differ only in their message text.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' _lookUpEdit1 ends the first run of reporting lookups. The next block, StatusLookUp,
            ' fails silently, and _lookUpEdit2 after it reports again.
            _lookUpEdit1.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144112021)).Value)
        Catch ex As Exception
            ' This handler only shows a box. _lookUpEdit1 keeps whatever value it already had,
            ' because nothing in the Catch resets it.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Unlike the lookups before and after it, a failure here is swallowed without a message.
        Try
            StatusLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143058899)).Value)
        Catch ex As Exception
        End Try
        Try
            ' _lookUpEdit2 uses the same caption key and message handling as the first five. A
            ' file lacking all seven reporting elements (these six plus Lookup1 near the end)
            ' produces seven boxes over the whole load.
            _lookUpEdit2.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143058849)).Value)
        Catch ex As Exception
            ' Each reporting Catch stands alone. Turning this one into an empty Catch would make
            ' _lookUpEdit2 silent like StatusLookUp, but it would not change how any other field
            ' loads.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' These two steps together decide the supplier text. If the element holds text, that
        ' text wins. If the element is present but empty, the fallback is applied. If the element
        ' is absent, the fallback appears only when the editor was already empty; otherwise its
        ' previous text stays.
        Try
            SupplierTextEdit.Text = root.Element(CallerVerifier.GetString2(-1144377328)).Value
        Catch ex As Exception
        End Try
        ' The test uses VB string equality, so a supplier text holding a single space counts as
        ' non-empty. With the element absent, that space stays in place of the fallback.
        If SupplierTextEdit.Text = String.Empty Then SupplierTextEdit.Text = CallerVerifier.GetString2(-1142273518)
        Try
            ' Text fields take the element text as it stands. A present but empty element clears
            ' the field; only an absent element leaves it alone. The same holds for every .Text
            ' assignment below.
            FilterTextBox.Text = root.Element(CallerVerifier.GetString2(-1144355584)).Value
        Catch ex As Exception
        End Try
        Try
            ' Element.Value joins all text inside the element, including the text of nested child
            ' elements. An element holding ab with a child element holding cd would give abcd here
            ' rather than failing.
            SearchTextBox.Text = root.Element(CallerVerifier.GetString2(-1144355564)).Value
        Catch ex As Exception
        End Try
        Try
            ' GetLookUpEdit78 starts the lookups that fail silently. A missing element here leaves
            ' the previous selection with no message, unlike ServerSearchLookUp through
            ' _lookUpEdit2.
            GetLookUpEdit78.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144149713)).Value)
        Catch ex As Exception
        End Try
        Try
            ' GetLookUpEdit80 follows the same silent pattern. Extra child elements that no block
            ' asks for are never read, so unknown settings in the file are ignored rather than
            ' rejected.
            GetLookUpEdit80.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144226630)).Value)
        Catch ex As Exception
        End Try
        Try
            ' GetLookUpEdit82 ends this trio of silent lookups. Nothing is reported, so from the
            ' form alone a failure here cannot be told apart from a missing element.
            GetLookUpEdit82.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144397593)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Boolean.Parse accepts "true" or "false" in any case, with surrounding spaces, so "
            ' TRUE " gives True. "1", "yes" or an empty value throw, and the checkbox stays as it
            ' was. This holds for every Checked assignment below.
            GetSecondCheckEdit.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144344265)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Any exception thrown from inside RefreshPrimaryList is also swallowed here. This load
            ' cannot tell a missing element apart from a failure in that call.
            RefreshPrimaryList(root.Element(CallerVerifier.GetString2(-1143057715)).Value.ToString)
        Catch ex As Exception
        End Try
        Try
            ' Integer.Parse uses the current culture and allows only surrounding spaces and a
            ' leading sign. " -7 " gives -7. "3.5", "1,000", an empty value or "3000000000" (above
            ' Int32.MaxValue) throw, and the editor keeps its value. The same holds for every
            ' Integer.Parse below.
            RetrySpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144517773)).Value)
        Catch ex As Exception
        End Try
        Try
            ' This method does no range check. Zero, negatives or Int32.MaxValue from
            ' Integer.Parse go straight into EditValue, and any limits are left to the editor.
            TimeoutSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144517823)).Value)
        Catch ex As Exception
        End Try
        Try
            ' This editor, like several text boxes further down, is filled through Integer.Parse.
            ' It only takes values that parse as whole numbers, and anything else leaves it
            ' unchanged.
            NoteTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057760)).Value)
        Catch ex As Exception
        End Try
        Try
            ' As with RefreshPrimaryList, an exception raised inside RefreshSecondaryList ends silently in
            ' this Catch.
            RefreshSecondaryList(root.Element(CallerVerifier.GetString2(-1144204765)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Boolean.Parse recognises only the words true and false. False in the file does
            ' uncheck VisibleCheckEdit, while 0 or no leaves it checked if it was checked before.
            VisibleCheckEdit.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143057776)).Value)
        Catch ex As Exception
        End Try

        Try
            ' Integer.Parse accepts leading zeros, so 007 gives 7. Hexadecimal text such as 0x1F
            ' throws, and OptionTextEdit1 keeps its value.
            OptionTextEdit1.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143059553)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Integer.Parse does not accept exponent notation, so 1e3 throws here and
            ' ReportTextBox is left unchanged.
            ReportTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143059602)).Value)
        Catch ex As Exception
        End Try
        Try
            ' A leading plus sign is allowed, so +12 loads as 12. A trailing sign such as 12-
            ' throws and leaves GetTwentyFirstTextEdit as it was.
            GetTwentyFirstTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143059529)).Value)
        Catch ex As Exception
        End Try
        Try
            ' EditValue receives the parsed Integer, not the element's text, so formatting in the
            ' file is not carried over. For example, 007 is assigned as the number 7.
            OptionTextEdit2.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143059581)).Value)
        Catch ex As Exception
        End Try

        Try
            ' Line breaks in the file reach .Value as line feeds, and Integer.Parse allows
            ' surrounding white space. A number written on its own indented line inside the
            ' element therefore still loads.
            ImportTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057798)).Value)
        Catch ex As Exception
        End Try
        Try
            ' EnabledCheckEdit, like GetSecondCheckEdit and VisibleCheckEdit, only changes when
            ' its element parses. A file can switch it on or off, but it cannot return it to a
            ' default.
            EnabledCheckEdit.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143057783)).Value)
        Catch ex As Exception
        End Try
        Try
            ' This block uses Integer.Parse, unlike the Color.FromName blocks further down, so
            ' only whole-number text changes ColorTextBox.
            ColorTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057868)).Value)
        Catch ex As Exception
        End Try
        Try
            ' FontLookUp, SizeLookUp and StyleLookUp go through AppHelper.ParseIntOrNull but
            ' swallow failures. Unlike ThemeLookUp near the top, a missing element here shows no
            ' box.
            FontLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143057895)).Value)
        Catch ex As Exception
        End Try
        Try
            SizeLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143057427)).Value)
        Catch ex As Exception
        End Try
        Try
            StyleLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143057418)).Value)
        Catch ex As Exception
        End Try
        Try
            ' GetLookUpEdit3 and GetFirstLookUpEdit complete the run of five silent lookups that
            ' starts at FontLookUp.
            GetLookUpEdit3.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143057467)).Value)
        Catch ex As Exception
        End Try
        Try
            GetFirstLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143057489)).Value)
        Catch ex As Exception
        End Try
        Try
            ' ShowHintCheckEdit uses the same Boolean.Parse rule. An element whose text sits
            ' inside a nested child element still parses, because .Value includes that nested
            ' text.
            ShowHintCheckEdit.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143057526)).Value)
        Catch ex As Exception
        End Try
        Try
            ' From GetTextEdit6 through GetSpinEdit292 there are eight Integer.Parse fields, each
            ' in its own block. A file that supplies only one of their elements changes exactly
            ' that one editor.
            GetTextEdit6.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057512)).Value)
        Catch ex As Exception
        End Try
        Try
            GetTextEdit8.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057556)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit3.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057547)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Integer.Parse uses the culture active when the load runs. Unless that culture
            ' changes, the same file gives the same GetTextEdit12 value on every load.
            GetTextEdit12.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057575)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit4.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057618)).Value)
        Catch ex As Exception
        End Try
        Try
            ' _textEdit33 is filled like the fields around it. An element that holds only an
            ' attribute and no text gives an empty .Value, which Integer.Parse rejects, so the
            ' editor stays as it was.
            _textEdit33.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057280)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit6.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057264)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Integer.Parse checks for overflow itself. 2147483647 loads, but 2147483648 throws
            ' and GetSpinEdit292 keeps its value.
            GetSpinEdit292.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057305)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Color.FromName does not throw for an unknown name. It returns a Color that carries
            ' that name with an ARGB value of 0, which is fully transparent black, and that value
            ' is assigned. Only a missing element leaves a colour editor unchanged. "Red" loads as
            ' red, but "#FF0000" or "255, 0, 0" becomes the zero colour. This applies to every
            ' FromName assignment below.
            _colorEdit41.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057320)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Color.FromName also resolves system colour names, such as Control or WindowText, to
            ' entries of the current system palette. Such a name loads as a real colour, not the
            ' zero colour.
            _colorEdit36.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057292)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Transparent is a known colour name whose alpha is also 0. After loading, a
            ' zero-alpha _colorEdit38 may come from that name or from an unknown one, and
            ' Color.IsKnownColor tells the two apart.
            _colorEdit38.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057364)).Value)
        Catch ex As Exception
        End Try
        Try
            ' GetCheckEdit402 closes a group of three colours and one checkbox. Integer fields,
            ' three colours and a checkbox repeat in this shape several times below, each with its
            ' own element names.
            GetCheckEdit402.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143057353)).Value)
        Catch ex As Exception
        End Try
        Try
            ' TitleTextBox2, NameTextBox and CountSpinEdit open the next group with three
            ' integers. The three colours from _colorEdit52 and the checkbox _checkEdit44 follow.
            TitleTextBox2.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143059588)).Value)
        Catch ex As Exception
        End Try
        Try
            NameTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143059647)).Value)
        Catch ex As Exception
        End Try
        Try
            CountSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057699)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Color.FromName keeps the file text as the colour's Name even when the name is
            ' unknown. _colorEdit52.Color.Name then gives back that text while the ARGB value is
            ' 0.
            _colorEdit52.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057408)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionColorEdit1.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056917)).Value)
        Catch ex As Exception
        End Try
        Try
            _colorEdit54.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056898)).Value)
        Catch ex As Exception
        End Try
        Try
            ' _checkEdit44 ends its group. It does not depend on whether the colours before it
            ' loaded, because each block reads its own element.
            _checkEdit44.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143056960)).Value)
        Catch ex As Exception
        End Try
        Try
            ' GetTextEdit18, GetTextEdit16 and GetSpinEdit142 repeat the three-integer opening for
            ' the next colours and _checkEdit45.
            GetTextEdit18.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057653)).Value)
        Catch ex As Exception
        End Try
        Try
            GetTextEdit16.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057647)).Value)
        Catch ex As Exception
        End Try
        Try
            GetSpinEdit142.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057154)).Value)
        Catch ex As Exception
        End Try
        Try
            _colorEdit58.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056944)).Value)
        Catch ex As Exception
        End Try
        Try
            _colorEdit62.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056968)).Value)
        Catch ex As Exception
        End Try
        Try
            _colorEdit60.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057024)).Value)
        Catch ex As Exception
        End Try
        Try
            _checkEdit45.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143057041)).Value)
        Catch ex As Exception
        End Try
        Try
            ' GetNineteenthTextEdit, GetEighteenthTextEdit and GetFirstSpinEdit open another group
            ' in the same shape. The names' ordinal words do not reflect any order in the file.
            GetNineteenthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056176)).Value)
        Catch ex As Exception
        End Try
        Try
            GetEighteenthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056219)).Value)
        Catch ex As Exception
        End Try
        Try
            GetFirstSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056247)).Value)
        Catch ex As Exception
        End Try
        Try
            ' GetFirstColorEdit, OptionColorEdit7 and GetSecondColorEdit form another colour trio.
            ' Each has its own Try, so one absent element does not stop the other two.
            GetFirstColorEdit.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056237)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionColorEdit7.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056284)).Value)
        Catch ex As Exception
        End Try
        Try
            GetSecondColorEdit.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056307)).Value)
        Catch ex As Exception
        End Try
        Try
            GetFirstCheckEdit.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143056299)).Value)
        Catch ex As Exception
        End Try
        Try
            ' The trio from _colorEdit46 with _checkEdit43 is not preceded by integer fields. It
            ' follows GetFirstCheckEdit directly.
            _colorEdit46.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057028)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionColorEdit2.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057087)).Value)
        Catch ex As Exception
        End Try
        Try
            _colorEdit48.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057066)).Value)
        Catch ex As Exception
        End Try
        Try
            _checkEdit43.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143057094)).Value)
        Catch ex As Exception
        End Try

        Try
            ' _textEdit25, OptionTextEdit5 and _spinEdit21 open another group. Its fourth field,
            ' GetFirstTextEdit, takes raw text before the GetColorEdit65 colours.
            _textEdit25.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057191)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit5.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057239)).Value)
        Catch ex As Exception
        End Try
        Try
            _spinEdit21.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057224)).Value)
        Catch ex As Exception
        End Try
        Try
            ' EditValue receives the raw string here, not an Integer. The stored type differs from
            ' the Integer.Parse fields around it, and an empty element clears the editor.
            GetFirstTextEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143057100)).Value
        Catch ex As Exception
        End Try
        Try
            ' UserTextBox, OptionTextEdit7 and LimitSpinEdit come before the GetColorEdit65 trio
            ' and GetCheckEdit64. Each is an independent Integer.Parse block.
            UserTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057847)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit7.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057826)).Value)
        Catch ex As Exception
        End Try
        Try
            LimitSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143057886)).Value)
        Catch ex As Exception
        End Try
        Try
            GetColorEdit65.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143057121)).Value)
        Catch ex As Exception
        End Try
        Try
            GetColorEdit69.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056672)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionColorEdit3.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143056695)).Value)
        Catch ex As Exception
        End Try
        Try
            GetCheckEdit64.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143056687)).Value)
        Catch ex As Exception
        End Try
        Try
            ' _textEdit76, _textEdit74 and _spinEdit81 are integers. _textEdit19 after them is set
            ' through Text, and then only one colour and GetCheckEdit80 follow instead of a trio.
            _textEdit76.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144261475)).Value)
        Catch ex As Exception
        End Try
        Try
            _textEdit74.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144261531)).Value)
        Catch ex As Exception
        End Try
        Try
            _spinEdit81.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144261556)).Value)
        Catch ex As Exception
        End Try
        Try
            _textEdit19.EditValue = root.Element(CallerVerifier.GetString2(-1144261547)).Value
        Catch ex As Exception
        End Try

        Try
            GetColorEdit78.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144261571)).Value)
        Catch ex As Exception
        End Try

        Try
            GetCheckEdit80.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144261627)).Value)
        Catch ex As Exception
        End Try

        Try
            ' A long run of Integer.Parse fields starts at OptionTextEdit11 and ends at
            ' NameTextEdit. For example, an element holding 12 sets the editor to the Integer 12,
            ' while 12 px throws and leaves it as it was.
            OptionTextEdit11.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056893)).Value)
        Catch ex As Exception
        End Try

        Try
            GetFifthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056877)).Value)
        Catch ex As Exception
        End Try

        Try
            GetFourthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056403)).Value)
        Catch ex As Exception
        End Try

        Try
            GetThirdTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056397)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSecondTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056446)).Value)
        Catch ex As Exception
        End Try

        Try
            GetTwelfthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056431)).Value)
        Catch ex As Exception
        End Try

        Try
            GetEleventhTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056475)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit12.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056498)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit13.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056486)).Value)
        Catch ex As Exception
        End Try

        ' To add a setting, add one more independent Try block in this shape. Putting its
        ' assignment inside another block's Try would make any failure in that block skip the new
        ' field as well.
        Try
            GetEighthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056534)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit14.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056517)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit15.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056565)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit16.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056572)).Value)
        Catch ex As Exception
        End Try

        Try
            ' OptionTextEdit18 comes right after OptionTextEdit16. Every block names its own
            ' element, so how the editors are numbered has no effect on loading.
            OptionTextEdit18.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056593)).Value)
        Catch ex As Exception
        End Try

        Try
            GetFourteenthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056587)).Value)
        Catch ex As Exception
        End Try

        Try
            GetThirteenthTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056635)).Value)
        Catch ex As Exception
        End Try

        Try
            NameTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056149)).Value)
        Catch ex As Exception
        End Try

        Try
            ' GetSecondLookUpEdit through LookUpGetter30 are six silent lookups. Like
            ' GetLookUpEdit78 earlier, none of them ever shows a box.
            GetSecondLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143056729)).Value)
        Catch ex As Exception
        End Try

        Try
            GetThirdLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143056765)).Value)
        Catch ex As Exception
        End Try

        Try
            GetFourthLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143056790)).Value)
        Catch ex As Exception
        End Try

        Try
            GetFifthLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143056782)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSixthLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143056802)).Value)
        Catch ex As Exception
        End Try

        Try
            LookUpGetter30.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143056858)).Value)
        Catch ex As Exception
        End Try

        Try
            ' From GetTwentySecondTextEdit down to _textEdit4, every field is set through Text
            ' without conversion. Entity references such as &amp; in the file arrive already
            ' decoded as the characters they stand for.
            GetTwentySecondTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143056325)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter34.Text = root.Element(CallerVerifier.GetString2(-1143056384)).Value
        Catch ex As Exception
        End Try

        Try
            GetTwentyThirdTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143055895)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter26.Text = root.Element(CallerVerifier.GetString2(-1143055885)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter22.Text = root.Element(CallerVerifier.GetString2(-1143055932)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter18.Text = root.Element(CallerVerifier.GetString2(-1143055955)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter14.Text = root.Element(CallerVerifier.GetString2(-1143055952)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter10.Text = root.Element(CallerVerifier.GetString2(-1143055973)).Value
        Catch ex As Exception
        End Try

        Try
            ' Line breaks inside an element reach the text box as bare line feeds, because the XML
            ' reader turns CR LF pairs into LF before .Value is read.
            TextBoxGetter6.Text = root.Element(CallerVerifier.GetString2(-1143056019)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter2.Text = root.Element(CallerVerifier.GetString2(-1143056016)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter104.Text = root.Element(CallerVerifier.GetString2(-1143056037)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit1.Text = root.Element(CallerVerifier.GetString2(-1143055456)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit2.Text = root.Element(CallerVerifier.GetString2(-1143055474)).Value
        Catch ex As Exception
        End Try

        Try
            ' A CDATA section inside the element adds its characters to .Value unchanged, so text
            ' that looks like markup can be stored there without escaping.
            GetText6.Text = root.Element(CallerVerifier.GetString2(-1143055468)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit3.Text = root.Element(CallerVerifier.GetString2(-1143055541)).Value
        Catch ex As Exception
        End Try

        Try
            ' Leading and trailing spaces around other characters in the element text are kept. A
            ' code written with a trailing space loads with that space and will not equal the same
            ' code without it.
            CodeTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143055569)).Value
        Catch ex As Exception
        End Try

        Try
            DescriptionTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143055602)).Value
        Catch ex As Exception
        End Try

        Try
            ' Attributes are never read here. If a value is stored as an attribute instead of as
            ' element text, .Value is empty and TextBoxGetter98 is cleared.
            TextBoxGetter98.Text = root.Element(CallerVerifier.GetString2(-1143056081)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter92.Text = root.Element(CallerVerifier.GetString2(-1143056118)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter86.Text = root.Element(CallerVerifier.GetString2(-1143056107)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter80.Text = root.Element(CallerVerifier.GetString2(-1143055620)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter74.Text = root.Element(CallerVerifier.GetString2(-1143055655)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter68.Text = root.Element(CallerVerifier.GetString2(-1143055705)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter62.Text = root.Element(CallerVerifier.GetString2(-1143055741)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter56.Text = root.Element(CallerVerifier.GetString2(-1143055768)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter50.Text = root.Element(CallerVerifier.GetString2(-1143055756)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter44.Text = root.Element(CallerVerifier.GetString2(-1143055788)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter116.Text = root.Element(CallerVerifier.GetString2(-1143055861)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter110.Text = root.Element(CallerVerifier.GetString2(-1143055381)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter122.Text = root.Element(CallerVerifier.GetString2(-1143055409)).Value
        Catch ex As Exception
        End Try

        Try
            TextBoxGetter128.Text = root.Element(CallerVerifier.GetString2(-1143055396)).Value
        Catch ex As Exception
        End Try

        Try
            ' SizeTextEdit, ColorTextEdit and ModelTextEdit take the text as written, so once the
            ' element is found, no conversion can fail.
            SizeTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143055127)).Value
        Catch ex As Exception
        End Try

        Try
            ColorTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143055157)).Value
        Catch ex As Exception
        End Try

        Try
            ModelTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143055148)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit4.Text = root.Element(CallerVerifier.GetString2(-1143055223)).Value
        Catch ex As Exception
        End Try


        Try
            ' A missing element still throws before the helper is called. How non-numeric text is
            ' handled is left to AppHelper.ParseIntOrDefault, unlike the Integer.Parse fields
            ' around it.
            OptionLookUpEdit5.EditValue = AppHelper.ParseIntOrDefault(root.Element(CallerVerifier.GetString2(-1144010648)).Value)
        Catch ex As Exception
        End Try

        Try
            ' _checkEdit1 and _checkEdit2 are set one after the other, each from its own element.
            ' Neither depends on the other's result.
            _checkEdit1.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144010628)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit2.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143055242)).Value)
        Catch ex As Exception
        End Try

        Try
            Text17.Text = root.Element(CallerVerifier.GetString2(-1143055252)).Value
        Catch ex As Exception
        End Try

        Try
            ' OptionTextEdit24 sits between two checkbox and text fields and two colours. Its
            ' Integer.Parse failure affects only itself.
            OptionTextEdit24.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144010620)).Value)
        Catch ex As Exception
        End Try

        Try
            ' OptionColorEdit8 and OptionColorEdit9 are read as a pair rather than a trio. The
            ' next integer field follows directly.
            OptionColorEdit8.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143055269)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit9.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143055326)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit17.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143055352)).Value)
        Catch ex As Exception
        End Try

        Try
            ' _textEdit5, GetText13, _textEdit6, _textEdit7 and _textEdit8 are text fields read in
            ' a row. An empty element for any one of them clears only that field.
            _textEdit5.Text = root.Element(CallerVerifier.GetString2(-1143055338)).Value
        Catch ex As Exception
        End Try

        Try
            GetText13.Text = root.Element(CallerVerifier.GetString2(-1143054372)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit6.Text = root.Element(CallerVerifier.GetString2(-1143054427)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit7.Text = root.Element(CallerVerifier.GetString2(-1143054456)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit8.Text = root.Element(CallerVerifier.GetString2(-1143054488)).Value
        Catch ex As Exception
        End Try

        Try
            _checkEdit3.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143054514)).Value)
        Catch ex As Exception
        End Try

        Try
            _textEdit9.Text = root.Element(CallerVerifier.GetString2(-1143054512)).Value
        Catch ex As Exception
        End Try

        Try
            ' OptionTextEdit9, OptionTextEdit10 and OptionSpinEdit1 lead into the OptionColorEdit4
            ' to OptionColorEdit6 trio and the checkboxes _checkEdit4 to _checkEdit6.
            OptionTextEdit9.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143054532)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit10.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143054585)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit1.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070487)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit4.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070479)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit5.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070504)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit6.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070553)).Value)
        Catch ex As Exception
        End Try


        Try
            _checkEdit4.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143070579)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit5.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143070575)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit6.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143070599)).Value)
        Catch ex As Exception
        End Try

        Try
            ' _lookUpEdit3 and _lookUpEdit4 use AppHelper.ParseIntOrNull like the reporting
            ' lookups near the top, but they swallow their failures.
            _lookUpEdit3.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143070644)).Value)
        Catch ex As Exception
        End Try

        Try
            _lookUpEdit4.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143070673)).Value)
        Catch ex As Exception
        End Try

        Try
            _textEdit10.Text = root.Element(CallerVerifier.GetString2(-1143070209)).Value
        Catch ex As Exception
        End Try

        Try
            _checkEdit7.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143070260)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit8.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143070249)).Value)
        Catch ex As Exception
        End Try

        Try
            ' OptionTextEdit27, OptionTextEdit28 and OptionSpinEdit11 open a group that ends at
            ' _checkEdit9 after the OptionColorEdit10 to OptionColorEdit12 colours.
            OptionTextEdit27.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070286)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit28.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070311)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit11.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070361)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit10.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070397)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit11.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070380)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit12.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070403)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit9.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143070459)).Value)
        Catch ex As Exception
        End Try

        Try
            _textEdit11.Text = root.Element(CallerVerifier.GetString2(-1143069973)).Value
        Catch ex As Exception
        End Try

        Try
            ' _lookUpEdit5 is read between a text field and a checkbox. Its silent failure leaves
            ' the previous selection in place.
            _lookUpEdit5.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143069956)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit10.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143069991)).Value)
        Catch ex As Exception
        End Try


        Try
            ' OptionTextEdit19 and OptionTextEdit20 come before GetText12 and the group from
            ' OptionTextEdit31 to _checkEdit11, which follows the integer, colour trio and
            ' checkbox shape.
            OptionTextEdit19.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070042)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit20.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070032)).Value)
        Catch ex As Exception
        End Try

        Try
            GetText12.Text = root.Element(CallerVerifier.GetString2(-1143070074)).Value
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit31.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070108)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit32.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070131)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit12.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070123)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit13.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070157)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit14.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143070202)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit15.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143069719)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit11.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143069709)).Value)
        Catch ex As Exception
        End Try



        Try
            _textEdit12.Text = root.Element(CallerVerifier.GetString2(-1143069757)).Value
        Catch ex As Exception
        End Try

        Try
            ' _lookUpEdit6 is one more silent lookup. Of the lookups, only the five at the top,
            ' _lookUpEdit2 and Lookup1 report failures.
            _lookUpEdit6.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143069783)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit29.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069776)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit30.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069797)).Value)
        Catch ex As Exception
        End Try

        Try
            _textEdit13.Text = root.Element(CallerVerifier.GetString2(-1143069843)).Value
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit21.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069834)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit25.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070671)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit26.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143070716)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit12.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143069882)).Value)
        Catch ex As Exception
        End Try

        Try
            ' _lookUpEdit7 fails silently. Lookup editors fed by AppHelper.ParseIntOrNull receive
            ' whatever that helper returns for the element text.
            _lookUpEdit7.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144342837)).Value)
        Catch ex As Exception
        End Try

        Try
            _textEdit14.Text = root.Element(CallerVerifier.GetString2(-1143070226)).Value
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit33.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069910)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionTextEdit34.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069889)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit13.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069949)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit16.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143069931)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionColorEdit17.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143069442)).Value)
        Catch ex As Exception
        End Try


        Try
            OptionColorEdit18.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143069497)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit13.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143069521)).Value)
        Catch ex As Exception
        End Try

        Try
            _lookUpEdit8.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143069507)).Value)
        Catch ex As Exception
        End Try

        Try
            ' GetCheckEdit66 sits between _lookUpEdit8 and a long run of spin editors. Its
            ' position does not matter to them, because every block reads its own element.
            GetCheckEdit66.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068401)).Value)
        Catch ex As Exception
        End Try

        Try
            ' From _spinEdit14 to QuantitySpinEdit, every field is a spin editor filled by
            ' Integer.Parse. The numbers in their names say nothing about the order of elements in
            ' the file.
            _spinEdit14.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069542)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit13.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069590)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit12.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069569)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit2.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069629)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit3.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069609)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit9.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069659)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit8.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069685)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit7.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069672)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit6.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069202)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit5.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069188)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit4.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069245)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit3.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069231)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit2.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069280)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit4.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069259)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin11.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069286)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin10.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069330)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit16.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069316)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin9.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069376)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin3.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069355)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin4.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069380)).Value)
        Catch ex As Exception
        End Try

        Try
            QuantitySpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069435)).Value)
        Catch ex As Exception
        End Try

        Try
            ' GetText11 is the only text field between two runs of spin editors. An empty element
            ' clears it, while the spin editors around it ignore empty elements.
            GetText11.Text = root.Element(CallerVerifier.GetString2(-1143068949)).Value
        Catch ex As Exception
        End Try

        Try
            ' _spinEdit32 down to _spinEdit17, with OptionSpinEdit6 to OptionSpinEdit8 mixed in,
            ' is another unbroken run of Integer.Parse spin fields.
            _spinEdit32.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068931)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit31.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068989)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit30.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068970)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit29.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068993)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit28.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069044)).Value)
        Catch ex As Exception
        End Try
        Try
            _spinEdit27.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069040)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit26.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069084)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit25.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069068)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit24.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069094)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit6.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069144)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit22.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069123)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit7.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069181)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit20.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143069168)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit19.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068698)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit8.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068722)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit17.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068713)).Value)
        Catch ex As Exception
        End Try


        Try
            ' WeightSpinEdit, StockSpinEdit, HeightSpinEdit and LengthSpinEdit take only whole
            ' numbers. A value such as 12.5 is not rounded: it throws, and the editor stays
            ' unchanged.
            WeightSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068769)).Value)
        Catch ex As Exception
        End Try
        Try
            StockSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068828)).Value)
        Catch ex As Exception
        End Try

        Try
            HeightSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068860)).Value)
        Catch ex As Exception
        End Try


        Try
            LengthSpinEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068869)).Value)
        Catch ex As Exception
        End Try


        Try
            ' From _checkEdit14 to _checkEdit41, nine checkboxes are read in a row. Each has its
            ' own Try, so one unparsable value leaves only that checkbox untouched.
            _checkEdit14.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068904)).Value)
        Catch ex As Exception
        End Try


        Try
            _checkEdit35.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068445)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit33.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068427)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit34.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068449)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit40.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068509)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit39.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068489)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit38.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068518)).Value)
        Catch ex As Exception
        End Try

        Try
            _checkEdit37.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068562)).Value)
        Catch ex As Exception
        End Try


        Try
            _checkEdit41.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144517526)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit9.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068558)).Value)
        Catch ex As Exception
        End Try

        Try
            ' _textEdit45 is a text field placed between spin editors. An element that is present
            ' but empty clears it.
            _textEdit45.Text = root.Element(CallerVerifier.GetString2(-1143068584)).Value
        Catch ex As Exception
        End Try

        Try
            _textEdit48.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068616)).Value)
        Catch ex As Exception
        End Try

        Try
            _textEdit46.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068657)).Value)
        Catch ex As Exception
        End Try

        Try
            ' lookUpEdit51 is a silent AppHelper.ParseIntOrNull lookup placed among integer
            ' fields.
            lookUpEdit51.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143068642)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit54.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068185)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit10.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068222)).Value)
        Catch ex As Exception
        End Try

        Try
            ' GetCheckEdit56 and GetCheckEdit57 are read from separate elements, so a file may set
            ' one and leave the other as it was.
            GetCheckEdit56.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068256)).Value)
        Catch ex As Exception
        End Try

        Try
            GetCheckEdit57.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143068278)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit61.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068259)).Value)
        Catch ex As Exception
        End Try

        Try
            OptionSpinEdit14.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068318)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin12.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068341)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin13.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068333)).Value)
        Catch ex As Exception
        End Try

        Try
            _textEdit15.Text = root.Element(CallerVerifier.GetString2(-1143068359)).Value
        Catch ex As Exception
        End Try

        Try
            GetCheckEdit65.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143058869)).Value)
        Catch ex As Exception
        End Try

        Try
            _spinEdit67.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1142061376)).Value)
        Catch ex As Exception
        End Try

        Try
            GetSpin2.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068751)).Value)
        Catch ex As Exception
        End Try

        Try
            ' _textEdit70, _textEdit16, GetText10 and GetText9 are text fields taken as written,
            ' between the spin editors around them.
            _textEdit70.Text = root.Element(CallerVerifier.GetString2(-1143068122)).Value
        Catch ex As Exception
        End Try
        Try
            _textEdit16.Text = root.Element(CallerVerifier.GetString2(-1143068148)).Value
        Catch ex As Exception
        End Try
        Try
            GetText10.Text = root.Element(CallerVerifier.GetString2(-1143067968)).Value
        Catch ex As Exception
        End Try
        Try
            GetText9.Text = root.Element(CallerVerifier.GetString2(-1143067992)).Value
        Catch ex As Exception
        End Try
        Try
            GetSpin8.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067925)).Value)
        Catch ex As Exception
        End Try
        Try
            GetSpin7.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067906)).Value)
        Catch ex As Exception
        End Try
        Try
            _spinEdit71.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067977)).Value)
        Catch ex As Exception
        End Try
        Try
            GetText8.Text = root.Element(CallerVerifier.GetString2(-1143068026)).Value
        Catch ex As Exception
        End Try
        Try
            GetText7.Text = root.Element(CallerVerifier.GetString2(-1143068051)).Value
        Catch ex As Exception
        End Try
        Try
            GetSpin6.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068085)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionSpinEdit5.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143068067)).Value)
        Catch ex As Exception
        End Try
        Try
            ' From OptionTextEdit35 to ShowShadowCheckBox the same shape appears three times:
            ' three integer fields, then three colours, then one checkbox.
            OptionTextEdit35.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302082)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit36.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302130)).Value)
        Catch ex As Exception
        End Try

        Try
            WidthSpinner.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302115)).Value)
        Catch ex As Exception
        End Try
        Try
            PrimaryColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144302174)).Value)
        Catch ex As Exception
        End Try
        Try
            AccentColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144302154)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionColorEdit19.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144302182)).Value)
        Catch ex As Exception
        End Try
        Try
            EnableCheckBox.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144302227)).Value)
        Catch ex As Exception
        End Try
        Try
            PortTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302210)).Value)
        Catch ex As Exception
        End Try
        Try
            UrlTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302269)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionSpinEdit15.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302249)).Value)
        Catch ex As Exception
        End Try
        Try
            HeaderColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144302279)).Value)
        Catch ex As Exception
        End Try
        Try
            BorderColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144302334)).Value)
        Catch ex As Exception
        End Try
        Try
            FooterColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144301845)).Value)
        Catch ex As Exception
        End Try
        Try
            ShowBorderCheckBox.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144301837)).Value)
        Catch ex As Exception
        End Try
        Try
            ValueTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144301887)).Value)
        Catch ex As Exception
        End Try
        Try
            LabelTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144301867)).Value)
        Catch ex As Exception
        End Try
        Try
            ShadowOffsetSpinner.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144301896)).Value)
        Catch ex As Exception
        End Try
        Try
            ShadowColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144301951)).Value)
        Catch ex As Exception
        End Try
        Try
            OutlineColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144301975)).Value)
        Catch ex As Exception
        End Try
        Try
            GlowColorPicker.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144301967)).Value)
        Catch ex As Exception
        End Try
        Try
            ShowShadowCheckBox.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144301992)).Value)
        Catch ex As Exception
        End Try
        Try
            TitleTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302035)).Value)
        Catch ex As Exception
        End Try
        Try
            SubtitleTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302020)).Value)
        Catch ex As Exception
        End Try
        Try
            ' UseSslCheckBox follows TitleTextBox and SubtitleTextBox and gets its state only from
            ' Boolean.Parse of its own element.
            UseSslCheckBox.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144302078)).Value)
        Catch ex As Exception
        End Try
        Try
            ' TimeoutTextBox is filled through Text, so its element text is taken without
            ' conversion, unlike TimeoutSpinEdit near the top, which goes through Integer.Parse.
            TimeoutTextBox.Text = root.Element(CallerVerifier.GetString2(-1143067668)).Value
        Catch ex As Exception
        End Try
        Try
            TooltipTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067703)).Value)
        Catch ex As Exception
        End Try
        Try
            HintTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067694)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit22.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067718)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit23.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067724)).Value)
        Catch ex As Exception
        End Try
        Try
            NoteTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056133)).Value)
        Catch ex As Exception
        End Try
        Try
            UnitTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143056184)).Value)
        Catch ex As Exception
        End Try
        Try
            ' From Color18 to Color4, eighteen colour editors are read in a row, OptionColorEdit20
            ' among them. Each uses Color.FromName on its own element.
            Color18.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067752)).Value)
        Catch ex As Exception
        End Try
        Try
            Color17.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067801)).Value)
        Catch ex As Exception
        End Try
        Try
            Color16.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067828)).Value)
        Catch ex As Exception
        End Try
        Try
            Color15.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067857)).Value)
        Catch ex As Exception
        End Try
        Try
            Color3.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067896)).Value)
        Catch ex As Exception
        End Try
        Try
            Color14.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067414)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionColorEdit20.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067403)).Value)
        Catch ex As Exception
        End Try
        Try
            Color12.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067437)).Value)
        Catch ex As Exception
        End Try
        Try
            Color11.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067457)).Value)
        Catch ex As Exception
        End Try
        Try
            Color10.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067495)).Value)
        Catch ex As Exception
        End Try
        Try
            Color2.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067527)).Value)
        Catch ex As Exception
        End Try
        Try
            Color9.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067558)).Value)
        Catch ex As Exception
        End Try
        Try
            Color8.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067612)).Value)
        Catch ex As Exception
        End Try
        Try
            Color7.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067645)).Value)
        Catch ex As Exception
        End Try
        Try
            Color6.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067160)).Value)
        Catch ex As Exception
        End Try
        Try
            Color5.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067189)).Value)
        Catch ex As Exception
        End Try
        Try
            Color1.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067180)).Value)
        Catch ex As Exception
        End Try
        Try
            Color4.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1143067210)).Value)
        Catch ex As Exception
        End Try
        Try
            ' Spin6, OptionSpinEdit16, Spin4, Spin3, Spin1 and Spin2 are Integer.Parse spin
            ' fields. Their read order has no effect on the values they receive.
            Spin6.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067247)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionSpinEdit16.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067271)).Value)
        Catch ex As Exception
        End Try
        Try
            Spin4.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067321)).Value)
        Catch ex As Exception
        End Try
        Try
            Spin3.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067357)).Value)
        Catch ex As Exception
        End Try
        Try
            Spin1.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067379)).Value)
        Catch ex As Exception
        End Try
        Try
            Spin2.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143066904)).Value)
        Catch ex As Exception
        End Try
        Try
            ' MaxLengthTextBox and ThemeComboBox are both set through Text with the element text
            ' as written.
            MaxLengthTextBox.Text = root.Element(CallerVerifier.GetString2(-1143066892)).Value
        Catch ex As Exception
        End Try
        Try
            ThemeComboBox.Text = root.Element(CallerVerifier.GetString2(-1143066927)).Value
        Catch ex As Exception
        End Try
        Try
            ' MinValueTextBox through RetryCountSpinner are Integer.Parse fields. They are read
            ' just before the run that assigns raw strings to EditValue.
            MinValueTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143066952)).Value)
        Catch ex As Exception
        End Try
        Try
            LocaleTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143066981)).Value)
        Catch ex As Exception
        End Try
        Try
            OptionTextEdit37.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067037)).Value)
        Catch ex As Exception
        End Try
        Try
            RetryDelayTextBox.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067024)).Value)
        Catch ex As Exception
        End Try
        Try
            RetryCountSpinner.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143067067)).Value)
        Catch ex As Exception
        End Try
        ' From here to Text1, EditValue gets the element text as an unparsed string. An empty
        ' element clears each editor, and only an absent one is skipped.
        Try
            Text9.EditValue = root.Element(CallerVerifier.GetString2(-1143067092)).Value
        Catch ex As Exception
        End Try
        Try
            Text8.EditValue = root.Element(CallerVerifier.GetString2(-1143067082)).Value
        Catch ex As Exception
        End Try
        Try
            Text15.EditValue = root.Element(CallerVerifier.GetString2(-1143067112)).Value
        Catch ex As Exception
        End Try
        Try
            Text14.EditValue = root.Element(CallerVerifier.GetString2(-1143066655)).Value
        Catch ex As Exception
        End Try
        Try
            Text13.EditValue = root.Element(CallerVerifier.GetString2(-1143066673)).Value
        Catch ex As Exception
        End Try
        Try
            Text12.EditValue = root.Element(CallerVerifier.GetString2(-1143066711)).Value
        Catch ex As Exception
        End Try
        Try
            _textEdit20.EditValue = root.Element(CallerVerifier.GetString2(-1143066698)).Value
        Catch ex As Exception
        End Try
        Try
            Text10.EditValue = root.Element(CallerVerifier.GetString2(-1143066733)).Value
        Catch ex As Exception
        End Try
        Try
            _textEdit21.EditValue = root.Element(CallerVerifier.GetString2(-1143066753)).Value
        Catch ex As Exception
        End Try
        Try
            GetText16.EditValue = root.Element(CallerVerifier.GetString2(-1143066785)).Value
        Catch ex As Exception
        End Try
        Try
            GetText15.EditValue = root.Element(CallerVerifier.GetString2(-1143066818)).Value
        Catch ex As Exception
        End Try
        Try
            GetText14.EditValue = root.Element(CallerVerifier.GetString2(-1143066856)).Value
        Catch ex As Exception
        End Try
        Try
            Text6.EditValue = root.Element(CallerVerifier.GetString2(-1143066374)).Value
        Catch ex As Exception
        End Try
        Try
            Text5.EditValue = root.Element(CallerVerifier.GetString2(-1143066420)).Value
        Catch ex As Exception
        End Try
        Try
            _textEdit22.EditValue = root.Element(CallerVerifier.GetString2(-1143066410)).Value
        Catch ex As Exception
        End Try
        Try
            _textEdit23.EditValue = root.Element(CallerVerifier.GetString2(-1143066440)).Value
        Catch ex As Exception
        End Try
        Try
            _textEdit24.EditValue = root.Element(CallerVerifier.GetString2(-1143066494)).Value
        Catch ex As Exception
        End Try
        Try
            Text1.EditValue = root.Element(CallerVerifier.GetString2(-1143066476)).Value
        Catch ex As Exception
        End Try
        Try
            ' Text16 and Combo1 go back to Text assignments right after the run of raw EditValue
            ' strings. Text and EditValue are separate properties of the editor.
            Text16.Text = root.Element(CallerVerifier.GetString2(-1143066498)).Value
        Catch ex As Exception
        End Try
        Try
            Combo1.Text = root.Element(CallerVerifier.GetString2(-1143066559)).Value
        Catch ex As Exception
        End Try
        Try
            Spin7.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143066538)).Value)
        Catch ex As Exception
        End Try
        Try
            ' The checkboxes are read in the order Check1, Check3, Check2, Check4, with Spin7 and
            ' Spin8 between them. Each takes only its own element's value.
            Check1.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143066588)).Value)
        Catch ex As Exception
        End Try
        Try
            Spin8.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143066617)).Value)
        Catch ex As Exception
        End Try
        Try
            Check3.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143066608)).Value)
        Catch ex As Exception
        End Try
        Try
            Check2.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143066140)).Value)
        Catch ex As Exception
        End Try
        Try
            Check4.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143066124)).Value)
        Catch ex As Exception
        End Try


        ' An outer Try covers every remaining field. If the Spin9 element is missing or not an
        ' integer, Spin9 keeps its value and the fields from Lookup2 to ProviderTextEdit still load.
        Try
            Try
                Spin9.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143066184)).Value)
            Catch ex As Exception
            End Try
            Try
                ' Lookup2 is the only field whose Catch supplies a fallback. Absent or non-integer
                ' text sets it to 1 instead of keeping its previous value, so "abc" gives 1. It
                ' goes through Integer.Parse, not AppHelper.ParseIntOrNull like the other lookups.
                Lookup2.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143066147)).Value)
            Catch ex As Exception
                ' The fallback 1 is an Integer, the same type Integer.Parse returns, so after this
                ' block Lookup2's EditValue holds an Integer either way.
                Lookup2.EditValue = 1
            End Try

            Try
                ' A failure here is reported, but the inner Catch keeps it from reaching the outer
                ' one. The fields after it still load.
                Lookup1.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143058894)).Value)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                ' Everything from here to ProviderTextEdit sits inside the outer Try. These fields
                ' load whether or not Spin9 did.
                OptionTextEdit43.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144010998)).Value)
            Catch ex As Exception
            End Try
            Try
                ' GetText1 and OptionSpinEdit17 come before the GetColor1, GetColor3 and GetColor2
                ' trio and GetCheck1, in the same shape as the groups above.
                GetText1.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144010984)).Value)
            Catch ex As Exception
            End Try
            Try
                OptionSpinEdit17.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144010515)).Value)
            Catch ex As Exception
            End Try
            Try
                GetColor1.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144010512)).Value)
            Catch ex As Exception
            End Try
            Try
                GetColor3.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144010534)).Value)
            Catch ex As Exception
            End Try
            Try
                GetColor2.Color = Color.FromName(root.Element(CallerVerifier.GetString2(-1144010580)).Value)
            Catch ex As Exception
            End Try
            Try
                GetCheck1.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144010571)).Value)
            Catch ex As Exception
            End Try
            Try
                ' GetLookUp1, GetLookUp3, RegionLookUp, GetLookUp2 and _lookUpEdit9 are silent
                ' AppHelper.ParseIntOrNull lookups, unlike Lookup1 just above them.
                GetLookUp1.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143066234)).Value)
            Catch ex As Exception
            End Try
            Try
                _textEdit17.Text = root.Element(CallerVerifier.GetString2(-1143066260)).Value
            Catch ex As Exception
            End Try
            Try
                GetText17.Text = root.Element(CallerVerifier.GetString2(-1143066250)).Value
            Catch ex As Exception
            End Try
            Try
                GetLookUp3.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1142981159)).Value)
            Catch ex As Exception
            End Try
            Try
                RegionLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1142981205)).Value)
            Catch ex As Exception
            End Try
            Try
                GetLookUp2.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1142981192)).Value)
            Catch ex As Exception
            End Try
            Try
                ActiveCheckEdit.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143066300)).Value)
            Catch ex As Exception
            End Try
            Try
                ' CommentTextEdit, LocationTextEdit, _textEdit18, BatchTextEdit and TagTextEdit
                ' are set through Text, so an empty element clears each one.
                CommentTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143066335)).Value
            Catch ex As Exception
            End Try
            Try
                _lookUpEdit9.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1143066359)).Value)
            Catch ex As Exception
            End Try
            Try
                LocationTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143066349)).Value
            Catch ex As Exception
            End Try
            Try
                _textEdit18.Text = root.Element(CallerVerifier.GetString2(-1143065883)).Value
            Catch ex As Exception
            End Try
            Try
                BatchTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143065907)).Value
            Catch ex As Exception
            End Try
            Try
                TagTextEdit.Text = root.Element(CallerVerifier.GetString2(-1143065899)).Value
            Catch ex As Exception
            End Try
            Try
                ' ProviderTextEdit is the last field. Nothing after this block writes to the file
                ' or to the registry store, so the loaded values exist only in the editors.
                ProviderTextEdit.EditValue = Integer.Parse(root.Element(CallerVerifier.GetString2(-1143065922)).Value)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' Every field above has its own Try, so this runs only when one of their Catch blocks
            ' throws. All fields before Spin9 are already set by then and stay set. False again
            ' means no exception is thrown if no splash form is open.
            SplashScreenManager.CloseForm(False)
            ' This box uses the same caption key as the other error boxes. After it closes, the
            ' method ends, and _pendingLookupKey and the window title still hold the loaded path.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
