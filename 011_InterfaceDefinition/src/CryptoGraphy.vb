' Encrypts an XML string into a file and decrypts such a file back into XML text, using the
' Chilkat Crypt2 component. Both methods configure Crypt2 the same way from the module's read-only
' settings (algorithm, cipher mode, key length, padding and the text encoding of key and IV) and
' unlock it before use. A change to any setting therefore affects writing and reading alike.
' Encrypted files hold only raw cipher bytes and record neither the settings nor the IV, so a file
' decrypts only under the same configuration.
Imports System.IO
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.Common
Imports System.Web
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.Xml
Imports Microsoft.VisualBasic.FileIO

Public Module CryptoGraphy


    Public ReadOnly Property UnlockStringCrypt() As String
        Get
            Return "YOUR_CHILKAT_UNLOCK_CODE"
        End Get
    End Property


    ''' <summary>
    ''' Returns String.Empty on success or the exception message on failure. The XML is parsed
    ''' first, so malformed input fails before any file is created. Key and IV arrive as text in
    ''' XMLEncodingMode.
    ''' </summary>
    Public Function EncryptXMLSetting(ByVal xmldata As String, ByVal file As String, ByVal Key As String, ByVal IV As String) As String
        Dim crypt As Chilkat.Crypt2 = Nothing
        Dim fh As FileStream = Nothing
        Dim result As String = String.Empty
        Try


            Dim ms As New MemoryStream()
            Dim xmlDoc As New XmlDocument
            xmlDoc.LoadXml(xmldata)
            xmlDoc.Save(ms)

            crypt = New Chilkat.Crypt2
            crypt.CryptAlgorithm = XMLCryptAlgorithm
            crypt.CipherMode = XMLCiphermode
            crypt.KeyLength = XMLKeyLenght
            crypt.PaddingScheme = XMLPaddingScheme
            crypt.SetEncodedIV(IV, XMLEncodingMode)
            crypt.SetEncodedKey(Key, XMLEncodingMode)
            crypt.UnlockComponent(UnlockStringCrypt)


            ' Encrypts the document bytes exactly as XmlDocument saved them, including any
            ' declaration it writes.
            Dim hexStr As Byte() = crypt.EncryptBytes(ms.ToArray())

            ' FileMode.Create overwrites an existing file at this path.
            fh = New FileStream(file, FileMode.Create)
            fh.Write(hexStr, 0, hexStr.Length)

        Catch ex As Exception
            result = ex.Message
        Finally
            ' Each cleanup call has its own Try, so a stream or object left as Nothing by an
            ' earlier failure does not stop the remaining disposal.
            Try
                fh.Close()
            Catch ex As Exception

            End Try
            Try
                fh.Dispose()
            Catch ex As Exception

            End Try
            Try
                crypt.Dispose()
            Catch ex As Exception

            End Try
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns the decrypted document's InnerXml, or String.Empty on any failure, such as a missing
    ''' file, a wrong key or bytes that are not well-formed XML.
    ''' </summary>
    Public Function DecryptXMLSetting(ByVal File As String) As String
        Dim crypt As Chilkat.Crypt2 = Nothing
        Dim ms As MemoryStream = Nothing

        Try
            crypt = New Chilkat.Crypt2
            crypt.CryptAlgorithm = XMLCryptAlgorithm
            crypt.CipherMode = XMLCiphermode
            crypt.KeyLength = XMLKeyLenght
            crypt.PaddingScheme = XMLPaddingScheme
            ' Decryption takes this fixed IV and key instead of parameters, so only files
            ' encrypted with the same pair read back.
            crypt.SetEncodedIV("000102030405060708090A0B0C0D0E0F", XMLEncodingMode)
            crypt.SetEncodedKey("000102030405060708090A0B0C0D0E0F101112131415161718191A1B1C1D1E1F", XMLEncodingMode)
            crypt.UnlockComponent(UnlockStringCrypt)

            Dim xmlDoc As New XmlDocument
            Dim b() As Byte = crypt.DecryptBytes(System.IO.File.ReadAllBytes(File))
            ms = New MemoryStream(b)
            xmlDoc.Load(ms)
            Return xmlDoc.InnerXml

        Catch ex As Exception
            Return String.Empty
        Finally
            Try
                ms.Close()
            Catch ex As Exception

            End Try
            Try
                ms.Dispose()
            Catch ex As Exception

            End Try
            Try
                crypt.Dispose()
            Catch ex As Exception

            End Try
        End Try
    End Function

    Private iXMLCryptAlgorithm As String = "aes"
    Public ReadOnly Property XMLCryptAlgorithm() As String
        Get
            Return iXMLCryptAlgorithm
        End Get
    End Property

    Private iXMLCiphermode As String = "cbc"
    Public ReadOnly Property XMLCiphermode() As String
        Get
            Return iXMLCiphermode
        End Get
    End Property

    ''' <summary>
    ''' The string literal is converted to the Integer 128 when the module initializes.
    ''' </summary>
    Private iXMLKeyLenght As Integer = "128"
    Public ReadOnly Property XMLKeyLenght() As Integer
        Get
            Return iXMLKeyLenght
        End Get
    End Property

    Private iXMLPaddingScheme As Integer = 0
    Public ReadOnly Property XMLPaddingScheme() As Integer
        Get
            Return iXMLPaddingScheme
        End Get
    End Property

    Private iXMLEncodingMode As String = "hex"
    Public ReadOnly Property XMLEncodingMode() As String
        Get
            Return iXMLEncodingMode
        End Get
    End Property


End Module
