''' <summary>
''' Record navigator under a grid: first, previous, next and last move MyGrid's active row.
''' With no grid, or a grid without rows, the buttons do nothing.
''' </summary>
Public Class ucGridNavigation

    Public Property MyGrid() As Infragistics.Win.UltraWinGrid.UltraGrid

    ' Moves to the row at intRow, kept within the grid's rows.
    Private Sub MoveTo(ByVal intRow As Integer)
        If MyGrid Is Nothing OrElse MyGrid.Rows.Count = 0 Then
            Exit Sub
        End If
        MyGrid.ActiveRow = MyGrid.Rows(Math.Max(0, Math.Min(MyGrid.Rows.Count - 1, intRow)))
    End Sub

    ' The active row's position, or -1 when there is none.
    Private Function ActiveIndex() As Integer
        If MyGrid Is Nothing OrElse MyGrid.ActiveRow Is Nothing Then
            Return -1
        End If
        Return MyGrid.ActiveRow.Index
    End Function

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        MoveTo(0)
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        MoveTo(ActiveIndex() - 1)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        MoveTo(ActiveIndex() + 1)
    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLast.Click
        MoveTo(Integer.MaxValue)
    End Sub
End Class
