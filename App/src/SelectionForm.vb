Imports System.IO
Imports DevExpress.XtraEditors

Public NotInheritable Class SelectionForm
    Public LineSeparator As String = "¤"
    ''' <summary>
    ''' Stores the arguments for later use: query is the SQL that LoadPromoButtons runs to build the
    ''' buttons. Mode 1 ties the form to GetMainForm2, and any other mode ties it to
    ''' GetRecordEditForm5. Load and Accept both branch on that mode.
    ''' </summary>
    Sub New(caption As String, Optional query As String = "", Optional extra As String = "", Optional mode As Integer = 0)
        InitializeComponent()
        Text = caption
        formCaption = caption
        selectQuery = query
        extraValue = extra
        selectionMode = mode
    End Sub

    Private Sub CancelSimpleButton_Click(sender As Object, e As EventArgs) Handles CancelSimpleButton.Click
        Close()
    End Sub
    ''' <summary>
    ''' The order matters. PreviousEdit is filled first so UpdateTotals has a starting amount.
    ''' LoadSettings must run before LoadPromoButtons because the buttons take their layout fields
    ''' and LineSeparator from it. TranslateForm sits in Finally, so the form is translated even
    ''' when a step fails.
    ''' </summary>
    Private Sub SelectionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            selectedId = 0
            If selectionMode = 1 Then
                ' Mode 1 copies the starting amount from the main screen's CountEdit. Every other
                ' mode copies it from the record screen's QuantityTextEdit3.
                PreviousEdit.EditValue = ServiceRegistry.GetMainForm2().CountEdit.EditValue
            Else
                PreviousEdit.EditValue = ServiceRegistry.GetRecordEditForm5().QuantityTextEdit3.EditValue
            End If
            LoadSettings()
            LoadPromoButtons()
        Catch ex As System.Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Δiáiì×î»Ü
ãìçü"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reads button layout and text settings from an XML file whose path comes from
    ''' DataAccess.SettingsKey. Each element is parsed in its own Try. A missing element or a bad
    ''' value leaves only that field at its earlier value (0, Nothing or False) and does not stop
    ''' the rest.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            Dim xmldir As String = CStr(DataAccess.SettingsKey.GetValue("xmldir", String.Empty))
            If File.Exists(xmldir) = False Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("üÓÊöüÒÒüçìüÊ÷öÊÑ÷üÞçüÊ÷öù×Ïò÷üÓöÏæÑççöÞÒ÷ÊÜÚçÜü{0}"), xmldir), TranslationModule.Translate("Δiáiì×î»Ü
ãìçü"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' If the stored path does not exist, the user picks a file. An empty result skips
                ' all settings, and LineSeparator then keeps its initial value.
                xmldir = AppHelper.ShowOpenFileDialog("DevelopmentEnvironment.xml", String.Empty)
            End If
            If xmldir.Length > 0 Then
                Dim Settings As XElement = XDocument.Load(xmldir).Root
                Try
                    itemColumn = Integer.Parse(Settings.Element("defaultitemgridcolumn").Value)
                Catch
                End Try
                Try
                    itemRowHeight = Integer.Parse(Settings.Element("defaultitemgridrowheight").Value)
                Catch
                End Try
                Try
                    itemFontSize = Integer.Parse(Settings.Element("defaultitemgridfontsize").Value)
                Catch
                End Try
                Try
                    itemFontStyle = Settings.Element("defaultitemgridfontstyle").Value
                Catch
                End Try
                Try
                    itemFontColor = Settings.Element("defaultitemgridfontcolor").Value
                Catch
                End Try
                Try
                    itemBackColor = Settings.Element("defaultitemgridbackcolor").Value
                Catch
                End Try
                Try
                    itemColumnEscape = Boolean.Parse(Settings.Element("defaultitemgridcolumnescape").Value)
                Catch
                End Try
                Try
                    editCharLength = Integer.Parse(Settings.Element("defaulteditcharlenght").Value)
                Catch
                End Try
                Try
                    floatUsing = AppHelper.ParseIntOrDefault(Settings.Element("defaultfloatusing").Value)
                Catch
                End Try
                Try
                    showPoint = Boolean.Parse(Settings.Element("defaultpoint").Value)
                Catch
                End Try
                ' This runs only once a file has loaded. A missing or unparsable defaultpoint
                ' leaves showPoint False, which makes the separator empty.
                If showPoint = True Then
                    LineSeparator = "¤"
                Else
                    LineSeparator = String.Empty
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Δiáiì×î»Ü
ãìçü"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Called after each promo button click. For example, if the starting amount is 100 and
    ''' SumCheckedTags returns 25, CurrentEdit shows 25, TotalEdit shows 75, and the group caption
    ''' ends with 25. Any failure is ignored, so the edits keep their previous values.
    ''' </summary>
    Private Sub UpdateTotals()
        Try
            CurrentEdit.EditValue = ProcessingState.SumCheckedTags(PageFlow, True)
            TotalEdit.EditValue = PreviousEdit.EditValue - CurrentEdit.EditValue
            PageGroup.Text = String.Format("{0}{1}", TranslationModule.Translate("üÚÚÚÚÚÚéÊÞüÜö÷üÞö÷üÊ÷öÊÔÇ¯üçñëæÏü"), CurrentEdit.EditValue)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' DataAccess.IsDirty chooses between the SqlClient reader and the OleDb reader. Both branches
    ''' read the same columns and add one check button to PageFlow per returned row, wired to
    ''' PromoButton_Click. The reader is closed in Finally even if a row fails to convert.
    ''' </summary>
    Private Sub LoadPromoButtons()
        Try
            If DataAccess.IsDirty Then
                Dim dr As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, selectQuery, True)
                Try
                    If dr.HasRows = True Then
                        Do While dr.Read
                            ' The button caption is built by FormatLine from ssproperty and the
                            ' three amounts. The 4th argument passes ssdiscountvalue as text, and
                            ' ssimagelist is passed along too.
                            ProcessingState.AddCheckButtonWithText(PageFlow, CStr(dr("sstext")), FormatLine(CStr(dr("ssproperty")), editCharLength, CDec(dr("sstaxprice")), CDec(dr("ssdiscountvalue")), CDec(dr("ssprice"))), CStr(dr("ssdiscountvalue")), itemFontSize, itemColumn, itemRowHeight, AddressOf PromoButton_Click, itemColumnEscape, itemFontStyle, itemFontColor, itemBackColor, CStr(dr("ssimagelist")), 7, Nothing)
                        Loop
                    End If
                Finally
                    dr.Close()
                End Try
                dr = Nothing
            Else
                Dim dr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, selectQuery, True)
                Try
                    If dr.HasRows = True Then
                        Do While dr.Read
                            ProcessingState.AddCheckButtonWithText(PageFlow, CStr(dr("sstext")), FormatLine(CStr(dr("ssproperty")), editCharLength, CDec(dr("sstaxprice")), CDec(dr("ssdiscountvalue")), CDec(dr("ssprice"))), CStr(dr("ssdiscountvalue")), itemFontSize, itemColumn, itemRowHeight, AddressOf PromoButton_Click, itemColumnEscape, itemFontStyle, itemFontColor, itemBackColor, CStr(dr("ssimagelist")), 7, Nothing)
                        Loop
                    End If
                Finally
                    dr.Close()
                End Try
                dr = Nothing
            End If
        Catch ex As System.Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Δiáiì×î»Ü
ãìçü"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Joins the shortened text and three labeled amounts with LineSeparator, each amount rounded
    ''' to two places away from zero. For example, price 2.345 becomes 2.35 and 2.344 becomes 2.34.
    ''' When showPoint is False the parts run together with no separator. Any exception yields an
    ''' empty caption.
    ''' </summary>
    Public Function FormatLine(itemText As String, maxLength As Integer, taxPrice As Decimal, discountValue As Decimal, price As Decimal) As String
        Try
            Return TruncateText(itemText, maxLength) + LineSeparator + TranslationModule.Translate("üÈØ") + (Math.Round(price, 2, MidpointRounding.AwayFromZero)).ToString + LineSeparator + TranslationModule.Translate("üòíĵĴüέΫĻŜĵĹüďĽőüĆîĕĀĜĘË") + (Math.Round(taxPrice, 2, MidpointRounding.AwayFromZero)).ToString + LineSeparator + TranslationModule.Translate("üòËĿùüЁíĴŚĭŚĜüĭôðÓ") + (Math.Round(discountValue, 2, MidpointRounding.AwayFromZero)).ToString
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Truncation is turned off entirely when the editCharLength field is 0, whatever maxLength
    ''' says. Otherwise, with maxLength 4, "Lemonade" becomes "Lemo" and "Tea" is returned
    ''' unchanged. A null itemText throws and is turned into an empty string.
    ''' </summary>
    Private Function TruncateText(itemText As String, maxLength As Integer) As String
        Try
            If editCharLength = 0 Then
                Return itemText
            End If
            If itemText.Length <= maxLength Then
                Return itemText
            End If
            Return itemText.Substring(0, maxLength)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' The Tag is read as an integer into selectedId, and the totals are then recomputed. A
    ''' non-numeric Tag or a sender that is not a SimpleButton skips both steps silently.
    ''' </summary>
    Private Sub PromoButton_Click(sender As Object, e As EventArgs)
        Try
            Dim button As SimpleButton = CType(sender, SimpleButton)
            selectedId = CInt(button.Tag)
            UpdateTotals()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Collects the Name of every checked button in PageFlow as a comma list, for example "12,15".
    ''' It queries the rows whose stockcasecode is in that list and pushes each row's id, prices,
    ''' discount and text to the target screen. A non-CheckButton control in PageFlow would throw,
    ''' and the message box below would show it.
    ''' </summary>
    Private Sub ApplySelectedPromoCodes()
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim ora As OleDb.OleDbDataReader = Nothing
        Dim id As String = String.Empty
        Dim sql As String
        Try
            For Each c As CheckButton In PageFlow.Controls
                If c.Checked Then
                    id &= c.Name & ","
                End If
            Next

            ' With nothing checked, a translated alert is shown for 10000 ms and no query runs.
            If id.Length = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("üÊÞÜüÊÚÒÞÊéÞÏürI.è."), 10000)
                Exit Sub
            End If
            ' Drops the separator left after the last name, so one checked name "12," becomes
            ' "12"; the length check above guarantees there is a character to drop.
            id = id.Substring(0, id.Length - 1)
            ' The names are placed directly inside the IN (...) list, so they must be valid values
            ' for stockcasecode.
            sql = "select *from " & DataAccess.BuildQualifiedPath("##@@##γίAppλΑΜΒΔΩΩΞΗΜΣΩESCaykurulumdl", "|39081945|") & " " & vbCr & "where stockcasecode in (" & id & ")       "
            If DataAccess.IsDirty Then
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                If dr.HasRows = True Then
                    Do While dr.Read
                        ' The target screen is chosen exactly as in Load: mode 1 uses GetMainForm2,
                        ' every other mode uses GetRecordEditForm5, so the codes go to the screen whose
                        ' total was shown.
                        If selectionMode = 1 Then
                            ServiceRegistry.GetMainForm2().AddRow(CInt(dr("id")), CDec(dr("ssprice")), CDec(dr("sstaxprice")), CDec(dr("ssdiscountvalue")), CStr(dr("sstext")))
                        Else
                            ServiceRegistry.GetRecordEditForm5().AddRowValues(CInt(dr("id")), CDec(dr("ssprice")), CDec(dr("sstaxprice")), CDec(dr("ssdiscountvalue")), CStr(dr("sstext")))
                        End If
                    Loop
                End If
                ' On success the reader is closed and set to Nothing, so the Finally block does
                ' not close it again. On an exception, Finally is what closes it.
                dr.Close()
                dr = Nothing
            Else
                ora = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
                If ora.HasRows = True Then
                    Do While ora.Read
                        If selectionMode = 1 Then
                            ServiceRegistry.GetMainForm2().AddRow(CInt(ora("id")), CDec(ora("ssprice")), CDec(ora("sstaxprice")), CDec(ora("ssdiscountvalue")), CStr(ora("sstext")))
                        Else
                            ServiceRegistry.GetRecordEditForm5().AddRowValues(CInt(ora("id")), CDec(ora("ssprice")), CDec(ora("sstaxprice")), CDec(ora("ssdiscountvalue")), CStr(ora("sstext")))
                        End If
                    Loop
                End If
                ora.Close()
                ora = Nothing
            End If
        Catch ex As System.Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Δiáiì×î»Ü
ãìçü"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If dr IsNot Nothing Then dr.Close()
            If ora IsNot Nothing Then ora.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Only modes 1 and 2 apply the checked codes; any other mode just closes. The cursor is
    ''' restored and the form closed in Finally, so it closes even after an error. Errors inside
    ''' ApplySelectedPromoCodes are already shown by its own message box.
    ''' </summary>
    Private Sub AcceptSimpleButton_Click(sender As Object, e As EventArgs) Handles AcceptSimpleButton.Click
        Try
            Cursor = Cursors.WaitCursor
            Select Case selectionMode
                Case 1
                    ApplySelectedPromoCodes()
                Case 2
                    ApplySelectedPromoCodes()
            End Select

        Catch

        Finally
            Cursor = Cursors.Arrow
            Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reset to 0 on Load and set from the Tag of the last clicked promo button.
    ''' </summary>
    Dim selectedId As Integer
    Dim formCaption As String
    Dim selectQuery As String
    Dim extraValue As String
    ''' <summary>
    ''' Set once by the constructor. Load chooses the source of the starting amount from it, Accept
    ''' decides from it whether to apply codes, and ApplySelectedPromoCodes chooses the target
    ''' screen from it.
    ''' </summary>
    Dim selectionMode As Integer
    Dim itemFontSize As Integer
    Dim itemColumn As Integer
    Dim itemRowHeight As Integer
    ''' <summary>
    ''' Read from defaulteditcharlenght. 0 means caption text is never shortened, and any other
    ''' value enables cutting to the length passed to TruncateText.
    ''' </summary>
    Dim editCharLength As Integer
    Dim floatUsing As Integer
    Dim itemFontStyle As String
    Dim itemFontColor As String
    Dim itemBackColor As String
    Dim itemColumnEscape As Boolean
    ''' <summary>
    ''' Decides whether LineSeparator is "¤" or empty once the settings file is read.
    ''' </summary>
    Dim showPoint As Boolean
End Class
