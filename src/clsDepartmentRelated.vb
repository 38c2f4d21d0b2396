' Binds a grid to the departments matching a code and name, and shows the shared navigator only
' when the query returns rows.
Imports ValtatiaQuote.clsDatabaseFunctions
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaQuote.Predefined

Public Class clsDepartmentRelated


    Public Shared Sub PopulateUltraGrid(ByVal dg As UltraGrid, ByVal strDepartmentCode As String, ByVal strDepartmentName As String)
        Dim ds As DataSet
        ds = DepartmentGetDataset(strDepartmentCode, strDepartmentName)


        dg.DataSource = ds
        dg.DataBind()

        ' The navigator is pointed at this grid only when there are rows; an empty result just
        ' hides it.
        If ds.Tables(0).Rows.Count > 0 Then
            frmBase.bNav.MyGrid = dg
            frmBase.bNav.Visible = True
        Else
            frmBase.bNav.Visible = False

        End If

    End Sub

End Class
