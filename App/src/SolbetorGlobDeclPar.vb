''' <summary>
''' The shop's setting names that WooCommerceSync reads (host, consumer key and secret, the
''' protected category). Their text is not in the source, so each holds its own name.
''' </summary>
Public NotInheritable Class SolbetorGlobDeclPar
    Public Const HostWp As String = "HostWp"
    Public Const ConsumerKeyWp As String = "ConsumerKeyWp"
    Public Const ConsumerSecretWp As String = "ConsumerSecretWp"
    Public Const PoscSelretor_kategori_pes_tebal_id As String = "PoscSelretor_kategori_pes_tebal_id"
    Public Const PoscId As String = "PoscId"
End Class
