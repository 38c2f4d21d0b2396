' Shows company types in a grid with a filter box, and drives insert, update and delete from an
' explorer bar. On load the grid is sized from the parent form and filled. Searching refills it
' using the typed filter text. Insert and update put an id into the shared gCompanyTypeID before
' opening the edit form modally, with 0 for insert. Delete only clears the CompanyTypeShow flag of
' the selected row. After each explorer bar action the grid is refilled with the current filter so
' changes show up.
Imports ValtatiaQuoteBusinessFramework
Imports ValtatiaQuote.ValtatiaQuoteLookupsTableAdapters

Partial Public Class frmCompanyTypeView

#Region "Global variable declarations"

    ''' <summary>
    ''' Parent form whose window state and height set this form's layout on load; only the
    ''' constructor that takes a form sets it.
    ''' </summary>
    Dim m_frmParent As Form

#End Region

#Region "Class constructors"

    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        '   Instantiate variables
        Me.m_frmParent = frm

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Private functions"

    ''' <summary>
    ''' Fills the grid from the company type query for the given filter and show flag. The navigator
    ''' is bound to the grid and shown only when at least one row came back, so an empty result
    ''' hides it.
    ''' </summary>
    Private Sub PopulateDG(ByVal strType As String, ByVal boolShow As Boolean)
        Dim ds As DataSet

        ds = clsDatabaseFunctions.CompanyTypeGetDataset(strType, boolShow)

        dg.DataSource = ds
        dg.DataBind()

        If ds.Tables(0).Rows.Count > 0 Then
            Me.gridNav.Visible = True
            Me.gridNav.MyGrid = Me.dg
        Else
            Me.gridNav.Visible = False

        End If

    End Sub

#End Region

#Region "Private subroutines"

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' The first column holds the company type id; it stays hidden but is still read by the
        ' update and delete actions.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

    End Sub

#End Region

#Region "Form events"

    Private Sub frmCompanyTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If m_frmParent.WindowState = FormWindowState.Maximized Then

            Me.WindowState = FormWindowState.Maximized
            ' Grid height follows the parent: a parent 800 high with a group box 100 high gives
            ' 800 - 100 - 130 = 570. The navigator then sits 5 pixels below the grid.
            dg.Size = New System.Drawing.Size(((dg.Size.Width)), (m_frmParent.Size.Height - Me.UltraGroupBox1.Height - 130))
            gridNav.Location = New System.Drawing.Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

        Else

            Me.WindowState = FormWindowState.Normal
            dg.Size = New System.Drawing.Size(((dg.Size.Width)), (m_frmParent.Size.Height - Me.UltraGroupBox1.Height - 130))
            gridNav.Location = New System.Drawing.Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

        End If

        ' Starts with an empty filter text and the show flag set, the same flag the search passes.
        PopulateDG("", True)

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtType.Text, True)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Text

            Case "Insert"
                gCompanyTypeID = 0
                Dim frm As New frmCompanyTypeEdit()
                frm.ShowDialog()
                frm.Dispose()

            Case "Update"

                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim objCompanyType As Object
                objCompanyType = dg.ActiveRow.Cells(0).Value

                Try
                    ' An id that cannot be converted falls back to 0, the same value the insert
                    ' path uses.
                    gCompanyTypeID = CInt(objCompanyType)
                Catch ex As Exception
                    gCompanyTypeID = 0
                End Try

                Dim frm As New frmCompanyTypeEdit()
                frm.ShowDialog()
                frm.Dispose()

            Case "Delete"

                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim varCompanyTypeID As Object
                Dim objResult As Object
                objResult = MsgBox("Are you sure you want to delete Company Type?", MsgBoxStyle.OkCancel, "Deleting Company Type")

                Select Case objResult

                    Case Is = MsgBoxResult.Ok

                        Dim ds As New ValtatiaQuote.xCompanyTypesDataSet
                        Dim da As New ValtatiaQuote.xCompanyTypesDataAdapter

                        varCompanyTypeID = dg.ActiveRow.Cells(0).Value

                        Try
                            da.Fill(ds, varCompanyTypeID)
                            ' Deletion only fetches the row by id and clears its show flag before
                            ' saving; the row itself stays in the table.
                            ds.xCompanyTypes(0).CompanyTypeShow = False
                            da.Update(ds)

                        Catch ex As Exception
                            MsgBox("Company Type could not be deleted." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Deleting Company Type")
                        End Try

                End Select

        End Select

        ' Refreshes after the dialog closes or the flag is saved, keeping the current filter text.
        ' The early exits above skip this refresh when no row is selected.
        PopulateDG(txtType.Text, True)

    End Sub

#End Region

End Class
