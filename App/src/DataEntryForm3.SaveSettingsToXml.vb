' Saves the values in this form's editors to an XML file the user chooses, and wires the Save and
' Cancel buttons. SaveSettings gets a path from AppHelper.BrowseForSaveFile, opens an
' XmlTextWriter on it and writes one root element holding one child element per editor, in a fixed
' order, with each element name taken from CallerVerifier.GetString2. Each child is written inside
' its own Try block with an empty Catch, so an exception in one block does not stop the blocks
' after it. Any failure outside those blocks ends in an error message box. OnCancelClick writes
' nothing and calls LoadSettingsFromXml instead.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars.Alerter
Imports System.Xml
Imports WooCommerceNET
Imports System.Text.Json

Partial Public Class DataEntryForm3
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Passed to BrowseForSaveFile as its second argument, together with the dialog text. It is not
	''' assigned anywhere in this file.
	''' </summary>
	Private _configPath As String
	''' <summary>
	''' Writes every editor's value as its own XML element, one after another. The order of the Try
	''' blocks below is the order of the elements in the saved file.
	''' </summary>
	Private Sub SaveSettings()
		'GUARDA EN XML
		Try
			' The result is used as the output file path. A zero-length result skips all writing,
			' so nothing is created or overwritten.
			Dim arch = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144010948), _configPath)
			If arch.Length > 0 Then
				' Passing Encoding.UTF8 makes the writer encode the file as UTF-8 and open or
				' create the file at the chosen path immediately.
				Dim xlWT As New XmlTextWriter(arch, System.Text.Encoding.UTF8)
				' Writes the XML declaration with standalone="yes" before any element is written.
				xlWT.WriteStartDocument(True)
				' Indenting by two spaces only changes the layout of the file. Setting it here
				' still takes effect because no element has been written yet.
				xlWT.Formatting = Formatting.Indented
				xlWT.Indentation = 2
				' This is the single root element. Every per-field element below is its child
				' until the matching WriteEndElement near the end.
				xlWT.WriteStartElement(CallerVerifier.GetString2(-1143510273)) 'INICIO CLIENE
				' Each field follows the same three steps: open the element, write the control's
				' value as text, then close the element. The empty Catch swallows any exception
				' from these steps, so one field that fails to convert or write does not stop the
				' fields after it.
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1144163779))
					xlWT.WriteString(NeoApPais.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143323445))
					xlWT.WriteString(NeoApEmpre.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1144232891))
					' Unlike most fields, this one writes the editor's Text property rather than
					' its EditValue.
					xlWT.WriteString(NeoTecnEmpre.Text)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1144293758))
					xlWT.WriteString(AppHelper.GetLookUpValueOrNull(Biro, False))
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563161))
					' Checked is a Boolean. VB converts it implicitly to the strings True or
					' False, so the element holds one of those two words.
					xlWT.WriteString(Cinta.Checked)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563298))
					xlWT.WriteString(NeoApPais2.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143171483))
					xlWT.WriteString(Ccrcd09.Checked)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143171479))
					xlWT.WriteString(NeoTecnEmpre2.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563275))
					xlWT.WriteString(NeoApEmpre2.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563928))
					xlWT.WriteString(NeoApEmpre12.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563296))
					xlWT.WriteString(Padre.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563877))
					xlWT.WriteString(NeoTipoDoc.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563755))
					xlWT.WriteString(Tipodoc.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563896))
					xlWT.WriteString(NeoNumDoc.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563736))
					xlWT.WriteString(NeoNumDoc2.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1144339634))
					xlWT.WriteString(AppHelper.GetLookUpValueOrNull(ToTurn, False))
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563717))
					xlWT.WriteString(Facebook.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1144339952))
					xlWT.WriteString(AppHelper.GetLookUpValueOrNull(ToDom0, False))
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563767))
					xlWT.WriteString(ToDom.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563843))
					xlWT.WriteString(EmailBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563704))
					xlWT.WriteString(NeoApEmpre5.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563864))
					xlWT.WriteString(PhoneBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563654))
					xlWT.WriteString(NeoTelef1.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563814))
					xlWT.WriteString(AddressBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563625))
					xlWT.WriteString(NeoTelef3.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563785))
					xlWT.WriteString(NameBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563919))
					xlWT.WriteString(NeoCiudad12.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563808))
					xlWT.WriteString(NeoMunic12.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563772))
					xlWT.WriteString(NeoBarrio12.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143564265))
					xlWT.WriteString(NeoCalle.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563683))
					xlWT.WriteString(NeoNume.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143564284))
					xlWT.WriteString(NeoApto.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563968))
					xlWT.WriteString(NeoTelef4.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143564236))
					xlWT.WriteString(NeoAut.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563052))
					' This is another check box, so its element also holds True or False.
					xlWT.WriteString(Ccrcd10.Checked)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1144123753))
					xlWT.WriteString(NeoNotasCliente.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563067))
					xlWT.WriteString(NeoApEmpre2_3.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563486))
					xlWT.WriteString(NeoApEmpre2_4.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563471))
					xlWT.WriteString(NeoApPais2_2.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563437))
					xlWT.WriteString(NeoApEmpre2_11.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563520))
					xlWT.WriteString(NeoApEmpre2_10.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563455))
					xlWT.WriteString(ApartadoAereo.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563018))
					xlWT.WriteString(TokAut.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563406))
					xlWT.WriteString(CommentBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563502))
					xlWT.WriteString(Cequen.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563422))
					xlWT.WriteString(TitleBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563038))
					xlWT.WriteString(Aublica.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143563362))
					xlWT.WriteString(NotesBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				Try
					xlWT.WriteStartElement(CallerVerifier.GetString2(-1143564250))
					' This is the last per-field element. A new field must be added above the
					' WriteEndElement that follows, so that it stays inside the root element.
					xlWT.WriteString(SearchBox.EditValue)
					xlWT.WriteEndElement()
				Catch ex As Exception
				End Try
				' Closes the root element opened before the first field.
				xlWT.WriteEndElement()
				' Closes any elements that are still open and ends the document.
				xlWT.WriteEndDocument()
				' Flushes the buffered output and releases the file handle. Until this runs, the
				' file on disk may be incomplete.
				xlWT.Close()
			End If
		Catch ex As Exception
			' This is reached by exceptions outside the per-field blocks, such as a failure to get
			' the path or to create the file. Only the caption goes through
			' TranslationModule.Translate; the message is fixed text followed by the exception's
			' message.
			XtraMessageBox.Show(CallerVerifier.GetString2(-1143509446) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' The Save button handler. It needs no event data and only runs the XML export.
	''' </summary>
	Private Sub OnSaveClick(aa As Object, as_ As EventArgs)
		SaveSettings()
	End Sub

	''' <summary>
	''' The Cancel button handler. It writes no file and calls LoadSettingsFromXml with False
	''' instead.
	''' </summary>
	Private Sub OnCancelClick(aa As Object, as_ As EventArgs)
		LoadSettingsFromXml(False)
	End Sub

End Class
