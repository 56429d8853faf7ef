''' <summary>
''' The messages, table names and captions ReportFilterForm16 reads by name. Their text is not in
''' the source, so each holds its own name.
''' </summary>
Public NotInheritable Class Formularios
    Public Const avisoaduana As String = "avisoaduana"
    Public Const avisocompleto As String = "avisocompleto"
    Public Const avisofalta As String = "avisofalta"
    Public Const fechaedit1 As String = "fechaedit1"
    Public Const fechaedit3 As String = "fechaedit3"
    Public Const namearchivo As String = "namearchivo"
    Public Const namefolio As String = "namefolio"
    Public Const namehija As String = "namehija"
    Public Const nucierre As String = "nucierre"
    Public Const nuinicio As String = "nuinicio"
    Public Const selpini As String = "selpini"
    Public Const titulow As String = "titulow"
End Class
