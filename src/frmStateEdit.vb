''' <summary>
''' Adds a state name unless it is blank or already stored. ValidateData reports True when
''' StateGetDataset returns at least one row for the text, and only a False result leads to
''' StateInsert.
''' </summary>
Public Class frmStateEdit


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Function ValidateData(ByVal strData) As Boolean
        Dim results As Boolean
        Dim ds As DataSet = clsDatabaseFunctions.StateGetDataset(strData)
        If ds.Tables(0).Rows.Count >= 1 Then
            results = True
        Else
            results = False
        End If

        Return results
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(Trim(Me.txtState.Text)) Then
            MsgBox("State is empty.", MsgBoxStyle.OkOnly, "Data Error")
        Else
            If ValidateData(Me.txtState.Text) = False Then
                clsDatabaseFunctions.StateInsert(Me.txtState.Text)
            End If
            ' This is reached whether or not a row was inserted, so a state that already exists
            ' closes the form with no message.
            Me.Close()
        End If

    End Sub
End Class
