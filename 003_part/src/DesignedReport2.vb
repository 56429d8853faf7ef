Partial Public NotInheritable Class DesignedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requis par le Concepteur de rapports

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, never from the finalizer path.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Base cleanup runs on both paths.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The designer's layout for this report is not in the source, only its band and control
    ''' fields. This creates every declared band and control in the plainest layout that shows
    ''' it: the bands on the report, the controls on the detail band, rows in their table and cells
    ''' in their row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._detailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me._topMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me._bottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me._pageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me._barCode = New DevExpress.XtraReports.UI.XRBarCode()
        Me._label001 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label002 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel001 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label003 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel002 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label004 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label005 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel003 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label006 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label007 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label008 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label009 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label010 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label011 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label012 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label013 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label014 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label015 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label016 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label017 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label018 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label019 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label020 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label021 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label022 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label023 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label024 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label025 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label026 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label027 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label028 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label029 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label030 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label031 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label032 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label033 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label034 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label035 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label036 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label037 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label038 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label039 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label040 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label041 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label042 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label043 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label044 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label045 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label046 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label047 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label048 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label049 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label050 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label051 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel004 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label052 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label053 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label054 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label055 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label056 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label057 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label058 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label059 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label060 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label061 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label062 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel005 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label063 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label064 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label065 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label066 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label067 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label068 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label069 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label070 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label071 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label072 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label073 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label074 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label075 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label076 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label077 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label078 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label079 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel006 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label080 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label081 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label082 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label083 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label084 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label085 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label086 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label087 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label088 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label089 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label090 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label091 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label092 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label093 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label094 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label095 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label096 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel007 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label097 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label098 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label099 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label100 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label101 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label102 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label103 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label104 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label105 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label106 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label107 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label108 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label109 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label110 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label111 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label112 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel008 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label113 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label114 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label115 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label116 = New DevExpress.XtraReports.UI.XRLabel()
        Me._line = New DevExpress.XtraReports.UI.XRLine()
        Me._label117 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label118 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label119 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label120 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label121 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label122 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label123 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label124 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label125 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label126 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label127 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label128 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label129 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label130 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label131 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label132 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label133 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label134 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label135 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label136 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label137 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label138 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label139 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label140 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label141 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label142 = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel009 = New DevExpress.XtraReports.UI.XRPanel()
        Me._label143 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label144 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label145 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label146 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label147 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label148 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label149 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label150 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label151 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label152 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label01 = New DevExpress.XtraReports.UI.XRLabel()
        Me._contentPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me._label02 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label03 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label04 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label05 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label06 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label07 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label08 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label09 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me._pageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me._reportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me._label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me._pictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me._label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label14 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label15 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label16 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label169 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label170 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label171 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label172 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label173 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label174 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label175 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label176 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label177 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label178 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me._detailBand, Me._topMarginBand, Me._bottomMarginBand, Me._pageHeaderBand, Me._pageFooterBand, Me._reportHeaderBand})
        Me._detailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._barCode, Me._label001, Me._label002, Me._panel001, Me._label003, Me._panel002, _
            Me._label004, Me._label005, Me._panel003, Me._label006, Me._label007, Me._label008, _
            Me._label009, Me._label010, Me._label011, Me._label012, Me._label013, Me._label014, _
            Me._label015, Me._label016, Me._label017, Me._label018, Me._label019, Me._label020, _
            Me._label021, Me._label022, Me._label023, Me._label024, Me._label025, Me._label026, _
            Me._label027, Me._label028, Me._label029, Me._label030, Me._label031, Me._label032, _
            Me._label033, Me._label034, Me._label035, Me._label036, Me._label037, Me._label038, _
            Me._label039, Me._label040, Me._label041, Me._label042, Me._label043, Me._label044, _
            Me._label045, Me._label046, Me._label047, Me._label048, Me._label049, Me._label050, _
            Me._label051, Me._panel004, Me._label052, Me._label053, Me._label054, Me._label055, _
            Me._label056, Me._label057, Me._label058, Me._label059, Me._label060, Me._label061, _
            Me._label062, Me._panel005, Me._label063, Me._label064, Me._label065, Me._label066, _
            Me._label067, Me._label068, Me._label069, Me._label070, Me._label071, Me._label072, _
            Me._label073, Me._label074, Me._label075, Me._label076, Me._label077, Me._label078, _
            Me._label079, Me._panel006, Me._label080, Me._label081, Me._label082, Me._label083, _
            Me._label084, Me._label085, Me._label086, Me._label087, Me._label088, Me._label089, _
            Me._label090, Me._label091, Me._label092, Me._label093, Me._label094, Me._label095, _
            Me._label096, Me._panel007, Me._label097, Me._label098, Me._label099, Me._label100, _
            Me._label101, Me._label102, Me._label103, Me._label104, Me._label105, Me._label106, _
            Me._label107, Me._label108, Me._label109, Me._label110, Me._label111, Me._label112, _
            Me._panel008, Me._label113, Me._label114, Me._label115, Me._label116, Me._line, _
            Me._label117, Me._label118, Me._label119, Me._label120, Me._label121, Me._label122, _
            Me._label123, Me._label124, Me._label125, Me._label126, Me._label127, Me._label128, _
            Me._label129, Me._label130, Me._label131, Me._label132, Me._label133, Me._label134, _
            Me._label135, Me._label136, Me._label137, Me._label138, Me._label139, Me._label140, _
            Me._label141, Me._label142, Me._panel009, Me._label143, Me._label144, Me._label145, _
            Me._label146, Me._label147, Me._label148, Me._label149, Me._label150, Me._label151, _
            Me._label152, Me._label01, Me._contentPanel, Me._label02, Me._label03, Me._label04, _
            Me._label05, Me._label06, Me._label07, Me._label08, Me._label09, Me._label10, _
            Me._label11, Me._label12, Me._pictureBox, Me._label13, Me._label14, Me._label15, _
            Me._label16, Me._label169, Me._label170, Me._label171, Me._label172, Me._label173, _
            Me._label174, Me._label175, Me._label176, Me._label177, Me._label178})
    End Sub
End Class
