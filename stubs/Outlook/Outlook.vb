' Stands in for Outlook's interop (Microsoft.Office.Interop.Outlook); there is no Outlook or COM here.
' A mail item's Save writes the draft as a MIME .eml file into the folder that the appSetting
' "OutlookDraftsFolder" names (relative to the program's folder; "Drafts" when absent), and Display
' shows the draft in a small window. Nothing is ever sent, as with the program's own use of Outlook.
Option Strict On
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlBodyFormat
        olFormatHTML = 2
    End Enum

    Public Enum OlImportance
        olImportanceHigh = 2
    End Enum

    Public Class Application
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Return New MailItem
        End Function
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class MailItem
        Public Property [To] As String = ""
        Public Property Subject As String = ""
        Public Property HTMLBody As String = ""
        Public Property BodyFormat As OlBodyFormat = OlBodyFormat.olFormatHTML
        Public Property Importance As OlImportance
        Public Property ReadReceiptRequested As Boolean
        Public ReadOnly Property Recipients As Recipients
        Public ReadOnly Property Attachments As New Attachments
        Private strFile As String

        Public Sub New()
            Recipients = New Recipients(Me)
        End Sub

        ' Writes the draft; saving again rewrites the same file.
        Public Sub Save()
            Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(ConfigurationManager.AppSettings("OutlookDraftsFolder"), "Drafts").Replace("\"c, Path.DirectorySeparatorChar))
            Directory.CreateDirectory(folder)
            If strFile Is Nothing Then strFile = Path.Combine(folder, Date.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".eml")
            Dim boundary As String = "=_" & Guid.NewGuid().ToString("N")
            Dim eml As New StringBuilder()
            eml.Append("X-Unsent: 1" & vbCrLf & "To: " & [To] & vbCrLf & "Subject: " & Subject & vbCrLf)
            If Importance = OlImportance.olImportanceHigh Then eml.Append("Importance: High" & vbCrLf)
            eml.Append("MIME-Version: 1.0" & vbCrLf & "Content-Type: multipart/mixed; boundary=""" & boundary & """" & vbCrLf)
            eml.Append(vbCrLf & "--" & boundary & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf & vbCrLf)
            eml.Append(Convert.ToBase64String(Encoding.UTF8.GetBytes(HTMLBody), Base64FormattingOptions.InsertLineBreaks) & vbCrLf)
            For Each a As KeyValuePair(Of String, Byte()) In Attachments.Files
                eml.Append("--" & boundary & vbCrLf & "Content-Type: application/octet-stream; name=""" & a.Key & """" & vbCrLf)
                eml.Append("Content-Disposition: attachment; filename=""" & a.Key & """" & vbCrLf & "Content-Transfer-Encoding: base64" & vbCrLf & vbCrLf)
                eml.Append(Convert.ToBase64String(a.Value, Base64FormattingOptions.InsertLineBreaks) & vbCrLf)
            Next
            eml.Append("--" & boundary & "--" & vbCrLf)
            File.WriteAllText(strFile, eml.ToString())
        End Sub

        ' Shows the draft (headers, attachments and the body's text) in a window of its own.
        Public Sub Display()
            Dim body As String = WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(HTMLBody, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase), "<[^>]*>", ""))
            Dim text As String = "To: " & [To] & vbCrLf & "Subject: " & Subject & vbCrLf & "Importance: " & If(Importance = OlImportance.olImportanceHigh, "High", "Normal") &
                If(ReadReceiptRequested, vbCrLf & "Read receipt requested", "") & vbCrLf & "Attachments: " & String.Join("; ", Attachments.Files.Keys) & vbCrLf & vbCrLf & body
            Dim frm As New Form With {.Text = Subject, .Width = 640, .Height = 420}
            frm.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .Text = text})
            frm.Show()
        End Sub
    End Class

    Public Class Recipients
        Private ReadOnly mail As MailItem

        Friend Sub New(ByVal item As MailItem)
            mail = item
        End Sub

        ' True when every ';'-separated recipient looks like an e-mail address.
        Public Function ResolveAll() As Boolean
            Return mail.To.Split(";"c).All(Function(a) a.Trim() Like "?*@?*")
        End Function
    End Class

    Public Class Attachments
        Friend ReadOnly Files As New Dictionary(Of String, Byte())

        ' Takes a copy of the file, refusing one that isn't there; paths written with "\" work here too.
        Public Sub Add(ByVal Source As Object)
            Dim strPath As String = CStr(Source).Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(strPath) Then Throw New FileNotFoundException("Attachment file not found.", strPath)
            Files(Path.GetFileName(strPath)) = File.ReadAllBytes(strPath)
        End Sub
    End Class

End Namespace
