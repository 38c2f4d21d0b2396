''' <summary>
''' The DES string encoding of the licence rows and the mail password, handed to mdlEncryption's
''' functions.
''' </summary>
Public Class clsSecurity

    Public Function DESEncryptString(ByVal strData As String) As String
        Return mdlEncryption.DESEncryptString(strData)
    End Function

    Public Function DESDecryptString(ByVal strData As String) As String
        Return mdlEncryption.DESDecryptString(strData)
    End Function

End Class
