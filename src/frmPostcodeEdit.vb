Public Class frmPostcodeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData) As Boolean
        Dim ds As DataSet
        Dim bAnswer As Boolean
        ds = clsDatabaseFunctions.PostcodeGetDataset(strData)
        ' True when the postcode already exists in one or more rows.
        If ds.Tables(0).Rows.Count >= 1 Then
            bAnswer = True
        Else
            bAnswer = False
        End If
        Return bAnswer
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim ds As DataSet
        ' Null, empty or whitespace-only text is rejected and the dialog stays open for
        ' correction.
        If String.IsNullOrEmpty(Trim(Me.txtPostcode.Text)) Then
            MsgBox("Postcode is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        ' A postcode not yet stored renames the loaded one, or is added when none was loaded.
        If Not (Me.ValidateData(Me.txtPostcode.Text)) Then
            If gPostCodeID > 0 Then
                clsDatabaseFunctions.PostcodeUpdate(gPostCodeID, Me.txtPostcode.Text)
            Else
                clsDatabaseFunctions.PostcodeInsert(Me.txtPostcode.Text)
            End If
        End If
        ' Reread so gPostCodeID holds the ID of the row with this postcode, taken from the first
        ' column.
        ds = clsDatabaseFunctions.PostcodeGetDataset(Me.txtPostcode.Text)
        gPostCodeID = ds.Tables(0).Rows(0).Item(0)
        Me.Close()
    End Sub

    Private Sub frmPostcodeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ds As DataSet
        If gPostCodeID > 0 Then
            ds = clsDatabaseFunctions.PostcodeGetDatasetByPostCodeID(gPostCodeID)
            ' The second column holds the postcode text.
            Me.txtPostcode.Text = ds.Tables(0).Rows(0).Item(1)
        End If
    End Sub
End Class
