' A form that previews a balance-list report built from two SQL views, either through a
' user-chosen .repx layout or through the built-in InvoiceReport. Load checks permissions, sets
' the filter defaults and stores the comma-joined account list in BtnStandardQuery.Tag. The
' preview button builds SQL through GetQueryStandard, GetFilterQuery and getfiltervalue, then
' loads the result and a settings table into one DataSet. BtnStandardQuery's Tag and TabIndex act
' as shared state: Tag holds the account list, and a TabIndex of 0 drops the account filter. The
' filter combo boxes and check boxes shape the tail of the query.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports AlnoLin
Imports System.ComponentModel.DataAnnotations
Imports System.Data.OleDb
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit
Imports WinSCP

Public Class ReportFilterForm23

    Private VarID As String
    Private DatumVon As DateEdit
    Private DatumBis As DateEdit
    Dim ix As Integer
    Dim movingFiles As New List(Of String)()

    Public Sub New(Optional AccountID As String = "", Optional DV As DateEdit = Nothing, Optional DB As DateEdit = Nothing)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        VarID = AccountID
        DatumVon = DV
        DatumBis = DB

    End Sub

    ''' <summary>
    ''' Runs both access checks first, then the defaults that the query builders rely on.
    ''' </summary>
    Private Sub Form_Standardberichte_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            If MainMenuHelper.IsFeatureAllowed(127, "Standardberichte") = False Then
                ' The splash screen is closed before the message box so the box is not hidden
                ' behind it.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Keine Berechtigung für Funktion ") & 127 & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("Zugriff verweigert!"), MessageBoxButtons.OK, MessageBoxIcon.Stop)

                Me.Close()
            End If

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "1" Then

                XtraMessageBox.Show(TranslationModule.Translate("Das Programm ist noch nicht für diesen Mandanten freigeschalten"), TranslationModule.Translate("Zugriff verweigert!"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Close()

            End If

            MainMenuHelper.GetEditionName()

            ' Putting the translated "EUR" in slot 1 means getfiltervalue returns "IN (" for it,
            ' so GetFilterQuery emits a filter fragment by default. Slots 2 and 3 start empty,
            ' which keeps the slot chain valid.
            ComboBoxEdit2.EditValue = TranslationModule.Translate("EUR")

            ComboBoxEdit4.EditValue = String.Empty
            ComboBoxEdit3.EditValue = String.Empty

            ' The values are joined with ", " because GetQueryStandard pastes Tag verbatim between
            ' "Konto IN (" and ")".
            Dim dokumentart = DataAccess2.ConcatenateColumn("SELECT Konto FROM tbl_Standardbericht", ", ", False)

            ' DataAccess.ControlTypeName is a shared field. It is given the count SQL here, and
            ' the next line executes that text to show the number of active rows in the button
            ' caption.
            DataAccess.ControlTypeName = "SELECT COUNT(*) FROM " & DataAccess.ExportFolderName & " WHERE Aktiv = 1"
            BtnStandardQuery.Text = String.Format("Bericht definieren - {0} ({1})", TranslationModule.Translate("Standardbericht"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            BtnStandardQuery.Tag = dokumentart
            ' TabIndex serves as a flag and not as a focus order. Any value other than 0 makes
            ' GetQueryStandard add the Konto IN filter.
            BtnStandardQuery.TabIndex = 1

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "1" Then
                TextEdit1.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Standardbericht.repx")
            Else

                GroupControl2.Visible = False

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ' This sits in Finally so the form is translated even after a failed check or an
            ' exception alert.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Builds the query, fills the data and previews the report. The empty Catch for
    ''' OperationCanceledException swallows the cancellation that GetFilterQuery raises after it has
    ''' already shown its own message.
    ''' </summary>
    Private Sub BtnBeenden_Click(sender As Object, e As EventArgs) Handles BtnBeenden.Click

        Try

            Cursor = Cursors.WaitCursor

            ' The guard stops the run when the account filter is switched on but Tag is empty,
            ' because that would produce "IN ()". Finally still resets the cursor after Exit Sub.
            If BtnStandardQuery.Tag.ToString.Length = 0 And BtnStandardQuery.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Kein Berichtsname definiert. Die Einstellungen werden im Programm hinterlegt"), TranslationModule.Translate("Zugriff verweigert!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub
            End If

            Dim Bericht As DevExpress.XtraReports.UI.XtraReport

            Dim Standardabfrage As InvoiceReport

            Dim dt As DataTable = New DataTable
            dt = DataAccess2.FillDataTable(GetQueryStandard(), "Saldenliste")

            Dim ds As DataSet = New DataSet
            ' DataSet.Tables.Add throws if a table already belongs to another DataSet. Adding
            ' copies avoids that. Saldenliste goes in first so it is Tables(0), which becomes the
            ' DataMember.
            ds.Tables.Add(dt.Copy)

            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Einstellungen").Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "1" Then

                ' With the layout option on, the .repx path in TextEdit1 is loaded. If the loader
                ' returns Nothing, no preview is shown and no message appears.
                Bericht = GridHelper.LoadReportLayout(TextEdit1.Text, False)

                If Not Bericht Is Nothing Then

                    Bericht.DataSource = ds
                    Bericht.DataMember = ds.Tables(0).TableName

                    TranslationModule.TranslateReport(Bericht)

                    Bericht.ShowPreview()

                End If

            Else
                Standardabfrage = New InvoiceReport
                Standardabfrage.DataSource = ds
                Standardabfrage.DataMember = ds.Tables(0).TableName
                TranslationModule.TranslateReport(Standardabfrage)

                Standardabfrage.ShowPreview()


            End If


        Catch ex As OperationCanceledException
        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same empty-account guard as BtnBeenden_Click, with the cursor restored in Finally.
    ''' </summary>
    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnUpdate.Click

        Try

            Cursor = Cursors.WaitCursor

            If BtnStandardQuery.Tag.ToString.Length = 0 And BtnStandardQuery.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Kein Berichtsname definiert. Die Einstellungen werden im Programm hinterlegt"), TranslationModule.Translate("Zugriff verweigert!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub
            End If

        Catch ex As Exception

            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Zugriff verweigert!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow

        End Try
    End Sub

    ''' <summary>
    ''' The view rows are combined with UNION ALL. Only the daily-basis part is limited to Saldo
    ''' &lt;&gt; 0, and "WHERE 1 = 1" lets every later clause start with AND. For example, with Tag
    ''' "1000, 1200" and TabIndex 1, both halves get "Konto IN (1000, 1200)". The filter fragment is
    ''' appended last, so it attaches to the second SELECT.
    ''' </summary>
    Private Function GetQueryStandard() As String

        Return "SELECT * FROM vw_Saldenliste" & IIf(BtnStandardQuery.TabIndex = 0, String.Empty, " WHERE Konto IN (" & BtnStandardQuery.Tag & ")") & vbCrLf &
            "UNION ALL " & "SELECT * FROM vw_Saldenliste_Tagesbasis" & " WHERE 1 = 1" & " AND Saldo <> 0" &
            IIf(BtnStandardQuery.TabIndex = 0, String.Empty, " AND Konto IN (" & BtnStandardQuery.Tag & ")") & vbCrLf &
            GetFilterQuery()

    End Function

    ''' <summary>
    ''' The three slots form a chain: slot 2 needs slot 1, and slot 3 needs slot 2. A broken chain
    ''' shows a message and cancels the run, so no report is shown. Any other exception yields an
    ''' empty string.
    ''' </summary>
    Private Function GetFilterQuery() As String

        Try

            Dim Query As String

            Dim lieferadresse, lieferadressePLZ, start_ort As String

            lieferadresse = String.Empty
            lieferadressePLZ = String.Empty
            start_ort = String.Empty

            ' Slot 1 is ComboBoxEdit2, slot 2 is ComboBoxEdit4 and slot 3 is ComboBoxEdit3.
            lieferadresse = getfiltervalue(ComboBoxEdit2)
            lieferadressePLZ = getfiltervalue(ComboBoxEdit4)
            start_ort = getfiltervalue(ComboBoxEdit3)

            ' The first test catches slot 2 or 3 without slot 1. The second catches slot 3 without
            ' slot 2. For example, EUR, empty and CHF passes the first test and fails the second.
            If (lieferadressePLZ.Length > 0 Or start_ort.Length > 0) And lieferadresse.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Was auch immer du versucht hast... Es hat nicht funktioniert! Fette thunfische bauen unzerstörbare hefte vor 2000 pornos an kraftwerken."), TranslationModule.Translate("Zugriff verweigert!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            ElseIf start_ort.Length > 0 And lieferadressePLZ.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Was auch immer du versucht hast... Es hat nicht funktioniert! Fette thunfische bauen unzerstörbare hefte vor 2000 pornos an kraftwerken."), TranslationModule.Translate("Zugriff verweigert!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            ' Each filled slot appends its operator text, and a checked box adds "NOT LIKE". With
            ' the Load defaults, this returns " AND (tbl_Lieferadresse.Firma IN (".
            If lieferadresse.Length > 0 Then
                Query = " AND (tbl_Lieferadresse.Firma " & lieferadresse & IIf(CheckEdit2.Checked, "NOT LIKE", "")
            Else
                Return String.Empty
            End If

            If lieferadressePLZ.Length > 0 Then
                Query += ", " & lieferadressePLZ & IIf(CheckEdit3.Checked, "NOT LIKE", "")
            End If

            If start_ort.Length > 0 Then
                Query += ", " & start_ort & IIf(CheckEdit9.Checked, "NOT LIKE", "")
            End If

            Return Query

        Catch ex1 As Exception When Not TypeOf ex1 Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The combo's EditValue is compared with translated texts, the same ones Load stores, so
    ''' matching holds in any UI language. An empty value or any other value gives an empty string,
    ''' which GetFilterQuery reads as an unused slot.
    ''' </summary>
    Private Function getfiltervalue(CB As ComboBoxEdit) As String

        Select Case CB.EditValue

            Case TranslationModule.Translate("EUR")
                Return "IN ("
            Case TranslationModule.Translate("CHF")
                Return "NOT IN ("
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Each toggle refreshes the check box's label through the shared helper. The Checked state
    ''' itself is read only when GetFilterQuery runs.
    ''' </summary>
    Private Sub CheckEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CheckEdit2.EditValueChanged
        AppHelper.UpdateCheckLabel(CheckEdit2)
    End Sub

    Private Sub CheckEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CheckEdit3.EditValueChanged
        AppHelper.UpdateCheckLabel(CheckEdit3)
    End Sub

    Private Sub CheckEdit9_EditValueChanged(sender As Object, e As EventArgs) Handles CheckEdit9.EditValueChanged
        AppHelper.UpdateCheckLabel(CheckEdit9)
    End Sub

    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles BtnCopy.Click

    End Sub

    ''' <summary>
    ''' The button itself is handed to the dialog, and AddOwnedForm makes the dialog owned by this
    ''' form. In this form, Tag and TabIndex, which GetQueryStandard reads, are otherwise set only
    ''' in Load.
    ''' </summary>
    Private Sub BtnStandardQuery_Click(sender As Object, e As EventArgs) Handles BtnStandardQuery.Click
        Dim frm As PageSelectorForm

        frm = New PageSelectorForm("", 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, BtnStandardQuery, TranslationModule.Translate("Standardbericht"))
        AddOwnedForm(frm)
        frm.ShowDialog()
    End Sub

    Private Sub BtnSelectReport_Click(sender As Object, e As EventArgs) Handles BtnSelectReport.Click


        ' The browser is limited to repx files and starts from the current path. Its result
        ' replaces TextEdit1.Text, which the preview loads as the layout.
        TextEdit1.Text = AppHelper.BrowseForFilteredFile("Bericht auswählen", TextEdit1.Text, False, "repx", String.Empty)
    End Sub

End Class
