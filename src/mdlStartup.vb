''' <summary>
''' Starts the program: it ends other running copies, then tests gStringConnection. When the
''' database answers, it marks first run as done, backs up the config, seeds default lookup rows and
''' shows the login dialog, running frmMainQuote only when gResult ends above zero. When it does
''' not, a restored config leads to a restart screen; otherwise CheckFirstTimeRun lets the user
''' create the database, open server setup or exit. CreateDatabase makes the database through master
''' and then runs the schema scripts beside the program.
''' </summary>
Module mdlStartUp

    ''' <summary>
    ''' Any exception, including one from the dialogs, the seeding or CreateDatabase, ends in a
    ''' message box and Main then returns.
    ''' </summary>
    Sub Main()

        Dim objLicensing As New clsLicensing

        Try

            Dim frm As Windows.Forms.Form
            Dim intResult As Integer = 0

            'Kill any applications currently running 
            KillProces()

            ' ConnectToDatabase opens and closes a test connection and returns False on any error,
            ' so an empty or stale string takes the recovery branch.
            If mdlConfig.ConnectToDatabase(gStringConnection) = True Then

                ' With gStrFirstTimeRun set to "0", a later CheckFirstTimeRun treats the run as
                ' not the first; WriteSetting stores the same flag.
                gStrFirstTimeRun = "0"

                'Check First Start
                clsAppconfigSettings.WriteSetting("FirstRun", "0")

                'Backup config
                clsGeneralMethods.BackUpConfig(gApplicationFolderName)

                LoadProgramDefaults()

                frm = New frmLogin(False)
                frm.ShowDialog()

                ' gResult is read after frmLogin closes: above zero, frmMainQuote becomes the main
                ' form; zero or below ends the program.
                If gResult > 0 Then
                    Application.Run(New frmMainQuote)
                Else
                    Application.Exit()
                End If

            Else

                'Attempt to Restore later than including backup before overwrite
                If clsGeneralMethods.RestoreConfig(gApplicationFolderName) = True Then

                    MessageBox.Show("Settings Changes Detected. Settings Restored. You must restart program to apply", "Settings Restored", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' frmRestartScreen runs as the main form and Exit Sub skips the database
                    ' dialog, as the message tells the user to restart.
                    Application.Run(New frmRestartScreen)
                    Exit Sub

                End If

                'Check First Time Run - show frmSetup
                CheckFirstTimeRun(False)

            End If

        Catch ex As Exception
            MsgBox("Error: mdlStartUp " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Kills every other process sharing this program's process name, sparing the current one by
    ''' Id.
    ''' </summary>
    Private Sub KillProces()

        Dim p() As Process = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName) 'gets the processes of this program's name

        For Each x As Process In p
            If x.ProcessName = Process.GetCurrentProcess.ProcessName Then 'if a process of the same name as your application
                ' GetProcessesByName already filters by name, so this Id test is what keeps the
                ' current process alive.
                If x.Id <> Process.GetCurrentProcess.Id Then 'IF not the id of your application
                    x.Kill() 'kill that process!
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Seeds lookup tables: each default is queried first and inserted only when no row comes back;
    ''' e.g. if Current and Won already exist, only Pending and Lost are added.
    ''' </summary>
    Private Sub LoadProgramDefaults()

        Dim objDataSet As DataSet

        'Stages
        objDataSet = StageGetDataset("Current")
        ' Every getter must return a DataSet with at least one table, or Tables(0) throws and the
        ' exception reaches Main's handler.
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Current", True)

        objDataSet = StageGetDataset("Pending")
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Pending", True)

        objDataSet = StageGetDataset("Lost")
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Lost", True)

        objDataSet = StageGetDataset("Won")
        If objDataSet.Tables(0).Rows.Count < 1 Then StageInsert("Won", True)


        'Company Types
        objDataSet = CompanyTypeGetDataset("Default", False)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Default", False)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("Customer", True)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Customer", True)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("Employee", True)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Employee", True)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("Supplier", True)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("Supplier", True)
            objDataSet.Clear()
        End If

        objDataSet = CompanyTypeGetDataset("TradingAs", False)
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CompanyTypeInsert("TradingAs", False)
            objDataSet.Clear()
        End If

        ' Address types are looked up by name only, while the insert also passes True.
        objDataSet = AddressTypeGetDataset("Postal")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            AddressTypeInsert("Postal", True)
            objDataSet.Clear()
        End If

        objDataSet = AddressTypeGetDataset("Physical")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            AddressTypeInsert("Physical", True)
            objDataSet.Clear()
        End If

        'Privileges
        objDataSet = PrivilegeGetDatasetByLevelByDesc(1, "Administrator")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            PrivilegeInsert(1, "Administrator")
            objDataSet.Clear()
        End If

        'Salutations
        objDataSet = SalutationGetDataset("Mr")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Mr")
            objDataSet.Clear()
        End If

        objDataSet = SalutationGetDataset("Mrs")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Mrs")
            objDataSet.Clear()
        End If


        objDataSet = SalutationGetDataset("Miss")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Miss")
            objDataSet.Clear()
        End If


        objDataSet = SalutationGetDataset("Ms")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            SalutationInsert("Ms")
            objDataSet.Clear()
        End If

        'States
        objDataSet = StateGetDataset("W.A.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("W.A.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("N.S.W.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("N.S.W.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("Vic")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("Vic")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("S.A.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("S.A.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("Qld")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("Qld")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("N.T.")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("N.T.")
            objDataSet.Clear()
        End If

        objDataSet = StateGetDataset("Tas")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            StateInsert("Tas")
            objDataSet.Clear()
        End If

        'Country
        objDataSet = CountryGetDataset("Aus", "Australia")
        If objDataSet.Tables(0).Rows.Count < 1 Then
            CountryInsert("Aus", "Australia")
            objDataSet.Clear()
        End If


        objDataSet.Dispose()

    End Sub


    ''' <summary>
    ''' Shows the database dialog when the database can't be reached and carries out its choice: OK
    ''' creates the database gStrDatabaseName at the chosen data and log files and loads the schema of
    ''' the Database folder into it, Yes opens the server settings, No ends the program. On first run
    ''' the dialog opens as a window rather than in the tray.
    ''' </summary>
    Public Sub CheckFirstTimeRun(ByVal blnViewOnly As Boolean)

        ' Any stored value other than "0" counts as first run.
        Dim blnFirstTimeRun As Boolean = gStrFirstTimeRun <> "0"
        ' The third argument is True on first run even when blnViewOnly is False.
        Dim frm As New frmDatabaseConnectionLost("System can not connect to Database !", blnFirstTimeRun, blnViewOnly Or blnFirstTimeRun)

        ' Each choice starts its own message loop with Application.Run; on OK, CreateDatabase has
        ' no handler, so a failure skips the restart screen and the exception goes to the caller.
        Select Case frm.ShowDialog()
            Case DialogResult.OK
                CreateDatabase()
                Application.Run(New frmRestartScreen)
            Case DialogResult.Yes
                Application.Run(New frmQuoteDatabaseSetup)
            Case Else
                Application.Exit()
        End Select

    End Sub

    ''' <summary>
    ''' Uses the server and credentials of gStringConnection, first on master to create the
    ''' database, then on the new database to run the scripts.
    ''' </summary>
    Private Sub CreateDatabase()

        Dim csb As New SqlClient.SqlConnectionStringBuilder(gStringConnection)
        Dim cmd As SqlClient.SqlCommand

        ' Neither a database name nor a file name can be a parameter here: the name is quoted as an
        ' identifier and the files as string literals.
        csb.InitialCatalog = "master"
        Using sqlMaster As New SqlClient.SqlConnection(csb.ConnectionString)
            sqlMaster.Open()
            ' Example: a name a]b is written [a]]b] and a file path x'y.mdf as N'x''y.mdf'; the
            ' log file's logical name is the database name plus _log.
            cmd = New SqlClient.SqlCommand(String.Format("CREATE DATABASE [{0}] ON (NAME = [{0}], FILENAME = N'{1}') LOG ON (NAME = [{0}_log], FILENAME = N'{2}')", gStrDatabaseName.Replace("]", "]]"), gStrDBFilePath.Replace("'", "''"), gStrDBLogPath.Replace("'", "''")), sqlMaster)
            cmd.ExecuteNonQuery()
        End Using

        ' The schema files beside the program run in name order, each as one batch: tables first, then
        ' procedures.
        csb.InitialCatalog = gStrDatabaseName
        Using sqlNew As New SqlClient.SqlConnection(csb.ConnectionString)
            sqlNew.Open()
            ' OrderBy uses the default string comparer on full paths, so 01_tables.sql runs before
            ' 02_procs.sql; SqlCommand does not understand GO, and CREATE PROCEDURE must start its
            ' batch, so each file may hold at most one procedure, placed first, and no GO lines.
            For Each strFile As String In IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location), "Database"), "*.sql").OrderBy(Function(f) f)
                cmd = New SqlClient.SqlCommand(IO.File.ReadAllText(strFile), sqlNew)
                ' giTIMEOUT is in seconds per script; 0 means no limit.
                cmd.CommandTimeout = giTIMEOUT
                cmd.ExecuteNonQuery()
            Next
        End Using

    End Sub

End Module
