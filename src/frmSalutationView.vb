''' <summary>
''' A form that lists salutation records in a grid, filtered by search text, and runs insert, update
''' and delete actions from an explorer bar. Load sizes the grid against the parent form and fills
''' it. Search and every explorer-bar click then refill it through PopulateDG with the current text.
''' Insert and Update pass a record ID to frmSalutationEdit through the shared gSalutationID and
''' open it modally.
''' </summary>
Public Class frmSalutationView
    ''' <summary>
    ''' Set only by the constructor that takes a form; Load reads its window state and height.
    ''' </summary>
    Dim m_frmParent As Form
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_frmParent = frm
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private Sub PopulateDG(ByVal strSalutation As String)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.SalutationGetDataset(strSalutation)
        dg.DataSource = ds
        dg.DataBind()
        ' The navigator is bound to the grid and shown only when the first table has rows.
        If ds.Tables(0).Rows.Count > 0 Then
            gridNav.MyGrid = Me.dg
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If
    End Sub


    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        ' Column 0 holds the salutation ID; it stays hidden but Update and Delete still read it.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub frmSalutationView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized

            ' For example, a parent height of 800 and a group box height of 100 give a grid height
            ' of 570, and the navigator sits 5 pixels below the grid.
            Me.dg.Size = New System.Drawing.Size(Me.dg.Size.Width, m_frmParent.Size.Height - Me.UltraGroupBox1.Height - 130)
            Me.gridNav.Location = New System.Drawing.Point(Me.dg.Location.X, Me.dg.Location.Y + Me.dg.Height + 5)

        Else
            Me.WindowState = FormWindowState.Normal

            Me.dg.Size = New System.Drawing.Size(Me.dg.Size.Width, m_frmParent.Size.Height - Me.UltraGroupBox1.Height - 130)
            Me.gridNav.Location = New System.Drawing.Point(Me.dg.Location.X, Me.dg.Location.Y + Me.dg.Height + 5)

        End If
        PopulateDG("")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtSalutation.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strKey As String
        ' The action is matched on the item's displayed text, so renaming an item stops it
        ' matching.
        strKey = e.Item.Text

        Select Case strKey
            Case "Insert"
                gSalutationID = 0
                Dim frm As New frmSalutationEdit
                frm.ShowDialog()
                frm.Dispose()
            Case "Update"
                If Me.dg.ActiveRow Is Nothing Then Exit Select
                Dim varSalutationID As Object = Me.dg.ActiveRow.Cells(0).Value
                ' A null or non-numeric ID falls back to 0, the same value Insert uses.
                Try
                    gSalutationID = CInt(varSalutationID)
                Catch ex As Exception
                    gSalutationID = 0
                End Try
                Dim frm As New frmSalutationEdit
                frm.ShowDialog()
                frm.Dispose()
            Case "Delete"
                Dim response As Object
                response = MsgBox("Are you sure you want to delete user?", MsgBoxStyle.OkCancel, "Deleting User")
                Select Case response
                    Case MsgBoxResult.Ok
                        Dim ds As New xSalutationDataSet
                        Dim da As New xSalutationDataAdapter
                        ' Exit Select leaves only the inner Select, so the grid is still refreshed
                        ' below.
                        If Me.dg.ActiveRow Is Nothing Then Exit Select
                        Dim varSalutationID As Object = Me.dg.ActiveRow.Cells(0).Value
                        Try
                            ' Fill loads the row for this ID, the first row is marked deleted, and
                            ' Update writes it. If no row matches, the indexing throws and the
                            ' message box shows the error.
                            da.Fill(ds, varSalutationID)
                            ds.xSalutation(0).Delete()
                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting User")
                        End Try
                End Select
        End Select
        ' Runs after every click, matched or not, keeping the grid in line with the current
        ' filter.
        PopulateDG(Me.txtSalutation.Text)

    End Sub

End Class
