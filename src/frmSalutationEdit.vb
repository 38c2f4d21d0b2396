''' <summary>
''' Lets the user edit one salutation's name. On load, the text box is filled from the salutation
''' chosen by the shared gSalutationID, and saving inserts or updates by that same ID, so the ID
''' must be set before the form opens.
''' </summary>
Public Class frmSalutationEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A gSalutationID of 0 inserts a new salutation; any other value updates that one.
            If gSalutationID = 0 Then
                clsDatabaseFunctions.SalutationInsert(Me.txtSalutationName.Text)
            Else
                clsDatabaseFunctions.SalutationUpdate(gSalutationID, Me.txtSalutationName.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try
        ' The form closes whether the save worked or not; a failure is only reported in the
        ' message box.
        Me.Close()
    End Sub

    Private Sub frmSalutationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For a new salutation (ID 0) nothing is read and the name starts empty.
        If gSalutationID <> 0 Then
            Dim ds As New xSalutationDataSet
            Dim da As New xSalutationDataAdapter
            da.Fill(ds, gSalutationID)
            Me.txtSalutationName.Text = CStr(ds.xSalutation(0).Item("SalutationName"))
        End If
    End Sub
End Class
