Public Class frmPaymentAddEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData As String) As Boolean

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A gPaymentID of 0 means a new payment, so insert; any other value updates that
            ' payment.
            If gPaymentID = 0 Then
                clsDatabaseFunctions.PaymentInsert(Me.txtPaymentDescription.Text, Me.chkPaymentInactive.Checked)
            Else
                clsDatabaseFunctions.PaymentUpdate(gPaymentID, Me.txtPaymentDescription.Text, Me.chkPaymentInactive.Checked)
            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
            Exit Sub
        End Try
        ' The dialog closes only when the save raised no error; an error shows a message and keeps it open.
        Me.Close()

    End Sub

    Private Sub frmPaymentAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ds As DataSet
        ' Only an existing payment has a description and active state to load.
        If Not (gPaymentID = 0) Then
            ds = clsDatabaseFunctions.PaymentGetDatasetByPaymentID(gPaymentID)
            Me.txtPaymentDescription.Text = ds.Tables(0).Rows(0).Item("PaymentDescription")
            Me.chkPaymentInactive.Checked = ds.Tables(0).Rows(0).Item("PaymentIsActive")
        End If
    End Sub
End Class
