<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class DesignedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _detailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _pageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents _barCode As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents _label001 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label002 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel001 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label003 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel002 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label004 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label005 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel003 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label006 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label007 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label008 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label009 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label010 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label011 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label012 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label013 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label014 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label015 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label016 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label017 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label018 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label019 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label020 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label021 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label022 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label023 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label024 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label025 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label026 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label027 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label028 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label029 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label030 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label031 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label032 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label033 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label034 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label035 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label036 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label037 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label038 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label039 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label040 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label041 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label042 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label043 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label044 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label045 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label046 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label047 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label048 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label049 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label050 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label051 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel004 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label052 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label053 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label054 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label055 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label056 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label057 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label058 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label059 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label060 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label061 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label062 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel005 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label063 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label064 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label065 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label066 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label067 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label068 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label069 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label070 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label071 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label072 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label073 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label074 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label075 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label076 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label077 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label078 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label079 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel006 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label080 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label081 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label082 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label083 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label084 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label085 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label086 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label087 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label088 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label089 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label090 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label091 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label092 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label093 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label094 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label095 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label096 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel007 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label097 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label098 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label099 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label100 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label101 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label102 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label103 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label104 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label105 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label106 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label107 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label108 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label109 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label110 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label111 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label112 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel008 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label113 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label114 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label115 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label116 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _label117 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label118 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label119 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label120 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label121 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label122 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label123 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label124 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label125 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label126 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label127 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label128 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label129 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label130 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label131 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label132 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label133 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label134 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label135 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label136 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label137 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label138 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label139 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label140 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label141 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label142 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _panel009 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label143 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label144 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label145 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label146 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label147 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label148 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label149 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label150 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label151 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label152 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label01 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _contentPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _label02 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label04 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label05 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label06 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label07 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label08 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label09 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pictureBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents _label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label169 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label170 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label171 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label172 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label173 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label174 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label175 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label176 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label177 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label178 As DevExpress.XtraReports.UI.XRLabel


    ' No piece holds the designer's layout of this report: its bands, and its controls one under another
    ' in the detail band.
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
        Dim controls As DevExpress.XtraReports.UI.XRControl() = {Me._barCode, Me._label001, Me._label002, Me._panel001, Me._label003, Me._panel002,
            Me._label004, Me._label005, Me._panel003, Me._label006, Me._label007, Me._label008,
            Me._label009, Me._label010, Me._label011, Me._label012, Me._label013, Me._label014,
            Me._label015, Me._label016, Me._label017, Me._label018, Me._label019, Me._label020,
            Me._label021, Me._label022, Me._label023, Me._label024, Me._label025, Me._label026,
            Me._label027, Me._label028, Me._label029, Me._label030, Me._label031, Me._label032,
            Me._label033, Me._label034, Me._label035, Me._label036, Me._label037, Me._label038,
            Me._label039, Me._label040, Me._label041, Me._label042, Me._label043, Me._label044,
            Me._label045, Me._label046, Me._label047, Me._label048, Me._label049, Me._label050,
            Me._label051, Me._panel004, Me._label052, Me._label053, Me._label054, Me._label055,
            Me._label056, Me._label057, Me._label058, Me._label059, Me._label060, Me._label061,
            Me._label062, Me._panel005, Me._label063, Me._label064, Me._label065, Me._label066,
            Me._label067, Me._label068, Me._label069, Me._label070, Me._label071, Me._label072,
            Me._label073, Me._label074, Me._label075, Me._label076, Me._label077, Me._label078,
            Me._label079, Me._panel006, Me._label080, Me._label081, Me._label082, Me._label083,
            Me._label084, Me._label085, Me._label086, Me._label087, Me._label088, Me._label089,
            Me._label090, Me._label091, Me._label092, Me._label093, Me._label094, Me._label095,
            Me._label096, Me._panel007, Me._label097, Me._label098, Me._label099, Me._label100,
            Me._label101, Me._label102, Me._label103, Me._label104, Me._label105, Me._label106,
            Me._label107, Me._label108, Me._label109, Me._label110, Me._label111, Me._label112,
            Me._panel008, Me._label113, Me._label114, Me._label115, Me._label116, Me._line,
            Me._label117, Me._label118, Me._label119, Me._label120, Me._label121, Me._label122,
            Me._label123, Me._label124, Me._label125, Me._label126, Me._label127, Me._label128,
            Me._label129, Me._label130, Me._label131, Me._label132, Me._label133, Me._label134,
            Me._label135, Me._label136, Me._label137, Me._label138, Me._label139, Me._label140,
            Me._label141, Me._label142, Me._panel009, Me._label143, Me._label144, Me._label145,
            Me._label146, Me._label147, Me._label148, Me._label149, Me._label150, Me._label151,
            Me._label152, Me._label01, Me._contentPanel, Me._label02, Me._label03, Me._label04,
            Me._label05, Me._label06, Me._label07, Me._label08, Me._label09, Me._label10,
            Me._label11, Me._label12, Me._pictureBox, Me._label13, Me._label14, Me._label15,
            Me._label16, Me._label169, Me._label170, Me._label171, Me._label172, Me._label173,
            Me._label174, Me._label175, Me._label176, Me._label177, Me._label178}
        For i As Integer = 0 To controls.Length - 1
            controls(i).TopF = i * 25.0!
        Next
        Me._detailBand.Controls.AddRange(controls)
        Me._detailBand.HeightF = controls.Length * 25.0!
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me._detailBand, Me._topMarginBand, Me._bottomMarginBand, Me._pageHeaderBand, Me._pageFooterBand, Me._reportHeaderBand})
    End Sub

End Class
