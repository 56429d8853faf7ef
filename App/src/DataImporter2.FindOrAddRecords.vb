' Resolves imported text values to integer record ids by finding a row whose field matches the
' value, or by adding one and reading its new id back. There are variants for SqlCommand and
' OleDbCommand, and for tables whose new row also needs a key column filled. Each variant reuses
' the caller's command, rewriting its CommandText at every step, and reports failures in a message
' box instead of throwing. A helper follows a key through two in-memory DataTables to fetch two
' linked ids, and another writes text to a dated file in a configured folder.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataImporter2

	''' <summary>
	''' The id is returned as a string. An empty value, a Nothing value (its NullReferenceException
	''' is caught) and any failure all return the same fixed fallback string. The command is left
	''' holding the last CommandText run.
	''' </summary>
	Private Shared Function FindOrAddRecord(command As SqlCommand, tableName As String, fieldName As String, value As String, maxLength As Short, columnCaption As String, extraText As String) As String
		Dim recordId As Integer
		Dim ex As Exception
		Try
			If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
			' Only the value is quote-escaped before being spliced in; table and field names go in
			' as given.
			command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
			' ExecuteScalar gives Nothing when no row comes back, and CInt(Nothing) is 0, so a
			' miss goes on to the insert path. A DBNull result fails the cast and lands in the
			' Catch.
			recordId = CInt(command.ExecuteScalar)
			' Only positive ids count as found, so a matching row whose id is 0 or negative leads
			' to another row being added.
			If recordId > 0 Then Return CStr(recordId)
			' TruncateWithWarning cuts the value to maxLength and gets the column caption and
			' extra text for its warning. The built text is stored in DataAccess.ControlTypeName
			' before it runs.
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, Nothing, columnCaption, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), extraText) & CallerVerifier.GetString2(-1144101318)
			command.CommandText = DataAccess.ControlTypeName
			command.ExecuteScalar()
			' A separate fixed command reads the new id, so it must run on this same command and
			' connection right after the insert.
			command.CommandText = CallerVerifier.GetString2(-1144354481)
			recordId = CInt(command.ExecuteScalar)
			Return CStr(recordId)
		Catch ex
			XtraMessageBox.Show(CallerVerifier.GetString2(-1143904214) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
			Return CallerVerifier.GetString2(-1144224437)
		End Try
	End Function

	''' <summary>
	''' Follows the same steps as FindOrAddRecord; only the id-reading command and the error prefix
	''' differ.
	''' </summary>
	Private Shared Function FindOrAddRecordOleDb(command As OleDbCommand, tableName As String, fieldName As String, value As String, maxLength As Short, columnCaption As String, extraText As String) As String
		Dim recordId As Integer
		Dim ex As Exception
		Try
			If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
			command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
			recordId = CInt(command.ExecuteScalar)
			If recordId > 0 Then Return CStr(recordId)
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, Nothing, columnCaption, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), extraText) & CallerVerifier.GetString2(-1144101318)
			command.CommandText = DataAccess.ControlTypeName
			command.ExecuteScalar()
			command.CommandText = CallerVerifier.GetString2(-1144349263)
			recordId = CInt(command.ExecuteScalar)
			Return CStr(recordId)
		Catch ex
			XtraMessageBox.Show(CallerVerifier.GetString2(-1143510757) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
			Return CallerVerifier.GetString2(-1144224437)
		End Try
	End Function

	''' <summary>
	''' Works like FindOrAddRecord, except that the added row also gets keyField set to keyValue.
	''' </summary>
	Private Shared Function FindOrAddRecordWithKey(command As SqlCommand, tableName As String, fieldName As String, value As String, keyField As String, keyValue As String, maxLength As Short, columnCaption As String, extraText As String) As String
		Dim recordId As Integer
		Dim ex As Exception
		Try
			If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
			command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
			recordId = CInt(command.ExecuteScalar)
			If recordId > 0 Then Return CStr(recordId)
			' When keyValue equals the fallback string, no insert is tried and the fallback is
			' returned, even though the lookup already missed.
			If keyValue = CallerVerifier.GetString2(-1144224437) Then Return CallerVerifier.GetString2(-1144224437)
			' The insert text names fieldName and keyField, followed by the truncated value and
			' keyValue in that order.
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144066343) & keyField & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, Nothing, columnCaption, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), extraText) & CallerVerifier.GetString2(-1144016215) & keyValue & CallerVerifier.GetString2(-1144100262)
			command.CommandText = DataAccess.ControlTypeName
			command.ExecuteScalar()
			command.CommandText = CallerVerifier.GetString2(-1144354481)
			recordId = CInt(command.ExecuteScalar)
			Return CStr(recordId)
		Catch ex
			XtraMessageBox.Show(CallerVerifier.GetString2(-1143904218) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
			Return CallerVerifier.GetString2(-1144224437)
		End Try
	End Function

	''' <summary>
	''' Works as the OleDb counterpart of FindOrAddRecordWithKey, with the same lookup and insert
	''' text.
	''' </summary>
	Private Shared Function FindOrAddRecordWithKeyOleDb(command As OleDbCommand, tableName As String, fieldName As String, value As String, keyField As String, keyValue As String, maxLength As Short, columnCaption As String, extraText As String) As String
		Dim recordId As Integer
		Dim ex As Exception
		Try
			If value.Length = 0 Then Return CallerVerifier.GetString2(-1144224437)
			command.CommandText = CallerVerifier.GetString2(-1144461151) & tableName & CallerVerifier.GetString2(-1144461174) & fieldName & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(value) & CallerVerifier.GetString2(-1144461161)
			recordId = CInt(command.ExecuteScalar)
			If recordId > 0 Then Return CStr(recordId)
			If keyValue = CallerVerifier.GetString2(-1144224437) Then Return CallerVerifier.GetString2(-1144224437)
			DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716) & fieldName & CallerVerifier.GetString2(-1144066343) & keyField & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(value, maxLength, Nothing, columnCaption, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), extraText) & CallerVerifier.GetString2(-1144016215) & keyValue & CallerVerifier.GetString2(-1144100262)
			command.CommandText = DataAccess.ControlTypeName
			command.ExecuteScalar()
			command.CommandText = CallerVerifier.GetString2(-1144349263)
			recordId = CInt(command.ExecuteScalar)
			Return CStr(recordId)
		Catch ex
			XtraMessageBox.Show(CallerVerifier.GetString2(-1143510301) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
			Return CallerVerifier.GetString2(-1144224437)
		End Try
	End Function

	''' <summary>
	''' Both ByRef outputs are set on every path. They become zero when the key or the linked row is
	''' missing, or on any exception, such as Rows.Find on a table that has no primary key.
	''' </summary>
	Private Shared Function LookupLinkedIds(firstTable As DataTable, secondTable As DataTable, key As Integer, ByRef linkedId As Integer, ByRef secondaryId As Integer) As Integer
		Dim secondRow, firstRow As DataRow
		Try
			firstRow = firstTable.Rows.Find(key)
			If firstRow Is Nothing Then
				linkedId = 0
				secondaryId = 0
			Else
				' A column of the found row supplies the key for the second table's Rows.Find, so
				' both tables need primary keys that fit these lookups.
				secondRow = secondTable.Rows.Find(firstRow(CallerVerifier.GetString2(-1144124964)))
				If secondRow Is Nothing Then
					linkedId = 0
					secondaryId = 0
				Else
					' A DBNull in this column fails CInt and drops into the Catch, which zeroes
					' both outputs. A DBNull in the secondary column zeroes only secondaryId.
					linkedId = CInt(secondRow(CallerVerifier.GetString2(-1144101327)))
					If Not secondRow(CallerVerifier.GetString2(-1143562035)) Is DBNull.Value Then
						secondaryId = CInt(secondRow(CallerVerifier.GetString2(-1143562035)))
					Else
						secondaryId = 0
					End If
				End If
			End If
		Catch
			linkedId = 0
			secondaryId = 0
		End Try
	End Function

	''' <summary>
	''' Writes only when the folder setting is non-empty; the setting is read again to build the
	''' path. Any error is swallowed silently.
	''' </summary>
	Private Shared Sub WriteDatedLogFile(text As String)
		Try
			If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143904206), String.Empty).ToString.Length > 0 Then
				' The file name is a fixed prefix, the current time in a fixed format and a fixed
				' suffix, so calls within one formatted period share a path.
				Dim filePath As String = AppHelper.CombinePathSegments(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143904206), String.Empty)), CallerVerifier.GetString2(-1143904230) & Format(Now, CallerVerifier.GetString2(-1144329484)) & CallerVerifier.GetString2(-1143903775))
				' The text is encoded with code page 1253 before it is written.
				AppHelper.WriteBytesWithCodePage(filePath, text, 1253)
			End If
		Catch
		End Try
	End Sub
End Class
