Option Explicit On

Imports System.Reflection
Imports System.Windows.Forms
Imports ValtatiaQuote
Imports ValtatiaQuote.ApplicationVariables
Imports ValtatiaQuote.clsDatabaseFunctions

''' <summary>
''' Answers the windows a job opens while the test waits in their message loops: each top-level form
''' of this thread that opens during Run is recorded (a message box by its text, any other form by its
''' type name) and gets the next answer given, or is closed when none is left.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable
    ''' <summary>
    ''' Each newly seen form adds one entry, in the order the forms appeared: the message text for a
    ''' message box, otherwise the form's type name. Tests compare the whole list against an
    ''' expected sequence.
    ''' </summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>
    ''' Answers are used in the order given, one for each new form. Once the queue is empty, any
    ''' further form is closed instead.
    ''' </summary>
    Private ReadOnly m_answers As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' Holds forms that were open before Run and forms already answered. Because Add returns False
    ''' for a known form, each form is answered at most once.
    ''' </summary>
    Private ReadOnly m_known As New HashSet(Of Form)
    ''' <summary>
    ''' A WinForms timer ticks on the message loop of the thread that created it. It therefore keeps
    ''' firing inside the nested loops of modal dialogs opened by the job. It is enabled from
    ''' construction, so it also ticks outside Run.
    ''' </summary>
    Private WithEvents m_timer As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New(ByVal ParamArray answers As Action(Of Form)())
        For Each a In answers
            m_answers.Enqueue(a)
        Next
    End Sub

    Public Sub Run(ByVal job As Action)
        ' Forms already open, such as the form under test, are marked known so they are neither
        ' answered nor closed.
        m_known.UnionWith(Application.OpenForms.Cast(Of Form))
        ' The job runs synchronously. A modal dialog it opens blocks this call until a tick
        ' answers and closes that dialog.
        job()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_timer.Tick
        ' ToList takes a snapshot first, because answering or closing forms changes OpenForms
        ' during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Add is tested last, so a form that is still hidden stays unknown. It gets another
            ' look on a later tick once it becomes visible.
            If Not f.TopLevel OrElse Not f.Visible OrElse f.InvokeRequired OrElse Not m_known.Add(f) Then Continue For
            ' A message-box form keeps its text in a non-public instance field with this name. Any
            ' form without that field is recorded by its type name.
            Dim fld = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Seen.Add(If(fld Is Nothing, f.GetType.Name, CStr(fld.GetValue(f))))
            ' Example: with two answers queued and three forms appearing, the first two get the
            ' answers and the third is closed.
            Dim a As Action(Of Form) = If(m_answers.Count > 0, m_answers.Dequeue(), Sub(x) x.Close())
            ' BeginInvoke posts the answer to the form's thread. The answer runs from the message
            ' queue after this tick handler returns, not inside it.
            f.BeginInvoke(Sub() a(f))
        Next
    End Sub

    ''' <summary>
    ''' Stops the ticks so no later test's forms are answered by this instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Dispose()
    End Sub
End Class

''' <summary>
''' The start's jobs: login, the lookups seeded at start, the main window's entries, and the database
''' set-up (first run, server settings, restore, connection view), against the SQL Server stand-in.
''' </summary>
Public Class StartJobTests

    ''' <summary>Clicks an entry of the main window's explorer bar (the stand-in draws items as buttons after their group).</summary>
    Friend Shared Sub ClickEntry(ByVal main As frmMainQuote, ByVal strGroup As String, ByVal strItem As String)
        ' Selecting the group first matters: the entry buttons are looked up only after the group
        ' is open.
        main.UltraExplorerBar1.Groups(strGroup).Selected = True
        Dim btns = main.UltraExplorerBar1.Controls.OfType(Of Button).ToList()
        ' FindIndex finds the group's button, and the search starts just after it. This lets an
        ' item that shares its group's name, such as Quotes under Quotes, match the item rather
        ' than the group. If the group is missing, -1 + 1 searches from the start. First throws
        ' when no item matches.
        btns.Skip(btns.FindIndex(Function(b) b.Text = strGroup) + 1).First(Function(b) b.Text = strItem).PerformClick()
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndTheUserMayTryAgain()
        ' No answers are given, so the refusal message box is recorded and then closed. gResult is
        ' shared global state, so it is reset before the check.
        Using answers As New DialogAnswers(), frm As New frmLogin(False)
            gResult = 0
            frm.Show()
            frm.txtUsername.Text = "Administrator"
            frm.txtPassword.Text = "wrong"
            answers.Run(AddressOf frm.btnLogin.PerformClick)
            Assert.Equal({"Invalid user name or password! Please try again."}, answers.Seen)
            Assert.Equal(0, gResult)
            Assert.True(frm.Visible)

            ' The same form is still open, so a second attempt with the right password must
            ' succeed. It sets the login globals and hides the form.
            frm.txtPassword.Text = "admin"
            frm.btnLogin.PerformClick()
            Assert.Equal(1, gResult)
            Assert.Equal("Administrator", gUsername)
            ' The expected user ID is the first column of the user's row as returned by
            ' UsersGetDataset.
            Assert.Equal(UsersGetDataset("Administrator", "", True).Tables(0).Rows(0).Item(0), gUserID)
            Assert.False(frm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyPasswordIsRefused()
        Using answers As New DialogAnswers(), frm As New frmLogin(False)
            gResult = 0
            frm.Show()
            frm.txtUsername.Text = "Administrator"
            answers.Run(AddressOf frm.btnLogin.PerformClick)
            Assert.Equal({"Please enter your user name and password."}, answers.Seen)
            Assert.Equal(0, gResult)
        End Using
    End Sub

    <Fact>
    Public Sub ASecondStartAddsNoLookupTwice()
        ' The method is private, so it is reached by reflection. Calling it twice stands for two
        ' program starts against the same database.
        Dim load = GetType(mdlStartUp).GetMethod("LoadProgramDefaults", BindingFlags.NonPublic Or BindingFlags.Static)
        load.Invoke(Nothing, Nothing)
        load.Invoke(Nothing, Nothing)
        Dim sets As New List(Of DataSet)
        For Each s In {"Current", "Pending", "Lost", "Won"}
            sets.Add(StageGetDataset(s))
        Next
        For Each s In {"W.A.", "N.S.W.", "Vic", "S.A.", "Qld", "N.T.", "Tas"}
            sets.Add(StateGetDataset(s))
        Next
        For Each s In {"Mr", "Mrs", "Miss", "Ms"}
            sets.Add(SalutationGetDataset(s))
        Next
        sets.AddRange({CompanyTypeGetDataset("Default", False), CompanyTypeGetDataset("Customer", True), CompanyTypeGetDataset("TradingAs", False),
                       AddressTypeGetDataset("Postal"), AddressTypeGetDataset("Physical"),
                       PrivilegeGetDatasetByLevelByDesc(1, "Administrator"), CountryGetDataset("Aus", "Australia")})
        ' Every lookup must come back exactly once. This means seeding has to look for an existing
        ' row before it inserts.
        Assert.All(sets, Sub(ds) Assert.Equal(1, ds.Tables(0).Rows.Count))
    End Sub

    <Fact>
    Public Sub TheStartEndsItsOtherCopiesWhileOtherProcessesEnd()
        ' Processes that end while KillProces looks for the program's other copies don't stop the start.
        Dim kill = GetType(mdlStartUp).GetMethod("KillProces", BindingFlags.NonPublic Or BindingFlags.Static)
        ' The shell loop keeps starting and ending short sleep processes, so processes exit while
        ' KillProces is enumerating them. The test needs sh on the path.
        Using churn = Diagnostics.Process.Start("sh", "-c ""while :; do sleep 0.02 & sleep 0.05; done""")
            Try
                ' Many calls raise the chance that one overlaps an exiting process. The test
                ' passes only if no call throws; Invoke wraps any exception in a
                ' TargetInvocationException.
                For i As Integer = 1 To 100
                    kill.Invoke(Nothing, Nothing)
                Next
            Finally
                ' The loop is killed in Finally so it never outlives the test.
                churn.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EachMainWindowEntryOpensItsPage()
        ' The entries are triples of group, item and the expected form type name.
        Dim entries = {"Quotes", "Quotes", "frmQuoteView", "Companies", "Companies", "frmCompanyView",
                       "Companies", "Company Information", "frmCompanyInfoView", "Companies", "Company Types", "frmCompanyTypeView",
                       "Items", "Items", "frmItemView", "Reports", "Quote Report", "frmReportQuote",
                       "Reports", "Quotes By Employee", "frmReportQuoteByEmployee", "Reports", "Referral Report", "frmCrystalReportViewer",
                       "Setup", "Users", "frmUsersView", "Setup", "Departments", "frmDepartmentView",
                       "Setup", "Salutations", "frmSalutationView", "Setup", "Attachment Types", "frmAttachmentTypeView",
                       "Setup", "Configuration", "frmConfigurationView", "Setup", "Defaults", "frmDefaultView",
                       "Setup", "Statuses", "frmStatusEdit", "Setup", "Reorganize Data", "frmReorganizeData",
                       "Database", "Server Settings", "frmQuoteDatabaseSetup", "Database", "Connection Settings", "frmDatabaseConnectionLost",
                       "Database", "Licensing", "frmLicensing"}
        Using main As New frmMainQuote, answers As New DialogAnswers()
            main.Show()
            ' Step 3 moves one triple per pass: i is the group, i + 1 the item and i + 2 the
            ' expected name.
            For i = 0 To entries.Length - 1 Step 3
                answers.Run(Sub() ClickEntry(main, entries(i), entries(i + 1)))
                ' A page shows alone in the right-hand panel; a dialog opens over the window.
                Dim pages = main.SplitContainer1.Panel2.Controls
                ' If the last recorded dialog has the expected name, a dialog opened. Otherwise
                ' the type of the first control in the right-hand panel is taken as the opened
                ' page.
                Dim strOpened = If(answers.Seen.LastOrDefault() = entries(i + 2), entries(i + 2), pages(0).GetType.Name)
                Assert.Equal(entries(i + 2), strOpened)
                ' Exactly one control remains in the panel, so opening a page replaces the
                ' previous one.
                Assert.Equal(1, pages.Count)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ConnectionSettingsShowTheServerAndDatabaseOfTheConnectionString()
        Dim strShown As String = ""
        ' The only answer reads both text boxes of the first form that opens, then cancels it.
        Using main As New frmMainQuote, answers As New DialogAnswers(Sub(f)
                                                                         Dim frm = DirectCast(f, frmDatabaseConnectionLost)
                                                                         strShown = frm.txtServerName.Text & "|" & frm.txtDBName.Text
                                                                         frm.btnCancel.PerformClick()
                                                                     End Sub)
            main.Show()
            answers.Run(Sub() ClickEntry(main, "Database", "Connection Settings"))
        End Using
        ' The expected text comes from the same global connection string, split by the builder
        ' into server and database.
        Dim csb As New SqlClient.SqlConnectionStringBuilder(gStringConnection)
        Assert.Equal(csb.DataSource & "|" & csb.InitialCatalog, strShown)
    End Sub

    <Fact>
    Public Sub FirstRunCreatesTheDatabaseWithTheSchema()
        ' Eight hex digits of a fresh GUID keep each run's database distinct. The name contains
        ' only letters, digits and underscores, which matters because it is placed unquoted in the
        ' DROP statement.
        Dim strName As String = "start_firstrun_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim strOldName As String = gStrDatabaseName
        gStrDatabaseName = strName
        ' With the first-run flag set, CheckFirstTimeRun opens the database setup form.
        gStrFirstTimeRun = "1"
        Try
            Using answers As New DialogAnswers(
                Sub(f)
                    Dim frm = DirectCast(f, frmDatabaseConnectionLost)
                    frm.radCreateNewDB.Checked = True
                    ' This path makes OK show the path message box. That box is the second form
                    ' seen and is closed by the second answer, while the setup form stays open.
                    frm.txtDBFilePath.Text = "\AddDBFileNameHere.mdf"
                    frm.btnOk.PerformClick()
                    frm.txtDBFilePath.Text = "/tmp/" & strName & ".mdf"
                    frm.txtDBLogPath.Text = "/tmp/" & strName & ".ldf"
                    ' The second OK uses real paths. The next form, recorded only as Form, gets
                    ' the third answer (its accept button). The restart screen after it is closed
                    ' because no answers remain.
                    frm.btnOk.PerformClick()
                End Sub,
                Sub(f) f.Close(),
                Sub(f) f.AcceptButton.PerformClick())
                answers.Run(Sub() CheckFirstTimeRun(False))
                Assert.Equal({"frmDatabaseConnectionLost", "Please check your DB File and DB Log File Paths !", "Form", "frmRestartScreen"}, answers.Seen)
            End Using

            ' The new database holds the schema and its seeded login.
            Dim csb As New SqlClient.SqlConnectionStringBuilder(gStringConnection) With {.InitialCatalog = strName}
            ' Running the login procedure with the seeded credentials proves the schema and its
            ' data reached the new database.
            Using conn As New SqlClient.SqlConnection(csb.ConnectionString), cmd As New SqlClient.SqlCommand("sprocSELECTLogin", conn)
                conn.Open()
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@Username", "Administrator")
                cmd.Parameters.AddWithValue("@Password", "admin")
                Dim ds As New DataSet
                Call New SqlClient.SqlDataAdapter(cmd).Fill(ds)
                Assert.Equal(1, ds.Tables(0).Rows.Count)
            End Using
        Finally
            ' The global name is restored even when an assertion fails.
            gStrDatabaseName = strOldName
            ' Pooled connections to the new database are released, so they do not hold it open
            ' during the drop.
            SqlClient.SqlConnection.ClearAllPools()
            ' The drop runs from master because a session cannot drop the database it is using.
            Dim csb As New SqlClient.SqlConnectionStringBuilder(gStringConnection) With {.InitialCatalog = "master"}
            Using conn As New SqlClient.SqlConnection(csb.ConnectionString), cmd As New SqlClient.SqlCommand("DROP DATABASE IF EXISTS " & strName & " WITH (FORCE)", conn)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Try
    End Sub

    ''' <summary>
    ''' Runs a test that changes the program's .config, keeping that file, its backup and the copy a restore
    ''' puts beside the starting program (the files BackUpConfig and RestoreConfig use), and the connection.
    ''' </summary>
    Private Shared Sub KeepConfig(ByVal test As Action)
        ' The three files are the config beside the assembly, its backup under local application
        ' data, and the copy beside the startup path.
        Dim files = {ConfigFile, BackupFile, Application.StartupPath & "\" & IO.Path.GetFileName(ConfigFile)}
        ' Nothing records that a file was absent. In Finally, absent files are deleted and
        ' existing ones are rewritten with their kept text.
        Dim kept = files.Select(Function(f) If(IO.File.Exists(f), IO.File.ReadAllText(f), Nothing)).ToList()
        Dim strConn = gStringConnection
        Try
            test()
        Finally
            For i = 0 To files.Length - 1
                If kept(i) Is Nothing Then IO.File.Delete(files(i)) Else IO.File.WriteAllText(files(i), kept(i))
            Next
            ' The global connection is restored as well, because the tests overwrite it directly.
            gStringConnection = strConn
        End Try
    End Sub

    ''' <summary>
    ''' The config path is the assembly's full path with .config appended.
    ''' </summary>
    Private Shared ReadOnly ConfigFile As String = GetType(mdlStartUp).Assembly.Location & ".config"
    ''' <summary>
    ''' The backup sits in the application's folder under local application data and keeps the
    ''' config's file name.
    ''' </summary>
    Private Shared ReadOnly BackupFile As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & gApplicationFolderName & "\" & IO.Path.GetFileName(ConfigFile)

    <Fact>
    Public Sub ServerSettingsTestTheServerAndSaveTheConnectionString()
        KeepConfig(Sub()
                       Using answers As New DialogAnswers(), frm As New frmQuoteDatabaseSetup
                           frm.Show()
                           ' The first test uses the server from the working connection and should
                           ' succeed. The second uses an unresolvable host and should fail. Open
                           ' then saves the invalid host and asks for a restart.
                           frm.txtServerName.Text = New SqlClient.SqlConnectionStringBuilder(gStringConnection).DataSource
                           answers.Run(AddressOf frm.btnTest.PerformClick)
                           frm.txtServerName.Text = "no-such-server.invalid"
                           answers.Run(AddressOf frm.btnTest.PerformClick)
                           answers.Run(AddressOf frm.btnOpen.PerformClick)
                           Assert.Equal({"Connection Successful", "Connection Failure", "Database Settings has been changed. You must restart program to apply", "frmRestartScreen"}, answers.Seen)
                       End Using
                       ' The saved string holds the last entered server together with a fixed
                       ' catalog name.
                       Assert.Contains("value=""Data Source=no-such-server.invalid;Initial Catalog=CyrofenQuotationSystem;", IO.File.ReadAllText(ConfigFile))
                       ' Saving also refreshes the backup, so the two files match exactly.
                       Assert.Equal(IO.File.ReadAllText(ConfigFile), IO.File.ReadAllText(BackupFile))
                   End Sub)
    End Sub

    <Fact>
    Public Sub RestoreBringsBackTheBackedUpConnection()
        KeepConfig(Sub()
                       Dim strWorking = gStringConnection
                       ' The working config is backed up first. Then both the file and the global
                       ' are pointed at an unreachable server.
                       clsGeneralMethods.BackUpConfig(gApplicationFolderName)
                       clsAppconfigSettings.WriteSetting("ConnectionString", "Data Source=127.0.0.1,1;Initial Catalog=x;Persist Security Info=False;User ID=sa;Password=x")
                       gStringConnection = "Data Source=127.0.0.1,1;Initial Catalog=x;Persist Security Info=False;User ID=sa;Password=x"
                       ' RestoreConfig reports success and puts the global back to the backed-up,
                       ' working connection.
                       Assert.True(clsGeneralMethods.RestoreConfig(gApplicationFolderName))
                       Assert.Equal(strWorking, gStringConnection)
                   End Sub)
    End Sub

End Class
