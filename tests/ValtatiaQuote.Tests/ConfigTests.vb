Option Explicit On

Public Class ConfigTests

    <Fact>
    Public Sub EncryptionRoundTripsAndBadInputGivesEmpty()
        Dim strEncrypted As String = ValtatiaQuote.mdlEncryption.DESEncryptString("Secret text")
        Assert.NotEqual("Secret text", strEncrypted)
        Assert.Equal("Secret text", ValtatiaQuote.mdlEncryption.DESDecryptString(strEncrypted))
        Assert.Equal("", ValtatiaQuote.mdlEncryption.DESDecryptString("not base64!"))
    End Sub

End Class
