' Add or edit form for one trading name, driven by the shared gTradingNameID, which must be set
' before the form loads: zero means add, any other value means edit that record. Loading fills the
' code and description boxes from the stored record. Saving inserts the fields under gCompanyID or
' updates the record, and then closes the form.
Imports ValtatiaQuoteBusinessFramework

Public Class frmTradingNameAddEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData As String) As Boolean
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If gTradingNameID = 0 Then
                ' Insert takes the description before the code, while Update takes the code first.
                clsDatabaseFunctions.TradingNamesInsert(txtTradingNameDescription.Text, txtTradingNameCode.Text, gCompanyID)
            Else
                clsDatabaseFunctions.TradingNamesUpdate(gTradingNameID, txtTradingNameCode.Text, txtTradingNameDescription.Text)

            End If
        Catch ex As Exception
            MessageBox.Show("Error performing action" & ex.Message)
            Exit Sub
        End Try
        ' Closes only when the save raised no error.
        Me.Close()
    End Sub

    Private Sub frmTradingNameAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim datSet As DataSet
        If gTradingNameID <> 0 Then
            datSet = clsDatabaseFunctions.TradingNamesGetDatasetByTradingNameID(gTradingNameID)
            ' Rows(0) assumes the ID matches a stored record; an empty result throws here.
            Me.txtTradingNameCode.Text = datSet.Tables(0).Rows(0)("TradingNameCode")
            Me.txtTradingNameDescription.Text = datSet.Tables(0).Rows(0)("TradingNameDescription")

        End If
    End Sub
End Class
