''' <summary>
''' Holds one shared reference per screen type, each reached through a Get/Set pair named after the type.
''' All state is Shared, so every caller in the process sees the same value, and each value lives
''' until the application domain unloads. The class keeps no rules of its own about those values: it
''' never creates, shows, closes or disposes anything, and never checks what it is given. Whether a
''' stored window is still open is the caller's question to answer.
''' </summary>
Public NotInheritable Class ServiceRegistry
    ''' <summary>
    ''' Every field starts as Nothing and stays Nothing until its Set method is called, so any Get
    ''' can return Nothing, both before first use and after a caller clears the slot. An object
    ''' stored here stays reachable, and so is not garbage collected, until its slot is overwritten
    ''' or set to Nothing.
    ''' </summary>
    Private Shared _dataGridForm17 As DataGridForm17
    ''' <summary>
    ''' Every slot is its own field, so a Set on one never touches another: after SetAboutForm(a)
    ''' and then SetInfoDialog(b), GetAboutForm still returns a. The declared type of each field
    ''' fixes what its Set accepts. An instance of an unrelated type is a compile error, while an
    ''' instance of a class derived from the slot type is accepted and comes back typed as that
    ''' base.
    ''' </summary>
    Private Shared _aboutForm As AboutForm
    Private Shared _infoDialog As InfoDialog
    Private Shared _entryEditorForm2 As EntryEditorForm2
    Private Shared _dataEntryForm2 As DataEntryForm2
    Private Shared _dataEntryForm5 As DataEntryForm5
    Private Shared _recordGridForm33 As RecordGridForm33
    Private Shared _recordEditForm5 As RecordEditForm5
    Private Shared _recordEditForm2 As RecordEditForm2
    Private Shared _batchProcessForm2 As BatchProcessForm2
    Private Shared _recordEditorForm25 As RecordEditorForm25
    Private Shared _mainGridForm As MainGridForm
    Private Shared _recordGridForm41 As RecordGridForm41
    Private Shared _recordGridForm25 As RecordGridForm25
    Private Shared _recordsForm6 As RecordsForm6
    Private Shared _recordGridForm52 As RecordGridForm52
    Private Shared _gridListForm As GridListForm
    Private Shared _recordGridForm9 As RecordGridForm9
    Private Shared _gridViewForm As GridViewForm
    Private Shared _recordForm As RecordForm
    Private Shared _dataGridForm25 As DataGridForm25
    Private Shared _allocationForm3 As AllocationForm3
    Private Shared _pricingForm As PricingForm
    Private Shared _entryEditForm6 As EntryEditForm6
    Private Shared _gridBrowserForm2 As GridBrowserForm2
    Private Shared _costBreakdownForm As CostBreakdownForm
    Private Shared _fileListForm As FileListForm
    Private Shared _pageListForm As PageListForm
    Private Shared _recordListForm7 As RecordListForm7
    Private Shared _dataViewerForm As DataViewerForm
    Private Shared _gridDataForm3 As GridDataForm3
    Private Shared _recordListForm3 As RecordListForm3
    Private Shared _mainForm2 As MainForm2
    Private Shared _itemSelectionForm2 As ItemSelectionForm2
    Private Shared _recordGridForm60 As RecordGridForm60
    Private Shared _rowEditorForm2 As RowEditorForm2
    Private Shared _recordGridForm7 As RecordGridForm7
    Private Shared _itemGridForm4 As ItemGridForm4
    Private Shared _itemSelectionForm As ItemSelectionForm
    ''' <summary>
    ''' Like _component76 further down, this field is read and written only through its own pair.
    ''' The slots put no demand on the stored type, so the IsDisposed test suggested for Get fits
    ''' only where the held type is a Form; for any other type the caller must know how that type
    ''' reports that it is finished.
    ''' </summary>
    Private Shared _component40 As Component40
    Private Shared _recordsForm2 As RecordsForm2
    Private Shared _recordGridForm32 As RecordGridForm32
    Private Shared _recordEditorForm18 As RecordEditorForm18
    Private Shared _callerIdForm As CallerIdForm
    Private Shared _itemEditForm As ItemEditForm
    Private Shared _pageEditorForm As PageEditorForm
    Private Shared _recordDetailForm2 As RecordDetailForm2
    Private Shared _recordGridForm55 As RecordGridForm55
    Private Shared _recordEditForm10 As RecordEditForm10
    Private Shared _dataBrowserForm2 As DataBrowserForm2
    Private Shared _gridEditorForm18 As GridEditorForm18
    Private Shared _dataImportForm As DataImportForm
    Private Shared _printSelectionForm As PrintSelectionForm
    Private Shared _attributeGroupForm As AttributeGroupForm
    Private Shared _recordGridForm28 As RecordGridForm28
    Private Shared _dataGridForm30 As DataGridForm30
    Private Shared _lookupGridForm As LookupGridForm
    Private Shared _recordsForm10 As RecordsForm10
    Private Shared _recordListForm19 As RecordListForm19
    Private Shared _manufacturerGridForm As ManufacturerGridForm
    Private Shared _gridEditorForm15 As GridEditorForm15
    Private Shared _gridForm4 As GridForm4
    Private Shared _weightClassForm As WeightClassForm
    Private Shared _recordGridForm40 As RecordGridForm40
    Private Shared _lengthClassForm As LengthClassForm
    Private Shared _recordEditorForm10 As RecordEditorForm10
    Private Shared _mainForm4 As MainForm4
    Private Shared _gridForm2 As GridForm2
    Private Shared _customerForm As CustomerForm
    Private Shared _ordersForm As OrdersForm
    Private Shared _selectionForm4 As SelectionForm4
    Private Shared _recordGridForm54 As RecordGridForm54
    Private Shared _recordGridForm11 As RecordGridForm11
    Private Shared _documentEditorForm As DocumentEditorForm
    Private Shared _dataSearchForm As DataSearchForm
    Private Shared _component76 As Component76
    Private Shared _recordEditorForm15 As RecordEditorForm15
    Private Shared _mainForm5 As MainForm5
    Private Shared _mainForm11 As MainForm11
    Private Shared _recordEditorForm24 As RecordEditorForm24
    Private Shared _recordForm3 As RecordForm3
    Private Shared _dataBrowserForm As DataBrowserForm
    Private Shared _dataGridForm24 As DataGridForm24
    Private Shared _recordGridForm61 As RecordGridForm61
    Private Shared _recordGridForm51 As RecordGridForm51
    Private Shared _recordsForm9 As RecordsForm9
    Private Shared _dataGridForm12 As DataGridForm12
    Private Shared _dataEntryForm6 As DataEntryForm6
    Private Shared _numberEntryForm As NumberEntryForm
    Private Shared _entryEditorForm3 As EntryEditorForm3
    Private Shared _dataGridForm3 As DataGridForm3
    Private Shared _recordGridForm26 As RecordGridForm26
    Private Shared _recordEditForm8 As RecordEditForm8
    Private Shared _configurationEditForm As ConfigurationEditForm
    Private Shared _entryListForm As EntryListForm
    Private Shared _itemEditForm4 As ItemEditForm4
    Private Shared _dataGridForm19 As DataGridForm19
    Private Shared _recordSelectionForm As RecordSelectionForm
    Private Shared _entryEditorForm As EntryEditorForm
    Private Shared _treeRecordForm As TreeRecordForm
    Private Shared _gridBrowserForm4 As GridBrowserForm4
    Private Shared _recordEditorForm9 As RecordEditorForm9
    Private Shared _itemPickerForm4 As ItemPickerForm4
    Private Shared _selectionGridForm2 As SelectionGridForm2
    Private Shared _recordGridForm29 As RecordGridForm29
    Private Shared _dataEntryForm4 As DataEntryForm4
    Private Shared _batchFilterForm As BatchFilterForm
    Private Shared _gridDataForm5 As GridDataForm5
    Private Shared _dateRangeForm4 As DateRangeForm4
    Private Shared _filterForm As FilterForm
    Private Shared _gridDataForm7 As GridDataForm7
    ''' <summary>
    ''' _mainForm has no link to the _mainForm2, _mainForm4, _mainForm5 and _mainForm11 fields.
    ''' Setting any one leaves the others as they were, so a caller that wants whichever of them is
    ''' filled has to call each Get and test it for Nothing.
    ''' </summary>
    Private Shared _mainForm As MainForm
    Private Shared _transactionReportForm As TransactionReportForm
    Private Shared _progressForm2 As ProgressForm2
    Private Shared _gridEditorForm9 As GridEditorForm9
    ''' <summary>
    ''' No collection joins these fields, so nothing here can list the stored objects or clear them
    ''' all at once. Code that must act on every held window has to call each Get in turn. Resetting
    ''' the registry, for example between tests that share one process, means calling each Set with
    ''' Nothing.
    ''' </summary>
    Private Shared _textReplaceForm As TextReplaceForm


    ''' <summary>
    ''' Returns whatever was last stored, with no check on it. A window closed after it was stored
    ''' is still returned, so a caller that wants to reuse it should first test for Nothing and, for
    ''' a Windows Forms Form, that IsDisposed is False. There is no locking. Reading or writing one
    ''' reference is atomic in .NET, so a reader never sees half a value. A Get, a test for Nothing,
    ''' creating an instance, and then a Set are separate steps, so two callers running that
    ''' sequence at once could each create an instance. Keep that sequence on one thread.
    ''' </summary>
    Public Shared Function GetDataGridForm17() As DataGridForm17
        ' A traced case of the race described above: thread A reads Nothing, thread B reads
        ' Nothing, A creates f1 and stores it, then B creates f2 and stores it. The slot ends up
        ' holding f2, and f1 is no longer referenced here even if A has already shown it.
        Return ServiceRegistry._dataGridForm17
    End Function
    ''' <summary>
    ''' Only assigns. The previous value is neither closed nor disposed, so a caller replacing an
    ''' open window should deal with the old one first, or it stays on screen with no reference left
    ''' here. Passing Nothing clears the slot. Passing the instance already stored changes nothing.
    ''' </summary>
    Public Shared Sub SetDataGridForm17(ByVal value As DataGridForm17)
        ' The store touches only the field, so it succeeds from any thread. For a Windows Forms
        ' control the thread rule applies to its members instead. A window created on the UI
        ' thread must be used from that thread, which another thread reaches through Invoke or
        ' BeginInvoke after checking InvokeRequired.
        ServiceRegistry._dataGridForm17 = value
    End Sub


    ''' <summary>
    ''' The return type is the slot's own type, so a member used on the result is checked when the
    ''' code is built. The two pairs further down that return Object are not checked this way.
    ''' </summary>
    Public Shared Function GetAboutForm() As AboutForm
        Return ServiceRegistry._aboutForm
    End Function
    ''' <summary>
    ''' Storing an instance does not load or show it. For a Form, Load runs only on first show, so a
    ''' form that was built and stored but not yet shown comes back from Get with Visible False and
    ''' with any setup done in Load still pending.
    ''' </summary>
    Public Shared Sub SetAboutForm(ByVal value As AboutForm)
        ServiceRegistry._aboutForm = value
    End Sub


    ''' <summary>
    ''' For a Form, the way it was shown decides what Get later returns. A form shown with
    ''' ShowDialog is hidden, not disposed, when it closes, so it can be shown again. A form shown
    ''' with Show is disposed by Close, and calling Show on it again throws ObjectDisposedException.
    ''' </summary>
    Public Shared Function GetInfoDialog() As InfoDialog
        Return ServiceRegistry._infoDialog
    End Function
    ''' <summary>
    ''' Holding the instance here does not make it owned by, or modal to, any other window. Owner,
    ''' MdiParent and modality come only from the caller's own calls on the form.
    ''' </summary>
    Public Shared Sub SetInfoDialog(ByVal value As InfoDialog)
        ServiceRegistry._infoDialog = value
    End Sub


    ''' <summary>
    ''' A Nothing result cannot tell a slot that was never set from one that a caller cleared,
    ''' because no flag or count is kept beside the field.
    ''' </summary>
    Public Shared Function GetEntryEditorForm2() As EntryEditorForm2
        Return ServiceRegistry._entryEditorForm2
    End Function
    ''' <summary>
    ''' A Set takes effect for every later Get at once and raises no event. Code that earlier read
    ''' the old instance into a variable keeps working with that instance until it calls Get again.
    ''' </summary>
    Public Shared Sub SetEntryEditorForm2(ByVal value As EntryEditorForm2)
        ServiceRegistry._entryEditorForm2 = value
    End Sub


    ''' <summary>
    ''' Read the result once into a local and test that local, rather than calling Get twice. That
    ''' way the test and the use act on the same instance even if a Set replaces the slot in
    ''' between.
    ''' </summary>
    Public Shared Function GetDataEntryForm2() As DataEntryForm2
        Return ServiceRegistry._dataEntryForm2
    End Function
    Public Shared Sub SetDataEntryForm2(ByVal value As DataEntryForm2)
        ServiceRegistry._dataEntryForm2 = value
    End Sub


    ''' <summary>
    ''' Comparing an object with the stored one needs Is, which tests reference identity.
    ''' GetDataEntryForm5() Is f is True only when f is the very instance last stored, not merely an
    ''' equal-looking one.
    ''' </summary>
    Public Shared Function GetDataEntryForm5() As DataEntryForm5
        Return ServiceRegistry._dataEntryForm5
    End Function
    Public Shared Sub SetDataEntryForm5(ByVal value As DataEntryForm5)
        ServiceRegistry._dataEntryForm5 = value
    End Sub


    ''' <summary>
    ''' Disposing a Form frees its window handle and child controls, but the object itself stays in
    ''' memory while this field points to it. Its IsDisposed then reads True, and members that need
    ''' the handle throw ObjectDisposedException.
    ''' </summary>
    Public Shared Function GetRecordGridForm33() As RecordGridForm33
        Return ServiceRegistry._recordGridForm33
    End Function
    ''' <summary>
    ''' A disposed instance passes through Set with no error. Get then hands it back like any other
    ''' value.
    ''' </summary>
    Public Shared Sub SetRecordGridForm33(ByVal value As RecordGridForm33)
        ServiceRegistry._recordGridForm33 = value
    End Sub


    Public Shared Function GetRecordEditForm5() As RecordEditForm5
        Return ServiceRegistry._recordEditForm5
    End Function
    Public Shared Sub SetRecordEditForm5(ByVal value As RecordEditForm5)
        ServiceRegistry._recordEditForm5 = value
    End Sub


    ''' <summary>
    ''' Hiding a Form with Hide leaves it undisposed. After f.Hide(), a Get still returns f, and
    ''' f.Show() brings it back with its controls and fields as they were left. Closing it instead
    ''' follows the Show or ShowDialog rule noted at GetInfoDialog.
    ''' </summary>
    Public Shared Function GetRecordEditForm2() As RecordEditForm2
        Return ServiceRegistry._recordEditForm2
    End Function
    Public Shared Sub SetRecordEditForm2(ByVal value As RecordEditForm2)
        ServiceRegistry._recordEditForm2 = value
    End Sub


    ''' <summary>
    ''' Every member here is Shared, so callers go through the class name, as
    ''' ServiceRegistry.GetBatchProcessForm2(), with no instance needed.
    ''' </summary>
    Public Shared Function GetBatchProcessForm2() As BatchProcessForm2
        Return ServiceRegistry._batchProcessForm2
    End Function
    Public Shared Sub SetBatchProcessForm2(ByVal value As BatchProcessForm2)
        ServiceRegistry._batchProcessForm2 = value
    End Sub


    Public Shared Function GetRecordEditorForm25() As RecordEditorForm25
        Return ServiceRegistry._recordEditorForm25
    End Function
    Public Shared Sub SetRecordEditorForm25(ByVal value As RecordEditorForm25)
        ServiceRegistry._recordEditorForm25 = value
    End Sub


    Public Shared Function GetMainGridForm() As MainGridForm
        Return ServiceRegistry._mainGridForm
    End Function
    Public Shared Sub SetMainGridForm(ByVal value As MainGridForm)
        ServiceRegistry._mainGridForm = value
    End Sub


    ''' <summary>
    ''' Only one instance per type fits. With two open windows of this type, Get returns whichever
    ''' was stored last, and the other can be reached only through references held somewhere else.
    ''' </summary>
    Public Shared Function GetRecordGridForm41() As RecordGridForm41
        Return ServiceRegistry._recordGridForm41
    End Function
    Public Shared Sub SetRecordGridForm41(ByVal value As RecordGridForm41)
        ServiceRegistry._recordGridForm41 = value
    End Sub


    Public Shared Function GetRecordGridForm25() As RecordGridForm25
        Return ServiceRegistry._recordGridForm25
    End Function
    Public Shared Sub SetRecordGridForm25(ByVal value As RecordGridForm25)
        ServiceRegistry._recordGridForm25 = value
    End Sub


    Public Shared Function GetRecordsForm6() As RecordsForm6
        Return ServiceRegistry._recordsForm6
    End Function
    Public Shared Sub SetRecordsForm6(ByVal value As RecordsForm6)
        ServiceRegistry._recordsForm6 = value
    End Sub


    Public Shared Function GetRecordGridForm52() As RecordGridForm52
        Return ServiceRegistry._recordGridForm52
    End Function
    Public Shared Sub SetRecordGridForm52(ByVal value As RecordGridForm52)
        ServiceRegistry._recordGridForm52 = value
    End Sub


    Public Shared Function GetGridListForm() As GridListForm
        Return ServiceRegistry._gridListForm
    End Function
    Public Shared Sub SetGridListForm(ByVal value As GridListForm)
        ServiceRegistry._gridListForm = value
    End Sub


    Public Shared Function GetRecordGridForm9() As RecordGridForm9
        Return ServiceRegistry._recordGridForm9
    End Function
    Public Shared Sub SetRecordGridForm9(ByVal value As RecordGridForm9)
        ServiceRegistry._recordGridForm9 = value
    End Sub


    Public Shared Function GetGridViewForm() As GridViewForm
        Return ServiceRegistry._gridViewForm
    End Function
    Public Shared Sub SetGridViewForm(ByVal value As GridViewForm)
        ServiceRegistry._gridViewForm = value
    End Sub


    Public Shared Function GetRecordForm() As RecordForm
        Return ServiceRegistry._recordForm
    End Function
    Public Shared Sub SetRecordForm(ByVal value As RecordForm)
        ServiceRegistry._recordForm = value
    End Sub


    Public Shared Function GetDataGridForm25() As DataGridForm25
        Return ServiceRegistry._dataGridForm25
    End Function
    Public Shared Sub SetDataGridForm25(ByVal value As DataGridForm25)
        ServiceRegistry._dataGridForm25 = value
    End Sub


    ''' <summary>
    ''' Get does nothing beyond reading the field, so it is cheap to call often, for example once
    ''' per event, and the read itself cannot throw. Exceptions come only from using the result,
    ''' such as NullReferenceException when it is Nothing.
    ''' </summary>
    Public Shared Function GetAllocationForm3() As AllocationForm3
        Return ServiceRegistry._allocationForm3
    End Function
    Public Shared Sub SetAllocationForm3(ByVal value As AllocationForm3)
        ServiceRegistry._allocationForm3 = value
    End Sub


    Public Shared Function GetPricingForm() As PricingForm
        Return ServiceRegistry._pricingForm
    End Function
    Public Shared Sub SetPricingForm(ByVal value As PricingForm)
        ServiceRegistry._pricingForm = value
    End Sub


    Public Shared Function GetEntryEditForm6() As EntryEditForm6
        Return ServiceRegistry._entryEditForm6
    End Function
    Public Shared Sub SetEntryEditForm6(ByVal value As EntryEditForm6)
        ServiceRegistry._entryEditForm6 = value
    End Sub


    Public Shared Function GetGridBrowserForm2() As GridBrowserForm2
        Return ServiceRegistry._gridBrowserForm2
    End Function
    Public Shared Sub SetGridBrowserForm2(ByVal value As GridBrowserForm2)
        ServiceRegistry._gridBrowserForm2 = value
    End Sub


    Public Shared Function GetCostBreakdownForm() As CostBreakdownForm
        Return ServiceRegistry._costBreakdownForm
    End Function
    Public Shared Sub SetCostBreakdownForm(ByVal value As CostBreakdownForm)
        ServiceRegistry._costBreakdownForm = value
    End Sub


    Public Shared Function GetFileListForm() As FileListForm
        Return ServiceRegistry._fileListForm
    End Function
    Public Shared Sub SetFileListForm(ByVal value As FileListForm)
        ServiceRegistry._fileListForm = value
    End Sub


    Public Shared Function GetPageListForm() As PageListForm
        Return ServiceRegistry._pageListForm
    End Function
    Public Shared Sub SetPageListForm(ByVal value As PageListForm)
        ServiceRegistry._pageListForm = value
    End Sub


    Public Shared Function GetRecordListForm7() As RecordListForm7
        Return ServiceRegistry._recordListForm7
    End Function
    Public Shared Sub SetRecordListForm7(ByVal value As RecordListForm7)
        ServiceRegistry._recordListForm7 = value
    End Sub


    Public Shared Function GetDataViewerForm() As DataViewerForm
        Return ServiceRegistry._dataViewerForm
    End Function
    Public Shared Sub SetDataViewerForm(ByVal value As DataViewerForm)
        ServiceRegistry._dataViewerForm = value
    End Sub


    Public Shared Function GetGridDataForm3() As GridDataForm3
        Return ServiceRegistry._gridDataForm3
    End Function
    Public Shared Sub SetGridDataForm3(ByVal value As GridDataForm3)
        ServiceRegistry._gridDataForm3 = value
    End Sub


    Public Shared Function GetRecordListForm3() As RecordListForm3
        Return ServiceRegistry._recordListForm3
    End Function
    Public Shared Sub SetRecordListForm3(ByVal value As RecordListForm3)
        ServiceRegistry._recordListForm3 = value
    End Sub


    ''' <summary>
    ''' The typed result works with the null-conditional operator: GetMainForm2()?.SomeMember does
    ''' nothing and yields Nothing when the slot is empty, with no separate test needed.
    ''' </summary>
    Public Shared Function GetMainForm2() As MainForm2
        Return ServiceRegistry._mainForm2
    End Function
    Public Shared Sub SetMainForm2(ByVal value As MainForm2)
        ServiceRegistry._mainForm2 = value
    End Sub


    Public Shared Function GetItemSelectionForm2() As ItemSelectionForm2
        Return ServiceRegistry._itemSelectionForm2
    End Function
    Public Shared Sub SetItemSelectionForm2(ByVal value As ItemSelectionForm2)
        ServiceRegistry._itemSelectionForm2 = value
    End Sub


    Public Shared Function GetRecordGridForm60() As RecordGridForm60
        Return ServiceRegistry._recordGridForm60
    End Function
    Public Shared Sub SetRecordGridForm60(ByVal value As RecordGridForm60)
        ServiceRegistry._recordGridForm60 = value
    End Sub


    Public Shared Function GetRowEditorForm2() As RowEditorForm2
        Return ServiceRegistry._rowEditorForm2
    End Function
    Public Shared Sub SetRowEditorForm2(ByVal value As RowEditorForm2)
        ServiceRegistry._rowEditorForm2 = value
    End Sub


    Public Shared Function GetRecordGridForm7() As RecordGridForm7
        Return ServiceRegistry._recordGridForm7
    End Function
    Public Shared Sub SetRecordGridForm7(ByVal value As RecordGridForm7)
        ServiceRegistry._recordGridForm7 = value
    End Sub


    Public Shared Function GetItemGridForm4() As ItemGridForm4
        Return ServiceRegistry._itemGridForm4
    End Function
    Public Shared Sub SetItemGridForm4(ByVal value As ItemGridForm4)
        ServiceRegistry._itemGridForm4 = value
    End Sub


    Public Shared Function GetItemSelectionForm() As ItemSelectionForm
        Return ServiceRegistry._itemSelectionForm
    End Function
    Public Shared Sub SetItemSelectionForm(ByVal value As ItemSelectionForm)
        ServiceRegistry._itemSelectionForm = value
    End Sub


    ''' <summary>
    ''' Nothing in this pair depends on what Component40 is. The value is stored and returned
    ''' exactly as given.
    ''' </summary>
    Public Shared Function GetComponent40() As Component40
        Return ServiceRegistry._component40
    End Function
    Public Shared Sub SetComponent40(ByVal value As Component40)
        ServiceRegistry._component40 = value
    End Sub


    Public Shared Function GetRecordsForm2() As RecordsForm2
        Return ServiceRegistry._recordsForm2
    End Function
    Public Shared Sub SetRecordsForm2(ByVal value As RecordsForm2)
        ServiceRegistry._recordsForm2 = value
    End Sub


    Public Shared Function GetRecordGridForm32() As RecordGridForm32
        Return ServiceRegistry._recordGridForm32
    End Function
    Public Shared Sub SetRecordGridForm32(ByVal value As RecordGridForm32)
        ServiceRegistry._recordGridForm32 = value
    End Sub


    Public Shared Function GetRecordEditorForm18() As RecordEditorForm18
        Return ServiceRegistry._recordEditorForm18
    End Function
    Public Shared Sub SetRecordEditorForm18(ByVal value As RecordEditorForm18)
        ServiceRegistry._recordEditorForm18 = value
    End Sub


    Public Shared Function GetCallerIdForm() As CallerIdForm
        Return ServiceRegistry._callerIdForm
    End Function
    Public Shared Sub SetCallerIdForm(ByVal value As CallerIdForm)
        ServiceRegistry._callerIdForm = value
    End Sub


    Public Shared Function GetItemEditForm() As ItemEditForm
        Return ServiceRegistry._itemEditForm
    End Function
    Public Shared Sub SetItemEditForm(ByVal value As ItemEditForm)
        ServiceRegistry._itemEditForm = value
    End Sub


    Public Shared Function GetPageEditorForm() As PageEditorForm
        Return ServiceRegistry._pageEditorForm
    End Function
    Public Shared Sub SetPageEditorForm(ByVal value As PageEditorForm)
        ServiceRegistry._pageEditorForm = value
    End Sub


    Public Shared Function GetRecordDetailForm2() As RecordDetailForm2
        Return ServiceRegistry._recordDetailForm2
    End Function
    Public Shared Sub SetRecordDetailForm2(ByVal value As RecordDetailForm2)
        ServiceRegistry._recordDetailForm2 = value
    End Sub


    Public Shared Function GetRecordGridForm55() As RecordGridForm55
        Return ServiceRegistry._recordGridForm55
    End Function
    Public Shared Sub SetRecordGridForm55(ByVal value As RecordGridForm55)
        ServiceRegistry._recordGridForm55 = value
    End Sub


    Public Shared Function GetRecordEditForm10() As RecordEditForm10
        Return ServiceRegistry._recordEditForm10
    End Function
    Public Shared Sub SetRecordEditForm10(ByVal value As RecordEditForm10)
        ServiceRegistry._recordEditForm10 = value
    End Sub


    Public Shared Function GetDataBrowserForm2() As DataBrowserForm2
        Return ServiceRegistry._dataBrowserForm2
    End Function
    Public Shared Sub SetDataBrowserForm2(ByVal value As DataBrowserForm2)
        ServiceRegistry._dataBrowserForm2 = value
    End Sub


    Public Shared Function GetGridEditorForm18() As GridEditorForm18
        Return ServiceRegistry._gridEditorForm18
    End Function
    Public Shared Sub SetGridEditorForm18(ByVal value As GridEditorForm18)
        ServiceRegistry._gridEditorForm18 = value
    End Sub


    Public Shared Function GetDataImportForm() As DataImportForm
        Return ServiceRegistry._dataImportForm
    End Function
    Public Shared Sub SetDataImportForm(ByVal value As DataImportForm)
        ServiceRegistry._dataImportForm = value
    End Sub


    Public Shared Function GetPrintSelectionForm() As PrintSelectionForm
        Return ServiceRegistry._printSelectionForm
    End Function
    Public Shared Sub SetPrintSelectionForm(ByVal value As PrintSelectionForm)
        ServiceRegistry._printSelectionForm = value
    End Sub


    Public Shared Function GetAttributeGroupForm() As AttributeGroupForm
        Return ServiceRegistry._attributeGroupForm
    End Function
    Public Shared Sub SetAttributeGroupForm(ByVal value As AttributeGroupForm)
        ServiceRegistry._attributeGroupForm = value
    End Sub


    Public Shared Function GetRecordGridForm28() As RecordGridForm28
        Return ServiceRegistry._recordGridForm28
    End Function
    Public Shared Sub SetRecordGridForm28(ByVal value As RecordGridForm28)
        ServiceRegistry._recordGridForm28 = value
    End Sub


    Public Shared Function GetDataGridForm30() As DataGridForm30
        Return ServiceRegistry._dataGridForm30
    End Function
    Public Shared Sub SetDataGridForm30(ByVal value As DataGridForm30)
        ServiceRegistry._dataGridForm30 = value
    End Sub


    Public Shared Function GetLookupGridForm() As LookupGridForm
        Return ServiceRegistry._lookupGridForm
    End Function
    Public Shared Sub SetLookupGridForm(ByVal value As LookupGridForm)
        ServiceRegistry._lookupGridForm = value
    End Sub


    Public Shared Function GetRecordsForm10() As RecordsForm10
        Return ServiceRegistry._recordsForm10
    End Function
    Public Shared Sub SetRecordsForm10(ByVal value As RecordsForm10)
        ServiceRegistry._recordsForm10 = value
    End Sub


    Public Shared Function GetRecordListForm19() As RecordListForm19
        Return ServiceRegistry._recordListForm19
    End Function
    Public Shared Sub SetRecordListForm19(ByVal value As RecordListForm19)
        ServiceRegistry._recordListForm19 = value
    End Sub


    Public Shared Function GetManufacturerGridForm() As ManufacturerGridForm
        Return ServiceRegistry._manufacturerGridForm
    End Function
    ''' <summary>
    ''' A class derived from ManufacturerGridForm can be stored here, but Get returns it typed as
    ''' ManufacturerGridForm. To reach the derived members the caller must cast, and TryCast yields
    ''' Nothing when the held instance is only the base type.
    ''' </summary>
    Public Shared Sub SetManufacturerGridForm(ByVal value As ManufacturerGridForm)
        ServiceRegistry._manufacturerGridForm = value
    End Sub


    Public Shared Function GetGridEditorForm15() As GridEditorForm15
        Return ServiceRegistry._gridEditorForm15
    End Function
    Public Shared Sub SetGridEditorForm15(ByVal value As GridEditorForm15)
        ServiceRegistry._gridEditorForm15 = value
    End Sub


    Public Shared Function GetGridForm4() As GridForm4
        Return ServiceRegistry._gridForm4
    End Function
    Public Shared Sub SetGridForm4(ByVal value As GridForm4)
        ServiceRegistry._gridForm4 = value
    End Sub


    ''' <summary>
    ''' Clearing a slot is not always enough to free a form. If one of the form's handlers is
    ''' subscribed to an event of a longer-lived object, that subscription also keeps the form
    ''' reachable until it is removed.
    ''' </summary>
    Public Shared Function GetWeightClassForm() As WeightClassForm
        Return ServiceRegistry._weightClassForm
    End Function
    Public Shared Sub SetWeightClassForm(ByVal value As WeightClassForm)
        ServiceRegistry._weightClassForm = value
    End Sub


    Public Shared Function GetRecordGridForm40() As RecordGridForm40
        Return ServiceRegistry._recordGridForm40
    End Function
    Public Shared Sub SetRecordGridForm40(ByVal value As RecordGridForm40)
        ServiceRegistry._recordGridForm40 = value
    End Sub


    Public Shared Function GetLengthClassForm() As LengthClassForm
        Return ServiceRegistry._lengthClassForm
    End Function
    Public Shared Sub SetLengthClassForm(ByVal value As LengthClassForm)
        ServiceRegistry._lengthClassForm = value
    End Sub


    Public Shared Function GetRecordEditorForm10() As RecordEditorForm10
        Return ServiceRegistry._recordEditorForm10
    End Function
    Public Shared Sub SetRecordEditorForm10(ByVal value As RecordEditorForm10)
        ServiceRegistry._recordEditorForm10 = value
    End Sub


    Public Shared Function GetMainForm4() As MainForm4
        Return ServiceRegistry._mainForm4
    End Function
    Public Shared Sub SetMainForm4(ByVal value As MainForm4)
        ServiceRegistry._mainForm4 = value
    End Sub


    Public Shared Function GetGridForm2() As GridForm2
        Return ServiceRegistry._gridForm2
    End Function
    Public Shared Sub SetGridForm2(ByVal value As GridForm2)
        ServiceRegistry._gridForm2 = value
    End Sub


    Public Shared Function GetCustomerForm() As CustomerForm
        Return ServiceRegistry._customerForm
    End Function
    Public Shared Sub SetCustomerForm(ByVal value As CustomerForm)
        ServiceRegistry._customerForm = value
    End Sub


    ''' <summary>
    ''' The slot and Application.OpenForms can disagree. A closed and disposed form drops out of
    ''' OpenForms but is still returned here until its slot is overwritten.
    ''' </summary>
    Public Shared Function GetOrdersForm() As OrdersForm
        Return ServiceRegistry._ordersForm
    End Function
    Public Shared Sub SetOrdersForm(ByVal value As OrdersForm)
        ServiceRegistry._ordersForm = value
    End Sub


    Public Shared Function GetSelectionForm4() As SelectionForm4
        Return ServiceRegistry._selectionForm4
    End Function
    Public Shared Sub SetSelectionForm4(ByVal value As SelectionForm4)
        ServiceRegistry._selectionForm4 = value
    End Sub


    Public Shared Function GetRecordGridForm54() As RecordGridForm54
        Return ServiceRegistry._recordGridForm54
    End Function
    Public Shared Sub SetRecordGridForm54(ByVal value As RecordGridForm54)
        ServiceRegistry._recordGridForm54 = value
    End Sub


    Public Shared Function GetRecordGridForm11() As RecordGridForm11
        Return ServiceRegistry._recordGridForm11
    End Function
    Public Shared Sub SetRecordGridForm11(ByVal value As RecordGridForm11)
        ServiceRegistry._recordGridForm11 = value
    End Sub


    Public Shared Function GetDocumentEditorForm() As DocumentEditorForm
        Return ServiceRegistry._documentEditorForm
    End Function
    Public Shared Sub SetDocumentEditorForm(ByVal value As DocumentEditorForm)
        ServiceRegistry._documentEditorForm = value
    End Sub


    Public Shared Function GetDataSearchForm() As DataSearchForm
        Return ServiceRegistry._dataSearchForm
    End Function
    Public Shared Sub SetDataSearchForm(ByVal value As DataSearchForm)
        ServiceRegistry._dataSearchForm = value
    End Sub


    ''' <summary>
    ''' As with Component40, this slot is stored and returned exactly as given, whatever Component76
    ''' turns out to be.
    ''' </summary>
    Public Shared Function GetComponent76() As Component76
        Return ServiceRegistry._component76
    End Function
    Public Shared Sub SetComponent76(ByVal value As Component76)
        ServiceRegistry._component76 = value
    End Sub


    Public Shared Function GetRecordEditorForm15() As RecordEditorForm15
        Return ServiceRegistry._recordEditorForm15
    End Function
    Public Shared Sub SetRecordEditorForm15(ByVal value As RecordEditorForm15)
        ServiceRegistry._recordEditorForm15 = value
    End Sub


    Public Shared Function GetMainForm5() As MainForm5
        Return ServiceRegistry._mainForm5
    End Function
    Public Shared Sub SetMainForm5(ByVal value As MainForm5)
        ServiceRegistry._mainForm5 = value
    End Sub


    Public Shared Function GetMainForm11() As MainForm11
        Return ServiceRegistry._mainForm11
    End Function
    Public Shared Sub SetMainForm11(ByVal value As MainForm11)
        ServiceRegistry._mainForm11 = value
    End Sub


    Public Shared Function GetRecordEditorForm24() As RecordEditorForm24
        Return ServiceRegistry._recordEditorForm24
    End Function
    Public Shared Sub SetRecordEditorForm24(ByVal value As RecordEditorForm24)
        ServiceRegistry._recordEditorForm24 = value
    End Sub


    Public Shared Function GetRecordForm3() As RecordForm3
        Return ServiceRegistry._recordForm3
    End Function
    Public Shared Sub SetRecordForm3(ByVal value As RecordForm3)
        ServiceRegistry._recordForm3 = value
    End Sub


    Public Shared Function GetDataBrowserForm() As DataBrowserForm
        Return ServiceRegistry._dataBrowserForm
    End Function
    Public Shared Sub SetDataBrowserForm(ByVal value As DataBrowserForm)
        ServiceRegistry._dataBrowserForm = value
    End Sub


    Public Shared Function GetDataGridForm24() As DataGridForm24
        Return ServiceRegistry._dataGridForm24
    End Function
    Public Shared Sub SetDataGridForm24(ByVal value As DataGridForm24)
        ServiceRegistry._dataGridForm24 = value
    End Sub


    Public Shared Function GetRecordGridForm61() As RecordGridForm61
        Return ServiceRegistry._recordGridForm61
    End Function
    Public Shared Sub SetRecordGridForm61(ByVal value As RecordGridForm61)
        ServiceRegistry._recordGridForm61 = value
    End Sub


    Public Shared Function GetRecordGridForm51() As RecordGridForm51
        Return ServiceRegistry._recordGridForm51
    End Function
    Public Shared Sub SetRecordGridForm51(ByVal value As RecordGridForm51)
        ServiceRegistry._recordGridForm51 = value
    End Sub


    Public Shared Function GetRecordsForm9() As RecordsForm9
        Return ServiceRegistry._recordsForm9
    End Function
    Public Shared Sub SetRecordsForm9(ByVal value As RecordsForm9)
        ServiceRegistry._recordsForm9 = value
    End Sub


    Public Shared Function GetDataGridForm12() As DataGridForm12
        Return ServiceRegistry._dataGridForm12
    End Function
    Public Shared Sub SetDataGridForm12(ByVal value As DataGridForm12)
        ServiceRegistry._dataGridForm12 = value
    End Sub


    Public Shared Function GetDataEntryForm6() As DataEntryForm6
        Return ServiceRegistry._dataEntryForm6
    End Function
    Public Shared Sub SetDataEntryForm6(ByVal value As DataEntryForm6)
        ServiceRegistry._dataEntryForm6 = value
    End Sub


    ''' <summary>
    ''' If a form created in a Using block is stored here, it is disposed at End Using while the
    ''' slot still holds it. A later Get then returns an instance whose IsDisposed is True.
    ''' </summary>
    Public Shared Function GetNumberEntryForm() As NumberEntryForm
        Return ServiceRegistry._numberEntryForm
    End Function
    Public Shared Sub SetNumberEntryForm(ByVal value As NumberEntryForm)
        ServiceRegistry._numberEntryForm = value
    End Sub


    ' The two pairs below hold the open editor and its list that the record editors call back after a
    ' save. Here EntryEditorForm3 and DataGridForm3 register in them; the callers also reach the
    ' editors of their own records (staff, accounts, members, home page...), whose code is not in
    ' the source. So the slots hand out the window they hold as Object: each call binds at run time
    ' to the members of the window held.
    Public Shared Function GetEntryEditorForm3() As Object
        ' The return type is Object, so a member call on the result compiles only with Option
        ' Strict Off and is resolved when the line runs. A misspelled or absent member then throws
        ' MissingMemberException at run time instead of failing the build. Under Option Strict On
        ' the caller must first cast with DirectCast or TryCast.
        Return ServiceRegistry._entryEditorForm3
    End Function
    ''' <summary>
    ''' The field and this parameter are typed EntryEditorForm3. The Object handed back is therefore
    ''' an EntryEditorForm3, an instance of a class derived from it, or Nothing, so
    ''' DirectCast(GetEntryEditorForm3(), EntryEditorForm3) succeeds whenever the slot holds a
    ''' value.
    ''' </summary>
    Public Shared Sub SetEntryEditorForm3(ByVal value As EntryEditorForm3)
        ServiceRegistry._entryEditorForm3 = value
    End Sub


    ''' <summary>
    ''' A late-bound call on Nothing throws NullReferenceException just as an early-bound one does,
    ''' so the result still has to be tested for Nothing before it is used.
    ''' </summary>
    Public Shared Function GetDataGridForm3() As Object
        Return ServiceRegistry._dataGridForm3
    End Function
    ''' <summary>
    ''' The pair is asymmetric. SetDataGridForm3(GetDataGridForm3()) is an implicit narrowing from
    ''' Object, so it compiles only with Option Strict Off and is checked at run time; under Option
    ''' Strict On it needs DirectCast. The slot only ever holds a DataGridForm3 or Nothing, so that
    ''' cast does not fail for a value taken from this Get.
    ''' </summary>
    Public Shared Sub SetDataGridForm3(ByVal value As DataGridForm3)
        ServiceRegistry._dataGridForm3 = value
    End Sub


    ''' <summary>
    ''' From here on the Gets return their own types again, so member calls on their results are
    ''' checked when the code is built.
    ''' </summary>
    Public Shared Function GetRecordGridForm26() As RecordGridForm26
        Return ServiceRegistry._recordGridForm26
    End Function
    Public Shared Sub SetRecordGridForm26(ByVal value As RecordGridForm26)
        ServiceRegistry._recordGridForm26 = value
    End Sub


    Public Shared Function GetRecordEditForm8() As RecordEditForm8
        Return ServiceRegistry._recordEditForm8
    End Function
    Public Shared Sub SetRecordEditForm8(ByVal value As RecordEditForm8)
        ServiceRegistry._recordEditForm8 = value
    End Sub


    Public Shared Function GetConfigurationEditForm() As ConfigurationEditForm
        Return ServiceRegistry._configurationEditForm
    End Function
    Public Shared Sub SetConfigurationEditForm(ByVal value As ConfigurationEditForm)
        ServiceRegistry._configurationEditForm = value
    End Sub


    Public Shared Function GetEntryListForm() As EntryListForm
        Return ServiceRegistry._entryListForm
    End Function
    Public Shared Sub SetEntryListForm(ByVal value As EntryListForm)
        ServiceRegistry._entryListForm = value
    End Sub


    Public Shared Function GetItemEditForm4() As ItemEditForm4
        Return ServiceRegistry._itemEditForm4
    End Function
    Public Shared Sub SetItemEditForm4(ByVal value As ItemEditForm4)
        ServiceRegistry._itemEditForm4 = value
    End Sub


    Public Shared Function GetDataGridForm19() As DataGridForm19
        Return ServiceRegistry._dataGridForm19
    End Function
    Public Shared Sub SetDataGridForm19(ByVal value As DataGridForm19)
        ServiceRegistry._dataGridForm19 = value
    End Sub


    Public Shared Function GetRecordSelectionForm() As RecordSelectionForm
        Return ServiceRegistry._recordSelectionForm
    End Function
    Public Shared Sub SetRecordSelectionForm(ByVal value As RecordSelectionForm)
        ServiceRegistry._recordSelectionForm = value
    End Sub


    ''' <summary>
    ''' GetEntryEditorForm, GetEntryEditorForm2 and GetEntryEditorForm3 read three different fields.
    ''' Storing into one leaves the other two unchanged, and only GetEntryEditorForm3 returns
    ''' Object.
    ''' </summary>
    Public Shared Function GetEntryEditorForm() As EntryEditorForm
        Return ServiceRegistry._entryEditorForm
    End Function
    Public Shared Sub SetEntryEditorForm(ByVal value As EntryEditorForm)
        ServiceRegistry._entryEditorForm = value
    End Sub


    Public Shared Function GetTreeRecordForm() As TreeRecordForm
        Return ServiceRegistry._treeRecordForm
    End Function
    Public Shared Sub SetTreeRecordForm(ByVal value As TreeRecordForm)
        ServiceRegistry._treeRecordForm = value
    End Sub


    Public Shared Function GetGridBrowserForm4() As GridBrowserForm4
        Return ServiceRegistry._gridBrowserForm4
    End Function
    Public Shared Sub SetGridBrowserForm4(ByVal value As GridBrowserForm4)
        ServiceRegistry._gridBrowserForm4 = value
    End Sub


    Public Shared Function GetRecordEditorForm9() As RecordEditorForm9
        Return ServiceRegistry._recordEditorForm9
    End Function
    Public Shared Sub SetRecordEditorForm9(ByVal value As RecordEditorForm9)
        ServiceRegistry._recordEditorForm9 = value
    End Sub


    Public Shared Function GetItemPickerForm4() As ItemPickerForm4
        Return ServiceRegistry._itemPickerForm4
    End Function
    Public Shared Sub SetItemPickerForm4(ByVal value As ItemPickerForm4)
        ServiceRegistry._itemPickerForm4 = value
    End Sub


    Public Shared Function GetSelectionGridForm2() As SelectionGridForm2
        Return ServiceRegistry._selectionGridForm2
    End Function
    Public Shared Sub SetSelectionGridForm2(ByVal value As SelectionGridForm2)
        ServiceRegistry._selectionGridForm2 = value
    End Sub


    Public Shared Function GetRecordGridForm29() As RecordGridForm29
        Return ServiceRegistry._recordGridForm29
    End Function
    Public Shared Sub SetRecordGridForm29(ByVal value As RecordGridForm29)
        ServiceRegistry._recordGridForm29 = value
    End Sub


    Public Shared Function GetDataEntryForm4() As DataEntryForm4
        Return ServiceRegistry._dataEntryForm4
    End Function
    Public Shared Sub SetDataEntryForm4(ByVal value As DataEntryForm4)
        ServiceRegistry._dataEntryForm4 = value
    End Sub


    Public Shared Function GetBatchFilterForm() As BatchFilterForm
        Return ServiceRegistry._batchFilterForm
    End Function
    Public Shared Sub SetBatchFilterForm(ByVal value As BatchFilterForm)
        ServiceRegistry._batchFilterForm = value
    End Sub


    Public Shared Function GetGridDataForm5() As GridDataForm5
        Return ServiceRegistry._gridDataForm5
    End Function
    Public Shared Sub SetGridDataForm5(ByVal value As GridDataForm5)
        ServiceRegistry._gridDataForm5 = value
    End Sub


    Public Shared Function GetDateRangeForm4() As DateRangeForm4
        Return ServiceRegistry._dateRangeForm4
    End Function
    Public Shared Sub SetDateRangeForm4(ByVal value As DateRangeForm4)
        ServiceRegistry._dateRangeForm4 = value
    End Sub


    Public Shared Function GetFilterForm() As FilterForm
        Return ServiceRegistry._filterForm
    End Function
    Public Shared Sub SetFilterForm(ByVal value As FilterForm)
        ServiceRegistry._filterForm = value
    End Sub


    Public Shared Function GetGridDataForm7() As GridDataForm7
        Return ServiceRegistry._gridDataForm7
    End Function
    Public Shared Sub SetGridDataForm7(ByVal value As GridDataForm7)
        ServiceRegistry._gridDataForm7 = value
    End Sub


    ''' <summary>
    ''' If the stored form is the one passed to Application.Run, closing it ends that message loop.
    ''' The slot still holds the closed instance afterwards.
    ''' </summary>
    Public Shared Function GetMainForm() As MainForm
        Return ServiceRegistry._mainForm
    End Function
    Public Shared Sub SetMainForm(ByVal value As MainForm)
        ServiceRegistry._mainForm = value
    End Sub


    Public Shared Function GetTransactionReportForm() As TransactionReportForm
        Return ServiceRegistry._transactionReportForm
    End Function
    Public Shared Sub SetTransactionReportForm(ByVal value As TransactionReportForm)
        ServiceRegistry._transactionReportForm = value
    End Sub


    Public Shared Function GetProgressForm2() As ProgressForm2
        Return ServiceRegistry._progressForm2
    End Function
    Public Shared Sub SetProgressForm2(ByVal value As ProgressForm2)
        ServiceRegistry._progressForm2 = value
    End Sub


    Public Shared Function GetGridEditorForm9() As GridEditorForm9
        Return ServiceRegistry._gridEditorForm9
    End Function
    Public Shared Sub SetGridEditorForm9(ByVal value As GridEditorForm9)
        ServiceRegistry._gridEditorForm9 = value
    End Sub


    ''' <summary>
    ''' This is the last pair. A new screen takes a new field above and a pair named after its type.
    ''' </summary>
    Public Shared Function GetTextReplaceForm() As TextReplaceForm
        ' Member order carries no meaning to the compiler, so where a pair sits in the class has
        ' no effect on how its slot is read or written.
        Return ServiceRegistry._textReplaceForm
    End Function
    Public Shared Sub SetTextReplaceForm(ByVal value As TextReplaceForm)
        ' A caller that clears a slot when its window closes can erase a newer window stored in
        ' between. For example, f1 is stored, then f2 is stored, then f1 closes and calls Set with
        ' Nothing: the slot is empty although f2 is still open. Checking that Get returns Me
        ' before clearing leaves f2 in place.
        ServiceRegistry._textReplaceForm = value
    End Sub

End Class
