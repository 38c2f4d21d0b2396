Option Explicit On

Public Class ConfigTests

    <Fact>
    Public Sub EncryptionRoundTripsAndBadInputGivesEmpty()
        Dim strEncrypted As String = ValtatiaQuote.mdlEncryption.DESEncryptString("Secret text")
        Assert.NotEqual("Secret text", strEncrypted)
        Assert.Equal("Secret text", ValtatiaQuote.mdlEncryption.DESDecryptString(strEncrypted))
        ' Input that is not Base64 is expected to give an empty string rather than throw.
        Assert.Equal("", ValtatiaQuote.mdlEncryption.DESDecryptString("not base64!"))
    End Sub

    <Fact>
    Public Sub GetNodeValueFromXMLReadsTheConnectionStringOfAConfigFile()
        ' A GUID in the name keeps this temporary config file apart from any other, and Finally
        ' deletes it even when the assertion fails.
        Dim strPath As String = Path.Combine(Path.GetTempPath(), "vq_config_" & Guid.NewGuid().ToString("N") & ".config")
        File.WriteAllText(strPath, "<configuration><appSettings><add key=""FirstRun"" value=""0"" />" &
                          "<add key=""ConnectionString"" value=""Data Source=x;Initial Catalog=y"" /></appSettings></configuration>")
        Try
            ' The path names the appSettings element, and the expected value is the
            ' ConnectionString entry's, not FirstRun's.
            Assert.Equal("Data Source=x;Initial Catalog=y", ValtatiaQuote.mdlConfig.GetNodeValueFromXML("configuration/appSettings", strPath))
        Finally
            File.Delete(strPath)
        End Try
    End Sub

End Class
