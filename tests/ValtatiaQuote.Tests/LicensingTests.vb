Option Explicit On

Imports ValtatiaQuote
Imports ValtatiaQuote.ApplicationVariables

''' <summary>
''' The licence form's jobs against the licence server stand-in (stubs/LicenceServer), which refuses
''' every request: nothing is granted and nothing is stored.
''' </summary>
Public Class LicensingTests

    ''' <summary>
    ''' Counts every stored licence row using empty filters. The tests compare the count before and
    ''' after rather than expecting a fixed number.
    ''' </summary>
    Private Shared Function StoredRows() As Integer
        Return clsDatabaseFunctions.LicenseGetDataset("", "").Tables(0).Rows.Count
    End Function

    ''' <summary>
    ''' Fills every field the request needs, taking the email as a parameter so one test can leave
    ''' just that field empty.
    ''' </summary>
    Private Shared Sub Fill(ByVal frm As frmLicensing, ByVal strEmail As String)
        frm.txtCompany.Text = "Test Company"
        frm.txtAddress.Text = "1 Test Street"
        frm.txtContactName.Text = "Test Contact"
        frm.txtPhone.Text = "0800 000 000"
        frm.txtEmail.Text = strEmail
    End Sub

    <Fact>
    Public Sub TrialRequestIsRefusedAndNothingIsStored()
        Dim intRows = StoredRows()
        Using answers As New DialogAnswers(), frm As New frmLicensing
            frm.Show()
            Fill(frm, "test@example.com")
            answers.Run(AddressOf frm.btn30Trial.PerformClick)
            ' No modal window opened at all during the refused trial request.
            Assert.Empty(answers.Seen)
        End Using
        Assert.Equal(intRows, StoredRows())
    End Sub

    <Fact>
    Public Sub RequestWithAnEmptyFieldSaysSoAndSendsNothing()
        Dim intRows = StoredRows()
        Using answers As New DialogAnswers(), frm As New frmLicensing
            frm.Show()
            Fill(frm, "")
            answers.Run(AddressOf frm.btn30Trial.PerformClick)
            ' The empty email produces this single message and nothing is sent.
            Assert.Equal({"Error you must fill in company contact email."}, answers.Seen)
        End Using
        Assert.Equal(intRows, StoredRows())
    End Sub

    <Fact>
    Public Sub ActivationCodeIsRefusedAndTheFormCloses()
        Using frm As New frmLicensing
            frm.Show()
            Fill(frm, "test@example.com")
            For Each txt In {frm.txtActivationCode1, frm.txtActivationCode2, frm.txtActivationCode3, frm.txtActivationCode4}
                txt.Text = "ABC123"
            Next
            frm.btnActive.PerformClick()
            ' The refused code leaves gRegister unlicensed, and the form hides itself.
            Assert.Equal(clsLicensing.Register.Unlicensed, gRegister)
            Assert.False(frm.Visible)
        End Using
    End Sub

End Class
