' Stand-in for the outside encryption component Chilkat.Crypt2 (not available here).
' Holds only what the callers (011 and 047 CryptoGraphy) use: a symmetric cipher chosen by
' name ("aes"), mode ("cbc"), key length in bits, padding scheme 0 (PKCS#7) and a key and IV
' given as encoded text ("hex"). The work is done by System.Security.Cryptography.
Imports System.Security.Cryptography

Namespace Chilkat

    Public Class Crypt2
        Implements IDisposable

        Private iKey As Byte() = New Byte() {}
        Private iIV As Byte() = New Byte() {}

        ''' <summary>Name of the cipher; only "aes" is handled.</summary>
        Public Property CryptAlgorithm As String = "aes"

        ''' <summary>Block chaining mode: "cbc" or "ecb".</summary>
        Public Property CipherMode As String = "cbc"

        ''' <summary>Key length in bits (128, 192 or 256). The key set is cut or zero-filled to it.</summary>
        Public Property KeyLength As Integer = 128

        ''' <summary>0 = PKCS#7 padding.</summary>
        Public Property PaddingScheme As Integer = 0

        ''' <summary>No unlock is needed by this component; always succeeds.</summary>
        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return True
        End Function

        Public Sub SetEncodedKey(ByVal keyStr As String, ByVal encoding As String)
            iKey = Decode(keyStr, encoding)
        End Sub

        Public Sub SetEncodedIV(ByVal ivStr As String, ByVal encoding As String)
            iIV = Decode(ivStr, encoding)
        End Sub

        Public Function EncryptBytes(ByVal inData As Byte()) As Byte()
            Using alg As SymmetricAlgorithm = CreateAlgorithm()
                Using t As ICryptoTransform = alg.CreateEncryptor()
                    Return t.TransformFinalBlock(inData, 0, inData.Length)
                End Using
            End Using
        End Function

        Public Function DecryptBytes(ByVal inData As Byte()) As Byte()
            Using alg As SymmetricAlgorithm = CreateAlgorithm()
                Using t As ICryptoTransform = alg.CreateDecryptor()
                    Return t.TransformFinalBlock(inData, 0, inData.Length)
                End Using
            End Using
        End Function

        Private Function CreateAlgorithm() As SymmetricAlgorithm
            If Not String.Equals(CryptAlgorithm, "aes", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("Cipher not supported: " & CryptAlgorithm)
            End If
            Dim alg As SymmetricAlgorithm = Aes.Create()
            Select Case LCase(CipherMode)
                Case "cbc" : alg.Mode = System.Security.Cryptography.CipherMode.CBC
                Case "ecb" : alg.Mode = System.Security.Cryptography.CipherMode.ECB
                Case Else : Throw New NotSupportedException("Cipher mode not supported: " & CipherMode)
            End Select
            If PaddingScheme <> 0 Then
                Throw New NotSupportedException("Padding scheme not supported: " & PaddingScheme)
            End If
            alg.Padding = PaddingMode.PKCS7
            alg.KeySize = KeyLength
            alg.Key = Fit(iKey, KeyLength \ 8)
            alg.IV = Fit(iIV, alg.BlockSize \ 8)
            Return alg
        End Function

        Private Shared Function Fit(ByVal data As Byte(), ByVal length As Integer) As Byte()
            Dim result(length - 1) As Byte
            Array.Copy(data, result, Math.Min(length, data.Length))
            Return result
        End Function

        Private Shared Function Decode(ByVal text As String, ByVal encoding As String) As Byte()
            Select Case LCase(encoding)
                Case "hex"
                    Dim s As String = text.Trim()
                    If s.Length Mod 2 <> 0 Then Throw New FormatException("Odd length of hex text.")
                    Dim result(s.Length \ 2 - 1) As Byte
                    For i As Integer = 0 To result.Length - 1
                        result(i) = Convert.ToByte(s.Substring(i * 2, 2), 16)
                    Next
                    Return result
                Case "base64"
                    Return Convert.FromBase64String(text)
                Case Else
                    Throw New NotSupportedException("Encoding not supported: " & encoding)
            End Select
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If iKey IsNot Nothing Then Array.Clear(iKey, 0, iKey.Length)
        End Sub

    End Class

End Namespace
