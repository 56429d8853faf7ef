' Shows one record's related counts as a panel of ten buttons. The constructor stores the record
' number, and the Load handler uses it to read a single row from the elave table into ten integer
' fields. Load then enables, disables or re-images buttons from those values. Each click handler
' reads one of those fields: a positive value is passed to FormLauncher to open a grid form, and
' zero shows a translated timed alert instead. The fields are only filled in Load, so the click
' handlers rely on Load having run first.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public Class RecordCountsForm

    ''' <summary>
    ''' Only stores the record number; nothing is read until the Load event builds its query from
    ''' it.
    ''' </summary>
    Sub New(ByVal recordNo As Integer)
        InitializeComponent()
        qno = recordNo
    End Sub

    ''' <summary>
    ''' Record number from the constructor, used in the Load query and by the Fifth button's
    ''' fallback.
    ''' </summary>
    Dim qno As Integer
    Dim dcmd As String
    ''' <summary>
    ''' These ten counts stay 0 unless Load reads a row; a 0 disables buttons in Load and makes the
    ''' matching click handler alert instead of opening a form.
    ''' </summary>
    Dim agen_edilen_xerc As Integer
    Dim odenen_ As Integer
    Dim ssds_ As Integer
    Dim sekil_ As Integer
    Dim sekil_sened_ As Integer
    Dim mukafat_ As Integer
    Dim mukafat_sened_ As Integer
    Dim gelen_vesait_ As Integer
    Dim gelen_vesait_sened_ As Integer
    Dim servis_ As Integer
    Dim dr As SqlDataReader

    Private Sub RecordCountsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Try
                dcmd = "select * from elave where ano=" & qno.ToString
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, dcmd, True)
                ' With no matching row the fields keep their default 0, the same outcome as a
                ' failed read.
                If dr.HasRows Then
                    dr.Read()
                    ' CInt throws on a DBNull column, which jumps to the Catch, so a single null
                    ' column zeroes all ten counts, including ones already assigned above it.
                    agen_edilen_xerc = CInt(dr("aexo"))
                    odenen_ = CInt(dr("ovo"))
                    ssds_ = CInt(dr("ainf"))
                    sekil_ = CInt(dr("asvo"))
                    sekil_sened_ = CInt(dr("asvu"))
                    mukafat_ = CInt(dr("gvo"))
                    mukafat_sened_ = CInt(dr("gvu"))
                    gelen_vesait_ = CInt(dr("muo"))
                    gelen_vesait_sened_ = CInt(dr("muu"))
                    servis_ = CInt(dr("ato"))
                End If
            Catch
                agen_edilen_xerc = 0
                odenen_ = 0
                ssds_ = 0
                sekil_ = 0
                sekil_sened_ = 0
                mukafat_ = 0
                mukafat_sened_ = 0
                gelen_vesait_ = 0
                gelen_vesait_sened_ = 0
                servis_ = 0
            Finally
                ' Runs whether the read succeeded or failed; the Nothing check covers a query call
                ' that threw before a reader was assigned.
                If dr IsNot Nothing Then dr.Close()
            End Try

            ' Each block disables the buttons tied to a zero count, and ThirdCountButton is
            ' disabled by either this block or the ssds_ block. Example: agen_edilen_xerc = 5 and
            ' odenen_ = 0 leaves SecondCountButton enabled with the GetBitmap303 image, and
            ' clicking it then shows the o_m alert.
            If agen_edilen_xerc = 0 Then
                ThirdCountButton.Enabled = False
                SecondCountButton.Enabled = False
            End If

            If agen_edilen_xerc > 0 And odenen_ = 0 Then
                SecondCountButton.Image = ImageResources.GetBitmap303()
            End If

            If ssds_ = 0 Then
                ThirdCountButton.Enabled = False
                FifthCountButton.Enabled = False
            End If

            ' FifthCountButton stays enabled when ssds_ > 0 even if sekil_sened_ is 0; its click
            ' then falls back to the entity detail for qno.
            If ssds_ > 0 And sekil_sened_ = 0 Then
                FifthCountButton.Image = ImageResources.GetBitmap303()
            End If

            If sekil_ = 0 Then
                FourthCountButton.Enabled = False
                SixthCountButton.Enabled = False
            End If

            If sekil_ > 0 And sekil_sened_ > 0 And mukafat_ = 0 Then
                SixthCountButton.Image = ImageResources.GetBitmap303()
            End If

            ' Runs after the block above, so whenever mukafat_ is 0 SixthCountButton ends up with
            ' this image and disabled, whatever sekil_ and sekil_sened_ hold.
            If mukafat_ = 0 Then
                SixthCountButton.Image = ImageResources.GetBitmap303()
                SixthCountButton.Enabled = False
            End If

            If mukafat_sened_ = 0 Then
                SeventhCountButton.Enabled = False
                NinthCountButton.Enabled = False
            End If

            If mukafat_sened_ > 0 And gelen_vesait_sened_ = 0 Then
                NinthCountButton.Image = ImageResources.GetBitmap303()
            End If

            If gelen_vesait_ = 0 Then
                EighthCountButton.Enabled = False
                TenthCountButton.Enabled = False
            End If

            If gelen_vesait_ > 0 And gelen_vesait_sened_ > 0 And servis_ = 0 Then
                TenthCountButton.Image = ImageResources.GetBitmap303()
            End If

            ' As with SixthCountButton, servis_ = 0 always leaves TenthCountButton re-imaged and
            ' disabled, whatever the block above decided.
            If servis_ = 0 Then
                TenthCountButton.Image = ImageResources.GetBitmap303()
                TenthCountButton.Enabled = False
            End If
        Catch ex As Exception
            ' Errors outside the inner read, such as while setting buttons, are shown as a timed
            ' alert carrying the exception message.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Load never disables FirstCountButton, so its alert branch is reachable whenever
    ''' agen_edilen_xerc is 0.
    ''' </summary>
    Private Sub FirstCountButton_Click(sender As Object, e As EventArgs) Handles FirstCountButton.Click
        If agen_edilen_xerc > 0 Then
            FormLauncher.OpenGridDetail(Me, agen_edilen_xerc, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("aexo"), 10000)
        End If
    End Sub

    Private Sub ThirdCountButton_Click(sender As Object, e As EventArgs) Handles ThirdCountButton.Click
        If ssds_ > 0 Then
            FormLauncher.OpenGridDetail(Me, ssds_, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("aex_"), 10000)
        End If
    End Sub

    ''' <summary>
    ''' Load enables this button from agen_edilen_xerc but the click is gated on odenen_, so it
    ''' alerts when only the first count is positive.
    ''' </summary>
    Private Sub SecondCountButton_Click(sender As Object, e As EventArgs) Handles SecondCountButton.Click
        If odenen_ > 0 Then
            FormLauncher.ShowGridExportDialog(Me, odenen_, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("o_m"), 10000)
        End If
    End Sub

    Private Sub FourthCountButton_Click(sender As Object, e As EventArgs) Handles FourthCountButton.Click
        If sekil_ > 0 Then
            FormLauncher.OpenGridDetail(Me, sekil_, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("o_m"), 10000)
        End If
    End Sub


    Private Sub SixthCountButton_Click(sender As Object, e As EventArgs) Handles SixthCountButton.Click
        If mukafat_ > 0 Then
            FormLauncher.ShowGridExportDialog(Me, mukafat_, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("o_m"), 10000)
        End If
    End Sub

    ''' <summary>
    ''' Load tests for = 0 and the handlers test for &gt; 0, so a negative count leaves a button
    ''' enabled that then takes the alert branch.
    ''' </summary>
    Private Sub EighthCountButton_Click(sender As Object, e As EventArgs) Handles EighthCountButton.Click
        If gelen_vesait_ > 0 Then
            FormLauncher.OpenGridDetail(Me, gelen_vesait_, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("a_d_s"), 10000)
        End If
    End Sub


    Private Sub TenthCountButton_Click(sender As Object, e As EventArgs) Handles TenthCountButton.Click
        If servis_ > 0 Then
            FormLauncher.ShowGridExportDialog(Me, servis_, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("s_va_mu_c"), 10000)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, a zero count here opens the entity detail for qno instead of an
    ''' alert.
    ''' </summary>
    Private Sub FifthCountButton_Click(sender As Object, e As EventArgs) Handles FifthCountButton.Click
        If sekil_sened_ > 0 Then
            FormLauncher.ShowGridExportDialog(Me, sekil_sened_, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Else
            FormLauncher.OpenEntityDetail(Me, qno)
        End If
    End Sub

    Private Sub SeventhCountButton_Click(sender As Object, e As EventArgs) Handles SeventhCountButton.Click
        If mukafat_sened_ > 0 Then
            FormLauncher.OpenGridDetail(Me, mukafat_sened_, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("a_d_s"), 10000)
        End If
    End Sub

    ''' <summary>
    ''' Load enables this button from mukafat_sened_, so with a zero gelen_vesait_sened_ the click
    ''' shows the gva alert.
    ''' </summary>
    Private Sub NinthCountButton_Click(sender As Object, e As EventArgs) Handles NinthCountButton.Click
        If gelen_vesait_sened_ > 0 Then
            FormLauncher.ShowGridExportDialog(Me, gelen_vesait_sened_, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("gva"), 10000)
        End If
    End Sub

End Class
