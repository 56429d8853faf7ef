' Exports non-standard movement records, filtered by movement direction and date range, either to
' a semicolon-delimited windows-1250 text file or into a grid report window. On load the form
' checks permission 202, seeds the date editors from the earliest and latest DataPrzesuniecia
' found across the live and archive tables, and fills the direction checklist with every entry
' checked. Both the export and the report button run chkOneDefaultEntities first and then build
' their query through funcCreateSQL, which reads the checked directions and both date editors at
' call time. The export reads the rows through the SqlClient path when DataAccess.IsDirty is set
' and through the OleDb path otherwise.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Public NotInheritable Class ExportForm5

	''' <summary>
	''' init()
	''' </summary>
	Sub New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Ładowanie formatki
	''' </summary>
	Private Sub _SetMeClass(sender As Object, e As EventArgs) Handles Me.Load
		Try
			If Not MainMenuHelper.IsFeatureAllowed(202, GetType(ExportForm5).Name) Then
				XtraMessageBox.Show(TranslationModule.Translate("Brak uprawnień do wyświetlenia formularza: ") & 202 & " " & AppHelper.AppInfo, TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Error)
				Me.Close()
			End If

			' Each refresh queries both tables and swallows its own errors, so a database failure
			' leaves that editor unset while loading continues.
			Call RefreshStartDate()
			Call RefreshEndDate()

			' The query text kept in Tag is what the binding helper runs, with "(Wszystkie)"
			' passed as the caption for the all-items entry.
			ItemsComboBox.Tag = "SELECT [Nazwa] FROM [PrzesunieciaKierunki] ORDER BY [Nazwa]"
			GridHelper.BindCheckedComboBoxToQuery(ItemsComboBox, CStr(ItemsComboBox.Tag), "(Wszystkie)", "Nazwa")
			' The checked selection becomes the EditValue that funcCreateSQL places inside IN
			' (...), so by default the export covers every direction.
			ItemsComboBox.CheckAll() ' Zaznaczam wszystke, aby później łatwiej wyfiltrować listę przesunięć

			FilePathEdit.Text = "C:\Temp\RaportPrzesunieciaNiestandardowe.csv"
		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
		Finally
			' Translation sits in Finally so the form's captions are translated even when loading
			' failed.
			TranslationModule.TranslateForm(Me, Nothing, Nothing)
		End Try
	End Sub

	''' <summary>
	''' Ustawiam domyślną datę końcową
	''' </summary>
	Public Sub RefreshEndDate()
		Try
			' The 1900-01-01 sentinel is only raised, never lowered, so the result is the later of
			' the two table maxima, or the sentinel when both are empty.
			Dim dateMaxEnd As Object = CDate("1900-01-01")
			DataAccess.ControlTypeName = "SELECT MAX([DataPrzesuniecia]) FROM [PrzesunieciaNiestandardowe]"
			Dim dateTempMaxEnd As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
			' MAX over an empty table returns NULL, which arrives as DBNull and is skipped.
			If Not dateTempMaxEnd Is DBNull.Value Then
				If dateTempMaxEnd > dateMaxEnd Then dateMaxEnd = dateTempMaxEnd
			End If

			DataAccess.ControlTypeName = "SELECT MAX([DataPrzesuniecia]) FROM [PrzesunieciaNiestandardoweArchiwum]"
			dateTempMaxEnd = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not dateTempMaxEnd Is DBNull.Value Then
				If dateTempMaxEnd > dateMaxEnd Then dateMaxEnd = dateTempMaxEnd
			End If

			' A surviving sentinel means neither table has rows; AliceBlue marks that default,
			' while Azure marks a date taken from the data.
			If dateMaxEnd = CDate("1900-01-01") Then
				EndDateEdit.BackColor = Color.AliceBlue
			Else
				EndDateEdit.BackColor = Color.Azure
			End If
			EndDateEdit.EditValue = dateMaxEnd
		Catch
		End Try
	End Sub

	''' <summary>
	''' Ustawiam domyślną datę początkową
	''' </summary>
	Public Sub RefreshStartDate()
		Try
			' Mirrors RefreshEndDate: the 2099-12-31 sentinel is only lowered, so the earlier of
			' the two table minima wins.
			Dim dateMinStart As Object = CDate("2099-12-31")
			DataAccess.ControlTypeName = "SELECT MIN([DataPrzesuniecia]) FROM [PrzesunieciaNiestandardowe]"
			Dim dateTempMinStart As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
			If Not dateTempMinStart Is DBNull.Value Then
				If dateTempMinStart < dateMinStart Then dateMinStart = dateTempMinStart
			End If

			DataAccess.ControlTypeName = "SELECT MIN([DataPrzesuniecia]) FROM [PrzesunieciaNiestandardoweArchiwum]"
			dateTempMinStart = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

			If Not dateTempMinStart Is DBNull.Value Then
				If dateTempMinStart < dateMinStart Then dateMinStart = dateTempMinStart
			End If

			If dateMinStart = CDate("2099-12-31") Then
				StartDateEdit.BackColor = Color.AliceBlue
			Else
				StartDateEdit.BackColor = Color.Azure
			End If
			StartDateEdit.EditValue = dateMinStart
		Catch
		End Try
	End Sub

	''' <summary>
	''' Otwiera okno z przeglądarką plików
	''' </summary>
	Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
		AppHelper.BrowseForSaveFile("Pliki CSV (*.csv)|*.csv|Pliki tekstowe (*.txt)|*.txt", FilePathEdit.Text)
	End Sub

	''' <summary>
	''' Podstawowe walidacje na dane
	''' </summary>
	Private Function chkOneDefaultEntities() As Boolean
		Try
			' Date.MinValue is treated as an unfilled editor.
			If StartDateEdit.DateTime = Date.MinValue Then
				DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Pole 'okres' musi być poprawnie wypełnione!"), TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return False
			End If

			If EndDateEdit.DateTime = Date.MinValue Then
				DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Pole 'koniec' musi być poprawnie wypełnione!"), TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return False
			End If

			' Equal start and end dates pass this check, and the inclusive BETWEEN then exports
			' that single day.
			If StartDateEdit.DateTime > EndDateEdit.DateTime Then
				DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Początek okresu musi być niższy niż koniec okresu!"), TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return False
			End If

			Return True
		Catch ex As Exception
			DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return False
		End Try
	End Function

	''' <summary>
	''' Eksport listy przesunięć do pliku
	''' </summary>
	Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
		Try
			If Not chkOneDefaultEntities() Then Exit Sub

			Dim bodyCSV As String
			Dim sqlReader As SqlDataReader
			Dim oleReader As OleDbDataReader
			Dim i, j As Integer
			Dim table As DataTable
			Dim sqlStream, oleStream As FileStream
			Dim delimiter As Char = ";"c
			bodyCSV = String.Empty
			' This first run of the query only counts rows for the progress bar maximum; the table
			' is disposed right after and the rows are read again below.
			table = DataAccess2.FillDataTable(funcCreateSQL(), "MovementRaportAdvance__")
			If table Is Nothing Then Exit Sub
			ProgressBar.Properties.Step = 1
			ProgressBar.Properties.PercentView = True
			ProgressBar.Properties.Maximum = table.Rows.Count
			ProgressBar.Properties.Minimum = 0
			ProgressBar.EditValue = 0

			table.Dispose() : table = Nothing
			Dim sqlWriter, oleWriter As StreamWriter
			' Both branches write the same format and differ only in the provider that supplies
			' the reader.
			If DataAccess.IsDirty Then
				sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, funcCreateSQL(), True)
				Try
					Dim sqlEncoding As Encoding = Encoding.GetEncoding("windows-1250")
					' FileMode.Create replaces an existing file at that path.
					sqlStream = New FileStream(FilePathEdit.Text, FileMode.Create)
					sqlWriter = New StreamWriter(sqlStream, sqlEncoding)
					If sqlReader.HasRows Then
						While sqlReader.Read()
							ProgressBar.PerformStep()
							ProgressBar.Update()
							bodyCSV = String.Empty
							For i = 0 To sqlReader.FieldCount - 1
								' Every field is followed by the delimiter, so each line ends with
								' a trailing ';', e.g. fields A and b;c give A;"b;c";
								bodyCSV += QuoteCsvField(sqlReader(i), delimiter) & delimiter
							Next
							sqlWriter.WriteLine(bodyCSV)
							ProgressLabel.Text = String.Format(TranslationModule.Translate("Wyeksportowano {0} z {1}"), ProgressBar.EditValue, ProgressBar.Properties.Maximum)
							' DoEvents lets the progress bar and label repaint while the loop runs
							' on the UI thread.
							Application.DoEvents()
						End While
					Else
						' With no rows the file has already been created, so it is left empty.
						DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Brak danych do eksportu!"), TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
					End If
					sqlWriter.Flush()
					sqlStream.Flush()
				Finally
					' The writer is flushed above, before the reader and stream are closed here.
					If sqlReader IsNot Nothing Then sqlReader.Close()
					If sqlStream IsNot Nothing Then sqlStream.Close()
				End Try
			Else
				oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, funcCreateSQL(), True)
				Try
					Dim oleEncoding As Encoding = Encoding.GetEncoding("windows-1250")
					oleStream = New FileStream(FilePathEdit.Text, FileMode.Create)
					oleWriter = New StreamWriter(oleStream, oleEncoding)
					If oleReader.HasRows Then
						While oleReader.Read()
							ProgressBar.PerformStep()
							ProgressBar.Update()
							bodyCSV = String.Empty
							For j = 0 To oleReader.FieldCount - 1
								bodyCSV += QuoteCsvField(oleReader(j), delimiter) & delimiter
							Next
							oleWriter.WriteLine(bodyCSV)
							ProgressLabel.Text = String.Format(TranslationModule.Translate("Wyeksportowano {0} z {1}"), ProgressBar.EditValue, ProgressBar.Properties.Maximum)
							Application.DoEvents()
						End While
					Else
						DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Brak danych do eksportu!"), TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
					End If
					oleWriter.Flush()
					oleStream.Flush()
				Finally
					If oleReader IsNot Nothing Then oleReader.Close()
					If oleStream IsNot Nothing Then oleStream.Close()
				End Try
			End If

			' Button2 makes No the default; only Yes opens the file, through its shell
			' association.
			If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Eksport zakończony. Czy otworzyć plik?"), TranslationModule.Translate("Pytanie"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Process.Start(FilePathEdit.Text)
			End If
		Catch ex As Exception
			DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Tworzy zapytanie do pobrania listy przesunięć
	''' </summary>
	Private Function funcCreateSQL() As String
		' The IN list is the checked-directions EditValue, the bounds are the editor texts
		' formatted by FormatQuotedDate, BETWEEN includes both ends, and rows come out oldest
		' first.
		Return "SELECT * FROM [vPrzesunieciaNiestandardowe] WHERE [KierunekPrzesuniecia] IN (" & ItemsComboBox.EditValue.ToString() & ") AND ([DataPrzesuniecia] BETWEEN " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & ")  and 1 = 1 ORDER BY [DataPrzesuniecia] ASC"
	End Function

	Private Function funcFilterTypePrzesuniecia() As String
		Try
			Return String.Empty

		Catch
			Return String.Empty
		End Try
	End Function

	''' <summary>
	''' Generowanie raportu zaawanoswanego listy przesunięć
	''' </summary>
	Private Sub btnCreateAdvTableReport_Click(sender As Object, e As EventArgs) Handles btnCreateAdvTableReport.Click

		Try
			If Not chkOneDefaultEntities() Then Exit Sub

			' Tworzymy tabelę raportu
			Dim raportDATA As DataTable = DataAccess2.FillDataTable(funcCreateSQL(), "MovementRaportAdvance__")
			' A new GridForm8 holding raportDATA is created and shown only when ActivateOwnedForm
			' returns False.
			If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then
				Dim gridForm As New GridForm8(String.Empty, TranslationModule.Translate("Lista przesunięć niestandardowych"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, raportDATA)
				' Adding it as an owned form is what lets ActivateOwnedForm find it on the next
				' click.
				Me.AddOwnedForm(gridForm)
				gridForm.Show()
			End If
		Catch ex As Exception
			DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ostrzeżenie"), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Quotes a field only when it contains the delimiter, a double quote, CR or LF, doubling any
	''' inner quotes: He said "hi" becomes "He said ""hi""".
	''' </summary>
	Private Function QuoteCsvField(value As Object, delimiter As Char) As String
		' Concatenating with an empty string turns DBNull or Nothing into an empty field.
		Dim text As String = value & String.Empty
		If text.IndexOfAny(New Char() {delimiter, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
			Return """" & text.Replace("""", """""") & """"
		End If
		Return text
	End Function
End Class
