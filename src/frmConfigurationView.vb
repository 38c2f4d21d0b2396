' Lists configuration entries in a grid, filtered by the key, value and PC text boxes, and reloads
' the list on form load, on Search and after every list bar action. Insert and Update set the
' shared ApplicationVariables.gConfigurationKey before opening frmConfigurationEdit as a modal
' dialog, while Delete only shows a message.
Option Strict On
Imports ValtatiaQuoteBusinessFramework

Public Class frmConfigurationView

    'Show configurations in grid
    Private Sub PopulateDG(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String)
        ' Reads only the first table of the returned DataSet to decide whether the navigation bar
        ' is shown.
        Dim dsTmp As DataSet

        'Get configurations
        dsTmp = clsDatabaseFunctions.ConfigurationGetDataset(strKey, strValue, strPC)

        'DataBind
        dg.DataSource = dsTmp
        dg.DataBind()

        'Show or hide the nav bar
        If dsTmp.Tables(0).Rows.Count > 0 Then
            gridNav.Visible = True
        Else
            gridNav.Visible = False
        End If

        'Grid Navigation Bar
        gridNav.MyGrid = dg

    End Sub

	Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

	  dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

	  ' These widths assume the bound table has at least three columns.
	  dg.DisplayLayout.Bands(0).Columns(0).Width = 100
	  dg.DisplayLayout.Bands(0).Columns(1).Width = 100
	  dg.DisplayLayout.Bands(0).Columns(2).Width = 100

	 End Sub

 Private Sub frmConfigurations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

   PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)

  End Sub

	Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

   PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)

	End Sub

    Private Sub lstbarAction_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles lstbarAction.ItemSelected

        Select Case e.Item.Text
            Case "Insert"
                'Insert
                ApplicationVariables.gConfigurationKey = ""
                Dim objfrmConfigurationEdit As New frmConfigurationEdit
                objfrmConfigurationEdit.ShowDialog()
                objfrmConfigurationEdit.Dispose()

            Case "Update"
                'Update
                If dg.ActiveRow Is Nothing Then Exit Sub
                Dim value As Object
                value = dg.ActiveRow.Cells(0).Value
                ' CStr throws on values such as DBNull, so a failed conversion falls back to an
                ' empty key.
                Try
                    ApplicationVariables.gConfigurationKey = CStr(value)
                Catch ex As Exception
                    ApplicationVariables.gConfigurationKey = ""
                End Try

                Dim objfrmConfigurationEdit As New frmConfigurationEdit
                objfrmConfigurationEdit.ShowDialog()
                objfrmConfigurationEdit.Dispose()

            Case "Delete"
                'Delete
                MsgBox("Configuration settings can not be deleted?", MsgBoxStyle.Critical, _
                "Deleting Configuration")

            Case Else

        End Select

        ' Runs after every item, including Delete and unmatched items, so the grid shows any
        ' changes made in the dialog.
        PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)

    End Sub
End Class
