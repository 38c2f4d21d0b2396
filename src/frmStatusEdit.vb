Public Class frmStatusEdit


    Dim strCnn = System.Configuration.ConfigurationSettings.AppSettings("DBConnection")

    ''' <summary>
    ''' Returns the first column of the match when exactly one row comes back and that column is not zero,
    ''' else the number of matching rows; the caller treats zero as not found.
    ''' </summary>
    Private Function ValidateData(ByVal strStatus As String) As Integer

        Dim da As ValtatiaQuote.vwStatusDataAdapter
        Dim ds As ValtatiaQuote.vwStatusDataSet

        ds = New ValtatiaQuote.vwStatusDataSet
        da = New ValtatiaQuote.vwStatusDataAdapter

        da.Fill(ds, strStatus)

        ' Two or more matching rows give their count.
        If ds.Tables(0).Rows.Count = 1 AndAlso CType(ds.Tables(0).Rows(0).Item(0), Integer) <> 0 Then
            Return CType(ds.Tables(0).Rows(0).Item(0), Integer)
        Else
            Return ds.Tables(0).Rows.Count
        End If

    End Function

    Private Sub frmStatusEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(Me.txtStatus.Text) Then
            MsgBox("Status is empty", MsgBoxStyle.OkOnly, "Data Error")
        Else
            Dim i As Integer
            i = ValidateData(Me.txtStatus.Text)
            ' Only a new status is inserted and closes the dialog; a duplicate keeps it open so
            ' the entry can be changed.
            If i = 0 Then
                clsDatabaseFunctions.StatusInsert(Me.txtStatus.Text)        'call add module
                Me.Close()
            Else

                MsgBox("Status already exists", MsgBoxStyle.OkOnly, "Data Error")
            End If
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
