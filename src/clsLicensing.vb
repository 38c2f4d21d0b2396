Imports System.Collections.Specialized
Imports System.Net

''' <summary>
''' The licence check. Every call asks the vendor's licence server (appSetting "LicenceServer") and
''' answers from its reply; a server that can't be reached, or any reply that isn't a grant, is a
''' refusal. Nothing here makes or holds a key.
''' </summary>
Public Class clsLicensing

    Public Enum Register
        NotSet = 0
        Expired
        Licensed
        Trial
        Unlicensed
    End Enum

    Public Enum Method
        Internet
        Fax
        Email
    End Enum

    Public Function CheckActivationKey(ByVal strActivationCode As String) As Register
        Return ToRegister(Ask("activate", "code", strActivationCode))
    End Function

    Public Function CheckNumberOfPCs() As Register
        Return ToRegister(Ask("pcs", "pc", Environment.MachineName))
    End Function

    ''' <summary>
    ''' True only when the server accepts the request.
    ''' </summary>
    Public Function RequestLicense(ByVal lMethod As Method, ByVal blnTrial As Boolean, ByVal strCompany As String) As Boolean
        Return Ask("request", "method", lMethod.ToString, "trial", blnTrial.ToString, "company", strCompany) = "Accepted"
    End Function

    Public Function ValidateLicenseKey(ByVal strFileName As String) As Register
        Return ToRegister(Ask("validate", "file", IO.File.ReadAllText(strFileName)))
    End Function

    ''' <summary>
    ''' Posts the name/value pairs to the server's page and gives its reply, or "" when there is no
    ''' reply (unreachable server, error status).
    ''' </summary>
    Private Function Ask(ByVal strPage As String, ByVal ParamArray aryFields() As String) As String
        Dim nvcFields As New NameValueCollection
        For i As Integer = 0 To aryFields.Length - 1 Step 2
            nvcFields.Add(aryFields(i), aryFields(i + 1))
        Next
        Try
            Using wc As New WebClient
                Return Text.Encoding.UTF8.GetString(wc.UploadValues(System.Configuration.ConfigurationManager.AppSettings("LicenceServer") & strPage, nvcFields))
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A reply naming Licensed, Trial or Expired gives that state; anything else is Unlicensed
    ''' (never NotSet, which the licence form would turn into a trial).
    ''' </summary>
    Private Function ToRegister(ByVal strReply As String) As Register
        Select Case strReply
            Case "Licensed", "Trial", "Expired"
                Return [Enum].Parse(GetType(Register), strReply)
        End Select
        Return Register.Unlicensed
    End Function

End Class
