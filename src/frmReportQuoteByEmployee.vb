' Lets the user choose a date range and an employee, then opens the quote-by-employee report in a
' modal viewer. On load the form copies the parent's maximized state, sets the start date to a
' week back and fills the employee combo, with an extra first row for all employees. Clicking Open
' stores the report file name, the date range stretched to whole days and the employee first name
' in shared globals, and only then creates and shows the viewer.
Imports ValtatiaQuoteBusinessFramework
Imports Infragistics.Win

Public Class frmReportQuoteByEmployee
    Private m_frmParent As Form

    Public Sub New(ByRef frm As Form)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.m_frmParent = frm
    End Sub

    Private Sub frmReportQuoteByEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If m_frmParent.WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If

        ' The start date defaults to seven days before today; the end date keeps its designer
        ' value.
        dtPkStartDate.Value = Today.AddDays(-7)

        PopulateEmployees()
    End Sub

    Private Sub PopulateEmployees()
        Dim objDs As DataSet = clsDatabaseFunctions.GetEmployeeContact
        Dim objDrNew As DataRow
        If objDs IsNot Nothing Then
            ' The "Select All Employees" row is added only when at least one employee comes back;
            ' a Nothing or empty result leaves the combo unbound.
            If objDs.Tables(0).Rows.Count > 0 Then
                objDrNew = objDs.Tables(0).NewRow()
                objDrNew("UserContactID") = 0
                Dim intContactID As Integer = 0
                objDrNew("ContactID") = intContactID
                objDrNew("ContactFirstName") = "Select All Employees"
                objDrNew("ContactLastName") = " "
                ' The row is inserted at index 0 so it is listed first, with ContactID 0 as its
                ' value.
                objDs.Tables(0).Rows.InsertAt(objDrNew, 0)

                cmbEmployee.DataSource = objDs
                cmbEmployee.ValueMember = "ContactID"
                cmbEmployee.DisplayMember = "ContactFirstName"
                cmbEmployee.DataBind()
            End If
        End If
    End Sub

    Private Sub cmbEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmployee.InitializeLayout
        cmbEmployee.DisplayLayout.Bands(0).Columns("ContactID").Hidden = True
        cmbEmployee.DisplayLayout.Bands(0).Columns("UserContactID").Hidden = True
        cmbEmployee.DisplayLayout.Bands(0).Columns("ContactLastName").Header.Caption = "Last Name"
        cmbEmployee.DisplayLayout.Bands(0).Columns("ContactFirstName").Header.Caption = "First Name"
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Text
                Case "Open"
                    gRptFileName = "rptQuoteByEmployee.rpt"
                    ' The start date gets midnight and the end date 23:59:59, so every quote on
                    ' the end day falls inside the range.
                    gdtStartDate = Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00")
                    gdtEndDate = Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59")
                    ' A value of 0 is the inserted "Select All Employees" row, which gives an
                    ' empty first name.
                    If cmbEmployee.Value = 0 Then
                        gstrEmployeeFirstName = ""
                    Else
                        gstrEmployeeFirstName = cmbEmployee.Text
                    End If

                    ' Using disposes the viewer once its modal dialog closes.
                    Using frmCryRep As New frmCrystalReportViewer
                        frmCryRep.ShowDialog()
                    End Using
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Running Quote By Employee Report " & ex.Message)
        End Try
    End Sub
End Class
