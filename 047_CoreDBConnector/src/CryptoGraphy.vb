' Round-trips XML settings through Chilkat's Crypt2. EncryptXMLSetting parses the XML, serializes
' it to memory, encrypts the bytes and overwrites the target file; DecryptXMLSetting reads the
' file, decrypts it and reparses it. Both build the cipher from the same module properties, IV and
' key, so a file reads back only while these match.
Imports System.IO
Imports Chilkat
Imports System.Xml

Public Module CryptoGraphy


    Private iXMLCryptAlgorithm As String = "aes"

    Private iXMLCiphermode As String = "cbc"

    ''' <summary>
    ''' Key length in bits for Crypt2.KeyLength; CInt turns "128" into 128.
    ''' </summary>
    Private iXMLKeyLenght As Integer = CInt("128")

    Private iXMLPaddingScheme As Integer = 0

    ''' <summary>
    ''' Encoding of the IV and key strings given to SetEncodedIV and SetEncodedKey; the file itself
    ''' holds raw encrypted bytes.
    ''' </summary>
    Private iXMLEncodingMode As String = "hex"

    Public Sub EncryptXMLSetting(ByVal xmldata As String, ByVal file As String)
        Dim mem As New MemoryStream
        Dim doc As New XmlDocument()
        ' LoadXml throws on malformed input before the file is opened, so an invalid string never
        ' replaces existing settings.
        doc.LoadXml(xmldata)
        doc.Save(mem)
        Dim crypt As New Crypt2
        crypt.CryptAlgorithm = XMLCryptAlgorithm
        crypt.CipherMode = XMLCiphermode
        crypt.KeyLength = XMLKeyLenght
        crypt.PaddingScheme = XMLPaddingScheme
        crypt.SetEncodedIV("000102030405060708090A0B0C0D0E0F", XMLEncodingMode)
        crypt.SetEncodedKey("000102030405060708090A0B0C0D0E0F101112131415161718191A1B1C1D1E1F", XMLEncodingMode)
        crypt.UnlockComponent(UnlockStringCrypt)
        Dim encrypteddata As Byte() = crypt.EncryptBytes(mem.ToArray)
        ' FileMode.Create truncates any existing file, so the old settings are fully replaced.
        Dim fs As New IO.FileStream(file, FileMode.Create)
        fs.Write(encrypteddata, 0, encrypteddata.Length)
        fs.Close()
    End Sub


    Public Function DecryptXMLSetting(ByVal File As String) As String
        Try
            Dim crypt As New Crypt2
            crypt.CryptAlgorithm = XMLCryptAlgorithm
            crypt.CipherMode = XMLCiphermode
            crypt.KeyLength = XMLKeyLenght
            crypt.PaddingScheme = XMLPaddingScheme
            crypt.SetEncodedIV("000102030405060708090A0B0C0D0E0F", XMLEncodingMode)
            crypt.SetEncodedKey("000102030405060708090A0B0C0D0E0F101112131415161718191A1B1C1D1E1F", XMLEncodingMode)
            crypt.UnlockComponent(UnlockStringCrypt)
            Dim doc As New XmlDocument()
            ' A missing file, a failed decryption or decrypted bytes that are not well-formed XML
            ' all fall to the catch below.
            Dim mem As New System.IO.MemoryStream(crypt.DecryptBytes(IO.File.ReadAllBytes(File)))
            doc.Load(mem)
            Return doc.InnerXml

        Catch ex As Exception
            Throw New InvalidDataException("Settings file could not be read or decrypted: " & File, ex)
        End Try
        Return Nothing
    End Function

    Public ReadOnly Property UnlockStringCrypt As String
        Get
            Dim str As String = "CHILKAT_UNLOCK_CODE"
            Return str
        End Get
    End Property

    Public ReadOnly Property XMLCryptAlgorithm As String
        Get
            Return iXMLCryptAlgorithm
        End Get
    End Property

    Public ReadOnly Property XMLCiphermode As String
        Get
            Return iXMLCiphermode
        End Get
    End Property

    Public ReadOnly Property XMLKeyLenght As Integer
        Get
            Return iXMLKeyLenght
        End Get
    End Property

    Public ReadOnly Property XMLPaddingScheme As Integer
        Get
            Return iXMLPaddingScheme
        End Get
    End Property

    Public ReadOnly Property XMLEncodingMode As String
        Get
            Return iXMLEncodingMode
        End Get
    End Property

End Module
