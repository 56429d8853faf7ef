' Loads a document's data into the form from the database. When DataAccess.IsDirty is True it
' reads through SqlClient, and otherwise through OleDb, with the same column reads on both paths.
' LoadItemIdsAndTotal collects ids and sums a second column for one document. LoadRecordDetails2
' fills the header editors and up to three item slots for the document chosen in DocumentEdit,
' then recalculates the selection. Each method writes its query into the shared sqlText field
' before running it and reports failures through GridHelper.ShowTimedAlert instead of throwing.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Ids for the current selection. LoadRecordDetails2 empties it at its start, so the list has
    ''' to exist before that handler first runs.
    ''' </summary>
    Private selectedIds As List(Of Integer)
    ''' <summary>
    ''' True when MovementTypeEdit holds 1. LoadRecordDetails2 sets it before anything else, so it
    ''' reflects the movement type even when the document lookup fails validation.
    ''' </summary>
    Private isFirstMode As Boolean
    ''' <summary>
    ''' Holds the most recent query text. Each load overwrites it before executing, so its value
    ''' only describes the last query that ran.
    ''' </summary>
    Private sqlText As String

    ''' <summary>
    ''' Appends each row's id column to itemIds and adds each row's second column to total, for the
    ''' document given by documentId. Neither argument is reset: itemIds must already be a list, and
    ''' total keeps its incoming value, so starting from 0 with rows of 5.5 and 2 gives 7.5. With no
    ''' rows, both come back unchanged.
    ''' </summary>
    Private Sub LoadItemIdsAndTotal(ByVal documentId As Integer, ByRef itemIds As List(Of Integer), ByRef total As Decimal)
        Try
            ' The document id is concatenated between two fixed query fragments.
            Me.sqlText = CallerVerifier.GetString2(-1143596866) & documentId.ToString & CallerVerifier.GetString2(-1143596599)
            ' IsDirty picks the provider. The two branches read the same columns and differ only
            ' in reader type.
            If DataAccess.IsDirty = True Then
                Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Me.sqlText, True)
                If reader.HasRows = True Then
                    While reader.Read
                        ' The reader returns Object values, which are converted implicitly to
                        ' Integer for the list and to Decimal for the sum.
                        itemIds.Add(reader(CallerVerifier.GetString2(-1144101327)))
                        total += reader(CallerVerifier.GetString2(-1143596632))
                    End While
                End If
                reader.Close()
                reader = Nothing
            Else
                Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, Me.sqlText, True)
                If oleReader.HasRows = True Then
                    While oleReader.Read
                        itemIds.Add(oleReader(CallerVerifier.GetString2(-1144101327)))
                        total += oleReader(CallerVerifier.GetString2(-1143596632))
                    End While
                End If
                oleReader.Close()
                oleReader = Nothing
            End If
        Catch ex As Exception
            ' Any failure, including a failed value conversion, is shown as a timed alert with the
            ' exception message. The ByRef values keep whatever was added before the failure.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143596614) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form from the document chosen in DocumentEdit: mode fields first, then header
    ''' editors from the first header row, then up to three item slots from the detail rows. Nothing
    ''' past the mode flag happens unless GridHelper.ValidateLookUpEdit accepts DocumentEdit.
    ''' </summary>
    Private Sub LoadRecordDetails2(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The selection is emptied even when the validation below fails.
            Me.selectedIds.Clear()
            If MovementTypeEdit.EditValue = 1 Then
                Me.isFirstMode = True
            Else
                Me.isFirstMode = False
            End If

            If GridHelper.ValidateLookUpEdit(DocumentEdit, String.Empty, False, False) = True Then
                ' Type 1 only sets Combo57. Type 2 sets it and recalculates. Any other value
                ' recalculates, reloads both lookups and reruns the direction and description
                ' loaders.
                If MovementTypeEdit.EditValue = 1 Then
                    Combo57.EditValue = FormLauncher.ColumnCount
                    Me.isFirstMode = True
                ElseIf MovementTypeEdit.EditValue = 2 Then
                    Combo57.EditValue = FormLauncher.LineCount
                    Me.RecalculateSelection(DocumentEdit.EditValue)
                Else
                    Me.RecalculateSelection(DocumentEdit.EditValue)
                    GridHelper.LoadLookUpValue(Combo57, CallerVerifier.GetString2(-1143590788))
                    Me.LoadPrimaryDirectionFromDb(Nothing, Nothing)
                    GridHelper.LoadLookUpValue(Combo11, CallerVerifier.GetString2(-1143590871))
                    Me.LoadDescription(Nothing, Nothing)
                End If

                ' Header query keyed by the document id. Only the first row is read.
                Me.sqlText = CallerVerifier.GetString2(-1143596617) & DocumentEdit.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                Dim rateReader As SqlClient.SqlDataReader
                Dim oleRateReader As OleDb.OleDbDataReader
                Dim reader As SqlClient.SqlDataReader
                Dim oleReader As OleDb.OleDbDataReader
                If DataAccess.IsDirty = True Then
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Me.sqlText, True)
                    If reader.HasRows = True Then
                        reader.Read()
                        LookUp34.EditValue = reader(CallerVerifier.GetString2(-1144216835))
                        DeliveryDateEdit.DateTime = reader(CallerVerifier.GetString2(-1144104745))
                        InvoiceDateEdit.DateTime = reader(CallerVerifier.GetString2(-1144179718))
                        ' These four fields are assigned only when their column is not null or
                        ' empty, so the editors otherwise keep their earlier values. The dates and
                        ' LookUp34 are assigned unconditionally.
                        If AppHelper.IsNullOrEmptyValue(reader(CallerVerifier.GetString2(-1144226630))) = False Then
                            SpecialCode1Edit.EditValue = reader(CallerVerifier.GetString2(-1144226630))
                        End If
                        If AppHelper.IsNullOrEmptyValue(reader(CallerVerifier.GetString2(-1144397593))) = False Then
                            FormatLookUp().EditValue = reader(CallerVerifier.GetString2(-1144397593))
                        End If
                        If AppHelper.IsNullOrEmptyValue(reader(CallerVerifier.GetString2(-1144149713))) = False Then
                            SecondaryLookUp().EditValue = reader(CallerVerifier.GetString2(-1144149713))
                        End If
                        If AppHelper.IsNullOrEmptyValue(reader(CallerVerifier.GetString2(-1144396810))) = False Then
                            PrimaryLookUp().EditValue = reader(CallerVerifier.GetString2(-1144396810))
                        End If
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    ' Same header reads as the SqlClient branch above, through an OleDb reader.
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, Me.sqlText, True)
                    If oleReader.HasRows = True Then
                        oleReader.Read()
                        LookUp34.EditValue = oleReader(CallerVerifier.GetString2(-1144216835))
                        DeliveryDateEdit.DateTime = oleReader(CallerVerifier.GetString2(-1144104745))
                        InvoiceDateEdit.DateTime = oleReader(CallerVerifier.GetString2(-1144179718))
                        If AppHelper.IsNullOrEmptyValue(oleReader(CallerVerifier.GetString2(-1144226630))) = False Then
                            SpecialCode1Edit.EditValue = oleReader(CallerVerifier.GetString2(-1144226630))
                        End If
                        If AppHelper.IsNullOrEmptyValue(oleReader(CallerVerifier.GetString2(-1144397593))) = False Then
                            FormatLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144397593))
                        End If
                        If AppHelper.IsNullOrEmptyValue(oleReader(CallerVerifier.GetString2(-1144149713))) = False Then
                            SecondaryLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144149713))
                        End If
                        If AppHelper.IsNullOrEmptyValue(oleReader(CallerVerifier.GetString2(-1144396810))) = False Then
                            PrimaryLookUp().EditValue = oleReader(CallerVerifier.GetString2(-1144396810))
                        End If
                    End If
                    oleReader.Close()
                    oleReader = Nothing
                End If

                ' Counts detail rows to route them into slots: row 1 goes to the primary editors,
                ' row 2 to the second ones, and every later row to the third ones. Later rows
                ' overwrite each other, so with four rows the third slot shows row 4.
                Dim rowIndex As Byte = 0
                ' The second slot is reset to defaults before reading, so a document with a single
                ' detail row does not keep the previous document's second item. The third slot is
                ' not reset here.
                LookUp48.EditValue = DBNull.Value
                Me.LoadSecondRecord(Nothing, Nothing)
                SecondarySpinEdit().EditValue = 1
                TextBox24.EditValue = 0.0
                TextBox44.EditValue = String.Empty
                ' Detail query: the path from DataAccess.BuildQualifiedPath and the document id
                ' are spliced between fixed fragments.
                Me.sqlText = CallerVerifier.GetString2(-1143597179) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144488434), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143597242) & DocumentEdit.EditValue.ToString() & CallerVerifier.GetString2(-1143597310)
                If DataAccess.IsDirty = True Then
                    rateReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Me.sqlText, True)
                    If rateReader.HasRows = True Then
                        While rateReader.Read
                            rowIndex += 1
                            If rowIndex = 1 Then
                                LookUp54.EditValue = rateReader(CallerVerifier.GetString2(-1144315611))
                                ' Each slot's loader runs after its item editor is set and before
                                ' the rate and text values are assigned. As a result, the row's
                                ' values are what remain in those editors even if the loader
                                ' writes to them.
                                Me.LoadRecordDetails(Nothing, Nothing)
                                PrimarySpinEdit.EditValue = rateReader(CallerVerifier.GetString2(-1144126548))
                                TextBox30.EditValue = rateReader(CallerVerifier.GetString2(-1144212110))
                                TextBox46.EditValue = rateReader(CallerVerifier.GetString2(-1143416655))
                            ElseIf rowIndex = 2 Then
                                LookUp48.EditValue = rateReader(CallerVerifier.GetString2(-1144315611))
                                Me.LoadSecondRecord(Nothing, Nothing)
                                SecondarySpinEdit().EditValue = rateReader(CallerVerifier.GetString2(-1144126548))
                                TextBox24.EditValue = rateReader(CallerVerifier.GetString2(-1144212110))
                                TextBox44.EditValue = rateReader(CallerVerifier.GetString2(-1143416655))
                            Else
                                ItemSearch().EditValue = rateReader(CallerVerifier.GetString2(-1144315611))
                                Me.LoadRecordDetails3(Nothing, Nothing)
                                ThirdRateSpin.EditValue = rateReader(CallerVerifier.GetString2(-1144126548))
                                NameText().EditValue = rateReader(CallerVerifier.GetString2(-1144212110))
                                FilterText().EditValue = rateReader(CallerVerifier.GetString2(-1143416655))
                            End If
                        End While
                    End If
                    rateReader.Close()
                    rateReader = Nothing
                Else
                    ' Same slot routing as the SqlClient branch, through an OleDb reader.
                    oleRateReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, Me.sqlText, True)
                    If oleRateReader.HasRows = True Then
                        While oleRateReader.Read
                            rowIndex += 1
                            If rowIndex = 1 Then
                                LookUp54.EditValue = oleRateReader(CallerVerifier.GetString2(-1144315611))
                                Me.LoadRecordDetails(Nothing, Nothing)
                                PrimarySpinEdit.EditValue = oleRateReader(CallerVerifier.GetString2(-1144126548))
                                TextBox30.EditValue = oleRateReader(CallerVerifier.GetString2(-1144212110))
                                TextBox46.EditValue = oleRateReader(CallerVerifier.GetString2(-1143416655))
                            ElseIf rowIndex = 2 Then
                                LookUp48.EditValue = oleRateReader(CallerVerifier.GetString2(-1144315611))
                                Me.LoadSecondRecord(Nothing, Nothing)
                                SecondarySpinEdit().EditValue = oleRateReader(CallerVerifier.GetString2(-1144126548))
                                TextBox24.EditValue = oleRateReader(CallerVerifier.GetString2(-1144212110))
                                TextBox44.EditValue = oleRateReader(CallerVerifier.GetString2(-1143416655))
                            Else
                                ItemSearch().EditValue = oleRateReader(CallerVerifier.GetString2(-1144315611))
                                Me.LoadRecordDetails3(Nothing, Nothing)
                                ThirdRateSpin.EditValue = oleRateReader(CallerVerifier.GetString2(-1144126548))
                                NameText().EditValue = oleRateReader(CallerVerifier.GetString2(-1144212110))
                                FilterText().EditValue = oleRateReader(CallerVerifier.GetString2(-1143416655))
                            End If
                        End While
                    End If
                    oleRateReader.Close()
                    oleRateReader = Nothing
                End If

                ' Recalculated after all slots are filled. For movement types other than 1, this
                ' is the handler's second call to RecalculateSelection.
                Me.RecalculateSelection(DocumentEdit.EditValue)
            End If
        Catch ex As Exception
            ' An error skips the remaining steps and appears as a timed alert, leaving the editors
            ' filled up to the point of failure.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001780) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Public refresh handler that reapplies the mode selection and turns any exception into a
    ''' timed alert instead of letting it propagate.
    ''' </summary>
    Public Sub HandleRefreshClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.ApplyModeSelection()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
