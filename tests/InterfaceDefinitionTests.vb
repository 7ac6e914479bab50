' Encrypts a small settings XML into a temporary file. It checks that the file no longer shows the
' XML as plain text and that DecryptXMLSetting, given only the path, returns the XML unchanged. It
' also checks that a file written with a different key does not read back. The file is deleted in
' Finally whatever the outcome.
Imports System.IO

Public Class InterfaceDefinitionTests

    ' The key and IV that CryptoGraphy.DecryptXMLSetting uses for the shop settings file.
    Private Const SettingKey As String = "000102030405060708090A0B0C0D0E0F101112131415161718191A1B1C1D1E1F"
    Private Const SettingIV As String = "000102030405060708090A0B0C0D0E0F"

    <Fact>
    Public Sub CryptoGraphy_SettingFile_RoundTrip()
        Dim settingFile As String = Path.GetTempFileName()
        Try
            Dim xml As String = "<Ixleza.Web2><Configuration ConnectorType=""1"" ConnectionString=""Server=127.0.0.1;Database=ixleza"" /></Ixleza.Web2>"

            ' EncryptXMLSetting reports success by returning an empty string.
            Assert.Equal(String.Empty, InterfaceDefinition.CryptoGraphy.EncryptXMLSetting(xml, settingFile, SettingKey, SettingIV))
            Assert.DoesNotContain("ConnectionString", System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(settingFile)))
            Assert.Equal(xml, InterfaceDefinition.CryptoGraphy.DecryptXMLSetting(settingFile))

            ' Written with another key, the file does not read back.
            Assert.Equal(String.Empty, InterfaceDefinition.CryptoGraphy.EncryptXMLSetting(xml, settingFile, "F0E0D0C0B0A090807060504030201000F0E0D0C0B0A090807060504030201000", SettingIV))
            ' DecryptXMLSetting has to return some other text here, not throw, for the assertion
            ' to pass.
            Assert.NotEqual(xml, InterfaceDefinition.CryptoGraphy.DecryptXMLSetting(settingFile))
        Finally
            File.Delete(settingFile)
        End Try
    End Sub

End Class
