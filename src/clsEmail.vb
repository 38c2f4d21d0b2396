' Sends one email through a configured SMTP server after first making sure a Windows service named
' smtpsvc is installed and running. SendEmail calls CheckSMTPService first and stops with its code
' if that is not No_Error. It then checks the recipient, builds a MailMessage from the private
' string fields, adds file attachments when blnAttachment is set, and sends. Every outcome is
' reported as an Error_codes value rather than as an exception.
Imports System
Imports System.Text
Imports System.Net
Imports System.Net.Mail
Imports Microsoft.Win32

Public Class clsEmail

  ''' <summary>
  ''' Returned by SendEmail and CheckSMTPService; No_Error is 0, so an Error_codes variable that was
  ''' never assigned already means success.
  ''' </summary>
  Public Enum Error_codes
    No_Error = 0
    No_Service_Installed = 1
    Cant_Start_Service = 2
    No_Email_Address = 3
    Error_Sending_Email = 4
  End Enum

  Private arlAttachments As ArrayList
  Private strAddressFrom As String = ""
  Private strAddressTo As String = ""
  Private strCC As String = ""
  Private strBCC As String = ""
  Private strSubject As String = ""
  Private strBody As String = ""
  Private strPassword As String = ""
  Private strServer As String = ""
  Private strUser As String = ""
  ''' <summary>
  ''' File paths used to build attachments; they are read only when blnAttachment is True, and a
  ''' Nothing array adds no attachments.
  ''' </summary>
  Private arrAttachments() As String
  Private blnAttachment As Boolean

  Public Sub New(ByVal ConnectionString As String, ByVal strAttachments As String)
  End Sub

  Public Function SendEmail() As Error_codes
    Dim str As New StringBuilder
    Dim sec As New clsSecurity
    Dim strError As Error_codes

    ' The service check comes before the address check, so a missing or unstartable service is
    ' reported even when no recipient is set.
    strError = CheckSMTPService()
    If strError <> Error_codes.No_Error Then Return strError

    str.Append(strBody)
    str.Append(vbCrLf)

    If String.IsNullOrEmpty(strAddressTo) Then
      strError = Error_codes.No_Email_Address
      Return strError
    End If
    Dim mail As New MailMessage(Trim(strAddressFrom), Trim(strAddressTo))
    With mail
      ' The whole trimmed string becomes one MailAddress, so each of the CC and BCC fields holds a
      ' single address.
      If Not String.IsNullOrEmpty(strCC) Then .CC.Add(New MailAddress(Trim(strCC)))
      If Not String.IsNullOrEmpty(strBCC) Then .Bcc.Add(New MailAddress(Trim(strBCC)))
      .Subject = Trim(strSubject)
      .Body = str.ToString
      If blnAttachment = True Then
        ' The list is rebuilt from arrAttachments on every send.
        arlAttachments = New ArrayList
        If Not IsNothing(arrAttachments) Then
          For i As Integer = 0 To arrAttachments.Length - 1
            arlAttachments.Add(New System.Net.Mail.Attachment(arrAttachments(i)))
          Next
        End If
        If Not IsNothing(arlAttachments) Then
          For Each att As Attachment In arlAttachments
            .Attachments.Add(att)
          Next
        End If
      End If
    End With

    Try
      Dim smtp As New SmtpClient(strServer)
      ' The stored password is passed through DESDecryptString before it is used as the network
      ' credential.
      strPassword = sec.DESDecryptString(strPassword)
      smtp.Credentials = New System.Net.NetworkCredential(strUser, strPassword)
      smtp.Send(mail)
      strError = Error_codes.No_Error
    Catch ex As Exception
      strError = Error_codes.Error_Sending_Email
    End Try

    Return strError
  End Function

  Private Function CheckSMTPService() As Error_codes
    Dim strError As Error_codes
    Dim blnFound As Boolean
    Dim Serv As ServiceProcess.ServiceController
    ' Scans every installed service and compares names case-insensitively, so SMTPSVC and SmtpSvc
    ' both match.
    Dim svc() As ServiceProcess.ServiceController = ServiceProcess.ServiceController.GetServices
    Serv = Nothing
    blnFound = False

    For Each Serv In svc
      If Serv.ServiceName.ToLower() = "smtpsvc" Then
        blnFound = True
        Exit For
      End If
    Next

    If Not blnFound Then
      strError = Error_codes.No_Service_Installed '"Service not installed"
    Else
      ' Start only requests the start and returns No_Error without waiting for Running; when the
      ' service is already running, strError keeps its default of 0, which is No_Error.
      If Serv.Status <> ServiceProcess.ServiceControllerStatus.Running Then 'startservice
        Try
          Serv.Start()
          strError = Error_codes.No_Error
        Catch
          strError = Error_codes.Cant_Start_Service
        End Try
      End If
    End If

    Return strError
  End Function

End Class
