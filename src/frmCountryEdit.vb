Imports System.Data.SqlClient

Public Class frmCountryEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True when sprocSELECTCountry, given an empty code and strData as the country, returns at
    ''' least one row; whether the match is exact is up to the procedure. A failed query yields a
    ''' DataSet with no tables, so Tables(0) throws and Throw passes that to the caller.
    ''' </summary>
    Private Function ValidateData(ByVal strData As String) As Boolean
        Dim dsData As DataSet

        Try
            'Get DataSet that matches new record's Country
            dsData = clsDatabaseFunctions.CountryGetDataset("", strData)

            If dsData.Tables(0).Rows.Count >= 1 Then Return True

            Return False
        Catch myException As Exception
            Throw
        End Try

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        'Check if obligatory fields are entered
        If String.IsNullOrEmpty(Trim(txtCountry.Text)) Then
            MsgBox("Country is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        'Check if Country record already exists
        Dim blnExists As Boolean
        Try
            blnExists = ValidateData(txtCountry.Text)
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End Try

        ' A country that already exists closes the form without inserting and without telling the
        ' user.
        If Not blnExists Then
            'Record doesnt exist
            clsDatabaseFunctions.CountryInsert(txtCode.Text, txtCountry.Text)
        End If

        Me.Close()
    End Sub

End Class
