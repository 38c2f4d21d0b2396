Imports System.Security.Cryptography
Imports System.IO
Friend Module mdlEncryption

#Region "DES Enc/Dec String"

    ''' <summary>
    ''' Reassigned with a new provider at the start of each DES call.
    ''' </summary>
    Dim mCSP As SymmetricAlgorithm
    Dim ByteConverter As New System.Text.ASCIIEncoding()
    ''' <summary>
    ''' Key and IV are the ASCII bytes of fixed strings shared by both DES functions; DES needs 8
    ''' bytes for each, and any other length throws when assigned, which the callers turn into an
    ''' empty result.
    ''' </summary>
    Dim mCSPKey As Byte() = ByteConverter.GetBytes("KEY_HERE")
    Dim mCSPIV As Byte() = ByteConverter.GetBytes("IV__HERE")

    ''' <summary>
    ''' Encrypts the UTF-8 bytes with DES in the provider's default CBC mode and PKCS7 padding and
    ''' returns Base64, or an empty string on failure; e.g. 5 ASCII characters pad to one 8-byte
    ''' block, giving 12 Base64 characters.
    ''' </summary>
    Public Function DESEncryptString(ByVal strData As String) As String

        DESEncryptString = ""

        Try

            mCSP = SetEnc()
            mCSP.Key = mCSPKey
            mCSP.IV = mCSPIV

            Dim encryptor As ICryptoTransform = mCSP.CreateEncryptor(mCSP.Key, mCSP.IV)
            Dim encrypted() As Byte = System.Text.Encoding.UTF8.GetBytes(strData)
            Dim mStream As New MemoryStream()
            Dim cStream As New CryptoStream(mStream, encryptor, CryptoStreamMode.Write)
            cStream.Write(encrypted, 0, encrypted.Length)
            ' FlushFinalBlock writes the padded last block; without it the output would be cut
            ' short.
            cStream.FlushFinalBlock()
            cStream.Close()
            Return Convert.ToBase64String(mStream.ToArray())

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Reverses DESEncryptString with the same key and IV; invalid Base64, a different key or bad
    ''' padding makes it return an empty string.
    ''' </summary>
    Public Function DESDecryptString(ByVal strData As String) As String

        DESDecryptString = ""

        Try

            mCSP = SetEnc()
            mCSP.Key = mCSPKey
            mCSP.IV = mCSPIV

            Dim decryptor As ICryptoTransform = mCSP.CreateDecryptor(mCSP.Key, mCSP.IV)

            Dim decrypted() As Byte = Convert.FromBase64String(strData)
            Dim mStream As New MemoryStream()
            Dim cStream As New CryptoStream(mStream, decryptor, CryptoStreamMode.Write)
            cStream.Write(decrypted, 0, decrypted.Length)
            cStream.FlushFinalBlock()
            cStream.Close()
            Return System.Text.Encoding.UTF8.GetString(mStream.ToArray())

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Both DES functions call this without the argument, so they always get single DES.
    ''' </summary>
    Private Function SetEnc(Optional ByVal blnTripleDES As Boolean = False) As Security.Cryptography.SymmetricAlgorithm
        Try
            If blnTripleDES = False Then
                Return New Security.Cryptography.DESCryptoServiceProvider
            Else
                Return New Security.Cryptography.TripleDESCryptoServiceProvider
            End If
        Catch ex As Exception
            Return New Security.Cryptography.DESCryptoServiceProvider
        End Try
    End Function

#End Region

#Region "RSA Encrypt String"

    Public Function RSAEncrypt(ByVal strData As String) As String

        Try
            'Initialise the bytes variable i.e. bytes to be encrypted
            Dim bytesToEncrypt As Byte()
            Dim bytesEncrypted As Byte()
            Dim ByteConverter As New System.Text.ASCIIEncoding()
            bytesToEncrypt = ByteConverter.GetBytes(strData)

            ' The parameterless constructor makes a new random key pair on each call, and False
            ' selects PKCS#1 v1.5 padding rather than OAEP.
            Dim RsaCryptServ As New Security.Cryptography.RSACryptoServiceProvider()
            bytesEncrypted = RsaCryptServ.Encrypt(bytesToEncrypt, False)
            RSAEncrypt = ByteConverter.GetString(bytesEncrypted)

        Catch ex As Exception

        End Try

        Return strData

    End Function

    Public Function RSADecrypt(ByVal strData As String) As String

        Try
            'Initialise the bytes variable i.e. bytes to be decrypted
            Dim bytesToDecrypt As Byte()
            Dim bytesDecrypted As Byte()
            Dim ByteConverter As New System.Text.ASCIIEncoding()

            bytesToDecrypt = ByteConverter.GetBytes(strData)

            Dim RsaCryptServ As New Security.Cryptography.RSACryptoServiceProvider()
            ' False selects PKCS#1 v1.5 padding, as in RSAEncrypt.
            bytesDecrypted = RsaCryptServ.Decrypt(bytesToDecrypt, False)
            RSADecrypt = ByteConverter.GetString(bytesDecrypted)

        Catch ex As Exception

        End Try

        Return strData

    End Function

#End Region

End Module
