' Demonstrates RSA with a 1024-bit key pair created on load: text is encrypted with OAEP padding
' and decrypted by that same in-memory key, and the key can be shown or saved as XML to fixed
' paths. A second path encrypts UTF-16 text with PKCS#1 v1.5 padding using the saved public-key
' file and decrypts it with the private-key file, so both files must be saved first. The form also
' lists the tables of an XML data file, opens one in a grid window, and makes dash-grouped random
' keys.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public NotInheritable Class RsaDemoForm
    Sub New()

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

    End Sub
    Dim Bytearray() As Byte
    ''' <summary>
    ''' Last OAEP ciphertext; Decrypt reads it here, not from the text box.
    ''' </summary>
    Dim EncryptedBytes() As Byte
    ''' <summary>
    ''' Created on Load and shared by encrypt, decrypt, export and both save handlers, so they all
    ''' use one key pair.
    ''' </summary>
    Dim RSAOBJ As RSACryptoServiceProvider
    Dim uEncode As New UTF8Encoding()
    ''' <summary>
    ''' Base64 text written by Sign and read back by Verify.
    ''' </summary>
    Dim LastCipherText As String
    Dim oDataSet As New DataSet
    ' The folder App_Data lies in: the program's own folder; no piece declared it.
    Dim mServerpath As String = Application.StartupPath & IO.Path.DirectorySeparatorChar

    Private Sub GenerateButton_Click(sender As Object, e As EventArgs) Handles GenerateButton.Click

        GeneratedValueBox.Text = GenerateRandomKey()

    End Sub
    Public Function GenerateRandomKey$()

        'ürünün kodunu oluştur 
        Dim tmpSys As String = Guid.NewGuid.ToString("")
        Dim sAnahtar As String = tmpSys.Substring(0, 28).ToUpper
        Dim sChk As Char() = sAnahtar.ToCharArray
        Dim count As Integer = 0
        Dim startValue As Integer = 0
        Dim tmpString As String = String.Empty

        Do While True
            ' A VB For loop leaves count one past its end value, so count - 1 plus one restarts at
            ' the next unread character; the first pass copies 0..3 and leaves count at 4.
            For count = startValue To 4 + (startValue - 1)
                tmpString += sChk(count)
            Next
            ' After the seventh block count is 28, giving seven groups of four joined by six
            ' dashes, 34 characters.
            If count = 28 Then
                Exit Do
            Else
                startValue = count - 1
            End If

            tmpString += "-"
            startValue += 1
            If startValue > 27 Then
                Exit Do

            End If
        Loop
        GenerateRandomKey = tmpString


    End Function

    Private Sub RsaDemoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslationModule.TranslateForm(Me, Nothing, Nothing)
        RSAOBJ = New RSACryptoServiceProvider(1024)
    End Sub

    Private Sub EncryptButton_Click(sender As Object, e As EventArgs) Handles EncryptButton.Click
        Dim DataString As String = PlainTextMemo.Text
        Bytearray = uEncode.GetBytes(DataString)
        Try
            ' True selects OAEP; a 1024-bit key with OAEP's SHA-1 accepts at most 86 bytes, so
            ' longer text raises the exception shown below.
            EncryptedBytes = RSAOBJ.Encrypt(Bytearray, True)
            CipherTextMemo.Text = Convert.ToBase64String(EncryptedBytes)
        Catch ex As CryptographicException
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DecryptButton_Click(sender As Object, e As EventArgs) Handles DecryptButton.Click
        ' Padding flag and key must match Encrypt; a failed decryption is not caught here.
        If EncryptedBytes Is Nothing Then Return
        Bytearray = RSAOBJ.Decrypt(EncryptedBytes, True)
        DecryptedTextMemo.Text = uEncode.GetString(Bytearray)
    End Sub

    Private Sub ExportKeysButton_Click(sender As Object, e As EventArgs) Handles ExportKeysButton.Click
        Dim permenantKey As RSAParameters
        Dim PrivateKey() As Byte
        permenantKey = New RSAParameters()
        ' True includes the private parameters, without which D would be empty.
        permenantKey = RSAOBJ.ExportParameters(True)
        PrivateKey = permenantKey.D
        PrivateKeyMemo.Text = Convert.ToBase64String(PrivateKey)


        Dim PublicKey() As Byte
        PublicKey = permenantKey.Modulus
        ' The modulus replaces whatever the decrypted-text box showed.
        DecryptedTextMemo.Text = Convert.ToBase64String(PublicKey)
    End Sub

    Private Sub SavePublicKeyButton_Click(sender As Object, e As EventArgs) Handles SavePublicKeyButton.Click
        Dim tr As TextWriter = New StreamWriter("D:\Çalışmalar\V5.3\MyApp\openkey.txt")
        ' False writes only the public modulus and exponent; the private-key button passes True.
        Dim strOpenKey As String = RSAOBJ.ToXmlString(False)
        tr.Write(strOpenKey)
        tr.Close()

    End Sub

    Private Sub SavePrivateKeyButton_Click(sender As Object, e As EventArgs) Handles SavePrivateKeyButton.Click

        Dim tr As TextWriter = New StreamWriter("D:\Çalışmalar\V5.3\MyApp\openprivate.txt")
        Dim strOpenKey As String = RSAOBJ.ToXmlString(True)
        tr.Write(strOpenKey)
        tr.Close()

    End Sub

    Private Sub SignButton_Click(sender As Object, e As EventArgs) Handles SignButton.Click

        Dim byteconvert As New UnicodeEncoding()

        ' UTF-16 uses two bytes per character, so with PKCS#1 v1.5 and 1024 bits (117 bytes) about
        ' 58 characters fit.
        Dim ortaverisi As Byte() = byteconvert.GetBytes(PlainTextMemo.Text)

        Dim sonrakisifre = ortaverisifresi(ortaverisi)
        LastCipherText = sonrakisifre
        CipherTextMemo.Text = sonrakisifre
    End Sub

    Private Shared Function ortaverisifresi(ByVal dizi As Byte()) As String
        ' The generated key is replaced by the file's key, so the result depends on RSAOBJ only if
        ' its public key was saved.
        Dim sarrgg As New RSACryptoServiceProvider(1024)

        Dim tr As TextReader = New StreamReader("D:\Çalışmalar\V5.3\MyApp\openkey.txt")
        Dim xml As String = tr.ReadToEnd()
        tr.Close()
        sarrgg.FromXmlString(xml)
        ' False selects PKCS#1 v1.5, which ortaverisifreciz must match.
        Dim gg As Byte() = sarrgg.Encrypt(dizi, False)
        Return Convert.ToBase64String(gg)
    End Function

    Private Shared Function ortaverisifreciz(ByVal dizi As String) As String
        Dim son As New UnicodeEncoding
        Dim sarrgg As New RSACryptoServiceProvider(1024)

        Dim tr As TextReader = New StreamReader("D:\Çalışmalar\V5.3\MyApp\openprivate.txt")
        Dim xml As String = tr.ReadToEnd()
        tr.Close()
        sarrgg.FromXmlString(xml)
        Dim gg As Byte() = Convert.FromBase64String(dizi)
        Dim ggdecode As Byte() = sarrgg.Decrypt(gg, False)
        ' UTF-16, matching the encoding used when signing.
        Return son.GetString(ggdecode)
    End Function

    Private Sub VerifyButton_Click(sender As Object, e As EventArgs) Handles VerifyButton.Click
        Try
            ' A missing key file or no prior Sign ends here as a message.
            DecryptedTextMemo.Text = ortaverisifreciz(LastCipherText)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub LoadDataButton_Click(sender As Object, e As EventArgs) Handles LoadDataButton.Click
        Try
            ' Tables land in the form-wide oDataSet that OpenTableButton_Click reads.
            oDataSet.ReadXml(mServerpath + "App_Data/fkfk data.xml", XmlReadMode.ReadSchema)
            Dim qSorgu As New List(Of String)

            For i As Integer = 0 To oDataSet.Tables.Count - 1
                qSorgu.Add(oDataSet.Tables(i).TableName)
            Next
            GridHelper.FillComboBoxItems(TableNameBox, qSorgu, True, 12, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub OpenTableButton_Click(sender As Object, e As EventArgs) Handles OpenTableButton.Click
        Try
            ' A name not in the set yields Nothing rather than an error.
            Dim neyeGonder As New GridForm6(oDataSet.Tables(TableNameBox.Text), "", 1024, 728, "", 100, 100, "", True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, "", 0)
            Me.AddOwnedForm(neyeGonder)
            neyeGonder.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
