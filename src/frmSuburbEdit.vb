''' <summary>
''' Form that saves a typed suburb only if it is not already stored. Saving rejects blank input,
''' asks ValidateData whether the suburb lookup returns any rows, inserts only when none do, then
''' closes. A failed lookup shows its message and leaves the form open.
''' </summary>
Public Class frmSuburbEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True only when the suburb already exists; no rows give False and a failed lookup is rethrown.
    ''' </summary>
    Private Function ValidateData(ByVal strData As String) As Boolean
        Try
            Dim datSet As DataSet = clsDatabaseFunctions.SuburbGetDataset(strData)
            If datSet.Tables(0).Rows.Count >= 1 Then
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Whitespace-only text counts as empty here, but the untrimmed text is what gets looked up
        ' and inserted.
        If String.IsNullOrEmpty(Trim(txtSuburb.Text)) = True Then
            MsgBox("Suburb is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If
        Dim blnExists As Boolean
        Try
            blnExists = ValidateData(txtSuburb.Text)
        Catch ex As Exception
            MsgBox("Suburb lookup failed: " & ex.Message, MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End Try
        ' An existing suburb is not inserted again, yet the form still closes.
        If blnExists = False Then
            clsDatabaseFunctions.SuburbInsert(txtSuburb.Text)
        End If
        Me.Close()
    End Sub
End Class
