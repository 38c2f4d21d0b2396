' Lets the user pick a date range and open the quote details report. On load the form copies the
' parent's maximized state and defaults the start date to a week ago. Clicking "Open" stores the
' report name and whole-day bounds in shared ApplicationVariables, then shows the viewer modally.
Imports Infragistics.Win.UltraWinExplorerBar

Public Class frmReportQuote

    Private m_frmParent As Form

    Public Sub New(ByRef frm As Form)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        m_frmParent = frm
    End Sub

    Private Sub frmReportQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        dtPkStartDate.Value = Today.AddDays(-7)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim sItemText As String = e.Item.Text
            Select Case sItemText
                Case "Open"
                    ApplicationVariables.gRptFileName = "rptQuoteDetails.rpt"
                    ' Formatting then converting drops the picked time, so 3:15 PM becomes
                    ' midnight of that day. The end bound below uses 23:59:59 so the whole end day
                    ' is included.
                    ApplicationVariables.gdtStartDate = CDate(Format(dtPkStartDate.Value, "yyyy-MM-dd 00:00:00"))
                    ApplicationVariables.gdtEndDate = CDate(Format(dtPkEndDate.Value, "yyyy-MM-dd 23:59:59"))
                    Using frmRptViewer As New frmCrystalReportViewer
                        frmRptViewer.ShowDialog()
                    End Using
            End Select
        Catch ex As Exception
            ' Any failure while setting values or running the viewer ends up here and is shown as
            ' a message rather than raised.
            MessageBox.Show("Error Running Quote Report " + ex.Message)
        End Try
    End Sub
End Class
