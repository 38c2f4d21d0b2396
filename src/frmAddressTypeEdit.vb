Public Class frmAddressTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True only when the lookup returns at least one row for this type; any exception is passed
    ''' on to the caller.
    ''' </summary>
    Private Function ValidateData(ByVal strData As String) As Boolean
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.AddressTypeGetDataset(strData)
            If ds.Tables(0).Rows.Count >= 1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Whitespace-only text is treated as empty.
        If String.IsNullOrEmpty(Trim(Me.txtAddressType.Text)) Then
            MsgBox("Address type is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        ' An existing type skips the insert; a failed lookup shows the error and inserts nothing.
        Dim blnExists As Boolean
        Try
            blnExists = ValidateData(Me.txtAddressType.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End Try
        If Not blnExists Then
            clsDatabaseFunctions.AddressTypeInsert(Me.txtAddressType.Text, True)
        End If
        Me.Close()
    End Sub
End Class
