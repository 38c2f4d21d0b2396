''' <summary>
''' Add/edit dialog for one referral, driven by the shared gReferralID: zero means a new referral,
''' and any other value means an existing one. For an existing referral, Load fills the fields, and
''' Save &amp; Exit writes them back through clsDatabaseFunctions.
''' </summary>
Public Class frmReferralAddEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Function ValidateData(ByVal strData As String) As Boolean

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try
            ' A zero ID inserts a new referral; otherwise the existing row with that ID is updated
            ' from the same two fields.
            If gReferralID = 0 Then
                clsDatabaseFunctions.ReferralInsert(txtReferralDescription.Text, chkReferralInactive.Checked)
            Else
                clsDatabaseFunctions.ReferralUpdate(gReferralID, txtReferralDescription.Text, chkReferralInactive.Checked)
            End If

        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try

        ' The form closes whether the save succeeded or the error message was shown.
        Me.Close()

    End Sub

    Private Sub frmReferralAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fields are filled only when editing; for a new referral they keep their designer
        ' defaults.
        If gReferralID <> 0 Then
            Dim DS As DataSet = clsDatabaseFunctions.ReferralGetDatasetByReferralID(gReferralID)
            ' The description and active state are loaded, and at least one row must come back for this ID.
            txtReferralDescription.Text = CStr(DS.Tables(0).Rows(0)("ReferralDescription"))
            chkReferralInactive.Checked = CBool(DS.Tables(0).Rows(0)("ReferralIsActive"))
        End If

    End Sub

End Class
