''' <summary>
''' Lets the user point the quotation system at a SQL Server by typing its name, and both buttons
''' build the same connection string around that name with a fixed catalog and login. Test opens and
''' closes a throwaway connection only to report success or failure in a message box, and saves
''' nothing. Open stores the string in the shared ApplicationVariables.gStringConnection, writes it
''' under the ConnectionString setting, and passes the application folder name to BackUpConfig. It
''' then says a restart is needed and shows the restart screen modally. The strConnection field is
''' set and read only within Test.
''' </summary>
Public Class frmQuoteDatabaseSetup
    Dim strConnection As String

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        strConnection = "Data Source=" & txtServerName.Text & ";Initial Catalog=CyrofenQuotationSystem;Persist Security Info=False;User ID=sa;Password=YOUR_PASSWORD"
        Dim ocon As SqlClient.SqlConnection

        Try
            ocon = New SqlClient.SqlConnection(strConnection)
            ocon.Open()
            MsgBox("Connection Successful")
        Catch ex As Exception
            MsgBox("Connection Failure")
        Finally
            If ocon IsNot Nothing Then ocon.Close()
        End Try
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ApplicationVariables.gStringConnection = "Data Source=" & txtServerName.Text & ";Initial Catalog=CyrofenQuotationSystem;Persist Security Info=False;User ID=sa;Password=YOUR_PASSWORD"
        clsAppconfigSettings.WriteSetting("ConnectionString", "Data Source=" & txtServerName.Text & ";Initial Catalog=CyrofenQuotationSystem;Persist Security Info=False;User ID=sa;Password=YOUR_PASSWORD")
        Call BackUpConfig(ApplicationVariables.gApplicationFolderName)

        MessageBox.Show("Database Settings has been changed. You must restart program to apply", "Database Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' ShowDialog shows the restart screen modally, so this handler
        ' does not return until that screen closes.
        Dim restartScreen As New frmRestartScreen
        restartScreen.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmQuoteDatabaseSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
