''' <summary>
''' Adds or edits one lead time record, chosen by the shared gLeadTimeID: zero means a new record,
''' and any other value names the record to edit. Load fills the fields from that record, and Save
''' writes them back.
''' </summary>
Public Class frmLeadTimeAddEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData As String) As Boolean

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try

            ' Same test as in Load, so a zero ID inserts a new record and a nonzero ID updates the
            ' record that was shown.
            If gLeadTimeID = 0 Then

                clsDatabaseFunctions.LeadTimeInsert(Me.txtLeadTimeDescription.Text, Me.chkLeadTimeInactive.Checked)
            Else

                clsDatabaseFunctions.LeadTimeUpdate(gLeadTimeID, Me.txtLeadTimeDescription.Text, Me.chkLeadTimeInactive.Checked)

            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
            Exit Sub
        End Try

        ' Reached only when the save raised no error; after an error the dialog stays open.
        Me.Close()
    End Sub

    Private Sub frmLeadTimeAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With a zero ID the fields stay blank for a new entry.
        If gLeadTimeID <> 0 Then

            Dim mData As DataSet
            mData = clsDatabaseFunctions.LeadTimeGetDatasetByLeadTimeID(gLeadTimeID)

            ' Reads only the first row of the first table.
            Me.txtLeadTimeDescription.Text = CStr(mData.Tables(0).Rows(0).Item("LeadTimeDescription"))
            Me.chkLeadTimeInactive.Checked = CBool(mData.Tables(0).Rows(0).Item("LeadTimeIsActive"))

        End If
    End Sub
End Class
