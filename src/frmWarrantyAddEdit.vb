''' <summary>
''' Inserts a new warranty from the description and inactive flag when none is selected, then closes
''' the form; Exit closes without saving.
''' </summary>
Public Class frmWarrantyAddEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Function ValidateData(ByVal strData As String) As Boolean

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Dim intResult As Integer = 0

        Try
            If intResult = 0 Then
                ' Zero gWarrantyID means a new warranty, the only case that inserts a row.
                If gWarrantyID = 0 Then
                    WarrantyInsert(txtWarrantyDescription.Text, chkWarrantyInactive.Checked)
                Else
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Exit Sub skips Close, so after an error the form stays open with the entered values.
            Exit Sub
        End Try

        Close()

    End Sub

End Class
