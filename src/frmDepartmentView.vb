''' <summary>
''' Lists departments in a grid filtered by code and name, and lets the user insert, update or
''' delete them from an explorer bar. PopulateDG fetches the rows through clsDatabaseFunctions and
''' shows the grid navigator only when there are results. Insert and Update pass the department
''' through the shared gDepartmentID and open frmDepartmentEdit modally. Delete removes the row
''' through the typed data adapter. Load reads the parent form given to the first constructor to set
''' the window state and grid height.
''' </summary>
Public Class frmDepartmentView

#Region "Declarations"


    'declared variables
    Private m_frmParent As Form


#End Region

#Region "Constructors"
    ''' <summary>
    ''' Stores the form that Load uses to copy the window state and size the grid.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_frmParent = frm

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region


#Region "Methods"

    ''' <summary>
    ''' Load passes two empty strings here; Search and every explorer action pass the current text
    ''' box values.
    ''' </summary>
    Private Sub PopulateDG(ByVal strDepartmentCode As String, ByVal strDepartmentName As String)

        'fill data grid
        Dim ds As DataSet = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode, strDepartmentName)

        dg.DataSource = ds
        dg.DataBind()

        If ds.Tables(0).Rows.Count > 0 Then
            gridNav.MyGrid = dg
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If

    End Sub

#End Region


#Region "Handles"


    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        ' Hides the first column, which Update and Delete read as the department ID.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

    End Sub


    Private Sub frmDepartmentView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If m_frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized

            ' The grid height follows the parent. For example, a parent 800 high with a group box
            ' 100 high gives 800 - 100 - 130 = 570. The navigator sits 5 pixels below the grid.
            ' Both branches size the grid the same way and differ only in window state.
            dg.Size = New System.Drawing.Size(dg.Size.Width, m_frmParent.Size.Height - UltraGroupBox1.Height - 130)
            gridNav.Location = New System.Drawing.Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
        Else
            Me.WindowState = FormWindowState.Normal

            dg.Size = New System.Drawing.Size(dg.Size.Width, m_frmParent.Size.Height - UltraGroupBox1.Height - 130)
            gridNav.Location = New System.Drawing.Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
        End If

        PopulateDG("", "")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtDepartmentCode.Text, txtDepartmentName.Text)

    End Sub

    ''' <summary>
    ''' Dispatches on the clicked item's caption, so the captions must be exactly "Insert", "Update"
    ''' or "Delete". Any other item only refreshes the grid.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim url As String = e.Item.Text
        Dim iInvoiceID As Object

        Select Case url
            Case "Insert"
                gDepartmentID = 0
                Dim openForm As New frmDepartmentEdit
                openForm.ShowDialog()

            Case "Update"
                ' With no row selected, Update and Delete return early and skip the refresh at the
                ' end.
                If dg.ActiveRow Is Nothing Then Return
                iInvoiceID = dg.ActiveRow.Cells(0).Value

                ' A first cell that CInt cannot convert falls back to 0.
                Try
                    gDepartmentID = CInt(iInvoiceID)
                Catch ex As Exception
                    gDepartmentID = 0
                End Try

                Dim openForm As New frmDepartmentEdit
                openForm.ShowDialog()

            Case "Delete"
                If dg.ActiveRow Is Nothing Then Return
                Dim intResult As Object
                intResult = MsgBox("Are you sure you want to delete Department?", MsgBoxStyle.OkCancel, "Deleting Department")

                ' Cancel leaves the data untouched; only Ok loads and deletes the row.
                Select Case intResult
                    Case MsgBoxResult.Ok
                        Dim ds As New ValtatiaQuote.xDepartmentDataSet
                        Dim da As New ValtatiaQuote.xDepartmentDataAdapter

                        iInvoiceID = dg.ActiveRow.Cells(0).Value

                        Try
                            ' Loads the row for the ID, marks it deleted, then writes the change
                            ' back. Any exception is reported to the user; the refresh below
                            ' shows whether the row remains.
                            da.Fill(ds, iInvoiceID)
                            ds.xDepartment(0).Delete()
                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox("The department could not be deleted." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Deleting Department")
                        End Try
                End Select


        End Select

        ' ShowDialog blocks until the edit form closes, so this refresh shows its changes and any
        ' deletion, using the current filter text.
        PopulateDG(txtDepartmentCode.Text, txtDepartmentName.Text)
    End Sub


#End Region

End Class
