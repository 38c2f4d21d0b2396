''' <summary>
''' Asks for a user name and password and checks them against the Login table. A right login sets
''' gResult above 0, gUsername and gUserID and closes; a wrong or empty one says so and the user may
''' try again or cancel (gResult stays 0).
''' </summary>
Public Class frmLogin

    ''' <summary>
    ''' The start passes False; the flag changes nothing here.
    ''' </summary>
    Public Sub New(ByVal blnReLogin As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        ' An empty entry is refused before the look-up, since "" means no filter to the Login procedure.
        If txtUsername.Text = "" Or txtPassword.Text = "" Then
            MsgBox("Please enter your user name and password.", MsgBoxStyle.Information, "Invalid Login")
        ElseIf clsDatabaseFunctions.LoginGetDataset(txtUsername.Text, txtPassword.Text).Tables(0).Rows.Count = 0 Then
            MsgBox("Invalid user name or password! Please try again.", MsgBoxStyle.Information, "Invalid Login")
        Else
            gUsername = txtUsername.Text
            gUserID = clsDatabaseFunctions.UsersGetDataset(gUsername, "", True).Tables(0).Rows(0).Item(0)
            gResult = 1
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
