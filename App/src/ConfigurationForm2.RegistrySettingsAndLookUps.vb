' Writes the form's editor values into DataAccess.RegistryStore and reads them back, using key
' names obtained from CallerVerifier.GetString2. SaveSettingsToRegistry stores check boxes as
' DWord values, and lookups and spin texts as strings. Each of the four grids is joined into one
' string. LoadSettingsFromRegistry reads the keys back into the controls. It then splits the grid
' strings on semicolons into single-column tables through BindValuesToGrid and
' BindFreeTextColumns, after which SetupValueLookUps and SetupFreeTextLookUp attach lookup editors
' to those columns once per grid. The remaining handlers open a record form seeded from
' FirstLookUp, shape the search popup when a FirstGridView cell editor appears, and confirm
' deletion of FirstGridView rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.Data.SqlClient
Imports AlnoLin
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Design
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Win32

Partial Public NotInheritable Class ConfigurationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes every setting in one pass inside a single outer Try, with no rollback: an exception
    ''' at any write aborts all later writes, while the values already written stay stored, and the
    ''' message is shown through GridHelper.ShowTimedAlert. Lookup values go through
    ''' AppHelper.GetLookUpValueOrNull with False before being stored as strings.
    ''' </summary>
    Private Sub SaveSettingsToRegistry()
        Try
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144284183), AppHelper.GetLookUpValueOrNull(FirstLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143431130), AppHelper.GetLookUpValueOrNull(TwelfthLookUp, False), RegistryValueKind.String)

            ' Check boxes are stored from their Boolean Checked value as DWord;
            ' LoadSettingsFromRegistry reads these keys with a False default, so a key that was
            ' never written leaves the box unchecked.
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143431164), FourthCheck.Checked, RegistryValueKind.DWord)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143430658), AppHelper.GetLookUpValueOrNull(EleventhLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143430692), ThirdCheck.Checked, RegistryValueKind.DWord)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143430730), AppHelper.GetLookUpValueOrNull(ThirteenthLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143430762), SecondCheck.Checked, RegistryValueKind.DWord)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143417262), AppHelper.GetLookUpValueOrNull(FourteenthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143428904), AppHelper.GetLookUpValueOrNull(SixteenthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143428955), AppHelper.GetLookUpValueOrNull(FifteenthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143408135), AppHelper.GetLookUpValueOrNull(GetModeLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143408165), AppHelper.GetLookUpValueOrNull(BE_FiscaleCodicePaese, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143417278), CHK_matcliINDIRIZZO_FATTURAZIONE.Checked, RegistryValueKind.DWord)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143971472), GetEnableCheck.Checked, RegistryValueKind.DWord)

            ' The spin editor's Text is stored, not a numeric value; on load the stored text, or 0
            ' when the key is missing, is assigned back to Text.
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1142442177), SpinEditDPFCertificaVersioneTrattamento.Text, RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143416243), AppHelper.GetLookUpValueOrNull(SixthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143428162), AppHelper.GetLookUpValueOrNull(FourthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143428194), AppHelper.GetLookUpValueOrNull(FifthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143407466), AppHelper.GetLookUpValueOrNull(BE_FiscalePartitaIva, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143407541), AppHelper.GetLookUpValueOrNull(ThirdLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144490413), AppHelper.GetLookUpValueOrNull(SeventeenthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143859281), AppHelper.GetLookUpValueOrNull(TenthLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143806266), AppHelper.GetLookUpValueOrNull(NinthLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143862129), AppHelper.GetLookUpValueOrNull(EighthLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143807665), AppHelper.GetLookUpValueOrNull(SeventhLookUp, False), RegistryValueKind.String)

            ' Stored as text here, but on load this key is parsed with Convert.ToDecimal, so the
            ' text must stay parseable as a decimal in the current culture or the rest of the load
            ' is skipped.
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144285625), SPIN_FiscaleAliquotaiva.Text, RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143428227), AppHelper.GetLookUpValueOrNull(EighteenthLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143377711), AppHelper.GetLookUpValueOrNull(GetTimeoutLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143407569), AppHelper.GetLookUpValueOrNull(GetDensityLookUp, False), RegistryValueKind.String)


            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143407566), AppHelper.GetLookUpValueOrNull(GetScaleLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143407611), AppHelper.GetLookUpValueOrNull(GetOrientationLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143862175), AppHelper.GetLookUpValueOrNull(GetMarginLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143862200), AppHelper.GetLookUpValueOrNull(GetPaperLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143862185), AppHelper.GetLookUpValueOrNull(GetPrinterLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143807710), AppHelper.GetLookUpValueOrNull(GetColorLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143807742), AppHelper.GetLookUpValueOrNull(be_fiscalesapurlgetinviofatturaazienda, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143807262), AppHelper.GetLookUpValueOrNull(GetCopiesLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143860388), AppHelper.GetLookUpValueOrNull(GetRegionLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143858964), AppHelper.GetLookUpValueOrNull(GetLanguageLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143806300), AppHelper.GetLookUpValueOrNull(GetCurrencyLookUp, False), RegistryValueKind.String)

            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143385703), AppHelper.GetLookUpValueOrNull(GetThemeLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143385748), AppHelper.GetLookUpValueOrNull(GetFormatLookUp, False), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143377671), GetShowCheck.Checked, RegistryValueKind.DWord)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1142442210), GetConfirmCheck.Checked, RegistryValueKind.DWord)

            ' Reused for the joined strings of SecondGridView, ThirdGridView and FourthGridView.
            Dim valori As String
            ' This inner Try covers only FirstGridView, so a failure there is reported and the
            ' remaining grids are still saved.
            Try

                ' CloseEditor pushes a value still being typed in a cell into the row, and
                ' UpdateCurrentRow then commits that row. Only when UpdateCurrentRow returns True
                ' is the grid joined and written; otherwise the string stored earlier for this
                ' grid stays as it was.
                FirstGridView.CloseEditor()
                If FirstGridView.UpdateCurrentRow Then
                    ' Joins the column whose field name is the one BindFreeTextColumns gives its
                    ' table, so the stored string can be rebuilt into the same column on load.
                    Dim valoriTesto As String = GridHelper.JoinAllRowValues(FirstGridView, CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144028248))
                    DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143415661), valoriTesto, RegistryValueKind.String)
                End If

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

            ' These three grids use the field name that BindValuesToGrid and SetupValueLookUps
            ' use. They run under the outer Try only, so a failure in one skips the grids after
            ' it.
            SecondGridView.CloseEditor()
            If SecondGridView.UpdateCurrentRow Then
                valori = GridHelper.JoinAllRowValues(SecondGridView, CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1144028248))
                DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143416517), valori, RegistryValueKind.String)
            End If

            ThirdGridView.CloseEditor()
            If ThirdGridView.UpdateCurrentRow Then
                valori = GridHelper.JoinAllRowValues(ThirdGridView, CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1144028248))
                DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143428137), valori, RegistryValueKind.String)
            End If

            FourthGridView.CloseEditor()
            If FourthGridView.UpdateCurrentRow Then
                valori = GridHelper.JoinAllRowValues(FourthGridView, CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1144028248))
                DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1143408099), valori, RegistryValueKind.String)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the controls in a fixed order inside one Try. The first exception skips everything
    ''' after it, and the skipped controls keep their current values. An example is a stored VAT
    ''' text that Convert.ToDecimal cannot parse.
    ''' </summary>
    Private Sub LoadSettingsFromRegistry()
        Try


            ' FirstLookUp, GetThemeLookUp and GetFormatLookUp are assigned directly, and only when
            ' the stored string is non-empty; the other lookups go through
            ' GridHelper.RestoreLookUpValue with their key.
            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144284183), String.Empty) <> String.Empty Then
                FirstLookUp.EditValue = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144284183))
            End If


            GridHelper.RestoreLookUpValue(TwelfthLookUp, CallerVerifier.GetString2(-1143431130))
            ' GetValue with a False default means an absent key leaves the check box unchecked
            ' instead of failing.
            FourthCheck.Checked = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143431164), False)

            GridHelper.RestoreLookUpValue(EleventhLookUp, CallerVerifier.GetString2(-1143430658))
            ThirdCheck.Checked = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143430692), False)

            GridHelper.RestoreLookUpValue(ThirteenthLookUp, CallerVerifier.GetString2(-1143430730))
            SecondCheck.Checked = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143430762), False)

            GridHelper.RestoreLookUpValue(FourteenthLookUp, CallerVerifier.GetString2(-1143417262))
            GridHelper.RestoreLookUpValue(SixteenthLookUp, CallerVerifier.GetString2(-1143428904))
            GridHelper.RestoreLookUpValue(FifteenthLookUp, CallerVerifier.GetString2(-1143428955))
            GridHelper.RestoreLookUpValue(GetModeLookUp, CallerVerifier.GetString2(-1143408135))
            GridHelper.RestoreLookUpValue(BE_FiscaleCodicePaese, CallerVerifier.GetString2(-1143408165))

            CHK_matcliINDIRIZZO_FATTURAZIONE.Checked = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143417278), False)

            GetEnableCheck.Checked = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143971472), False)

            ' With the 0 default, a missing key shows as the text "0" in the spin editor.
            SpinEditDPFCertificaVersioneTrattamento.Text = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1142442177), 0)

            GridHelper.RestoreLookUpValue(SixthLookUp, CallerVerifier.GetString2(-1143416243))
            GridHelper.RestoreLookUpValue(FourthLookUp, CallerVerifier.GetString2(-1143428162))
            GridHelper.RestoreLookUpValue(FifthLookUp, CallerVerifier.GetString2(-1143428194))
            GridHelper.RestoreLookUpValue(BE_FiscalePartitaIva, CallerVerifier.GetString2(-1143407466))
            GridHelper.RestoreLookUpValue(ThirdLookUp, CallerVerifier.GetString2(-1143407541))

            GridHelper.RestoreLookUpValue(SeventeenthLookUp, CallerVerifier.GetString2(-1144490413))

            GridHelper.RestoreLookUpValue(TenthLookUp, CallerVerifier.GetString2(-1143859281))

            GridHelper.RestoreLookUpValue(NinthLookUp, CallerVerifier.GetString2(-1143806266))

            GridHelper.RestoreLookUpValue(EighthLookUp, CallerVerifier.GetString2(-1143862129))

            GridHelper.RestoreLookUpValue(SeventhLookUp, CallerVerifier.GetString2(-1143807665))

            ' The fallback string from CallerVerifier.GetString2 is used when the key is absent.
            ' Convert.ToDecimal then parses whichever string it receives using the current
            ' culture.
            SPIN_FiscaleAliquotaiva.EditValue = Convert.ToDecimal(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144285625), CallerVerifier.GetString2(-1144287702)))

            GridHelper.RestoreLookUpValue(EighteenthLookUp, CallerVerifier.GetString2(-1143428227))

            GridHelper.RestoreLookUpValue(GetTimeoutLookUp, CallerVerifier.GetString2(-1143377711))
            GridHelper.RestoreLookUpValue(GetDensityLookUp, CallerVerifier.GetString2(-1143407569))
            GridHelper.RestoreLookUpValue(GetScaleLookUp, CallerVerifier.GetString2(-1143407566))
            GridHelper.RestoreLookUpValue(GetOrientationLookUp, CallerVerifier.GetString2(-1143407611))

            GridHelper.RestoreLookUpValue(GetMarginLookUp, CallerVerifier.GetString2(-1143862175))
            GridHelper.RestoreLookUpValue(GetPaperLookUp, CallerVerifier.GetString2(-1143862200))
            GridHelper.RestoreLookUpValue(GetPrinterLookUp, CallerVerifier.GetString2(-1143862185))
            GridHelper.RestoreLookUpValue(GetColorLookUp, CallerVerifier.GetString2(-1143807710))
            GridHelper.RestoreLookUpValue(be_fiscalesapurlgetinviofatturaazienda, CallerVerifier.GetString2(-1143807742))
            GridHelper.RestoreLookUpValue(GetCopiesLookUp, CallerVerifier.GetString2(-1143807262))
            GridHelper.RestoreLookUpValue(GetRegionLookUp, CallerVerifier.GetString2(-1143860388))
            GridHelper.RestoreLookUpValue(GetLanguageLookUp, CallerVerifier.GetString2(-1143858964))
            GridHelper.RestoreLookUpValue(GetCurrencyLookUp, CallerVerifier.GetString2(-1143806300))


            ' The three value grids are bound before SetupValueLookUps runs. That method fetches
            ' each grid's column by the same field name that BindValuesToGrid gives the bound
            ' table, so the editors attach to the columns created here.
            BindValuesToGrid(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143416517), String.Empty), SecondGridView)

            BindValuesToGrid(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143428137), String.Empty), ThirdGridView)

            BindValuesToGrid(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143408099), String.Empty), FourthGridView)

            ' Safe to reach on every load, because each grid's repository item is set up only
            ' while it is not yet in that grid's RepositoryItems.
            SetupValueLookUps()

            ' FirstGrid is bound last; BindFreeTextColumns attaches its own search editor after
            ' binding.
            BindFreeTextColumns(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143415661), String.Empty))


            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143385703), String.Empty) <> String.Empty Then
                GetThemeLookUp.EditValue = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143385703))
            End If

            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143385748), String.Empty) <> String.Empty Then
                GetFormatLookUp.EditValue = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143385748))
            End If


            GetShowCheck.Checked = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143377671), False)

            GetConfirmCheck.Checked = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143377719), False)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Turns a stored string into grid rows by splitting on semicolons. For example, "3;7" gives
    ''' two rows, and an empty string gives a one-element list holding an empty string. The list
    ''' goes to DataAccess.CreateSingleIntColumnTable under the shared field name. The table is set
    ''' on the view's GridControl, so the same method can serve any of the value grids. The empty
    ''' Catch silently leaves the grid unchanged when valori is Nothing or the column is missing.
    ''' </summary>
    Public Sub BindValuesToGrid(ByVal valori As String, ByVal view As GridView)
        Try

            Dim list As New List(Of String)
            list = valori.Split(";"c).ToList
            Dim Tablex As DataTable = DataAccess.CreateSingleIntColumnTable(list, CallerVerifier.GetString2(-1144099841))

            view.GridControl.DataSource = Tablex
            ' The column is looked up by the field name given to the table, so it exists only
            ' after the DataSource assignment above.
            view.Columns(CallerVerifier.GetString2(-1144099841)).Width = 200
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gives SecondGrid, ThirdGrid and FourthGrid the same lookup editor configuration, each with
    ''' its own repository item. The Tag holds the source text built from CallerVerifier.GetString2
    ''' fragments and DataAccess.FormatLabelText. That text is passed to
    ''' GridHelper.BindRepositoryLookUpFromFile together with the field names, an empty string,
    ''' False and 14. Any exception is swallowed, leaving the grids without those editors.
    ''' </summary>
    Private Sub SetupValueLookUps()
        Try


            ' The Contains guard makes later calls skip a grid whose repository item is already
            ' registered, so repeated loads neither rebind nor add duplicates.
            If Not SecondGrid.RepositoryItems.Contains(_listLookUpItem) Then

                _listLookUpItem.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
                GridHelper.BindRepositoryLookUpFromFile(_listLookUpItem, CStr(_listLookUpItem.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 14)

                SecondGrid.RepositoryItems.Add(_listLookUpItem)

                ' Setting ColumnEdit makes every cell of the value column edit through this lookup
                ' instead of a plain text editor.
                Me.SecondGridView.Columns(CallerVerifier.GetString2(-1144099841)).ColumnEdit = _listLookUpItem
            End If

            ' Same source text and arguments as SecondGrid, with a separate repository item
            ' registered in ThirdGrid's own RepositoryItems.
            If Not ThirdGrid.RepositoryItems.Contains(_lookUpRepository2) Then

                _lookUpRepository2.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
                GridHelper.BindRepositoryLookUpFromFile(_lookUpRepository2, CStr(_lookUpRepository2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 14)

                ThirdGrid.RepositoryItems.Add(_lookUpRepository2)

                Me.ThirdGridView.Columns(CallerVerifier.GetString2(-1144099841)).ColumnEdit = _lookUpRepository2
            End If


            ' Same configuration again, for FourthGrid.
            If Not FourthGrid.RepositoryItems.Contains(_lookUpRepository3) Then

                _lookUpRepository3.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
                GridHelper.BindRepositoryLookUpFromFile(_lookUpRepository3, CStr(_lookUpRepository3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 14)

                FourthGrid.RepositoryItems.Add(_lookUpRepository3)

                Me.FourthGridView.Columns(CallerVerifier.GetString2(-1144099841)).ColumnEdit = _lookUpRepository3
            End If
        Catch

        End Try

    End Sub


    ''' <summary>
    ''' Works like BindValuesToGrid, but always targets FirstGrid and uses the free-text field name.
    ''' It reports failures through ShowTimedAlert instead of ignoring them. SetupFreeTextLookUp is
    ''' called only after the DataSource and column width are set, so the column it edits already
    ''' exists.
    ''' </summary>
    Public Sub BindFreeTextColumns(ByVal valori As String)
        Try
            Dim list As New List(Of String)
            list = valori.Split(";"c).ToList
            Dim Tablex As DataTable = DataAccess.CreateSingleIntColumnTable(list, CallerVerifier.GetString2(-1144223305))

            FirstGrid.DataSource = Tablex
            FirstGridView.Columns(CallerVerifier.GetString2(-1144223305)).Width = 200
            SetupFreeTextLookUp()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Click handler. When FormLauncher.ActivateOwnedForm returns True, nothing more is done.
    ''' Otherwise a new RecordGridForm62 is opened, seeded with FirstLookUp's current value.
    ''' </summary>
    Private Sub OnOpenRecordClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144822349)) Then


            Else

                Dim valore As String
                ' A DBNull lookup value becomes "-1". An EditValue of Nothing is not DBNull, so it
                ' takes the Else branch.
                If FirstLookUp.EditValue Is DBNull.Value Then
                    valore = "-1"
                Else
                    valore = FirstLookUp.EditValue
                End If


                ' FirstLookUp itself is handed to the new form along with the value.
                Dim chk As New RecordGridForm62(CallerVerifier.GetString2(-1144124964), String.Empty, valore, True, True, True, FirstLookUp, Nothing)

                ' As an owned form it stays in front of this form and is minimized and closed with
                ' it. Show makes it non-modal, so this form stays usable.
                Me.AddOwnedForm(chk)
                chk.Show()


            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Attaches a search lookup to FirstGrid's free-text column. Because of the Contains guard, the
    ''' query text in Tag is built only on the first call, so the values of DataAccess.IsLocalMode
    ''' and MainMenuHelper.DatabaseProvider at that moment stay in effect afterwards. IIf evaluates
    ''' both of its branch arguments before choosing one.
    ''' </summary>
    Private Sub SetupFreeTextLookUp()
        Try
            If Not FirstGrid.RepositoryItems.Contains(_gridSearchItem) Then

                _gridSearchItem.Tag = CallerVerifier.GetString2(-1142273033) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1143014582), CallerVerifier.GetString2(-1143014145)) & CallerVerifier.GetString2(-1142273260) & CallerVerifier.GetString2(-1142272771) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1143014397) & CallerVerifier.GetString2(-1142272856) & CallerVerifier.GetString2(-1142272560) & CallerVerifier.GetString2(-1142272712) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144745948), False) & CallerVerifier.GetString2(-1144245995)
                ' The query text stored in Tag is what GridHelper.BindSearchLookUpFromQuery
                ' receives, along with the popup view that shows its results.
                GridHelper.BindSearchLookUpFromQuery(_gridSearchItem, _gridSearchItem.View, CStr(_gridSearchItem.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)

                FirstGrid.RepositoryItems.Add(_gridSearchItem)
                Me.FirstGridView.Columns(CallerVerifier.GetString2(-1144223305)).ColumnEdit = _gridSearchItem

                ' The auto-filter row lets the user filter the popup rows by typing above each
                ' column.
                _gridSearchItem.View.OptionsView.ShowAutoFilterRow = True
            End If

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Runs each time FirstGridView opens a cell editor. It acts only when the focused column is
    ''' the free-text column and the editor is a SearchLookUpEdit, so other columns keep their
    ''' default editors.
    ''' </summary>
    Private Sub ConfigureSearchEditorOnShown(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstGridView.ShownEditor
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender

            If View.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144223305) AndAlso TypeOf View.ActiveEditor Is SearchLookUpEdit Then
                Dim searchEditor As SearchLookUpEdit = CType(View.ActiveEditor, SearchLookUpEdit)

                ' Popola le colonne del SearchLookUpEdit secondo le colonne della sua GV
                searchEditor.Properties.PopulateViewColumns()
                ' PopulateViewColumns builds the popup columns from its data, and the first of
                ' them is then hidden. If no columns were created, Columns(0) throws and the empty
                ' Catch ends the setup quietly.
                searchEditor.Properties.View.Columns(0).Visible = False
                searchEditor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup ' Al caricamento del controllo resizza la popup
                searchEditor.Properties.View.BestFitColumns() ' Ottimizza le dimensioni delle colonne del sottostante GridView
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Acts only on the Delete key. The dialog offers Yes, No and Cancel with No as the default,
    ''' and any answer other than Yes returns without deleting. Only Yes removes the selected
    ''' FirstGridView rows through GridHelper.DeleteSelectedRows2.
    ''' </summary>
    Private Sub ConfirmAndDeleteFreeTextOnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            If Not DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Return
            End If
            GridHelper.DeleteSelectedRows2(FirstGridView)
        End If

    End Sub


End Class
