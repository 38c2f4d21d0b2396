Public Class frmConfigurationEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' An empty gConfigurationKey inserts a new setting; otherwise that key's value is updated.
            If gConfigurationKey = "" Then
                clsDatabaseFunctions.ConfigurationInsert(Me.txtKey.Text, Me.txtValue.Text)
            Else
                clsDatabaseFunctions.ConfigurationUpdate(gConfigurationKey, Me.txtValue.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub frmConfigurationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If gConfigurationKey <> "" Then
            Dim ds As DataSet = clsDatabaseFunctions.ConfigurationGetDataset(gConfigurationKey, "", "")
            ' The key names the setting that Save updates, so it is not edited here.
            Me.txtKey.Text = gConfigurationKey
            Me.txtKey.ReadOnly = True
            Me.txtValue.Text = CStr(ds.Tables(0).Rows(0).Item("ConfigurationValue"))
        End If
    End Sub
End Class
