''' <summary>
''' Adds or edits one stage record, with the shared gStageID choosing the mode. On load, a nonzero
''' ID fills the description box and checkbox from the database. On save, zero inserts a new stage
''' and any other value updates that stage, in both cases passing the text box and checkbox values
''' to clsDatabaseFunctions.
''' </summary>
Public Class frmStageAddEdit


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    'validation check
    Private Function ValidateData(ByVal strData As String) As Boolean

    End Function
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try

            ' Zero means no stage was picked, so a new row is inserted; any other value names the
            ' stage to update.
            If gStageID = 0 Then

                clsDatabaseFunctions.StageInsert(Me.txtStageDescription.Text, Me.chkStageInactive.Checked)

            Else

                clsDatabaseFunctions.StageUpdate(gStageID, Me.txtStageDescription.Text, Me.chkStageInactive.Checked)

            End If

        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)

        End Try
        ' This sits after the Try block, so the form closes whether the save succeeded or an error
        ' was shown.
        Me.Close()

    End Sub

    Private Sub frmStageAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any nonzero gStageID loads the description and active state from the first row of the first table.
        If gStageID Then
            Dim ds As DataSet = clsDatabaseFunctions.StageGetDatasetByStageID(gStageID)
            Me.txtStageDescription.Text = CStr(ds.Tables(0).Rows.Item(0).Item("StageDescription"))
            Me.chkStageInactive.Checked = CBool(ds.Tables(0).Rows.Item(0).Item("StageIsActive"))
        End If

    End Sub
End Class
