Option Strict Off
Option Explicit On
Imports ValtatiaQuoteBusinessFramework
Imports Microsoft.Win32

''' <summary>
''' Licensing form that collects company contact details and either requests a trial license or
''' checks an activation key. It stores every detail as an encrypted name/value row, and reports the
''' outcome through the shared gRegister value that is read after the form closes.
''' </summary>
Public Class frmLicensing

    ''' <summary>
    ''' Hides both generate buttons and defaults the activation method to Internet. When no license
    ''' has been requested yet (gLicRequested is False), it shows the trial button. Otherwise it
    ''' hides that button and refills the contact fields from the stored license rows, disabling
    ''' each field it finds. A field with no matching row stays empty and editable.
    ''' </summary>
    Private Sub frmLicensingError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnGenerateCode.Hide()
        Me.btnGenerateActiveCode.Hide()
        Dim VB6Security As New clsSecurity
        Dim LicenseDataset As DataSet
        Dim i As Integer

        optActivation.Value = "Internet"

        If gLicRequested = False Then
            Me.btn30Trial.Show()
            Me.txtCompany.Focus()
        Else
            Me.btn30Trial.Hide()
            ' Column 0 holds the encrypted field name and column 1 the encrypted value, as written
            ' by LicenseInsert in the click handlers, so both columns are decrypted. Rows whose
            ' decrypted name matches no Case, such as "Request 30 days", are ignored.
            LicenseDataset = clsDatabaseFunctions.LicenseGetDataset("", "")
            For i = 0 To LicenseDataset.Tables(0).Rows.Count - 1
                Select Case VB6Security.DESDecryptString(CStr(LicenseDataset.Tables(0).Rows(i).Item(0)))
                    Case "Company"
                        Me.txtCompany.Text = VB6Security.DESDecryptString(CStr(LicenseDataset.Tables(0).Rows(i).Item(1)))
                        Me.txtCompany.Enabled = False
                    Case "Address"
                        Me.txtAddress.Text = VB6Security.DESDecryptString(CStr(LicenseDataset.Tables(0).Rows(i).Item(1)))
                        Me.txtAddress.Enabled = False
                    Case "Contact"
                        Me.txtContactName.Text = VB6Security.DESDecryptString(CStr(LicenseDataset.Tables(0).Rows(i).Item(1)))
                        Me.txtContactName.Enabled = False
                    Case "Phone"
                        Me.txtPhone.Text = VB6Security.DESDecryptString(CStr(LicenseDataset.Tables(0).Rows(i).Item(1)))
                        Me.txtPhone.Enabled = False
                    Case "Email"
                        Me.txtEmail.Text = VB6Security.DESDecryptString(CStr(LicenseDataset.Tables(0).Rows(i).Item(1)))
                        Me.txtEmail.Enabled = False
                End Select
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Each code box moves focus to the next once it holds exactly 6 characters. The fourth box
    ''' moves focus to btnActive, so typing 24 characters walks through all four boxes without
    ''' touching the mouse.
    ''' </summary>
    Private Sub txtActivationCode1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode1.ValueChanged
        If Me.txtActivationCode1.TextLength = 6 Then Me.txtActivationCode2.Focus()
    End Sub

    Private Sub txtActivationCode2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode2.ValueChanged
        If Me.txtActivationCode2.TextLength = 6 Then Me.txtActivationCode3.Focus()
    End Sub

    Private Sub txtActivationCode3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode3.ValueChanged
        If Me.txtActivationCode3.TextLength = 6 Then Me.txtActivationCode4.Focus()
    End Sub

    Private Sub txtActivationCode4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode4.ValueChanged
        If Me.txtActivationCode4.TextLength = 6 Then Me.btnActive.Focus()
    End Sub

    ''' <summary>
    ''' Checks the entered activation key, stores contact details when the key yields Trial, and
    ''' sets gRegister before closing the form. Validation failures leave the form open.
    ''' </summary>
    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim lLic As New clsLicensing
        Dim VB6Security As New clsSecurity
        Dim strActivationCode As String
        Dim strFieldValue As String
        Dim strFieldName As String

        ' LCase makes the company comparison case-insensitive, and only the first code box is
        ' compared. On a match, the handler reveals btnGenerateCode and clears both fields, and no
        ' key check or validation runs.
        If LCase(Me.txtCompany.Text) = "valtatia" And Me.txtActivationCode1.Text = "<MASTER_CODE>" Then
            Me.btnGenerateCode.Show()
            Me.txtActivationCode1.Text = ""
            Me.txtCompany.Text = ""
        Else

            ' Checks run in this order and stop at the first empty field with a message. Unlike
            ' the trial request, email is not required here.
            If String.IsNullOrEmpty(Me.txtCompany.Text) Then
                MsgBox("Error you must fill in company name.", MsgBoxStyle.OkOnly, "Error Data")
            ElseIf String.IsNullOrEmpty(Me.txtAddress.Text) Then
                MsgBox("Error you must fill in company address.", MsgBoxStyle.OkOnly, "Error Data")
            ElseIf String.IsNullOrEmpty(Me.txtContactName.Text) Then
                MsgBox("Error you must fill in company contact name.", MsgBoxStyle.OkOnly, "Error Data")
            ElseIf String.IsNullOrEmpty(Me.txtPhone.Text) Then
                MsgBox("Error you must fill in company contact phone.", MsgBoxStyle.OkOnly, "Error Data")
            Else

                ' The four boxes are joined with no separator or padding. Four full boxes give a
                ' 24-character key, but a box with only 4 characters shortens the key to 22, and
                ' CheckActivationKey receives it as is.
                strActivationCode = Me.txtActivationCode1.Text & Me.txtActivationCode2.Text & Me.txtActivationCode3.Text & Me.txtActivationCode4.Text

                ' gRegister is shared state. Each branch below either keeps this result or
                ' replaces it before closing.
                gRegister = lLic.CheckActivationKey(strActivationCode)
                Select Case gRegister
                    ' Reassigning Expired leaves the value unchanged. The form simply closes.
                    Case clsLicensing.Register.Expired
                        gRegister = clsLicensing.Register.Expired
                        Me.Close()
                    Case clsLicensing.Register.Licensed
                        Me.Close()
                    ' Only a Trial result writes the five contact rows, each name and value
                    ' encrypted separately. The rows are written in the same order that the Load
                    ' handler reads back. gRegister is then overwritten by CheckNumberOfPCs, so
                    ' the final state comes from that check rather than from the key.
                    Case clsLicensing.Register.Trial
                        strFieldName = VB6Security.DESEncryptString("Company")
                        strFieldValue = VB6Security.DESEncryptString(Me.txtCompany.Text)
                        clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                        strFieldName = VB6Security.DESEncryptString("Address")
                        strFieldValue = VB6Security.DESEncryptString(Me.txtAddress.Text)
                        clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                        strFieldName = VB6Security.DESEncryptString("Contact")
                        strFieldValue = VB6Security.DESEncryptString(Me.txtContactName.Text)
                        clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                        strFieldName = VB6Security.DESEncryptString("Phone")
                        strFieldValue = VB6Security.DESEncryptString(Me.txtPhone.Text)
                        clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                        strFieldName = VB6Security.DESEncryptString("Email")
                        strFieldValue = VB6Security.DESEncryptString(Me.txtEmail.Text)
                        clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                        gRegister = lLic.CheckNumberOfPCs()
                        Me.Close()
                    Case clsLicensing.Register.Unlicensed
                        Me.Close()
                    ' A key result of NotSet is turned into Trial here, but no contact rows are
                    ' written, unlike the Trial branch above.
                    Case clsLicensing.Register.NotSet
                        gRegister = clsLicensing.Register.Trial
                        Me.Close()
                    Case Else
                        Me.Close()
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requests a trial license through the chosen activation method. All five contact fields,
    ''' including email, must be filled.
    ''' </summary>
    Private Sub btn30Trial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30Trial.Click
        Dim License As New clsLicensing
        Dim VB6Security As New clsSecurity
        Dim lMethod As clsLicensing.Method
        Dim strFieldName As String
        Dim strFieldValue As String

        If String.IsNullOrEmpty(Me.txtCompany.Text) Then
            MsgBox("Error you must fill in company name.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(Me.txtAddress.Text) Then
            MsgBox("Error you must fill in company address.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(Me.txtContactName.Text) Then
            MsgBox("Error you must fill in company contact name.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(Me.txtPhone.Text) Then
            MsgBox("Error you must fill in company contact phone.", MsgBoxStyle.OkOnly, "Error Data")
        ElseIf String.IsNullOrEmpty(Me.txtEmail.Text) Then
            MsgBox("Error you must fill in company contact email.", MsgBoxStyle.OkOnly, "Error Data")
        Else

            ' Translates the option control's text into clsLicensing.Method. The text must equal
            ' "Internet", "Fax" or "Email" exactly for one of these Cases to apply.
            Select Case optActivation.Value
                Case "Internet"
                    lMethod = clsLicensing.Method.Internet
                Case "Fax"
                    lMethod = clsLicensing.Method.Fax
                Case "Email"
                    lMethod = clsLicensing.Method.Email
            End Select
            ' Rows are written only when RequestLicense returns True. On False, nothing is stored
            ' and this handler shows no message, so the form stays open for another try.
            If License.RequestLicense(lMethod, True, txtCompany.Text) Then

                ' The request row records when the trial was asked for. It is stored beside the
                ' contact rows, in the same encrypted name/value form.
                strFieldName = VB6Security.DESEncryptString("Request 30 days")
                ' The timestamp is stored as formatted text in day/month/year order, not as a date
                ' value, so any reader must parse it with the same pattern.
                strFieldValue = VB6Security.DESEncryptString(Format(Now, "dd/MM/yyyy hh:mm:ss"))
                clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                strFieldName = VB6Security.DESEncryptString("Company")
                strFieldValue = VB6Security.DESEncryptString(Me.txtCompany.Text)
                clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                strFieldName = VB6Security.DESEncryptString("Address")
                strFieldValue = VB6Security.DESEncryptString(Me.txtAddress.Text)
                clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                strFieldName = VB6Security.DESEncryptString("Contact")
                strFieldValue = VB6Security.DESEncryptString(Me.txtContactName.Text)
                clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                strFieldName = VB6Security.DESEncryptString("Phone")
                strFieldValue = VB6Security.DESEncryptString(Me.txtPhone.Text)
                clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                strFieldName = VB6Security.DESEncryptString("Email")
                strFieldValue = VB6Security.DESEncryptString(Me.txtEmail.Text)
                clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)

                MsgBox("Your request has been sent to Valtatia. You will receive an activation key in your email.")
            Else
            End If
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a file picker and passes the chosen path to ValidateLicenseKey. Cancelling the dialog
    ''' does nothing. This button only becomes visible through the company-and-code match in
    ''' btnActive_Click.
    ''' </summary>
    Private Sub btnGenerateCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateCode.Click
        Dim License As New clsLicensing
        Dim oDialog As New OpenFileDialog
        Dim strFileName As String
        If oDialog.ShowDialog = DialogResult.OK Then
            strFileName = oDialog.FileName
            License.ValidateLicenseKey(strFileName)
        End If
    End Sub

    ''' <summary>
    ''' Writes three fixed rows: company name, an IsTrial flag of "1", and an expire date
    ''' reformatted day-first. Each row is encrypted like the contact rows.
    ''' </summary>
    Private Sub btnGenerateActiveCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateActiveCode.Click
        Dim VB6Security As New clsSecurity
        Dim strFieldName As String
        Dim strFieldValue As String

        ' Any exception ends the sequence at that insert. Rows already written remain, and the
        ' empty Catch shows nothing to the user.
        Try
            strFieldName = VB6Security.DESEncryptString("Company")
            strFieldValue = VB6Security.DESEncryptString("Valtatia")
            clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)
            strFieldName = VB6Security.DESEncryptString("IsTrial")
            strFieldValue = VB6Security.DESEncryptString("1")
            clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)
            strFieldName = VB6Security.DESEncryptString("ExpireDate")
            ' CDate parses the literal using the current culture before Format rewrites it as
            ' dd/MM/yyyy. The stored day and month therefore depend on the machine's regional
            ' settings.
            strFieldValue = VB6Security.DESEncryptString(Format(CDate("12/10/2008"), "dd/MM/yyyy"))
            clsDatabaseFunctions.LicenseInsert(strFieldName, strFieldValue)


        Catch ex As Exception

        End Try

    End Sub

End Class
