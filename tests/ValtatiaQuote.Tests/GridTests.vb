Option Explicit On

Imports System.Windows.Forms

''' <summary>
''' The grid and combo rules the pages rely on, on the controls of the program's own forms:
''' binding Tables(0), the first row active, the record navigator, and the combo's Value.
''' </summary>
Public Class GridTests

    Private Shared Function Stages() As DataSet
        Dim t As New DataTable
        t.Columns.Add("StageID", GetType(Integer))
        t.Columns.Add("StageDescription", GetType(String))
        t.Rows.Add(1, "Quoted")
        t.Rows.Add(5, "Won")
        t.Rows.Add(7, "Lost")
        Dim ds As New DataSet
        ds.Tables.Add(t)
        Return ds
    End Function

    <Fact>
    Public Sub GridBindsFirstTableAndNavigatorMovesActiveRow()
        Using parent As New Form, f As New ValtatiaQuote.frmCompanyView(parent)
            f.Show()
            Dim ds = Stages()
            ' frmCompanyView's own layout sets columns 0 to 8, as CompanyGetDataset returns them.
            For i As Integer = 2 To 8
                ds.Tables(0).Columns.Add("Column" & i)
            Next
            Dim initialised As New List(Of Object)
            AddHandler f.dg.InitializeLayout, Sub() f.dg.DisplayLayout.Bands(0).Columns("stageid").Hidden = True
            AddHandler f.dg.InitializeRow, Sub(s, e) initialised.Add(e.Row.Cells(0).Value)
            f.dg.DataSource = ds

            Assert.Same(ds, f.dg.DataSource)
            Assert.Equal(New Object() {1, 5, 7}, initialised.ToArray)
            Assert.Equal(1, f.dg.ActiveRow.Cells("StageID").Value)
            Assert.False(CType(f.dg, DataGridView).Columns(0).Visible)
            Assert.Throws(Of ArgumentException)(Function() f.dg.DisplayLayout.Bands(0).Columns("NoSuchColumn"))

            ' As PopulateDG does when there are rows (the database may have no company yet).
            f.gridNav.Visible = True
            f.gridNav.MyGrid = f.dg
            f.gridNav.btnLast.PerformClick()
            Assert.Equal(7, f.dg.ActiveRow.Cells(0).Value)
            f.gridNav.btnPrevious.PerformClick()
            Assert.Equal(5, f.dg.ActiveRow.Cells(0).Value)
            f.dg.ActiveRow.Cells(1).Value = "Won!"
            Assert.Equal("Won!", ds.Tables(0).Rows(1)("StageDescription"))

            f.dg.DataSource = Nothing
            Assert.Equal(0, f.dg.Rows.Count)
            Assert.Null(f.dg.ActiveRow)
            f.gridNav.btnNext.PerformClick()
            Application.DoEvents()
        End Using
    End Sub

    <Fact>
    Public Sub ComboValueChoosesMatchingRowAndIsNothingWithoutChoice()
        Using f As New ValtatiaQuote.frmQuoteView
            ' A value given before the rows arrive is chosen when they are bound.
            f.cmbStage.Value = 5L
            Assert.Null(f.cmbStage.Value)
            f.cmbStage.DataSource = Stages()
            f.cmbStage.ValueMember = "StageID"
            f.cmbStage.DisplayMember = "StageDescription"
            f.cmbStage.DataBind()
            Assert.Equal("Won", f.cmbStage.Text)
            Assert.Equal(5, f.cmbStage.Value)

            f.cmbStage.Value = 7D
            Assert.Equal("Lost", f.cmbStage.Text)
            f.cmbStage.Value = 99
            Assert.Null(f.cmbStage.Value)
            f.cmbStage.Text = "Quoted"
            Assert.Equal(1, f.cmbStage.Value)
            f.cmbStage.Text = ""
            Assert.Null(f.cmbStage.Value)
        End Using
    End Sub

End Class
